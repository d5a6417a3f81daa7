''' <summary>De pendelautomaat (Timer19) rijdt de blokken, keert en stopt met Button133.</summary>
Public Class PendelTests
    <Fact>
    Public Sub RitRijdtDeBlokkenKeertMetSein3En4EnStoptMetButton133()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.PendelAutomaatToolStripMenuItem.PerformClick()
                     ' Kortste tijden (pendel.txt), herkenbare snelheden, sein 3 = adres 2 groen, sein 4 = adres 7 rood.
                     venster.NumericUpDown27.Value = 1
                     venster.NumericUpDown30.Value = 10 : venster.NumericUpDown32.Value = 40
                     venster.NumericUpDown34.Value = 20 : venster.NumericUpDown26.Value = 5
                     venster.CheckBox15.Checked = True
                     venster.TextBox41.Text = "0"  ' decoder 0 bestaat niet: het vak zet 1, sein 1 blijft adres 1
                     venster.ComboBox22.SelectedIndex = 3 : venster.ComboBox21.SelectedIndex = 4
                     Dim vooraf = centrale.Ontvangen().Count
                     venster.Button134.PerformClick()
                     Assert.True(WachtTot(Function() venster.NumericUpDown30.BackColor = Color.Yellow, 3000))
                     Assert.True(venster.PictureBox114.Visible And Not venster.PictureBox115.Visible And Not venster.NumericUpDown28.Enabled)
                     ' Heen (18 tikken van een seconde), keren, en op de terugweg weer Blok 2-3.
                     Assert.True(WachtTot(Function() venster.DataGridView5.Rows(3).Cells(1).Value.ToString() = "1", 20000))
                     Assert.True(WachtTot(Function() venster.NumericUpDown30.BackColor = Color.Yellow, 3000))
                     venster.Button133.PerformClick()
                     Assert.False(venster.Timer19.Enabled)
                     venster.Panel13.Visible = True  ' Button133 verbergt het scherm; getoond blijken de merktekens weg
                     Assert.True(venster.PictureBox115.Visible And Not venster.PictureBox114.Visible And venster.TrackBar2.Enabled)
                     Assert.All({venster.NumericUpDown31, venster.NumericUpDown30, venster.NumericUpDown36, venster.NumericUpDown33, venster.NumericUpDown32, venster.NumericUpDown34, venster.NumericUpDown27, venster.NumericUpDown26, venster.NumericUpDown28}, Sub(vak) Assert.Equal(Color.White, vak.BackColor))
                     Assert.Equal({"<1 JOIN>", "<Z 0 28 0>", "<Z 0 29 1>", "<Z 0 36 1>", "<Z 0 44 0>", "<Z 0 45 0>", "<a 1 0>", "<a 5 0>",
                                   "<t 1 3 10 0>", "<t 1 3 40 0>", "<t 1 3 20 0>", "<t 1 3 5 0>",
                                   "<t 1 3 0 1>", "<Z 0 44 0>", "<Z 0 45 1>", "<a 2 1>", "<a 7 0>",
                                   "<t 1 3 10 1>", "<t 1 3 0 1>"}, centrale.Ontvangen().Skip(vooraf))
                     venster.Close()
                 End Sub)
        End Using
    End Sub
End Class
