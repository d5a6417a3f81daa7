' Drives a signal-decoder panel of Form1 by writing bracketed text commands to SerialPort1, and
' draws a needle gauge on PanelMeter. Opening the panel from the menu shows Panel14 and hides the
' other panels. Unless Label3 is visible, it also sends a reset series of commands and stops every
' other timed programming sequence. NumericUpDown39 and NumericUpDown38 turn the chosen number
' into four consecutive addresses and a CV1/CV9 split, kept in labels that the switch buttons and
' the write sequence read back. Button132 starts Timer17, which writes one CV per tick using the
' shared counter TimerTeller17, and the buttons stay disabled until tick 8. StelMeterIn clamps a
' value and asks PanelMeter to repaint.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Makes Panel14 the only visible panel, then (unless Label3 is showing) returns the whole form
    ''' to an idle state so that no programming sequence started on another panel keeps running
    ''' after the switch.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Panel14.Visible = True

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
        Panel13.Visible = False

        ' The reset block runs only while Label3 is hidden; when Label3 is visible, only the panel
        ' visibility changes.
        If Not Label3.Visible = True Then
            SerialPort1.Write("<!>")

            TrackBar2.Value = 0
            TextBox12.Text = 0
            TrackBar13.Value = 0
            TextBox4.Text = 0

            ' Writes 0 into the first cell of rows 0 through 10000, which is 10001 rows, so
            ' DataGridView5 must already contain at least that many rows or the row index throws.
            Dim q As Integer = 0
            Do
                DataGridView5.Rows(q).Cells(0).Value = 0
                q = q + 1
            Loop Until q > 10000

            SerialPort1.Write("<0>")

            ' These three Z commands, with values 1, 0, 0, are the same set that Button132 sends,
            ' and they pair with the grey/tomato indicator state set just below.
            SerialPort1.Write("<Z 0 28 1>")
            SerialPort1.Write("<Z 0 29 0>")
            SerialPort1.Write("<Z 0 36 0>")

            PictureBox37.BackColor = Color.Gray
            PictureBox38.BackColor = Color.Tomato

            ' From here on, each block re-enables the buttons of one timed sequence, stops its
            ' timer and sets its progress bar to 100. Any sequence that was interrupted mid-way
            ' therefore looks finished and can be started again.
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
            ' Timer1 ends this reset enabled, matching the state that Timer17 restores at its last
            ' tick.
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
            ' Sends a t command built from NumericUpDown2's value, a literal 0 and the current
            ' Dir1 value.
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
    Private Sub Button149_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button149.Click
        Panel14.Visible = False
    End Sub
    ''' <summary>
    ''' Each of the eight buttons from here to Button156 sends the same three preparatory commands
    ''' and switches the indicators to lime/grey, the opposite of the grey/tomato set after
    ''' "&lt;0&gt;". It then sends an "a" command for one of the four addresses in Label299 to
    ''' Label296, with state 0 or 1 depending on the button.
    ''' </summary>
    Private Sub Button150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button150.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label299.Text & " 0>")
    End Sub
    Private Sub Button151_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button151.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label299.Text & " 1>")
    End Sub
    Private Sub Button153_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button153.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label298.Text & " 0>")
    End Sub
    Private Sub Button152_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button152.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label298.Text & " 1>")
    End Sub
    Private Sub Button155_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button155.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label297.Text & " 0>")
    End Sub
    Private Sub Button154_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button154.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label297.Text & " 1>")
    End Sub
    Private Sub Button157_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button157.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label296.Text & " 0>")
    End Sub
    Private Sub Button156_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button156.Click
        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray
        SerialPort1.Write("<a " & Label296.Text & " 1>")
    End Sub
    Private Sub NumericUpDown39_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown39.ValueChanged
        ' Turns a block number into four consecutive addresses. For example, 3 gives (3-1)*4+1 = 9
        ' in Label299. Because a String plus an Integer is a numeric addition in VB, the other
        ' labels become 10, 11 and 12.
        Label299.Text = ((NumericUpDown39.Value - 1) * 4) + 1
        Label298.Text = Label299.Text + 1
        Label297.Text = Label299.Text + 2
        Label296.Text = Label299.Text + 3
    End Sub

    ''' <summary>
    ''' Splits the address into a low part below 64 (Label284, later written to CV1) and a
    ''' multiple-of-64 count (Label283, later written to CV9). For example, 130 falls in 128 To 191,
    ''' giving Label284 = 2 and Label283 = 2.
    ''' </summary>
    Private Sub NumericUpDown38_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown38.ValueChanged
        Select Case NumericUpDown38.Value
            Case 1 To 63
                Label284.Text = NumericUpDown38.Value
                Label283.Text = 0
            Case 64 To 127
                Label284.Text = NumericUpDown38.Value - 64
                Label283.Text = 1

            Case 128 To 191
                Label284.Text = NumericUpDown38.Value - 128
                Label283.Text = 2

            Case 192 To 255
                Label284.Text = NumericUpDown38.Value - 192
                Label283.Text = 3

            Case 256 To 319
                Label284.Text = NumericUpDown38.Value - 256
                Label283.Text = 4

            Case 320 To 383
                Label284.Text = NumericUpDown38.Value - 320
                Label283.Text = 5

            Case 384 To 447
                Label284.Text = NumericUpDown38.Value - 384
                Label283.Text = 6

            Case 448 To 511
                Label284.Text = NumericUpDown38.Value - 448
                Label283.Text = 7

            ' Values outside 1 to 511, including 0, change neither label, so the previous split
            ' stays and is what gets written.
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Setting TrackBar.Value in code does not raise Scroll, so each NumericUpDown/TrackBar pair
    ''' below stays in step without looping. The value must lie within the trackbar's Minimum to
    ''' Maximum, or the assignment throws.
    ''' </summary>
    Private Sub NumericUpDown37_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown37.ValueChanged
        TrackBar16.Value = NumericUpDown37.Value
    End Sub
    Private Sub TrackBar16_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar16.Scroll
        NumericUpDown37.Value = TrackBar16.Value
    End Sub
    Private Sub NumericUpDown35_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown35.ValueChanged
        TrackBar15.Value = NumericUpDown35.Value
    End Sub
    Private Sub TrackBar15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar15.Scroll
        NumericUpDown35.Value = TrackBar15.Value
    End Sub
    Private Sub NumericUpDown29_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown29.ValueChanged
        TrackBar14.Value = NumericUpDown29.Value
    End Sub
    Private Sub TrackBar14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar14.Scroll
        NumericUpDown29.Value = TrackBar14.Value
    End Sub

    ''' <summary>
    ''' Loads default values: address 1, value 15 for CV3 to CV6, 2 for CV33 and 8 for CV34.
    ''' </summary>
    Private Sub Button148_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button148.Click
        NumericUpDown38.Value = 1
        NumericUpDown37.Value = 15
        NumericUpDown35.Value = 2
        NumericUpDown29.Value = 8
    End Sub
    Private Sub PictureBox79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox79.Click
        ' Tells the user to connect the decoder to the programming track before changing CV
        ' values, and advises keeping the standard CV33 and CV34 values for this signal.
        MessageBox.Show("Sluit de decoder aan op het programmeerspoor voor CV waardes te wijzigen." & vbCrLf & vbCrLf & "Advies:" & vbCrLf & "Voor het WUBO sein de standaard CV33 en CV34 waarden gebruiken!", "BelreVel")
    End Sub
    ''' <summary>
    ''' Starts the CV write sequence. It writes CV9 immediately, then leaves the remaining CVs to
    ''' Timer17, one per tick. The buttons and Timer1 stay off until the sequence ends, so a second
    ''' click or Timer1's work cannot interleave with the writes.
    ''' </summary>
    Private Sub Button132_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button132.Click
        EenCVlezen = 3
        SerialPort1.Write("<0>")
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")

        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato
        Button150.Enabled = False
        Button151.Enabled = False
        Button153.Enabled = False
        Button152.Enabled = False
        Button155.Enabled = False
        Button154.Enabled = False
        Button157.Enabled = False
        Button156.Enabled = False
        Button148.Enabled = False
        Button132.Enabled = False
        Button149.Enabled = False
        Timer17.Enabled = True
        Timer1.Enabled = False
        ' The counter must be 0 before the first tick, because Timer17_Tick acts only on the exact
        ' values 1 to 8.
        TimerTeller17 = 0
        NumericUpDown38.BackColor = Color.Yellow
        ' CV9 receives the high part computed in NumericUpDown38_ValueChanged. The yellow
        ' background marks the field currently being written.
        SerialPort1.Write("<W 9 " & Label283.Text & ">")

        ProgressBar8.Value = 0
        ProgressBar8.Value = 20

    End Sub
    ''' <summary>
    ''' Each tick advances TimerTeller17 and performs at most one step. Tick 1 writes CV1, ticks 2
    ''' to 5 write NumericUpDown37's value to CV3, CV4, CV5 and CV6, tick 6 writes CV33 and tick 7
    ''' writes CV34. Tick 8 re-enables everything and stops the timer.
    ''' </summary>
    Private Sub Timer17_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer17.Tick
        TimerTeller17 = TimerTeller17 + 1
        If TimerTeller17 = 1 Then
            SerialPort1.Write("<W 1 " & Label284.Text & ">")
            ProgressBar8.Value = 30

        End If

        If TimerTeller17 = 2 Then
            NumericUpDown38.BackColor = Color.White
            NumericUpDown37.BackColor = Color.Yellow
            ' Label70 holds the value read here so that ticks 3 to 5 write the same number even if
            ' NumericUpDown37 is changed meanwhile.
            Label70.Text = NumericUpDown37.Value
            SerialPort1.Write("<W 3 " & Label70.Text & ">")
            ProgressBar8.Value = 40

        End If

        If TimerTeller17 = 3 Then
            SerialPort1.Write("<W 4 " & Label70.Text & ">")
            ProgressBar8.Value = 50
        End If

        If TimerTeller17 = 4 Then
            SerialPort1.Write("<W 5 " & Label70.Text & ">")
            ProgressBar8.Value = 60
        End If

        If TimerTeller17 = 5 Then
            SerialPort1.Write("<W 6 " & Label70.Text & ">")
            ProgressBar8.Value = 70
        End If

        If TimerTeller17 = 6 Then
            NumericUpDown37.BackColor = Color.White
            NumericUpDown35.BackColor = Color.Yellow
            Label70.Text = NumericUpDown35.Value
            SerialPort1.Write("<W 33 " & Label70.Text & ">")
            ProgressBar8.Value = 80
        End If

        If TimerTeller17 = 7 Then
            NumericUpDown35.BackColor = Color.White
            NumericUpDown29.BackColor = Color.Yellow
            Label70.Text = NumericUpDown29.Value
            SerialPort1.Write("<W 34 " & Label70.Text & ">")
            ProgressBar8.Value = 90
        End If

        ' Final step: undoes everything Button132 disabled, restarts Timer1 and stops Timer17.
        ' Without this, the counter would keep climbing and the buttons would stay disabled.
        If TimerTeller17 = 8 Then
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
            NumericUpDown29.BackColor = Color.White
            ProgressBar8.Value = 100
            Timer1.Enabled = True
            Timer17.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Draws the gauge: two coloured arcs, then a needle whose angle follows MeterWaarde, then a
    ''' hub on top. The arcs use GDI+ angles, measured clockwise from the positive x axis.
    ''' </summary>
    Private Sub PanelMeter_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMeter.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' Middelpunt en straal berekenen
        Dim middelX As Single = PanelMeter.ClientSize.Width / 2
        ' The centre sits at 65% of the height so the mostly upper arcs fit. For example, a
        ' 200x100 panel gives a centre at (100, 65) and a radius of min(100, 65) * 0.85 = 55.25.
        Dim middelY As Single = PanelMeter.ClientSize.Height * 0.65F
        Dim straal As Single = Math.Min(middelX, middelY) * 0.85F

        ' === Boog 1 ===
        Using boog1 As New Pen(Color.DarkRed, 8)
            ' The dark red arc starts at 200 degrees and sweeps 190, ending at 390 (30) degrees.
            ' The green arc starts at 150 and sweeps 185, ending at 335 degrees.
            g.DrawArc(boog1, middelX - straal, middelY - straal, 2 * straal, 2 * straal, 200, 190)
        End Using

        ' === Boog 2 ===
        Using boog2 As New Pen(Color.ForestGreen, 8)
            g.DrawArc(boog2, middelX - straal, middelY - straal, 2 * straal, 2 * straal, 150, 185)
        End Using

        ' === Wijzer (naald) ===
        'Regelaar werk van 0 --- 127
        Dim hoek As Double = (150 + MeterWaarde * 240 / 127) * Math.PI / 180
        ' The needle angle runs from 150 degrees at 0 to 150 + 240 = 390 (30) degrees at 127. A
        ' value of 64 gives about 271 degrees, nearly straight up. The needle is 1.1 radii long,
        ' so it reaches past the arcs.
        Dim eindX As Single = middelX + CSng(Math.Cos(hoek) * straal * 1.1)
        Dim eindY As Single = middelY + CSng(Math.Sin(hoek) * straal * 1.1)

        Using wijzer As New Pen(Color.Red, 9)
            g.DrawLine(wijzer, middelX, middelY, eindX, eindY)
        End Using

        ' Middelpunt
        g.FillEllipse(Brushes.Black, middelX - 12, middelY - 12, 24, 24)
    End Sub

    ''' <summary>
    ''' The only shown entry point for changing the gauge. It clamps the input to the range 0 to 127
    ''' the needle formula expects (for example, 200 becomes 127 and -5 becomes 0), then invalidates
    ''' PanelMeter so that Paint redraws it with the new value.
    ''' </summary>
    Public Sub StelMeterIn(ByVal waarde As Integer)
        MeterWaarde = Math.Max(0, Math.Min(127, waarde))
        PanelMeter.Invalidate()
    End Sub
    Delegate Sub settextcallback(ByVal [text] As String)

End Class
