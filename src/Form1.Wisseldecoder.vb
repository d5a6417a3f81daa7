' Drives the form's decoder programming, accessory switching and locomotive list panels, sending
' text commands in angle brackets through SerialPort1. Address programming runs in stages:
' Button20 sends the first write and starts Timer9, and Timer9 then sends one write per tick,
' choosing the step by the count in TimerTeller9. Its last tick restores the buttons and restarts
' Timer1. NumericUpDown19 and NumericUpDown25 recompute labels whose text the send handlers read
' later, so those labels carry state between handlers. The locomotive list is loaded from
' tractiematerieel.txt into DataGridView1 by BestandInlezen, browsed by the 1-based record number
' in TextBox6, and written back in full by Button93.
Imports System.Net.Sockets
Imports System.Text
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits the value into a high part in Label80 (value \ 64) and a low part in Label81 (value
    ''' Mod 64). For example, 130 gives 2 and 2, and 64 gives 1 and 0. Values outside 1 to 511,
    ''' including 0, match no case and leave both labels unchanged. Button20 sends Label80 with
    ''' "&lt;W 9 …&gt;" and Timer9's first tick sends Label81 with "&lt;W 1 …&gt;".
    ''' </summary>
    Private Sub NumericUpDown19_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown19.ValueChanged
        Select Case NumericUpDown19.Value
            Case 1 To 63
                Label81.Text = NumericUpDown19.Value
                Label80.Text = 0
            Case 64 To 127
                Label81.Text = NumericUpDown19.Value - 64
                Label80.Text = 1
            Case 128 To 191
                Label81.Text = NumericUpDown19.Value - 128
                Label80.Text = 2
            Case 192 To 255
                Label81.Text = NumericUpDown19.Value - 192
                Label80.Text = 3
            Case 256 To 319
                Label81.Text = NumericUpDown19.Value - 256
                Label80.Text = 4
            Case 320 To 383
                Label81.Text = NumericUpDown19.Value - 320
                Label80.Text = 5
            Case 384 To 447
                Label81.Text = NumericUpDown19.Value - 384
                Label80.Text = 6
            Case 448 To 511
                Label81.Text = NumericUpDown19.Value - 448
                Label80.Text = 7
        End Select
    End Sub

    ''' <summary>
    ''' Setting NumericUpDown19 fires its ValueChanged handler, so Label80 and Label81 become 0 and
    ''' 1 before any send reads them.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        NumericUpDown19.Value = 1
        NumericUpDown18.Value = 15
        NumericUpDown17.Value = 2
        NumericUpDown12.Value = 10
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        ' Button80 sets the same flag value for a single write, and Button79 sets 1 for a read.
        EenCVlezen = 3
        SerialPort1.Write("<0>")
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        ' This Gray/Tomato pair goes with the "<Z 0 28 1>" state just sent. The accessory buttons
        ' send the opposite Z pair and show Lime/Gray.
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        ' Disables the buttons that could start or change another sequence. Timer9's seventh tick
        ' re-enables them.
        Button25.Enabled = False
        Button26.Enabled = False

        Button57.Enabled = False
        Button56.Enabled = False
        Button59.Enabled = False
        Button58.Enabled = False
        Button61.Enabled = False
        Button60.Enabled = False
        Button22.Enabled = False

        Button20.Enabled = False

        Button23.Enabled = False

        ' Timer1 stays paused for the whole sequence. TimerTeller9 must start at 0 because
        ' Timer9_Tick matches exact counts 1 to 7, and a leftover count would skip steps.
        Timer9.Enabled = True
        Timer1.Enabled = False
        TimerTeller9 = 0

        ' Yellow marks the field whose value is being sent. Each later step moves the yellow to
        ' the next field.
        NumericUpDown19.BackColor = Color.Yellow
        ' The high part goes out at once, and the low part follows on the first tick. Each later
        ' write waits one tick interval after the previous one.
        SerialPort1.Write("<W 9 " & Label80.Text & ">")
        ' Progress moves in steps of 12: 12 here, 24 to 84 on ticks 1 to 6, and 100 on tick 7.
        ProgressBar5.Value = 0
        ProgressBar5.Value = 12
    End Sub

    ''' <summary>
    ''' One step per tick. Tick 1 sends the low address part to 1, ticks 2 to 4 send NumericUpDown18
    ''' to 2, 3 and 4, tick 5 sends NumericUpDown17 to 33, tick 6 sends NumericUpDown12 to 34, and
    ''' tick 7 ends the run. Tick 7 disables the timer, so the count never passes 7 in one run.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        TimerTeller9 = TimerTeller9 + 1

        If TimerTeller9 = 1 Then
            SerialPort1.Write("<W 1 " & Label81.Text & ">")
            ProgressBar5.Value = 24

        End If

        ' Label70 is loaded only here, and ticks 3 and 4 reuse it. A change to NumericUpDown18
        ' after tick 2 therefore does not reach CVs 3 and 4.
        If TimerTeller9 = 2 Then
            NumericUpDown19.BackColor = Color.White
            NumericUpDown18.BackColor = Color.Yellow
            Label70.Text = NumericUpDown18.Value
            SerialPort1.Write("<W 2 " & Label70.Text & ">")
            ProgressBar5.Value = 36
        End If

        If TimerTeller9 = 3 Then
            SerialPort1.Write("<W 3 " & Label70.Text & ">")
            ProgressBar5.Value = 48
        End If

        If TimerTeller9 = 4 Then
            SerialPort1.Write("<W 4 " & Label70.Text & ">")
            ProgressBar5.Value = 60
        End If

        If TimerTeller9 = 5 Then
            NumericUpDown18.BackColor = Color.White
            NumericUpDown17.BackColor = Color.Yellow
            Label70.Text = NumericUpDown17.Value
            ' Label70 now holds NumericUpDown17's value. Button80 also overwrites Label70, so it
            ' only holds this step's value.
            SerialPort1.Write("<W 33 " & Label70.Text & ">")
            ProgressBar5.Value = 72
        End If

        If TimerTeller9 = 6 Then
            NumericUpDown17.BackColor = Color.White
            NumericUpDown12.BackColor = Color.Yellow
            Label70.Text = NumericUpDown12.Value
            SerialPort1.Write("<W 34 " & Label70.Text & ">")
            ProgressBar5.Value = 84
        End If

        ' Re-enables the same buttons Button20 disabled, then hands control back to Timer1 and
        ' stops Timer9.
        If TimerTeller9 = 7 Then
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
            Timer1.Enabled = True
            Timer9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows Panel7 and returns the whole form to idle. It stops the sequence timers of the other
    ''' panels (Timer17, Timer8, Timer9, Timer2, Timer5, Timer7, Timer11, Timer19), re-enables their
    ''' buttons, fills their progress bars and clears yellow highlights. This way, switching here in
    ''' the middle of a sequence leaves no control disabled.
    ''' </summary>
    Private Sub WisseldecoderUniverseelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WisseldecoderUniverseelToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = True
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False

        SerialPort1.Write("<!>")

        TrackBar2.Value = 0
        TextBox12.Text = 0
        TrackBar13.Value = 0
        TextBox4.Text = 0

        ' DataGridView5 must already hold at least 10001 rows, because indexing a missing row
        ' throws ArgumentOutOfRangeException.
        For x = 0 To 10000
            DataGridView5.Rows(x).Cells(0).Value = 0 ' Invoeren 0 voor laden schakelopdrachten.
        Next x

        ' This is the same command set Button20 sends, so the Gray/Tomato indicators below match
        ' it.
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")

        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato


        Button81.Enabled = True         'SET          Accessoires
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
        ' Timer1 is turned back on, as at the end of a Timer9 run, because the sequences being
        ' stopped here pause it while they run.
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

        ' Timer4 runs while this panel is shown, and Timer19 is stopped.
        Timer4.Enabled = True
        Timer19.Enabled = False

        ComboBox6.Enabled = True     'Draaicijfer wisselstand
        NumericUpDown2.Enabled = True
        PictureBox115.Visible = True
        PictureBox114.Visible = False
        Button135.Visible = True
        Button134.Enabled = True

        NumericUpDown31.BackColor = Color.White    'Wisselstanden 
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

        ' The value of NumericUpDown2 and the current content of the form-level Dir1 are both sent
        ' as fields of this command.
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")   'Verbinding maken met draaischijf

        ProgressBar6.Value = 100
        ' Timer11 is stopped and its counter cleared together, so its step count starts again at
        ' 0.
        TimerTeller11 = 0
        Timer11.Enabled = False
        Button3.BackColor = Color.LightSteelBlue
        If Panel13.Visible = True Then
            TrackBar2.Value = 0
            TextBox12.Text = 0
        End If
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Panel7.Visible = False
    End Sub

    Private Sub PictureBox83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox83.Click
        MessageBox.Show("Sluit de decoder aan op het programmeerspoor voor CV waardes te wijzigen. Raadpleeg de handleiding van de decoder fabrikant voor de CV instellingen.", "BelreVel")
    End Sub

    ''' <summary>
    ''' Computes eight consecutive accessory addresses, starting at (group - 1) * 4 + 1. For
    ''' example, group 3 gives 9 in Label113 and 10 to 16 in the other seven labels.
    ''' </summary>
    Private Sub NumericUpDown25_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown25.ValueChanged
        Label113.Text = ((NumericUpDown25.Value - 1) * 4) + 1
        ' With a String on one side, VB converts the text to a number, so "9" + 1 gives 10, not
        ' "91".
        Label112.Text = Label113.Text + 1
        Label111.Text = Label113.Text + 2
        Label110.Text = Label113.Text + 3
        Label99.Text = Label113.Text + 4
        Label98.Text = Label113.Text + 5
        Label97.Text = Label113.Text + 6
        Label79.Text = Label113.Text + 7
    End Sub

    ''' <summary>
    ''' Each address label has a pair of buttons, one sending 1 and one sending 0. Every click first
    ''' sends "&lt;1 JOIN&gt;" and the Z pair that goes with the Lime/Gray indicator state, then the
    ''' "&lt;a address state&gt;" command.
    ''' </summary>
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        ' The address comes from the label text computed by NumericUpDown25_ValueChanged, so that
        ' handler must have run for the current group.
        SerialPort1.Write("<a " & Label113.Text & " 1>")
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label113.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Same sequence as Button66 and Button65, for the second address of the group (first + 1).
    ''' </summary>
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label112.Text & " 1>")
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label112.Text & " 0>")
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label111.Text & " 1>")
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label111.Text & " 0>")
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label110.Text & " 1>")
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label110.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Fifth address of the group, Label99, which holds first + 4.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label99.Text & " 1>")
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label99.Text & " 0>")
    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label98.Text & " 1>")
    End Sub

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label98.Text & " 0>")
    End Sub

    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label97.Text & " 1>")
    End Sub

    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label97.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Eighth and last address, Label79, which holds first + 7.
    ''' </summary>
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label79.Text & " 1>")
    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label79.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Sends a read request for the CV number in NumericUpDown21, with EenCVlezen set to 1 to mark
    ''' a read. Label116 is hidden before the request goes out.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        EenCVlezen = 1
        Label116.Visible = False
        SerialPort1.Write("<R " & NumericUpDown21.Value & ">")
    End Sub

    ''' <summary>
    ''' Writes NumericUpDown22's value to the CV number in NumericUpDown21, as "&lt;W cv value&gt;".
    ''' Label70 is shared with Timer9's steps, so its text is overwritten here.
    ''' </summary>
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        EenCVlezen = 3
        Label116.Visible = False
        Label70.Text = NumericUpDown22.Value
        Label71.Text = NumericUpDown21.Value

        SerialPort1.Write("<W " & Label71.Text & " " & Label70.Text & ">")
    End Sub

    ''' <summary>
    ''' Shows Panel8 and stops Timer2, Timer5 and Timer19. It then loads the list with 4 columns,
    ''' because each saved line holds three fields and a trailing ";", which Split turns into four
    ''' parts.
    ''' </summary>
    Private Sub LocsBeherenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocsBeherenToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = True
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False
        Timer2.Enabled = False
        Timer5.Enabled = False
        Timer19.Enabled = False

        BestandInlezen(DataGridView1, "tractiematerieel.txt", 4)

        ' TextBox6 holds a 1-based record number, and the grid row index is one less. The first
        ' record is shown on opening.
        TextBox6.Text = 1
        TextBox3.Text = DataGridView1.Rows(0).Cells(0).Value
        TextBox5.Text = DataGridView1.Rows(0).Cells(1).Value
        Button93.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Reads a data file into a grid, one row per line, split on ";". Used at start and when
    ''' Locs beheren and Sein aspecten namen open. Kolommen must count every part of a line, the
    ''' empty one after its last ";" too: Mono's grid throws on more values than columns.
    ''' </summary>
    Private Sub BestandInlezen(Tabel As DataGridView, Bestand As String, Kolommen As Integer)
        Dim Lezenstanden As System.IO.StreamReader
        Tabel.ColumnCount = Kolommen
        Dim nieuweRij As String
        Dim Ingelezenevelden() As String
        ' A relative file name is resolved against the working directory. Passing True lets the
        ' reader pick the encoding from a byte order mark.
        Lezenstanden = New System.IO.StreamReader(Bestand, True)
        ' Afterwards the grid only holds the lines from the file.
        Tabel.Rows.Clear() 'clear the grid
        ' Peek returns -1 only at the end of the stream, so every line is read, including empty
        ' ones.
        While Lezenstanden.Peek <> -1
            nieuweRij = Lezenstanden.ReadLine()
            Ingelezenevelden = Split(nieuweRij, ";") 'split the incoming data
            ' Each part of the split array fills the next column in order.
            Tabel.Rows.Add(Ingelezenevelden) 'add the text
        End While
        Lezenstanden.Close()
    End Sub

    ''' <summary>
    ''' Khaki marks an unsaved change to the name. Only TextBox3 triggers this, not TextBox5.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Button93.BackColor = Color.Khaki
    End Sub

    ''' <summary>
    ''' Moves to the next record. The text arithmetic converts to numbers, so "3" + 1 gives 4. The
    ''' result is clamped to Rows.Count; for example, with 5 rows it stays at 5.
    ''' </summary>
    Private Sub Button94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button94.Click
        Dim kolNummer As Integer
        Dim rijNummer As Integer
        TextBox6.Text = TextBox6.Text + 1
        If TextBox6.Text > DataGridView1.Rows.Count Then TextBox6.Text = DataGridView1.Rows.Count
        rijNummer = TextBox6.Text
        rijNummer = rijNummer - 1
        kolNummer = 0
        TextBox3.Text = DataGridView1.Rows(rijNummer).Cells(kolNummer).Value
        kolNummer = 1
        TextBox5.Text = DataGridView1.Rows(rijNummer).Cells(kolNummer).Value
        ' Must come after the TextBox3 assignment, because that assignment fires TextChanged and
        ' turns the button Khaki. Reversing the order would leave it Khaki.
        Button93.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Moves to the previous record. The value is clamped at 1, so the row index never drops below
    ''' 0.
    ''' </summary>
    Private Sub Button95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button95.Click
        Dim kolNummer As Integer
        Dim rijNummer As Integer
        TextBox6.Text = TextBox6.Text - 1
        If TextBox6.Text < 1 Then TextBox6.Text = 1
        rijNummer = TextBox6.Text
        rijNummer = rijNummer - 1
        kolNummer = 0
        TextBox3.Text = DataGridView1.Rows(rijNummer).Cells(kolNummer).Value
        kolNummer = 1
        TextBox5.Text = DataGridView1.Rows(rijNummer).Cells(kolNummer).Value
        Button93.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Stores both text boxes into the row at TextBox6 - 1, then rewrites the whole file from the
    ''' grid.
    ''' </summary>
    Private Sub Button93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button93.Click
        Button93.BackColor = Color.White
        Dim rijNummer As Integer
        Dim kolNummer As Integer
        rijNummer = TextBox6.Text
        rijNummer = rijNummer - 1
        kolNummer = 0
        DataGridView1.Rows(rijNummer).Cells(kolNummer).Value = TextBox3.Text
        kolNummer = 1
        DataGridView1.Rows(rijNummer).Cells(kolNummer).Value = TextBox5.Text

        ' An existing file is deleted and recreated empty, so the append below writes the full grid
        ' into an empty file.
        If My.Computer.FileSystem.FileExists("tractiematerieel.txt") Then My.Computer.FileSystem.DeleteFile("tractiematerieel.txt")
        Dim writer As System.IO.TextWriter 'define a writer to write to the file
        writer = My.Computer.FileSystem.OpenTextFileWriter("tractiematerieel.txt", True) 'recreate the file
        writer.Close() 'now close it
        'Now write ALL stuff into the file and save it:
        Dim file As New System.IO.StreamWriter("tractiematerieel.txt", True)
        Dim ColumnsInGridView As String
        Dim WaardeRij As Integer
        Dim WaardeKolom As Integer
        ' Label2 shows Rows.Count - 1, the number of rows the loop below writes. The loop writes
        ' rows 0 to Rows.Count - 2, so the grid's last row is left out.
        Label2.Text = DataGridView1.Rows.Count - 1
        For WaardeRij = 0 To DataGridView1.Rows.Count() - 2
            ColumnsInGridView = ""
            ' Writes columns 0 to 2, each followed by ";". For example, "a;b;c;" reads back as
            ' four parts, matching the 4 columns LocsBeheren loads. Column 2 is not edited here
            ' but is carried through unchanged.
            For WaardeKolom = 0 To 2
                ColumnsInGridView = ColumnsInGridView & DataGridView1.Rows(WaardeRij).Cells(WaardeKolom).Value & ";" 'write to the file
            Next
            file.WriteLine(ColumnsInGridView)
        Next
        file.Close() 'close the previous opened file.
    End Sub

    ''' <summary>
    ''' Hides the list panel. Edits left in the text boxes without pressing Button93 are lost the
    ''' next time the panel opens, because that reloads the grid from the file.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        Panel8.Visible = False
    End Sub

End Class
