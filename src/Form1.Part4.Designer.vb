Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Panel4.Controls.Add(Label197)
        Panel4.Controls.Add(Label202)
        Panel4.Controls.Add(Label201)
        Panel4.Controls.Add(Button130)
        Panel4.Controls.Add(Label200)
        Panel4.Controls.Add(Label198)
        Panel4.Controls.Add(ComboBox16)
        Panel4.Controls.Add(TextBox2)
        Panel4.Controls.Add(Label196)
        Panel4.Controls.Add(Button128)
        Panel4.Controls.Add(Label16)
        Panel4.Controls.Add(Button127)
        Panel4.Controls.Add(TextBox1)
        Panel4.Controls.Add(ProgressBar6)
        Panel4.Controls.Add(Button8)
        Panel4.Controls.Add(ComboBox17)
        Panel4.Controls.Add(PictureBox73)
        Panel4.Controls.Add(Label199)
        Panel4.Controls.Add(PictureBox78)
        Panel4.Controls.Add(PictureBox77)
        Panel4.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Panel4, "Panel4")
        Panel4.Name = "Panel4"
        ''
        ''PictureBox72
        ''
        resources.ApplyResources(PictureBox72, "PictureBox72")
        PictureBox72.Name = "PictureBox72"
        PictureBox72.TabStop = False
        ''
        ''PictureBox71
        ''
        resources.ApplyResources(PictureBox71, "PictureBox71")
        PictureBox71.Name = "PictureBox71"
        PictureBox71.TabStop = False
        ''
        ''CheckBox11
        ''
        resources.ApplyResources(CheckBox11, "CheckBox11")
        CheckBox11.Name = "CheckBox11"
        CheckBox11.UseVisualStyleBackColor = True
        ''
        ''Label45
        ''
        resources.ApplyResources(Label45, "Label45")
        Label45.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label45.Name = "Label45"
        ''
        ''Button9
        ''
        Button9.BackColor = System.Drawing.Color.LightSteelBlue
        Button9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button9, "Button9")
        Button9.Name = "Button9"
        Button9.TabStop = False
        Button9.UseVisualStyleBackColor = False
        ''
        ''Label197
        ''
        resources.ApplyResources(Label197, "Label197")
        Label197.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label197.Name = "Label197"
        ''
        ''Label202
        ''
        resources.ApplyResources(Label202, "Label202")
        Label202.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label202.Name = "Label202"
        ''
        ''Label201
        ''
        resources.ApplyResources(Label201, "Label201")
        Label201.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label201.Name = "Label201"
        ''
        ''Button130
        ''
        Button130.BackColor = System.Drawing.Color.LightSteelBlue
        Button130.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button130, "Button130")
        Button130.Name = "Button130"
        Button130.TabStop = False
        Button130.UseVisualStyleBackColor = False
        ''
        ''Label200
        ''
        resources.ApplyResources(Label200, "Label200")
        Label200.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label200.Name = "Label200"
        ''
        ''Label198
        ''
        resources.ApplyResources(Label198, "Label198")
        Label198.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label198.Name = "Label198"
        ''
        ''ComboBox16
        ''
        ComboBox16.DropDownHeight = 200
        ComboBox16.DropDownWidth = 20
        ComboBox16.FormattingEnabled = True
        resources.ApplyResources(ComboBox16, "ComboBox16")
        ComboBox16.Name = "ComboBox16"
        ''
        ''TextBox2
        ''
        resources.ApplyResources(TextBox2, "TextBox2")
        TextBox2.Name = "TextBox2"
        ''
        ''Label196
        ''
        resources.ApplyResources(Label196, "Label196")
        Label196.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label196.Name = "Label196"
        ''
        ''Button128
        ''
        Button128.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button128, "Button128")
        Button128.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button128.Name = "Button128"
        Button128.UseVisualStyleBackColor = False
        ''
        ''Label16
        ''
        resources.ApplyResources(Label16, "Label16")
        Label16.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label16.Name = "Label16"
        ''
        ''Button127
        ''
        Button127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button127, "Button127")
        Button127.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button127.Name = "Button127"
        Button127.UseVisualStyleBackColor = False
        ''
        ''TextBox1
        ''
        resources.ApplyResources(TextBox1, "TextBox1")
        TextBox1.Name = "TextBox1"
        ''
        ''ProgressBar6
        ''
        resources.ApplyResources(ProgressBar6, "ProgressBar6")
        ProgressBar6.Name = "ProgressBar6"
        ProgressBar6.Value = 100
        ''
        ''Button8
        ''
        Button8.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button8, "Button8")
        Button8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button8.Name = "Button8"
        Button8.TabStop = False
        Button8.UseVisualStyleBackColor = False
        ''
        ''ComboBox17
        ''
        ComboBox17.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        ComboBox17.AllowDrop = True
        ComboBox17.FormattingEnabled = True
        resources.ApplyResources(ComboBox17, "ComboBox17")
        ComboBox17.Name = "ComboBox17"
        ComboBox17.Tag = ""
        ''
        ''PictureBox73
        ''
        resources.ApplyResources(PictureBox73, "PictureBox73")
        PictureBox73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox73.Name = "PictureBox73"
        PictureBox73.TabStop = False
        ''
        ''Label199
        ''
        resources.ApplyResources(Label199, "Label199")
        Label199.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Label199.Name = "Label199"
        ''
        ''PictureBox78
        ''
        resources.ApplyResources(PictureBox78, "PictureBox78")
        PictureBox78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox78.Name = "PictureBox78"
        PictureBox78.TabStop = False
        ''
        ''PictureBox77
        ''
        resources.ApplyResources(PictureBox77, "PictureBox77")
        PictureBox77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox77.Name = "PictureBox77"
        PictureBox77.TabStop = False
        ''
        ''PictureBox101
        ''
        resources.ApplyResources(PictureBox101, "PictureBox101")
        PictureBox101.Name = "PictureBox101"
        PictureBox101.TabStop = False
        ''
        ''Panel10
        ''
        Panel10.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel10.Controls.Add(Label225)
        Panel10.Controls.Add(PictureBox102)
        Panel10.Controls.Add(TextBox59)
        Panel10.Controls.Add(TextBox57)
        Panel10.Controls.Add(TextBox54)
        Panel10.Controls.Add(TextBox58)
        Panel10.Controls.Add(TextBox56)
        Panel10.Controls.Add(TextBox55)
        Panel10.Controls.Add(TextBox53)
        Panel10.Controls.Add(TextBox52)
        Panel10.Controls.Add(Button5)
        Panel10.Controls.Add(Button4)
        Panel10.Controls.Add(Label192)
        Panel10.Controls.Add(Label193)
        Panel10.Controls.Add(Label189)
        Panel10.Controls.Add(Label190)
        Panel10.Controls.Add(Label191)
        Panel10.Controls.Add(Label148)
        Panel10.Controls.Add(Label1)
        Panel10.Controls.Add(Button7)
        Panel10.Controls.Add(Label218)
        Panel10.Controls.Add(PictureBox68)
        Panel10.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Panel10, "Panel10")
        Panel10.Name = "Panel10"
        ''
        ''Label225
        ''
        resources.ApplyResources(Label225, "Label225")
        Label225.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Label225.Name = "Label225"
        ''
        ''PictureBox102
        ''
        resources.ApplyResources(PictureBox102, "PictureBox102")
        PictureBox102.Name = "PictureBox102"
        PictureBox102.TabStop = False
        ''
        ''TextBox59
        ''
        resources.ApplyResources(TextBox59, "TextBox59")
        TextBox59.Name = "TextBox59"
        ''
        ''TextBox57
        ''
        resources.ApplyResources(TextBox57, "TextBox57")
        TextBox57.Name = "TextBox57"
        ''
        ''TextBox54
        ''
        resources.ApplyResources(TextBox54, "TextBox54")
        TextBox54.Name = "TextBox54"
        ''
        ''TextBox58
        ''
        resources.ApplyResources(TextBox58, "TextBox58")
        TextBox58.Name = "TextBox58"
        ''
        ''TextBox56
        ''
        resources.ApplyResources(TextBox56, "TextBox56")
        TextBox56.Name = "TextBox56"
        ''
        ''TextBox55
        ''
        resources.ApplyResources(TextBox55, "TextBox55")
        TextBox55.Name = "TextBox55"
        ''
        ''TextBox53
        ''
        resources.ApplyResources(TextBox53, "TextBox53")
        TextBox53.Name = "TextBox53"
        ''
        ''TextBox52
        ''
        resources.ApplyResources(TextBox52, "TextBox52")
        TextBox52.Name = "TextBox52"
        ''
        ''Button5
        ''
        Button5.BackColor = System.Drawing.Color.LightSteelBlue
        Button5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button5, "Button5")
        Button5.Name = "Button5"
        Button5.UseVisualStyleBackColor = False
        ''
        ''Button4
        ''
        Button4.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button4, "Button4")
        Button4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button4.Name = "Button4"
        Button4.TabStop = False
        Button4.UseVisualStyleBackColor = False
        ''
        ''Label192
        ''
        resources.ApplyResources(Label192, "Label192")
        Label192.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label192.Name = "Label192"
        ''
        ''Label193
        ''
        resources.ApplyResources(Label193, "Label193")
        Label193.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label193.Name = "Label193"
        ''
        ''Label189
        ''
        resources.ApplyResources(Label189, "Label189")
        Label189.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label189.Name = "Label189"
        ''
        ''Label190
        ''
        resources.ApplyResources(Label190, "Label190")
        Label190.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label190.Name = "Label190"
        ''
        ''Label191
        ''
        resources.ApplyResources(Label191, "Label191")
        Label191.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label191.Name = "Label191"
        ''
        ''Label148
        ''
        resources.ApplyResources(Label148, "Label148")
        Label148.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label148.Name = "Label148"
        ''
        ''Label1
        ''
        resources.ApplyResources(Label1, "Label1")
        Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label1.Name = "Label1"
        ''
        ''Button7
        ''
        Button7.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button7, "Button7")
        Button7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button7.Name = "Button7"
        Button7.TabStop = False
        Button7.UseVisualStyleBackColor = False
        ''
        ''Label218
        ''
        resources.ApplyResources(Label218, "Label218")
        Label218.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label218.Name = "Label218"
        ''
        ''PictureBox68
        ''
        resources.ApplyResources(PictureBox68, "PictureBox68")
        PictureBox68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox68.Name = "PictureBox68"
        PictureBox68.TabStop = False
        ''
        ''DataGridView2
        ''
        DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(DataGridView2, "DataGridView2")
        DataGridView2.Name = "DataGridView2"
        DataGridView2.RowTemplate.Height = 24
        ''
        ''Label2
        ''
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        ''
        ''Timer11
        ''
        Timer11.Interval = 200
        ''
        ''DataGridView3
        ''
        DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(DataGridView3, "DataGridView3")
        DataGridView3.Name = "DataGridView3"
        DataGridView3.RowTemplate.Height = 24
        ''
        ''Timer6
        ''
        Timer6.Interval = 1000
        ''
        ''Label12
        ''
        resources.ApplyResources(Label12, "Label12")
        Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label12.Name = "Label12"
        ''
        ''Label20
        ''
        resources.ApplyResources(Label20, "Label20")
        Label20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label20.Name = "Label20"
        ''
        ''Label21
        ''
        resources.ApplyResources(Label21, "Label21")
        Label21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label21.Name = "Label21"
        ''
        ''Label26
        ''
        resources.ApplyResources(Label26, "Label26")
        Label26.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label26.Name = "Label26"
        ''
        ''Label27
        ''
        resources.ApplyResources(Label27, "Label27")
        Label27.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label27.Name = "Label27"
        ''
        ''Label28
        ''
        resources.ApplyResources(Label28, "Label28")
        Label28.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label28.Name = "Label28"
        ''
        ''Label29
        ''
        resources.ApplyResources(Label29, "Label29")
        Label29.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label29.Name = "Label29"
        ''
        ''Label30
        ''
        resources.ApplyResources(Label30, "Label30")
        Label30.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label30.Name = "Label30"
        ''
        ''Label31
        ''
        resources.ApplyResources(Label31, "Label31")
        Label31.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label31.Name = "Label31"
        ''
        ''Label32
        ''
        resources.ApplyResources(Label32, "Label32")
        Label32.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label32.Name = "Label32"
        ''
        ''Label33
        ''
        resources.ApplyResources(Label33, "Label33")
        Label33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label33.Name = "Label33"
        ''
        ''Label34
        ''
        resources.ApplyResources(Label34, "Label34")
        Label34.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label34.Name = "Label34"
        ''
        ''Label35
        ''
        resources.ApplyResources(Label35, "Label35")
        Label35.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label35.Name = "Label35"
        ''
        ''Label36
        ''
        resources.ApplyResources(Label36, "Label36")
        Label36.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label36.Name = "Label36"
        ''
        ''Label37
        ''
        resources.ApplyResources(Label37, "Label37")
        Label37.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label37.Name = "Label37"
        ''
        ''Label39
        ''
        resources.ApplyResources(Label39, "Label39")
        Label39.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label39.Name = "Label39"
        ''
        ''Label40
        ''
        resources.ApplyResources(Label40, "Label40")
        Label40.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label40.Name = "Label40"
        ''
        ''Label41
        ''
        resources.ApplyResources(Label41, "Label41")
        Label41.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label41.Name = "Label41"
        ''
        ''Label42
        ''
        resources.ApplyResources(Label42, "Label42")
        Label42.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label42.Name = "Label42"
        ''
        ''Label43
        ''
        resources.ApplyResources(Label43, "Label43")
        Label43.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label43.Name = "Label43"
        ''
        ''Label44
        ''
        resources.ApplyResources(Label44, "Label44")
        Label44.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label44.Name = "Label44"
        ''
        ''PictureBox12
        ''
        resources.ApplyResources(PictureBox12, "PictureBox12")
        PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox12.Name = "PictureBox12"
        PictureBox12.TabStop = False
        ''
        ''DataGridView4
        ''
        DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(DataGridView4, "DataGridView4")
        DataGridView4.Name = "DataGridView4"
        DataGridView4.RowTemplate.Height = 24
        ''
        ''Timer12
        ''
        Timer12.Interval = 10
        Timer12.Tag = ""
        ''
        ''DataGridView5
        ''
        DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(DataGridView5, "DataGridView5")
        DataGridView5.Name = "DataGridView5"
        DataGridView5.RowTemplate.Height = 24
        ''
        ''Timer13
        ''
        Timer13.Interval = 10
        Timer13.Tag = ""
        ''
        ''Timer14
        ''
        Timer14.Interval = 10
        Timer14.Tag = ""
        ''
        ''PictureBox80
        ''
        resources.ApplyResources(PictureBox80, "PictureBox80")
        PictureBox80.Name = "PictureBox80"
        PictureBox80.TabStop = False
        ''
        ''PictureBox84
        ''
        resources.ApplyResources(PictureBox84, "PictureBox84")
        PictureBox84.Name = "PictureBox84"
        PictureBox84.TabStop = False
        ''
        ''Label144
        ''
        resources.ApplyResources(Label144, "Label144")
        Label144.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label144.Name = "Label144"
        ''
        ''PictureBox90
        ''
        PictureBox90.BackColor = System.Drawing.Color.Gray
        PictureBox90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(PictureBox90, "PictureBox90")
        PictureBox90.Name = "PictureBox90"
        PictureBox90.TabStop = False
        ''
        ''PictureBox85
        ''
        resources.ApplyResources(PictureBox85, "PictureBox85")
        PictureBox85.Name = "PictureBox85"
        PictureBox85.TabStop = False
        ''
        ''PictureBox86
        ''
        resources.ApplyResources(PictureBox86, "PictureBox86")
        PictureBox86.Name = "PictureBox86"
        PictureBox86.TabStop = False
        ''
        ''TextBox34
        ''
        resources.ApplyResources(TextBox34, "TextBox34")
        TextBox34.Name = "TextBox34"
        ''
        ''PictureBox91
        ''
        PictureBox91.BackColor = System.Drawing.Color.Gray
        PictureBox91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(PictureBox91, "PictureBox91")
        PictureBox91.Name = "PictureBox91"
        PictureBox91.TabStop = False
        ''
        ''Label205
        ''
        resources.ApplyResources(Label205, "Label205")
        Label205.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label205.Name = "Label205"
        ''
        ''Timer16
        ''
        Timer16.Interval = 1
        ''
        ''PictureBox88
        ''
        resources.ApplyResources(PictureBox88, "PictureBox88")
        PictureBox88.Name = "PictureBox88"
        PictureBox88.TabStop = False
        ''
        ''PictureBox89
        ''
        PictureBox89.BackColor = System.Drawing.Color.Transparent
        PictureBox89.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox89, "PictureBox89")
        PictureBox89.Name = "PictureBox89"
        PictureBox89.TabStop = False
        ''
        ''PictureBox92
        ''
        PictureBox92.BackColor = System.Drawing.Color.Transparent
        PictureBox92.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox92, "PictureBox92")
        PictureBox92.Name = "PictureBox92"
        PictureBox92.TabStop = False
        ''
        ''TextBox36
        ''
        resources.ApplyResources(TextBox36, "TextBox36")
        TextBox36.Name = "TextBox36"
        ''
        ''Button129
        ''
        Button129.BackColor = System.Drawing.Color.CadetBlue
        resources.ApplyResources(Button129, "Button129")
        Button129.Name = "Button129"
        Button129.TabStop = False
        Button129.UseVisualStyleBackColor = False
        ''
        ''Panel11
        ''
        Panel11.BackColor = System.Drawing.Color.Gainsboro
        Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel11.Controls.Add(PanelMeter)
        Panel11.Controls.Add(TextBox40)
        Panel11.Controls.Add(TextBox39)
        Panel11.Controls.Add(TextBox38)
        Panel11.Controls.Add(TextBox37)
        Panel11.Controls.Add(PictureBox97)
        Panel11.Controls.Add(PictureBox96)
        Panel11.Controls.Add(PictureBox95)
        Panel11.Controls.Add(PictureBox75)
        Panel11.Controls.Add(PictureBox94)
        Panel11.Controls.Add(PictureBox98)
        Panel11.Controls.Add(PictureBox99)
        Panel11.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Panel11, "Panel11")
        Panel11.Name = "Panel11"
        ''
        ''PanelMeter
        ''
        PanelMeter.BackColor = System.Drawing.Color.Transparent
        PanelMeter.Controls.Add(Label312)
        PanelMeter.Controls.Add(Label311)
        PanelMeter.Controls.Add(Label310)
        PanelMeter.Controls.Add(Label309)
        PanelMeter.Controls.Add(Label308)
        PanelMeter.Controls.Add(Label307)
        PanelMeter.Controls.Add(Label306)
        PanelMeter.Controls.Add(Label305)
        PanelMeter.Controls.Add(Label304)
        PanelMeter.Controls.Add(Label303)
        PanelMeter.Controls.Add(Label302)
        PanelMeter.Controls.Add(Label301)
        PanelMeter.Controls.Add(Label300)
        resources.ApplyResources(PanelMeter, "PanelMeter")
        PanelMeter.Name = "PanelMeter"
        ''
        ''Label312
        ''
        resources.ApplyResources(Label312, "Label312")
        Label312.BackColor = System.Drawing.Color.Transparent
        Label312.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label312.Name = "Label312"
        ''
        ''Label311
        ''
        resources.ApplyResources(Label311, "Label311")
        Label311.BackColor = System.Drawing.Color.Transparent
        Label311.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label311.Name = "Label311"
        ''
        ''Label310
        ''
        resources.ApplyResources(Label310, "Label310")
        Label310.BackColor = System.Drawing.Color.Transparent
        Label310.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label310.Name = "Label310"
        ''
        ''Label309
        ''
        resources.ApplyResources(Label309, "Label309")
        Label309.BackColor = System.Drawing.Color.Transparent
        Label309.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label309.Name = "Label309"
        ''
        ''Label308
        ''
        resources.ApplyResources(Label308, "Label308")
        Label308.BackColor = System.Drawing.Color.Transparent
        Label308.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label308.Name = "Label308"
        ''
        ''Label307
        ''
        resources.ApplyResources(Label307, "Label307")
        Label307.BackColor = System.Drawing.Color.Transparent
        Label307.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label307.Name = "Label307"
        ''
        ''Label306
        ''
        resources.ApplyResources(Label306, "Label306")
        Label306.BackColor = System.Drawing.Color.Transparent
        Label306.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label306.Name = "Label306"
        ''
        ''Label305
        ''
        resources.ApplyResources(Label305, "Label305")
        Label305.BackColor = System.Drawing.Color.Transparent
        Label305.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label305.Name = "Label305"
        ''
        ''Label304
        ''
        resources.ApplyResources(Label304, "Label304")
        Label304.BackColor = System.Drawing.Color.Transparent
        Label304.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label304.Name = "Label304"
        ''
        ''Label303
        ''
        resources.ApplyResources(Label303, "Label303")
        Label303.BackColor = System.Drawing.Color.Transparent
        Label303.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label303.Name = "Label303"
        ''
        ''Label302
        ''
        resources.ApplyResources(Label302, "Label302")
        Label302.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label302.Name = "Label302"
        ''
        ''Label301
        ''
        resources.ApplyResources(Label301, "Label301")
        Label301.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label301.Name = "Label301"
        ''
        ''Label300
        ''
        resources.ApplyResources(Label300, "Label300")
        Label300.BackColor = System.Drawing.Color.Transparent
        Label300.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label300.Name = "Label300"
        Label300.UseCompatibleTextRendering = True
        Label300.UseMnemonic = False
        ''
        ''TextBox40
        ''
        TextBox40.BackColor = System.Drawing.Color.Gainsboro
        TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(TextBox40, "TextBox40")
        TextBox40.Name = "TextBox40"
        TextBox40.ReadOnly = True
        TextBox40.TabStop = False
        ''
        ''TextBox39
        ''
        TextBox39.BackColor = System.Drawing.Color.Gainsboro
        TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(TextBox39, "TextBox39")
        TextBox39.Name = "TextBox39"
        TextBox39.ReadOnly = True
        TextBox39.TabStop = False
        ''
        ''TextBox38
        ''
        TextBox38.BackColor = System.Drawing.Color.Gainsboro
        TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(TextBox38, "TextBox38")
        TextBox38.Name = "TextBox38"
        TextBox38.ReadOnly = True
        TextBox38.TabStop = False
        ''
        ''TextBox37
        ''
        TextBox37.BackColor = System.Drawing.Color.Gainsboro
        TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(TextBox37, "TextBox37")
        TextBox37.Name = "TextBox37"
        TextBox37.ReadOnly = True
        TextBox37.TabStop = False
        ''
        ''PictureBox97
        ''
        PictureBox97.BackColor = System.Drawing.Color.Transparent
        PictureBox97.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox97, "PictureBox97")
        PictureBox97.Name = "PictureBox97"
        PictureBox97.TabStop = False
        ''
        ''PictureBox96
        ''
        PictureBox96.BackColor = System.Drawing.Color.Transparent
        PictureBox96.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox96, "PictureBox96")
        PictureBox96.Name = "PictureBox96"
        PictureBox96.TabStop = False
        ''
        ''PictureBox95
        ''
        PictureBox95.BackColor = System.Drawing.Color.Transparent
        PictureBox95.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox95, "PictureBox95")
        PictureBox95.Name = "PictureBox95"
        PictureBox95.TabStop = False
        ''
        ''PictureBox75
        ''
        PictureBox75.BackColor = System.Drawing.Color.Transparent
        PictureBox75.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox75, "PictureBox75")
        PictureBox75.Name = "PictureBox75"
        PictureBox75.TabStop = False
        ''
        ''PictureBox94
        ''
        resources.ApplyResources(PictureBox94, "PictureBox94")
        PictureBox94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox94.Name = "PictureBox94"
        PictureBox94.TabStop = False
        ''
        ''PictureBox98
        ''
        resources.ApplyResources(PictureBox98, "PictureBox98")
        PictureBox98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox98.Name = "PictureBox98"
        PictureBox98.TabStop = False
        ''
        ''PictureBox99
        ''
        resources.ApplyResources(PictureBox99, "PictureBox99")
        PictureBox99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox99.Name = "PictureBox99"
        PictureBox99.TabStop = False
        ''
        ''Panel14
        ''
        Panel14.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel14.Controls.Add(PictureBox135)
        Panel14.Controls.Add(Label279)
        Panel14.Controls.Add(Label280)
        Panel14.Controls.Add(Label281)
        Panel14.Controls.Add(Label282)
        Panel14.Controls.Add(PictureBox79)
        Panel14.Controls.Add(Label283)
        Panel14.Controls.Add(Label284)
        Panel14.Controls.Add(Label285)
        Panel14.Controls.Add(Label286)
        Panel14.Controls.Add(Button132)
        Panel14.Controls.Add(ProgressBar8)
        Panel14.Controls.Add(Button148)
        Panel14.Controls.Add(Label287)
        Panel14.Controls.Add(Label288)
        Panel14.Controls.Add(Label289)
        Panel14.Controls.Add(NumericUpDown29)
        Panel14.Controls.Add(NumericUpDown35)
        Panel14.Controls.Add(NumericUpDown37)
        Panel14.Controls.Add(NumericUpDown38)
        Panel14.Controls.Add(TrackBar14)
        Panel14.Controls.Add(TrackBar15)
        Panel14.Controls.Add(TrackBar16)
        Panel14.Controls.Add(Label290)
        Panel14.Controls.Add(Label291)
        Panel14.Controls.Add(Label292)
        Panel14.Controls.Add(Label293)
        Panel14.Controls.Add(PictureBox129)
        Panel14.Controls.Add(NumericUpDown39)
        Panel14.Controls.Add(Button149)
        Panel14.Controls.Add(PictureBox130)
        Panel14.Controls.Add(Label294)
        Panel14.Controls.Add(Label295)
        Panel14.Controls.Add(Label296)
        Panel14.Controls.Add(Label297)
        Panel14.Controls.Add(Label298)
        Panel14.Controls.Add(Label299)
        Panel14.Controls.Add(Button150)
        Panel14.Controls.Add(Button151)
        Panel14.Controls.Add(Button152)
        Panel14.Controls.Add(Button153)
        Panel14.Controls.Add(Button154)
        Panel14.Controls.Add(Button155)
        Panel14.Controls.Add(Button156)
        Panel14.Controls.Add(Button157)
        Panel14.Controls.Add(PictureBox131)
        Panel14.Controls.Add(PictureBox132)
        Panel14.Controls.Add(PictureBox133)
        Panel14.Controls.Add(PictureBox134)
        Panel14.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Panel14, "Panel14")
        Panel14.Name = "Panel14"
        ''
        ''PictureBox135
        ''
        resources.ApplyResources(PictureBox135, "PictureBox135")
        PictureBox135.Name = "PictureBox135"
        PictureBox135.TabStop = False
        ''
        ''Label279
        ''
        resources.ApplyResources(Label279, "Label279")
        Label279.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label279.Name = "Label279"
        ''
        ''Label280
        ''
        resources.ApplyResources(Label280, "Label280")
        Label280.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label280.Name = "Label280"
        ''
        ''Label281
        ''
        resources.ApplyResources(Label281, "Label281")
        Label281.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label281.Name = "Label281"
        ''
        ''Label282
        ''
        resources.ApplyResources(Label282, "Label282")
        Label282.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label282.Name = "Label282"
        ''
        ''PictureBox79
        ''
        resources.ApplyResources(PictureBox79, "PictureBox79")
        PictureBox79.Name = "PictureBox79"
        PictureBox79.TabStop = False
        ''
        ''Label283
        ''
        resources.ApplyResources(Label283, "Label283")
        Label283.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label283.Name = "Label283"
        ''
        ''Label284
        ''
        resources.ApplyResources(Label284, "Label284")
        Label284.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label284.Name = "Label284"
        ''
        ''Label285
        ''
        resources.ApplyResources(Label285, "Label285")
        Label285.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label285.Name = "Label285"
        ''
        ''Label286
        ''
        resources.ApplyResources(Label286, "Label286")
        Label286.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label286.Name = "Label286"
        ''
        ''Button132
        ''
        Button132.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button132, "Button132")
        Button132.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button132.Name = "Button132"
        Button132.UseVisualStyleBackColor = False
        ''
        ''ProgressBar8
        ''
        resources.ApplyResources(ProgressBar8, "ProgressBar8")
        ProgressBar8.Name = "ProgressBar8"
        ProgressBar8.Value = 100
        ''
        ''Button148
        ''
        Button148.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button148, "Button148")
        Button148.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button148.Name = "Button148"
        Button148.TabStop = False
        Button148.UseVisualStyleBackColor = False
        ''
        ''Label287
        ''
        resources.ApplyResources(Label287, "Label287")
        Label287.BackColor = System.Drawing.Color.Transparent
        Label287.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label287.Name = "Label287"
        ''
        ''Label288
        ''
        resources.ApplyResources(Label288, "Label288")
        Label288.BackColor = System.Drawing.Color.Transparent
        Label288.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label288.Name = "Label288"
        ''
        ''Label289
        ''
        resources.ApplyResources(Label289, "Label289")
        Label289.BackColor = System.Drawing.Color.Transparent
        Label289.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label289.Name = "Label289"
        ''
        ''NumericUpDown29
        ''
        resources.ApplyResources(NumericUpDown29, "NumericUpDown29")
        NumericUpDown29.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        NumericUpDown29.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumericUpDown29.Name = "NumericUpDown29"
        NumericUpDown29.Value = New Decimal(New Integer() {8, 0, 0, 0})
        ''
        ''NumericUpDown35
        ''
        resources.ApplyResources(NumericUpDown35, "NumericUpDown35")
        NumericUpDown35.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        NumericUpDown35.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        NumericUpDown35.Name = "NumericUpDown35"
        NumericUpDown35.Value = New Decimal(New Integer() {2, 0, 0, 0})
        ''
        ''NumericUpDown37
        ''
        resources.ApplyResources(NumericUpDown37, "NumericUpDown37")
        NumericUpDown37.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        NumericUpDown37.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumericUpDown37.Name = "NumericUpDown37"
        TrackBar16.Maximum = 15
        TrackBar16.Minimum = 1
        NumericUpDown37.Value = New Decimal(New Integer() {15, 0, 0, 0})
        ''
        ''NumericUpDown38
        ''
        resources.ApplyResources(NumericUpDown38, "NumericUpDown38")
        NumericUpDown38.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        NumericUpDown38.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumericUpDown38.Name = "NumericUpDown38"
        NumericUpDown38.Value = New Decimal(New Integer() {1, 0, 0, 0})
        ''
        ''TrackBar14
        ''
        resources.ApplyResources(TrackBar14, "TrackBar14")
        TrackBar14.Maximum = 20
        TrackBar14.Minimum = 1
        TrackBar14.Name = "TrackBar14"
        TrackBar14.TabStop = False
        TrackBar14.TickStyle = System.Windows.Forms.TickStyle.None
        TrackBar14.Value = 8
        ''
        ''TrackBar15
        ''
        resources.ApplyResources(TrackBar15, "TrackBar15")
        TrackBar15.Minimum = 2
        TrackBar15.Name = "TrackBar15"
        TrackBar15.TabStop = False
        TrackBar15.TickStyle = System.Windows.Forms.TickStyle.None
        TrackBar15.Value = 2
        ''
        ''TrackBar16
        ''
        resources.ApplyResources(TrackBar16, "TrackBar16")
        TrackBar16.Name = "TrackBar16"
        TrackBar16.TabStop = False
        TrackBar16.TickStyle = System.Windows.Forms.TickStyle.None
        TrackBar16.Value = 15
        ''
        ''Label290
        ''
        resources.ApplyResources(Label290, "Label290")
        Label290.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label290.Name = "Label290"
        ''
        ''Label291
        ''
        resources.ApplyResources(Label291, "Label291")
        Label291.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label291.Name = "Label291"
        ''
        ''Label292
        ''
        resources.ApplyResources(Label292, "Label292")
        Label292.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label292.Name = "Label292"
        ''
        ''Label293
        ''
        resources.ApplyResources(Label293, "Label293")
        Label293.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label293.Name = "Label293"
        ''
        ''PictureBox129
        ''
        resources.ApplyResources(PictureBox129, "PictureBox129")
        PictureBox129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox129.Name = "PictureBox129"
        PictureBox129.TabStop = False
        ''
        ''NumericUpDown39
        ''
        resources.ApplyResources(NumericUpDown39, "NumericUpDown39")
        NumericUpDown39.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        NumericUpDown39.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumericUpDown39.Name = "NumericUpDown39"
        NumericUpDown39.TabStop = False
        NumericUpDown39.Value = New Decimal(New Integer() {1, 0, 0, 0})
        ''
        ''Button149
        ''
        Button149.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Button149, "Button149")
        Button149.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button149.Name = "Button149"
        Button149.TabStop = False
        Button149.UseVisualStyleBackColor = False
        ''
        ''PictureBox130
        ''
        resources.ApplyResources(PictureBox130, "PictureBox130")
        PictureBox130.Name = "PictureBox130"
        PictureBox130.TabStop = False
        ''
        ''Label294
        ''
        resources.ApplyResources(Label294, "Label294")
        Label294.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label294.Name = "Label294"
        ''
        ''Label295
        ''
        resources.ApplyResources(Label295, "Label295")
        Label295.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Label295.Name = "Label295"
        ''
        ''Label296
        ''
        resources.ApplyResources(Label296, "Label296")
        Label296.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label296.Name = "Label296"
        ''
        ''Label297
        ''
        resources.ApplyResources(Label297, "Label297")
        Label297.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label297.Name = "Label297"
        ''
        ''Label298
        ''
        resources.ApplyResources(Label298, "Label298")
        Label298.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label298.Name = "Label298"
        ''
        ''Label299
        ''
        resources.ApplyResources(Label299, "Label299")
        Label299.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label299.Name = "Label299"
        ''
        ''Button150
        ''
        Button150.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button150, "Button150")
        Button150.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button150.Name = "Button150"
        Button150.TabStop = False
        Button150.UseVisualStyleBackColor = False
        ''
        ''Button151
        ''
        Button151.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Button151, "Button151")
        Button151.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button151.Name = "Button151"
        Button151.TabStop = False
        Button151.UseVisualStyleBackColor = False
        ''
        ''Button152
        ''
        Button152.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Button152, "Button152")
        Button152.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button152.Name = "Button152"
        Button152.TabStop = False
        Button152.UseVisualStyleBackColor = False
        ''
        ''Button153
        ''
        Button153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button153, "Button153")
        Button153.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button153.Name = "Button153"
        Button153.TabStop = False
        Button153.UseVisualStyleBackColor = False
        ''
        ''Button154
        ''
        Button154.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Button154, "Button154")
        Button154.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button154.Name = "Button154"
        Button154.TabStop = False
        Button154.UseVisualStyleBackColor = False
        ''
        ''Button155
        ''
        Button155.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button155, "Button155")
        Button155.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button155.Name = "Button155"
        Button155.TabStop = False
        Button155.UseVisualStyleBackColor = False
        ''
        ''Button156
        ''
        Button156.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Button156, "Button156")
        Button156.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button156.Name = "Button156"
        Button156.TabStop = False
        Button156.UseVisualStyleBackColor = False
        ''
        ''Button157
        ''
        Button157.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button157, "Button157")
        Button157.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button157.Name = "Button157"
        Button157.TabStop = False
        Button157.UseVisualStyleBackColor = False
        ''
        ''PictureBox131
        ''
        resources.ApplyResources(PictureBox131, "PictureBox131")
        PictureBox131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox131.Name = "PictureBox131"
        PictureBox131.TabStop = False
        ''
        ''PictureBox132
        ''
        resources.ApplyResources(PictureBox132, "PictureBox132")
        PictureBox132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox132.Name = "PictureBox132"
        PictureBox132.TabStop = False
        ''
        ''PictureBox133
        ''
        resources.ApplyResources(PictureBox133, "PictureBox133")
        PictureBox133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox133.Name = "PictureBox133"
        PictureBox133.TabStop = False
        ''
        ''PictureBox134
        ''
        resources.ApplyResources(PictureBox134, "PictureBox134")
        PictureBox134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox134.Name = "PictureBox134"
        PictureBox134.TabStop = False
        ''
        ''Panel13
        ''
        Panel13.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel13.Controls.Add(PictureBox128)
        Panel13.Controls.Add(Label237)
        Panel13.Controls.Add(Button135)
        Panel13.Controls.Add(Label236)
        Panel13.Controls.Add(CheckBox17)
        Panel13.Controls.Add(PictureBox115)
        Panel13.Controls.Add(PictureBox114)
        Panel13.Controls.Add(PictureBox103)
        Panel13.Controls.Add(PictureBox105)
        Panel13.Controls.Add(PictureBox104)
        Panel13.Controls.Add(PictureBox125)
        Panel13.Controls.Add(Label235)
        Panel13.Controls.Add(PictureBox124)
        Panel13.Controls.Add(PictureBox123)
        Panel13.Controls.Add(PictureBox121)
        Panel13.Controls.Add(PictureBox122)
        Panel13.Controls.Add(PictureBox120)
        Panel13.Controls.Add(PictureBox119)
        Panel13.Controls.Add(PictureBox117)
        Panel13.Controls.Add(PictureBox118)
        Panel13.Controls.Add(Button138)
        Panel13.Controls.Add(Button134)
        Panel13.Controls.Add(PictureBox116)
        Panel13.Controls.Add(Label232)
        Panel13.Controls.Add(Button136)
        Panel13.Controls.Add(TextBox46)
        Panel13.Controls.Add(Button140)
        Panel13.Controls.Add(Label233)
        Panel13.Controls.Add(NumericUpDown34)
        Panel13.Controls.Add(ComboBox21)
        Panel13.Controls.Add(TextBox43)
        Panel13.Controls.Add(Label208)
        Panel13.Controls.Add(CheckBox15)
        Panel13.Controls.Add(CheckBox16)
        Panel13.Controls.Add(Label228)
        Panel13.Controls.Add(Label229)
        Panel13.Controls.Add(ComboBox22)
        Panel13.Controls.Add(TextBox44)
        Panel13.Controls.Add(Label230)
        Panel13.Controls.Add(Label231)
        Panel13.Controls.Add(ComboBox20)
        Panel13.Controls.Add(TextBox42)
        Panel13.Controls.Add(Label227)
        Panel13.Controls.Add(CheckBox13)
        Panel13.Controls.Add(CheckBox14)
        Panel13.Controls.Add(Label221)
        Panel13.Controls.Add(Label223)
        Panel13.Controls.Add(ComboBox19)
        Panel13.Controls.Add(TextBox41)
        Panel13.Controls.Add(Label222)
        Panel13.Controls.Add(Label211)
        Panel13.Controls.Add(Label212)
        Panel13.Controls.Add(NumericUpDown26)
        Panel13.Controls.Add(Label213)
        Panel13.Controls.Add(Label216)
        Panel13.Controls.Add(NumericUpDown27)
        Panel13.Controls.Add(NumericUpDown28)
        Panel13.Controls.Add(PictureBox113)
        Panel13.Controls.Add(PictureBox106)
        Panel13.Controls.Add(Label207)
        Panel13.Controls.Add(NumericUpDown33)
        Panel13.Controls.Add(Label220)
        Panel13.Controls.Add(Label219)
        Panel13.Controls.Add(NumericUpDown32)
        Panel13.Controls.Add(PictureBox100)
        Panel13.Controls.Add(Label210)
        Panel13.Controls.Add(Label226)
        Panel13.Controls.Add(Label209)
        Panel13.Controls.Add(NumericUpDown30)
        Panel13.Controls.Add(Label217)
        Panel13.Controls.Add(Label224)
        Panel13.Controls.Add(NumericUpDown31)
        Panel13.Controls.Add(NumericUpDown36)
        Panel13.Controls.Add(PictureBox108)
        Panel13.Controls.Add(Label214)
        Panel13.Controls.Add(Button133)
        Panel13.Controls.Add(PictureBox111)
        Panel13.Controls.Add(Label215)
        Panel13.Controls.Add(PictureBox112)
        Panel13.Controls.Add(PictureBox110)
        Panel13.Controls.Add(PictureBox109)
        Panel13.Controls.Add(PictureBox107)
        Panel13.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Panel13, "Panel13")
        Panel13.Name = "Panel13"
        ''
        ''PictureBox128
        ''
        resources.ApplyResources(PictureBox128, "PictureBox128")
        PictureBox128.Name = "PictureBox128"
        PictureBox128.TabStop = False
        ''
        ''Label237
        ''
        resources.ApplyResources(Label237, "Label237")
        Label237.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label237.Name = "Label237"
        ''
        ''Button135
        ''
        Button135.BackColor = System.Drawing.Color.LightSteelBlue
        Button135.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button135, "Button135")
        Button135.Name = "Button135"
        Button135.TabStop = False
        Button135.UseVisualStyleBackColor = False
        ''
        ''Label236
        ''
        resources.ApplyResources(Label236, "Label236")
        Label236.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label236.Name = "Label236"
        ''
        ''CheckBox17
        ''
        resources.ApplyResources(CheckBox17, "CheckBox17")
        CheckBox17.Name = "CheckBox17"
        CheckBox17.TabStop = False
        CheckBox17.UseVisualStyleBackColor = True
        ''
        ''PictureBox115
        ''
        PictureBox115.BackColor = System.Drawing.Color.Transparent
        PictureBox115.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox115, "PictureBox115")
        PictureBox115.Name = "PictureBox115"
        PictureBox115.TabStop = False
        ''
        ''PictureBox114
        ''
        PictureBox114.BackColor = System.Drawing.Color.Transparent
        PictureBox114.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox114, "PictureBox114")
        PictureBox114.Name = "PictureBox114"
        PictureBox114.TabStop = False
        ''
        ''PictureBox103
        ''
        PictureBox103.BackColor = System.Drawing.Color.Transparent
        PictureBox103.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox103, "PictureBox103")
        PictureBox103.Name = "PictureBox103"
        PictureBox103.TabStop = False
        ''
        ''PictureBox105
        ''
        PictureBox105.BackColor = System.Drawing.Color.Transparent
        PictureBox105.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox105, "PictureBox105")
        PictureBox105.Name = "PictureBox105"
        PictureBox105.TabStop = False
        ''
        ''PictureBox104
        ''
        PictureBox104.BackColor = System.Drawing.Color.Transparent
        PictureBox104.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(PictureBox104, "PictureBox104")
        PictureBox104.Name = "PictureBox104"
        PictureBox104.TabStop = False
        ''
        ''PictureBox125
        ''
        resources.ApplyResources(PictureBox125, "PictureBox125")
        PictureBox125.Name = "PictureBox125"
        PictureBox125.TabStop = False
        ''
        ''Label235
        ''
        resources.ApplyResources(Label235, "Label235")
        Label235.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label235.Name = "Label235"
        ''
        ''PictureBox124
        ''
        resources.ApplyResources(PictureBox124, "PictureBox124")
        PictureBox124.Name = "PictureBox124"
        PictureBox124.TabStop = False
        ''
        ''PictureBox123
        ''
        PictureBox123.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(PictureBox123, "PictureBox123")
        PictureBox123.Name = "PictureBox123"
        PictureBox123.TabStop = False
        ''
        ''PictureBox121
        ''
        PictureBox121.BackColor = System.Drawing.Color.MediumOrchid
        resources.ApplyResources(PictureBox121, "PictureBox121")
        PictureBox121.Name = "PictureBox121"
        PictureBox121.TabStop = False
        ''
        ''PictureBox122
        ''
        PictureBox122.BackColor = System.Drawing.Color.MediumOrchid
        resources.ApplyResources(PictureBox122, "PictureBox122")
        PictureBox122.Name = "PictureBox122"
        PictureBox122.TabStop = False
        ''
        ''PictureBox120
        ''
        PictureBox120.BackColor = System.Drawing.Color.RoyalBlue
        resources.ApplyResources(PictureBox120, "PictureBox120")
        PictureBox120.Name = "PictureBox120"
        PictureBox120.TabStop = False
        ''
        ''PictureBox119
        ''
        PictureBox119.BackColor = System.Drawing.Color.RoyalBlue
        resources.ApplyResources(PictureBox119, "PictureBox119")
        PictureBox119.Name = "PictureBox119"
        PictureBox119.TabStop = False
        ''
        ''PictureBox117
        ''
        PictureBox117.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(PictureBox117, "PictureBox117")
        PictureBox117.Name = "PictureBox117"
        PictureBox117.TabStop = False
        ''
        ''PictureBox118
        ''
        PictureBox118.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(PictureBox118, "PictureBox118")
        PictureBox118.Name = "PictureBox118"
        PictureBox118.TabStop = False
        ''
        ''Button138
        ''
        Button138.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Button138, "Button138")
        Button138.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button138.Name = "Button138"
        Button138.TabStop = False
        Button138.UseVisualStyleBackColor = False
        ''
        ''Button134
        ''
        Button134.BackColor = System.Drawing.Color.LimeGreen
        Button134.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button134, "Button134")
        Button134.Name = "Button134"
        Button134.TabStop = False
        Button134.UseVisualStyleBackColor = False
        ''
        ''PictureBox116
        ''
        resources.ApplyResources(PictureBox116, "PictureBox116")
        PictureBox116.Name = "PictureBox116"
        PictureBox116.TabStop = False
        ''
        ''Label232
        ''
        resources.ApplyResources(Label232, "Label232")
        Label232.ForeColor = System.Drawing.Color.Red
        Label232.Name = "Label232"
        ''
        ''Button136
        ''
        Button136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Button136, "Button136")
        Button136.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Button136.Name = "Button136"
        Button136.TabStop = False
        Button136.UseVisualStyleBackColor = False
        ''
        ''TextBox46
        ''
        TextBox46.BackColor = System.Drawing.Color.White
        TextBox46.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(TextBox46, "TextBox46")
        TextBox46.Name = "TextBox46"
        TextBox46.ReadOnly = True
        TextBox46.TabStop = False
        ''
        ''Button140
        ''
        Button140.BackColor = System.Drawing.SystemColors.ControlLightLight
        Button140.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Button140, "Button140")
        Button140.Name = "Button140"
        Button140.UseVisualStyleBackColor = False
        ''
        ''Label233
        ''
        resources.ApplyResources(Label233, "Label233")
        Label233.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label233.Name = "Label233"
        ''
        ''NumericUpDown34
        ''
        resources.ApplyResources(NumericUpDown34, "NumericUpDown34")
        NumericUpDown34.Maximum = New Decimal(New Integer() {126, 0, 0, 0})
        NumericUpDown34.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NumericUpDown34.Name = "NumericUpDown34"
        NumericUpDown34.TabStop = False
        NumericUpDown34.Value = New Decimal(New Integer() {1, 0, 0, 0})
        ''
        ''ComboBox21
        ''
        ComboBox21.DropDownHeight = 200
        ComboBox21.DropDownWidth = 20
        ComboBox21.FormattingEnabled = True
        resources.ApplyResources(ComboBox21, "ComboBox21")
        ComboBox21.Name = "ComboBox21"
        ''
        ''TextBox43
        ''
        resources.ApplyResources(TextBox43, "TextBox43")
        TextBox43.Name = "TextBox43"
        TextBox43.TabStop = False
        ''
        ''Label208
        ''
        resources.ApplyResources(Label208, "Label208")
        Label208.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label208.Name = "Label208"
        ''
        ''CheckBox15
        ''
        resources.ApplyResources(CheckBox15, "CheckBox15")
        CheckBox15.Name = "CheckBox15"
        CheckBox15.TabStop = False
        CheckBox15.UseVisualStyleBackColor = True
        ''
        ''CheckBox16
        ''
        resources.ApplyResources(CheckBox16, "CheckBox16")
        CheckBox16.Name = "CheckBox16"
        CheckBox16.TabStop = False
        CheckBox16.UseVisualStyleBackColor = True
        ''
        ''Label228
        ''
        resources.ApplyResources(Label228, "Label228")
        Label228.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label228.Name = "Label228"
        ''
        ''Label229
        ''
        resources.ApplyResources(Label229, "Label229")
        Label229.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label229.Name = "Label229"
        ''
        ''ComboBox22
        ''
        ComboBox22.DropDownHeight = 200
        ComboBox22.DropDownWidth = 20
        ComboBox22.FormattingEnabled = True
        resources.ApplyResources(ComboBox22, "ComboBox22")
        ComboBox22.Name = "ComboBox22"
        ''
        ''TextBox44
        ''
        resources.ApplyResources(TextBox44, "TextBox44")
        TextBox44.Name = "TextBox44"
        TextBox44.TabStop = False
        ''
        ''Label230
        ''
        resources.ApplyResources(Label230, "Label230")
        Label230.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label230.Name = "Label230"
        ''
        ''Label231
        ''
        resources.ApplyResources(Label231, "Label231")
        Label231.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label231.Name = "Label231"
        ''
        ''ComboBox20
        ''
        ComboBox20.DropDownHeight = 200
        ComboBox20.DropDownWidth = 20
        ComboBox20.FormattingEnabled = True
        resources.ApplyResources(ComboBox20, "ComboBox20")
        ComboBox20.Name = "ComboBox20"
        ''
        ''TextBox42
        ''
        resources.ApplyResources(TextBox42, "TextBox42")
        TextBox42.Name = "TextBox42"
        TextBox42.TabStop = False
        ''
        ''Label227
        ''
        resources.ApplyResources(Label227, "Label227")
        Label227.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label227.Name = "Label227"
        ''
        ''CheckBox13
        ''
        resources.ApplyResources(CheckBox13, "CheckBox13")
        CheckBox13.Name = "CheckBox13"
        CheckBox13.TabStop = False
        CheckBox13.UseVisualStyleBackColor = True
        ''
        ''CheckBox14
        ''
        resources.ApplyResources(CheckBox14, "CheckBox14")
        CheckBox14.Name = "CheckBox14"
        CheckBox14.TabStop = False
        CheckBox14.UseVisualStyleBackColor = True
        ''
        ''Label221
        ''
        resources.ApplyResources(Label221, "Label221")
        Label221.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label221.Name = "Label221"
        ''
        ''Label223
        ''
        resources.ApplyResources(Label223, "Label223")
        Label223.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label223.Name = "Label223"
        ''
        ''ComboBox19
        ''
        ComboBox19.DropDownHeight = 200
        ComboBox19.DropDownWidth = 20
        ComboBox19.FormattingEnabled = True
        resources.ApplyResources(ComboBox19, "ComboBox19")
        ComboBox19.Name = "ComboBox19"
        ''
        ''TextBox41
        ''
        resources.ApplyResources(TextBox41, "TextBox41")
        TextBox41.Name = "TextBox41"
        TextBox41.TabStop = False
        ''
        ''Label222
        ''
        resources.ApplyResources(Label222, "Label222")
        Label222.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Label222.Name = "Label222"
    End Sub
End Class
