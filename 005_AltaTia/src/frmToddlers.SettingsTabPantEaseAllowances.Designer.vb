Partial Class frmToddlers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmToddlers))
        btnFArmReset.Appearance.Options.UseBackColor = True
        btnFArmReset.Appearance.Options.UseFont = True
        btnFArmReset.AutoSize = True
        btnFArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        btnFArmReset.ImageOptions.Image = CType(resources.GetObject("btnFArmReset.ImageOptions.Image"), System.Drawing.Image)
        btnFArmReset.Location = New System.Drawing.Point(177, 29)
        btnFArmReset.Name = "btnFArmReset"
        btnFArmReset.Size = New System.Drawing.Size(24, 22)
        btnFArmReset.TabIndex = 47
        LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl91.Appearance.Options.UseFont = True
        LabelControl91.Location = New System.Drawing.Point(48, 11)
        LabelControl91.Name = "LabelControl91"
        LabelControl91.Size = New System.Drawing.Size(52, 13)
        LabelControl91.TabIndex = 31
        LabelControl91.Text = "Up/Down"
        LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl92.Appearance.Options.UseFont = True
        LabelControl92.Location = New System.Drawing.Point(7, 36)
        LabelControl92.Name = "LabelControl92"
        LabelControl92.Size = New System.Drawing.Size(34, 13)
        LabelControl92.TabIndex = 31
        LabelControl92.Text = "Front:"
        LabelControl93.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl93.Appearance.Options.UseFont = True
        LabelControl93.Location = New System.Drawing.Point(7, 61)
        LabelControl93.Name = "LabelControl93"
        LabelControl93.Size = New System.Drawing.Size(33, 13)
        LabelControl93.TabIndex = 30
        LabelControl93.Text = "Back:"
        seBArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBArmUpDown.Location = New System.Drawing.Point(48, 59)
        seBArmUpDown.Name = "seBArmUpDown"
        seBArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBArmUpDown.Properties.Appearance.Options.UseFont = True
        seBArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBArmUpDown.Size = New System.Drawing.Size(55, 20)
        seBArmUpDown.TabIndex = 132
        seFArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFArmUpDown.Location = New System.Drawing.Point(48, 31)
        seFArmUpDown.Name = "seFArmUpDown"
        seFArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFArmUpDown.Properties.Appearance.Options.UseFont = True
        seFArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFArmUpDown.Size = New System.Drawing.Size(55, 20)
        seFArmUpDown.TabIndex = 132
        GroupControl24.Appearance.BackColor = System.Drawing.Color.White
        GroupControl24.Appearance.Options.UseBackColor = True
        GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl24.AppearanceCaption.Options.UseFont = True
        GroupControl24.Controls.Add(XtraScrollableControl6)
        GroupControl24.Location = New System.Drawing.Point(443, 275)
        GroupControl24.Name = "GroupControl24"
        GroupControl24.Size = New System.Drawing.Size(209, 120)
        GroupControl24.TabIndex = 138
        GroupControl24.Text = "Crotch Shape"
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(seBPantLeftRight)
        XtraScrollableControl6.Controls.Add(seFPantLeftRight)
        XtraScrollableControl6.Controls.Add(LabelControl8)
        XtraScrollableControl6.Controls.Add(btnBPantReset)
        XtraScrollableControl6.Controls.Add(btnFPantReset)
        XtraScrollableControl6.Controls.Add(LabelControl9)
        XtraScrollableControl6.Controls.Add(LabelControl10)
        XtraScrollableControl6.Controls.Add(LabelControl15)
        XtraScrollableControl6.Controls.Add(seBPantUpDown)
        XtraScrollableControl6.Controls.Add(seFPantUpDown)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(205, 96)
        XtraScrollableControl6.TabIndex = 0
        seBPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBPantLeftRight.Location = New System.Drawing.Point(109, 59)
        seBPantLeftRight.Name = "seBPantLeftRight"
        seBPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBPantLeftRight.Properties.Appearance.Options.UseFont = True
        seBPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seBPantLeftRight.Size = New System.Drawing.Size(65, 20)
        seBPantLeftRight.TabIndex = 132
        seFPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFPantLeftRight.Location = New System.Drawing.Point(109, 31)
        seFPantLeftRight.Name = "seFPantLeftRight"
        seFPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFPantLeftRight.Properties.Appearance.Options.UseFont = True
        seFPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seFPantLeftRight.Size = New System.Drawing.Size(65, 20)
        seFPantLeftRight.TabIndex = 132
        LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(112, 11)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(55, 13)
        LabelControl8.TabIndex = 31
        LabelControl8.Text = "Left/Right"
        btnBPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnBPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBPantReset.Appearance.Options.UseBackColor = True
        btnBPantReset.Appearance.Options.UseFont = True
        btnBPantReset.AutoSize = True
        btnBPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        btnBPantReset.ImageOptions.Image = CType(resources.GetObject("btnBPantReset.ImageOptions.Image"), System.Drawing.Image)
        btnBPantReset.Location = New System.Drawing.Point(177, 57)
        btnBPantReset.Name = "btnBPantReset"
        btnBPantReset.Size = New System.Drawing.Size(24, 22)
        btnBPantReset.TabIndex = 47
        btnFPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnFPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFPantReset.Appearance.Options.UseBackColor = True
        btnFPantReset.Appearance.Options.UseFont = True
        btnFPantReset.AutoSize = True
        btnFPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        btnFPantReset.ImageOptions.Image = CType(resources.GetObject("btnFPantReset.ImageOptions.Image"), System.Drawing.Image)
        btnFPantReset.Location = New System.Drawing.Point(177, 29)
        btnFPantReset.Name = "btnFPantReset"
        btnFPantReset.Size = New System.Drawing.Size(24, 22)
        btnFPantReset.TabIndex = 47
        LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(48, 11)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(52, 13)
        LabelControl9.TabIndex = 31
        LabelControl9.Text = "Up/Down"
        LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(7, 36)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(34, 13)
        LabelControl10.TabIndex = 31
        LabelControl10.Text = "Front:"
        LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Location = New System.Drawing.Point(7, 61)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(33, 13)
        LabelControl15.TabIndex = 30
        LabelControl15.Text = "Back:"
        seBPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBPantUpDown.Location = New System.Drawing.Point(48, 59)
        seBPantUpDown.Name = "seBPantUpDown"
        seBPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBPantUpDown.Properties.Appearance.Options.UseFont = True
        seBPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBPantUpDown.Size = New System.Drawing.Size(55, 20)
        seBPantUpDown.TabIndex = 132
        seFPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFPantUpDown.Location = New System.Drawing.Point(48, 31)
        seFPantUpDown.Name = "seFPantUpDown"
        seFPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFPantUpDown.Properties.Appearance.Options.UseFont = True
        seFPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFPantUpDown.Size = New System.Drawing.Size(55, 20)
        seFPantUpDown.TabIndex = 132
        GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        GroupControl9.Appearance.Options.UseBackColor = True
        GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl9.AppearanceCaption.Options.UseFont = True
        GroupControl9.Controls.Add(XtraScrollableControl7)
        GroupControl9.Location = New System.Drawing.Point(443, 401)
        GroupControl9.Name = "GroupControl9"
        GroupControl9.Size = New System.Drawing.Size(209, 80)
        GroupControl9.TabIndex = 128
        GroupControl9.Text = "Stretch Type"
        XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl7.Appearance.Options.UseBackColor = True
        XtraScrollableControl7.Controls.Add(cmbStretch)
        XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl7.Name = "XtraScrollableControl7"
        XtraScrollableControl7.Size = New System.Drawing.Size(205, 56)
        XtraScrollableControl7.TabIndex = 0
        cmbStretch.Location = New System.Drawing.Point(15, 17)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New System.Drawing.Size(171, 20)
        cmbStretch.TabIndex = 34
        PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PictureBox1.Location = New System.Drawing.Point(174, 637)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(70, 40)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 126
        PictureBox1.TabStop = False
        PictureBox1.Visible = False
        PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PictureBox2.Location = New System.Drawing.Point(26, 637)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(69, 40)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox2.TabIndex = 125
        PictureBox2.TabStop = False
        PictureBox2.Visible = False
        PictureBox3.Location = New System.Drawing.Point(101, 637)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(67, 40)
        PictureBox3.TabIndex = 123
        PictureBox3.TabStop = False
        PictureBox3.Visible = False
        PictureBox4.Location = New System.Drawing.Point(250, 637)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(70, 40)
        PictureBox4.TabIndex = 124
        PictureBox4.TabStop = False
        PictureBox4.Visible = False
        GroupControl47.Appearance.BackColor = System.Drawing.Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New System.Drawing.Point(227, 266)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New System.Drawing.Size(200, 262)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Pant Settings"
        XtraScrollableControl46.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(LabelControl22)
        XtraScrollableControl46.Controls.Add(cmbKneeDepth)
        XtraScrollableControl46.Controls.Add(cmbKneeWidth)
        XtraScrollableControl46.Controls.Add(cmbHemCir)
        XtraScrollableControl46.Controls.Add(LabelControl96)
        XtraScrollableControl46.Controls.Add(LabelControl98)
        XtraScrollableControl46.Controls.Add(LabelControl99)
        XtraScrollableControl46.Controls.Add(cmbPantLength)
        XtraScrollableControl46.Controls.Add(LabelControl100)
        XtraScrollableControl46.Controls.Add(cmbFCrotchExt)
        XtraScrollableControl46.Controls.Add(LabelControl73)
        XtraScrollableControl46.Controls.Add(cmbBCrotchExt)
        XtraScrollableControl46.Controls.Add(LabelControl38)
        XtraScrollableControl46.Controls.Add(LabelControl66)
        XtraScrollableControl46.Controls.Add(cmbCrotchWidth)
        XtraScrollableControl46.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl46.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New System.Drawing.Size(196, 238)
        XtraScrollableControl46.TabIndex = 0
        LabelControl22.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseBackColor = True
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl22.Location = New System.Drawing.Point(22, 73)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(134, 2)
        LabelControl22.TabIndex = 143
        cmbKneeDepth.Location = New System.Drawing.Point(118, 113)
        cmbKneeDepth.Name = "cmbKneeDepth"
        cmbKneeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeDepth.Properties.Appearance.Options.UseFont = True
        cmbKneeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeDepth.Size = New System.Drawing.Size(63, 20)
        cmbKneeDepth.TabIndex = 140
        cmbKneeWidth.Location = New System.Drawing.Point(119, 87)
        cmbKneeWidth.Name = "cmbKneeWidth"
        cmbKneeWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbKneeWidth.Properties.Appearance.Options.UseFont = True
        cmbKneeWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKneeWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKneeWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKneeWidth.Size = New System.Drawing.Size(63, 20)
        cmbKneeWidth.TabIndex = 139
        cmbHemCir.Location = New System.Drawing.Point(119, 37)
        cmbHemCir.Name = "cmbHemCir"
        cmbHemCir.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHemCir.Properties.Appearance.Options.UseFont = True
        cmbHemCir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHemCir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHemCir.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHemCir.Size = New System.Drawing.Size(63, 20)
        cmbHemCir.TabIndex = 138
        LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl96.Appearance.Options.UseFont = True
        LabelControl96.Location = New System.Drawing.Point(10, 116)
        LabelControl96.Name = "LabelControl96"
        LabelControl96.Size = New System.Drawing.Size(67, 13)
        LabelControl96.TabIndex = 137
        LabelControl96.Text = "Knee Depth"
        LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl98.Appearance.Options.UseFont = True
        LabelControl98.Location = New System.Drawing.Point(10, 90)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(70, 13)
        LabelControl98.TabIndex = 136
        LabelControl98.Text = "Knee Width:"
        LabelControl99.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl99.Appearance.Options.UseFont = True
        LabelControl99.Location = New System.Drawing.Point(10, 40)
        LabelControl99.Name = "LabelControl99"
        LabelControl99.Size = New System.Drawing.Size(76, 13)
        LabelControl99.TabIndex = 135
        LabelControl99.Text = "Hem Circum:"
        cmbPantLength.Location = New System.Drawing.Point(119, 11)
        cmbPantLength.Name = "cmbPantLength"
        cmbPantLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbPantLength.Properties.Appearance.Options.UseFont = True
        cmbPantLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPantLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPantLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPantLength.Size = New System.Drawing.Size(63, 20)
        cmbPantLength.TabIndex = 129
        LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl100.Appearance.Options.UseFont = True
        LabelControl100.Location = New System.Drawing.Point(10, 15)
        LabelControl100.Name = "LabelControl100"
        LabelControl100.Size = New System.Drawing.Size(72, 13)
        LabelControl100.TabIndex = 130
        LabelControl100.Text = "Pant Length:"
        cmbFCrotchExt.Location = New System.Drawing.Point(118, 147)
        cmbFCrotchExt.Name = "cmbFCrotchExt"
        cmbFCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbFCrotchExt.TabIndex = 133
        LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New System.Drawing.Point(10, 150)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New System.Drawing.Size(98, 13)
        LabelControl73.TabIndex = 131
        LabelControl73.Text = "Front Crotch Ext:"
        cmbBCrotchExt.Location = New System.Drawing.Point(118, 172)
        cmbBCrotchExt.Name = "cmbBCrotchExt"
        cmbBCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbBCrotchExt.TabIndex = 134
        LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl38.Appearance.Options.UseFont = True
        LabelControl38.Location = New System.Drawing.Point(10, 175)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(97, 13)
        LabelControl38.TabIndex = 132
        LabelControl38.Text = "Back Crotch Ext:"
        LabelControl66.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New System.Drawing.Point(10, 209)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New System.Drawing.Size(79, 13)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Crotch Width:"
        cmbCrotchWidth.Location = New System.Drawing.Point(116, 207)
        cmbCrotchWidth.Name = "cmbCrotchWidth"
        cmbCrotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchWidth.Properties.Appearance.Options.UseFont = True
        cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchWidth.Size = New System.Drawing.Size(63, 20)
        cmbCrotchWidth.TabIndex = 30
        GroupControl44.Appearance.BackColor = System.Drawing.Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(9, 109)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(199, 130)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbEase)
        XtraScrollableControl43.Controls.Add(cmbCrotchEase)
        XtraScrollableControl43.Controls.Add(LabelControl49)
        XtraScrollableControl43.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(195, 106)
        XtraScrollableControl43.TabIndex = 0
        cmbWaistEase.Location = New System.Drawing.Point(118, 43)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        cmbWaistEase.TabIndex = 138
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(9, 46)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 137
        LabelControl69.Text = "Waist Ease:"
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(9, 16)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(61, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest/Hip:"
        cmbEase.Location = New System.Drawing.Point(118, 13)
        cmbEase.Name = "cmbEase"
        cmbEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbEase.Properties.Appearance.Options.UseFont = True
        cmbEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbEase.Size = New System.Drawing.Size(63, 20)
        cmbEase.TabIndex = 22
        cmbCrotchEase.Location = New System.Drawing.Point(118, 73)
        cmbCrotchEase.Name = "cmbCrotchEase"
        cmbCrotchEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchEase.Size = New System.Drawing.Size(63, 20)
        cmbCrotchEase.TabIndex = 135
        LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl49.Appearance.Options.UseFont = True
        LabelControl49.Location = New System.Drawing.Point(8, 76)
        LabelControl49.Name = "LabelControl49"
        LabelControl49.Size = New System.Drawing.Size(74, 13)
        LabelControl49.TabIndex = 136
        LabelControl49.Text = "Crotch Ease:"
        GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(9, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(199, 87)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(cmbHem)
        XtraScrollableControl42.Controls.Add(LabelControl65)
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(cmbSeams)
        XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New System.Drawing.Size(195, 63)
        XtraScrollableControl42.TabIndex = 0
        cmbHem.Location = New System.Drawing.Point(120, 32)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(63, 20)
        cmbHem.TabIndex = 31
        LabelControl65.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(8, 34)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(7, 8)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        cmbSeams.Location = New System.Drawing.Point(120, 6)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New System.Drawing.Size(63, 20)
        cmbSeams.TabIndex = 22
        GroupControl46.Appearance.BackColor = System.Drawing.Color.White
        GroupControl46.Appearance.Options.UseBackColor = True
        GroupControl46.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl46.AppearanceCaption.Options.UseFont = True
        GroupControl46.Controls.Add(XtraScrollableControl45)
        GroupControl46.Location = New System.Drawing.Point(227, 11)
        GroupControl46.Name = "GroupControl46"
        GroupControl46.Size = New System.Drawing.Size(200, 249)
        GroupControl46.TabIndex = 11
        GroupControl46.Text = "Settings"
        XtraScrollableControl45.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl45.Appearance.Options.UseBackColor = True
        XtraScrollableControl45.Controls.Add(cmbShoulderLength)
        XtraScrollableControl45.Controls.Add(LabelControl80)
        XtraScrollableControl45.Controls.Add(cmbWaistband)
        XtraScrollableControl45.Controls.Add(LabelControl50)
        XtraScrollableControl45.Controls.Add(LabelControl7)
        XtraScrollableControl45.Controls.Add(LabelControl64)
        XtraScrollableControl45.Controls.Add(cmbButton)
        XtraScrollableControl45.Controls.Add(cmbArmhole)
        XtraScrollableControl45.Controls.Add(LabelControl61)
        XtraScrollableControl45.Controls.Add(LabelControl82)
        XtraScrollableControl45.Controls.Add(LabelControl84)
        XtraScrollableControl45.Controls.Add(cmbLength)
        XtraScrollableControl45.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl45.Location = New System.Drawing.Point(2, 22)
    End Sub

    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbStretch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupControl47 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl46 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl98 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl99 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPantLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl100 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl44 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl43 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl43 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl42 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl46 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl45 As DevExpress.XtraEditors.XtraScrollableControl
End Class
