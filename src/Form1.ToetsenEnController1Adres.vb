' Keyboard stop keys, the shuttle stop, three help messages and the controller 1 address picker
' for a form that sends text commands to the train controller through SerialPort1. Space sends an
' emergency stop, zeroes every stored speed and then calls PendelStoppen. Escape closes the panels
' and then does one of two things: it resets the screens after a stop, repeating most of
' PendelStoppen inline, or it cancels the mode in which Button129 is disabled. DataGridView5 is
' the shared store for each address: the row index is the decoder address, column 0 holds the
' speed, column 1 the direction and columns 2 to 30 the functions F0 to F28. Changing
' NumericUpDown2 starts Timer13, whose single tick copies that row into TrackBar2, Dir1, the C1F
' fields and the function buttons.
Imports System.IO.Ports
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.Management
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While Label3 is visible, this handler makes no serial write at all. Space then only re-arms
    ''' Button134 and Button135, and Escape only closes panels.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Space Then
            ' Button134 is re-enabled and shown LimeGreen on every Space press, even when no stop
            ' is sent, so the start control always comes back.
            Button134.Enabled = True
            Button134.BackColor = Color.LimeGreen
            Button135.Visible = True
            If Label3.Visible = False Then
                ' The stop and the speed reset run only while Button41 is enabled. Otherwise Space
                ' changes just the two buttons above.
                If Button41.Enabled = True Then


                    SerialPort1.Write("<!>") 'Nood STOP RS232 Verzending
                    ' Both slider and text pairs are zeroed (TrackBar2 with TextBox12, and
                    ' TrackBar13 with TextBox4), so neither display keeps showing a speed after
                    ' the stop.
                    RemoteSnelheid = 0
                    TrackBar2.Value = 0
                    TextBox12.Text = 0
                    TrackBar13.Value = 0
                    TextBox4.Text = 0
                    Label300.Text = 0
                    ' Label300 has just been set to 0, so StelMeterIn receives the text "0".
                    Call StelMeterIn(Label300.Text) 'Stel de KM teller in
                    Dim n As Integer = 0
                    ' The loop covers rows 0 to 10000 inclusive, which is 10001 rows, so
                    ' DataGridView5 must hold at least that many. Column 0 is the speed that
                    ' Timer13_Tick loads, so any address picked after Space comes up at speed 0.
                    For n = 0 To 10000
                        DataGridView5.Rows(n).Cells(0).Value = 0
                    Next
                    ' PendelStoppen sends its "<t ...>" command after the "<!>" written above, so
                    ' the emergency stop goes out first.
                    Call PendelStoppen()
                End If
            End If
        End If
        If (e.KeyCode = Keys.Escape) Then


            ' Closing the panels runs before the Button129 test, so panels close whatever path
            ' follows. Panel11 is not in this list; only the cancel branch below hides it.
            If Label3.Visible = True Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Panel14.Visible = False
            End If


            ' The state of Button129 chooses the path. When it is enabled, Escape resets the
            ' screens after a stop. When it is disabled, the Else branch cancels that mode and
            ' enables Button129 again.
            If Button129.Enabled = True Then ' NOOD STOP ACTIVEREN
                If Label3.Visible = False Then
                    ' These four fixed strings go out in this order, before any screen state
                    ' changes. They are sent only when Label3 is hidden.
                    SerialPort1.Write("<0>")
                    SerialPort1.Write("<Z 0 28 1>")
                    SerialPort1.Write("<Z 0 29 0>")
                    SerialPort1.Write("<Z 0 36 0>")
                    ' The two status boxes swap colours: PictureBox37 turns Gray and PictureBox38
                    ' turns Tomato.
                    PictureBox37.BackColor = Color.Gray
                    PictureBox38.BackColor = Color.Tomato
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Panel10.Visible = False
                    Panel12.Visible = False
                    Panel14.Visible = False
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
                    ' Each progress bar is set to 100 in the same block that stops its timer
                    ' (Timer8 and Timer9, Timer2, Timer7, and Timer11 further down), so no bar is
                    ' left part way.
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
                    ' TimerTeller2 is cleared together with turning off Timer2, just as
                    ' TimerTeller5 and TimerTeller11 are cleared below with Timer5 and Timer11.
                    TimerTeller2 = 0
                    Timer2.Enabled = False

                    Button39.Enabled = True
                    Button40.Enabled = True
                    Button42.Enabled = True
                    Button43.Enabled = True
                    Button44.Enabled = True
                    Button11.Enabled = True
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
                    NumericUpDown5.BackColor = Color.White
                    NumericUpDown6.BackColor = Color.White
                    NumericUpDown7.BackColor = Color.White
                    NumericUpDown8.BackColor = Color.White
                    NumericUpDown9.BackColor = Color.White
                    Timer5.Enabled = False
                    TimerTeller5 = 0
                    Label53.Visible = False
                    Button1.Enabled = True
                    Button2.Enabled = True
                    Label195.Visible = False

                    ' From here to the serial write, the steps repeat PendelStoppen: Timer4 on,
                    ' Timer19 off, the picture swap, and the shuttle boxes turned white and
                    ' enabled again. The only step not repeated is moving focus to Button136.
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
                    ' This sends speed 0 for the address in NumericUpDown2 with the direction
                    ' Dir1, as last loaded by Timer13_Tick. For example, address 3 with Dir1 = 1
                    ' gives "<t 1 3 0 1>".
                    SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
                    ProgressBar6.Value = 100
                    TimerTeller11 = 0
                    Timer11.Enabled = False
                    Button3.BackColor = Color.LightSteelBlue

                    ' Panel13 must be tested before it is hidden on the next line. Its slider and
                    ' text are zeroed only when that panel was open.
                    If Panel13.Visible = True Then
                        TrackBar2.Value = 0
                        TextBox12.Text = 0
                    End If
                    Panel13.Visible = False
                Else
                    ' This runs only when Label3 is visible, and Panel1 was already hidden by the
                    ' block at the top.
                    Panel1.Visible = False 'Close Frame Denkeer menu
                End If
            Else
                ' This is the cancel path, taken while Button129 is disabled. It turns off Timer16
                ' and the pictures and labels that belong to that mode.
                If Label3.Visible = False Then
                    Timer16.Enabled = False
                    PictureBox92.Visible = False
                    PictureBox89.Visible = False
                    ' Button129 is enabled again in CadetBlue, so the next Escape takes the reset
                    ' path above.
                    Button129.Enabled = True
                    Button129.BackColor = Color.CadetBlue
                    Panel11.Visible = False
                    Label234.Visible = False
                    ' The cursor is set back to the default here, ending whatever cursor that mode
                    ' had shown.
                    Cursor = Cursors.Default
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The shuttle part of the Space stop: ends the shuttle run and gives the shuttle screen and
    ''' controller 1 back, with speed 0 to the loco of NumericUpDown2.
    ''' </summary>
    Private Sub PendelStoppen()
        ' Timer4 and Timer19 are swapped, and PictureBox115 and PictureBox114 swap visibility, in
        ' the same way as in the Escape reset.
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
        ' Focus moves to Button136 before the combo box and the address box are enabled again.
        Button136.Focus()
        ComboBox6.Enabled = True
        NumericUpDown2.Enabled = True
        ' Dir1 keeps the current direction, so the speed 0 command does not reverse the loco. The
        ' third field is the speed.
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")
    End Sub

    Private Sub Button136_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button136.Click
        ' Stops the shuttle run without the emergency stop and leaves the screen ready to start
        ' again, as the Space key does.
        Button134.Enabled = True
        Button134.BackColor = Color.LimeGreen
        Button135.Visible = True
        ' The slider and text are zeroed before PendelStoppen sends its speed 0 command, so the
        ' screen already shows 0 when the command goes out.
        TrackBar2.Value = 0
        TextBox12.Text = 0
        Call PendelStoppen()
    End Sub

    Private Sub Button138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button138.Click
        ' Emergency stop as Button41 that also ends the shuttle run.
        Button41.PerformClick()
        ' Button41 is clicked first, so its stop comes before the "<t ...>" that Button136 sends.
        ' PerformClick raises Click only when the button can be selected, so a disabled Button41
        ' skips the first step.
        Button136.PerformClick()
    End Sub

    Private Sub PictureBox85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox85.Click
        ' This help text ties in with the Space branch of Form1_KeyDown. Like the two handlers
        ' below, it only shows a message with the "BelreVel" caption and changes no state.
        MessageBox.Show("De noodstop kan ook worden geactiveerd met de spatiebalk van het toetsenbord." & vbCrLf & vbCrLf & "Alle treinen stoppen direct, echter spanning blijft op de rails aanwezig.", "BelreVel")


    End Sub

    Private Sub PictureBox74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox74.Click
        MessageBox.Show("Deze meervoudge CV instellingen (lezen/schrijven) kunnen alleen worden toegepast als het DCC128 Protocol is geselecteerd." & vbCrLf & vbCrLf & "Bij DCC28 kan telkens 1 CV worden verwerkt (Lezen/schrijven).", "BelreVel")
    End Sub

    Private Sub PictureBox76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox76.Click
        MessageBox.Show("Plaats uitsluitend 1 loc op de rail die is aangesloten op het programmeerspoor voor het lezen en schrijven van CV's.", "BelreVel")
    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        ' The new address is not loaded here. Timer13 copies the row for that address on its next
        ' tick and then turns itself off.
        Timer13.Enabled = True
        ' A change of address ends double traction: the flag is cleared, Button81 turns CadetBlue,
        ' and the second slider and its text go back to 0.
        If DubbelTractie = 1 Then
            Button81.BackColor = Color.CadetBlue
            DubbelTractie = 0
            TrackBar13.Value = 0
            TextBox4.Text = "0"
        End If
        ' The placeholder is written into ComboBox6 and copied into TextBox46. If it reads back as
        ' the placeholder or as "- - -", TextBox46 shows the address instead. For example, address
        ' 3 gives "Decoder adres: 3".
        ComboBox6.Text = "Selecteer tractiematerieel"
        TextBox46.Text = ComboBox6.Text
        If TextBox46.Text = "Selecteer tractiematerieel" Then TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value
        If TextBox46.Text = "- - -" Then TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value
    End Sub

    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        ' The address itself is the row index, so address 3 reads row 3. The stored speed must lie
        ' within TrackBar2's Minimum to Maximum range, or assigning Value throws.
        TrackBar2.Value = DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value
        TextBox12.Text = DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value
        ' Dir1 is the direction that the "<t ...>" commands in PendelStoppen and in the Escape
        ' reset send.
        Dir1 = DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value
        ' With Dir1 = 1, Button28 is shown RoyalBlue and Button27 LightSteelBlue. Any other value
        ' shows the reverse.
        If Dir1 = 1 Then
            Button27.BackColor = Color.LightSteelBlue
            Button28.BackColor = Color.RoyalBlue
        Else
            Button28.BackColor = Color.LightSteelBlue
            Button27.BackColor = Color.RoyalBlue
        End If
        ' Function Fk is in column k + 2, so F0 is in column 2 and F7 in column 9. A cell value of
        ' 1 shows its button RoyalBlue, and any other value shows LightSteelBlue.
        C1F0 = DataGridView5.Rows(NumericUpDown2.Value).Cells(2).Value
        If C1F0 = 1 Then
            Button29.BackColor = Color.RoyalBlue
        Else
            Button29.BackColor = Color.LightSteelBlue
        End If
        C1F1 = DataGridView5.Rows(NumericUpDown2.Value).Cells(3).Value
        If C1F1 = 1 Then
            Button34.BackColor = Color.RoyalBlue
        Else
            Button34.BackColor = Color.LightSteelBlue
        End If
        C1F2 = DataGridView5.Rows(NumericUpDown2.Value).Cells(4).Value
        If C1F2 = 1 Then
            Button30.BackColor = Color.RoyalBlue
        Else
            Button30.BackColor = Color.LightSteelBlue
        End If
        C1F3 = DataGridView5.Rows(NumericUpDown2.Value).Cells(5).Value
        If C1F3 = 1 Then
            Button35.BackColor = Color.RoyalBlue
        Else
            Button35.BackColor = Color.LightSteelBlue
        End If
        C1F4 = DataGridView5.Rows(NumericUpDown2.Value).Cells(6).Value
        If C1F4 = 1 Then
            Button31.BackColor = Color.RoyalBlue
        Else
            Button31.BackColor = Color.LightSteelBlue
        End If
        C1F5 = DataGridView5.Rows(NumericUpDown2.Value).Cells(7).Value
        If C1F5 = 1 Then
            Button36.BackColor = Color.RoyalBlue
        Else
            Button36.BackColor = Color.LightSteelBlue
        End If
        C1F6 = DataGridView5.Rows(NumericUpDown2.Value).Cells(8).Value
        If C1F6 = 1 Then
            Button32.BackColor = Color.RoyalBlue
        Else
            Button32.BackColor = Color.LightSteelBlue
        End If
        C1F7 = DataGridView5.Rows(NumericUpDown2.Value).Cells(9).Value
        If C1F7 = 1 Then
            Button37.BackColor = Color.RoyalBlue
        Else
            Button37.BackColor = Color.LightSteelBlue
        End If

        ' F8 to F28 are all read for the new address, so NumericUpDown1_ValueChanged shows and
        ' Button33 toggles the state of this address whichever function is picked later.
        C1F8 = DataGridView5.Rows(NumericUpDown2.Value).Cells(10).Value
        C1F9 = DataGridView5.Rows(NumericUpDown2.Value).Cells(11).Value
        C1F10 = DataGridView5.Rows(NumericUpDown2.Value).Cells(12).Value
        C1F11 = DataGridView5.Rows(NumericUpDown2.Value).Cells(13).Value
        C1F12 = DataGridView5.Rows(NumericUpDown2.Value).Cells(14).Value
        C1F13 = DataGridView5.Rows(NumericUpDown2.Value).Cells(15).Value
        C1F14 = DataGridView5.Rows(NumericUpDown2.Value).Cells(16).Value
        C1F15 = DataGridView5.Rows(NumericUpDown2.Value).Cells(17).Value
        C1F16 = DataGridView5.Rows(NumericUpDown2.Value).Cells(18).Value
        C1F17 = DataGridView5.Rows(NumericUpDown2.Value).Cells(19).Value
        C1F18 = DataGridView5.Rows(NumericUpDown2.Value).Cells(20).Value
        C1F19 = DataGridView5.Rows(NumericUpDown2.Value).Cells(21).Value
        C1F20 = DataGridView5.Rows(NumericUpDown2.Value).Cells(22).Value
        C1F21 = DataGridView5.Rows(NumericUpDown2.Value).Cells(23).Value
        C1F22 = DataGridView5.Rows(NumericUpDown2.Value).Cells(24).Value
        C1F23 = DataGridView5.Rows(NumericUpDown2.Value).Cells(25).Value
        C1F24 = DataGridView5.Rows(NumericUpDown2.Value).Cells(26).Value
        C1F25 = DataGridView5.Rows(NumericUpDown2.Value).Cells(27).Value
        C1F26 = DataGridView5.Rows(NumericUpDown2.Value).Cells(28).Value
        C1F27 = DataGridView5.Rows(NumericUpDown2.Value).Cells(29).Value
        C1F28 = DataGridView5.Rows(NumericUpDown2.Value).Cells(30).Value
        ' Button33 is shared by F8 to F28. NumericUpDown1 picks which function it shows, and that
        ' function's state is read from column NumericUpDown1 + 2. For example, 12 reads column 14
        ' into C1F12. If NumericUpDown1 is outside 8..28, Button33 is left unchanged.
        If NumericUpDown1.Value = 8 Then
            ' This reads the same cell that was loaded into C1F8 just above, so only the button
            ' colour is new. Each branch below works the same way for its own function.
            C1F8 = DataGridView5.Rows(NumericUpDown2.Value).Cells(10).Value
            If C1F8 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If

        ElseIf NumericUpDown1.Value = 9 Then
            C1F9 = DataGridView5.Rows(NumericUpDown2.Value).Cells(11).Value
            If C1F9 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If

        ElseIf NumericUpDown1.Value = 10 Then
            C1F10 = DataGridView5.Rows(NumericUpDown2.Value).Cells(12).Value
            If C1F10 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 11 Then
            C1F11 = DataGridView5.Rows(NumericUpDown2.Value).Cells(13).Value
            If C1F11 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 12 Then
            C1F12 = DataGridView5.Rows(NumericUpDown2.Value).Cells(14).Value
            If C1F12 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 13 Then
            C1F13 = DataGridView5.Rows(NumericUpDown2.Value).Cells(15).Value
            If C1F13 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 14 Then
            C1F14 = DataGridView5.Rows(NumericUpDown2.Value).Cells(16).Value
            If C1F14 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 15 Then
            C1F15 = DataGridView5.Rows(NumericUpDown2.Value).Cells(17).Value
            If C1F15 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 16 Then
            C1F16 = DataGridView5.Rows(NumericUpDown2.Value).Cells(18).Value
            If C1F16 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 17 Then
            C1F17 = DataGridView5.Rows(NumericUpDown2.Value).Cells(19).Value
            If C1F17 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 18 Then
            C1F18 = DataGridView5.Rows(NumericUpDown2.Value).Cells(20).Value
            If C1F18 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 19 Then
            C1F19 = DataGridView5.Rows(NumericUpDown2.Value).Cells(21).Value
            If C1F19 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 20 Then
            C1F20 = DataGridView5.Rows(NumericUpDown2.Value).Cells(22).Value
            If C1F20 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 21 Then
            C1F21 = DataGridView5.Rows(NumericUpDown2.Value).Cells(23).Value
            If C1F21 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 22 Then
            C1F22 = DataGridView5.Rows(NumericUpDown2.Value).Cells(24).Value
            If C1F22 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 23 Then
            C1F23 = DataGridView5.Rows(NumericUpDown2.Value).Cells(25).Value
            If C1F23 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 24 Then
            C1F24 = DataGridView5.Rows(NumericUpDown2.Value).Cells(26).Value
            If C1F24 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 25 Then
            C1F25 = DataGridView5.Rows(NumericUpDown2.Value).Cells(27).Value
            If C1F25 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 26 Then
            C1F26 = DataGridView5.Rows(NumericUpDown2.Value).Cells(28).Value
            If C1F26 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 27 Then
            C1F27 = DataGridView5.Rows(NumericUpDown2.Value).Cells(29).Value
            If C1F27 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        ElseIf NumericUpDown1.Value = 28 Then
            C1F28 = DataGridView5.Rows(NumericUpDown2.Value).Cells(30).Value
            If C1F28 = 1 Then
                Button33.BackColor = Color.RoyalBlue
            Else
                Button33.BackColor = Color.LightSteelBlue
            End If
        End If
        ' Timer13 turns itself off here, so each change of NumericUpDown2 gives a single load of
        ' the row.
        Timer13.Enabled = False
    End Sub
End Class
