''' <summary>
''' Schermen die lezen wat het opstarten laadt, elk direct na de start en zonder eerst een ander scherm te openen.
''' </summary>
Public Class OpstartTests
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
End Class
