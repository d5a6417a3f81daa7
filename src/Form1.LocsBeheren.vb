' Keeps a table of named entries in DataGridView1, with the name in column 0 and a number in
' column 1, and saves it to tractiematerieel.txt as one semicolon-separated line per grid row.
' ComboBox6 and ComboBox7 reload only the names from that file, and a selection copies column 1 of
' the grid row at the same index into a NumericUpDown, so file order must match grid order.
' TextBox6 selects a 1-based row, TextBox3 and TextBox5 show its values, and Button96 resets that
' row and rewrites the file. The menu handler resets many controls, sends serial-port commands,
' fills eight combo boxes from DataGridView3 and shows Panel9, while TextBox7 and its two buttons
' step a value between 1 and 100 and restart Timer6.
Imports System.IO

Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Resets the row chosen in TextBox6 to the pair "- - -" and "3", both in the grid and in
    ''' TextBox3 and TextBox5, and then saves the whole grid to the file.
    ''' </summary>
    Private Sub Button96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button96.Click
        Dim kolom As Integer
        Dim kolNummer As Integer
        Dim rij2 As Integer
        Dim rijNummer As Integer
        Dim file As StreamWriter
        Dim newfile As StreamWriter
        Dim bericht As String

        ' TextBox6 holds a 1-based row number that its TextChanged handler keeps within 1 to 200,
        ' so "5" becomes row index 4. DataGridView1 must have at least that many rows.
        rij2 = TextBox6.Text
        rij2 = rij2 - 1

        kolom = 0
        DataGridView1.Rows(rij2).Cells(kolom).Value = "- - -"
        TextBox3.Text = "- - -"

        kolom = 1
        DataGridView1.Rows(rij2).Cells(kolom).Value = "3"
        ' Setting TextBox5 raises TextBox5_TextChanged, which turns Button93 khaki. "3" passes
        ' that handler's checks unchanged.
        TextBox5.Text = "3"
        ' Deleting the file, when it exists, and then reopening it means the loop below rebuilds it
        ' from scratch instead of appending to old lines.
        If My.Computer.FileSystem.FileExists("tractiematerieel.txt") Then Call My.Computer.FileSystem.DeleteFile("tractiematerieel.txt")
        newfile = My.Computer.FileSystem.OpenTextFileWriter("tractiematerieel.txt", True)
        newfile.Close()
        file = New StreamWriter("tractiematerieel.txt", True)
        ' Shows one less than the grid's row count, which matches the number of rows the loop
        ' below writes.
        Label2.Text = DataGridView1.Rows.Count - 1
        ' Stops at Count - 2, so the last grid row is not saved. Line i of the file holds row i,
        ' which is the index match the two combo boxes rely on.
        For rijNummer = 0 To DataGridView1.Rows.Count - 2
            bericht = ""
            For kolNummer = 0 To 2
                ' Writes columns 0 to 2, each followed by ";". A row holding "ABC", "3" and an
                ' empty cell becomes "ABC;3;;", because VB concatenation treats a Nothing cell
                ' value as an empty string.
                bericht = bericht & DataGridView1.Rows(rijNummer).Cells(kolNummer).Value & ";"
            Next
            file.WriteLine(bericht)
        Next
        file.Close()
    End Sub

    ''' <summary>
    ''' Keeps TextBox6 a number from 1 to 200 and loads TextBox3 and TextBox5 from the matching grid
    ''' row.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Dim kolom As Integer
        Dim rij As Integer
        ' Comparing the Text with a numeric literal makes VB convert the text to a number, so
        ' "250" becomes "200" and "0" becomes "1". An empty box is not numeric and ends up as "1".
        If IsNumeric(TextBox6.Text) = True Then
            ' Assigning Text inside its own TextChanged handler runs this handler again with the
            ' clamped value before the outer call continues.
            If TextBox6.Text > 200 Then TextBox6.Text = "200"
            If TextBox6.Text < 1 Then TextBox6.Text = "1"
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 200", "BelreVel")
            TextBox6.Text = "1"
        End If

        rij = TextBox6.Text
        rij = rij - 1

        kolom = 0
        TextBox3.Text = DataGridView1.Rows(rij).Cells(kolom).Value

        kolom = 1
        ' Assigning TextBox5 can run TextBox5_TextChanged, which turns Button93 khaki.
        TextBox5.Text = DataGridView1.Rows(rij).Cells(kolom).Value

        ' Must come after loading TextBox5, so a row that was only loaded shows Button93 white,
        ' while later edits in TextBox5 turn it khaki again.
        Button93.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Flags an edit by colouring Button93 khaki and keeps TextBox5 numeric within 1 to 9999.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

        Button93.BackColor = Color.Khaki

        If IsNumeric(TextBox5.Text) = True Then
            If TextBox5.Text > 9999 Then TextBox5.Text = "9999"
            ' Values below 1 are replaced by "3", not "1". For example "0" becomes "3", and the
            ' nested TextChanged call accepts "3".
            If TextBox5.Text < 1 Then TextBox5.Text = "3"
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 9999", "BelreVel")
            ' Non-numeric input, including an empty box, is replaced by "1" after the message.
            TextBox5.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list on each focus, so entries saved by Button96 appear without a restart.
    ''' </summary>
    Private Sub ComboBox6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.GotFocus
        Dim file As StreamReader
        Dim regel As String
        Dim woorden() As String
        ComboBox6.Items.Clear()
        ' The True argument lets the reader detect the file's encoding from a byte order mark.
        file = New StreamReader("tractiematerieel.txt", True)
        regel = ""
        Do While file.Peek <> -1
            regel = file.ReadLine()
            ' Only the first field, the name, is added. An empty line splits into one empty field
            ' and adds an empty item.
            woorden = regel.Split(New Char() {";"c})
            ComboBox6.Items.Add(woorden(0))
        Loop
        file.Close()
    End Sub
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        Dim rij As Integer
        ' Emptying ComboBox7 here leaves it blank until its own GotFocus handler reloads it.
        ComboBox7.Items.Clear()
        ' The combo index is used directly as a grid row index, which is valid only while the file
        ' lines match the grid rows in order.
        rij = ComboBox6.SelectedIndex

        ' The cell value is converted on assignment and must lie within NumericUpDown2's Minimum
        ' to Maximum range.
        NumericUpDown2.Value = DataGridView1.Rows(rij).Cells(1).Value

        ' Only while Panel13 is shown are Timer4 and Timer19 switched, the nine NumericUpDowns and
        ' TrackBar2 re-enabled with a white background, and "<!>" sent on the serial port.
        If Panel13.Visible = True Then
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

            NumericUpDown31.Enabled = True
            NumericUpDown30.Enabled = True
            NumericUpDown36.Enabled = True
            NumericUpDown33.Enabled = True
            NumericUpDown32.Enabled = True
            NumericUpDown34.Enabled = True
            NumericUpDown27.Enabled = True
            NumericUpDown26.Enabled = True
            NumericUpDown28.Enabled = True
            TrackBar2.Enabled = True
            SerialPort1.Write("<!>")
        End If

    End Sub
    ''' <summary>
    ''' Marking the key as handled and suppressing the key press keeps typing from reaching the
    ''' combo box, so a name can only be picked from the list.
    ''' </summary>
    Private Sub ComboBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox6.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.GotFocus
        Dim file As StreamReader
        Dim regel As String
        Dim woorden() As String
        ComboBox7.Items.Clear()
        file = New StreamReader("tractiematerieel.txt", True)
        regel = ""
        Do While file.Peek <> -1
            regel = file.ReadLine()
            woorden = regel.Split(New Char() {";"c})
            ComboBox7.Items.Add(woorden(0))
        Loop
        file.Close()
    End Sub
    ''' <summary>
    ''' Mirrors ComboBox6 for NumericUpDown23, with the same rule that the file order matches the
    ''' grid order.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        Dim rij As Integer
        rij = ComboBox7.SelectedIndex

        NumericUpDown23.Value = DataGridView1.Rows(rij).Cells(1).Value

    End Sub
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Shows Panel9 alone, resets sliders, timers, buttons, progress bars and colours, sends a
    ''' fixed series of serial commands, and refills the eight selection combo boxes.
    ''' </summary>
    Private Sub RijwegenbeherenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RijwegenbeherenToolStripMenuItem.Click
        Dim teller As Integer

        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = True
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False
        SerialPort1.Write("<!>")
        TrackBar2.Value = 0
        TextBox12.Text = 0
        TrackBar13.Value = 0
        TextBox4.Text = 0
        ' Clears column 0 in rows 0 to 10000, which is 10001 rows, so DataGridView5 must have at
        ' least that many rows.
        For teller = 0 To 10000
            DataGridView5.Rows(teller).Cells(0).Value = 0
        Next
        ' These writes go out in this order, and some are later sent again with other arguments,
        ' such as "<Z 0 28 1>" here and "<Z 0 28 0>" further down, so reordering changes what the
        ' serial device receives last.
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato
        Button81.Enabled = True
        Timer8.Enabled = False
        Button21.Enabled = True
        Button22.Enabled = True
        Button23.Enabled = True
        Button54.Enabled = True
        Button53.Enabled = True
        Button45.Enabled = True
        Button46.Enabled = True
        Button47.Enabled = True
        Button48.Enabled = True
        Button49.Enabled = True
        Button50.Enabled = True
        Button51.Enabled = True
        Button52.Enabled = True
        NumericUpDown13.BackColor = Color.White
        ProgressBar4.Value = 100
        Timer1.Enabled = True
        Timer8.Enabled = False
        Timer9.Enabled = False
        Button25.Enabled = True
        Button26.Enabled = True
        Button57.Enabled = True
        Button56.Enabled = True
        Button59.Enabled = True
        Button58.Enabled = True
        Button61.Enabled = True
        Button60.Enabled = True

        Button22.Enabled = True
        Button20.Enabled = True
        Button23.Enabled = True
        NumericUpDown12.BackColor = Color.White
        ProgressBar5.Value = 100
        Timer9.Enabled = False
        Timer2.Enabled = False
        Button38.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button10.Enabled = True
        Button13.Enabled = True
        Button15.Enabled = True
        Button16.Enabled = True
        Button17.Enabled = True
        Button18.Enabled = True
        Button19.Enabled = True
        Button25.Enabled = True
        Button25.Enabled = True
        Button55.Enabled = True
        Button24.Enabled = True
        ProgressBar2.Value = 100
        Timer1.Enabled = True
        ' TimerTeller2 and, further down, TimerTeller11 are reset to 0 together with their timers.
        TimerTeller2 = 0
        Timer2.Enabled = False
        Timer5.Enabled = False
        Button39.Enabled = True
        Button40.Enabled = True
        Button42.Enabled = True
        Button43.Enabled = True
        Button44.Enabled = True
        Button11.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        Timer7.Enabled = False
        ProgressBar3.Value = 100
        NumericUpDown16.BackColor = Color.White
        NumericUpDown15.BackColor = Color.White
        NumericUpDown14.BackColor = Color.White
        NumericUpDown13.BackColor = Color.White
        NumericUpDown19.BackColor = Color.White
        NumericUpDown18.BackColor = Color.White
        NumericUpDown17.BackColor = Color.White
        NumericUpDown12.BackColor = Color.White
        NumericUpDown6.BackColor = Color.White
        NumericUpDown7.BackColor = Color.White
        NumericUpDown8.BackColor = Color.White
        NumericUpDown9.BackColor = Color.White
        Label195.Visible = False

        Timer4.Enabled = True
        Timer19.Enabled = False
        ComboBox6.Enabled = True
        NumericUpDown2.Enabled = True
        PictureBox115.Visible = True
        PictureBox114.Visible = False
        Button135.Visible = True
        Button134.Enabled = True

        NumericUpDown31.BackColor = Color.White
        NumericUpDown30.BackColor = Color.White
        NumericUpDown36.BackColor = Color.White
        NumericUpDown33.BackColor = Color.White
        NumericUpDown32.BackColor = Color.White
        NumericUpDown34.BackColor = Color.White
        NumericUpDown27.BackColor = Color.White
        NumericUpDown26.BackColor = Color.White
        NumericUpDown28.BackColor = Color.White
        NumericUpDown31.Enabled = True
        NumericUpDown30.Enabled = True
        NumericUpDown36.Enabled = True
        NumericUpDown33.Enabled = True
        NumericUpDown32.Enabled = True
        NumericUpDown34.Enabled = True
        NumericUpDown27.Enabled = True
        NumericUpDown26.Enabled = True
        NumericUpDown28.Enabled = True
        TrackBar2.Enabled = True
        ' Builds the command from NumericUpDown2's value and Dir1. With a value of 3 and Dir1
        ' equal to 1 it sends "<t 1 3 0 1>".
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
        ProgressBar6.Value = 100
        TimerTeller11 = 0
        Timer11.Enabled = False
        Button3.BackColor = Color.LightSteelBlue
        If Panel13.Visible = True Then
            TrackBar2.Value = 0
            TextBox12.Text = 0
        End If
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' Fixes DataGridView2 at 50 columns and 110 rows every time the menu item is chosen.
        DataGridView2.ColumnCount = 50
        DataGridView2.RowCount = 110
        ' Clearing the eight combo boxes first keeps repeated menu clicks from adding duplicate
        ' items.
        ComboBox8.Items.Clear()
        ComboBox9.Items.Clear()
        ComboBox10.Items.Clear()
        ComboBox11.Items.Clear()
        ComboBox12.Items.Clear()
        ComboBox13.Items.Clear()
        ComboBox14.Items.Clear()
        ComboBox15.Items.Clear()
        ' Each of ComboBox8 to ComboBox15 gets the same eight items, cells 0 to 7 of
        ' DataGridView3's first row, in that order, so an item's index equals its cell's column.
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox8.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox9.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox10.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox11.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox12.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox13.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox14.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox15.Items.Add(DataGridView3.Rows(0).Cells(7).Value)

        ' Assigning TextBox7 runs its TextChanged handler, which also enables Timer6.
        TextBox7.Text = 1
        Timer6.Enabled = True
        Button3.Focus()
        Button125.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Hides only Panel9 and leaves the timers and serial state set by the menu handler unchanged.
    ''' </summary>
    Private Sub Button124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button124.Click
        Panel9.Visible = False
    End Sub

    ''' <summary>
    ''' Lowers TextBox7 by one and restarts Timer6 at 100 ms. With "1" the subtraction assigns "0",
    ''' the nested TextChanged call turns that back into "1", and the check on the next line then
    ''' finds nothing to change.
    ''' </summary>
    Private Sub Button97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button97.Click
        Timer6.Interval = 100
        ' The text is converted to a number for the subtraction, and the result is written back as
        ' text.
        TextBox7.Text = TextBox7.Text - 1
        If TextBox7.Text < 1 Then TextBox7.Text = 1
        Timer6.Enabled = True
        Button125.BackColor = Color.White

    End Sub

    Private Sub Button98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button98.Click
        Timer6.Interval = 100
        TextBox7.Text = TextBox7.Text + 1
        If TextBox7.Text > 100 Then TextBox7.Text = 100
        Timer6.Enabled = True
        Button125.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Keeps TextBox7 a number from 1 to 100 and enables Timer6 after every change, including
    ''' changes made by this handler itself.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        If IsNumeric(TextBox7.Text) = True Then
            If TextBox7.Text > 100 Then TextBox7.Text = "100"
            If TextBox7.Text < 1 Then TextBox7.Text = "1"
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 100", "BelreVel")
            TextBox7.Text = "1"
        End If
        Timer6.Enabled = True
    End Sub

End Class
