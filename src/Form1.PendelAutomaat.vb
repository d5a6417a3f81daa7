' Runs a back-and-forth shuttle for one locomotive over the serial port and keeps its settings.
' TextBox41/44 and TextBox42/43 are held to 1–511 and mirrored in pairs. Together with
' ComboBox19–22 they give the address and green/red value of four signals, kept in shared fields
' that the start button and Timer19 read. Button134 sends the opening outputs, relays and first
' two signals, then starts Timer19. Each Timer19 tick steps the loco through speed phases timed by
' the NumericUpDown boxes, reverses it at each leg end and alternates between signal pairs 1/2 and
' 3/4; Button133 stops the run and hands control back to Timer4. Every settings change paints
' Button140 khaki, and Button140 writes the settings as one semicolon-separated line to pendel.txt
' and turns white.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks every key handled and suppresses it, so the keyboard can neither type into ComboBox21
    ''' nor step through its items; only a pick from the list changes it.
    ''' </summary>
    Private Sub ComboBox21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox21.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub
    ''' <summary>
    ''' Same key lock for ComboBox22.
    ''' </summary>
    Private Sub ComboBox22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox22.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub
    ''' <summary>
    ''' Saves the 25 shuttle settings. Row 0 of DataGridView6 serves as a staging row, so the cell
    ''' index given to each control is its field position in pendel.txt. Reordering these lines
    ''' changes what each saved field means.
    ''' </summary>
    Private Sub Button140_Click(sender As Object, e As EventArgs) Handles Button140.Click
        ' White marks the settings as saved; every settings handler below turns it khaki again.
        Button140.BackColor = Color.White
        DataGridView6.ColumnCount = 30
        DataGridView6.RowCount = 2
        DataGridView6.Rows(0).Cells(0).Value = NumericUpDown31.Value
        DataGridView6.Rows(0).Cells(1).Value = NumericUpDown30.Value
        DataGridView6.Rows(0).Cells(2).Value = NumericUpDown36.Value
        DataGridView6.Rows(0).Cells(3).Value = NumericUpDown33.Value
        DataGridView6.Rows(0).Cells(4).Value = NumericUpDown32.Value
        DataGridView6.Rows(0).Cells(5).Value = NumericUpDown34.Value
        DataGridView6.Rows(0).Cells(6).Value = NumericUpDown27.Value
        DataGridView6.Rows(0).Cells(7).Value = NumericUpDown26.Value
        DataGridView6.Rows(0).Cells(8).Value = NumericUpDown28.Value
        DataGridView6.Rows(0).Cells(9).Value = TextBox41.Text
        DataGridView6.Rows(0).Cells(10).Value = TextBox42.Text
        ' Combo boxes are saved by index, not text, so a saved index only means the same choice
        ' while the items keep their order.
        DataGridView6.Rows(0).Cells(11).Value = ComboBox19.SelectedIndex
        DataGridView6.Rows(0).Cells(12).Value = ComboBox20.SelectedIndex
        ' In the saved order, ComboBox22, which feeds SeinPendel3, comes before ComboBox21, which
        ' feeds SeinPendel4.
        DataGridView6.Rows(0).Cells(13).Value = ComboBox22.SelectedIndex
        DataGridView6.Rows(0).Cells(14).Value = ComboBox21.SelectedIndex
        DataGridView6.Rows(0).Cells(15).Value = CheckBox14.Checked
        DataGridView6.Rows(0).Cells(16).Value = CheckBox13.Checked
        DataGridView6.Rows(0).Cells(17).Value = CheckBox16.Checked
        DataGridView6.Rows(0).Cells(18).Value = CheckBox15.Checked
        ' SeinPendel1–4 hold the combo index plus one, as the combo and text-box handlers set
        ' them. For example, index 3 is saved as 3 in cell 11 and as 4 in cell 19.
        DataGridView6.Rows(0).Cells(19).Value = SeinPendel1
        DataGridView6.Rows(0).Cells(20).Value = SeinPendel2
        DataGridView6.Rows(0).Cells(21).Value = SeinPendel3
        DataGridView6.Rows(0).Cells(22).Value = SeinPendel4
        DataGridView6.Rows(0).Cells(23).Value = CheckBox17.Checked
        ' The caption is stored as it stands, "1 Spoor" or "2 Sporen".
        DataGridView6.Rows(0).Cells(24).Value = Button135.Text
        ' An existing pendel.txt in the current working directory is deleted. The empty
        ' append-writer that follows recreates it before the real write.
        If My.Computer.FileSystem.FileExists("pendel.txt") Then My.Computer.FileSystem.DeleteFile("pendel.txt")
        Dim objWRITER As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("pendel.txt", True)
        objWRITER.Close()
        ' Opening in append mode on the file just emptied means pendel.txt ends up holding only
        ' the line written below.
        objWRITER = New System.IO.StreamWriter("pendel.txt", True)
        Dim textline As String = ""
        Dim i As Integer = 0
        textline = ""
        ' Cells 0 to 24 are joined with a semicolon after each, so the line has 25 fields and ends
        ' in ';'. Booleans become True or False, and decimals are formatted in the current
        ' culture.
        For i = 0 To 24
            textline = textline & DataGridView6.Rows(0).Cells(i).Value & ";"
        Next
        objWRITER.WriteLine(textline)
        objWRITER.Close()
    End Sub
    ''' <summary>
    ''' The caption itself is the mode: the string compare below reads it and Button140 saves it, so
    ''' both strings must stay exactly as written. Button134 hides this button, so the mode cannot
    ''' change during a run.
    ''' </summary>
    Private Sub Button135_Click(sender As Object, e As EventArgs) Handles Button135.Click
        ' Switches the track mode and its layout as the PendelAutomaat handler shows them.
        Button140.BackColor = Color.Khaki
        If Button135.Text = "2 Sporen" Then
            Button135.Text = "1 Spoor"
            PictureBox125.Visible = False
            PictureBox108.Visible = True
            Label235.Visible = True
            Label237.Visible = False
        Else
            Button135.Text = "2 Sporen"
            PictureBox125.Visible = True
            PictureBox108.Visible = False
            Label235.Visible = False
            Label237.Visible = True
        End If
    End Sub
    Private Sub TextBox41_TextChanged(sender As Object, e As EventArgs) Handles TextBox41.TextChanged
        Button140.BackColor = Color.Khaki
        ' An empty or non-numeric entry, such as a cleared box, shows the message and resets to 1.
        ' Any assignment to Text here raises this handler again with the corrected value.
        If IsNumeric(TextBox41.Text) Then
            ' The text is compared as a number through VB's implicit conversion, so 600 becomes
            ' 511 and 0 becomes 1. A fraction such as 2.5 passes both checks unchanged.
            If TextBox41.Text > 511 Then
                TextBox41.Text = 511
            End If
            If TextBox41.Text < 1 Then
                TextBox41.Text = 1
            End If
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 511", "BelreVel")
            TextBox41.Text = 1
        End If
        ' Setting TextBox44 runs its handler, which copies the value back here and recomputes
        ' signal 3 from ComboBox22. Signals 1 and 3 thus keep one base address and differ only by
        ' their combo offsets.
        TextBox44.Text = TextBox41.Text
        ' SeinPendel1 is the combo index plus one; the Select below takes the one off again.
        SeinPendel1 = ComboBox19.SelectedIndex
        SeinPendel1 = SeinPendel1 + 1
        ' Each text-box number owns four consecutive addresses, starting at (n-1)*4+1: number 1
        ' starts at 1 and number 511 starts at 2041.
        Sein1PendelAdres = (TextBox41.Text - 1) * 4 + 1
        ' The combo index picks the address offset (index \ 2) and the green/red value (index Mod
        ' 2). For example, number 3 with index 5 gives 9 + 2 = 11 and value 1. An index of -1
        ' (nothing chosen) or above 7 matches no case, which leaves the base address and the
        ' previous green/red value.
        Select Case SeinPendel1 - 1
            Case 0
                Sein1PendelAdres += 0
                SelectPendel1Groen1Rood0 = 0
            Case 1
                Sein1PendelAdres += 0
                SelectPendel1Groen1Rood0 = 1
            Case 2
                Sein1PendelAdres += 1
                SelectPendel1Groen1Rood0 = 0
            Case 3
                Sein1PendelAdres += 1
                SelectPendel1Groen1Rood0 = 1
            Case 4
                Sein1PendelAdres += 2
                SelectPendel1Groen1Rood0 = 0
            Case 5
                Sein1PendelAdres += 2
                SelectPendel1Groen1Rood0 = 1
            Case 6
                Sein1PendelAdres += 3
                SelectPendel1Groen1Rood0 = 0
            Case 7
                Sein1PendelAdres += 3
                SelectPendel1Groen1Rood0 = 1
        End Select
    End Sub
    ''' <summary>
    ''' Counterpart of the TextBox41 handler for signal 3: same clamp and message, copies the value
    ''' back to TextBox41 and recomputes signal 3 from ComboBox22.
    ''' </summary>
    Private Sub TextBox44_TextChanged(sender As Object, e As EventArgs) Handles TextBox44.TextChanged
        Button140.BackColor = Color.Khaki
        If IsNumeric(TextBox44.Text) Then
            If TextBox44.Text > 511 Then
                TextBox44.Text = 511
            End If
            If TextBox44.Text < 1 Then
                TextBox44.Text = 1
            End If
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 511", "BelreVel")
            TextBox44.Text = 1
        End If
        TextBox41.Text = TextBox44.Text
        SeinPendel3 = ComboBox22.SelectedIndex
        SeinPendel3 = SeinPendel3 + 1
        Sein3PendelAdres = (TextBox44.Text - 1) * 4 + 1
        Select Case SeinPendel3 - 1
            Case 0
                Sein3PendelAdres += 0
                SelectPendel3Groen1Rood0 = 0
            Case 1
                Sein3PendelAdres += 0
                SelectPendel3Groen1Rood0 = 1
            Case 2
                Sein3PendelAdres += 1
                SelectPendel3Groen1Rood0 = 0
            Case 3
                Sein3PendelAdres += 1
                SelectPendel3Groen1Rood0 = 1
            Case 4
                Sein3PendelAdres += 2
                SelectPendel3Groen1Rood0 = 0
            Case 5
                Sein3PendelAdres += 2
                SelectPendel3Groen1Rood0 = 1
            Case 6
                Sein3PendelAdres += 3
                SelectPendel3Groen1Rood0 = 0
            Case 7
                Sein3PendelAdres += 3
                SelectPendel3Groen1Rood0 = 1
        End Select
    End Sub
    ''' <summary>
    ''' Same scheme for signal 2, paired with TextBox43 for signal 4. For example, number 2 with
    ''' index 2 gives 5 + 1 = 6 and value 0.
    ''' </summary>
    Private Sub TextBox42_TextChanged(sender As Object, e As EventArgs) Handles TextBox42.TextChanged
        Button140.BackColor = Color.Khaki
        If IsNumeric(TextBox42.Text) Then
            If TextBox42.Text > 511 Then
                TextBox42.Text = 511
            End If
            If TextBox42.Text < 1 Then
                TextBox42.Text = 1
            End If
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 511", "BelreVel")
            TextBox42.Text = 1
        End If
        TextBox43.Text = TextBox42.Text
        SeinPendel2 = ComboBox20.SelectedIndex
        SeinPendel2 = SeinPendel2 + 1
        Sein2PendelAdres = (TextBox42.Text - 1) * 4 + 1
        Select Case SeinPendel2 - 1
            Case 0
                Sein2PendelAdres += 0
                SelectPendel2Groen1Rood0 = 0
            Case 1
                Sein2PendelAdres += 0
                SelectPendel2Groen1Rood0 = 1
            Case 2
                Sein2PendelAdres += 1
                SelectPendel2Groen1Rood0 = 0
            Case 3
                Sein2PendelAdres += 1
                SelectPendel2Groen1Rood0 = 1
            Case 4
                Sein2PendelAdres += 2
                SelectPendel2Groen1Rood0 = 0
            Case 5
                Sein2PendelAdres += 2
                SelectPendel2Groen1Rood0 = 1
            Case 6
                Sein2PendelAdres += 3
                SelectPendel2Groen1Rood0 = 0
            Case 7
                Sein2PendelAdres += 3
                SelectPendel2Groen1Rood0 = 1
        End Select
    End Sub
    ''' <summary>
    ''' Signal 4's side of the 42/43 pair, with its offset and value taken from ComboBox21.
    ''' </summary>
    Private Sub TextBox43_TextChanged(sender As Object, e As EventArgs) Handles TextBox43.TextChanged
        Button140.BackColor = Color.Khaki
        If IsNumeric(TextBox43.Text) Then
            If TextBox43.Text > 511 Then
                TextBox43.Text = 511
            End If
            If TextBox43.Text < 1 Then
                TextBox43.Text = 1
            End If
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 511", "BelreVel")
            TextBox43.Text = 1
        End If
        TextBox42.Text = TextBox43.Text
        SeinPendel4 = ComboBox21.SelectedIndex
        SeinPendel4 = SeinPendel4 + 1
        Sein4PendelAdres = (TextBox43.Text - 1) * 4 + 1
        Select Case SeinPendel4 - 1
            Case 0
                Sein4PendelAdres += 0
                SelectPendel4Groen1Rood0 = 0
            Case 1
                Sein4PendelAdres += 0
                SelectPendel4Groen1Rood0 = 1
            Case 2
                Sein4PendelAdres += 1
                SelectPendel4Groen1Rood0 = 0
            Case 3
                Sein4PendelAdres += 1
                SelectPendel4Groen1Rood0 = 1
            Case 4
                Sein4PendelAdres += 2
                SelectPendel4Groen1Rood0 = 0
            Case 5
                Sein4PendelAdres += 2
                SelectPendel4Groen1Rood0 = 1
            Case 6
                Sein4PendelAdres += 3
                SelectPendel4Groen1Rood0 = 0
            Case 7
                Sein4PendelAdres += 3
                SelectPendel4Groen1Rood0 = 1
        End Select
    End Sub
    ''' <summary>
    ''' Stops the shuttle. Timer19 stops stepping, Timer4 runs again, and the yellow phase
    ''' highlights painted by Timer19 are cleared to white. A speed-0 command then goes to the loco
    ''' in NumericUpDown2.
    ''' </summary>
    Private Sub Button133_Click(sender As Object, e As EventArgs) Handles Button133.Click
        Button81.Enabled = True
        TrackBar2.Enabled = True
        Panel13.Visible = False
        Timer4.Enabled = True
        Timer19.Enabled = False
        PictureBox115.Visible = True
        PictureBox114.Visible = False
        NumericUpDown31.BackColor = Color.White
        NumericUpDown30.BackColor = Color.White
        NumericUpDown36.BackColor = Color.White
        NumericUpDown33.BackColor = Color.White
        NumericUpDown32.BackColor = Color.White
        NumericUpDown34.BackColor = Color.White
        NumericUpDown27.BackColor = Color.White
        NumericUpDown26.BackColor = Color.White
        NumericUpDown28.BackColor = Color.White
        ' Leaving TextBox12 at 0 meets the condition Button134 checks before it will start a run.
        TrackBar2.Value = 0
        TextBox12.Text = 0
        ' Dir1 is sent unchanged, so the loco keeps the direction the last leg end gave it.
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
    End Sub
    ''' <summary>
    ''' This handler and the other ValueChanged and CheckedChanged handlers below only paint
    ''' Button140 khaki, marking settings not yet written to pendel.txt.
    ''' </summary>
    Private Sub NumericUpDown31_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown31.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown30_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown30.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown36_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown36.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown33_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown33.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown32_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown32.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown34_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown34.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown27_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown27.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown26_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown26.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub NumericUpDown28_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown28.ValueChanged
        Button140.BackColor = Color.Khaki
    End Sub
    ''' <summary>
    ''' Recomputes signal 1 when its combo changes, with the same formula as the TextBox41 handler.
    ''' TextBox41.Text is converted to a number here, so this relies on that handler having kept the
    ''' box numeric.
    ''' </summary>
    Private Sub ComboBox19_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox19.SelectedIndexChanged
        Button140.BackColor = Color.Khaki

        SeinPendel1 = ComboBox19.SelectedIndex
        SeinPendel1 = SeinPendel1 + 1
        Sein1PendelAdres = (TextBox41.Text - 1) * 4 + 1
        Select Case SeinPendel1 - 1
            Case 0
                Sein1PendelAdres += 0
                SelectPendel1Groen1Rood0 = 0
            Case 1
                Sein1PendelAdres += 0
                SelectPendel1Groen1Rood0 = 1
            Case 2
                Sein1PendelAdres += 1
                SelectPendel1Groen1Rood0 = 0
            Case 3
                Sein1PendelAdres += 1
                SelectPendel1Groen1Rood0 = 1
            Case 4
                Sein1PendelAdres += 2
                SelectPendel1Groen1Rood0 = 0
            Case 5
                Sein1PendelAdres += 2
                SelectPendel1Groen1Rood0 = 1
            Case 6
                Sein1PendelAdres += 3
                SelectPendel1Groen1Rood0 = 0
            Case 7
                Sein1PendelAdres += 3
                SelectPendel1Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 2 from TextBox42 and ComboBox20, same formula.
    ''' </summary>
    Private Sub ComboBox20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox20.SelectedIndexChanged
        Button140.BackColor = Color.Khaki

        SeinPendel2 = ComboBox20.SelectedIndex
        SeinPendel2 = SeinPendel2 + 1
        Sein2PendelAdres = (TextBox42.Text - 1) * 4 + 1
        Select Case SeinPendel2 - 1
            Case 0
                Sein2PendelAdres += 0
                SelectPendel2Groen1Rood0 = 0
            Case 1
                Sein2PendelAdres += 0
                SelectPendel2Groen1Rood0 = 1
            Case 2
                Sein2PendelAdres += 1
                SelectPendel2Groen1Rood0 = 0
            Case 3
                Sein2PendelAdres += 1
                SelectPendel2Groen1Rood0 = 1
            Case 4
                Sein2PendelAdres += 2
                SelectPendel2Groen1Rood0 = 0
            Case 5
                Sein2PendelAdres += 2
                SelectPendel2Groen1Rood0 = 1
            Case 6
                Sein2PendelAdres += 3
                SelectPendel2Groen1Rood0 = 0
            Case 7
                Sein2PendelAdres += 3
                SelectPendel2Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 3 from TextBox44 and ComboBox22, same formula.
    ''' </summary>
    Private Sub ComboBox22_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox22.SelectedIndexChanged
        Button140.BackColor = Color.Khaki

        SeinPendel3 = ComboBox22.SelectedIndex
        SeinPendel3 = SeinPendel3 + 1
        Sein3PendelAdres = (TextBox44.Text - 1) * 4 + 1
        Select Case SeinPendel3 - 1
            Case 0
                Sein3PendelAdres += 0
                SelectPendel3Groen1Rood0 = 0
            Case 1
                Sein3PendelAdres += 0
                SelectPendel3Groen1Rood0 = 1
            Case 2
                Sein3PendelAdres += 1
                SelectPendel3Groen1Rood0 = 0
            Case 3
                Sein3PendelAdres += 1
                SelectPendel3Groen1Rood0 = 1
            Case 4
                Sein3PendelAdres += 2
                SelectPendel3Groen1Rood0 = 0
            Case 5
                Sein3PendelAdres += 2
                SelectPendel3Groen1Rood0 = 1
            Case 6
                Sein3PendelAdres += 3
                SelectPendel3Groen1Rood0 = 0
            Case 7
                Sein3PendelAdres += 3
                SelectPendel3Groen1Rood0 = 1
        End Select

    End Sub
    ''' <summary>
    ''' Signal 4 from TextBox43 and ComboBox21, same formula.
    ''' </summary>
    Private Sub ComboBox21_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox21.SelectedIndexChanged
        Button140.BackColor = Color.Khaki

        SeinPendel4 = ComboBox21.SelectedIndex
        SeinPendel4 = SeinPendel4 + 1
        Sein4PendelAdres = (TextBox43.Text - 1) * 4 + 1
        Select Case SeinPendel4 - 1
            Case 0
                Sein4PendelAdres += 0
                SelectPendel4Groen1Rood0 = 0
            Case 1
                Sein4PendelAdres += 0
                SelectPendel4Groen1Rood0 = 1
            Case 2
                Sein4PendelAdres += 1
                SelectPendel4Groen1Rood0 = 0
            Case 3
                Sein4PendelAdres += 1
                SelectPendel4Groen1Rood0 = 1
            Case 4
                Sein4PendelAdres += 2
                SelectPendel4Groen1Rood0 = 0
            Case 5
                Sein4PendelAdres += 2
                SelectPendel4Groen1Rood0 = 1
            Case 6
                Sein4PendelAdres += 3
                SelectPendel4Groen1Rood0 = 0
            Case 7
                Sein4PendelAdres += 3
                SelectPendel4Groen1Rood0 = 1
        End Select

    End Sub
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        Button140.BackColor = Color.Khaki
    End Sub
    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged
        Button140.BackColor = Color.Khaki
    End Sub
    ''' <summary>
    ''' Starts a run, but only while TextBox12 reads 0, as Button133 leaves it; otherwise the click
    ''' does nothing. It locks the loco choice, sends the opening serial commands, sets the relays
    ''' and signals 1/2 for the first leg, and hands control from Timer4 to Timer19.
    ''' </summary>
    Private Sub Button134_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button134.Click


        If TextBox12.Text = 0 Then
            ComboBox6.Enabled = False
            Button138.Focus()
            ' NumericUpDown2 names the loco in every '<t 1 …>' command of the run, so it is locked
            ' for the run.
            NumericUpDown2.Enabled = False
            SerialPort1.Write("<1 JOIN>")
            SerialPort1.Write("<Z 0 28 0>")
            SerialPort1.Write("<Z 0 29 1>")
            SerialPort1.Write("<Z 0 36 1>")
            PictureBox37.BackColor = Color.Lime
            PictureBox38.BackColor = Color.Gray
            Button139.Visible = False
            PictureBox126.Visible = False
            PictureBox127.Visible = False
            Button135.Visible = False
            ' Taken together with the block below, these lines leave Timer4 off and Timer19 on.
            Timer4.Enabled = True
            Timer19.Enabled = False
            ' With Pendel1teller at 0, the first tick is the stand-still case 1. With
            ' Pendel2teller at 0, the first leg end counts 1, which is odd, so that end switches
            ' to signals 3/4.
            Pendel1teller = 0
            Pendel2teller = 0
            If Timer19.Enabled = False Then
                Label232.Visible = False
                TrackBar2.Value = 0
                TextBox12.Text = "0"
                TrackBar2.Enabled = False
                Timer4.Enabled = False
                Timer19.Enabled = True
                If CheckBox17.Checked = True Then
                    ' Starting at -4 adds four idle ticks while the sound plays: the ticks give
                    ' -3, -2, -1 and 0, and only the fifth tick reaches case 1.
                    Pendel1teller = -4
                    My.Computer.Audio.Play("Signaal2.wav", AudioPlayMode.Background)
                End If

                ' The first leg's relays come from CheckBox14/13, the same boxes Timer19 uses at
                ' every even leg end.
                If CheckBox14.Checked = True Then
                    SerialPort1.Write("<Z 0 44 1>")
                    Button146.BackColor = Color.Lime
                Else
                    SerialPort1.Write("<Z 0 44 0>")
                    Button146.BackColor = Color.Tomato
                End If
                If CheckBox13.Checked = True Then
                    SerialPort1.Write("<Z 0 45 1>")
                    Button147.BackColor = Color.Lime
                Else
                    SerialPort1.Write("<Z 0 45 0>")
                    Button147.BackColor = Color.Tomato
                End If
                ' Relais1/2 record the state just sent; Timer19 sets them again before it next
                ' sends relay commands.
                If CheckBox14.Checked = True Then Relais1 = 1 Else Relais1 = 0
                If CheckBox13.Checked = True Then Relais2 = 1 Else Relais2 = 0


                ' Sends the addresses and green/red values last computed by the TextBox41/42 and
                ' ComboBox19/20 handlers; nothing is recomputed here.
                SerialPort1.Write("<a " & Sein1PendelAdres & " " & SelectPendel1Groen1Rood0 & ">")
                SerialPort1.Write("<a " & Sein2PendelAdres & " " & SelectPendel2Groen1Rood0 & ">")

            End If
            ' Disabled so a second click cannot reset the counters in the middle of a run.
            Button134.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One tick a second while the shuttle runs. Pendel1teller counts the ticks of a leg and
    ''' Pendel2teller the legs (even out, odd back). A leg runs the blocks in order: Blok 1 stands
    ''' still, then each speed block drives the loco of NumericUpDown2 for the seconds of its time
    ''' block (Blok 2-3 for Blok 4, Blok 6 for Blok 5, Blok 7 for Blok 9, Blok 10 for Blok 11).
    ''' Then the loco stops and turns, the signals and relays of the next leg are set and the
    ''' count starts again as Button134 starts it. The nine boxes are locked, so the sums hold.
    ''' </summary>
    Private Sub Timer19_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer19.Tick
        ' The count rises on every tick, but only ticks equal to one of the case values below act.
        ' Ticks between them leave the last sent speed in place.
        Pendel1teller = Pendel1teller + 1

        ' Case values are sums read afresh each tick and checked from top to bottom; the first
        ' match wins. For example, with NumericUpDown31=3, 36=5, 33=10, 27=4 and 28=2, tick 1
        ' stands still, tick 4 sends NumericUpDown30's speed, 9 sends 32's, 19 sends 34's, 23
        ' sends 26's, and 25 ends the leg. A box at 0 makes its sum equal the one before, so the
        ' earlier case takes that tick.
        Select Case Pendel1teller
            Case 1
                ' Blok 1: the loco stands still and Label232 tells that the run waits.
                PictureBox114.Visible = True
                PictureBox115.Visible = False
                NumericUpDown31.Enabled = False
                NumericUpDown30.Enabled = False
                NumericUpDown36.Enabled = False
                NumericUpDown33.Enabled = False
                NumericUpDown32.Enabled = False
                NumericUpDown34.Enabled = False
                NumericUpDown27.Enabled = False
                NumericUpDown26.Enabled = False
                NumericUpDown28.Enabled = False
                NumericUpDown31.BackColor = Color.Yellow
                Label232.Visible = True

            Case 1 + NumericUpDown31.Value
                ' Blok 2-3: departure speed, held for the seconds of Blok 4.
                Label232.Visible = False
                NumericUpDown31.BackColor = Color.White
                NumericUpDown30.BackColor = Color.Yellow
                NumericUpDown36.BackColor = Color.Yellow
                ' The format is '<t 1 loco speed direction>', with the loco from NumericUpDown2
                ' and the direction Dir1 set at the previous leg end.
                SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown30.Value & " " & Dir1 & ">")

            Case 1 + NumericUpDown31.Value + NumericUpDown36.Value
                ' Blok 6: running speed, held for the seconds of Blok 5.
                NumericUpDown30.BackColor = Color.White
                NumericUpDown36.BackColor = Color.White
                NumericUpDown32.BackColor = Color.Yellow
                NumericUpDown33.BackColor = Color.Yellow
                SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown32.Value & " " & Dir1 & ">")

            Case 1 + NumericUpDown31.Value + NumericUpDown36.Value + NumericUpDown33.Value
                ' Blok 7: braking speed, held for the seconds of Blok 9.
                NumericUpDown32.BackColor = Color.White
                NumericUpDown33.BackColor = Color.White
                NumericUpDown34.BackColor = Color.Yellow
                NumericUpDown27.BackColor = Color.Yellow
                SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown34.Value & " " & Dir1 & ">")

            Case 1 + NumericUpDown31.Value + NumericUpDown36.Value + NumericUpDown33.Value + NumericUpDown27.Value
                ' Blok 10: arrival speed, held for the seconds of Blok 11.
                NumericUpDown34.BackColor = Color.White
                NumericUpDown27.BackColor = Color.White
                NumericUpDown26.BackColor = Color.Yellow
                NumericUpDown28.BackColor = Color.Yellow
                SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown26.Value & " " & Dir1 & ">")

            Case 1 + NumericUpDown31.Value + NumericUpDown36.Value + NumericUpDown33.Value + NumericUpDown27.Value + NumericUpDown28.Value
                ' End of the leg: the loco stops and turns, stored as Button27/28 store it.
                NumericUpDown26.BackColor = Color.White
                NumericUpDown28.BackColor = Color.White
                Label232.Visible = True
                ' Dir1 flips between 1 and 0, so each leg runs opposite to the one before.
                If Dir1 = 1 Then
                    Dir1 = 0
                    Button27.BackColor = Color.RoyalBlue
                    Button28.BackColor = Color.LightSteelBlue
                Else
                    Dir1 = 1
                    Button28.BackColor = Color.RoyalBlue
                    Button27.BackColor = Color.LightSteelBlue
                End If
                ' DataGridView5 is indexed by the loco number, so it needs a row at index
                ' NumericUpDown2.Value, or this line throws.
                DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1
                ' Speed 0 goes out with the new direction before the relays and signals for the
                ' next leg are set.
                SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")

                ' The way back takes signals 3/4 and the relays of CheckBox16/15, the way out
                ' signals 1/2 and the relays of CheckBox14/13, as Button134 sets them.
                Pendel2teller = Pendel2teller + 1
                If Pendel2teller Mod 2 = 1 Then
                    If CheckBox16.Checked = True Then Relais1 = 1 Else Relais1 = 0
                    If CheckBox15.Checked = True Then Relais2 = 1 Else Relais2 = 0
                Else
                    If CheckBox14.Checked = True Then Relais1 = 1 Else Relais1 = 0
                    If CheckBox13.Checked = True Then Relais2 = 1 Else Relais2 = 0
                End If
                ' Relais1 and Relais2 carry the parity branch's choice into the two relay commands
                ' and into the Button146/147 colours: lime for 1, tomato for 0.
                If Relais1 = 1 Then
                    SerialPort1.Write("<Z 0 44 1>")
                    Button146.BackColor = Color.Lime
                Else
                    SerialPort1.Write("<Z 0 44 0>")
                    Button146.BackColor = Color.Tomato
                End If
                If Relais2 = 1 Then
                    SerialPort1.Write("<Z 0 45 1>")
                    Button147.BackColor = Color.Lime
                Else
                    SerialPort1.Write("<Z 0 45 0>")
                    Button147.BackColor = Color.Tomato
                End If
                ' Signals go out after the relays, using the addresses and values their TextBox
                ' and ComboBox handlers last computed.
                If Pendel2teller Mod 2 = 1 Then
                    SerialPort1.Write("<a " & Sein3PendelAdres & " " & SelectPendel3Groen1Rood0 & ">")
                    SerialPort1.Write("<a " & Sein4PendelAdres & " " & SelectPendel4Groen1Rood0 & ">")
                Else
                    SerialPort1.Write("<a " & Sein1PendelAdres & " " & SelectPendel1Groen1Rood0 & ">")
                    SerialPort1.Write("<a " & Sein2PendelAdres & " " & SelectPendel2Groen1Rood0 & ">")
                End If

                ' Resetting the count makes the next tick case 1 again, so each leg opens with the
                ' stand-still phase and the boxes are disabled again. With CheckBox17 checked, the
                ' four idle ticks and the sound come first.
                Pendel1teller = 0
                If CheckBox17.Checked = True Then
                    Pendel1teller = -4
                    My.Computer.Audio.Play("Signaal2.wav", AudioPlayMode.Background)
                End If
        End Select
    End Sub
End Class
