' Declares the controls and private state of a Windows Forms window, then prepares it when it
' first loads. Every control field is declared WithEvents, so the Handles clauses in this partial
' class bind to whatever control the field holds. On Load the form builds a zero-filled table of
' 31 columns by 10001 rows and binds it to DataGridView5. It then enables four timers and passes
' three text files to BestandInlezen, one per grid. After that it fills the option combo boxes and
' eight aspect combo boxes, the aspect lists coming from row 0 of DataGridView3, and calls
' VerbindAutomatisch last.
Imports System.IO.Ports
Imports System.Management
Imports System.Threading
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a different control to one of these fields detaches every
    ''' Handles-bound method from the old control and attaches it to the new one. Replacing a
    ''' control at run time therefore moves its event handlers with it.
    ''' </summary>
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerbindingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ProgressBar.Value must stay within Minimum..Maximum. Setting it outside that range throws
    ''' ArgumentOutOfRangeException rather than clamping, so any computed value written to a
    ''' progress bar must be limited first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick through the window's message loop on the UI thread,
    ''' so its handler may touch controls directly. It ticks only while Enabled is True, and a long
    ''' handler delays the next tick instead of overlapping it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' SerialPort raises DataReceived and ErrorReceived on a thread-pool thread, not the UI thread.
    ''' A handler on SerialPort1 must use Invoke or BeginInvoke before reading or changing any
    ''' control on this form.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Form1_Load fills this grid by passing it to BestandInlezen together with
    ''' "tractiematerieel.txt" and 4.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NS663SeindecoderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer that must lie within Minimum..Maximum. Assigning a value
    ''' outside that range from code throws ArgumentOutOfRangeException, and dragging the slider can
    ''' never produce such a value.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Form1_Load adds two items here and selects none, so SelectedIndex is -1 until the user or
    ''' code picks one. Code that uses the index as a number must handle -1.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Form1_Load gives this box the same two item texts as ComboBox2, in the same order, so equal
    ''' positions mean the same choice in both.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Form1_Load adds two items and leaves the selection empty. The item marked "(standaard)" is
    ''' index 1, but nothing here selects it.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum..Maximum. Setting it outside that range
    ''' from code throws ArgumentOutOfRangeException. Converting it to Integer rounds half to even,
    ''' so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Form1_Load enables this timer, so its first Tick can only run after Load has returned.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents SeindecoderNS679ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NS678NS680ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocdecoderUniverseelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WisseldecoderUniverseelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Like every control on the form, this box may only be changed from the UI thread. Text
    ''' produced on LeesDraad or in a SerialPort1 event has to reach it through Invoke or
    ''' BeginInvoke, or the change throws or corrupts the control.
    ''' </summary>
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents outputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents Button92 As System.Windows.Forms.Button
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar13 As System.Windows.Forms.TrackBar
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    ''' <summary>
    ''' Form1_Load enables this timer along with three others; because Load runs on the UI thread,
    ''' no Tick is handled before the file reads and combo box fills in Load finish.
    ''' </summary>
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LocToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocsBeherenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From here on the declarations use short type names such as Button and Label. They name the
    ''' same control types as the fully qualified declarations above, and the two spellings behave
    ''' identically.
    ''' </summary>
    Friend WithEvents Button50 As Button
    Friend WithEvents Button49 As Button
    Friend WithEvents Button48 As Button
    Friend WithEvents Button47 As Button
    Friend WithEvents Button46 As Button
    Friend WithEvents Button45 As Button
    Friend WithEvents Label72 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents Button53 As Button
    Friend WithEvents NumericUpDown11 As NumericUpDown
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents PictureBox82 As PictureBox
    Friend WithEvents Label80 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Button20 As Button
    Friend WithEvents ProgressBar5 As ProgressBar
    Friend WithEvents Button22 As Button
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents NumericUpDown12 As NumericUpDown
    Friend WithEvents NumericUpDown17 As NumericUpDown
    Friend WithEvents NumericUpDown18 As NumericUpDown
    Friend WithEvents NumericUpDown19 As NumericUpDown
    Friend WithEvents TrackBar7 As TrackBar
    Friend WithEvents TrackBar11 As TrackBar
    Friend WithEvents TrackBar12 As TrackBar
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents NumericUpDown20 As NumericUpDown
    Friend WithEvents Button23 As Button
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Button25 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button56 As Button
    Friend WithEvents Button57 As Button
    Friend WithEvents Button58 As Button
    Friend WithEvents Button59 As Button
    Friend WithEvents Button60 As Button
    Friend WithEvents Button61 As Button
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents PictureBox25 As PictureBox
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents TrackBar10 As TrackBar
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents TrackBar8 As TrackBar
    Friend WithEvents NumericUpDown16 As NumericUpDown
    Friend WithEvents NumericUpDown15 As NumericUpDown
    Friend WithEvents NumericUpDown14 As NumericUpDown
    Friend WithEvents NumericUpDown13 As NumericUpDown
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Button54 As Button
    Friend WithEvents ProgressBar4 As ProgressBar
    Friend WithEvents Button21 As Button
    Friend WithEvents Label52 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label78 As Label
    ''' <summary>
    ''' Form1_Load gives this box the same two texts as ComboBox4 and leaves it unselected, so
    ''' SelectedIndex starts at -1.
    ''' </summary>
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label60 As Label
    Friend WithEvents PictureBox81 As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents PictureBox126 As PictureBox
    Friend WithEvents PictureBox127 As PictureBox
    Friend WithEvents PictureBox128 As PictureBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Button143 As Button
    Friend WithEvents Button142 As Button
    Friend WithEvents Button141 As Button
    Friend WithEvents Button137 As Button
    Friend WithEvents Button144 As Button
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents Label243 As Label
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents Label244 As Label
    Friend WithEvents Label245 As Label
    Friend WithEvents ComboBox23 As ComboBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents Label246 As Label
    Friend WithEvents ComboBox24 As ComboBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents Label248 As Label
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents Label249 As Label
    Friend WithEvents Label250 As Label
    Friend WithEvents ComboBox25 As ComboBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents Label251 As Label
    Friend WithEvents Label260 As Label
    Friend WithEvents Label262 As Label
    Friend WithEvents Label238 As Label
    Friend WithEvents Button145 As Button
    Friend WithEvents PictureBox84 As PictureBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents Label242 As Label
    Friend WithEvents Label241 As Label
    Friend WithEvents Label240 As Label
    Friend WithEvents Label239 As Label
    Friend WithEvents Button146 As Button
    Friend WithEvents Button147 As Button
    Friend WithEvents Label195 As Label
    Friend WithEvents Label247 As Label
    Friend WithEvents Label273 As Label
    Friend WithEvents Label272 As Label
    Friend WithEvents Label271 As Label
    Friend WithEvents Label270 As Label
    Friend WithEvents Label259 As Label
    Friend WithEvents Label258 As Label
    Friend WithEvents Label257 As Label
    Friend WithEvents Label256 As Label
    Friend WithEvents Label255 As Label
    Friend WithEvents Label254 As Label
    Friend WithEvents Label253 As Label
    Friend WithEvents Label252 As Label
    Friend WithEvents Label265 As Label
    Friend WithEvents Label264 As Label
    Friend WithEvents Label263 As Label
    Friend WithEvents Label261 As Label
    Friend WithEvents Label269 As Label
    Friend WithEvents Label268 As Label
    Friend WithEvents Label267 As Label
    Friend WithEvents Label266 As Label
    ''' <summary>
    ''' Timer3 is a UI-thread timer like the others. Setting its Enabled property is what starts and
    ''' stops its Ticks.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Button131 As Button
    Friend WithEvents Label277 As Label
    Friend WithEvents Label276 As Label
    Friend WithEvents Label275 As Label
    Friend WithEvents Label274 As Label
    Friend WithEvents Label278 As Label
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label279 As Label
    Friend WithEvents Label280 As Label
    Friend WithEvents Label281 As Label
    Friend WithEvents Label282 As Label
    Friend WithEvents PictureBox79 As PictureBox
    Friend WithEvents Label283 As Label
    Friend WithEvents Label284 As Label
    Friend WithEvents Label285 As Label
    Friend WithEvents Label286 As Label
    Friend WithEvents Button132 As Button
    Friend WithEvents ProgressBar8 As ProgressBar
    Friend WithEvents Button148 As Button
    Friend WithEvents Label287 As Label
    Friend WithEvents Label288 As Label
    Friend WithEvents Label289 As Label
    Friend WithEvents NumericUpDown29 As NumericUpDown
    Friend WithEvents NumericUpDown35 As NumericUpDown
    Friend WithEvents NumericUpDown37 As NumericUpDown
    Friend WithEvents NumericUpDown38 As NumericUpDown
    Friend WithEvents TrackBar14 As TrackBar
    Friend WithEvents TrackBar15 As TrackBar
    Friend WithEvents TrackBar16 As TrackBar
    Friend WithEvents Label290 As Label
    Friend WithEvents Label291 As Label
    Friend WithEvents Label292 As Label
    Friend WithEvents Label293 As Label
    Friend WithEvents PictureBox129 As PictureBox
    Friend WithEvents NumericUpDown39 As NumericUpDown
    Friend WithEvents Button149 As Button
    Friend WithEvents PictureBox130 As PictureBox
    Friend WithEvents Label294 As Label
    Friend WithEvents Label295 As Label
    Friend WithEvents Label296 As Label
    Friend WithEvents Label297 As Label
    Friend WithEvents Label298 As Label
    Friend WithEvents Label299 As Label
    Friend WithEvents Button150 As Button
    Friend WithEvents Button151 As Button
    Friend WithEvents Button152 As Button
    Friend WithEvents Button153 As Button
    Friend WithEvents Button154 As Button
    Friend WithEvents Button155 As Button
    Friend WithEvents Button156 As Button
    Friend WithEvents Button157 As Button
    Friend WithEvents PictureBox131 As PictureBox
    Friend WithEvents PictureBox132 As PictureBox
    Friend WithEvents PictureBox133 As PictureBox
    Friend WithEvents PictureBox134 As PictureBox
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Timer17 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox135 As PictureBox
    Friend WithEvents PictureBox136 As PictureBox
    Friend WithEvents PictureBox137 As PictureBox
    Friend WithEvents PictureBox138 As PictureBox
    Friend WithEvents PanelMeter As Panel
    Friend WithEvents Label300 As Label
    Friend WithEvents Label302 As Label
    Friend WithEvents Label301 As Label
    Friend WithEvents Label303 As Label
    Friend WithEvents Label307 As Label
    Friend WithEvents Label306 As Label
    Friend WithEvents Label305 As Label
    Friend WithEvents Label304 As Label
    Friend WithEvents Label311 As Label
    Friend WithEvents Label310 As Label
    Friend WithEvents Label309 As Label
    Friend WithEvents Label308 As Label
    Friend WithEvents Label312 As Label
    Friend WithEvents Label313 As Label

    ''' <summary>
    ''' Dim at class level declares a Private field of this form instance. Every Integer below
    ''' starts at 0 when the form is created, so 0 is the state each flag and counter has before any
    ''' code sets it.
    ''' </summary>
    Dim MeterWaarde As Integer
    'Programma settings
    Dim ProgramFiles As String
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. VB's = operator treats Nothing and
    ''' "" as equal, but calling a member such as Length on Nothing throws NullReferenceException.
    ''' </summary>
    Dim ProgramFilesX86 As String
    ''' <summary>
    ''' Shared, so there is one flag for the class rather than one per form instance. It starts
    ''' False and keeps its value across every Form1 created in the process.
    ''' </summary>
    Private Shared _continue As Boolean
    Dim Zoemer As Integer
    Dim Puls As Boolean
    Dim SerieNummer As String
    Dim CentraleSoftware As String
    Dim eenmalig As Integer
    Dim Activeren1x As Integer
    Dim LegalCounter As Integer
    Dim Help As Integer
    Dim ATBVrij As Integer
    Dim Protocol As Integer
    Dim AANUIT As Integer
    'Auto Code
    Dim Dir1 As Integer
    Dim Dir2 As Integer
    Dim C1F0 As Integer
    Dim C1F1 As Integer
    Dim C1F2 As Integer
    Dim C1Fx As Integer
    Dim C2F0 As Integer
    Dim C2F1 As Integer
    Dim C2F2 As Integer
    Dim C2F3 As Integer
    Dim C2F4 As Integer
    Dim C2F5 As Integer
    Dim C2F6 As Integer
    Dim C2F7 As Integer
    Dim C2Fx As Integer
    Dim C2F8 As Integer
    Dim C2F9 As Integer
    Dim C2F10 As Integer
    Dim C2F11 As Integer
    Dim C2F12 As Integer
    Dim C2F13 As Integer
    Dim C2F14 As Integer
    Dim C2F15 As Integer
    Dim C2F16 As Integer
    Dim C2F17 As Integer
    Dim C2F18 As Integer
    Dim C2F19 As Integer
    Dim C2F20 As Integer
    Dim C2F21 As Integer
    Dim C2F22 As Integer
    Dim C2F23 As Integer
    Dim C2F24 As Integer
    Dim C2F25 As Integer
    Dim C2F26 As Integer
    Dim C2F27 As Integer
    Dim C2F28 As Integer
    Dim RemoteSnelheid As Integer
    Dim ABedieningUit As Integer
    Dim GrootWeergave As Integer
    Dim DubbelTractie As Integer
    Dim EenCVlezen As Integer

    Dim DECtoBIN As Integer
    Dim Adres2G As Integer
    Dim Adres2R As Integer
    ''' <summary>
    ''' These Integer counters are incremented by timer code elsewhere. With VB's default overflow
    ''' checking, incrementing past Integer.MaxValue (2147483647) throws OverflowException instead
    ''' of wrapping to a negative number.
    ''' </summary>
    Dim TimerTeller2 As Integer
    Dim TimerTeller3 As Integer
    Dim TimerTeller5 As Integer
    Dim TimerTeller7 As Integer
    Dim TimerTeller8 As Integer
    Dim TimerTeller9 As Integer
    Dim TimerTeller10 As Integer
    Dim TimerTeller11 As Integer
    Dim Controller1Select As Integer
    Dim Wissel1 As Integer
    Dim Wissel2 As Integer
    Dim Wissel3 As Integer
    Dim Wissel4 As Integer
    Dim Wissel5 As Integer
    Dim Wissel6 As Integer
    Dim Wissel7 As Integer
    Dim Wissel8 As Integer
    Dim Wissel9 As Integer
    Dim Wissel10 As Integer
    Dim Wissel11 As Integer
    Dim Wissel12 As Integer
    Dim Relais1virt As Integer
    Dim Relais2virt As Integer
    Dim RelaisAct As Integer
    Dim Relais1 As Integer
    Dim Relais2 As Integer
    Dim Sein1 As Integer
    Dim Sein2 As Integer
    Dim Sein3 As Integer
    Dim Sein4 As Integer
    Dim Sein5 As Integer
    Dim Sein6 As Integer
    Dim Sein7 As Integer
    Dim Sein8 As Integer
    Dim Sein1PosAdres As Integer
    Dim Sein2PosAdres As Integer
    Dim Sein3PosAdres As Integer
    Dim Sein4PosAdres As Integer
    Dim Sein5PosAdres As Integer
    Dim Sein6PosAdres As Integer
    Dim Sein7PosAdres As Integer
    Dim Sein8PosAdres As Integer
    Dim Vertreksein1PosAdress As Integer
    Dim Vertreksein1 As Integer
    Dim Select1Groen1Rood0 As Integer
    Dim Select2Groen1Rood0 As Integer
    Dim Select3Groen1Rood0 As Integer
    Dim Select4Groen1Rood0 As Integer
    Dim Select5Groen1Rood0 As Integer
    Dim Select6Groen1Rood0 As Integer
    Dim Select7Groen1Rood0 As Integer
    Dim Select8Groen1Rood0 As Integer
    Dim Pendel1teller As Integer
    Dim Pendel2teller As Integer
    Dim SeinPendel1 As Integer
    Dim Sein1PendelAdres As Integer
    Dim SelectPendel1Groen1Rood0 As Integer
    Dim SeinPendel2 As Integer
    Dim Sein2PendelAdres As Integer
    Dim SelectPendel2Groen1Rood0 As Integer
    Dim SeinPendel3 As Integer
    Dim Sein3PendelAdres As Integer
    Dim SelectPendel3Groen1Rood0 As Integer
    Dim SeinPendel4 As Integer
    Dim Sein4PendelAdres As Integer
    Dim SelectPendel4Groen1Rood0 As Integer

    Dim MuisvastX As Integer
    Dim MuisvastY As Integer
    Dim TweeKlik1 As Integer
    Dim TweeKlik2 As Integer
    Dim NetvoedingTeller As Integer
    Dim TimerTeller17 As Integer


    'Declarations for serial port object
    Public Declare Function BlockInput Lib "user32" (ByVal fBlock As Boolean) As Boolean
    ''' <summary>
    ''' Shared, so one port object belongs to the class and not to a form instance. It outlives the
    ''' form and every Form1 sees the same one. Connecting points it at SerialPort1 itself, because
    ''' Windows opens a COM port for one handle only: a second port object on the same port name
    ''' would make its Open throw UnauthorizedAccessException.
    ''' </summary>
    Private Shared _serialPort As SerialPort
    ''' <summary>
    ''' Typed as the general Array class, so it can hold any array, for example the String() that
    ''' SerialPort.GetPortNames returns. Indexing it yields Object, which needs late binding or a
    ''' cast to be used as a string.
    ''' </summary>
    Dim myport As Array
    ''' <summary>
    ''' Starts as Nothing, like the other String fields, until a port name is stored.
    ''' </summary>
    Dim comPORT As String
    Dim receivedData As String
    ''' <summary>
    ''' The list is Nothing until code creates it with New. Calling Add or reading Count before that
    ''' throws NullReferenceException.
    ''' </summary>
    Dim myUsbSerialDevices As List(Of UsbSerialDevices)
    ''' <summary>
    ''' A Thread whose IsBackground is False keeps the process running after the form closes, until
    ''' its method returns. Code that starts one here must either mark it as a background thread or
    ''' make its loop end.
    ''' </summary>
    Dim LeesDraad As Threading.Thread
    ''' <summary>
    ''' Start-up: the loco memory DataGridView5 (row = address 0..10000, column 0 speed, 1 direction,
    ''' 2..30 F0..F28), the loaders Timer12 (settings) and Timer15 (routes), Timer10 and Timer4, the
    ''' locs, aspects and shuttle settings, and the lists of the signal decoders and the routes.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The table is built fully in memory before the grid sees it. 31 columns by 10001 rows
        ' gives 310,031 cells, each starting as a boxed Integer 0.
        Dim LocGeheugen As New DataTable
        ' 0 To 30 is inclusive, which gives 31 columns named "Kolom0" through "Kolom30". The
        ' columns are typed Object, so a cell can later hold a value of any type.
        For Kolom = 0 To 30
            ' Columns.Add returns the new DataColumn, and setting its DefaultValue before any row
            ' exists is what makes every row start at 0. If the rows were added first, their cells
            ' in this column would hold DBNull instead of 0.
            LocGeheugen.Columns.Add("Kolom" & Kolom, GetType(Object)).DefaultValue = 0
        Next
        ' The range is inclusive, which gives 10001 rows, so a row index equals the address with
        ' no offset; address 3 is row 3, and 10000 is the last row. Rows.Add() with no arguments
        ' fills each cell from its column's DefaultValue.
        For Adres = 0 To 10000
            LocGeheugen.Rows.Add()
        Next
        ' Binding only after all rows exist keeps the grid from reacting to each of the 10001
        ' additions. With AutoGenerateColumns left at its default, the grid makes one column per
        ' table column, headed with the Kolom names, and edits in the grid are written back into
        ' the table.
        DataGridView5.DataSource = LocGeheugen
        ' Enabling a Windows Forms timer only schedules it. Its first Tick is dispatched by the
        ' message loop, which does not run again until Load returns, so each timer first sees the
        ' grids after they are loaded.
        Timer12.Enabled = True
        Timer15.Enabled = True
        Timer10.Enabled = True
        Timer4.Enabled = True
        ' The three reads run before the combo boxes are filled. The aspect loop below reads
        ' DataGridView3, so it depends on the second call having completed.
        BestandInlezen(DataGridView1, "tractiematerieel.txt", 4)
        ' Row 0 of this grid supplies the aspect texts below through Cells(0) to Cells(7). If the
        ' grid ends up with no row 0, or with fewer than eight cells, the loop throws
        ' ArgumentOutOfRangeException and the rest of Load, VerbindAutomatisch included, is
        ' skipped.
        BestandInlezen(DataGridView3, "aspecten.txt", 12)
        ' DataGridView6 is read last, from "pendel.txt" with 30. Nothing later in Load depends on
        ' its contents.
        BestandInlezen(DataGridView6, "pendel.txt", 30)
        ' NS663: the index is the value Button38 writes into CV3, CV4 and CV5.
        ComboBox2.Items.AddRange({"Waarde 0 (standaard)", "Waarde 1"})
        ComboBox3.Items.AddRange({"Waarde 0 (standaard)", "Waarde 1"})
        ' The texts here are display strings only. Code reading the box gets SelectedIndex 0 or 1,
        ' or -1 while nothing is chosen.
        ComboBox4.Items.AddRange({"Vertreksein apart (V-Sein)", "Groen-/Geel-knipper (standaard)"})
        ' NS678/NS680: index 0 writes CV8 = 33, index 1 CV8 = 8.
        ComboBox5.Items.AddRange({"Vertreksein apart (V-Sein)", "Groen-/Geel-knipper (standaard)"})
        ' The signal aspects a route picks, filled as Rijwegen beheren fills them.
        For Each Aspecten In {ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15}
            ' Only columns 0 to 7 are copied. Any further columns of DataGridView3 never appear in
            ' these lists, and later edits to row 0 are not reflected because the values are
            ' copied once.
            For Kolom = 0 To 7
                ' Cell values are Objects and are added as they are, with the box showing each
                ' item's ToString. A DBNull value is added as an item that shows as an empty
                ' string, while a Nothing value makes Items.Add throw ArgumentNullException.
                Aspecten.Items.Add(DataGridView3.Rows(0).Cells(Kolom).Value)
            Next
        Next
        ' Called last, after the grids, combo boxes and timers are set up. Any exception thrown
        ' earlier in Load means this call never happens.
        VerbindAutomatisch()
    End Sub
End Class
