' Drives decoder programming from Form1 by writing bracketed text commands to SerialPort1 and
' keeping the controls in step with whatever operation is running. Block reads and writes of five
' CVs start from a button that sends the first command and then hand over to Timer5 or Timer7.
' Those timers use the counters TimerTeller5 and TimerTeller7 to pick the next command, move the
' yellow highlight and advance ProgressBar3, and on tick 5 they unlock the buttons. The shared
' field EenCVlezen records which kind of read or write was started last. Two menu handlers show
' one panel, stop every pending timer sequence, re-enable the buttons those sequences lock and
' zero the speed controls, while eight checkboxes edit one byte bit by bit in NumericUpDown3.
Imports System.IO.Ports
Imports System.Text
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles DubbelTractie only while TextBox12 and TextBox4 both hold exactly the text "0"; with
    ''' any other text the click does nothing. Any value other than 1 counts as off and is switched
    ''' to 1.
    ''' </summary>
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        If TextBox12.Text = "0" And TextBox4.Text = "0" Then

            ' Switching on turns Button81 lime green and locks NumericUpDown23, the PendelAutomaat
            ' menu item and TrackBar13; switching off reverses all four, so the colour always
            ' matches DubbelTractie.
            If DubbelTractie = 1 Then
                DubbelTractie = 0
                Button81.BackColor = Color.CadetBlue
                NumericUpDown23.Enabled = True
                PendelAutomaatToolStripMenuItem.Enabled = True
                TrackBar13.Enabled = True
            Else
                DubbelTractie = 1
                Button81.BackColor = Color.LimeGreen
                NumericUpDown23.Enabled = False
                PendelAutomaatToolStripMenuItem.Enabled = False
                TrackBar13.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Any change of NumericUpDown23 starts Timer14 and puts the prompt text back into ComboBox7.
    ''' </summary>
    Private Sub NumericUpDown23_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown23.ValueChanged
        Timer14.Enabled = True
        ComboBox7.Text = "Selecteer tractiematerieel"
    End Sub

    ''' <summary>
    ''' Starts the five-step block read: this handler sends the first read and Timer5 sends the
    ''' other four, one per tick.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click

        ' The same four commands, with PictureBox37 gray and PictureBox38 tomato, go out before
        ' each read and each write started with Button39, Button40 or Button42, and in both menu
        ' resets, so the indicator pair is set the same way every time.
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        ' EenCVlezen is 0 for this block read, 1 for a single read from Button42, and 3 for both
        ' writes, Button40 and Button43.
        EenCVlezen = 0
        ' Resetting TimerTeller5 after enabling Timer5 is still in time, because a Windows Forms
        ' timer ticks on this UI thread and no Tick can run before this handler returns.
        Timer5.Enabled = True
        TimerTeller5 = 0

        ' Locks every button that could start another read or write or close the panel until
        ' Timer5 reaches tick 5. The menu handlers unlock them too, in case the sequence is cut
        ' short.
        Button39.Enabled = False
        Button40.Enabled = False
        Button42.Enabled = False
        Button43.Enabled = False
        Button44.Enabled = False
        Button11.Enabled = False
        Label53.Visible = False
        Button1.Enabled = False
        Button2.Enabled = False


        ' ProgressBar3 moves in steps of 17 (0, 17, 34, 51, 68, 85) as each of the five commands
        ' goes out, and jumps to 100 on the final tick. The yellow background marks the
        ' NumericUpDown whose CV is being read.
        ProgressBar3.Value = 0
        NumericUpDown5.BackColor = Color.Yellow

        SerialPort1.Write("<R>") 'lees
        ProgressBar3.Value = 17


    End Sub

    ''' <summary>
    ''' Each tick adds one to TimerTeller5, and exactly one If block matches it. Ticks 1 to 4 send
    ''' the reads numbered 2 to 5 and move the highlight from NumericUpDown5 through NumericUpDown9,
    ''' and tick 5 finishes. The counter never passes 5, because tick 5 disables the timer and only
    ''' Button39 starts it again with the counter at 0.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        TimerTeller5 = TimerTeller5 + 1

        ' Example: the first tick after Button39 gives TimerTeller5 = 1, so NumericUpDown5 goes
        ' back to white, NumericUpDown6 turns yellow, "<R 2>" is sent and the bar shows 34.
        If TimerTeller5 = 1 Then
            NumericUpDown5.BackColor = Color.White
            NumericUpDown6.BackColor = Color.Yellow
            SerialPort1.Write("<R 2>") 'lees 
            ProgressBar3.Value = 34
        End If

        If TimerTeller5 = 2 Then
            NumericUpDown6.BackColor = Color.White
            NumericUpDown7.BackColor = Color.Yellow
            SerialPort1.Write("<R 3>") 'lees 
            ProgressBar3.Value = 51
        End If

        If TimerTeller5 = 3 Then
            NumericUpDown7.BackColor = Color.White
            NumericUpDown8.BackColor = Color.Yellow
            SerialPort1.Write("<R 4>") 'lees 
            ProgressBar3.Value = 68
        End If

        If TimerTeller5 = 4 Then
            NumericUpDown8.BackColor = Color.White
            NumericUpDown9.BackColor = Color.Yellow
            SerialPort1.Write("<R 5>") 'lees 
            ProgressBar3.Value = 85
        End If


        ' Tick 5 sends nothing. It only unlocks the buttons and stops the timer. Button1 and
        ' Button2 are re-enabled here and where the read is cancelled, because only the block
        ' read disables them.
        If TimerTeller5 = 5 Then
            NumericUpDown9.BackColor = Color.White
            Button39.Enabled = True
            Button40.Enabled = True
            Button42.Enabled = True
            Button43.Enabled = True
            Button44.Enabled = True
            Button11.Enabled = True
            Timer5.Enabled = False
            ProgressBar3.Value = 100
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' NumericUpDown6 to NumericUpDown9 are paired with TrackBar3 to TrackBar6. Setting
    ''' TrackBar.Value in code does not raise Scroll, and setting a NumericUpDown to its current
    ''' value raises no ValueChanged, so the two handlers of a pair never call each other in a loop.
    ''' Each TrackBar's Minimum and Maximum must cover its NumericUpDown's range, since an
    ''' out-of-range TrackBar.Value throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub NumericUpDown6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown6.ValueChanged
        TrackBar3.Value = NumericUpDown6.Value
    End Sub
    ''' <summary>
    ''' Scroll fires only when the user moves the slider. Its whole-number value is copied into the
    ''' NumericUpDown, whose ValueChanged then writes the same value back to the TrackBar without
    ''' raising another event.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        NumericUpDown6.Value = TrackBar3.Value
    End Sub

    ''' <summary>
    ''' Same pairing as NumericUpDown6 and TrackBar3, here for NumericUpDown7 and TrackBar4; the
    ''' next two pairs follow the same pattern.
    ''' </summary>
    Private Sub NumericUpDown7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown7.ValueChanged
        TrackBar4.Value = NumericUpDown7.Value
    End Sub
    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        NumericUpDown7.Value = TrackBar4.Value
    End Sub

    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown8.ValueChanged
        TrackBar5.Value = NumericUpDown8.Value
    End Sub
    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        NumericUpDown8.Value = TrackBar5.Value
    End Sub

    Private Sub NumericUpDown9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged
        TrackBar6.Value = NumericUpDown9.Value
    End Sub
    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        NumericUpDown9.Value = TrackBar6.Value
    End Sub

    ''' <summary>
    ''' Reads one CV with a single "&lt;R n&gt;" command, where n comes from NumericUpDown4. Unlike
    ''' Button39, it starts no timer and locks no buttons. Example: NumericUpDown4 at 29 sends
    ''' "&lt;R 29&gt;".
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        EenCVlezen = 1

        Label53.Visible = False
        SerialPort1.Write("<R " & NumericUpDown4.Value & ">") 'lees een CV van de loc
    End Sub

    ''' <summary>
    ''' Shows only Panel3 and returns every sequence to idle. It sends "&lt;!&gt;", zeroes the speed
    ''' controls, stops each timer-driven read or write, re-enables the buttons those lock, and
    ''' finally picks the speed-step command from Protocol.
    ''' </summary>
    Private Sub LocdecoderUniverseelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocdecoderUniverseelToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = True
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False

        SerialPort1.Write("<!>")

        ' TextBox12 and TextBox4 both end up as the text "0", because the Integer 0 is converted
        ' to a string. That is the condition Button81 needs before it will toggle DubbelTractie.
        TrackBar2.Value = 0
        TextBox12.Text = 0

        TrackBar13.Value = 0 'max snelheid
        TextBox4.Text = 0 'max snelheid

        ' Clears column 0 of rows 0 to 10000, so DataGridView5 must already have at least 10001
        ' rows; an index past the last row throws ArgumentOutOfRangeException.
        For z = 0 To 10000
            DataGridView5.Rows(z).Cells(0).Value = 0
        Next

        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        'voorinstelling loc decoder acties
        Button81.Enabled = True 'dubbeltractie voorinstelling 'max snelheid
        ' Each group below stops one timer-driven sequence, re-enables the buttons it locked,
        ' returns its progress bar to 100 and sets the highlighted NumericUpDowns back to white.
        ' Leaving the panel mid-sequence therefore does not leave controls locked or yellow.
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
        NumericUpDown38.BackColor = Color.White 'Voorinstellingen geen laden
        NumericUpDown37.BackColor = Color.White
        NumericUpDown35.BackColor = Color.White
        NumericUpDown29.BackColor = Color.White
        ProgressBar8.Value = 100

        Timer8.Enabled = False 'Licht R1-R3 1 tot 20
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

        Timer8.Enabled = False 'Licht R4-R10 1 tot 20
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

        Button38.Enabled = True 'Sound instelling R1-R7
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
        ProgressBar2.Value = 100 'items
        Timer1.Enabled = True
        TimerTeller2 = 0
        Timer2.Enabled = False

        ' Undoes Button39 and Button40: Timer5 and Timer7 stop, and every button they lock,
        ' including Button1 and Button2, is enabled again.
        Timer5.Enabled = False 'lezen 1CV
        Button39.Enabled = True
        Button40.Enabled = True
        Button42.Enabled = True
        Button43.Enabled = True
        Button44.Enabled = True
        Button11.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        Timer7.Enabled = False 'schrijven 1cv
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


        ' Returns the standstill-programming controls to idle: Label195 is hidden, Timer19
        ' stopped, Timer4 running, and ComboBox6, NumericUpDown2 and Button134 enabled.
        Label195.Visible = False 'programmeer loc met stilstand
        Timer4.Enabled = True
        Timer19.Enabled = False
        ComboBox6.Enabled = True
        NumericUpDown2.Enabled = True
        PictureBox115.Visible = True
        PictureBox114.Visible = False
        Button135.Visible = True
        Button134.Enabled = True

        NumericUpDown31.BackColor = Color.White 'Custom effecten F9 t/m F17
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
        ' Builds the command from NumericUpDown2 and Dir1 as "<t 1 n 0 d>"; for example,
        ' NumericUpDown2 at 3 and Dir1 at 1 give "<t 1 3 0 1>".
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">") 'stop
        ProgressBar6.Value = 100 'Snelheidscurve result programming. 
        TimerTeller11 = 0 'Snelheidscurve result programming. 
        Timer11.Enabled = False 'Snelheidscurve result programming. 
        Button3.BackColor = Color.LightSteelBlue

        If Panel13.Visible = True Then
            TrackBar2.Value = 0
            TextBox12.Text = 0
        End If

        ' Protocol equal to 128 selects "<D SPEED128>". Any other value selects "<D SPEED28>" and
        ' also disables the five-CV block controls, overriding the enabling of Button11, Button39
        ' and Button40 a few steps earlier.
        If Protocol = 128 Then
            SerialPort1.Write("<D SPEED128>")
        Else
            SerialPort1.Write("<D SPEED28>")

            NumericUpDown5.Enabled = False
            NumericUpDown6.Enabled = False
            NumericUpDown7.Enabled = False
            NumericUpDown8.Enabled = False
            NumericUpDown9.Enabled = False
            TrackBar3.Enabled = False
            TrackBar4.Enabled = False
            TrackBar5.Enabled = False
            TrackBar6.Enabled = False
            Button11.Enabled = False
            Button39.Enabled = False
            Button40.Enabled = False
            ProgressBar4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hides Panel3 only and stops no timer. Button39 and Button40 disable this button while their
    ''' sequence runs, so the panel cannot be closed from here mid-sequence.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Panel3.Visible = False
    End Sub
    ''' <summary>
    ''' CheckBox1 to CheckBox8 stand for the bits of NumericUpDown3, with weights 1, 2, 4 up to 128.
    ''' They handle Click, not CheckedChanged, so only a user click adds or subtracts a weight; the
    ''' Checked changes made by NumericUpDown3_ValueChanged raise no Click and cannot change the
    ''' value twice. When Click runs, Checked already holds the new state. Example: with the value
    ''' at 5, ticking CheckBox2 gives 7.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click

        If CheckBox1.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 1
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 1
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click

        If CheckBox2.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 2
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 2
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click

        If CheckBox3.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 4
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 4
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click

        If CheckBox4.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 8
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 8
        End If
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.Click

        If CheckBox5.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 16
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 16
        End If
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.Click

        If CheckBox6.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 32
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 32
        End If
    End Sub
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.Click

        If CheckBox7.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 64
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 64
        End If
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.Click

        If CheckBox8.Checked = True Then
            NumericUpDown3.Value = NumericUpDown3.Value + 128
        Else
            NumericUpDown3.Value = NumericUpDown3.Value - 128
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds all eight checkboxes from NumericUpDown3 by subtracting from the highest weight
    ''' down, with the shared field DECtoBIN holding the remainder. For any value from 0 to 255 the
    ''' ticked weights add back up to the value. Example: 200 ticks CheckBox8 (72 left) and
    ''' CheckBox7 (8 left), skips 32 and 16, ticks CheckBox4 (0 left) and clears the rest: 128 + 64
    ''' + 8 = 200.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        DECtoBIN = NumericUpDown3.Value
        If DECtoBIN > 127 Then
            CheckBox8.Checked = True
            DECtoBIN = DECtoBIN - 128
        Else
            CheckBox8.Checked = False
        End If
        If DECtoBIN > 63 Then
            CheckBox7.Checked = True
            DECtoBIN = DECtoBIN - 64
        Else
            CheckBox7.Checked = False
        End If
        If DECtoBIN > 31 Then
            CheckBox6.Checked = True
            DECtoBIN = DECtoBIN - 32
        Else
            CheckBox6.Checked = False
        End If
        If DECtoBIN > 15 Then
            CheckBox5.Checked = True
            DECtoBIN = DECtoBIN - 16
        Else
            CheckBox5.Checked = False
        End If
        If DECtoBIN > 7 Then
            CheckBox4.Checked = True
            DECtoBIN = DECtoBIN - 8
        Else
            CheckBox4.Checked = False
        End If
        If DECtoBIN > 3 Then
            CheckBox3.Checked = True
            DECtoBIN = DECtoBIN - 4
        Else
            CheckBox3.Checked = False
        End If
        If DECtoBIN > 1 Then
            CheckBox2.Checked = True
            DECtoBIN = DECtoBIN - 2
        Else
            CheckBox2.Checked = False
        End If
        ' By now DECtoBIN is 0 or 1, so this test reads the lowest bit.
        If DECtoBIN > 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Starts the five-step block write: the first write goes out here with the value of
    ''' NumericUpDown5, and Timer7 sends the writes for CV 2 to 5 on later ticks. Unlike the block
    ''' read, it leaves Button1 and Button2 enabled.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click

        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        EenCVlezen = 3

        Label53.Visible = False

        ' As in Button39, TimerTeller7 can be reset after the timer is enabled, because the first
        ' Tick runs only after this handler returns.
        Timer7.Enabled = True
        TimerTeller7 = 0

        Button39.Enabled = False
        Button40.Enabled = False
        Button42.Enabled = False
        Button43.Enabled = False
        Button44.Enabled = False
        Button11.Enabled = False
        Label53.Visible = False
        ProgressBar3.Value = 0
        NumericUpDown5.BackColor = Color.Yellow

        ' Label70 holds the value text for each command and is overwritten at every step, so after
        ' the sequence it shows the last value sent. Example: NumericUpDown5 at 3 sends "<W 3>".
        Label70.Text = NumericUpDown5.Value
        SerialPort1.Write("<W " & Label70.Text & ">") 'schrijf een CV
        ProgressBar3.Value = 17

        ' With CheckBox18 ticked, the value just written from NumericUpDown5 is also copied into
        ' NumericUpDown2, the number used in the "<t ...>" command of the menu handlers, and
        ' ComboBox6 shows a fixed text.
        If CheckBox18.Checked = True Then
            NumericUpDown2.Value = NumericUpDown5.Value
            ComboBox6.Text = "Geschreven decoder adres"
        End If
    End Sub


    ''' <summary>
    ''' Mirrors Timer5_Tick. Ticks 1 to 4 send "&lt;W cv value&gt;" for CV 2 to 5, taking the values
    ''' from NumericUpDown6 to NumericUpDown9, and tick 5 unlocks the buttons Button40 locked and
    ''' stops the timer. Example: NumericUpDown7 at 4 makes tick 2 send "&lt;W 3 4&gt;".
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        TimerTeller7 = TimerTeller7 + 1

        If TimerTeller7 = 1 Then
            NumericUpDown5.BackColor = Color.White
            NumericUpDown6.BackColor = Color.Yellow
            Label70.Text = NumericUpDown6.Value
            SerialPort1.Write("<W 2 " & Label70.Text & ">") 'schrijf een CV 
            ProgressBar3.Value = 34
        End If

        If TimerTeller7 = 2 Then
            NumericUpDown6.BackColor = Color.White
            NumericUpDown7.BackColor = Color.Yellow
            Label70.Text = NumericUpDown7.Value
            SerialPort1.Write("<W 3 " & Label70.Text & ">") 'schrijf een CV 
            ProgressBar3.Value = 51
        End If

        If TimerTeller7 = 3 Then
            NumericUpDown7.BackColor = Color.White
            NumericUpDown8.BackColor = Color.Yellow
            Label70.Text = NumericUpDown8.Value
            SerialPort1.Write("<W 4 " & Label70.Text & ">") 'schrijf een CV 
            ProgressBar3.Value = 68
        End If

        If TimerTeller7 = 4 Then
            NumericUpDown8.BackColor = Color.White
            NumericUpDown9.BackColor = Color.Yellow
            Label70.Text = NumericUpDown9.Value
            SerialPort1.Write("<W 5 " & Label70.Text & ">") 'schrijf een CV 
            ProgressBar3.Value = 85
        End If

        If TimerTeller7 = 5 Then
            NumericUpDown9.BackColor = Color.White
            Button39.Enabled = True
            Button40.Enabled = True
            Button42.Enabled = True
            Button43.Enabled = True
            Button44.Enabled = True
            Button11.Enabled = True
            Timer7.Enabled = False
            ProgressBar3.Value = 100
        End If
    End Sub
    ''' <summary>
    ''' Writes one CV, taking the number from NumericUpDown4 and the value from NumericUpDown3, the
    ''' byte edited through CheckBox1 to CheckBox8. It sends only the write, without the four
    ''' commands the other read and write buttons send first. Example: CV 29 with value 6 sends
    ''' "&lt;W 29 6&gt;".
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click

        EenCVlezen = 3

        Label53.Visible = False
        Label70.Text = NumericUpDown3.Value 'waarde
        Label71.Text = NumericUpDown4.Value 'cv adres
        SerialPort1.Write("<W " & Label71.Text & " " & Label70.Text & ">") 'schrijf een CV 
    End Sub

    ''' <summary>
    ''' Loads fixed values into NumericUpDown5 to NumericUpDown9. The ValueChanged handlers of
    ''' NumericUpDown6 to NumericUpDown9 move TrackBar3 to TrackBar6 along, so TrackBar6 must reach
    ''' 255. Nothing is sent until Button40 is clicked.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        NumericUpDown5.Value = 3
        NumericUpDown6.Value = 3
        NumericUpDown7.Value = 4
        NumericUpDown8.Value = 3
        NumericUpDown9.Value = 255
    End Sub

    ''' <summary>
    ''' Shows only Panel5 and, only while Label3 is hidden, runs the same reset as the universal
    ''' locdecoder menu handler, but without the speed-step command chosen from Protocol. With
    ''' Label3 visible, the panel switches and nothing is sent or reset.
    ''' </summary>
    Private Sub NS678NS680ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NS678NS680ToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = True
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False


        'set all speed 0 in graph.
        If Label3.Visible = False Then
            SerialPort1.Write("<!>")
            TrackBar2.Value = 0
            TextBox12.Text = 0

            TrackBar13.Value = 0
            TextBox4.Text = 0 ' max snheidlimiet

            ' As in the other menu handler, DataGridView5 needs at least 10001 rows, or the row
            ' index throws.
            For z = 0 To 10000
                DataGridView5.Rows(z).Cells(0).Value = 0
            Next

            SerialPort1.Write("<0>")
            SerialPort1.Write("<Z 0 28 1>")
            SerialPort1.Write("<Z 0 29 0>")
            SerialPort1.Write("<Z 0 36 0>")
            PictureBox37.BackColor = Color.Gray
            PictureBox38.BackColor = Color.Tomato

            Button81.Enabled = True 'dubbeltractie  ' max snelheid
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

            Timer8.Enabled = False 'Licht R1-R3 1 tot 20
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

            Button38.Enabled = True 'Sound instelling R1-R7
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
            ProgressBar2.Value = 100 'items
            Timer1.Enabled = True
            TimerTeller2 = 0
            Timer2.Enabled = False

            ' Stops Timer5 and Timer7 and unlocks every button they lock, so leaving a running
            ' block read or write cannot leave them disabled.
            Timer5.Enabled = False 'lezen 1CV
            Button39.Enabled = True
            Button40.Enabled = True
            Button42.Enabled = True
            Button43.Enabled = True
            Button44.Enabled = True
            Button11.Enabled = True
            Button1.Enabled = True
            Button2.Enabled = True
            Timer7.Enabled = False 'schrijven 1cv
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


            Label195.Visible = False 'programmeer loc met stilstand
            Timer4.Enabled = True
            Timer19.Enabled = False
            ComboBox6.Enabled = True
            NumericUpDown2.Enabled = True
            PictureBox115.Visible = True
            PictureBox114.Visible = False
            Button135.Visible = True
            Button134.Enabled = True

            NumericUpDown31.BackColor = Color.White 'Custom effecten F9 t/m F17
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
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">") 'stop
            ProgressBar6.Value = 100 'Snelheidscurve result programming. 
            TimerTeller11 = 0 'Snelheidscurve result programming. 
            Timer11.Enabled = False 'Snelheidscurve result programming. 
            Button3.BackColor = Color.LightSteelBlue

            If Panel13.Visible = True Then
                TrackBar2.Value = 0
                TextBox12.Text = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows fixed help text about this decoder's CVs in a message box; it reads and sends nothing.
    ''' </summary>
    Private Sub PictureBox81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox81.Click
        MessageBox.Show("Sluit de decoder aan op het programmeerspoor voor CV waardes te wijzigen." & vbNewLine & vbNewLine & _
                             " Als het vertreksein apart wordt geschakeld is 'groen-knipper' en 'geel-knipper' niet mogelijk i.v.m. functie knoppen R4 / G4." & vbNewLine & "Deze 2 knoppen veranderen dan ook van tekst als selectie CV8 wordt gewijzigd." & vbNewLine & vbNewLine & _
                             "LED uitgangen van de decoder kunnen individueel gedimd worden. Indien de uitgangen in veschillende standen gedimd worden programmeer dan telkens 1 CV met de 'universeel locdecoder'. Selecteer 'universeel locdecoder' in het menu > decoders > Locdecoder universeel." & vbNewLine & vbNewLine & _
                             "CV helderheid LED's instellingen:   (Waarde 1=Zwak t/m 15=Helder.)" & vbNewLine & _
                             "CV2 = Rood" & vbNewLine & _
                             "CV3 = Geel" & vbNewLine & _
                             "CV4 = Groen" & vbNewLine & _
                             "CV5 = Cijferbak" & vbNewLine & "CV6 = Vertreksein", "BelreVel")
    End Sub

    ''' <summary>
    ''' Sends "&lt;1 JOIN&gt;" and then the two Z commands with their last numbers swapped compared
    ''' with the reset sequence. It sets PictureBox37 lime and PictureBox38 gray, the reverse of the
    ''' gray and tomato pair the other handlers set.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        SerialPort1.Write("<1 JOIN>")

        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' The text of Label72 is inserted into the command unchanged, so whatever Label72 shows at
        ' this moment is what gets sent.
        SerialPort1.Write("<a " & Label72.Text & " 1>")
    End Sub
End Class
