' Handles the serial link to the command station and the controls that drive it over that link.
' Refreshing (Button6) fills ComboBox1 and myUsbSerialDevices in the same order, so a selected
' index maps straight to a device. VerbindCentrale opens SerialPort1 and reads one status line
' synchronously, and only then starts a background thread (LeesCentrale) that posts each reply to
' AntwoordCentrale on the UI thread. The shared flag _continue stops that thread, and each path
' that reconnects or closes clears it and joins the thread before going on. The wireless-mouse
' mode holds the cursor in place and maps the wheel and buttons to speed, controller choice,
' direction and functions, each sent as a "<...>" text command.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to 128 speed steps: enables the controls for that mode, sends "&lt;D SPEED128&gt;",
    ''' stores 128 in cell 0 of row 2 of DataGridView4 and rewrites instellingen.txt from the whole
    ''' grid. SerialPort1 must be open, because Write throws on a closed port before the grid and
    ''' the file are updated.
    ''' </summary>
    Private Sub DCC128ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DCC128ToolStripMenuItem.Click

        DCC128ToolStripMenuItem.Text = "DCC128 ●"
        DCC28ToolStripMenuItem.Text = "DCC28"

        NumericUpDown5.Enabled = True
        NumericUpDown6.Enabled = True
        NumericUpDown7.Enabled = True
        NumericUpDown8.Enabled = True
        NumericUpDown9.Enabled = True

        TrackBar3.Enabled = True
        TrackBar4.Enabled = True
        TrackBar5.Enabled = True
        TrackBar6.Enabled = True

        Button11.Enabled = True
        Button39.Enabled = True
        Button40.Enabled = True

        ProgressBar4.Enabled = True

        ' Protocol is a shared field, and the grid cell is filled from it, so the stored setting
        ' matches the mode that was sent.
        Protocol = 128 : SerialPort1.Write("<D SPEED128>")
        DataGridView4.Rows(2).Cells(0).Value = Protocol

        ' Schrijf instelling protocol naar bestand:
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")

        Dim schrijfbestand As IO.StreamWriter

        Dim file As System.IO.StreamWriter
        ' Opening in append mode and closing at once recreates an empty file after the delete. The
        ' relative name resolves against the current working directory.
        file = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        file.Close()

        ' This second writer appends to the freshly emptied file, so the file ends up holding only
        ' the lines written below.
        schrijfbestand = New IO.StreamWriter("instellingen.txt", True)

        ' The loop stops one row short of the end: with Rows.Count = 5 it writes rows 0 to 3.
        For i = 0 To DataGridView4.Rows.Count - 2
            Dim regel As String = ""
            ' Each line holds cells 0 to 10, each followed by ";", so eleven values give eleven
            ' separators, including a trailing one. An empty cell adds just ";". A grid with fewer
            ' than 11 columns makes Cells(k) throw.
            For k = 0 To 10
                regel = regel & DataGridView4.Rows(i).Cells(k).Value & ";"
            Next
            schrijfbestand.WriteLine(regel)
        Next
        schrijfbestand.Close()

    End Sub

    ''' <summary>
    ''' Mirror of the 128-step handler: disables the same controls, sends "&lt;D SPEED28&gt;",
    ''' stores 28 and rewrites the file in the same layout. The two handlers must be kept in step,
    ''' or the saved settings would differ by mode.
    ''' </summary>
    Private Sub DCC28ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DCC28ToolStripMenuItem.Click

        DCC128ToolStripMenuItem.Text = "DCC128"
        DCC28ToolStripMenuItem.Text = "DCC28 ●"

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

        Protocol = 28 : SerialPort1.Write("<D SPEED28>")
        DataGridView4.Rows(2).Cells(0).Value = Protocol

        ' Schrijf instelling protocol naar bestand:
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")

        Dim schrijfbestand As IO.StreamWriter

        Dim file As System.IO.StreamWriter
        file = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        file.Close()

        schrijfbestand = New IO.StreamWriter("instellingen.txt", True)

        For i = 0 To DataGridView4.Rows.Count - 2
            Dim regel As String = ""
            For k = 0 To 10
                regel = regel & DataGridView4.Rows(i).Cells(k).Value & ";"
            Next
            schrijfbestand.WriteLine(regel)
        Next
        schrijfbestand.Close()

    End Sub

    ''' <summary>
    ''' Starts the USB driver installer through Shell with normal focus. It then clears TopMost so
    ''' the installer window can come in front of this form.
    ''' </summary>
    Private Sub Button131_Click(sender As Object, e As EventArgs) Handles Button131.Click

        Dim Application As String
        Dim Dir As String
        Dir = CurDir()

        Application = "C:\JalvoRo\BelreVel\USB Driver Rail Essentials.exe"
        Shell(Application, vbNormalFocus)
        Me.TopMost = False

    End Sub

    ''' <summary>
    ''' Rebuilds ComboBox1 from GetAvailableUsbSerialDevices, one "port name" item per device in
    ''' list order, then keeps the list in myUsbSerialDevices. Button10_Click and VerbindAutomatisch
    ''' rely on item i and list entry i being the same device. TextBox34 ends up showing the last
    ''' device's name, and keeps its old text when the list is empty.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim devices As List(Of UsbSerialDevices)
        Dim selectedPortName As String = "" 'to keep the current valid name

        devices = UsbSerialDevices.GetAvailableUsbSerialDevices
        Dim selected As String = "" ' to keep the current valid selected index

        ComboBox1.Items.Clear()     'empty the combobox to repopulate
        For Each Device In devices
            ComboBox1.Items.Add(Device.ComPort & " " & Device.SDeviceManagerName)
            TextBox34.Text = Device.SDeviceManagerName
        Next
        myUsbSerialDevices = devices

    End Sub

    ''' <summary>
    ''' At start: connects to the first device whose name holds "CH340", if there is one.
    ''' </summary>
    Private Sub VerbindAutomatisch()
        Button6_Click(Nothing, Nothing)
        ' FindIndex returns -1 when no name matches. That clears the selection and skips the
        ' connect below. With devices [COM3 other, COM5 matching] the index is 1 and COM5 is
        ' opened.
        ComboBox1.SelectedIndex = myUsbSerialDevices.FindIndex(Function(Device) Device.SDeviceManagerName.Contains("CH340"))
        If ComboBox1.SelectedIndex > -1 Then Button10_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Connects to the device selected in ComboBox1, or shows a message and returns when nothing is
    ''' selected.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If ComboBox1.SelectedIndex = -1 Then
            MessageBox.Show("Er is geen apparaat geselecteerd." & vbNewLine & "Klik op vernieuwen, selecteer het apparaat CH340 en klik dan op verbinden.", "BelreVel")
            Exit Sub
        End If
        VerbindCentrale(myUsbSerialDevices(ComboBox1.SelectedIndex).ComPort)
    End Sub

    ''' <summary>
    ''' Opens SerialPort1 on the port, hides Label3 (connected) and asks the centrale for its status
    ''' (&lt;s&gt;, answer &lt;i software serialnumber&gt;). Then LeesCentrale reads the replies. An earlier
    ''' connection is closed first.
    ''' </summary>
    Private Sub VerbindCentrale(ByVal Poort As String)
        ' The order matters. Clearing _continue and joining lets the reader leave its loop, at the
        ' latest when its pending ReadTo times out, before the port is closed under it.
        ' BeginInvoke in the reader does not wait for the UI thread, so joining from here cannot
        ' deadlock. The ?. skips Join on the first connection, when no thread exists yet.
        _continue = False : LeesDraad?.Join() : SerialPort1.Close()
        SerialPort1.PortName = Poort
        ' This timeout bounds both the status read below and each ReadTo in the reader, so on a
        ' quiet line the loop rechecks _continue about every 500 ms.
        SerialPort1.ReadTimeout = 500
        SerialPort1.Open()
        Label3.Visible = False
        SerialPort1.Write("<s>")
        ' The status reply is read here, before the reader starts, so LeesCentrale cannot take it.
        ' A reply "<i A B>" is trimmed to "i A B" and split into ["i","A","B"]; parts 1 and 2
        ' become the software and the serial number. A reply with fewer than three parts throws
        ' IndexOutOfRangeException, and no answer within 500 ms throws TimeoutException.
        Dim Status() As String = SerialPort1.ReadLine().Trim().Trim("<"c, ">"c).Split(" "c)
        CentraleSoftware = Status(1)
        SerieNummer = Status(2)
        ' _serialPort is set before _continue and the thread start, so the reader only ever sees
        ' the port that was just opened.
        _serialPort = SerialPort1
        _continue = True
        LeesDraad = New Threading.Thread(AddressOf LeesCentrale)
        ' A background thread does not keep the process alive while it is blocked in a read.
        LeesDraad.IsBackground = True
        LeesDraad.Start()
    End Sub

    ''' <summary>
    ''' Reader thread: reads the centrale's replies one at a time up to "&gt;" while _continue is True
    ''' (Mono raises no DataReceived) and hands each to the UI thread through settextcallback.
    ''' </summary>
    Private Sub LeesCentrale()
        While _continue
            Try
                ' ReadTo returns the text before ">" and removes the ">" from the buffer, so it is
                ' appended again after Trim. For example, "\r\n<r 1 3" becomes "<r 1 3>". A
                ' timeout is swallowed, so the loop simply checks _continue again; any other
                ' exception is not caught here.
                receivedData = _serialPort.ReadTo(">").Trim() & ">"
                ' receivedData is a shared field, but its current value is passed as the
                ' BeginInvoke argument, so a later read cannot change a reply that is already
                ' queued. BeginInvoke needs the form's window handle to exist.
                BeginInvoke(New settextcallback(AddressOf AntwoordCentrale), receivedData)
            Catch ex As TimeoutException
            End Try
        End While
    End Sub

    ''' <summary>
    ''' A reply of the centrale, on the UI thread: shown in RichTextBox2 and acted on.
    ''' &lt;r cv value&gt;: a CV read or written, -1 failed (no decoder); EenCVlezen says where the value
    ''' goes (0 block read, 1 single read, 3 writing). &lt;n 0&gt;: the power supply is lost.
    ''' </summary>
    Private Sub AntwoordCentrale(ByVal [text] As String)
        RichTextBox2.AppendText([text] & vbLf)
        ' After the angle brackets are stripped the reply is split on single spaces, so "<r 5 3>"
        ' gives ["r","5","3"]. The value is always the last part, whatever the number of fields in
        ' between.
        Dim Deel() As String = [text].Trim("<"c, ">"c).Split(" "c)
        ' Only the first field is checked, so each "n" reply adds one to the counter, whatever
        ' follows it.
        If Deel(0) = "n" Then NetvoedingTeller = NetvoedingTeller + 1
        If Deel(0) <> "r" Then Exit Sub
        ' The string converts implicitly to Integer, so a non-numeric last part throws
        ' InvalidCastException on the UI thread.
        Dim Waarde As Integer = Deel(Deel.Length - 1)
        If Waarde = -1 Then
            ' Which label reports the failure depends on whether Panel7 is the page on screen.
            If Panel7.Visible = True Then Label116.Visible = True Else Label53.Visible = True
        ElseIf EenCVlezen = 0 Then
            ' In block-read mode TimerTeller5 picks the box: 0 to 4 select NumericUpDown5 to
            ' NumericUpDown9. An index outside 0 to 4 throws, and so does a value outside the
            ' box's Minimum to Maximum range. Any EenCVlezen value other than 0 or 1 only logs the
            ' reply.
            Dim Vakken() As NumericUpDown = {NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8, NumericUpDown9}
            Vakken(TimerTeller5).Value = Waarde
        ElseIf EenCVlezen = 1 Then
            ' A single read goes to NumericUpDown22 while Panel7 is visible, and to NumericUpDown3
            ' otherwise.
            If Panel7.Visible = True Then NumericUpDown22.Value = Waarde Else NumericUpDown3.Value = Waarde
        End If
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the reader before the form is gone, so it does not post replies to a disposed
        ' form.
        _continue = False : LeesDraad?.Join()
    End Sub

    Private Sub VerbindingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerbindingToolStripMenuItem.Click
        ' Shows the connection page (Panel1) and hides the other listed panels.
        Panel1.Visible = True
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
        Panel14.Visible = False
    End Sub

    Private Sub PictureBox87_Click(sender As Object, e As EventArgs) Handles PictureBox87.Click

        ' Help text only; no state changes.
        MessageBox.Show("Als de software voor de eerste keer geïnstalleerd is op deze computer, dan zal ook de USB driver geïnstalleerd moeten worden voor een verbinding met de centrale te maken." & vbNewLine & "Klik op de knop 'USB Driver' voor de USB driver te installeren." & vbNewLine & vbNewLine & "Sluit de Rail Essentials centrale met de USB kabel aan op de computer en klik op vernieuwen, selecteer het apparaat CH340 en klik dan op verbinden. Bij een correcte verbinding geeft de Rail Essentials centrale 3x een korte toon." & vbNewLine & vbNewLine & "Als de Rail Essentials centrale reeds is aangesloten op een USB poort van de computer, zal de verbinding automatisch worden voltooid tijdens het opstarten van dit programma." & vbNewLine & vbNewLine & "Dit programma kan alleen i.c.m. de Rail Essentials centrale toegepast worden!", "BelreVel")

    End Sub

    Private Sub AfsluitenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AfsluitenToolStripMenuItem.Click

        'Alle geopende formulieren sluiten (alle hulp formulieren)
        Form2.Close()
        ' The helper forms are closed first. The reader thread is stopped here because End ends
        ' the process at once, and Form1_FormClosed does not get to run.
        Form3.Close()
        Form4.Close()
        Form5.Close()
        Form6.Close()
        Form7.Close()
        Form8.Close()
        _continue = False : LeesDraad?.Join()

        End       'Programma afsluiten

    End Sub

    ''' <summary>
    ''' Acts only while wireless mode is on (Button129 disabled), and only for a controller whose
    ''' marker picture is visible; if both are visible, both blocks run. Each notch (Delta of 120 or
    ''' -120) moves the speed one step within 0 to 126. Any other Delta leaves the speed as it is
    ''' but still resends it. For example, 125 plus one notch gives 126; another notch keeps 126 and
    ''' sends "&lt;t 1 address 126 direction&gt;" again.
    ''' </summary>
    Private Sub Form1_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        Dim Snelheid As Integer
        '==========================='
        ' Draadloze Afstandsbediening '
        '=========================== '
        TweeKlik1 = 0 '
        TweeKlik2 = 0 '

        '====================  '
        ' Muiswiel snelheid +/- '
        '==================== '
        If Button129.Enabled = False Then '
            '
            ' Controller 1
            If PictureBox92.Visible = True Then '
                If TrackBar2.Enabled = True Then '
                    Snelheid = e.Delta '
                    If Snelheid = 120 Then '
                        If TrackBar2.Value < 126 Then
                            TrackBar2.Value += 1 '
                        End If '
                    ElseIf Snelheid = -120 Then '
                        If TrackBar2.Value > 0 Then '
                            TrackBar2.Value -= 1 '
                        End If '
                    End If '
                    ' The new speed is shown in the text box and meter and stored in column 0 of
                    ' the DataGridView5 row whose index is the decoder address. It is then sent as
                    ' "<t 1 address speed direction>".
                    TextBox12.Text = TrackBar2.Value '
                    Label300.Text = TrackBar2.Value '
                    StelMeterIn(Label300.Text) '
                    ' The row index is the decoder address itself, so the grid needs a row for
                    ' every address that can be chosen.
                    DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value '
                    SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & TrackBar2.Value & " " & Dir1 & ">") '
                End If '
            End If '
            '
            ' Controller 2
            If PictureBox89.Visible = True Then '
                ' Same steps for controller 2, using TrackBar13, NumericUpDown23 and Dir2.
                If TrackBar13.Enabled = True Then '
                    Snelheid = e.Delta '
                    If Snelheid = 120 Then '
                        If TrackBar13.Value < 126 Then
                            TrackBar13.Value += 1 '
                        End If '
                    ElseIf Snelheid = -120 Then '
                        If TrackBar13.Value > 0 Then '
                            TrackBar13.Value -= 1 '
                        End If '
                    End If '
                    TextBox4.Text = TrackBar13.Value '
                    Label300.Text = TrackBar13.Value '
                    StelMeterIn(Label300.Text) '
                    DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value '
                    SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & TrackBar13.Value & " " & Dir2 & ">") '
                End If '
            End If '
        End If '
        '=====================
        End Sub
    '================================= '

    Private Sub Form1_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        '======================
        ' Muisknoppen bedienen
        '====================
        If Label3.Visible = False Then '
            ' Clicks only count once Label3 is hidden (VerbindCentrale hides it after opening the
            ' port), while wireless mode is on and PictureBox37 is lime (Button129_Click sets
            ' that).
            If Button129.Enabled = False Then '
                If PictureBox37.BackColor = Color.Lime Then '
                    If e.Button = Windows.Forms.MouseButtons.Left Then

                        ' Controller selectie
                        If TweeKlik1 = 1 Then '
                            ' The first left click sets TweeKlik1 to 1, and the second selects
                            ' controller 1 and resets both counters. A right click in between
                            ' resets TweeKlik1, so left, right, left selects nothing.
                            TextBox38.Text = ComboBox6.Text '
                            ' Placeholder combo texts are replaced by the decoder address, so the
                            ' title always names the locomotive.
                            If ComboBox6.Text = "Selecteer tractiematerieel" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
                            If ComboBox6.Text = "- - -" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
                            PictureBox92.Visible = True : PictureBox89.Visible = False : PictureBox75.Visible = True : PictureBox97.Visible = False : TextBox39.Visible = True : TextBox40.Visible = False '
                            Label300.Text = TrackBar2.Value : StelMeterIn(Label300.Text) '
                            If Button27.BackColor = Color.RoyalBlue Then '
                                PictureBox95.Visible = True : PictureBox96.Visible = False '
                            Else '
                                PictureBox95.Visible = False : PictureBox96.Visible = True '
                            End If
                            TweeKlik1 = 0 : TweeKlik2 = 0 '
                        Else '
                            TweeKlik1 += 1 : TweeKlik2 = 0 '
                        End If '
                    End If '
                    If e.Button = Windows.Forms.MouseButtons.Right Then '
                        ' A second right click selects controller 2, but only while Button81 is
                        ' CadetBlue; otherwise TweeKlik2 stays 1 and the next right click tries
                        ' again.
                        If TweeKlik2 = 1 Then '
                            If Button81.BackColor = Color.CadetBlue Then '
                                TextBox38.Text = ComboBox7.Text '
                                If ComboBox7.Text = "Selecteer tractiematerieel" Then TextBox38.Text = "Decoder adres: " & NumericUpDown23.Value '
                                If ComboBox7.Text = "- - -" Then TextBox38.Text = "Decoder adres: " & NumericUpDown23.Value '
                                If ComboBox7.Text = "Adres in gebruik op controller 1" Then
                                    TextBox38.Text = ComboBox6.Text
                                    If ComboBox6.Text = "Selecteer tractiematerieel" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
                                    If ComboBox6.Text = "- - -" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
                                End If
                                ' When controller 2's address is already used by controller 1, the
                                ' title shows controller 1 and the handler returns without
                                ' switching and without resetting the counters.
                                If ComboBox7.Text = "Adres in gebruik op controller 1" Then Exit Sub
                                PictureBox92.Visible = False : PictureBox89.Visible = True : PictureBox75.Visible = False : PictureBox97.Visible = True : TextBox39.Visible = False : TextBox40.Visible = True '
                                Label300.Text = TrackBar13.Value : StelMeterIn(Label300.Text) '
                                If Button92.BackColor = Color.RoyalBlue Then '
                                    PictureBox95.Visible = True : PictureBox96.Visible = False '
                                Else '
                                    PictureBox95.Visible = False : PictureBox96.Visible = True '
                                End If '
                                TweeKlik1 = 0 : TweeKlik2 = 0 '
                            End If '
                        Else '
                            TweeKlik2 += 1 : TweeKlik1 = 0 '
                        End If '
                    End If
                    ' The middle button (wheel press) reverses the direction of whichever
                    ' controller's marker is visible.
                    If e.Button = Windows.Forms.MouseButtons.Middle Then
                        '
                        ' Rijrichting wissel
                        TweeKlik1 = 0 : TweeKlik2 = 0 '
                        ' A direction change always shows speed 0. The speed commands below send
                        ' 0 with the new direction.
                        Label300.Text = 0 : StelMeterIn(Label300.Text) '
                        '
                        ' Locomotief 2 = rijrichting "Reverse" '
                        If PictureBox89.Visible = True Then '
                            ' Toggles Dir2 and its buttons, then sends speed 0 with the new
                            ' direction and stores the direction in column 1 and speed 0 in column
                            ' 0. In double traction both trackbars and text boxes are zeroed as
                            ' well.
                            If Dir2 = 1 Then '
                                Button92.BackColor = Color.RoyalBlue : Button90.BackColor = Color.LightSteelBlue : PictureBox95.Visible = True : PictureBox96.Visible = False : Dir2 = 0 '
                                If DubbelTractie = 1 Then : TrackBar2.Value = 0 : TrackBar13.Value = 0 : TextBox12.Text = "0" : TextBox4.Text = "0" : End If '
                                DataGridView5.Rows(NumericUpDown23.Value).Cells(1).Value = Dir2 : SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & 0 & " " & Dir2 & ">") : TextBox4.Text = 0 : TrackBar13.Value = 0 : DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value '
                                '
            Else '
                                Button92.BackColor = Color.LightSteelBlue : Button90.BackColor = Color.RoyalBlue : PictureBox95.Visible = False : PictureBox96.Visible = True : Dir2 = 1 '
                                If DubbelTractie = 1 Then : TrackBar2.Value = 0 : TrackBar13.Value = 0 : TextBox12.Text = "0" : TextBox4.Text = "0" : End If '
                                DataGridView5.Rows(NumericUpDown23.Value).Cells(1).Value = Dir2 : SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & 0 & " " & Dir2 & ">") : TextBox4.Text = 0 : TrackBar13.Value = 0 : DataGridView5.Rows(NumericUpDown23.Value).Cells(0).Value = TrackBar13.Value '
                                '
            End If '
                        End If '
                        '
                        ' Locomotief 1 = rijrichting "Forward" '
                        If PictureBox92.Visible = True Then '
                            If PictureBox92.Visible = True Then ' = Locomotief↔
                                RemoteSnelheid = 0
                                ' In double traction the second locomotive also gets speed 0, and
                                ' Dir2 and its buttons are flipped so both locomotives turn
                                ' together.
                                If DubbelTractie = 1 Then : SerialPort1.Write("<t 1 " & NumericUpDown23.Value & " " & 0 & " " & Dir2 & ">") : If Dir2 = 0 Then : Dir2 = 1 : Button92.BackColor = Color.LightSteelBlue : Button90.BackColor = Color.RoyalBlue : Else : Dir2 = 0 : Button90.BackColor = Color.LightSteelBlue : Button92.BackColor = Color.RoyalBlue : End If : End If
                                ' Toggles Dir1 and sends speed 0 with the new direction, storing
                                ' both in the grid. In both branches Timer13 is then enabled.
                                If Dir1 = 1 Then
                                    Button27.BackColor = Color.RoyalBlue : Button28.BackColor = Color.LightSteelBlue : PictureBox95.Visible = True : PictureBox96.Visible = False : Dir1 = 0 : DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1 : SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & 0 & " " & Dir1 & ">") : TextBox12.Text = 0 : TrackBar2.Value = 0 : DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value : Timer13.Enabled = True
                                Else
                                    Button27.BackColor = Color.LightSteelBlue : Button28.BackColor = Color.RoyalBlue : PictureBox95.Visible = False : PictureBox96.Visible = True : Dir1 = 1 : DataGridView5.Rows(NumericUpDown2.Value).Cells(1).Value = Dir1 : SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " " & 0 & " " & Dir1 & ">") : TextBox12.Text = 0 : TrackBar2.Value = 0 : DataGridView5.Rows(NumericUpDown2.Value).Cells(0).Value = TrackBar2.Value : Timer13.Enabled = True
                                End If
                            End If
                        End If
                        '
                        '= = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = '
                    Else '
                        '
                        ' Bediening functie knoppen
                        If e.Button = Windows.Forms.MouseButtons.XButton2 Then ' Tweede muisknop zijkant
                            ' The rear side button toggles F0 of the active controller. C1F0 and
                            ' C2F0 hold 0 or 1, which is sent as "<F address 0 state>" and stored
                            ' in column 2. This runs only for buttons other than the middle one.
                            If PictureBox92.Visible = True Then ' F0 On/Off Locomotief 1
                                If C1F0 = 1 Then : Button29.BackColor = Color.LightSteelBlue : C1F0 = 0 : Else : Button29.BackColor = Color.RoyalBlue : C1F0 = 1 : End If : SerialPort1.Write("<F " & NumericUpDown2.Value & " 0 " & C1F0 & ">") : DataGridView5.Rows(NumericUpDown2.Value).Cells(2).Value = C1F0 '
                            Else : If C2F0 = 1 Then : Button91.BackColor = Color.LightSteelBlue : C2F0 = 0 : Else : Button91.BackColor = Color.RoyalBlue : C2F0 = 1 : End If : SerialPort1.Write("<F " & NumericUpDown23.Value & " 0 " & C2F0 & ">") : DataGridView5.Rows(NumericUpDown23.Value).Cells(2).Value = C2F0
                                '
                            End If
                        End If '
                        '
                        If e.Button = Windows.Forms.MouseButtons.XButton1 Then ' Eerste muisknop zijkant
                            ' The front side button does the same for F1, using C1F1 and C2F1 and
                            ' storing the state in column 3.
                            If PictureBox92.Visible = True Then ' F1 On/Off Locomotief 1
                                If C1F1 = 1 Then : Button34.BackColor = Color.LightSteelBlue : C1F1 = 0 : Else : Button34.BackColor = Color.RoyalBlue : C1F1 = 1 : End If : SerialPort1.Write("<F " & NumericUpDown2.Value & " 1 " & C1F1 & ">") : DataGridView5.Rows(NumericUpDown2.Value).Cells(3).Value = C1F1 '
                            Else : If C2F1 = 1 Then : Button85.BackColor = Color.LightSteelBlue : C2F1 = 0 : Else : Button85.BackColor = Color.RoyalBlue : C2F1 = 1 : End If : SerialPort1.Write("<F " & NumericUpDown23.Value & " 1 " & C2F1 & ">") : DataGridView5.Rows(NumericUpDown23.Value).Cells(3).Value = C2F1
                                '
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns on wireless-mouse control unless Panel13 is showing. It selects controller 1 and sends
    ''' the join and the three Z commands. Disabling Button129 is the "mode on" test the wheel and
    ''' click handlers use. It also colours PictureBox37 lime, stores the cursor position and starts
    ''' Timer16.
    ''' </summary>
    Private Sub Button129_Click(sender As Object, e As EventArgs) Handles Button129.Click

        If Panel13.Visible = False Then

            ' The enlarged controller view appears only when GrootWeergave is 1.
            If GrootWeergave = 1 Then Panel11.Visible = True
            Label234.Visible = True

            '############################# '
            ' Draadloze Afstandsbediening '
            TweeKlik1 = 0 : TweeKlik2 = 0 '
            PictureBox75.Visible = True : PictureBox97.Visible = False : TextBox39.Visible = True : TextBox40.Visible = False '
            Label300.Text = TrackBar2.Value : StelMeterIn(Label300.Text) '
            TextBox38.Text = ComboBox6.Text '
            If ComboBox6.Text = "Selecteer tractiematerieel" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
            If ComboBox6.Text = "- - -" Then TextBox38.Text = "Decoder adres: " & NumericUpDown2.Value '
            If Button27.BackColor = Color.RoyalBlue Then '
                PictureBox95.Visible = True : PictureBox96.Visible = False '
            Else : PictureBox95.Visible = False : PictureBox96.Visible = True '
            End If '
            '##
            Me.Cursor = Cursors.No : Button129.Enabled = False : Button129.BackColor = Color.LimeGreen : PictureBox92.Visible = True : SerialPort1.Write("<1 JOIN>") : SerialPort1.Write("<Z 0 28 0>") : SerialPort1.Write("<Z 0 29 1>") : SerialPort1.Write("<Z 0 36 1>") : PictureBox37.BackColor = Color.Lime : PictureBox38.BackColor = Color.Gray : MuisvastX = System.Windows.Forms.Control.MousePosition.X : MuisvastY = System.Windows.Forms.Control.MousePosition.Y : Timer16.Enabled = True : End If
        '##
        '############################# '

    End Sub

    Private Sub Timer16_Tick(sender As Object, e As EventArgs) Handles Timer16.Tick
        '###################################### '
        ' Muis vast op vaste plaats (Gecentreerd)
        'Nodig voor Draadloze Afstandsbediening '
        Dim MuisPositie As New Point(MuisvastX, MuisvastY)
        ' Each tick puts the cursor back on the stored screen point, so the pointer stays put
        ' while the wheel and buttons are used. This continues until Timer16 is disabled.
        System.Windows.Forms.Cursor.Position = MuisPositie
    End Sub

    Private Sub PictureBox88_Click(sender As Object, e As EventArgs) Handles PictureBox88.Click
        ' Help text only; it describes the mouse mapping implemented in the handlers above.
        MessageBox.Show("Afstandsbediening met draadloze muis:" & vbNewLine & vbNewLine & _
        "Draadloos besturen is niet mogelijk tijdens pendelautomatisering." & vbNewLine & vbNewLine & _
        "Tijdens draadloos besturen staat de muiscursor vast." & vbNewLine & vbNewLine & _
        "Toetsenbord Esc = Draadloos besturen uitschakelen." & vbNewLine & vbNewLine & _
        "Tijdens het activeren van draadloos besturen wordt vergroot de controller informatie weergegeven. Aan- en uitzetten van de vergote weergave gebeurt via Menu > Settings > 'Controller vergote weergave'." & vbNewLine & vbNewLine & _
        "❶ Muiswiel: Draaien = Snelheid / Indrukken = Wisselen rijrichting." & vbNewLine & _
        "❷ Muisknop 2x links = Selecteer controller 1." & vbNewLine & _
        "❸ Muisknop 2x rechts = Selecteer controller 2." & vbNewLine & _
        "❹ Muisknop zijkant ↑ = Loc functie F0." & vbNewLine & _
        "❺ Muisknop zijkant ↓ = Loc functie F1." & vbNewLine & vbNewLine & _
        "Let op!" & vbNewLine & _
        "Tussen 2x klikken links of rechts voor controller wissel een halve seconden tijd laten (Of 3x snel klikken), vanwege ongewenste controller wissel tijdens bediening van de snelheid met het muiswiel.", "BelreVel")
    End Sub

End Class
