' Handles the settings and the work-post panel of the form, which drives a layout by writing
' bracketed text commands to SerialPort1. Settings are kept in semicolon-separated text files that
' mirror grids. instellingen.txt holds the help flag, ATB Vrij, the protocol and the large view
' setting in the first cell of rows 0 to 3 of DataGridView4. aspecten.txt holds eight aspect names
' in row 0 of DataGridView3, and rijwegen.txt holds the routes for DataGridView2. Timer12 and
' Timer15 load two of these files into their grids, and each settings handler changes one cell and
' then rewrites the whole file. Opening the work post resets the panel's controls and relays and
' fills ComboBox16 and ComboBox17 from those grids, which Button9 then uses to build accessory
' commands.
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the eight aspect names typed in TextBox52 to TextBox59 into cells 0 to 7 of row 0,
    ''' then writes every grid row except the last one to aspecten.txt, one line per row.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Button5.BackColor = Color.White
        DataGridView3.Rows(0).Cells(0).Value = TextBox52.Text
        DataGridView3.Rows(0).Cells(1).Value = TextBox53.Text
        DataGridView3.Rows(0).Cells(2).Value = TextBox54.Text
        DataGridView3.Rows(0).Cells(3).Value = TextBox55.Text
        DataGridView3.Rows(0).Cells(4).Value = TextBox56.Text
        DataGridView3.Rows(0).Cells(5).Value = TextBox57.Text
        DataGridView3.Rows(0).Cells(6).Value = TextBox58.Text
        DataGridView3.Rows(0).Cells(7).Value = TextBox59.Text

        ' An existing aspecten.txt is deleted. The empty writer that follows recreates it before the
        ' appending writer opens it.
        If My.Computer.FileSystem.FileExists("aspecten.txt") Then My.Computer.FileSystem.DeleteFile("aspecten.txt")
        ' The writer is opened in append mode and closed again at once, so it only leaves an empty
        ' file behind.
        Dim newfile As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("aspecten.txt", True)
        newfile.Close()
        ' Opening in append mode on the freshly emptied file means the loop below writes the file
        ' from its start.
        Dim file As New System.IO.StreamWriter("aspecten.txt", True)

        ' This is the number of rows the loop below writes, because the loop stops before the
        ' grid's last row.
        Label2.Text = DataGridView3.Rows.Count - 1

        ' n runs to Count - 2, so a grid with 3 rows writes rows 0 and 1.
        For n = 0 To DataGridView3.Rows.Count - 2
            Dim regel As String = ""
              ' Eleven cells are written, each followed by ";". A row holding only "1" in cell 0
              ' becomes "1;;;;;;;;;;;". Splitting that line on ";" gives 12 parts, which matches
              ' the 12 columns that Timer12 sets before adding rows.
              For c = 0 To 10
                regel = regel & DataGridView3.Rows(n).Cells(c).Value & ";"
             Next
            file.WriteLine(regel)
        Next n


        file.Close()

    End Sub

    ''' <summary>
    ''' Hides the panel that holds the aspect name fields.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Panel10.Visible = False
    End Sub

    ''' <summary>
    ''' This is bound to PictureBox102's click, one of the help icons that the help menu shows or
    ''' hides. It explains the eight aspect names that ComboBox16 later offers.
    ''' </summary>
    Private Sub PictureBox69_Click(sender As Object, e As EventArgs) Handles PictureBox102.Click
        MessageBox.Show("Vul de aspect namen in van de seinbeelden die worden weergegeven voor het beheren van de rijwegen. Klik op de knop 'Standaard' voor de aspect namen terug te zetten van NSParts decoders / Nederlandse seinbeelden." & vbNewLine & vbNewLine & "Omschrijvingen van de standaard aspect namen (Seinbeelden):" & vbNewLine & vbNewLine & "1 Rood: (Rood/Wv=A) = Dwergsein: Rood / Hoofdsein: Rood " & vbNewLine & "WUBO sein voorzijde: Lichten aan." & vbNewLine & vbNewLine & "1 Groen: (Groen/Wv=K) = Dwergsein: Groen / hoofdsein: Groen," & vbNewLine & "WUBO sein voorzijde: Lichten knipperen om en om." & vbNewLine & vbNewLine & "2 Rood: (Ge+C./Wa=A) Hoofdsein: Geel met cijfer," & vbNewLine & "WUBO sein achterzijde: Lichten aan." & vbNewLine & vbNewLine & "2 Groen: (Geel/Wa=K) Hoofdsein: Geel / Dwergsein: Geel," & vbNewLine & "WUBO sein achterzijde: Lichten knipperen om en om." & vbNewLine & vbNewLine & "3 Rood: (Gr.K+Cijfer) Hoofdsein: Groen-knipper met cijfer." & vbNewLine & vbNewLine & "3 Groen: (Ge+Cijfer.K) Hoofdsein: Geel met knipperend cijfer." & vbNewLine & vbNewLine & "4 Rood: (Gr.K/V-Uit) Hoofdsein: Groen-knipper of vertreksein: Uit. (Afhankelijk van decoder instelling.) / Dwergsein: Groen-knipper." & vbNewLine & vbNewLine & "4 Groen: (Ge.K/V-Aan) Hoofdsein: Geel-knipper of vertreksein: Aan. (Afhankelijk van decoder instelling.) / Dwergsein: Geel knipper." & vbNewLine & vbNewLine, "Rail Esseintials NL")

    End Sub

    ''' <summary>
    ''' Turns the help icons on. The same eighteen picture boxes are switched in
    ''' UitschaklenToolStripMenuItem_Click and in Timer12, so a new help icon has to be added in all
    ''' three places.
    ''' </summary>
    Private Sub InschakelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InschakelToolStripMenuItem.Click
        PictureBox101.Visible = True
        PictureBox102.Visible = True
        PictureBox71.Visible = True
        PictureBox72.Visible = True
        PictureBox70.Visible = True
        PictureBox74.Visible = True
        PictureBox76.Visible = True
        PictureBox81.Visible = True
        PictureBox82.Visible = True
        PictureBox83.Visible = True
        PictureBox85.Visible = True
        PictureBox87.Visible = True
        PictureBox88.Visible = True
        PictureBox116.Visible = True
        PictureBox124.Visible = True
        PictureBox128.Visible = True
        PictureBox26.Visible = True
        PictureBox64.Visible = True
        ' Help goes into row 0, cell 0, which is where Timer12 reads it back at startup.
        Help = 1

        DataGridView4.Rows(0).Cells(0).Value = Help

        ' Rewrites instellingen.txt in the same way as aspecten.txt: delete, create empty, append
        ' every row but the last, 11 fields per line.
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")
        Dim newfile As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        newfile.Close()
        Dim file As New System.IO.StreamWriter("instellingen.txt", True)

        For n = 0 To DataGridView4.Rows.Count - 2
            Dim regel As String = ""
            For c = 0 To 10
                regel = regel & DataGridView4.Rows(n).Cells(c).Value & ";"
            Next
            file.WriteLine(regel)
        Next n

        file.Close()
    End Sub

    ''' <summary>
    ''' The reverse of the switch-on handler: it hides the same help icons and stores 0 so that they
    ''' stay hidden after a restart.
    ''' </summary>
    Private Sub UitschaklenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UitschaklenToolStripMenuItem.Click
        PictureBox101.Visible = False
        PictureBox102.Visible = False
        PictureBox70.Visible = False
        PictureBox71.Visible = False
        PictureBox72.Visible = False
        PictureBox74.Visible = False
        PictureBox76.Visible = False
        PictureBox81.Visible = False
        PictureBox82.Visible = False
        PictureBox83.Visible = False
        PictureBox85.Visible = False
        PictureBox87.Visible = False
        PictureBox88.Visible = False
        PictureBox116.Visible = False
        PictureBox124.Visible = False
        PictureBox128.Visible = False
        PictureBox26.Visible = False
        PictureBox64.Visible = False

        ' Any value other than 1 in this cell makes Timer12 hide the icons.
        Help = 0

        DataGridView4.Rows(0).Cells(0).Value = Help

        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")
        Dim newfile As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        newfile.Close()
        Dim file As New System.IO.StreamWriter("instellingen.txt", True)

        For n = 0 To DataGridView4.Rows.Count - 2
            Dim regel As String = ""
            For c = 0 To 10
                regel = regel & DataGridView4.Rows(n).Cells(c).Value & ";"
            Next
            file.WriteLine(regel)
        Next n

        file.Close()
    End Sub

    ''' <summary>
    ''' Runs once: the timer switches itself off first. instellingen.txt must hold at least
    ''' four lines. Row 0 is the help flag, row 1 is ATB Vrij, row 2 is the protocol and row 3 is
    ''' the large view setting.
    ''' </summary>
    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick
        ' Disabling first keeps the file from being reread and the controls from being reset on
        ' every tick, also when a cell below throws.
        Timer12.Enabled = False
        ' The column count is set before the rows are added, because each saved line splits into
        ' 12 values.
        DataGridView4.ColumnCount = 12
        DataGridView4.RowCount = 2

        ' The True argument lets the reader detect the encoding from a byte order mark.
        Dim file As New System.IO.StreamReader("instellingen.txt", True)
        Dim s() As String

        ' Clearing first means that the grid holds only the file's lines, so row n is line n of
        ' instellingen.txt.
        DataGridView4.Rows.Clear()
        Do While file.Peek <> -1
            Dim Line As String = file.ReadLine
            s = Split(Line, ";")
            DataGridView4.Rows.Add(s)
        Loop

        file.Close()

        ' The cell holds the string read from the file, which is converted to the type of Help. A
        ' file with fewer than four lines makes one of the row lookups below fail.
        Help = DataGridView4.Rows(0).Cells(0).Value

        ' Only the exact value 1 shows the icons. Every other value, such as 0, takes the hiding
        ' branch.
        If (Help = 1) Then
            PictureBox101.Visible = True
            PictureBox102.Visible = True
            PictureBox71.Visible = True
            PictureBox72.Visible = True
            PictureBox70.Visible = True
            PictureBox74.Visible = True
            PictureBox76.Visible = True
            PictureBox81.Visible = True
            PictureBox82.Visible = True
            PictureBox83.Visible = True
            PictureBox85.Visible = True
            PictureBox87.Visible = True
            PictureBox88.Visible = True
            PictureBox116.Visible = True
            PictureBox124.Visible = True
            PictureBox128.Visible = True
            PictureBox26.Visible = True
            PictureBox64.Visible = True
        Else
            PictureBox70.Visible = False
            PictureBox101.Visible = False
            PictureBox102.Visible = False
            PictureBox71.Visible = False
            PictureBox72.Visible = False
            PictureBox70.Visible = False
            PictureBox74.Visible = False
            PictureBox76.Visible = False
            PictureBox81.Visible = False
            PictureBox82.Visible = False
            PictureBox83.Visible = False
            PictureBox85.Visible = False
            PictureBox87.Visible = False
            PictureBox88.Visible = False
            PictureBox116.Visible = False
            PictureBox124.Visible = False
            PictureBox128.Visible = False
            PictureBox26.Visible = False
            PictureBox64.Visible = False
        End If

        ' CheckBox11 is set here without saving, because its save handler is bound to Click and
        ' not to CheckedChanged.
        ATBVrij = DataGridView4.Rows(1).Cells(0).Value
        If (ATBVrij = 1) Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If

        '------------------------------------------DCC------------------------------------------
        Protocol = DataGridView4.Rows(2).Cells(0).Value
        ' The value 128 selects DCC128 and enables the speed step controls. Any other value, such
        ' as 28, marks DCC28 and disables those controls.
        If (Protocol = 128) Then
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
        Else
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
        End If

        ' Only the value 1 marks large view as on. The menu only shows a dot marker, and this code
        ' changes no layout.
        GrootWeergave = DataGridView4.Rows(3).Cells(0).Value
        If (GrootWeergave = 1) Then
            AanToolStripMenuItem.Text = "Aan ●"
            UitToolStripMenuItem.Text = "Uit"
        Else
            AanToolStripMenuItem.Text = "Aan"
            UitToolStripMenuItem.Text = "Uit ●"
        End If
    End Sub

    ''' <summary>
    ''' Opens the work post: it shows Panel4, hides every other panel, stops the trains, resets the
    ''' sensors and relays, re-enables the signal, block and route controls, and then fills the
    ''' aspect and route lists. DataGridView2 and DataGridView3 must already be loaded, because
    ''' their cells are read at the end.
    ''' </summary>
    Private Sub WerkPostToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WerkPostToolStripMenuItem.Click
        Panel4.Visible = True

        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel12.Visible = False
        Panel13.Visible = False
        Panel14.Visible = False


        '------------------------------------------RAILWAY------------------------------------------
        SerialPort1.Write("<!>") 'Stop Railway <!>
        ' The speed controls and their text boxes are reset to 0 to match the stop command that
        ' has just been sent.
        TrackBar2.Value = 0
        TextBox12.Text = 0
        TrackBar13.Value = 0
        TextBox4.Text = 0


        '------------------------------------------Relais------------------------------------------    

        For i = 0 To 10000
            ' Clears column 0 of rows 0 to 10000, which is 10001 rows in total. DataGridView5
            ' therefore has to hold at least that many rows.
            DataGridView5.Rows(i).Cells(0).Value = 0
        Next i
        ' The relay commands are sent one after the other with no reply being read, so their order
        ' on the port is the order shown.
        SerialPort1.Write("<0>") 'Sensor Reset <0>
        SerialPort1.Write("<Z 0 28 1>") '<Z 0 28 1> Relais 28: 1 = Inschakelen relais
        SerialPort1.Write("<Z 0 29 0>") '<Z 0 29 1> Relais 29: 0 = Uitschakelen relais
        SerialPort1.Write("<Z 0 36 0>") '<Z 0 36 1> Relais 36: 0 = Uitschakelen relais
        ' The two indicators are colored to match the relay state that was just written. They are
        ' changed again below when the join sequence is sent.
        PictureBox37.BackColor = Color.Gray
        PictureBox38.BackColor = Color.Tomato

        '------------------------------------------Wissel/Sein------------------------------------------
        Button81.Enabled = True    'Wisselstroom uit W.P.   
        Timer17.Enabled = False
        '------------------------------------------Wisselstroom------------------------------------------
        Button150.Enabled = True   'Uit    


        'Sein 7,6
        Button151.Enabled = True
        Button153.Enabled = True
        'Sein 6,5
        Button152.Enabled = True
        Button155.Enabled = True
        'Sein 5,4
        Button154.Enabled = True
        Button157.Enabled = True
        'Sein 4,3
        Button156.Enabled = True
        Button148.Enabled = True
        'Sein 3,2
        Button132.Enabled = True
        Button149.Enabled = True

        NumericUpDown38.BackColor = Color.White 'Wissel 10
        NumericUpDown37.BackColor = Color.White 'Wissel 4
        NumericUpDown35.BackColor = Color.White 'Wissel 9
        NumericUpDown29.BackColor = Color.White 'Wissel 7


        '----------------------------------------Overwegbeveiliging ATB--------------------------------------
        'Wissel A
        ProgressBar8.Value = 100
        Timer8.Enabled = False
        '------------------------------------------Seinen------------------------------------------
        'A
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

        NumericUpDown13.BackColor = Color.White 'Sein A


        '------------------------------------------ATB------------------------------------------
        'G
        ProgressBar4.Value = 100
        Timer1.Enabled = True
        Timer8.Enabled = False
        Timer9.Enabled = False
        'Sein A: ATB Vrij ATB
        Button25.Enabled = True
        Button26.Enabled = True
        Button57.Enabled = True
        Button56.Enabled = True
        Button59.Enabled = True
        Button58.Enabled = True
        Button61.Enabled = True
        Button60.Enabled = True
        Button22.Enabled = True
        Button20.Enabled = True   'Vrijmelding
        Button23.Enabled = True

        NumericUpDown12.BackColor = Color.White 'VrijSein
        '------------------------------------------DCC------------------------------------------
        'V
        ProgressBar5.Value = 100
        Timer9.Enabled = False
        '------------------------------------------ATB------------------------------------------
        'D
        Timer2.Enabled = False
        'B
        Button38.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button10.Enabled = True   'Vrijmelding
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
        '------------------------------------------DCC------------------------------------------
        'D
        Button39.Enabled = True
        Button40.Enabled = True
        Button42.Enabled = True
        Button43.Enabled = True
        Button44.Enabled = True
        Button11.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        'P
        Timer7.Enabled = False
        ProgressBar3.Value = 100
        '------------------------------------------WN4------------------------------------------
        NumericUpDown16.BackColor = Color.White
        NumericUpDown15.BackColor = Color.White
        NumericUpDown14.BackColor = Color.White
        NumericUpDown13.BackColor = Color.White
        '------------------------------------------WN24------------------------------------------
        NumericUpDown19.BackColor = Color.White
        NumericUpDown18.BackColor = Color.White
        NumericUpDown17.BackColor = Color.White
        NumericUpDown12.BackColor = Color.White
        '------------------------------------------DCC------------------------------------------
        NumericUpDown6.BackColor = Color.White
        NumericUpDown7.BackColor = Color.White
        NumericUpDown8.BackColor = Color.White
        NumericUpDown9.BackColor = Color.White

        '------------------------------------------3-CIJFER------------------------------------------
        Label195.Visible = False
        Timer4.Enabled = True
        Timer19.Enabled = False

        ComboBox6.Enabled = True
        NumericUpDown2.Enabled = True
        '------------------------------------------BLK-BLK------------------------------------------
        PictureBox115.Visible = True
        PictureBox114.Visible = False
        Button135.Visible = True
        Button134.Enabled = True
        '------------------------------------------DCC------------------------------------------
        'BLOK
        NumericUpDown31.BackColor = Color.White 'Blok 1
        NumericUpDown30.BackColor = Color.White 'Blok 2,3
        NumericUpDown36.BackColor = Color.White 'Blok 4
        NumericUpDown33.BackColor = Color.White 'Blok 5
        NumericUpDown32.BackColor = Color.White 'Blok 6
        NumericUpDown34.BackColor = Color.White 'Blok 7
        NumericUpDown27.BackColor = Color.White 'Blok 9
        NumericUpDown26.BackColor = Color.White 'Blok 10
        NumericUpDown28.BackColor = Color.White 'Blok 11

        NumericUpDown31.Enabled = True 'Blok 1
        NumericUpDown30.Enabled = True 'Blok 2,3
        NumericUpDown36.Enabled = True 'Blok 4
        NumericUpDown33.Enabled = True 'Blok 5
        NumericUpDown32.Enabled = True 'Blok 6
        NumericUpDown34.Enabled = True 'Blok 7
        NumericUpDown27.Enabled = True 'Blok 9
        NumericUpDown26.Enabled = True 'Blok 10
        NumericUpDown28.Enabled = True 'Blok 11
        '------------------------------------------LOKS------------------------------------------
        TrackBar2.Enabled = True

        ' Sends speed 0 for the address in NumericUpDown2 in direction Dir1. With 3 and 1, the
        ' line is "<t 1 3 0 1>".
        SerialPort1.Write("<t 1 " & NumericUpDown2.Value & " 0 " & Dir1 & ">") 'Snelheid 0 <t 1 2 0 1> 
        '------------------------------------------3-CIJFER------------------------------------------
        ProgressBar6.Value = 100
        TimerTeller11 = 0
        Timer11.Enabled = False
        '------------------------------------------------------------------------------      
        Button3.BackColor = Color.LightSteelBlue
        If (Panel13.Visible = True) Then
            TrackBar2.Value = 0
            TextBox12.Text = 0
        End If

        ' The same join-and-relay sequence is used by Button9, Button127 and Button128. After it,
        ' relay 28 is 0 and relay 29 is 1, which reverses the values written earlier in this
        ' method, and PictureBox37 ends Lime.
        SerialPort1.Write("<1 JOIN>")  'Rijden        
        SerialPort1.Write("<Z 0 28 0>") '<Z 0 28 1> Relais 28: 1 = Inschakelen relais       
        SerialPort1.Write("<Z 0 29 1>") '<Z 0 29 1> Relais 29: 0 = Uitschakelen relais     
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        '------------------------------------------Sein / Bloks------------------------------------------        
        ComboBox16.Items.Clear()
        ' The eight aspect names saved by Button5 fill ComboBox16 in cell order, so list index 0
        ' to 7 equals cell index. Button9 depends on this order.
        ComboBox16.Text = DataGridView3.Rows(0).Cells(0).Value
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(0).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(1).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(2).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(3).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(4).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(5).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(6).Value)
        ComboBox16.Items.Add(DataGridView3.Rows(0).Cells(7).Value)


        '------------------------------------------Rijwegen------------------------------------------
        Dim x As Integer
        ' This is set before the list is refilled so that the label shows route 1 even if the
        ' selection below raises no change event.
        Label197.Text = 1
        ComboBox17.Items.Clear()
        ' Route x is taken from grid row x + 1, so route 1 is row 2 and route 100 is row 101.
        ' DataGridView2 therefore needs at least 102 rows.
        For x = 1 To 100
            ComboBox17.Items.Add(DataGridView2.Rows(x + 1).Cells(0).Value)
        Next x
        ' Selecting index 0 runs ComboBox17_SelectedIndexChanged when the index changes, which
        ' puts 1 in Label197 and TextBox7.
        ComboBox17.SelectedIndex = 0

        ' The relay buttons are recolored from Relais1 and Relais2, which keep their values while
        ' the panel is closed, and no command is sent for them here.
        If Relais1 = 1 Then
            Button146.BackColor = Color.Lime
        Else
            Button146.BackColor = Color.Tomato
        End If
        If Relais2 = 1 Then
            Button147.BackColor = Color.Lime
        Else
            Button147.BackColor = Color.Tomato
        End If
    End Sub

    ''' <summary>
    ''' Loads rijwegen.txt into DataGridView2 one line per row, in the same way as Timer12, and
    ''' switches itself off only after the file has been read and closed.
    ''' </summary>
    Private Sub Timer15_Tick(sender As Object, e As EventArgs) Handles Timer15.Tick
        ' 51: each line's 50 fields end with ";", and Mono's grid throws on more values than columns.
        DataGridView2.ColumnCount = 51
        DataGridView2.RowCount = 110

        ' The True argument lets the reader detect the encoding from a byte order mark.
        Dim file As New System.IO.StreamReader("rijwegen.txt", True)

        Dim s() As String

        DataGridView2.Rows.Clear()
        Do While file.Peek <> -1
            Dim Line As String = file.ReadLine
            s = Split(Line, ";")
            DataGridView2.Rows.Add(s)
        Loop

        file.Close()
        ' Because the timer is disabled only here, a failure while reading leaves it enabled.
        Timer15.Enabled = False
    End Sub

    ''' <summary>
    ''' The shown route number is one-based: index 0 shows 1, and index 99 shows 100, which is grid
    ''' row 101.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox17.SelectedIndexChanged
        Label197.Text = ComboBox17.SelectedIndex + 1
        TextBox7.Text = Label197.Text
    End Sub

    ''' <summary>
    ''' Every key press is swallowed, so the user cannot type text into the route list and can only
    ''' pick an entry.
    ''' </summary>
    Private Sub ComboBox17_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox17.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Sends the join-and-relay sequence, then an accessory command with the value 0 for the
    ''' address in TextBox1, which is kept between 1 and 2044.
    ''' </summary>
    Private Sub Button127_Click(sender As Object, e As EventArgs) Handles Button127.Click
        SerialPort1.Write("<1 JOIN>")  'Rijden        
        SerialPort1.Write("<Z 0 28 0>") '<Z 0 28 1> Relais 28: 1 = Inschakelen relais       
        SerialPort1.Write("<Z 0 29 1>") '<Z 0 29 1> Relais 29: 0 = Uitschakelen relais     
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' With TextBox1 at 12, the command is "<a 12 0>".
        SerialPort1.Write("<a " & TextBox1.Text & " 0>") 'Sein uitschakelen

    End Sub

    ''' <summary>
    ''' Works like Button127, but sends the value 1, for example "&lt;a 12 1&gt;".
    ''' </summary>
    Private Sub Button128_Click(sender As Object, e As EventArgs) Handles Button128.Click
        SerialPort1.Write("<1 JOIN>")  'Rijden        
        SerialPort1.Write("<Z 0 28 0>") '<Z 0 28 1> Relais 28: 1 = Inschakelen relais       
        SerialPort1.Write("<Z 0 29 1>") '<Z 0 29 1> Relais 29: 0 = Uitschakelen relais     
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        SerialPort1.Write("<a " & TextBox1.Text & " 1>") 'Sein inschakelen

    End Sub


    ''' <summary>
    ''' Toggles Relais1 between 0 and 1 and sends relay 44 the new state. The button color follows:
    ''' Lime for 1 and Tomato for 0.
    ''' </summary>
    Private Sub Button146_Click(sender As Object, e As EventArgs) Handles Button146.Click
        If (Relais1 = 0) Then
            Relais1 = 1
            SerialPort1.Write("<Z 0 44 1>")
            Button146.BackColor = Color.Lime
        Else
            Relais1 = 0
            SerialPort1.Write("<Z 0 44 0>")
            Button146.BackColor = Color.Tomato
        End If
    End Sub

    ''' <summary>
    ''' Toggles Relais2 and relay 45 in the same way as Button146 toggles Relais1 and relay 44.
    ''' </summary>
    Private Sub Button147_Click(sender As Object, e As EventArgs) Handles Button147.Click
        If (Relais2 = 0) Then
            Relais2 = 1
            SerialPort1.Write("<Z 0 45 1>")
            Button147.BackColor = Color.Lime
        Else
            Relais2 = 0
            SerialPort1.Write("<Z 0 45 0>")
            Button147.BackColor = Color.Tomato
        End If
    End Sub


    ''' <summary>
    ''' Closes the work post panel, and no command is sent to the port.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' Builds an accessory command from a decoder number in TextBox2 and the aspect chosen in
    ''' ComboBox16. Each decoder covers four addresses, and each address carries two aspects.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        SerialPort1.Write("<1 JOIN>")  'Rijden        
        SerialPort1.Write("<Z 0 28 0>") '<Z 0 28 1> Relais 28: 1 = Inschakelen relais       
        SerialPort1.Write("<Z 0 29 1>") '<Z 0 29 1> Relais 29: 0 = Uitschakelen relais     
        PictureBox37.BackColor = Color.Lime
        PictureBox38.BackColor = Color.Gray

        ' If nothing is selected, the index is -1, no Case matches, and the command goes to the
        ' decoder's first address with the value 0.
        Dim TXTDecoder As Integer = ComboBox16.SelectedIndex
        Dim TXTDecoderAantal As Integer = TXTDecoder + 1

        ' Decoder d starts at address (d - 1) * 4 + 1, so decoder 3 starts at 9. The conversion of
        ' TextBox2.Text to a number relies on TextBox2_TextChanged keeping the text numeric.
        Dim TXTNummer As Integer = ((TextBox2.Text - 1) * 4) + 1

        Dim MSgTxt As Integer

        ' This equals the selected index. The address offset is the index divided by 2, rounded
        ' down, and the value is the index mod 2. Index 5 on decoder 3 gives address 9 + 2 = 11
        ' and value 1, so the command is "<a 11 1>".
        Select Case TXTDecoderAantal - 1
            Case 0
                TXTNummer = TXTNummer + 0
                MSgTxt = 0
            Case 1
                TXTNummer = TXTNummer + 0
                MSgTxt = 1
            Case 2
                TXTNummer = TXTNummer + 1
                MSgTxt = 0
            Case 3
                TXTNummer = TXTNummer + 1
                MSgTxt = 1
            Case 4
                TXTNummer = TXTNummer + 2
                MSgTxt = 0
            Case 5
                TXTNummer = TXTNummer + 2
                MSgTxt = 1
            Case 6
                TXTNummer = TXTNummer + 3
                MSgTxt = 0
            Case 7
                TXTNummer = TXTNummer + 3
                MSgTxt = 1
        End Select
        ' The highest result is 2044, from decoder 511 (address 2041) plus 3 for index 6 or 7.
        ' This matches the upper limit of TextBox1.
        SerialPort1.Write("<a " & TXTNummer & " " & MSgTxt & ">")
    End Sub

    ''' <summary>
    ''' Blocks typing in the aspect list, so only the eight names from DataGridView3 can be selected
    ''' and the index stays meaningful for Button9.
    ''' </summary>
    Private Sub ComboBox16_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ComboBox16.KeyDown
        e.Handled = True
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Keeps TextBox1 between 1 and 2044. Setting Text inside the handler raises the event again,
    ''' and that second pass finds the value in range.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If (IsNumeric(TextBox1.Text)) Then
            ' The string is compared as a number, so "3000" is replaced by 2044 and "0" by 1.
            If (TextBox1.Text > 2044) Then
                TextBox1.Text = 2044
            End If
            If (TextBox1.Text < 1) Then
                TextBox1.Text = 1
            End If
        Else
            ' Any text that is not numeric is rejected with a message and replaced by 1.
            MessageBox.Show("Vul alleen getal in 1 t/m 2044", "BelreVel")
            TextBox1.Text = 1
        End If
    End Sub

    ''' <summary>
    ''' Keeps TextBox2 between 1 and 511, which is the decoder range that Button9 maps onto
    ''' addresses 1 to 2044.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If (IsNumeric(TextBox2.Text)) Then
            If (TextBox2.Text > 511) Then
                TextBox2.Text = 511
            End If
            If (TextBox2.Text < 1) Then
                TextBox2.Text = 1
            End If
        Else
            MessageBox.Show("Vul alleen getal in 1 t/m 511", "BelreVel")
            TextBox2.Text = 1
        End If
    End Sub

    ''' <summary>
    ''' Bound to Click and not CheckedChanged, so the load code in Timer12 can set Checked without
    ''' rewriting the file, while a user click saves.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.Click
        If (CheckBox11.Checked = True) Then
            ATBVrij = 1
        Else
            ATBVrij = 0
        End If
        ' The value is stored in row 1, cell 0, where Timer12 reads ATB Vrij.
        DataGridView4.Rows(1).Cells(0).Value = ATBVrij

        ' The full settings file is rewritten, so rows 0, 2 and 3 are written back with their
        ' current grid values.
        If My.Computer.FileSystem.FileExists("instellingen.txt") Then My.Computer.FileSystem.DeleteFile("instellingen.txt")
        Dim newfile As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("instellingen.txt", True)
        newfile.Close()
        Dim file As New System.IO.StreamWriter("instellingen.txt", True)

        For n = 0 To DataGridView4.Rows.Count - 2
            Dim regel As String = ""
            For c = 0 To 10
                regel = regel & DataGridView4.Rows(n).Cells(c).Value & ";"
            Next
            file.WriteLine(regel)
        Next n

        file.Close()
    End Sub

    ''' <summary>
    ''' One of the help icons: it explains a setting for the sound played when a route has been set.
    ''' </summary>
    Private Sub PictureBox71_Click(sender As Object, e As EventArgs) Handles PictureBox71.Click
        MessageBox.Show("Geluidsfragment aan of uit van ATB 'Ting' als rijweg gereed is gesteld voor vertrek. / Ontvangst ATB nieuwe code.", "BelreVel")
    End Sub
    ''' <summary>
    ''' A help icon that warns against setting a new route while trains are running.
    ''' </summary>
    Private Sub PictureBox72_Click(sender As Object, e As EventArgs) Handles PictureBox72.Click
        MessageBox.Show("Advies om NIET een nieuwe rijweg te stellen tijdens rijdende treinen." & vbNewLine & "Het kan wel, maar let op dat dit geen invloed heeft op de rijdende trein(en)!", "BelreVel")
    End Sub


End Class
