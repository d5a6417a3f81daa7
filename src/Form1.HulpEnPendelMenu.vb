' Provides the help and information menu items, the on/off toggle that is saved to
' instellingen.txt, a power-supply alarm timer and the handler that opens and resets the shuttle
' automation panel. Everything goes through shared form state: SerialPort1 carries short command
' strings to the connected central unit, DataGridView4 holds the settings rows written to disk,
' and DataGridView3 and DataGridView6 supply the signal names and saved shuttle settings. Opening
' the shuttle panel runs a fixed order of steps. It stops and resets the other automations, then
' repowers the track, then reloads the saved settings, then derives the four signal decoder
' addresses from those settings.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports System.Diagnostics.Process
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves two menu items through its Handles clause. The dialog reads the live port
    ''' name and the CentraleSoftware and SerieNummer fields, so it shows whatever those held when
    ''' it was clicked. The licence line is built from the same two fields, for example serial 123
    ''' and software 2.1 give "CS-123-2.1".
    ''' </summary>
    Private Sub AansluitenCentraleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GegevensCentraleToolStripMenuItem.Click, AansluitenCentraleToolStripMenuItem.Click

        MessageBox.Show("Gegevens verbonden centrale:" & vbCrLf & vbCrLf & "Verbonden USB poort: " & SerialPort1.PortName & vbCrLf & vbCrLf & "Digitaal protocol: DCC28 / DC128" & vbCrLf & "Ingangsspanning: 18V" & vbCrLf & "Max. uitgangstroom: 2A" & vbCrLf & "Centrale software: V" & CentraleSoftware & vbCrLf & "Centrale S/N: " & SerieNummer & vbCrLf & vbCrLf & vbCrLf & "Verkregen licentie: CS-" & SerieNummer & "-" & CentraleSoftware, "BelreVel")
    End Sub

    Private Sub AansluitenKeerlusToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AansluitenKeerlusToolStripMenuItem1.Click
        ' Opens the form through its default instance, so repeated clicks reuse the same Form6
        ' window.
        Form6.Show()
    End Sub

    Private Sub SpoorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpoorToolStripMenuItem.Click
        MessageBox.Show("Aansluiten pendelautomaat 1 spoor:" & vbCrLf & vbCrLf & "❶ Sluit het pendelspoor aan op de MAIN uitgang van de centrale. De pendel rijdt de loc van controller 1 heen en terug over hetzelfde spoor." & vbCrLf & "❷ Sluit de seindecoder van sein 1 en sein 3 aan op het eerste decodernummer en die van sein 2 en sein 4 op het tweede decodernummer. Sein 1 en 2 worden gezet bij vertrek, sein 3 en 4 bij het keren." & vbCrLf & "❸ Relais 1 (uitgang 44) en relais 2 (uitgang 45) van de centrale schakelen bij vertrek en bij het keren zoals aangevinkt, bijvoorbeeld voor een onderbreking in het spoor." & vbCrLf & "❹ De blokken werken op tijd, er zijn geen terugmelders nodig." & vbCrLf & vbCrLf & "Kies op het scherm van de pendelautomaat '1 Spoor'.", "BelreVel")
    End Sub

    Private Sub SporenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SporenToolStripMenuItem.Click
        MessageBox.Show("Aansluiten pendelautomaat 2 sporen:" & vbCrLf & vbCrLf & "❶ Sluit beide sporen aan op de MAIN uitgang van de centrale. De pendel rijdt de loc van controller 1 heen over het ene spoor en terug over het andere spoor." & vbCrLf & "❷ Sluit de seindecoder van sein 1 en sein 3 aan op het eerste decodernummer en die van sein 2 en sein 4 op het tweede decodernummer. Sein 1 en 2 worden gezet bij vertrek, sein 3 en 4 bij het keren." & vbCrLf & "❸ Relais 1 (uitgang 44) en relais 2 (uitgang 45) van de centrale schakelen bij vertrek en bij het keren zoals aangevinkt, bijvoorbeeld voor de wissels of een onderbreking tussen de sporen." & vbCrLf & "❹ De blokken werken op tijd, er zijn geen terugmelders nodig." & vbCrLf & vbCrLf & "Kies op het scherm van de pendelautomaat '2 Sporen'. Zie ook Hulp > Aansluiten keerlus.", "BelreVel")
    End Sub

    Private Sub OverRailEssentialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverRailEssentialToolStripMenuItem.Click
        MessageBox.Show(My.Application.Info.Title & vbCrLf & "Versie " & My.Application.Info.Version.ToString & vbCrLf & vbCrLf & "Besturing van de modelbaan via de centrale.", "BelreVel")
    End Sub


    ''' <summary>
    ''' The "●" marker moves to the chosen item so the menu shows the current setting. Row 3, column
    ''' 0 of DataGridView4 holds this setting, and the whole grid is then written back so the choice
    ''' survives a restart.
    ''' </summary>
    Private Sub AanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AanToolStripMenuItem.Click

        AanToolStripMenuItem.Text = "Aan ●"
        UitToolStripMenuItem.Text = "Uit"

        GrootWeergave = 1
        DataGridView4.Rows(3).Cells(0).Value = GrootWeergave

        ' DeleteFile runs only when the file exists. The path is relative to the current working
        ' directory.
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")
        Dim file As StreamWriter
        Dim newfile As StreamWriter
        ' The file was just deleted, so this call creates an empty file. The writer is closed
        ' straight away, because the StreamWriter below opens the same path and would fail while
        ' it is still held open.
        newfile = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        newfile.Close()
        file = New StreamWriter("instellingen.txt", True)
        ' The loop stops one row short of the grid's last row. Each written line has cells 0 to 10
        ' joined with a trailing ";", so values a through k give "a;b;c;d;e;f;g;h;i;j;k;". A cell
        ' holding Nothing adds only ";".
        For i = 0 To DataGridView4.Rows.Count() - 2
            Dim regel As String = ""
            For b = 0 To 10
                regel = regel & DataGridView4.Rows(i).Cells(b).Value & ";"
            Next
            file.WriteLine(regel)
        Next
        ' The writer is closed explicitly so the data is flushed to disk.
        file.Close()
    End Sub


    ''' <summary>
    ''' Mirror of the Aan handler: it stores 0 in the same grid cell and rewrites instellingen.txt
    ''' in the same 11-column format.
    ''' </summary>
    Private Sub UitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UitToolStripMenuItem.Click

        AanToolStripMenuItem.Text = "Aan"
        UitToolStripMenuItem.Text = "Uit ●"

        GrootWeergave = 0
        DataGridView4.Rows(3).Cells(0).Value = GrootWeergave

        ' Same rule as in the Aan handler: an existing instellingen.txt is deleted first.
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")
        Dim file As StreamWriter
        Dim newfile As StreamWriter
        ' Creates the file and closes it before the append-mode StreamWriter opens the same path,
        ' as in the Aan handler.
        newfile = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        newfile.Close()
        file = New StreamWriter("instellingen.txt", True)
        For i = 0 To DataGridView4.Rows.Count() - 2
            Dim regel As String = ""
            For b = 0 To 10
                regel = regel & DataGridView4.Rows(i).Cells(b).Value & ";"
            Next
            file.WriteLine(regel)
        Next
        file.Close()
    End Sub


    ''' <summary>
    ''' This block runs only when Button40, Button20, Button21 and Button38 are all enabled. When
    ''' any one is disabled, NetvoedingTeller is neither checked nor reset, and it keeps whatever
    ''' value it holds.
    ''' </summary>
    Private Sub Timer18_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer18.Tick

        If Button40.Enabled = True Then
            If Button20.Enabled = True Then
                If Button21.Enabled = True Then
                    If Button38.Enabled = True Then

                        ' The counter is reset on every tick that passes the four checks. The
                        ' alarm therefore fires only when the counter has reached 2 or more since
                        ' the previous such tick. A value of 1 is simply cleared.
                        If NetvoedingTeller > 1 Then
                            Button139.Visible = True
                            PictureBox126.Visible = True
                            PictureBox127.Visible = True
                            ' These are the same four writes the shuttle panel sends when it
                            ' resets. The gray and tomato colours of PictureBox37 and PictureBox38
                            ' mirror this state on screen.
                            SerialPort1.Write("<0>")
                            SerialPort1.Write("<Z 0 28 1>")
                            SerialPort1.Write("<Z 0 29 0>")
                            SerialPort1.Write("<Z 0 36 0>")
                            PictureBox37.BackColor = Color.Gray
                            PictureBox38.BackColor = Color.Tomato
                            ' Zoemer is set to 4 and Timer3 and Timer4 are started, and the
                            ' shuttle controls are unlocked the same way as when the panel is
                            ' reset.
                            Zoemer = 4
                            Timer3.Enabled = True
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
                            ' Resends the controller 1 command with the current address and
                            ' direction. For example, NumericUpDown2 = 3 and Dir1 = 1 give "<t 1 3
                            ' 0 1>", with 0 in the speed slot.
                            SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")

                        End If
                        NetvoedingTeller = 0
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hiding these three controls is the only effect, because the counter is already cleared by
    ''' Timer18.
    ''' </summary>
    Private Sub Button139_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button139.Click
        ' Acknowledges the power-supply alarm that Timer18 shows.
        Button139.Visible = False
        PictureBox126.Visible = False
        PictureBox127.Visible = False
    End Sub


    Private Sub PendelAutomaatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendelAutomaatToolStripMenuItem.Click

        If TextBox12.Text = 0 Then
            Button134.BackColor = Color.LimeGreen
        End If
        ' Only Panel13 is left visible, so the shuttle screen replaces whatever panel was showing.
        Panel13.Visible = True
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
        ' This string is written before any other reset step on this path.
        SerialPort1.Write("<!>")
        TrackBar2.Value = 0
        TextBox12.Text = 0
        TrackBar13.Value = 0
        TextBox4.Text = 0
        ' Clears column 0 of DataGridView5 for rows 0 through 10000. The grid must therefore have
        ' at least 10001 rows, or the indexer throws.
        For i = 0 To 10000
            DataGridView5.Rows(i).Cells(0).Value = 0
        Next
        SerialPort1.Write("<0>")
        SerialPort1.Write("<Z 0 28 1>")
        SerialPort1.Write("<Z 0 29 0>")
        SerialPort1.Write("<Z 0 36 0>")
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        ' The rest of this block restores the other automations to their idle state. It re-enables
        ' their buttons, stops their timers, fills their progress bars and clears highlighted
        ' inputs to white.
        Button81.Enabled = True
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
        ' Same command format as in Timer18, for example "<t 1 3 0 1>" for address 3 and direction
        ' 1.
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">")

        ProgressBar6.Value = 100
        TimerTeller11 = 0
        Timer11.Enabled = False
        Button3.BackColor = Color.LightSteelBlue
        If Panel13.Visible = True Then
            TrackBar2.Value = 0
            TextBox12.Text = 0
        End If

        Button81.Enabled = False

        SerialPort1.Write("<1 JOIN>")
        SerialPort1.Write("<Z 0 28 0>")
        SerialPort1.Write("<Z 0 29 1>")
        SerialPort1.Write("<Z 0 36 1>")
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' The locomotive name is shown unless the combo still holds one of its two placeholder
        ' texts. In that case the numeric address is shown instead, for example "Decoder adres:
        ' 3".
        TextBox46.Text = ComboBox6.Text
        If ComboBox6.Text = "Selecteer tractiematerieel" Then
            TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value
        End If
        If ComboBox6.Text = "- - -" Then
            TextBox46.Text = "Decoder adres: " & NumericUpDown2.Value
        End If

        ' The combos are cleared first, so opening the panel again does not pile up duplicate
        ' entries.
        ComboBox19.Items.Clear()
        ComboBox20.Items.Clear()
        ComboBox22.Items.Clear()
        ComboBox21.Items.Clear()

        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox19.Items.Add(DataGridView3.Rows(0).Cells(7).Value)

        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox20.Items.Add(DataGridView3.Rows(0).Cells(7).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox21.Items.Add(DataGridView3.Rows(0).Cells(7).Value)

        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox22.Items.Add(DataGridView3.Rows(0).Cells(7).Value)


        ' Row 0 of DataGridView6 holds the saved shuttle settings. Columns 0 to 8 feed the block
        ' values and columns 9 and 10 the decoder numbers. Columns 11 to 14 hold the combo
        ' indexes, 15 to 18 and 23 the checkboxes, 19 to 22 the signal values and 24 the mode
        ' text. A value outside a NumericUpDown's Minimum to Maximum range throws on assignment.
        NumericUpDown31.Value = DataGridView6.Rows(0).Cells(0).Value
        NumericUpDown30.Value = DataGridView6.Rows(0).Cells(1).Value
        NumericUpDown36.Value = DataGridView6.Rows(0).Cells(2).Value
        NumericUpDown33.Value = DataGridView6.Rows(0).Cells(3).Value
        NumericUpDown32.Value = DataGridView6.Rows(0).Cells(4).Value
        NumericUpDown34.Value = DataGridView6.Rows(0).Cells(5).Value
        NumericUpDown27.Value = DataGridView6.Rows(0).Cells(6).Value
        NumericUpDown26.Value = DataGridView6.Rows(0).Cells(7).Value
        NumericUpDown28.Value = DataGridView6.Rows(0).Cells(8).Value
        TextBox41.Text = DataGridView6.Rows(0).Cells(9).Value
        ' Signal 3 reuses the decoder number of signal 1, and signal 4 reuses that of signal 2.
        TextBox44.Text = TextBox41.Text
        TextBox42.Text = DataGridView6.Rows(0).Cells(10).Value
        TextBox43.Text = TextBox42.Text
        ComboBox19.SelectedIndex = DataGridView6.Rows(0).Cells(11).Value
        ComboBox20.SelectedIndex = DataGridView6.Rows(0).Cells(12).Value
        ComboBox22.SelectedIndex = DataGridView6.Rows(0).Cells(13).Value
        ComboBox21.SelectedIndex = DataGridView6.Rows(0).Cells(14).Value
        CheckBox14.Checked = DataGridView6.Rows(0).Cells(15).Value
        CheckBox13.Checked = DataGridView6.Rows(0).Cells(16).Value
        CheckBox16.Checked = DataGridView6.Rows(0).Cells(17).Value
        CheckBox15.Checked = DataGridView6.Rows(0).Cells(18).Value
        SeinPendel1 = DataGridView6.Rows(0).Cells(19).Value
        SeinPendel2 = DataGridView6.Rows(0).Cells(20).Value

        SeinPendel3 = DataGridView6.Rows(0).Cells(21).Value
        SeinPendel4 = DataGridView6.Rows(0).Cells(22).Value

        CheckBox17.Checked = DataGridView6.Rows(0).Cells(23).Value

        Button135.Text = DataGridView6.Rows(0).Cells(24).Value
        Button140.BackColor = Color.White

        ' SeinPendel1 becomes 1 to 8 from the combo index. Each decoder number covers four
        ' consecutive addresses starting at (decoder − 1) × 4 + 1. Odd choices add (n − 1) / 2 and
        ' set the flag to 0, while even choices add the same offset and set the flag to 1. For
        ' example, decoder 3 and index 5 give choice 6, base 9, address 11 and flag 1.
        SeinPendel1 = ComboBox19.SelectedIndex
        SeinPendel1 = SeinPendel1 + 1
        Sein1PendelAdres = (TextBox41.Text - 1) * 4 + 1
        ' With no selection the index is −1, so SeinPendel1 is 0. No case then matches, the
        ' address stays at the base and the flag keeps its previous value.
        Select Case SeinPendel1
            Case 1
                Sein1PendelAdres = Sein1PendelAdres + 0
                SelectPendel1Groen1Rood0 = 0
            Case 2
                Sein1PendelAdres = Sein1PendelAdres + 0
                SelectPendel1Groen1Rood0 = 1
            Case 3
                Sein1PendelAdres = Sein1PendelAdres + 1
                SelectPendel1Groen1Rood0 = 0
            Case 4
                Sein1PendelAdres = Sein1PendelAdres + 1
                SelectPendel1Groen1Rood0 = 1
            Case 5
                Sein1PendelAdres = Sein1PendelAdres + 2
                SelectPendel1Groen1Rood0 = 0
            Case 6
                Sein1PendelAdres = Sein1PendelAdres + 2
                SelectPendel1Groen1Rood0 = 1
            Case 7
                Sein1PendelAdres = Sein1PendelAdres + 3
                SelectPendel1Groen1Rood0 = 0
            Case 8
                Sein1PendelAdres = Sein1PendelAdres + 3
                SelectPendel1Groen1Rood0 = 1
        End Select

        SeinPendel2 = ComboBox20.SelectedIndex
        SeinPendel2 = SeinPendel2 + 1
        ' Same derivation for signal 2. TextBox42 must hold a number, or the subtraction throws.
        ' For example, decoder 1 and index 0 give address 1 and flag 0.
        Sein2PendelAdres = (TextBox42.Text - 1) * 4 + 1
        Select Case SeinPendel2
            Case 1
                Sein2PendelAdres = Sein2PendelAdres + 0
                SelectPendel2Groen1Rood0 = 0
            Case 2
                Sein2PendelAdres = Sein2PendelAdres + 0
                SelectPendel2Groen1Rood0 = 1
            Case 3
                Sein2PendelAdres = Sein2PendelAdres + 1
                SelectPendel2Groen1Rood0 = 0
            Case 4
                Sein2PendelAdres = Sein2PendelAdres + 1
                SelectPendel2Groen1Rood0 = 1
            Case 5
                Sein2PendelAdres = Sein2PendelAdres + 2
                SelectPendel2Groen1Rood0 = 0
            Case 6
                Sein2PendelAdres = Sein2PendelAdres + 2
                SelectPendel2Groen1Rood0 = 1
            Case 7
                Sein2PendelAdres = Sein2PendelAdres + 3
                SelectPendel2Groen1Rood0 = 0
            Case 8
                Sein2PendelAdres = Sein2PendelAdres + 3
                SelectPendel2Groen1Rood0 = 1
        End Select


        SeinPendel3 = ComboBox22.SelectedIndex
        SeinPendel3 = SeinPendel3 + 1
        Sein3PendelAdres = (TextBox44.Text - 1) * 4 + 1
        Select Case SeinPendel3
            Case 1
                Sein3PendelAdres = Sein3PendelAdres + 0
                SelectPendel3Groen1Rood0 = 0
            Case 2
                Sein3PendelAdres = Sein3PendelAdres + 0
                SelectPendel3Groen1Rood0 = 1
            Case 3
                Sein3PendelAdres = Sein3PendelAdres + 1
                SelectPendel3Groen1Rood0 = 0
            Case 4
                Sein3PendelAdres = Sein3PendelAdres + 1
                SelectPendel3Groen1Rood0 = 1
            Case 5
                Sein3PendelAdres = Sein3PendelAdres + 2
                SelectPendel3Groen1Rood0 = 0
            Case 6
                Sein3PendelAdres = Sein3PendelAdres + 2
                SelectPendel3Groen1Rood0 = 1
            Case 7
                Sein3PendelAdres = Sein3PendelAdres + 3
                SelectPendel3Groen1Rood0 = 0
            Case 8
                Sein3PendelAdres = Sein3PendelAdres + 3
                SelectPendel3Groen1Rood0 = 1
        End Select

        SeinPendel4 = ComboBox21.SelectedIndex
        SeinPendel4 = SeinPendel4 + 1
        ' Same derivation for signal 4, using TextBox43, which was copied from signal 2's decoder
        ' number. For example, decoder 2 and index 7 give base 5, address 8 and flag 1.
        Sein4PendelAdres = (TextBox43.Text - 1) * 4 + 1
        Select Case SeinPendel4
            Case 1
                Sein4PendelAdres = Sein4PendelAdres + 0
                SelectPendel4Groen1Rood0 = 0
            Case 2
                Sein4PendelAdres = Sein4PendelAdres + 0
                SelectPendel4Groen1Rood0 = 1
            Case 3
                Sein4PendelAdres = Sein4PendelAdres + 1
                SelectPendel4Groen1Rood0 = 0
            Case 4
                Sein4PendelAdres = Sein4PendelAdres + 1
                SelectPendel4Groen1Rood0 = 1
            Case 5
                Sein4PendelAdres = Sein4PendelAdres + 2
                SelectPendel4Groen1Rood0 = 0
            Case 6
                Sein4PendelAdres = Sein4PendelAdres + 2
                SelectPendel4Groen1Rood0 = 1
            Case 7
                Sein4PendelAdres = Sein4PendelAdres + 3
                SelectPendel4Groen1Rood0 = 0
            Case 8
                Sein4PendelAdres = Sein4PendelAdres + 3
                SelectPendel4Groen1Rood0 = 1
        End Select


        ' The mode text comes from column 24 of the saved row. Only the exact text "2 Sporen"
        ' shows the two-track picture and label, and any other text falls back to the one-track
        ' view.
        If Button135.Text = "2 Sporen" Then
            PictureBox125.Visible = True
            PictureBox108.Visible = False
            Label235.Visible = False
            Label237.Visible = True
        Else
            PictureBox125.Visible = False
            PictureBox108.Visible = True
            Label235.Visible = True
            Label237.Visible = False
        End If


    End Sub

    Private Sub PictureBox116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox116.Click
        ' The dialog text is fixed and reads no form state.
        MessageBox.Show("Pendelautomaat starten en stoppen:" & vbCrLf & vbCrLf & "❶ Start kan alleen als de snelheid van controller 1 op 0 staat. Tijdens de pendel zijn de loc keuze, de snelheidsregelaar en de blok instellingen vergrendeld." & vbCrLf & "❷ Stop (lichtrood) beëindigt de pendel en stopt de loc; daarna kan opnieuw worden gestart." & vbCrLf & "❸ Noodstop of de spatiebalk: alle treinen stoppen direct en de pendel stopt." & vbCrLf & vbCrLf & "Dubbeltractie en draadloos besturen zijn niet mogelijk tijdens pendelautomatisering.", "BelreVel")
    End Sub

    Private Sub PictureBox124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox124.Click
        ' The dialog text is fixed, and the descriptions of blocks, signals and relays it gives
        ' are not checked against the panel.
        MessageBox.Show("Instellingen pendelautomaat:" & vbCrLf & vbCrLf & "❶ Blok 1: de wachttijd in seconden voor vertrek." & vbCrLf & "❷ Blok 2-3, 6, 7 en 10: de snelheden (1 t/m 126) voor optrekken, rijden, remmen en aankomst; blok 4, 5, 9 en 11: hoeveel seconden elke snelheid duurt." & vbCrLf & "❸ Daarna stopt en keert de loc en worden de seinen en relais van de volgende rit gezet: sein 1 en 2 voor de heenweg, sein 3 en 4 voor de terugweg." & vbCrLf & "❹ Sein 3 gebruikt het decodernummer van sein 1, sein 4 dat van sein 2. Relais 1 is uitgang 44 en relais 2 uitgang 45 van de centrale." & vbCrLf & vbCrLf & "Een gele opslaan knop betekent dat de wijzigingen nog niet zijn opgeslagen.", "BelreVel")
    End Sub

    Private Sub ComboBox18_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        '*** Disable keys from ComboBox18.
        e.Handled = True
        ' Setting SuppressKeyPress as well as Handled also stops the KeyPress step, so neither
        ' typed text nor arrow keys can change the entry.
        e.SuppressKeyPress = True

    End Sub

    Private Sub ComboBox19_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox19.KeyDown

        '*** Disable keys from ComboBox19.
        e.Handled = True
        ' Blocking keys means the signal choice can only change through the drop-down list. That
        ' list feeds the SelectedIndex used when the signal addresses are derived.
        e.SuppressKeyPress = True

    End Sub

    Private Sub ComboBox20_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox20.KeyDown

        '*** Disable keys from ComboBox20.
        e.Handled = True
        ' As with ComboBox19, only a drop-down pick changes the value here. This keeps the index
        ' within the eight loaded entries.
        e.SuppressKeyPress = True

    End Sub


End Class
