''' <summary>De antwoorden van de centrale (de stand-in): CV's lezen en het wegvallen van de netvoeding.</summary>
Public Class AntwoordenTests
    <Fact>
    Public Sub EenCVLezenVultHetVakVanHetOpenScherm()
        Using centrale As New Centrale("cv29=6 cv3=40")
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.Panel3.Visible = True
                     venster.NumericUpDown4.Value = 29
                     venster.Button42.PerformClick()
                     Assert.True(WachtTot(Function() venster.NumericUpDown3.Value = 6))
                     Assert.Equal({False, True, True, False, False, False, False, False}, {venster.CheckBox1, venster.CheckBox2, venster.CheckBox3, venster.CheckBox4, venster.CheckBox5, venster.CheckBox6, venster.CheckBox7, venster.CheckBox8}.Select(Function(vak) vak.Checked))
                     venster.Panel3.Visible = False
                     venster.Panel7.Visible = True
                     venster.NumericUpDown21.Value = 3
                     venster.Button79.PerformClick()
                     Assert.True(WachtTot(Function() venster.NumericUpDown22.Value = 40))
                     Assert.Equal(6, venster.NumericUpDown3.Value)
                     venster.Close()
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub BlokLezenVultAdresEnCV2TotCV5()
        Using centrale As New Centrale("cv1=7 cv2=12 cv3=21 cv4=9 cv5=200")
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.Panel3.Visible = True
                     venster.Timer5.Interval = 200
                     venster.Button39.PerformClick()
                     Assert.True(WachtTot(Function() venster.Button39.Enabled))
                     Wacht(200)
                     Assert.Equal({7D, 12D, 21D, 9D, 200D}, {venster.NumericUpDown5, venster.NumericUpDown6, venster.NumericUpDown7, venster.NumericUpDown8, venster.NumericUpDown9}.Select(Function(vak) vak.Value))
                     venster.Close()
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ZonderDecoderToontHetOpenSchermDeRodeMelding()
        Using centrale As New Centrale("decoder=geen")
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.Panel3.Visible = True
                     venster.Button42.PerformClick()
                     Assert.True(WachtTot(Function() venster.Label53.Visible))
                     venster.Panel3.Visible = False
                     venster.Panel7.Visible = True
                     venster.Button79.PerformClick()
                     Assert.True(WachtTot(Function() venster.Label116.Visible))
                     venster.Close()
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub NetvoedingWegGeeftBinnenTweePeriodenVanTimer18HetAlarm()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     File.WriteAllText(Path.Combine(centrale.Map, "netvoeding-uit"), "")
                     Assert.True(WachtTot(Function() venster.Button139.Visible, 10000))
                     Assert.True(venster.PictureBox126.Visible)
                     venster.Close()
                 End Sub)
            Assert.Contains("<0>", centrale.Ontvangen())
        End Using
    End Sub
End Class
