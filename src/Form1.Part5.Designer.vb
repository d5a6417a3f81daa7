Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label211.Name = "Label211"
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label212.Name = "Label212"
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {126, 0, 0, 0})
        Me.NumericUpDown26.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.TabStop = False
        Me.NumericUpDown26.Value = New Decimal(New Integer() {3, 0, 0, 0})
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label213.Name = "Label213"
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label216.Name = "Label216"
        Me.NumericUpDown27.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown27.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.TabStop = False
        Me.NumericUpDown27.Value = New Decimal(New Integer() {3, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.TabStop = False
        Me.NumericUpDown28.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.PictureBox113.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox113.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBox113, "PictureBox113")
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.TabStop = False
        Me.PictureBox106.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox106.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBox106, "PictureBox106")
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.TabStop = False
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label207.Name = "Label207"
        Me.NumericUpDown33.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown33.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.TabStop = False
        Me.NumericUpDown33.Value = New Decimal(New Integer() {5, 0, 0, 0})
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label220.Name = "Label220"
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {126, 0, 0, 0})
        Me.NumericUpDown32.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.TabStop = False
        Me.NumericUpDown32.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.PictureBox100, "PictureBox100")
        Me.PictureBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.TabStop = False
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label210.Name = "Label210"
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label226.Name = "Label226"
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label209.Name = "Label209"
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {126, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.TabStop = False
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label217.Name = "Label217"
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label224.Name = "Label224"
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDown31.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.TabStop = False
        Me.NumericUpDown31.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown36, "NumericUpDown36")
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown36.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.TabStop = False
        Me.NumericUpDown36.Value = New Decimal(New Integer() {5, 0, 0, 0})
        resources.ApplyResources(Me.PictureBox108, "PictureBox108")
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.TabStop = False
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label214.Name = "Label214"
        Me.Button133.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button133, "Button133")
        Me.Button133.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button133.Name = "Button133"
        Me.Button133.TabStop = False
        Me.Button133.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox111, "PictureBox111")
        Me.PictureBox111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.TabStop = False
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label215.Name = "Label215"
        resources.ApplyResources(Me.PictureBox112, "PictureBox112")
        Me.PictureBox112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox112.Name = "PictureBox112"
        Me.PictureBox112.TabStop = False
        resources.ApplyResources(Me.PictureBox110, "PictureBox110")
        Me.PictureBox110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.TabStop = False
        resources.ApplyResources(Me.PictureBox109, "PictureBox109")
        Me.PictureBox109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.TabStop = False
        resources.ApplyResources(Me.PictureBox107, "PictureBox107")
        Me.PictureBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.TabStop = False
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label234.Name = "Label234"
        Me.Panel12.BackColor = System.Drawing.Color.Tan
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Label242)
        Me.Panel12.Controls.Add(Me.Label241)
        Me.Panel12.Controls.Add(Me.Label240)
        Me.Panel12.Controls.Add(Me.Label239)
        Me.Panel12.Controls.Add(Me.TextBox51)
        Me.Panel12.Controls.Add(Me.TextBox45)
        Me.Panel12.Controls.Add(Me.Button143)
        Me.Panel12.Controls.Add(Me.Button142)
        Me.Panel12.Controls.Add(Me.Button141)
        Me.Panel12.Controls.Add(Me.Button137)
        Me.Panel12.Controls.Add(Me.Button144)
        Me.Panel12.Controls.Add(Me.ComboBox18)
        Me.Panel12.Controls.Add(Me.TextBox47)
        Me.Panel12.Controls.Add(Me.Label243)
        Me.Panel12.Controls.Add(Me.CheckBox19)
        Me.Panel12.Controls.Add(Me.CheckBox20)
        Me.Panel12.Controls.Add(Me.Label244)
        Me.Panel12.Controls.Add(Me.Label245)
        Me.Panel12.Controls.Add(Me.ComboBox23)
        Me.Panel12.Controls.Add(Me.TextBox48)
        Me.Panel12.Controls.Add(Me.Label246)
        Me.Panel12.Controls.Add(Me.ComboBox24)
        Me.Panel12.Controls.Add(Me.TextBox49)
        Me.Panel12.Controls.Add(Me.Label248)
        Me.Panel12.Controls.Add(Me.CheckBox21)
        Me.Panel12.Controls.Add(Me.CheckBox22)
        Me.Panel12.Controls.Add(Me.Label249)
        Me.Panel12.Controls.Add(Me.Label250)
        Me.Panel12.Controls.Add(Me.ComboBox25)
        Me.Panel12.Controls.Add(Me.TextBox50)
        Me.Panel12.Controls.Add(Me.Label251)
        Me.Panel12.Controls.Add(Me.Label260)
        Me.Panel12.Controls.Add(Me.Label262)
        Me.Panel12.Controls.Add(Me.Label238)
        Me.Panel12.Controls.Add(Me.Button145)
        Me.Panel12.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label242.Name = "Label242"
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label240.Name = "Label240"
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.TextBox51, "TextBox51")
        Me.TextBox51.Name = "TextBox51"
        resources.ApplyResources(Me.TextBox45, "TextBox45")
        Me.TextBox45.Name = "TextBox45"
        Me.Button143.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.Button143, "Button143")
        Me.Button143.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button143.Name = "Button143"
        Me.Button143.TabStop = False
        Me.Button143.UseVisualStyleBackColor = False
        Me.Button142.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.Button142, "Button142")
        Me.Button142.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button142.Name = "Button142"
        Me.Button142.TabStop = False
        Me.Button142.UseVisualStyleBackColor = False
        Me.Button141.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.Button141, "Button141")
        Me.Button141.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button141.Name = "Button141"
        Me.Button141.TabStop = False
        Me.Button141.UseVisualStyleBackColor = False
        Me.Button137.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.Button137, "Button137")
        Me.Button137.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button137.Name = "Button137"
        Me.Button137.TabStop = False
        Me.Button137.UseVisualStyleBackColor = False
        Me.Button144.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button144.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button144, "Button144")
        Me.Button144.Name = "Button144"
        Me.Button144.UseVisualStyleBackColor = False
        Me.ComboBox18.DropDownHeight = 200
        Me.ComboBox18.DropDownWidth = 20
        Me.ComboBox18.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.Name = "ComboBox18"
        resources.ApplyResources(Me.TextBox47, "TextBox47")
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.TabStop = False
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label243.Name = "Label243"
        resources.ApplyResources(Me.CheckBox19, "CheckBox19")
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.TabStop = False
        Me.CheckBox19.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.TabStop = False
        Me.CheckBox20.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label244.Name = "Label244"
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label245.Name = "Label245"
        Me.ComboBox23.DropDownHeight = 200
        Me.ComboBox23.DropDownWidth = 20
        Me.ComboBox23.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.Name = "ComboBox23"
        resources.ApplyResources(Me.TextBox48, "TextBox48")
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.TabStop = False
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label246.Name = "Label246"
        Me.ComboBox24.DropDownHeight = 200
        Me.ComboBox24.DropDownWidth = 20
        Me.ComboBox24.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.Name = "ComboBox24"
        resources.ApplyResources(Me.TextBox49, "TextBox49")
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.TabStop = False
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label248.Name = "Label248"
        resources.ApplyResources(Me.CheckBox21, "CheckBox21")
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.TabStop = False
        Me.CheckBox21.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.TabStop = False
        Me.CheckBox22.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label249.Name = "Label249"
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label250.Name = "Label250"
        Me.ComboBox25.DropDownHeight = 200
        Me.ComboBox25.DropDownWidth = 20
        Me.ComboBox25.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.Name = "ComboBox25"
        resources.ApplyResources(Me.TextBox50, "TextBox50")
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.TabStop = False
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label251.Name = "Label251"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label260.Name = "Label260"
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label262.Name = "Label262"
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.ForeColor = System.Drawing.Color.Red
        Me.Label238.Name = "Label238"
        Me.Button145.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button145, "Button145")
        Me.Button145.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button145.Name = "Button145"
        Me.Button145.TabStop = False
        Me.Button145.UseVisualStyleBackColor = False
        Me.Button139.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button139, "Button139")
        Me.Button139.ForeColor = System.Drawing.Color.Black
        Me.Button139.Name = "Button139"
        Me.Button139.TabStop = False
        Me.Button139.UseVisualStyleBackColor = False
        Me.Timer18.Enabled = True
        Me.Timer18.Interval = 5000
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView6, "DataGridView6")
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.RowTemplate.Height = 24
        Me.Timer19.Interval = 1000
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        resources.ApplyResources(Me.PictureBox67, "PictureBox67")
        Me.PictureBox67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.TabStop = False
        Me.Button52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button52, "Button52")
        Me.Button52.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button52.Name = "Button52"
        Me.Button52.TabStop = False
        Me.Button52.UseVisualStyleBackColor = False
        Me.Button51.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button51, "Button51")
        Me.Button51.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button51.Name = "Button51"
        Me.Button51.TabStop = False
        Me.Button51.UseVisualStyleBackColor = False
        Me.Button50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button50, "Button50")
        Me.Button50.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button50.Name = "Button50"
        Me.Button50.TabStop = False
        Me.Button50.UseVisualStyleBackColor = False
        Me.Button49.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button49, "Button49")
        Me.Button49.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button49.Name = "Button49"
        Me.Button49.TabStop = False
        Me.Button49.UseVisualStyleBackColor = False
        Me.Button48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button48, "Button48")
        Me.Button48.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button48.Name = "Button48"
        Me.Button48.TabStop = False
        Me.Button48.UseVisualStyleBackColor = False
        Me.Button47.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button47, "Button47")
        Me.Button47.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button47.Name = "Button47"
        Me.Button47.TabStop = False
        Me.Button47.UseVisualStyleBackColor = False
        Me.Button46.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button46, "Button46")
        Me.Button46.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button46.Name = "Button46"
        Me.Button46.TabStop = False
        Me.Button46.UseVisualStyleBackColor = False
        Me.Button45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button45, "Button45")
        Me.Button45.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button45.Name = "Button45"
        Me.Button45.TabStop = False
        Me.Button45.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label72.Name = "Label72"
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label68.Name = "Label68"
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label67.Name = "Label67"
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label66.Name = "Label66"
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label65.Name = "Label65"
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label64.Name = "Label64"
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        Me.Button53.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button53, "Button53")
        Me.Button53.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button53.Name = "Button53"
        Me.Button53.TabStop = False
        Me.Button53.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label76.Name = "Label76"
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label75.Name = "Label75"
        Me.Panel6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.PictureBox136)
        Me.Panel6.Controls.Add(Me.Label265)
        Me.Panel6.Controls.Add(Me.Label264)
        Me.Panel6.Controls.Add(Me.Label263)
        Me.Panel6.Controls.Add(Me.Label261)
        Me.Panel6.Controls.Add(Me.PictureBox82)
        Me.Panel6.Controls.Add(Me.Label80)
        Me.Panel6.Controls.Add(Me.Label81)
        Me.Panel6.Controls.Add(Me.Label82)
        Me.Panel6.Controls.Add(Me.Label83)
        Me.Panel6.Controls.Add(Me.Button20)
        Me.Panel6.Controls.Add(Me.ProgressBar5)
        Me.Panel6.Controls.Add(Me.Button22)
        Me.Panel6.Controls.Add(Me.Label84)
        Me.Panel6.Controls.Add(Me.Label85)
        Me.Panel6.Controls.Add(Me.Label86)
        Me.Panel6.Controls.Add(Me.NumericUpDown12)
        Me.Panel6.Controls.Add(Me.NumericUpDown17)
        Me.Panel6.Controls.Add(Me.NumericUpDown18)
        Me.Panel6.Controls.Add(Me.NumericUpDown19)
        Me.Panel6.Controls.Add(Me.TrackBar7)
        Me.Panel6.Controls.Add(Me.TrackBar11)
        Me.Panel6.Controls.Add(Me.TrackBar12)
        Me.Panel6.Controls.Add(Me.Label87)
        Me.Panel6.Controls.Add(Me.Label88)
        Me.Panel6.Controls.Add(Me.Label89)
        Me.Panel6.Controls.Add(Me.Label90)
        Me.Panel6.Controls.Add(Me.PictureBox2)
        Me.Panel6.Controls.Add(Me.NumericUpDown20)
        Me.Panel6.Controls.Add(Me.Button23)
        Me.Panel6.Controls.Add(Me.PictureBox11)
        Me.Panel6.Controls.Add(Me.Label91)
        Me.Panel6.Controls.Add(Me.Label92)
        Me.Panel6.Controls.Add(Me.Label93)
        Me.Panel6.Controls.Add(Me.Label94)
        Me.Panel6.Controls.Add(Me.Label95)
        Me.Panel6.Controls.Add(Me.Label96)
        Me.Panel6.Controls.Add(Me.Button25)
        Me.Panel6.Controls.Add(Me.Button26)
        Me.Panel6.Controls.Add(Me.Button56)
        Me.Panel6.Controls.Add(Me.Button57)
        Me.Panel6.Controls.Add(Me.Button58)
        Me.Panel6.Controls.Add(Me.Button59)
        Me.Panel6.Controls.Add(Me.Button60)
        Me.Panel6.Controls.Add(Me.Button61)
        Me.Panel6.Controls.Add(Me.PictureBox24)
        Me.Panel6.Controls.Add(Me.PictureBox20)
        Me.Panel6.Controls.Add(Me.PictureBox25)
        Me.Panel6.Controls.Add(Me.PictureBox18)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        resources.ApplyResources(Me.PictureBox136, "PictureBox136")
        Me.PictureBox136.Name = "PictureBox136"
        Me.PictureBox136.TabStop = False
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label265.Name = "Label265"
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label264.Name = "Label264"
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label263.Name = "Label263"
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label261.Name = "Label261"
        resources.ApplyResources(Me.PictureBox82, "PictureBox82")
        Me.PictureBox82.Name = "PictureBox82"
        Me.PictureBox82.TabStop = False
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label80.Name = "Label80"
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label81.Name = "Label81"
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label82.Name = "Label82"
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label83.Name = "Label83"
        Me.Button20.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button20.Name = "Button20"
        Me.Button20.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ProgressBar5, "ProgressBar5")
        Me.ProgressBar5.Name = "ProgressBar5"
        Me.ProgressBar5.Value = 100
        Me.Button22.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button22.Name = "Button22"
        Me.Button22.TabStop = False
        Me.Button22.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label84.Name = "Label84"
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label85.Name = "Label85"
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label86.Name = "Label86"
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {2, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.TrackBar12.Maximum = 15
        Me.TrackBar12.Minimum = 1
        Me.NumericUpDown18.Value = New Decimal(New Integer() {15, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.TrackBar7, "TrackBar7")
        Me.TrackBar7.Maximum = 20
        Me.TrackBar7.Minimum = 1
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.TabStop = False
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar7.Value = 10
        resources.ApplyResources(Me.TrackBar11, "TrackBar11")
        Me.TrackBar11.Minimum = 2
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.TabStop = False
        Me.TrackBar11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar11.Value = 2
        resources.ApplyResources(Me.TrackBar12, "TrackBar12")
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.TabStop = False
        Me.TrackBar12.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar12.Value = 15
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label87.Name = "Label87"
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label88.Name = "Label88"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label89.Name = "Label89"
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label90.Name = "Label90"
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.TabStop = False
        Me.NumericUpDown20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Button23.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button23.Name = "Button23"
        Me.Button23.TabStop = False
        Me.Button23.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label91.Name = "Label91"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label92.Name = "Label92"
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label93.Name = "Label93"
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label94.Name = "Label94"
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label95.Name = "Label95"
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label96.Name = "Label96"
        Me.Button25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button25, "Button25")
        Me.Button25.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button25.Name = "Button25"
        Me.Button25.TabStop = False
        Me.Button25.UseVisualStyleBackColor = False
        Me.Button26.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button26, "Button26")
        Me.Button26.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button26.Name = "Button26"
        Me.Button26.TabStop = False
        Me.Button26.UseVisualStyleBackColor = False
        Me.Button56.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button56, "Button56")
        Me.Button56.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button56.Name = "Button56"
        Me.Button56.TabStop = False
        Me.Button56.UseVisualStyleBackColor = False
        Me.Button57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button57, "Button57")
        Me.Button57.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button57.Name = "Button57"
        Me.Button57.TabStop = False
        Me.Button57.UseVisualStyleBackColor = False
        Me.Button58.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button58, "Button58")
        Me.Button58.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button58.Name = "Button58"
        Me.Button58.TabStop = False
        Me.Button58.UseVisualStyleBackColor = False
        Me.Button59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button59, "Button59")
        Me.Button59.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button59.Name = "Button59"
        Me.Button59.TabStop = False
        Me.Button59.UseVisualStyleBackColor = False
        Me.Button60.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me.Button60, "Button60")
        Me.Button60.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button60.Name = "Button60"
        Me.Button60.TabStop = False
        Me.Button60.UseVisualStyleBackColor = False
        Me.Button61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button61, "Button61")
        Me.Button61.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button61.Name = "Button61"
        Me.Button61.TabStop = False
        Me.Button61.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox24, "PictureBox24")
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabStop = False
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        resources.ApplyResources(Me.PictureBox25, "PictureBox25")
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabStop = False
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label74.Name = "Label74"
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label73.Name = "Label73"
        resources.ApplyResources(Me.TrackBar10, "TrackBar10")
        Me.TrackBar10.Maximum = 15
        Me.TrackBar10.Minimum = 1
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.TabStop = False
        Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar10.Value = 15
        resources.ApplyResources(Me.TrackBar9, "TrackBar9")
        Me.TrackBar9.Minimum = 2
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.TabStop = False
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar9.Value = 2
        resources.ApplyResources(Me.TrackBar8, "TrackBar8")
        Me.TrackBar8.Maximum = 20
        Me.TrackBar8.Minimum = 1
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.TabStop = False
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar8.Value = 10
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {15, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Value = New Decimal(New Integer() {2, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Value = New Decimal(New Integer() {10, 0, 0, 0})
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label62.Name = "Label62"
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label61.Name = "Label61"
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label59.Name = "Label59"
        Me.Button54.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button54, "Button54")
        Me.Button54.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button54.Name = "Button54"
        Me.Button54.TabStop = False
        Me.Button54.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ProgressBar4, "ProgressBar4")
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Value = 100
        Me.Button21.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button21.Name = "Button21"
        Me.Button21.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label52.Name = "Label52"
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label77.Name = "Label77"
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label63.Name = "Label63"
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label78.Name = "Label78"
        Me.ComboBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.ComboBox5.AllowDrop = True
        Me.ComboBox5.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.TabStop = False
        Me.ComboBox5.Tag = ""
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label60.Name = "Label60"
        resources.ApplyResources(Me.PictureBox81, "PictureBox81")
        Me.PictureBox81.Name = "PictureBox81"
        Me.PictureBox81.TabStop = False
        Me.Panel5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.PictureBox137)
        Me.Panel5.Controls.Add(Me.Label269)
        Me.Panel5.Controls.Add(Me.Label268)
        Me.Panel5.Controls.Add(Me.Label267)
        Me.Panel5.Controls.Add(Me.Label266)
        Me.Panel5.Controls.Add(Me.Label195)
        Me.Panel5.Controls.Add(Me.PictureBox81)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.ComboBox5)
        Me.Panel5.Controls.Add(Me.Label78)
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Controls.Add(Me.Label77)
        Me.Panel5.Controls.Add(Me.Label52)
        Me.Panel5.Controls.Add(Me.Button21)
        Me.Panel5.Controls.Add(Me.ProgressBar4)
        Me.Panel5.Controls.Add(Me.Button54)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Controls.Add(Me.Label62)
        Me.Panel5.Controls.Add(Me.NumericUpDown13)
        Me.Panel5.Controls.Add(Me.NumericUpDown14)
        Me.Panel5.Controls.Add(Me.NumericUpDown15)
        Me.Panel5.Controls.Add(Me.NumericUpDown16)
        Me.Panel5.Controls.Add(Me.TrackBar8)
        Me.Panel5.Controls.Add(Me.TrackBar9)
        Me.Panel5.Controls.Add(Me.TrackBar10)
        Me.Panel5.Controls.Add(Me.Label73)
        Me.Panel5.Controls.Add(Me.Label74)
        Me.Panel5.Controls.Add(Me.Label75)
        Me.Panel5.Controls.Add(Me.Label76)
        Me.Panel5.Controls.Add(Me.PictureBox17)
        Me.Panel5.Controls.Add(Me.NumericUpDown11)
        Me.Panel5.Controls.Add(Me.Button53)
        Me.Panel5.Controls.Add(Me.PictureBox19)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Controls.Add(Me.Label65)
        Me.Panel5.Controls.Add(Me.Label66)
        Me.Panel5.Controls.Add(Me.Label67)
        Me.Panel5.Controls.Add(Me.Label68)
        Me.Panel5.Controls.Add(Me.Label72)
        Me.Panel5.Controls.Add(Me.Button45)
        Me.Panel5.Controls.Add(Me.Button46)
        Me.Panel5.Controls.Add(Me.Button47)
        Me.Panel5.Controls.Add(Me.Button48)
        Me.Panel5.Controls.Add(Me.Button49)
        Me.Panel5.Controls.Add(Me.Button50)
        Me.Panel5.Controls.Add(Me.Button51)
        Me.Panel5.Controls.Add(Me.Button52)
        Me.Panel5.Controls.Add(Me.PictureBox67)
        Me.Panel5.Controls.Add(Me.PictureBox22)
        Me.Panel5.Controls.Add(Me.PictureBox23)
        Me.Panel5.Controls.Add(Me.PictureBox21)
        Me.Panel5.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        resources.ApplyResources(Me.PictureBox137, "PictureBox137")
        Me.PictureBox137.Name = "PictureBox137"
        Me.PictureBox137.TabStop = False
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label269.Name = "Label269"
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label268.Name = "Label268"
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label267.Name = "Label267"
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label266.Name = "Label266"
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.Color.Blue
        Me.Label195.Name = "Label195"
        resources.ApplyResources(Me.PictureBox126, "PictureBox126")
        Me.PictureBox126.Name = "PictureBox126"
        Me.PictureBox126.TabStop = False
        resources.ApplyResources(Me.PictureBox127, "PictureBox127")
        Me.PictureBox127.Name = "PictureBox127"
        Me.PictureBox127.TabStop = False
        Me.Button146.BackColor = System.Drawing.Color.Tomato
        resources.ApplyResources(Me.Button146, "Button146")
        Me.Button146.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button146.Name = "Button146"
        Me.Button146.TabStop = False
        Me.Button146.UseVisualStyleBackColor = False
        Me.Button147.BackColor = System.Drawing.Color.Tomato
        resources.ApplyResources(Me.Button147, "Button147")
        Me.Button147.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button147.Name = "Button147"
        Me.Button147.TabStop = False
        Me.Button147.UseVisualStyleBackColor = False
        Me.Label247.AllowDrop = True
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Label247.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label247.Name = "Label247"
        Me.Timer3.Interval = 150
        Me.Timer17.Interval = 3000
        resources.ApplyResources(Me.Label313, "Label313")
        Me.Label313.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label313.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label313.Name = "Label313"
        Me.Label313.UseMnemonic = False
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label247)
        Me.Controls.Add(Me.Button147)
        Me.Controls.Add(Me.Button146)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.PictureBox127)
        Me.Controls.Add(Me.PictureBox126)
        Me.Controls.Add(Me.Label234)
        Me.Controls.Add(Me.DataGridView6)
        Me.Controls.Add(Me.Button139)
        Me.Controls.Add(Me.Button129)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.PictureBox92)
        Me.Controls.Add(Me.PictureBox89)
        Me.Controls.Add(Me.PictureBox88)
        Me.Controls.Add(Me.Label205)
        Me.Controls.Add(Me.PictureBox91)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.PictureBox86)
        Me.Controls.Add(Me.PictureBox85)
        Me.Controls.Add(Me.PictureBox90)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.PictureBox84)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.DataGridView5)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.PictureBox101)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)

    End Sub

End Class
