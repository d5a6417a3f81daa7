''' <summary>Testhulp voor de schermindeling.</summary>
Public Module Indeling
    ''' <summary>
    ''' Geen twee zichtbare besturingselementen van één houder overlappen elkaar en elke zichtbare knop
    ''' heeft een tekst, elke keuzelijst klapt minstens zo breed open als het vak; hetzelfde in elk zichtbaar paneel daarbinnen.
    ''' </summary>
    Public Sub ControleerIndeling(houder As Control)
        Dim zichtbaar = houder.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        For i = 0 To zichtbaar.Count - 1
            If TypeOf zichtbaar(i) Is ComboBox Then Assert.True(CType(zichtbaar(i), ComboBox).DropDownWidth >= zichtbaar(i).Width, zichtbaar(i).Name & " klapt smaller open dan het vak")
            If TypeOf zichtbaar(i) Is Button Then Assert.False(String.IsNullOrWhiteSpace(zichtbaar(i).Text), zichtbaar(i).Name & " heeft geen tekst")
            For j = i + 1 To zichtbaar.Count - 1
                Assert.False(zichtbaar(i).Bounds.IntersectsWith(zichtbaar(j).Bounds), zichtbaar(i).Name & " overlapt " & zichtbaar(j).Name)
            Next
            If TypeOf zichtbaar(i) Is Panel Then ControleerIndeling(zichtbaar(i))
        Next
    End Sub
End Module
