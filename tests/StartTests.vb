''' <summary>
''' Starts the main form inside OpUi and checks that its menu strip shows exactly six top-level
''' items, with these texts in this order.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MenubalkToontDeZesMenusUitHetResourcebestand()
        OpUi(Sub()
                 Dim venster = Programma.Start()
                 Dim teksten = venster.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(menu) menu.Text).ToArray()
                 Assert.Equal({"Settings", "Start", "Loc", "Route", "Treinverkeer", "Hulp"}, teksten)
                 venster.Close()
             End Sub)
    End Sub
End Class
