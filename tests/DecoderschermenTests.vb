Public Class DecoderschermenTests
    <Fact>
    Public Sub ElkDecoderschermOpentViaZijnMenuZonderOverlap()
        Using centrale As New Centrale()
            OpUi(Sub()
                     Dim venster = Programma.Start()
                     Dim schermen = {
                         (venster.NS663SeindecoderToolStripMenuItem, venster.Panel2),
                         (venster.NS678NS680ToolStripMenuItem, venster.Panel5),
                         (venster.SeindecoderNS679ToolStripMenuItem, venster.Panel6),
                         (venster.ToolStripMenuItem1, venster.Panel14),
                         (venster.LocdecoderUniverseelToolStripMenuItem, venster.Panel3),
                         (venster.WisseldecoderUniverseelToolStripMenuItem, venster.Panel7)}
                     For Each scherm In schermen
                         scherm.Item1.PerformClick()
                         Assert.True(scherm.Item2.Visible, scherm.Item2.Name & " is niet open")
                         ControleerIndeling(scherm.Item2)
                     Next
                     venster.Close()
                 End Sub)
        End Using
    End Sub
End Class
