Imports System.Reflection

''' <summary>Controller 2 na de dubbeltractie, en de relais van WerkPost bij de start van de pendel.</summary>
Public Class HerstelTests
    <Fact>
    Public Sub Controller2KeertMetSnelheid0EnBlijftKiesbaarNaEindeDubbeltractie()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     Schuif(venster.TrackBar2, 40)
                     venster.NumericUpDown23.Value = 2
                     venster.Button92.PerformClick()
                     Assert.Equal("<t 1 2 0 0>", centrale.Ontvangen().Last())
                     venster.NumericUpDown24.Value = 20
                     venster.Button86.PerformClick()
                     venster.NumericUpDown24.Value = 28
                     venster.NumericUpDown23.Value = 4
                     Wacht(100)
                     venster.NumericUpDown24.Value = 20
                     Assert.Equal(Color.LightSteelBlue, venster.Button86.BackColor)
                     venster.Button86.PerformClick()
                     Assert.Equal("<F 4 20 1>", centrale.Ontvangen().Last())
                     venster.NumericUpDown23.Value = 2
                     Wacht(100)

                     Schuif(venster.TrackBar2, 0)
                     venster.Button81.PerformClick()
                     Assert.Equal(Color.LimeGreen, venster.Button81.BackColor)
                     venster.NumericUpDown2.Value = 5
                     venster.Button129.PerformClick()
                     Dim klik = GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic)
                     klik.Invoke(venster, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
                     klik.Invoke(venster, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
                     Assert.True(venster.PictureBox89.Visible And Not venster.PictureBox92.Visible)
                     venster.Close()
                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PendelStartZetDeRelaisVanWerkPost()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     venster.PendelAutomaatToolStripMenuItem.PerformClick()
                     venster.CheckBox14.Checked = True
                     venster.Button134.PerformClick()
                     venster.WerkPostToolStripMenuItem.PerformClick()
                     Assert.Equal(Color.Lime, venster.Button146.BackColor)
                     venster.Button146.PerformClick()
                     Assert.Equal("<Z 0 44 0>", centrale.Ontvangen().Last())
                     venster.Close()
                 End Sub)
        End Using
    End Sub
End Class
