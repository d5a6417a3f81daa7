' Loads one stored row from DataGridView2 into the turnout editing controls and keeps those
' controls consistent while the user edits them. Timer6's tick reads the row after the index in
' TextBox7, fills the address boxes, the Wissel1 to Wissel12 position fields, the combo boxes and
' the check boxes, then redraws each position's arrow label. The TextChanged handlers clamp every
' address box to 0..2044, and the button handlers set one Wissel field to 0 or 1 together with its
' arrow label. Every edit paints Button125 Khaki and a completed load paints it White, so
' Button125's color shows whether the fields differ from the loaded row.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One-shot loader: turns its own timer off, then copies the row after the one in TextBox7
    ''' into the turnout fields. Cell order is fixed: cell 0, then 12 pairs of address (odd cells)
    ''' and position (even cells), then 8 pairs of text and 1-based choice, then 3 flags.
    ''' </summary>
    Private Sub Timer6_Tick(sender As System.Object, e As System.EventArgs) Handles Timer6.Tick
        ' Disabled first, so the tick runs the load once per enable, also when a cell below throws
        ' or a field's message box is open.
        Timer6.Enabled = False
        ' Each line re-reads TextBox7 and rebuilds the row index: with Option Strict off, the
        ' string plus 1 is numeric addition, so "3" gives row 4, and a non-numeric TextBox7 throws
        ' an InvalidCastException here.
        TextBox13.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(0).Value
        ' Setting an address box raises its TextChanged handler during the load, so a stored 3000
        ' appears as 2044, and a non-numeric cell opens the message box mid-load and the box is
        ' left at 0.
        TextBox14.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(1).Value
        ' The position is stored raw, with no clamping; the arrow labels drawn below test it only
        ' against 0.
        Wissel1 = DataGridView2.Rows(TextBox7.Text + 1).Cells(2).Value
        TextBox15.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(3).Value
        Wissel2 = DataGridView2.Rows(TextBox7.Text + 1).Cells(4).Value
        TextBox16.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(5).Value
        Wissel3 = DataGridView2.Rows(TextBox7.Text + 1).Cells(6).Value
        TextBox17.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(7).Value
        Wissel4 = DataGridView2.Rows(TextBox7.Text + 1).Cells(8).Value
        TextBox21.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(9).Value
        Wissel5 = DataGridView2.Rows(TextBox7.Text + 1).Cells(10).Value
        TextBox19.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(11).Value
        Wissel6 = DataGridView2.Rows(TextBox7.Text + 1).Cells(12).Value
        TextBox20.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(13).Value
        Wissel7 = DataGridView2.Rows(TextBox7.Text + 1).Cells(14).Value
        TextBox18.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(15).Value
        Wissel8 = DataGridView2.Rows(TextBox7.Text + 1).Cells(16).Value
        TextBox25.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(17).Value
        Wissel9 = DataGridView2.Rows(TextBox7.Text + 1).Cells(18).Value
        TextBox23.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(19).Value
        Wissel10 = DataGridView2.Rows(TextBox7.Text + 1).Cells(20).Value
        TextBox24.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(21).Value
        Wissel11 = DataGridView2.Rows(TextBox7.Text + 1).Cells(22).Value
        TextBox22.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(23).Value
        Wissel12 = DataGridView2.Rows(TextBox7.Text + 1).Cells(24).Value
        TextBox26.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(25).Value
        ' The stored choice is 1-based, so 1 selects the first item; 0 becomes -1 and clears the
        ' selection, and a value of the item count or more makes SelectedIndex throw
        ' ArgumentOutOfRangeException.
        ComboBox8.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(26).Value - 1
        TextBox27.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(27).Value
        ComboBox9.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(28).Value - 1
        TextBox29.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(29).Value
        ComboBox11.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(30).Value - 1
        TextBox28.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(31).Value
        ComboBox10.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(32).Value - 1
        TextBox31.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(33).Value
        ComboBox13.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(34).Value - 1
        TextBox30.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(35).Value
        ComboBox12.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(36).Value - 1
        TextBox32.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(37).Value
        ComboBox14.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(38).Value - 1
        TextBox33.Text = DataGridView2.Rows(TextBox7.Text + 1).Cells(39).Value
        ComboBox15.SelectedIndex = DataGridView2.Rows(TextBox7.Text + 1).Cells(40).Value - 1
        ' The cell value is converted to Boolean, so 0 or 1 and True or False all work; a value
        ' that cannot convert throws.
        CheckBox9.Checked = DataGridView2.Rows(TextBox7.Text + 1).Cells(41).Value
        CheckBox10.Checked = DataGridView2.Rows(TextBox7.Text + 1).Cells(42).Value
        CheckBox12.Checked = DataGridView2.Rows(TextBox7.Text + 1).Cells(43).Value


        ' Arrows are redrawn only after all twelve positions are read; 0 shows ← and any other
        ' stored value, not only 1, shows →, the same rule the buttons below apply.
        If Wissel1 = 0 Then Label157.Text = "←" Else Label157.Text = "→"
        If Wissel2 = 0 Then Label158.Text = "←" Else Label158.Text = "→"
        If Wissel3 = 0 Then Label159.Text = "←" Else Label159.Text = "→"
        If Wissel4 = 0 Then Label162.Text = "←" Else Label162.Text = "→"
        If Wissel5 = 0 Then Label171.Text = "←" Else Label171.Text = "→"
        If Wissel6 = 0 Then Label167.Text = "←" Else Label167.Text = "→"
        If Wissel7 = 0 Then Label170.Text = "←" Else Label170.Text = "→"
        If Wissel8 = 0 Then Label166.Text = "←" Else Label166.Text = "→"
        If Wissel9 = 0 Then Label179.Text = "←" Else Label179.Text = "→"
        If Wissel10 = 0 Then Label175.Text = "←" Else Label175.Text = "→"
        If Wissel11 = 0 Then Label178.Text = "←" Else Label178.Text = "→"
        If Wissel12 = 0 Then Label174.Text = "←" Else Label174.Text = "→"

        ' This must come after every text assignment above, because each of those fired a
        ' TextChanged handler that painted the button Khaki; placed earlier, a fresh load would
        ' look edited.
        Button125.BackColor = Color.White
    End Sub

#Region "WisselWerkend"

    ''' <summary>
    ''' Clamps the first turnout's address, which the load reads from cell 1. Writing Text inside
    ''' the handler raises it once more: "2500" becomes "2044", the rerun finds it in range and
    ''' stops; "abc" shows the message, becomes "0" and reruns silently.
    ''' </summary>
    Private Sub TextBox14_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox14.TextChanged
        Button125.BackColor = Color.Khaki

        ' IsNumeric accepts decimals and signs, so "12.5" stays as typed, while a lone "-" typed
        ' on the way to a negative number counts as non-numeric and opens the message.
        If IsNumeric(TextBox14.Text) Then
            ' The text is compared as a number, not as a string, so "300" is less than 2044 even
            ' though "3" sorts after "2".
            If Me.TextBox14.Text > 2044 Then
                TextBox14.Text = 2044
            End If
            ' Negative values are raised to 0, so after this handler the box holds a number from 0
            ' to 2044 or a non-integer inside that range.
            If Me.TextBox14.Text < 0 Then
                TextBox14.Text = 0
            End If
        Else
            ' The message names the accepted range, and the box is then reset to 0 rather than
            ' restored to its earlier value.
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox14.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp as TextBox14, for the second turnout's address from cell 3.
    ''' </summary>
    Private Sub TextBox15_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox15.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox15.Text) Then
            If Me.TextBox15.Text > 2044 Then
                TextBox15.Text = 2044
            End If
            If Me.TextBox15.Text < 0 Then
                TextBox15.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox15.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the third turnout's address from cell 5.
    ''' </summary>
    Private Sub TextBox16_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox16.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox16.Text) Then
            If Me.TextBox16.Text > 2044 Then
                TextBox16.Text = 2044
            End If
            If Me.TextBox16.Text < 0 Then
                TextBox16.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox16.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the fourth turnout's address from cell 7.
    ''' </summary>
    Private Sub TextBox17_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox17.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox17.Text) Then
            If Me.TextBox17.Text > 2044 Then
                TextBox17.Text = 2044
            End If
            If Me.TextBox17.Text < 0 Then
                TextBox17.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox17.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the fifth turnout's address from cell 9; the box numbering does not follow
    ''' turnout order.
    ''' </summary>
    Private Sub TextBox21_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox21.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox21.Text) Then
            If Me.TextBox21.Text > 2044 Then
                TextBox21.Text = 2044
            End If
            If Me.TextBox21.Text < 0 Then
                TextBox21.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox21.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the sixth turnout's address from cell 11.
    ''' </summary>
    Private Sub TextBox19_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox19.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox19.Text) Then
            If Me.TextBox19.Text > 2044 Then
                TextBox19.Text = 2044
            End If
            If Me.TextBox19.Text < 0 Then
                TextBox19.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox19.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Same clamp, for the seventh turnout's address from cell 13.
    ''' </summary>
    Private Sub TextBox20_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox20.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox20.Text) Then
            If Me.TextBox20.Text > 2044 Then
                TextBox20.Text = 2044
            End If
            If Me.TextBox20.Text < 0 Then
                TextBox20.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox20.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the eighth turnout's address from cell 15.
    ''' </summary>
    Private Sub TextBox18_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox18.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox18.Text) Then
            If Me.TextBox18.Text > 2044 Then
                TextBox18.Text = 2044
            End If
            If Me.TextBox18.Text < 0 Then
                TextBox18.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox18.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the ninth turnout's address from cell 17.
    ''' </summary>
    Private Sub TextBox25_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox25.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox25.Text) Then
            If Me.TextBox25.Text > 2044 Then
                TextBox25.Text = 2044
            End If
            If Me.TextBox25.Text < 0 Then
                TextBox25.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox25.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the tenth turnout's address from cell 19.
    ''' </summary>
    Private Sub TextBox23_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox23.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox23.Text) Then
            If Me.TextBox23.Text > 2044 Then
                TextBox23.Text = 2044
            End If
            If Me.TextBox23.Text < 0 Then
                TextBox23.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox23.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the eleventh turnout's address from cell 21.
    ''' </summary>
    Private Sub TextBox24_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox24.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox24.Text) Then
            If Me.TextBox24.Text > 2044 Then
                TextBox24.Text = 2044
            End If
            If Me.TextBox24.Text < 0 Then
                TextBox24.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox24.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Same clamp, for the twelfth turnout's address from cell 23.
    ''' </summary>
    Private Sub TextBox22_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox22.TextChanged
        Button125.BackColor = Color.Khaki

        If IsNumeric(TextBox22.Text) Then
            If Me.TextBox22.Text > 2044 Then
                TextBox22.Text = 2044
            End If
            If Me.TextBox22.Text < 0 Then
                TextBox22.Text = 0
            End If
        Else
            MessageBox.Show("Vul alleen getal in 0 t/m 2044", "BelreVel")
            TextBox22.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Each button pair sets a field and its label together, so the arrow always matches the value
    ''' the load rule would draw; this one stores 0 for the first turnout.
    ''' </summary>
    Private Sub Button99_Click(sender As System.Object, e As System.EventArgs) Handles Button99.Click
        Button125.BackColor = Color.Khaki
        Me.Label157.Text = "←"
        Me.Wissel1 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the first turnout; the load treats any nonzero value the same way, so 1 and a
    ''' stored 2 both show →.
    ''' </summary>
    Private Sub Button100_Click(sender As System.Object, e As System.EventArgs) Handles Button100.Click
        Button125.BackColor = Color.Khaki
        Me.Label157.Text = "→"
        Me.Wissel1 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the second turnout, shown on Label158.
    ''' </summary>
    Private Sub Button102_Click(sender As System.Object, e As System.EventArgs) Handles Button102.Click
        Button125.BackColor = Color.Khaki
        Me.Label158.Text = "←"
        Me.Wissel2 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the second turnout.
    ''' </summary>
    Private Sub Button101_Click(sender As System.Object, e As System.EventArgs) Handles Button101.Click
        Button125.BackColor = Color.Khaki
        Me.Label158.Text = "→"
        Me.Wissel2 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the third turnout, shown on Label159.
    ''' </summary>
    Private Sub Button104_Click(sender As System.Object, e As System.EventArgs) Handles Button104.Click
        Button125.BackColor = Color.Khaki
        Me.Label159.Text = "←"
        Me.Wissel3 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the third turnout.
    ''' </summary>
    Private Sub Button105_Click(sender As System.Object, e As System.EventArgs) Handles Button105.Click
        Button125.BackColor = Color.Khaki
        Me.Label159.Text = "→"
        Me.Wissel3 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the fourth turnout, shown on Label162.
    ''' </summary>
    Private Sub Button106_Click(sender As System.Object, e As System.EventArgs) Handles Button106.Click
        Button125.BackColor = Color.Khaki
        Me.Label162.Text = "←"
        Me.Wissel4 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the fourth turnout.
    ''' </summary>
    Private Sub Button107_Click(sender As System.Object, e As System.EventArgs) Handles Button107.Click
        Button125.BackColor = Color.Khaki
        Me.Label162.Text = "→"
        Me.Wissel4 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the fifth turnout, shown on Label171; button numbers do not follow turnout
    ''' order.
    ''' </summary>
    Private Sub Button115_Click(sender As System.Object, e As System.EventArgs) Handles Button115.Click
        Button125.BackColor = Color.Khaki
        Me.Label171.Text = "←"
        Me.Wissel5 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the fifth turnout.
    ''' </summary>
    Private Sub Button113_Click(sender As System.Object, e As System.EventArgs) Handles Button113.Click
        Button125.BackColor = Color.Khaki
        Me.Label171.Text = "→"
        Me.Wissel5 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the sixth turnout, shown on Label167.
    ''' </summary>
    Private Sub Button111_Click(sender As System.Object, e As System.EventArgs) Handles Button111.Click
        Button125.BackColor = Color.Khaki
        Me.Label167.Text = "←"
        Me.Wissel6 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the sixth turnout.
    ''' </summary>
    Private Sub Button109_Click(sender As System.Object, e As System.EventArgs) Handles Button109.Click
        Button125.BackColor = Color.Khaki
        Me.Label167.Text = "→"
        Me.Wissel6 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the seventh turnout, shown on Label170.
    ''' </summary>
    Private Sub Button114_Click(sender As System.Object, e As System.EventArgs) Handles Button114.Click
        Button125.BackColor = Color.Khaki
        Me.Label170.Text = "←"
        Me.Wissel7 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the seventh turnout.
    ''' </summary>
    Private Sub Button112_Click(sender As System.Object, e As System.EventArgs) Handles Button112.Click
        Button125.BackColor = Color.Khaki
        Me.Label170.Text = "→"
        Me.Wissel7 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the eighth turnout, shown on Label166.
    ''' </summary>
    Private Sub Button110_Click(sender As System.Object, e As System.EventArgs) Handles Button110.Click
        Button125.BackColor = Color.Khaki
        Me.Label166.Text = "←"
        Me.Wissel8 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the eighth turnout.
    ''' </summary>
    Private Sub Button108_Click(sender As System.Object, e As System.EventArgs) Handles Button108.Click
        Button125.BackColor = Color.Khaki
        Me.Label166.Text = "→"
        Me.Wissel8 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the ninth turnout, shown on Label179.
    ''' </summary>
    Private Sub Button123_Click(sender As System.Object, e As System.EventArgs) Handles Button123.Click
        Button125.BackColor = Color.Khaki
        Me.Label179.Text = "←"
        Me.Wissel9 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the ninth turnout.
    ''' </summary>
    Private Sub Button121_Click(sender As System.Object, e As System.EventArgs) Handles Button121.Click
        Button125.BackColor = Color.Khaki
        Me.Label179.Text = "→"
        Me.Wissel9 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the tenth turnout, shown on Label175.
    ''' </summary>
    Private Sub Button119_Click(sender As System.Object, e As System.EventArgs) Handles Button119.Click
        Button125.BackColor = Color.Khaki
        Me.Label175.Text = "←"
        Me.Wissel10 = 0
    End Sub

    ''' <summary>
    ''' Stores 1 for the tenth turnout.
    ''' </summary>
    Private Sub Button117_Click(sender As System.Object, e As System.EventArgs) Handles Button117.Click
        Button125.BackColor = Color.Khaki
        Me.Label175.Text = "→"
        Me.Wissel10 = 1
    End Sub

    ''' <summary>
    ''' Stores 0 for the eleventh turnout, shown on Label178.
    ''' </summary>
    Private Sub Button122_Click(sender As System.Object, e As System.EventArgs) Handles Button122.Click
        Button125.BackColor = Color.Khaki
        Me.Label178.Text = "←"
        Me.Wissel11 = 0
    End Sub

#End Region

End Class
