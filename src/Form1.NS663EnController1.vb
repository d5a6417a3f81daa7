' Drives the NS663 signal-decoder screen on Panel2 and the first throttle controller. Every action
' becomes a text command in angle brackets written to SerialPort1. The NS663 part sets up four CV
' values, writes them one per Timer2 tick, and has test buttons that switch the decoder's four
' accessory addresses. The throttle part keeps speed, direction and functions F0 to F2 for the
' address in NumericUpDown2 in DataGridView5, one row per address, and mirrors them in the fields
' Dir1, Dir2 and C1Fx. Power-on always sends "<1 JOIN>" then "<Z 0 28 0>" and "<Z 0 29 1>", and
' the PictureBox37/38 indicators follow it.
Imports System
Imports System.IO.Ports
Imports System.Math
Imports System.Management
Imports System.Reflection.Assembly
Imports System.Object

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows Panel2 as the only visible panel of the listed ones. When Label3 is hidden it also
    ''' resets both controllers, the automation timers and every button group to their idle, enabled
    ''' state. The later shared-state comments apply only inside that branch. When Label3 is
    ''' visible, only the panel switch happens.
    ''' </summary>
    Private Sub NS663SeindecoderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NS663SeindecoderToolStripMenuItem.Click
        Panel1.Visible = False
        Panel2.Visible = True
        Panel3.Visible = False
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

        If Label3.Visible = False Then
            ' "<!>" is written before the power-off sequence below, so it reaches the command
            ' station while track power is still on.
            SerialPort1.Write("<!>")
            TrackBar2.Value = 0
            TextBox12.Text = 0
            TrackBar13.Value = 0
            TextBox4.Text = 0
            Dim I As Integer
            ' Zeroes the stored speed (column 0) for rows 0 to 10000. Any address picked later
            ' therefore starts from 0. The grid must hold at least 10001 rows, or the row index
            ' throws.
            For I = 0 To 10000
                DataGridView5.Rows(I).Cells(0).Value = 0
            Next

            ' Same power-off sequence as Button2, including "<Z 0 36 0>". The indicators below
            ' switch to the gray/tomato "off" colors to match it.
            SerialPort1.Write("<0>")
            SerialPort1.Write("<Z 0 28 1>")
            SerialPort1.Write("<Z 0 29 0>")
            SerialPort1.Write("<Z 0 36 0>")

            PictureBox37.BackColor = Color.Gray
            PictureBox38.BackColor = Color.Tomato
            'Stop Automatisch:


            Timer8.Enabled = False

            'Aan/uit Controller 1:
            Button21.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True


            'Koppeling Controller 1 - 2:
            Button54.Enabled = True

            'Dubbeltractie:
            Button53.Enabled = True
            'Rijrichting correctie
            Button45.Enabled = True
            Button46.Enabled = True

            'Snelheid verhogen / verlagen:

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


            'Aan/uit Controller 2:
            Button22.Enabled = True
            Button20.Enabled = True
            Button23.Enabled = True

            'Snelheid verhogen / verlagen 2:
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

            ' TimerTeller2 is shared with Timer2_Tick. Resetting it here means a CV write cut off
            ' by this reset starts again at step 0 next time.
            TimerTeller2 = 0
            Timer17.Enabled = False


            'Machinist:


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
            ' Sends speed 0 for the current address while keeping Dir1. The locomotive stops but
            ' does not lose its direction.
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
            ProgressBar6.Value = 100

            ' Clears Timer11's step counter together with stopping the timer, so a restart begins
            ' at its first step.
            TimerTeller11 = 0
            Timer11.Enabled = False

            Button3.BackColor = Color.LightSteelBlue
            If Panel13.Visible = True Then TrackBar2.Value = 0 : TextBox12.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Closes the NS663 screen only; no serial command is sent and the CV fields keep their values.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Panel2.Visible = False

    End Sub

    ''' <summary>
    ''' Label274 holds the value that Button38 writes as "&lt;W 2 …&gt;". The trackbar position is
    ''' copied because the write reads the label, not the trackbar.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Label274.Text = TrackBar1.Value
    End Sub


    ''' <summary>
    ''' The selected index itself is the value written with "&lt;W 3 …&gt;" on Timer2's first tick.
    ''' For example, the first entry gives "&lt;W 3 0&gt;".
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Label275.Text = ComboBox2.SelectedIndex
    End Sub

    ''' <summary>
    ''' Swallows every key so the selection can only change through the drop-down list. A typed
    ''' value would not match an index and would leave the label stale.
    ''' </summary>
    Private Sub ComboBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox2.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub



    ''' <summary>
    ''' Index becomes the value of "&lt;W 4 …&gt;", written on Timer2's second tick.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Label276.Text = ComboBox3.SelectedIndex
    End Sub

    Private Sub ComboBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox3.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub


    ''' <summary>
    ''' Index becomes the value of "&lt;W 5 …&gt;". Index 0 turns the fourth output pair
    ''' (Button18/19) into separate signal on/off buttons. Any other index makes them the
    ''' flashing-green and flashing-yellow buttons, as the help text on PictureBox70 explains.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Label277.Text = ComboBox4.SelectedIndex
        If Label277.Text = "0" Then
            Button19.Text = "V-Sein Uit"
            Button18.Text = "V-Sein Aan"
        Else
            Button19.Text = "Groen-Knp."
            Button18.Text = "Geel-Knp."
        End If
    End Sub

    Private Sub ComboBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox4.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Restores the default set: 15 for "W 2", index 0 for "W 3" and "W 4", index 1 for "W 5".
    ''' </summary>
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        TrackBar1.Value = 15
        ' Setting TrackBar1.Value in code does not raise Scroll, so the label has to be set by
        ' hand here.
        Label274.Text = 15
        ' Setting SelectedIndex in code raises SelectedIndexChanged, which updates Label275 to
        ' Label277 and the Button18/19 texts.
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Starts writing the four CV values. The first write happens here, and Timer2_Tick sends the
    ''' other three one tick apart.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        EenCVlezen = 3

        ' Track power is switched off with the full off sequence before writing, and the
        ' indicators show "off".
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")

        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato
        'Stop Automatisch:


        Button38.Enabled = False
        Button12.Enabled = False
        Button13.Enabled = False
        Button14.Enabled = False
        Button10.Enabled = False
        Button13.Enabled = False
        Button15.Enabled = False
        Button16.Enabled = False
        Button17.Enabled = False
        Button18.Enabled = False
        Button19.Enabled = False
        Button25.Enabled = False
        Button25.Enabled = False
        Button55.Enabled = False
        Button24.Enabled = False
        ' Timer2 drives the remaining steps; Timer1 is paused and only re-enabled on Timer2's
        ' fifth tick.
        Timer2.Enabled = True
        Timer1.Enabled = False

        ' The step counter must start at 0, because Timer2_Tick picks its step from the
        ' incremented value: 1, 2, 3, 4, then 5.
        TimerTeller2 = 0
        SerialPort1.Write("<W 2 " & Label274.Text & ">")


        ProgressBar2.Value = 0
        ProgressBar2.Value = 20
    End Sub

    ''' <summary>
    ''' One step per tick, so each write is one timer interval apart. Tick 1 writes "&lt;W 3 …&gt;"
    ''' at 40 %, tick 2 "&lt;W 4 …&gt;" at 60 %, tick 3 "&lt;W 5 …&gt;" at 80 %. Tick 4 re-enables
    ''' the panel at 100 %, and tick 5 hands back to Timer1 and stops.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TimerTeller2 = TimerTeller2 + 1

        If TimerTeller2 = 1 Then
            SerialPort1.Write("<W 3 " & Label275.Text & ">")
            ProgressBar2.Value = 40
        End If
        If TimerTeller2 = 2 Then
            SerialPort1.Write("<W 4 " & Label276.Text & ">")
            ProgressBar2.Value = 60
        End If
        If TimerTeller2 = 3 Then
            SerialPort1.Write("<W 5 " & Label277.Text & ">")
            ProgressBar2.Value = 80
        End If
        ' Sends the power-off sequence without "<Z 0 36 0>" and re-enables exactly the buttons
        ' that Button38_Click disabled.
        If TimerTeller2 = 4 Then
            SerialPort1.Write("<0>")
            SerialPort1.Write("<Z 0 28 1>")
            SerialPort1.Write("<Z 0 29 0>")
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

        End If

        ' Resetting TimerTeller2 to 0 here lets the next Button38 click run the same five steps
        ' again.
        If TimerTeller2 = 5 Then
            Timer1.Enabled = True
            Timer2.Enabled = False
            TimerTeller2 = 0
        End If

    End Sub

    Private Sub PictureBox70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox70.Click
        ' Dutch help text with the order for setting an address: power on with "Go", choose the
        ' address, hold PROG on the decoder for 3 seconds, then press a red or green button. It
        ' also notes that CV values are changed on the programming track.
        MessageBox.Show("Docoder adres programmeren:" & vbCrLf & "❶ Schakel de DCC spanning AAN via knop 'Go'," & vbCrLf & "❷ Stel het gewenste accesoire adres in," & vbCrLf & "❸ Druk 3 seconden op de PROG toets van de decoder," & vbCrLf & "❹ Klik op een rode of groene knop voor een opdracht te sturen naar de decoder," & vbCrLf & "❺ De decoder is nu voorzien van gewenste adres." & vbCrLf & vbCrLf & "Sluit de decoder aan op het programmeerspoor voor eventueel CV waardes te wijzigen." & vbCrLf & vbCrLf & " Als het vertreksein apart wordt geschakeld is 'groen-knipper' en 'geel-knipper' niet mogelijk i.v.m. functie knoppen R4 / G4." & vbCrLf & "Deze 2 knoppen veranderen dan ook van tekst als selectie CV5 wordt gewijzigd.", "Rail Esseintials NL")
    End Sub

    ''' <summary>
    ''' The 'Go' button of the help text: DCC power on with the drive sequence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' DCC power off with the programming sequence, as the menus send it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Test buttons of the NS663 screen, as Button45..52 on the NS678 screen: after the drive
    ''' preamble, green sends 1 and red sends 0 to the address in the label of the pair.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click
        ' Every test button first switches power on with the drive sequence, so a command sent
        ' after Button2 or Button38 still reaches the decoder.
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        ' One handler serves all eight buttons; the sender decides the address label and the
        ' state. For example, Button16 with Label272 = "11" writes "<a 11 1>".
        If sender Is Button12 Then SerialPort1.Write("<a " & Label270.Text & " 1>")
        If sender Is Button13 Then SerialPort1.Write("<a " & Label270.Text & " 0>")
        If sender Is Button14 Then SerialPort1.Write("<a " & Label271.Text & " 1>")
        If sender Is Button15 Then SerialPort1.Write("<a " & Label271.Text & " 0>")
        If sender Is Button16 Then SerialPort1.Write("<a " & Label272.Text & " 1>")
        If sender Is Button17 Then SerialPort1.Write("<a " & Label272.Text & " 0>")
        If sender Is Button18 Then SerialPort1.Write("<a " & Label273.Text & " 1>")
        If sender Is Button19 Then SerialPort1.Write("<a " & Label273.Text & " 0>")
    End Sub

    ''' <summary>
    ''' Decoder number n gives the first address 4·(n−1)+1. For example, n = 3 gives 9, and the
    ''' labels show 9, 10, 11 and 12.
    ''' </summary>
    Private Sub NumericUpDown10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown10.ValueChanged
        ' The four addresses of the decoder, as NumericUpDown11_ValueChanged fills them.
        Label270.Text = ((NumericUpDown10.Value - 1) * 4) + 1
        ' A string plus an integer is numeric addition in VB, so "9" + 1 gives 10 and not "91".
        Label271.Text = Label270.Text + 1
        Label272.Text = Label270.Text + 2
        Label273.Text = Label270.Text + 3
    End Sub

    ''' <summary>
    ''' Selects which of functions F8 to F28 Button33 shows, and colors the button from the matching
    ''' C1Fx field: RoyalBlue for 1, LightSteelBlue otherwise.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        ' Assigning Value again inside its own ValueChanged raises the event once more. That
        ' second run sees the clamped value and colors the button.
        If NumericUpDown1.Value > 28 Then
            NumericUpDown1.Value = 28
        End If
        If NumericUpDown1.Value < 8 Then
            NumericUpDown1.Value = 8
        End If

        ' Each case reads only its own field. For example, Value 12 with C1F12 = 1 turns Button33
        ' RoyalBlue.
        Select Case NumericUpDown1.Value

            Case 8
                If C1F8 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 9
                If C1F9 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 10
                If C1F10 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 11
                If C1F11 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 12
                If C1F12 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 13
                If C1F13 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 14
                If C1F14 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 15
                If C1F15 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 16
                If C1F16 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 17
                If C1F17 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 18
                If C1F18 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 19
                If C1F19 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 20
                If C1F20 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 21
                If C1F21 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 22
                If C1F22 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If

            Case 23
                If C1F23 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 24
                If C1F24 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 25
                If C1F25 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 26
                If C1F26 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 27
                If C1F27 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
            Case 28
                If C1F28 = 1 Then
                    Button33.BackColor = Color.RoyalBlue
                Else
                    Button33.BackColor = Color.LightSteelBlue

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets direction 0 for controller 1 and stores it in column 1 of the current address's row.
    ''' Button134 turns LimeGreen, the same color TrackBar2_Scroll uses for speed 0.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Button134.BackColor = Color.LimeGreen
        ' While Button134 is disabled, the direction changes without stopping. The command carries
        ' the speed from NumericUpDown32, and the stored speed in column 0 stays as it was.
        If Button134.Enabled = False Then

            Button27.BackColor = Color.RoyalBlue
            Button28.BackColor = Color.LightSteelBlue
            Dir1 = 0
            DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown32.Value & " " & Dir1 & ">")

        Else

            ' With double traction on, controller 2 flips only when controller 1 really changes
            ' direction (Dir1 was 1). Pressing the same direction twice leaves Dir2 alone. Only
            ' the field and the Button90/92 colors change here; no command for controller 2 is
            ' written.
            If DubbelTractie = 1 Then
                If Dir1 = 1 Then
                    If Dir2 = 0 Then
                        Dir2 = 1
                        Button92.BackColor = Color.LightSteelBlue
                        Button90.BackColor = Color.RoyalBlue

                    Else
                        Dir2 = 0
                        Button90.BackColor = Color.LightSteelBlue
                        Button92.BackColor = Color.RoyalBlue


                    End If
                End If

            End If
            ' In the normal case a direction change also stops the locomotive. Speed 0 goes into
            ' TextBox12, TrackBar2 and column 0 of the grid row, and then into the command.
            Button27.BackColor = Color.RoyalBlue
            Button28.BackColor = Color.LightSteelBlue
            Dir1 = 0
            DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1
            TextBox12.Text = 0
            TrackBar2.Value = 0
            DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value

            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & TextBox12.Text & " " & Dir1 & ">")


        End If
        ' Timer13 is started after every direction change, in both branches.
        Timer13.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of Button27_Click for direction 1. Here the double-traction flip of Dir2 happens only
    ''' when Dir1 was 0 before the click.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Button134.BackColor = Color.LimeGreen
        If Button134.Enabled = False Then

            Button28.BackColor = Color.RoyalBlue
            Button27.BackColor = Color.LightSteelBlue
            Dir1 = 1
            DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & NumericUpDown32.Value & " " & Dir1 & ">")

        Else

            If DubbelTractie = 1 Then
                If Dir1 = 0 Then
                    If Dir2 = 0 Then
                        ' Dir2 alternates. For example, Dir1 = 0 and Dir2 = 0 give Dir2 = 1 with
                        ' Button90 highlighted, and the next real reversal sets it back to 0 with
                        ' Button92 highlighted.
                        Dir2 = 1
                        Button92.BackColor = Color.LightSteelBlue
                        Button90.BackColor = Color.RoyalBlue

                    Else
                        Dir2 = 0
                        Button90.BackColor = Color.LightSteelBlue
                        Button92.BackColor = Color.RoyalBlue


                    End If
                End If

            End If

            Button27.BackColor = Color.LightSteelBlue
            Button28.BackColor = Color.RoyalBlue
            Dir1 = 1
            DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1
            TextBox12.Text = 0
            TrackBar2.Value = 0
            DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value
            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & TextBox12.Text & " " & Dir1 & ">")

        End If
        Timer13.Enabled = True
    End Sub


    Private Sub PictureBox101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox101.Click
        MessageBox.Show("Aan- en uit zetten van dubbeltractie kan alleen als de snelheid van beide controllers op 0 staat ingesteld." & vbCrLf & vbCrLf & "Dubbetractie / treinschakeling werk alleen correct bij; gelijk aangedreven materieel & gelijke ingestelde decoders." & vbCrLf & vbCrLf & "Controller 1 is de leider." & vbCrLf & vbCrLf & "Tijdens ingeschakelde dubbeltractie kan de rijrichting van de materieelsamenstelling worden veranderd via controller 1, via controller 2 kan individueel de rijrichting-correctie worden uitgevoerd." & vbCrLf & vbCrLf & "De rijrichting van controller 2 veranderd na het activeren dubbeltractie automatisch mee met controller 1." & vbCrLf & vbCrLf & "Dubbeltractie is niet mogelijk tijdens pendelautomatisering.", "Rail Esseintials NL")
    End Sub

    ''' <summary>
    ''' Each scroll step sends the new speed at once with the current Dir1 and saves it in column 0
    ''' for the current address. Switching addresses can then restore it.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll

        TextBox12.Text = TrackBar2.Value
        DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & TrackBar2.Value & " " & Dir1 & ">")
        ' LimeGreen marks speed 0 and Silver marks a moving locomotive. The direction buttons set
        ' LimeGreen as well, because they also stop the locomotive or keep the color.
        If TrackBar2.Value = 0 Then
            Button134.BackColor = Color.LimeGreen
        Else
            Button134.BackColor = Color.Silver
        End If

    End Sub


    ''' <summary>
    ''' Refreshes the display on each tick. While LegalCounter is below 4, ProgressBar1 is set to 0
    ''' and then 100. TextBox46 repeats the selected vehicle name from ComboBox6.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If LegalCounter < 4 Then
            ProgressBar1.Value = 0
            ProgressBar1.Value = 100
        End If
        TextBox46.Text = ComboBox6.Text
        ' If ComboBox6 still shows one of its two placeholder texts, the address is shown instead.
        ' For example, address 3 gives "Decoder adres: 3".
        If TextBox46.Text = "Selecteer tractiematerieel" Then : TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value : End If
        If TextBox46.Text = "- - -" Then : TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value : End If

    End Sub

    ''' <summary>
    ''' Toggles F0 for the current address: flips C1F0, sets the color, writes "&lt;F address 0
    ''' state&gt;" and stores the new state in column 2 of the address's row.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click

        If C1F0 = 1 Then
            Button29.BackColor = Color.LightSteelBlue

            C1F0 = 0

        Else
            Button29.BackColor = Color.RoyalBlue

            C1F0 = 1
        End If
        ' The state in the command is the value after the flip. For example, C1F0 going from 0 to
        ' 1 at address 3 writes "<F 3 0 1>".
        SerialPort1.Write("<F " & NumericUpDown2.Value & " 0 " & C1F0 & ">")
        DataGridView5.Rows(NumericUpDown2.Value).Cells(2).Value = C1F0

    End Sub

    ''' <summary>
    ''' Same toggle for F1; its state is kept in column 3 of the address's row.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click

        If C1F1 = 1 Then
            Button34.BackColor = Color.LightSteelBlue

            C1F1 = 0

        Else
            Button34.BackColor = Color.RoyalBlue

            C1F1 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " 1 " & C1F1 & ">")
        DataGridView5.Rows(NumericUpDown2.Value).Cells(3).Value = C1F1

    End Sub

    ''' <summary>
    ''' Same toggle for F2; its state is kept in column 4, so columns 2 to 4 hold F0 to F2 in order.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click

        If C1F2 = 1 Then
            Button30.BackColor = Color.LightSteelBlue

            C1F2 = 0

        Else
            Button30.BackColor = Color.RoyalBlue

            C1F2 = 1
        End If
        SerialPort1.Write("<F " & NumericUpDown2.Value & " 2 " & C1F2 & ">")
        DataGridView5.Rows(NumericUpDown2.Value).Cells(4).Value = C1F2

    End Sub

End Class
