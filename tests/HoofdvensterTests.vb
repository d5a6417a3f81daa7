Public Class HoofdvensterTests
    <Fact>
    Public Sub HoofdvensterLigtBinnenHetVensterZonderOverlapEnElkMenuItemHeeftEenTekst()
        OpUi(Sub()
                 Dim venster = Programma.Start()
                 ControleerIndeling(venster)
                 LigtBinnen(venster)
                 ControleerMenu(venster.MenuStrip1.Items)
                 venster.Close()
             End Sub)
    End Sub

    Private Shared Sub LigtBinnen(houder As Control)
        For Each c In houder.Controls.Cast(Of Control)().Where(Function(x) x.Visible)
            Assert.True(houder.ClientRectangle.Contains(c.Bounds), c.Name & " valt buiten " & houder.Name)
            If TypeOf c Is Panel Then LigtBinnen(c)
        Next
    End Sub

    Private Shared Sub ControleerMenu(items As ToolStripItemCollection)
        For Each item In items.OfType(Of ToolStripMenuItem)()
            Assert.False(String.IsNullOrWhiteSpace(item.Text), item.Name & " heeft geen tekst")
            ControleerMenu(item.DropDownItems)
        Next
    End Sub
End Class
