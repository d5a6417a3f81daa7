''' <summary>
''' Schermen die lezen wat het opstarten laadt, elk direct na de start en zonder eerst een ander scherm te openen.
''' </summary>
Public Class OpstartTests
    <Fact>
    Public Sub LocKiezenZetHetAdresUitTractiematerieel()
        OpUi(Sub()
                 Dim venster = Programma.Start(Sub() File.WriteAllText("tractiematerieel.txt", "Testloc;1234;;" & vbLf))
                 venster.ComboBox6.Focus()
                 venster.ComboBox6.SelectedIndex = 0
                 Assert.Equal(1234D, venster.NumericUpDown2.Value)
                 venster.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub StandaardwaardenVanNS663EnNS678()
        OpUi(Sub()
                 Dim venster = Programma.Start()
                 venster.NS663SeindecoderToolStripMenuItem.PerformClick()
                 venster.Button55.PerformClick()
                 venster.NS678NS680ToolStripMenuItem.PerformClick()
                 venster.Button54.PerformClick()
                 Assert.Equal({"Geel-Knp.", "Geel-Knip."}, {venster.Button18.Text, venster.Button51.Text})
                 venster.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub WerkPostStuurtDeGekozenRijwegEnPendelAutomaatOpentMetPendelTxt()
        ' Wissel 1: adres 12 rechts; sein 1: decoder 5, aspect 2 (adres 17, groen).
        Dim rijweg = "Test;12;1;" & String.Concat(Enumerable.Repeat("0;", 22)) & "5;2;" & String.Concat(Enumerable.Repeat("0;", 17))
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start(Sub() File.WriteAllLines("rijwegen.txt", Enumerable.Repeat(rijweg, 109)))
                     venster.WerkPostToolStripMenuItem.PerformClick()
                     venster.ComboBox17.SelectedIndex = 1
                     WachtTot(Function() Not venster.Timer6.Enabled)
                     venster.Button130.PerformClick()
                     WachtTot(Function() Not venster.Timer11.Enabled, 8000)
                     venster.PendelAutomaatToolStripMenuItem.PerformClick()
                     Dim velden = File.ReadAllText("pendel.txt").Split(";"c)
                     Assert.Equal({velden(2), velden(10), velden(24)}, {venster.NumericUpDown36.Value.ToString(), venster.TextBox42.Text, venster.Button135.Text})
                     venster.Close()
                 End Sub)
            Dim ontvangen = centrale.Ontvangen()
            Assert.Contains("<a 12 1>", ontvangen)
            Assert.Contains("<a 17 1>", ontvangen)
        End Using
    End Sub
End Class
