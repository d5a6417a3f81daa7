' Drives two accessory-decoder panels of the main form by writing bracketed text commands to
' SerialPort1. Output buttons send "<a address state>" with an address taken from a label. Each
' group number fills four labels with consecutive addresses. Button21 and Timer8 run a timed write
' sequence that sends one "<W ...>" command per tick and moves ProgressBar4, while the panel's
' buttons stay disabled and Timer1 is paused. TimerTeller8 counts the ticks, and Label70 is reused
' as a scratch value between the ticks. The menu handler shows Panel6 and stops every running
' sequence, restoring the controls to their idle state.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every output button in this file follows one pattern: three fixed commands, the indicator
    ''' pair set to Lime/Gray, then "&lt;a address state&gt;". This one sends the first address of
    ''' the NumericUpDown11 group (Label72) with state 0.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        ' These three commands with Lime/Gray mirror the "<0>", "<Z 0 28 1>", "<Z 0 29 0>" writes
        ' with Gray/Tomato in Button21 and the menu handler, so PictureBox37/38 reflect which set
        ' was written last.
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' The address comes from the label text, not from the NumericUpDown, so it is whatever
        ' NumericUpDown11_ValueChanged last wrote there.
        SerialPort1.Write("<a " & Label72.Text & " 0>")


    End Sub

    ''' <summary>
    ''' Second address of the group (Label68) with state 1; Button48 sends the same address with
    ''' state 0.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        SerialPort1.Write("<a " & Label68.Text & " 1>")
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        SerialPort1.Write("<a " & Label68.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Third address of the group (Label67) with state 1; Button50 is its state-0 partner.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        SerialPort1.Write("<a " & Label67.Text & " 1>")
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label67.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Fourth address of the group (Label66) with state 1; Button52 is its state-0 partner.
    ''' ComboBox5 changes the captions of both buttons but not the command they send.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label66.Text & " 1>")
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label66.Text & " 0>")
    End Sub


    ''' <summary>
    ''' Turns the group number into four consecutive addresses, four per group: for a value of 3,
    ''' Label72 becomes (3-1)*4+1 = 9, and the other labels become 10, 11 and 12.
    ''' </summary>
    Private Sub NumericUpDown11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown11.ValueChanged

        Label72.Text = ((NumericUpDown11.Value - 1) * 4) + 1
        ' With a String on one side and a number on the other, VB's + converts the string to a
        ' number and adds, so "9" + 1 gives 10 rather than "91".
        Label68.Text = Label72.Text + 1
        Label67.Text = Label72.Text + 2
        Label66.Text = Label72.Text + 3
    End Sub

    ''' <summary>
    ''' Only hides Panel5; no command is sent.
    ''' </summary>
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        Panel5.Visible = False
    End Sub

    ''' <summary>
    ''' Keeps the trackbar and the spin box in step. Assigning TrackBar.Value from code does not
    ''' raise Scroll, so the two handlers cannot call each other in a loop. The spin box range must
    ''' fit the trackbar's Minimum..Maximum, or the assignment throws.
    ''' </summary>
    Private Sub NumericUpDown15_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown15.ValueChanged
        TrackBar10.Value = Convert.ToInt32(NumericUpDown15.Value)
    End Sub

    ''' <summary>
    ''' Scroll fires only when the user moves the trackbar. Setting NumericUpDown15 here raises its
    ''' ValueChanged, which writes the same value back to the trackbar.
    ''' </summary>
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll
        NumericUpDown15.Value = TrackBar10.Value
    End Sub

    ''' <summary>
    ''' Same two-way link as NumericUpDown15/TrackBar10, for the value that tick 27 of Timer8 sends
    ''' as "&lt;W 33 n&gt;".
    ''' </summary>
    Private Sub NumericUpDown14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown14.ValueChanged
        TrackBar9.Value = Convert.ToInt32(NumericUpDown14.Value)
    End Sub

    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll
        NumericUpDown14.Value = TrackBar9.Value
    End Sub


    ''' <summary>
    ''' Same two-way link, for the value that tick 28 of Timer8 sends as "&lt;W 34 n&gt;".
    ''' </summary>
    Private Sub NumericUpDown13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown13.ValueChanged
        TrackBar8.Value = Convert.ToInt32(NumericUpDown13.Value)
    End Sub

    Private Sub TrackBar8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll
        NumericUpDown13.Value = TrackBar8.Value
    End Sub


    ''' <summary>
    ''' Splits the value into a remainder below 64 (Label63) and a block number 0–7 (Label78), the
    ''' two parts that Timer8 sends at ticks 21 and 20. Example: 130 falls in 128–191, so Label63 =
    ''' 2 and Label78 = 2.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown16.ValueChanged

        ' Ranges start at 1, so 0 and anything above 511 hit the empty Case Else and both labels
        ' keep their previous values. Note that 64, 128 and so on give a remainder of 0.
        Select Case NumericUpDown16.Value
            Case 1 To 63
                Label63.Text = NumericUpDown16.Value
                Label78.Text = 0
            Case 64 To 127
                Label63.Text = NumericUpDown16.Value - 64
                Label78.Text = 1
            Case 128 To 191
                Label63.Text = NumericUpDown16.Value - 128
                Label78.Text = 2
            Case 192 To 255
                Label63.Text = NumericUpDown16.Value - 192
                Label78.Text = 3
            Case 256 To 319
                Label63.Text = NumericUpDown16.Value - 256
                Label78.Text = 4
            Case 320 To 383
                Label63.Text = NumericUpDown16.Value - 320
                Label78.Text = 5
            Case 384 To 447
                Label63.Text = NumericUpDown16.Value - 384
                Label78.Text = 6
            Case 448 To 511
                Label63.Text = NumericUpDown16.Value - 448
                Label78.Text = 7
            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' Loads a default set. Each assignment raises the matching ValueChanged or
    ''' SelectedIndexChanged handler, so the trackbars, the split labels and the button captions
    ''' update as well.
    ''' </summary>
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        NumericUpDown16.Value = 1
        NumericUpDown15.Value = 15
        NumericUpDown14.Value = 2
        NumericUpDown13.Value = 10
        ' Index 1 also decides the value Button21 later sends with "<W 8 ...>": 8 for index 1, 33
        ' for index 0.
        ComboBox5.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Only the captions of Button52 and Button51 change. Index 1 and any other index, including -1
    ''' when nothing is selected, take the two branches.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.SelectedIndex = 1 Then
            Button52.Text = "Groen-Knip."
            Button51.Text = "Geel-Knip."
        Else
            Button52.Text = "V-Sein Uit"
            Button51.Text = "V-Sein Aan"
        End If
    End Sub

    ''' <summary>
    ''' Starts the write sequence. It sends the state commands, locks the panel's buttons, then
    ''' sends the first "&lt;W 8 ...&gt;"; Timer8_Tick sends everything after that.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        EenCVlezen = 3
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato
        ' The panel's buttons stay disabled until tick 29 or the menu handler re-enables them, so
        ' no "<a ...>" command can be mixed into the sequence.
        Button21.Enabled = False
        Button54.Enabled = False
        Button53.Enabled = False

        Button22.Enabled = False
        Button23.Enabled = False

        Button54.Enabled = False
        Button53.Enabled = False

        Button45.Enabled = False
        Button46.Enabled = False
        Button47.Enabled = False
        Button48.Enabled = False
        Button49.Enabled = False
        Button50.Enabled = False
        Button51.Enabled = False
        Button52.Enabled = False

        ' The first tick comes after 1000 ms; Timer8_Tick changes the interval to 3000 ms from
        ' then on.
        Timer8.Enabled = True
        Timer8.Interval = 1000

        ' Timer1 is paused for the whole sequence and re-enabled at tick 29. TimerTeller8 must be
        ' reset here, because the tick handler keys every step on its exact value.
        Timer1.Enabled = False
        TimerTeller8 = 0
        ' SelectedIndex is stored as text, then replaced: "0" becomes "33", and any other index,
        ' including -1, becomes "8". Label70 keeps this value for ticks 1–19.
        Label70.Text = ComboBox5.SelectedIndex
        If Label70.Text = "0" Then
            Label70.Text = "33"
        Else
            Label70.Text = "8"

        End If

        SerialPort1.Write("<W 8 " & Label70.Text & ">")
        ' Setting 0 first restarts the bar from empty even if a previous run left it at 100.
        ProgressBar4.Value = 0
        ProgressBar4.Value = 3
        Label195.Visible = True
    End Sub

    ''' <summary>
    ''' Each tick increments TimerTeller8 and performs only the step matching the new count. Ticks
    ''' 1–19 repeat the "&lt;W 8 ...&gt;" write, ticks 20–28 send one setting each, and tick 29 ends
    ''' the run. Progress rises by 3 per tick up to 60, then jumps.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        TimerTeller8 = TimerTeller8 + 1
        ' Together with the write in Button21, the "<W 8 ...>" command is sent 20 times, with the
        ' same Label70 value each time.
        If TimerTeller8 = 1 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 6
        End If

        If TimerTeller8 = 2 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 9
        End If
        If TimerTeller8 = 3 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 12
        End If
        If TimerTeller8 = 4 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 15
        End If
        If TimerTeller8 = 5 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 18
        End If
        If TimerTeller8 = 6 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 21
        End If
        If TimerTeller8 = 7 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 24
        End If
        If TimerTeller8 = 8 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 27
        End If
        If TimerTeller8 = 9 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 30
        End If
        If TimerTeller8 = 10 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 33
        End If
        If TimerTeller8 = 11 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 36
        End If
        If TimerTeller8 = 12 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 39
        End If
        If TimerTeller8 = 13 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 42
        End If
        If TimerTeller8 = 14 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 45
        End If
        If TimerTeller8 = 15 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 48
        End If
        If TimerTeller8 = 16 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 51
        End If
        If TimerTeller8 = 17 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 54
        End If
        If TimerTeller8 = 18 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 57
        End If
        If TimerTeller8 = 19 Then
            SerialPort1.Write("<W 8 " & Label70.Text & ">")
            ProgressBar4.Value = 60
        End If
        ' This runs on every tick, so only the first tick waits 1000 ms. Tick n therefore arrives
        ' about 1 + 3·(n−1) seconds after the click: tick 20 at about 58 s and tick 29 at about 85
        ' s.
        Timer8.Interval = 3000
        ' Label78 is the block number computed by NumericUpDown16_ValueChanged. The yellow back
        ' color marks which spin box's value is being sent.
        If TimerTeller8 = 20 Then
            NumericUpDown16.BackColor = Color.Yellow
            Label195.Visible = False
            SerialPort1.Write("<W 9 " & Label78.Text & ">")
            ProgressBar4.Value = 70
        End If

        If TimerTeller8 = 21 Then
            NumericUpDown16.BackColor = Color.Yellow
            ' Label63 is the remainder part of the same NumericUpDown16 value.
            SerialPort1.Write("<W 1 " & Label63.Text & ">")
            ProgressBar4.Value = 74
        End If
        If TimerTeller8 = 22 Then
            NumericUpDown16.BackColor = Color.White
            NumericUpDown15.BackColor = Color.Yellow
            ' Label70 is overwritten with NumericUpDown15's value and reused unchanged by ticks
            ' 23–26, so "<W 2 ...>" through "<W 6 ...>" all carry the same number.
            Label70.Text = NumericUpDown15.Value
            SerialPort1.Write("<W 2 " & Label70.Text & ">")
            ProgressBar4.Value = 78
        End If
        If TimerTeller8 = 23 Then

            ' Label70 is not refreshed here, so a change to NumericUpDown15 after tick 22 does not
            ' reach these writes.
            SerialPort1.Write("<W 3 " & Label70.Text & ">")
            ProgressBar4.Value = 82
        End If
        If TimerTeller8 = 24 Then

            SerialPort1.Write("<W 4 " & Label70.Text & ">")
            ProgressBar4.Value = 86
        End If
        If TimerTeller8 = 25 Then

            SerialPort1.Write("<W 5 " & Label70.Text & ">")
            ProgressBar4.Value = 89
        End If
        If TimerTeller8 = 26 Then

            SerialPort1.Write("<W 6 " & Label70.Text & ">")
            ProgressBar4.Value = 92
        End If
        If TimerTeller8 = 27 Then
            NumericUpDown15.BackColor = Color.White
            NumericUpDown14.BackColor = Color.Yellow
            ' Label70 now switches to NumericUpDown14's value. After tick 28 it holds
            ' NumericUpDown13's value rather than the "<W 8 ...>" value.
            Label70.Text = NumericUpDown14.Value
            SerialPort1.Write("<W 33 " & Label70.Text & ">")
            ProgressBar4.Value = 95
        End If
        If TimerTeller8 = 28 Then
            NumericUpDown14.BackColor = Color.White
            NumericUpDown13.BackColor = Color.Yellow
            Label70.Text = NumericUpDown13.Value
            SerialPort1.Write("<W 34 " & Label70.Text & ">")
            ProgressBar4.Value = 97
        End If
        ' Last step: the buttons come back, Timer1 resumes and Timer8 stops, so no tick after 29
        ' ever runs. Clicking Button21 again restarts the count from 0.
        If TimerTeller8 = 29 Then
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
        End If
    End Sub

    ''' <summary>
    ''' Shows only Panel6. When Label3 is hidden, it also resets the sliders and the grid, sends the
    ''' state commands, stops all the step timers, and restores every button, progress bar and
    ''' highlight color they touch.
    ''' </summary>
    Private Sub SeindecoderNS679ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeindecoderNS679ToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = True
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False
        ' Everything below runs only when Label3 is hidden; otherwise the handler just switches
        ' panels.
        If Label3.Visible = False Then
            SerialPort1.Write("<!>")
            TrackBar2.Value = 0
            TextBox12.Text = 0
            TrackBar13.Value = 0
            TextBox4.Text = 0
            ' Indexes rows 0 to 10000 directly, so DataGridView5 must already contain at least
            ' 10001 rows. Each row's first cell is set to 0.
            For j = 0 To 10000
                DataGridView5.Rows(j).Cells(0).Value = 0


            Next
            ' Same state commands and Gray/Tomato indicator as Button21 uses at the start of its
            ' sequence.
            SerialPort1.Write("<0>")
            SerialPort1.Write("<Z 0 28 1>")
            SerialPort1.Write("<Z 0 29 0>")
            SerialPort1.Write("<Z 0 36 0>")
            PictureBox37.BackColor = Color.Gray
            PictureBox38.BackColor = Color.Tomato
            'zet decoder naar bedrijfsstand 

            Button81.Enabled = True
            ' From here on, each timer-driven sequence is stopped and its buttons, progress bar
            ' and yellow highlights are put back to the values its last step would leave. Any
            ' sequence cut off midway therefore leaves no controls locked.
            Timer17.Enabled = False

            Button150.Enabled = True
            Button151.Enabled = True
            Button153.Enabled = True
            Button152.Enabled = True
            Button155.Enabled = True
            Button154.Enabled = True
            Button157.Enabled = True
            Button156.Enabled = True
            Button148.Enabled = True
            Button132.Enabled = True
            Button149.Enabled = True
            NumericUpDown38.BackColor = Color.White
            NumericUpDown37.BackColor = Color.White
            NumericUpDown35.BackColor = Color.White
            NumericUpDown29.BackColor = Color.White
            ProgressBar8.Value = 100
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

            ' Timer1 is re-enabled, as at the end of Timer8's sequence, because Button21 pauses
            ' it.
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
            ' TimerTeller2 is reset to 0 so the sequence it counts for would start from its first
            ' step.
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
            ' Sends "<t 1 speed 0 direction>" built from NumericUpDown2 and the Dir1 field.
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
            ProgressBar6.Value = 100
            TimerTeller11 = 0
            Timer11.Enabled = False
            Button3.BackColor = Color.LightSteelBlue
            If Panel13.Visible = True Then
                TrackBar2.Value = 0
                TextBox12.Text = 0


            End If


        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the NumericUpDown20 group: this button sends the group's first address
    ''' (Label96) with state 1, and Button25 sends it with state 0.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click

        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label96.Text & " 1>")
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label96.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Second address of the NumericUpDown20 group (Label95): this button sends state 1, Button57
    ''' sends state 0.
    ''' </summary>
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click

        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label95.Text & " 1>")
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label95.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Third address (Label94): this button sends state 1, Button59 sends state 0.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label94.Text & " 1>")
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label94.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Fourth address (Label93): this button sends state 1, Button61 sends state 0.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label93.Text & " 1>")
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label93.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Same four-per-group arithmetic as NumericUpDown11: a value of 1 gives the addresses 1, 2, 3
    ''' and 4.
    ''' </summary>
    Private Sub NumericUpDown20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown20.ValueChanged
        Label96.Text = ((NumericUpDown20.Value - 1) * 4) + 1
        Label95.Text = Label96.Text + 1
        Label94.Text = Label96.Text + 2
        Label93.Text = Label96.Text + 3
    End Sub

    ''' <summary>
    ''' Only hides Panel6; nothing is sent, and a running sequence is not stopped.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Panel6.Visible = False

    End Sub

    ''' <summary>
    ''' Two-way link between NumericUpDown18 and TrackBar12, following the same rules as
    ''' NumericUpDown15/TrackBar10.
    ''' </summary>
    Private Sub NumericUpDown18_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown18.ValueChanged
        TrackBar12.Value = Convert.ToInt32(NumericUpDown18.Value)
    End Sub

    Private Sub TrackBar12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar12.Scroll
        NumericUpDown18.Value = TrackBar12.Value

    End Sub

    ''' <summary>
    ''' Two-way link between NumericUpDown17 and TrackBar11, following the same rules.
    ''' </summary>
    Private Sub NumericUpDown17_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown17.ValueChanged
        TrackBar11.Value = Convert.ToInt32(NumericUpDown17.Value)
    End Sub

    Private Sub TrackBar11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar11.Scroll
        NumericUpDown17.Value = TrackBar11.Value
    End Sub


    ''' <summary>
    ''' Two-way link between NumericUpDown12 and TrackBar7, following the same rules.
    ''' </summary>
    Private Sub NumericUpDown12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown12.ValueChanged
        TrackBar7.Value = Convert.ToInt32(NumericUpDown12.Value)
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll
        NumericUpDown12.Value = TrackBar7.Value
    End Sub

    ''' <summary>
    ''' Shows a fixed Dutch help text about changing CV values on the programming track and the
    ''' brightness CVs for the LED outputs.
    ''' </summary>
    Private Sub PictureBox82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox82.Click
        MessageBox.Show("Sluit de decoder aan op het programmeerspoor voor CV waardes te wijzigen." & vbNewLine & vbNewLine & _
    "LED uitgangen van de decoder kunnen individueel gedimd worden. Indien de uitgangen in veschillende standen gedimd worden programmeer dan telkens 1 CV met de 'universeel locdecoder'. Selecteer 'universeel locdecoder' in het menu > decoders > Locdecoder universeel." & vbNewLine & _
            vbNewLine & "CV helderheid LED's instellingen:   (Waarde 1=Zwak t/m 15=Helder.)" & vbNewLine & "CV2 = Rood" & vbNewLine & "CV3 = Geel" & vbNewLine & "CV4 = Groen", "BelreVel")
    End Sub

End Class
