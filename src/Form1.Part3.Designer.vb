Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button30.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label23.Name = "Label23"
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label22.Name = "Label22"
        Me.Button28.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button28, "Button28")
        Me.Button28.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button28.Name = "Button28"
        Me.Button28.TabStop = False
        Me.Button28.UseVisualStyleBackColor = False
        Me.Button29.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button29, "Button29")
        Me.Button29.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button29.Name = "Button29"
        Me.Button29.TabStop = False
        Me.Button29.UseVisualStyleBackColor = False
        Me.Button27.BackColor = System.Drawing.Color.RoyalBlue
        resources.ApplyResources(Me.Button27, "Button27")
        Me.Button27.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button27.Name = "Button27"
        Me.Button27.TabStop = False
        Me.Button27.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label19.Name = "Label19"
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TabStop = False
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.Maximum = 126
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.TabStop = False
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label17.Name = "Label17"
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label24.Name = "Label24"
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label25.Name = "Label25"
        Me.Timer4.Interval = 2000
        Me.Timer4.Tag = ""
        Me.Timer5.Interval = 4000
        Me.Timer5.Tag = ""
        resources.ApplyResources(Me.RichTextBox2, "RichTextBox2")
        Me.RichTextBox2.Name = "RichTextBox2"
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        Me.Timer7.Interval = 3000
        Me.Timer7.Tag = ""
        Me.Panel7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Label259)
        Me.Panel7.Controls.Add(Me.Label258)
        Me.Panel7.Controls.Add(Me.Label257)
        Me.Panel7.Controls.Add(Me.Label256)
        Me.Panel7.Controls.Add(Me.Label255)
        Me.Panel7.Controls.Add(Me.Label254)
        Me.Panel7.Controls.Add(Me.Label253)
        Me.Panel7.Controls.Add(Me.Label252)
        Me.Panel7.Controls.Add(Me.PictureBox83)
        Me.Panel7.Controls.Add(Me.Label101)
        Me.Panel7.Controls.Add(Me.Label116)
        Me.Panel7.Controls.Add(Me.Button79)
        Me.Panel7.Controls.Add(Me.Button80)
        Me.Panel7.Controls.Add(Me.Label114)
        Me.Panel7.Controls.Add(Me.NumericUpDown21)
        Me.Panel7.Controls.Add(Me.NumericUpDown22)
        Me.Panel7.Controls.Add(Me.Label115)
        Me.Panel7.Controls.Add(Me.Label107)
        Me.Panel7.Controls.Add(Me.Label106)
        Me.Panel7.Controls.Add(Me.Label105)
        Me.Panel7.Controls.Add(Me.Label104)
        Me.Panel7.Controls.Add(Me.Label103)
        Me.Panel7.Controls.Add(Me.Label102)
        Me.Panel7.Controls.Add(Me.Label100)
        Me.Panel7.Controls.Add(Me.Label79)
        Me.Panel7.Controls.Add(Me.Label97)
        Me.Panel7.Controls.Add(Me.Label98)
        Me.Panel7.Controls.Add(Me.Label99)
        Me.Panel7.Controls.Add(Me.Button62)
        Me.Panel7.Controls.Add(Me.Button63)
        Me.Panel7.Controls.Add(Me.Button73)
        Me.Panel7.Controls.Add(Me.Button74)
        Me.Panel7.Controls.Add(Me.Button75)
        Me.Panel7.Controls.Add(Me.Button76)
        Me.Panel7.Controls.Add(Me.Button77)
        Me.Panel7.Controls.Add(Me.Button78)
        Me.Panel7.Controls.Add(Me.PictureBox29)
        Me.Panel7.Controls.Add(Me.PictureBox34)
        Me.Panel7.Controls.Add(Me.PictureBox35)
        Me.Panel7.Controls.Add(Me.PictureBox36)
        Me.Panel7.Controls.Add(Me.NumericUpDown25)
        Me.Panel7.Controls.Add(Me.Button64)
        Me.Panel7.Controls.Add(Me.Label108)
        Me.Panel7.Controls.Add(Me.Label109)
        Me.Panel7.Controls.Add(Me.Label110)
        Me.Panel7.Controls.Add(Me.Label111)
        Me.Panel7.Controls.Add(Me.Label112)
        Me.Panel7.Controls.Add(Me.Label113)
        Me.Panel7.Controls.Add(Me.Button65)
        Me.Panel7.Controls.Add(Me.Button66)
        Me.Panel7.Controls.Add(Me.Button67)
        Me.Panel7.Controls.Add(Me.Button68)
        Me.Panel7.Controls.Add(Me.Button69)
        Me.Panel7.Controls.Add(Me.Button70)
        Me.Panel7.Controls.Add(Me.Button71)
        Me.Panel7.Controls.Add(Me.Button72)
        Me.Panel7.Controls.Add(Me.PictureBox30)
        Me.Panel7.Controls.Add(Me.PictureBox31)
        Me.Panel7.Controls.Add(Me.PictureBox32)
        Me.Panel7.Controls.Add(Me.PictureBox33)
        Me.Panel7.Controls.Add(Me.PictureBox28)
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label259.Name = "Label259"
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label257.Name = "Label257"
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label256.Name = "Label256"
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label255.Name = "Label255"
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label254.Name = "Label254"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label252.Name = "Label252"
        resources.ApplyResources(Me.PictureBox83, "PictureBox83")
        Me.PictureBox83.Name = "PictureBox83"
        Me.PictureBox83.TabStop = False
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label101.Name = "Label101"
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.Red
        Me.Label116.Name = "Label116"
        Me.Button79.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button79, "Button79")
        Me.Button79.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button79.Name = "Button79"
        Me.Button79.TabStop = False
        Me.Button79.UseVisualStyleBackColor = False
        Me.Button80.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button80, "Button80")
        Me.Button80.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button80.Name = "Button80"
        Me.Button80.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label114.Name = "Label114"
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown21.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {3, 0, 0, 0})
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label115.Name = "Label115"
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label107.Name = "Label107"
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label106.Name = "Label106"
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label105.Name = "Label105"
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label104.Name = "Label104"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label102.Name = "Label102"
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label100.Name = "Label100"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label97.Name = "Label97"
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label98.Name = "Label98"
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label99.Name = "Label99"
        Me.Button62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button62.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button62, "Button62")
        Me.Button62.Name = "Button62"
        Me.Button62.TabStop = False
        Me.Button62.UseVisualStyleBackColor = False
        Me.Button63.BackColor = System.Drawing.Color.LimeGreen
        Me.Button63.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button63, "Button63")
        Me.Button63.Name = "Button63"
        Me.Button63.TabStop = False
        Me.Button63.UseVisualStyleBackColor = False
        Me.Button73.BackColor = System.Drawing.Color.LimeGreen
        Me.Button73.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button73, "Button73")
        Me.Button73.Name = "Button73"
        Me.Button73.TabStop = False
        Me.Button73.UseVisualStyleBackColor = False
        Me.Button74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button74.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button74, "Button74")
        Me.Button74.Name = "Button74"
        Me.Button74.TabStop = False
        Me.Button74.UseVisualStyleBackColor = False
        Me.Button75.BackColor = System.Drawing.Color.LimeGreen
        Me.Button75.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button75, "Button75")
        Me.Button75.Name = "Button75"
        Me.Button75.TabStop = False
        Me.Button75.UseVisualStyleBackColor = False
        Me.Button76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button76.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button76, "Button76")
        Me.Button76.Name = "Button76"
        Me.Button76.TabStop = False
        Me.Button76.UseVisualStyleBackColor = False
        Me.Button77.BackColor = System.Drawing.Color.LimeGreen
        Me.Button77.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button77, "Button77")
        Me.Button77.Name = "Button77"
        Me.Button77.TabStop = False
        Me.Button77.UseVisualStyleBackColor = False
        Me.Button78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button78.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button78, "Button78")
        Me.Button78.Name = "Button78"
        Me.Button78.TabStop = False
        Me.Button78.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox29, "PictureBox29")
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.TabStop = False
        resources.ApplyResources(Me.PictureBox34, "PictureBox34")
        Me.PictureBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.TabStop = False
        resources.ApplyResources(Me.PictureBox35, "PictureBox35")
        Me.PictureBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.TabStop = False
        resources.ApplyResources(Me.PictureBox36, "PictureBox36")
        Me.PictureBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.TabStop = False
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {510, 0, 0, 0})
        Me.NumericUpDown25.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.TabStop = False
        Me.NumericUpDown25.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Button64.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button64, "Button64")
        Me.Button64.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button64.Name = "Button64"
        Me.Button64.TabStop = False
        Me.Button64.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label108.Name = "Label108"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label109.Name = "Label109"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label110.Name = "Label110"
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label113.Name = "Label113"
        Me.Button65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button65.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button65, "Button65")
        Me.Button65.Name = "Button65"
        Me.Button65.TabStop = False
        Me.Button65.UseVisualStyleBackColor = False
        Me.Button66.BackColor = System.Drawing.Color.LimeGreen
        Me.Button66.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button66, "Button66")
        Me.Button66.Name = "Button66"
        Me.Button66.TabStop = False
        Me.Button66.UseVisualStyleBackColor = False
        Me.Button67.BackColor = System.Drawing.Color.LimeGreen
        Me.Button67.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button67, "Button67")
        Me.Button67.Name = "Button67"
        Me.Button67.TabStop = False
        Me.Button67.UseVisualStyleBackColor = False
        Me.Button68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button68.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button68, "Button68")
        Me.Button68.Name = "Button68"
        Me.Button68.TabStop = False
        Me.Button68.UseVisualStyleBackColor = False
        Me.Button69.BackColor = System.Drawing.Color.LimeGreen
        Me.Button69.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button69, "Button69")
        Me.Button69.Name = "Button69"
        Me.Button69.TabStop = False
        Me.Button69.UseVisualStyleBackColor = False
        Me.Button70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button70.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button70, "Button70")
        Me.Button70.Name = "Button70"
        Me.Button70.TabStop = False
        Me.Button70.UseVisualStyleBackColor = False
        Me.Button71.BackColor = System.Drawing.Color.LimeGreen
        Me.Button71.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button71, "Button71")
        Me.Button71.Name = "Button71"
        Me.Button71.TabStop = False
        Me.Button71.UseVisualStyleBackColor = False
        Me.Button72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button72.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button72, "Button72")
        Me.Button72.Name = "Button72"
        Me.Button72.TabStop = False
        Me.Button72.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PictureBox30, "PictureBox30")
        Me.PictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.TabStop = False
        resources.ApplyResources(Me.PictureBox31, "PictureBox31")
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.TabStop = False
        resources.ApplyResources(Me.PictureBox32, "PictureBox32")
        Me.PictureBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.TabStop = False
        resources.ApplyResources(Me.PictureBox33, "PictureBox33")
        Me.PictureBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.TabStop = False
        resources.ApplyResources(Me.PictureBox28, "PictureBox28")
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabStop = False
        Me.Timer8.Interval = 1000
        Me.Timer8.Tag = ""
        Me.Timer9.Interval = 3000
        Me.Timer9.Tag = ""
        resources.ApplyResources(Me.outputTextBox, "outputTextBox")
        Me.outputTextBox.Name = "outputTextBox"
        Me.PictureBox27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox27, "PictureBox27")
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabStop = False
        Me.PictureBox37.BackColor = System.Drawing.Color.Gray
        Me.PictureBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox37, "PictureBox37")
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.TabStop = False
        Me.PictureBox38.BackColor = System.Drawing.Color.Gray
        Me.PictureBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox38, "PictureBox38")
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.TabStop = False
        Me.Timer10.Interval = 500
        Me.Timer10.Tag = ""
        Me.Panel8.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Button94)
        Me.Panel8.Controls.Add(Me.TextBox6)
        Me.Panel8.Controls.Add(Me.Button95)
        Me.Panel8.Controls.Add(Me.PictureBox42)
        Me.Panel8.Controls.Add(Me.TextBox5)
        Me.Panel8.Controls.Add(Me.Button96)
        Me.Panel8.Controls.Add(Me.TextBox3)
        Me.Panel8.Controls.Add(Me.Button93)
        Me.Panel8.Controls.Add(Me.Label147)
        Me.Panel8.Controls.Add(Me.Label146)
        Me.Panel8.Controls.Add(Me.Label145)
        Me.Panel8.Controls.Add(Me.Button103)
        Me.Panel8.Controls.Add(Me.Label161)
        Me.Panel8.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        resources.ApplyResources(Me.Button94, "Button94")
        Me.Button94.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button94.Name = "Button94"
        Me.Button94.TabStop = False
        Me.Button94.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        resources.ApplyResources(Me.Button95, "Button95")
        Me.Button95.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button95.Name = "Button95"
        Me.Button95.TabStop = False
        Me.Button95.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.PictureBox42, "PictureBox42")
        Me.PictureBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.TabStop = False
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.Button96.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button96, "Button96")
        Me.Button96.Name = "Button96"
        Me.Button96.TabStop = False
        Me.Button96.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.Button93.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button93, "Button93")
        Me.Button93.Name = "Button93"
        Me.Button93.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label147.Name = "Label147"
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label146.Name = "Label146"
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label145.Name = "Label145"
        Me.Button103.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button103, "Button103")
        Me.Button103.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button103.Name = "Button103"
        Me.Button103.TabStop = False
        Me.Button103.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label161.Name = "Label161"
        Me.Panel9.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.PictureBox64)
        Me.Panel9.Controls.Add(Me.CheckBox12)
        Me.Panel9.Controls.Add(Me.Label206)
        Me.Panel9.Controls.Add(Me.PictureBox26)
        Me.Panel9.Controls.Add(Me.Button126)
        Me.Panel9.Controls.Add(Me.CheckBox10)
        Me.Panel9.Controls.Add(Me.CheckBox9)
        Me.Panel9.Controls.Add(Me.Label188)
        Me.Panel9.Controls.Add(Me.Label187)
        Me.Panel9.Controls.Add(Me.ComboBox15)
        Me.Panel9.Controls.Add(Me.TextBox33)
        Me.Panel9.Controls.Add(Me.ComboBox14)
        Me.Panel9.Controls.Add(Me.Label154)
        Me.Panel9.Controls.Add(Me.TextBox32)
        Me.Panel9.Controls.Add(Me.PictureBox65)
        Me.Panel9.Controls.Add(Me.Label186)
        Me.Panel9.Controls.Add(Me.PictureBox63)
        Me.Panel9.Controls.Add(Me.ComboBox12)
        Me.Panel9.Controls.Add(Me.TextBox30)
        Me.Panel9.Controls.Add(Me.Label184)
        Me.Panel9.Controls.Add(Me.PictureBox61)
        Me.Panel9.Controls.Add(Me.ComboBox13)
        Me.Panel9.Controls.Add(Me.TextBox31)
        Me.Panel9.Controls.Add(Me.Label185)
        Me.Panel9.Controls.Add(Me.PictureBox62)
        Me.Panel9.Controls.Add(Me.ComboBox10)
        Me.Panel9.Controls.Add(Me.TextBox28)
        Me.Panel9.Controls.Add(Me.Label182)
        Me.Panel9.Controls.Add(Me.PictureBox59)
        Me.Panel9.Controls.Add(Me.ComboBox11)
        Me.Panel9.Controls.Add(Me.TextBox29)
        Me.Panel9.Controls.Add(Me.Label183)
        Me.Panel9.Controls.Add(Me.PictureBox60)
        Me.Panel9.Controls.Add(Me.ComboBox9)
        Me.Panel9.Controls.Add(Me.TextBox27)
        Me.Panel9.Controls.Add(Me.Label181)
        Me.Panel9.Controls.Add(Me.PictureBox58)
        Me.Panel9.Controls.Add(Me.ComboBox8)
        Me.Panel9.Controls.Add(Me.TextBox26)
        Me.Panel9.Controls.Add(Me.Label180)
        Me.Panel9.Controls.Add(Me.Button125)
        Me.Panel9.Controls.Add(Me.Button124)
        Me.Panel9.Controls.Add(Me.Button116)
        Me.Panel9.Controls.Add(Me.Button117)
        Me.Panel9.Controls.Add(Me.Label172)
        Me.Panel9.Controls.Add(Me.Label173)
        Me.Panel9.Controls.Add(Me.Button118)
        Me.Panel9.Controls.Add(Me.Button119)
        Me.Panel9.Controls.Add(Me.TextBox22)
        Me.Panel9.Controls.Add(Me.TextBox23)
        Me.Panel9.Controls.Add(Me.Label174)
        Me.Panel9.Controls.Add(Me.Label175)
        Me.Panel9.Controls.Add(Me.PictureBox53)
        Me.Panel9.Controls.Add(Me.PictureBox54)
        Me.Panel9.Controls.Add(Me.Button120)
        Me.Panel9.Controls.Add(Me.Button121)
        Me.Panel9.Controls.Add(Me.Label176)
        Me.Panel9.Controls.Add(Me.Label177)
        Me.Panel9.Controls.Add(Me.Button122)
        Me.Panel9.Controls.Add(Me.Button123)
        Me.Panel9.Controls.Add(Me.TextBox24)
        Me.Panel9.Controls.Add(Me.TextBox25)
        Me.Panel9.Controls.Add(Me.Label178)
        Me.Panel9.Controls.Add(Me.PictureBox55)
        Me.Panel9.Controls.Add(Me.Label179)
        Me.Panel9.Controls.Add(Me.PictureBox56)
        Me.Panel9.Controls.Add(Me.Button108)
        Me.Panel9.Controls.Add(Me.Button109)
        Me.Panel9.Controls.Add(Me.Label164)
        Me.Panel9.Controls.Add(Me.Label165)
        Me.Panel9.Controls.Add(Me.Button110)
        Me.Panel9.Controls.Add(Me.Button111)
        Me.Panel9.Controls.Add(Me.TextBox18)
        Me.Panel9.Controls.Add(Me.TextBox19)
        Me.Panel9.Controls.Add(Me.Label166)
        Me.Panel9.Controls.Add(Me.Label167)
        Me.Panel9.Controls.Add(Me.PictureBox49)
        Me.Panel9.Controls.Add(Me.PictureBox50)
        Me.Panel9.Controls.Add(Me.Button112)
        Me.Panel9.Controls.Add(Me.Button113)
        Me.Panel9.Controls.Add(Me.Label168)
        Me.Panel9.Controls.Add(Me.Label169)
        Me.Panel9.Controls.Add(Me.Button114)
        Me.Panel9.Controls.Add(Me.Button115)
        Me.Panel9.Controls.Add(Me.TextBox20)
        Me.Panel9.Controls.Add(Me.TextBox21)
        Me.Panel9.Controls.Add(Me.Label170)
        Me.Panel9.Controls.Add(Me.PictureBox51)
        Me.Panel9.Controls.Add(Me.Label171)
        Me.Panel9.Controls.Add(Me.PictureBox52)
        Me.Panel9.Controls.Add(Me.Button107)
        Me.Panel9.Controls.Add(Me.Button101)
        Me.Panel9.Controls.Add(Me.Label163)
        Me.Panel9.Controls.Add(Me.Label156)
        Me.Panel9.Controls.Add(Me.Button106)
        Me.Panel9.Controls.Add(Me.Button102)
        Me.Panel9.Controls.Add(Me.TextBox17)
        Me.Panel9.Controls.Add(Me.TextBox15)
        Me.Panel9.Controls.Add(Me.Label162)
        Me.Panel9.Controls.Add(Me.Label158)
        Me.Panel9.Controls.Add(Me.PictureBox57)
        Me.Panel9.Controls.Add(Me.PictureBox48)
        Me.Panel9.Controls.Add(Me.PictureBox46)
        Me.Panel9.Controls.Add(Me.Button97)
        Me.Panel9.Controls.Add(Me.Button105)
        Me.Panel9.Controls.Add(Me.Button100)
        Me.Panel9.Controls.Add(Me.Label160)
        Me.Panel9.Controls.Add(Me.Label155)
        Me.Panel9.Controls.Add(Me.Label153)
        Me.Panel9.Controls.Add(Me.Label150)
        Me.Panel9.Controls.Add(Me.Button104)
        Me.Panel9.Controls.Add(Me.Button99)
        Me.Panel9.Controls.Add(Me.Button98)
        Me.Panel9.Controls.Add(Me.TextBox16)
        Me.Panel9.Controls.Add(Me.TextBox13)
        Me.Panel9.Controls.Add(Me.TextBox14)
        Me.Panel9.Controls.Add(Me.TextBox7)
        Me.Panel9.Controls.Add(Me.Label149)
        Me.Panel9.Controls.Add(Me.Label151)
        Me.Panel9.Controls.Add(Me.Label159)
        Me.Panel9.Controls.Add(Me.PictureBox44)
        Me.Panel9.Controls.Add(Me.PictureBox47)
        Me.Panel9.Controls.Add(Me.Label157)
        Me.Panel9.Controls.Add(Me.PictureBox45)
        Me.Panel9.Controls.Add(Me.Label152)
        Me.Panel9.Controls.Add(Me.PictureBox66)
        Me.Panel9.Controls.Add(Me.Button3)
        Me.Panel9.ForeColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        resources.ApplyResources(Me.PictureBox64, "PictureBox64")
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.TabStop = False
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label206.Name = "Label206"
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        Me.Button126.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button126.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button126, "Button126")
        Me.Button126.Name = "Button126"
        Me.Button126.TabStop = False
        Me.Button126.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label188.Name = "Label188"
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label187.Name = "Label187"
        Me.ComboBox15.DropDownHeight = 200
        Me.ComboBox15.DropDownWidth = 20
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        resources.ApplyResources(Me.TextBox33, "TextBox33")
        Me.TextBox33.Name = "TextBox33"
        Me.ComboBox14.DropDownHeight = 200
        Me.ComboBox14.DropDownWidth = 20
        Me.ComboBox14.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label154.Name = "Label154"
        resources.ApplyResources(Me.TextBox32, "TextBox32")
        Me.TextBox32.Name = "TextBox32"
        resources.ApplyResources(Me.PictureBox65, "PictureBox65")
        Me.PictureBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.TabStop = False
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label186.Name = "Label186"
        resources.ApplyResources(Me.PictureBox63, "PictureBox63")
        Me.PictureBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.TabStop = False
        Me.ComboBox12.DropDownHeight = 200
        Me.ComboBox12.DropDownWidth = 20
        Me.ComboBox12.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.Name = "ComboBox12"
        resources.ApplyResources(Me.TextBox30, "TextBox30")
        Me.TextBox30.Name = "TextBox30"
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label184.Name = "Label184"
        resources.ApplyResources(Me.PictureBox61, "PictureBox61")
        Me.PictureBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.TabStop = False
        Me.ComboBox13.DropDownHeight = 200
        Me.ComboBox13.DropDownWidth = 20
        Me.ComboBox13.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        resources.ApplyResources(Me.TextBox31, "TextBox31")
        Me.TextBox31.Name = "TextBox31"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label185.Name = "Label185"
        resources.ApplyResources(Me.PictureBox62, "PictureBox62")
        Me.PictureBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.TabStop = False
        Me.ComboBox10.DropDownHeight = 200
        Me.ComboBox10.DropDownWidth = 20
        Me.ComboBox10.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.Name = "ComboBox10"
        resources.ApplyResources(Me.TextBox28, "TextBox28")
        Me.TextBox28.Name = "TextBox28"
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label182.Name = "Label182"
        resources.ApplyResources(Me.PictureBox59, "PictureBox59")
        Me.PictureBox59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.TabStop = False
        Me.ComboBox11.DropDownHeight = 200
        Me.ComboBox11.DropDownWidth = 20
        Me.ComboBox11.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.Name = "ComboBox11"
        resources.ApplyResources(Me.TextBox29, "TextBox29")
        Me.TextBox29.Name = "TextBox29"
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label183.Name = "Label183"
        resources.ApplyResources(Me.PictureBox60, "PictureBox60")
        Me.PictureBox60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.TabStop = False
        Me.ComboBox9.DropDownHeight = 200
        Me.ComboBox9.DropDownWidth = 20
        Me.ComboBox9.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.Name = "ComboBox9"
        resources.ApplyResources(Me.TextBox27, "TextBox27")
        Me.TextBox27.Name = "TextBox27"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label181.Name = "Label181"
        resources.ApplyResources(Me.PictureBox58, "PictureBox58")
        Me.PictureBox58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.TabStop = False
        Me.ComboBox8.DropDownHeight = 200
        Me.ComboBox8.DropDownWidth = 20
        Me.ComboBox8.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.Name = "ComboBox8"
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.Name = "TextBox26"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label180.Name = "Label180"
        Me.Button125.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button125.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button125, "Button125")
        Me.Button125.Name = "Button125"
        Me.Button125.UseVisualStyleBackColor = False
        Me.Button124.BackColor = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.Button124, "Button124")
        Me.Button124.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button124.Name = "Button124"
        Me.Button124.TabStop = False
        Me.Button124.UseVisualStyleBackColor = False
        Me.Button116.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button116, "Button116")
        Me.Button116.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button116.Name = "Button116"
        Me.Button116.UseVisualStyleBackColor = False
        Me.Button117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button117, "Button117")
        Me.Button117.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button117.Name = "Button117"
        Me.Button117.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label172.Name = "Label172"
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label173.Name = "Label173"
        Me.Button118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button118, "Button118")
        Me.Button118.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button118.Name = "Button118"
        Me.Button118.UseVisualStyleBackColor = False
        Me.Button119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button119, "Button119")
        Me.Button119.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button119.Name = "Button119"
        Me.Button119.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label174.Name = "Label174"
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label175.Name = "Label175"
        resources.ApplyResources(Me.PictureBox53, "PictureBox53")
        Me.PictureBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.TabStop = False
        resources.ApplyResources(Me.PictureBox54, "PictureBox54")
        Me.PictureBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.TabStop = False
        Me.Button120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button120, "Button120")
        Me.Button120.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button120.Name = "Button120"
        Me.Button120.UseVisualStyleBackColor = False
        Me.Button121.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button121, "Button121")
        Me.Button121.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button121.Name = "Button121"
        Me.Button121.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label176.Name = "Label176"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label177.Name = "Label177"
        Me.Button122.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button122, "Button122")
        Me.Button122.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button122.Name = "Button122"
        Me.Button122.UseVisualStyleBackColor = False
        Me.Button123.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button123, "Button123")
        Me.Button123.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button123.Name = "Button123"
        Me.Button123.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label178.Name = "Label178"
        resources.ApplyResources(Me.PictureBox55, "PictureBox55")
        Me.PictureBox55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.TabStop = False
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.PictureBox56, "PictureBox56")
        Me.PictureBox56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.TabStop = False
        Me.Button108.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button108, "Button108")
        Me.Button108.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button108.Name = "Button108"
        Me.Button108.UseVisualStyleBackColor = False
        Me.Button109.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button109, "Button109")
        Me.Button109.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button109.Name = "Button109"
        Me.Button109.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label164.Name = "Label164"
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label165.Name = "Label165"
        Me.Button110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button110, "Button110")
        Me.Button110.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button110.Name = "Button110"
        Me.Button110.UseVisualStyleBackColor = False
        Me.Button111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button111, "Button111")
        Me.Button111.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button111.Name = "Button111"
        Me.Button111.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label166.Name = "Label166"
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label167.Name = "Label167"
        resources.ApplyResources(Me.PictureBox49, "PictureBox49")
        Me.PictureBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.TabStop = False
        resources.ApplyResources(Me.PictureBox50, "PictureBox50")
        Me.PictureBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.TabStop = False
        Me.Button112.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button112, "Button112")
        Me.Button112.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button112.Name = "Button112"
        Me.Button112.UseVisualStyleBackColor = False
        Me.Button113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button113, "Button113")
        Me.Button113.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button113.Name = "Button113"
        Me.Button113.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label168.Name = "Label168"
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label169.Name = "Label169"
        Me.Button114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button114, "Button114")
        Me.Button114.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button114.Name = "Button114"
        Me.Button114.UseVisualStyleBackColor = False
        Me.Button115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button115, "Button115")
        Me.Button115.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button115.Name = "Button115"
        Me.Button115.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label170.Name = "Label170"
        resources.ApplyResources(Me.PictureBox51, "PictureBox51")
        Me.PictureBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.TabStop = False
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label171.Name = "Label171"
        resources.ApplyResources(Me.PictureBox52, "PictureBox52")
        Me.PictureBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.TabStop = False
        Me.Button107.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button107, "Button107")
        Me.Button107.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button107.Name = "Button107"
        Me.Button107.UseVisualStyleBackColor = False
        Me.Button101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button101, "Button101")
        Me.Button101.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button101.Name = "Button101"
        Me.Button101.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label163.Name = "Label163"
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label156.Name = "Label156"
        Me.Button106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button106, "Button106")
        Me.Button106.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button106.Name = "Button106"
        Me.Button106.UseVisualStyleBackColor = False
        Me.Button102.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button102, "Button102")
        Me.Button102.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button102.Name = "Button102"
        Me.Button102.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.Name = "TextBox17"
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label162.Name = "Label162"
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label158.Name = "Label158"
        resources.ApplyResources(Me.PictureBox57, "PictureBox57")
        Me.PictureBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.TabStop = False
        resources.ApplyResources(Me.PictureBox48, "PictureBox48")
        Me.PictureBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.TabStop = False
        resources.ApplyResources(Me.PictureBox46, "PictureBox46")
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.TabStop = False
        resources.ApplyResources(Me.Button97, "Button97")
        Me.Button97.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button97.Name = "Button97"
        Me.Button97.TabStop = False
        Me.Button97.UseVisualStyleBackColor = True
        Me.Button105.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button105, "Button105")
        Me.Button105.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button105.Name = "Button105"
        Me.Button105.UseVisualStyleBackColor = False
        Me.Button100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button100, "Button100")
        Me.Button100.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button100.Name = "Button100"
        Me.Button100.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label160.Name = "Label160"
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label155.Name = "Label155"
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label153.Name = "Label153"
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label150.Name = "Label150"
        Me.Button104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button104, "Button104")
        Me.Button104.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button104.Name = "Button104"
        Me.Button104.UseVisualStyleBackColor = False
        Me.Button99.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.Button99, "Button99")
        Me.Button99.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button99.Name = "Button99"
        Me.Button99.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Button98, "Button98")
        Me.Button98.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button98.Name = "Button98"
        Me.Button98.TabStop = False
        Me.Button98.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.Name = "TextBox16"
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabStop = False
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label149.Name = "Label149"
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label151.Name = "Label151"
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label159.Name = "Label159"
        resources.ApplyResources(Me.PictureBox44, "PictureBox44")
        Me.PictureBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.TabStop = False
        resources.ApplyResources(Me.PictureBox47, "PictureBox47")
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.TabStop = False
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label157.Name = "Label157"
        resources.ApplyResources(Me.PictureBox45, "PictureBox45")
        Me.PictureBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.TabStop = False
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label152.Name = "Label152"
        resources.ApplyResources(Me.PictureBox66, "PictureBox66")
        Me.PictureBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.TabStop = False
        Me.Button3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = False
        Me.Panel4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.PictureBox72)
        Me.Panel4.Controls.Add(Me.PictureBox71)
        Me.Panel4.Controls.Add(Me.CheckBox11)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.Button9)

    End Sub

End Class
