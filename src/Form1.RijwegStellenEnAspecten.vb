' Edits, saves and sends routes ("rijwegen"), and edits eight signal aspect names. A route holds a
' name, twelve Wissel address/value pairs, eight signal address/choice pairs and relay flags. Form
' fields and shared form-level variables (Wissel1–12, SeinN, SeinNPosAdres, SelectNGroen1Rood0,
' Relais1virt, Relais2virt, RelaisAct) feed two paths: Button125 copies them into one row of
' DataGridView2 and rewrites rijwegen.txt, and Timer11 sends them over SerialPort1, one command
' per tick. Editing a tracked field turns the save button Khaki and saving turns it White, so the
' colour shows unsaved changes; the aspect panel uses Button5 the same way.
Imports System.IO
Imports System.IO.Ports			' Voor seriële communicatie
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D ' Cirkel van kleuren laten lopen (kleurverloop)
Imports System.Management

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Validates the signal 8 address box and derives the serial address and bit that Timer11 sends
    ''' in its step 21. ComboBox15 is only read here, so Sein8, Sein8PosAdres and Select8Groen1Rood0
    ''' are recomputed only when this text changes.
    ''' </summary>
    Private Sub TextBox33_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox33.TextChanged
        Button125.BackColor = Color.Khaki
        ' Clamps the value to 0..511. Writing TextBox33.Text raises this handler again, and the
        ' second pass sees a value already in range.
        If IsNumeric(TextBox33.Text) Then
            If TextBox33.Text > 511 Then TextBox33.Text = 511
            If TextBox33.Text < 0 Then TextBox33.Text = 0
        Else
            ' Any non-numeric entry is reported and replaced by 0, which re-runs this handler with
            ' a numeric value.
            MessageBox.Show("Vul alleen getal in 0 t/m 511", "BelreVel")
            TextBox33.Text = 0
        End If
        ' SelectedIndex 0..7 becomes Sein8 1..8, the value also stored in grid column 40.
        Sein8 = ComboBox15.SelectedIndex : Sein8 = Sein8 + 1
        ' Each address number covers four consecutive serial addresses. For example, 3 gives ((3 -
        ' 1) * 4) + 1 = 9, and 1 gives 1.
        Sein8PosAdres = ((TextBox33.Text - 1) * 4) + 1
        ' The eight choices pair up. Choices 1–2 add 0, 3–4 add 1, 5–6 add 2 and 7–8 add 3, and
        ' odd choices send 0 while even ones send 1. For example, address 3 with choice 4 yields
        ' address 10 with value 1.
        Select Case Sein8
            Case 1
                Sein8PosAdres = Sein8PosAdres + 0
                Select8Groen1Rood0 = 0
            Case 2
                Sein8PosAdres = Sein8PosAdres + 0
                Select8Groen1Rood0 = 1
            Case 3
                Sein8PosAdres = Sein8PosAdres + 1
                Select8Groen1Rood0 = 0
            Case 4
                Sein8PosAdres = Sein8PosAdres + 1
                Select8Groen1Rood0 = 1
            Case 5
                Sein8PosAdres = Sein8PosAdres + 2
                Select8Groen1Rood0 = 0
            Case 6
                Sein8PosAdres = Sein8PosAdres + 2
                Select8Groen1Rood0 = 1
            Case 7
                Sein8PosAdres = Sein8PosAdres + 3
                Select8Groen1Rood0 = 0
            Case 8
                Sein8PosAdres = Sein8PosAdres + 3
                Select8Groen1Rood0 = 1
        End Select
    End Sub


    ''' <summary>
    ''' Each KeyDown handler for ComboBox8 through ComboBox15 swallows every key, so these lists can
    ''' be changed only by picking an item with the mouse, never by typing.
    ''' </summary>
    Private Sub ComboBox8_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox8.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox9_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox9.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox10_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox10.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox11_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox11.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox12_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox12.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox13_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox13.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox14_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox14.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    Private Sub ComboBox15_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox15.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Clears the route editor to its empty state and marks it unsaved. It does not touch the grid
    ''' or rijwegen.txt until Button125 is clicked.
    ''' </summary>
    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        Button125.BackColor = Color.Khaki
        TextBox13.Text = "- - -"
        TextBox14.Text = 0
        TextBox15.Text = 0
        TextBox16.Text = 0
        TextBox17.Text = 0
        TextBox18.Text = 0
        TextBox19.Text = 0
        TextBox20.Text = 0
        TextBox21.Text = 0
        TextBox22.Text = 0
        TextBox23.Text = 0
        TextBox24.Text = 0
        TextBox25.Text = 0
        Label157.Text = "←"
        Label158.Text = "←"
        Label159.Text = "←"
        Label171.Text = "←"
        Label167.Text = "←"
        Label170.Text = "←"
        Label166.Text = "←"
        Label179.Text = "←"
        Label175.Text = "←"
        Label178.Text = "←"
        Label174.Text = "←"
        Label162.Text = "←"
        ' The Wissel variables are the switch values written to the grid and sent by Timer11, so
        ' they must be reset together with their labels.
        Wissel1 = 0
        Wissel2 = 0
        Wissel3 = 0
        Wissel4 = 0
        Wissel5 = 0
        Wissel6 = 0
        Wissel7 = 0
        Wissel8 = 0
        Wissel9 = 0
        Wissel10 = 0
        Wissel11 = 0
        Wissel12 = 0
        TextBox26.Text = 0
        TextBox27.Text = 0
        TextBox28.Text = 0
        TextBox29.Text = 0
        TextBox30.Text = 0
        TextBox31.Text = 0
        TextBox32.Text = 0
        ' Setting TextBox33 to 0 runs TextBox33_TextChanged, which recomputes the signal 8 address
        ' from 0 and the current ComboBox15 choice before that list is reset below.
        TextBox33.Text = 0
        ComboBox8.SelectedIndex = 0
        ComboBox9.SelectedIndex = 0
        ComboBox10.SelectedIndex = 0
        ComboBox11.SelectedIndex = 0
        ComboBox12.SelectedIndex = 0
        ComboBox13.SelectedIndex = 0
        ComboBox14.SelectedIndex = 0
        ComboBox15.SelectedIndex = 0
        ' VB converts the integer 0 to False for Checked.
        CheckBox9.Checked = 0
        CheckBox10.Checked = 0
        CheckBox12.Checked = 0
    End Sub

    ''' <summary>
    ''' Stores the current route into DataGridView2 and then rewrites the whole grid to
    ''' rijwegen.txt. Setting the size each time guarantees 50 columns and 110 rows before any
    ''' indexed write.
    ''' </summary>
    Private Sub Button125_Click(sender As Object, e As EventArgs) Handles Button125.Click
        Button125.BackColor = Color.White
        DataGridView2.ColumnCount = 50
        DataGridView2.RowCount = 110
        Dim Rijweg As Integer = 0
        ' Route number n goes to row n + 1. TextBox7 must hold an integer whose row fits in the
        ' 110 rows.
        Rijweg = TextBox7.Text
        Rijweg = Rijweg + 1
        Dim Kolom As Integer = 0
            ' Column layout: 0 holds the name, and columns 1–24 hold twelve (address box, Wissel
            ' value) pairs. The box order here (14, 15, 16, 17, 21, 19, 20, 18, 25, 23, 24, 22)
            ' matches the order Timer11 sends in steps 2–13.
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox13.Text

            Kolom = 1
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox14.Text
            Kolom = 2
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel1
            Kolom = 3
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox15.Text
            Kolom = 4
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel2
            Kolom = 5
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox16.Text
            Kolom = 6
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel3
            Kolom = 7
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox17.Text
            Kolom = 8
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel4
            Kolom = 9
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox21.Text
            Kolom = 10
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel5
            Kolom = 11
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox19.Text
            Kolom = 12
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel6
            Kolom = 13
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox20.Text
            Kolom = 14
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel7
            Kolom = 15
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox18.Text
            Kolom = 16
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel8
            Kolom = 17
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox25.Text
            Kolom = 18
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel9
            Kolom = 19
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox23.Text
            Kolom = 20
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel10
            Kolom = 21
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox24.Text
            Kolom = 22
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel11
            Kolom = 23
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox22.Text
            Kolom = 24
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Wissel12

            Kolom = 25
            ' Columns 25–40 hold eight (address box, SeinN choice 1..8) pairs. The raw box number
            ' is stored, not the derived SeinNPosAdres, so loading code must recompute the serial
            ' address.
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox26.Text
            Kolom = 26
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein1
            Kolom = 27
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox27.Text
            Kolom = 28
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein2
            Kolom = 29
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox29.Text
            Kolom = 30
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein3
            Kolom = 31
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox28.Text
            Kolom = 32
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein4
            Kolom = 33
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox31.Text
            Kolom = 34
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein5
            Kolom = 35
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox30.Text
            Kolom = 36
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein6
            Kolom = 37
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox32.Text
            Kolom = 38
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein7
            Kolom = 39
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = TextBox33.Text
            Kolom = 40
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Sein8

            ' Opslaan relais-virtueel:
            Kolom = 41
            ' Columns 41–43 hold the two relay flags and the RelaisAct flag that Timer11 step 1
            ' checks. Columns 44–49 are not filled here but are still written to the file.
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Relais1virt
            Kolom = 42
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = Relais2virt
            Kolom = 43
            DataGridView2.Rows(Rijweg).Cells(Kolom).Value = RelaisAct

        ' An existing rijwegen.txt is deleted; a missing one is simply created below.
        If My.Computer.FileSystem.FileExists("rijwegen.txt") Then My.Computer.FileSystem.DeleteFile("rijwegen.txt")
        ' Opening the writer with append and closing it at once leaves an empty rijwegen.txt on
        ' disk.
        Dim newfile = My.Computer.FileSystem.OpenTextFileWriter("rijwegen.txt", True)
        newfile.Close()
        ' Append mode is used, but the file was just emptied, so the result is the full grid and
        ' nothing of the previous contents.
        Dim file As New System.IO.StreamWriter("rijwegen.txt", True)
        ' Shows the row count minus one, which is 109 with the 110 rows set above.
        Label2.Text = DataGridView2.Rows.Count - 1
        ' Rows 0 through Count - 2 are written, so the last grid row is never saved. With 110 rows
        ' the file gets 109 lines.
        For o = 0 To DataGridView2.Rows.Count - 2
            Dim line = ""
            For i = 0 To 49
                ' Each line carries all 50 cells, each followed by ';'. An unset cell adds just
                ' ';', so every line has exactly 50 separators.
                line &= DataGridView2.Rows(o).Cells(i).Value & ";"
            Next
            file.WriteLine(line)
        Next
        file.Close()
    End Sub

    ''' <summary>
    ''' Shows a fixed Dutch information text about operated signals and changes no state.
    ''' </summary>
    Private Sub PictureBox26_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox26.Click
        MessageBox.Show("Algemene informatie:" & vbCrLf & vbCrLf & _
                         "Een bediend sein is een sein dat door de Treindienstleider (tegenwoordig ook wel procesleider genoemd) wordt bediend. Dit betekent niet dat hij het sein direct kan bedienen, en zelf kan bepalen welke kleur het toont. Het enige dat de treindienstleider kan doen is een rijweg instellen." & vbCrLf & _
                         "De Seinwezeninstallatie zorgt er dan voor dat de wissels in de juiste stand komen te liggen, in die stand vastgelegd worden en dat daarna het sein als ook aan alle andere veiligheidsvoorwaarden is voldaan het juiste seinbeeld (anders dan ROOD) toont." & vbCrLf & vbCrLf & _
                         "Bron: www.infrasite.nl", "BelreVel")
    End Sub

    ''' <summary>
    ''' Shows a fixed explanation of the relay Active option used in Timer11 step 1.
    ''' </summary>
    Private Sub PictureBox64_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox64.Click
        MessageBox.Show("Relais Actief moet mede zijn aangevinkt om relais 1 / relais 2 te laten schakelen bij betreffende rijweg." & vbCrLf & vbCrLf & _
        "Indien Actief is uitgeschakeld blijven relais 1 / relais 2 ongewijzigd tijdens stellen van betreffende rijweg.", "BelreVel")
    End Sub

    ''' <summary>
    ''' Both buttons start the same sequence. TimerTeller11 is not reset here, so a click during a
    ''' running sequence lets it continue from its current step instead of restarting it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click, Button130.Click
        Timer11.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets a route as a sequence of 22 ticks, with one step per value of TimerTeller11: step 1
    ''' handles relays, steps 2–13 the Wissel commands, steps 14–21 the signals and step 22 the
    ''' finish. Button3 alternates RoyalBlue and LightSteelBlue every few steps, and ProgressBar6
    ''' climbs in steps of 5.
    ''' </summary>
    Private Sub Timer11_Tick(sender As System.Object, e As System.EventArgs) Handles Timer11.Tick
        TimerTeller11 = TimerTeller11 + 1
        ' These three commands and the indicator colours are sent on every tick, before the
        ' step-specific command.
        SerialPort1.Write("<1 JOIN>")		' Proc-Join


        SerialPort1.Write("<Z 0 28 0>")    ' Schakel heartbeat IN
        SerialPort1.Write("<Z 0 29 1>")    ' Schakel heartbeat UIT
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        Select Case TimerTeller11

            Case 1
                ProgressBar6.Value = 0
                ' Relay outputs change only when RelaisAct is 1. Otherwise Relais1 and Relais2
                ' keep their previous state, and step 1 only resets the progress bar.
                If RelaisAct = 1 Then
                    Button3.BackColor = Color.RoyalBlue
                    If Relais1virt = 1 Then
                        Relais1 = 1
                        SerialPort1.Write("<Z 0 44 1>")		' Schakel uitgang relais 1
                        Button146.BackColor = Color.Lime
                    Else
                        Relais1 = 0
                        SerialPort1.Write("<Z 0 44 0>")		' Schakel uitgang relais 1
                        Button146.BackColor = Color.Tomato
                    End If
                    If Relais2virt = 1 Then
                        Relais2 = 1
                        SerialPort1.Write("<Z 0 45 1>")		' Schakel uitgang relais 2
                        Button147.BackColor = Color.Lime
                    Else
                        Relais2 = 0
                        SerialPort1.Write("<Z 0 45 0>")		' Schakel uitgang relais 2
                        Button147.BackColor = Color.Tomato
                    End If
                End If

            Case 2
                ProgressBar6.Value = 5
                ' Each switch command has the form "<a address value>", taking the address text as
                ' typed and the Wissel variable as it stands. After a reset this sends address 0
                ' with value 0.
                SerialPort1.Write("<a " & TextBox14.Text & " " & Wissel1 & ">")
            Case 3
                ProgressBar6.Value = 10
                Button3.BackColor = Color.LightSteelBlue
                SerialPort1.Write("<a " & TextBox15.Text & " " & Wissel2 & ">")
            Case 4
                ProgressBar6.Value = 15
                SerialPort1.Write("<a " & TextBox16.Text & " " & Wissel3 & ">")
            Case 5
                ProgressBar6.Value = 20
                Button3.BackColor = Color.RoyalBlue
                SerialPort1.Write("<a " & TextBox17.Text & " " & Wissel4 & ">")

            ' No progress value is set in this step, so the bar stays at 20 until step 7.
            Case 6
                SerialPort1.Write("<a " & TextBox21.Text & " " & Wissel5 & ">")     ' Wisselstraatdeel LO
            Case 7
                ProgressBar6.Value = 25
                Button3.BackColor = Color.LightSteelBlue
                SerialPort1.Write("<a " & TextBox19.Text & " " & Wissel6 & ">")     ' Wisselstraatdeel LO
            Case 8
                ProgressBar6.Value = 30
                SerialPort1.Write("<a " & TextBox20.Text & " " & Wissel7 & ">")     ' Wisselstraatdeel LO
            Case 9
                ProgressBar6.Value = 35
                Button3.BackColor = Color.RoyalBlue
                SerialPort1.Write("<a " & TextBox18.Text & " " & Wissel8 & ">")     ' Wisselstraatdeel LO

            Case 10
                ProgressBar6.Value = 40
                SerialPort1.Write("<a " & TextBox25.Text & " " & Wissel9 & ">")     ' Wisselstraatdeel LO
            Case 11
                ProgressBar6.Value = 45
                Button3.BackColor = Color.LightSteelBlue
                SerialPort1.Write("<a " & TextBox23.Text & " " & Wissel10 & ">")     ' Wisselstraatdeel LO
            Case 12
                ProgressBar6.Value = 50
                SerialPort1.Write("<a " & TextBox24.Text & " " & Wissel11 & ">")     ' Wisselstraatdeel LO
            Case 13
                ProgressBar6.Value = 55
                Button3.BackColor = Color.RoyalBlue
                SerialPort1.Write("<a " & TextBox22.Text & " " & Wissel12 & ">")     ' Wisselstraatdeel LO

            Case 14
                ProgressBar6.Value = 60
                ' Signal commands use the derived address and 0/1 value from each signal's
                ' TextChanged handler. For example, signal 8 box 3 with choice 4 sends "<a 10 1>".
                SerialPort1.Write("<a " & Sein1PosAdres & " " & Select1Groen1Rood0 & ">")     ' Sein LO
            Case 15
                ProgressBar6.Value = 65
                Button3.BackColor = Color.LightSteelBlue
                SerialPort1.Write("<a " & Sein2PosAdres & " " & Select2Groen1Rood0 & ">")     ' Sein LO
            Case 16
                ProgressBar6.Value = 70
                SerialPort1.Write("<a " & Sein3PosAdres & " " & Select3Groen1Rood0 & ">")     ' Sein LO
            Case 17
                ProgressBar6.Value = 75
                Button3.BackColor = Color.RoyalBlue
                SerialPort1.Write("<a " & Sein4PosAdres & " " & Select4Groen1Rood0 & ">")     ' Sein LO

            Case 18
                ProgressBar6.Value = 80
                SerialPort1.Write("<a " & Sein5PosAdres & " " & Select5Groen1Rood0 & ">")     ' Sein LO
            Case 19
                ProgressBar6.Value = 85
                Button3.BackColor = Color.LightSteelBlue
                SerialPort1.Write("<a " & Sein6PosAdres & " " & Select6Groen1Rood0 & ">")     ' Sein LO
            Case 20
                ProgressBar6.Value = 90
                SerialPort1.Write("<a " & Sein7PosAdres & " " & Select7Groen1Rood0 & ">")     ' Sein LO
            Case 21
                ProgressBar6.Value = 95
                SerialPort1.Write("<a " & Sein8PosAdres & " " & Select8Groen1Rood0 & ">")     ' Sein LO
            Case 22
                ProgressBar6.Value = 100
                ' Resetting the counter before disabling the timer lets the next click start again
                ' at step 1.
                TimerTeller11 = 0
                If ATBVrij = 1 Then My.Computer.Audio.Play("ATBvrij.wav", AudioPlayMode.Background) ' Speel 1x ATB-vrij geluid
                Timer11.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Only the route name marks the route unsaved here. The other route fields shown in this file
    ''' do so through TextBox33's handler.
    ''' </summary>
    Private Sub TextBox13_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox13.TextChanged
        Button125.BackColor = Color.Khaki
    End Sub

    ''' <summary>
    ''' Shows only the aspect-name panel among the listed panels, and stops Timer2, Timer5 and
    ''' Timer19 while it is open.
    ''' </summary>
    Private Sub SeinAspectenNamenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeinAspectenNamenToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = True
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False
        Timer2.Enabled = False
        Timer5.Enabled = False
        Timer19.Enabled = False

        ' Each line becomes one grid row, split on ';'.
        BestandInlezen(DataGridView3, "aspecten.txt", 12)
        ' The eight names come from row 0, columns 0–7 of aspecten.txt. Each assignment fires its
        ' TextChanged handler and turns Button5 Khaki, so Button5 is set back to White afterwards,
        ' and loading does not count as an edit.
        TextBox52.Text = DataGridView3.Rows(0).Cells(0).Value
        TextBox53.Text = DataGridView3.Rows(0).Cells(1).Value
        TextBox54.Text = DataGridView3.Rows(0).Cells(2).Value
        TextBox55.Text = DataGridView3.Rows(0).Cells(3).Value
        TextBox56.Text = DataGridView3.Rows(0).Cells(4).Value
        TextBox57.Text = DataGridView3.Rows(0).Cells(5).Value
        TextBox58.Text = DataGridView3.Rows(0).Cells(6).Value
        TextBox59.Text = DataGridView3.Rows(0).Cells(7).Value

        'Aspectenpaneel

        Button5.BackColor = Color.White
        Button4.Focus()
    End Sub

    ''' <summary>
    ''' Restores the eight default aspect names. Each text change turns Button5 Khaki through the
    ''' TextChanged handlers.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        TextBox52.Text = "Rood/Wv=A"
        TextBox53.Text = "Groen/Wv=K"
        TextBox54.Text = "Ge+C./Wa=A"
        TextBox55.Text = "Geel/Wa=K"
        TextBox56.Text = "Gr.K+Cijfer"
        TextBox57.Text = "Ge+Cijfer.K"
        TextBox58.Text = "Gr.K/V-Uit"
        TextBox59.Text = "Ge.K/V-Aan"
        ' The defaults are also copied into row 0 of DataGridView3, so the grid matches the boxes,
        ' although nothing is written to aspecten.txt here.
        DataGridView3.Rows(0).Cells(0).Value = TextBox52.Text
        DataGridView3.Rows(0).Cells(1).Value = TextBox53.Text
        DataGridView3.Rows(0).Cells(2).Value = TextBox54.Text
        DataGridView3.Rows(0).Cells(3).Value = TextBox55.Text
        DataGridView3.Rows(0).Cells(4).Value = TextBox56.Text
        DataGridView3.Rows(0).Cells(5).Value = TextBox57.Text
        DataGridView3.Rows(0).Cells(6).Value = TextBox58.Text
        DataGridView3.Rows(0).Cells(7).Value = TextBox59.Text
    End Sub

    ''' <summary>
    ''' Each of the handlers for TextBox52 through TextBox59 marks the aspect names as changed by
    ''' colouring Button5 Khaki.
    ''' </summary>
    Private Sub TextBox52_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox52.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox53_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox53.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox54_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox54.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox55_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox55.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox56_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox56.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox57_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox57.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox58_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox58.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox59_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox59.TextChanged
        Button5.BackColor = Color.Khaki
    End Sub

End Class
