Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        cmbSideHipPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideHipPoint.Properties.Appearance.Options.UseFont = True
        cmbSideHipPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideHipPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideHipPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideHipPoint.Size = New System.Drawing.Size(63, 20)
        cmbSideHipPoint.TabIndex = 31
        '
        'cmbSideWaistPoint
        '
        cmbSideWaistPoint.Location = New System.Drawing.Point(117, 35)
        cmbSideWaistPoint.Name = "cmbSideWaistPoint"
        cmbSideWaistPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideWaistPoint.Properties.Appearance.Options.UseFont = True
        cmbSideWaistPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideWaistPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideWaistPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideWaistPoint.Size = New System.Drawing.Size(63, 20)
        cmbSideWaistPoint.TabIndex = 30
        '
        'LabelControl45
        '
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.Location = New System.Drawing.Point(9, 63)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(85, 13)
        LabelControl45.TabIndex = 25
        LabelControl45.Text = "Side/Hip Point:"
        '
        'LabelControl46
        '
        LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl46.Appearance.Options.UseFont = True
        LabelControl46.Location = New System.Drawing.Point(8, 38)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New System.Drawing.Size(98, 13)
        LabelControl46.TabIndex = 24
        LabelControl46.Text = "Side/Waist Point:"
        '
        'LabelControl77
        '
        LabelControl77.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl77.Appearance.Options.UseFont = True
        LabelControl77.Location = New System.Drawing.Point(8, 12)
        LabelControl77.Name = "LabelControl77"
        LabelControl77.Size = New System.Drawing.Size(91, 13)
        LabelControl77.TabIndex = 23
        LabelControl77.Text = "Side/Arm Point:"
        '
        'cmbSideArmPoint
        '
        cmbSideArmPoint.Location = New System.Drawing.Point(117, 9)
        cmbSideArmPoint.Name = "cmbSideArmPoint"
        cmbSideArmPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSideArmPoint.Properties.Appearance.Options.UseFont = True
        cmbSideArmPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSideArmPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSideArmPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSideArmPoint.Size = New System.Drawing.Size(63, 20)
        cmbSideArmPoint.TabIndex = 22
        '
        'GroupControl21
        '
        GroupControl21.Appearance.BackColor = System.Drawing.Color.White
        GroupControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl21.Appearance.Options.UseBackColor = True
        GroupControl21.Appearance.Options.UseFont = True
        GroupControl21.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl21.AppearanceCaption.Options.UseFont = True
        GroupControl21.Controls.Add(XtraScrollableControl61)
        GroupControl21.Location = New System.Drawing.Point(10, 525)
        GroupControl21.Name = "GroupControl21"
        GroupControl21.Size = New System.Drawing.Size(196, 63)
        GroupControl21.TabIndex = 134
        GroupControl21.Text = "Leotard Crotch Width"
        '
        'XtraScrollableControl61
        '
        XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl61.Appearance.Options.UseBackColor = True
        XtraScrollableControl61.Controls.Add(cmbCrotchWidth)
        XtraScrollableControl61.Controls.Add(LabelControl75)
        XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl61.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl61.Name = "XtraScrollableControl61"
        XtraScrollableControl61.Size = New System.Drawing.Size(192, 39)
        XtraScrollableControl61.TabIndex = 0
        '
        'cmbCrotchWidth
        '
        cmbCrotchWidth.Enabled = False
        cmbCrotchWidth.Location = New System.Drawing.Point(106, 10)
        cmbCrotchWidth.Name = "cmbCrotchWidth"
        cmbCrotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchWidth.Properties.Appearance.Options.UseFont = True
        cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchWidth.Size = New System.Drawing.Size(63, 20)
        cmbCrotchWidth.TabIndex = 45
        '
        'LabelControl75
        '
        LabelControl75.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New System.Drawing.Point(14, 13)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New System.Drawing.Size(79, 13)
        LabelControl75.TabIndex = 44
        LabelControl75.Text = "Crotch Width:"
        '
        'GroupControl13
        '
        GroupControl13.Appearance.BackColor = System.Drawing.Color.White
        GroupControl13.Appearance.Options.UseBackColor = True
        GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl13.AppearanceCaption.Options.UseFont = True
        GroupControl13.Controls.Add(XtraScrollableControl22)
        GroupControl13.Location = New System.Drawing.Point(218, 405)
        GroupControl13.Name = "GroupControl13"
        GroupControl13.Size = New System.Drawing.Size(182, 80)
        GroupControl13.TabIndex = 133
        GroupControl13.Text = "Stretch Type"
        '
        'XtraScrollableControl22
        '
        XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl22.Appearance.Options.UseBackColor = True
        XtraScrollableControl22.Controls.Add(cmbStretch)
        XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl22.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl22.Name = "XtraScrollableControl22"
        XtraScrollableControl22.Size = New System.Drawing.Size(178, 56)
        XtraScrollableControl22.TabIndex = 0
        '
        'cmbStretch
        '
        cmbStretch.Location = New System.Drawing.Point(12, 17)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New System.Drawing.Size(152, 20)
        cmbStretch.TabIndex = 34
        '
        'picBack
        '
        picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picBack.Location = New System.Drawing.Point(274, 628)
        picBack.Name = "picBack"
        picBack.Size = New System.Drawing.Size(82, 40)
        picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picBack.TabIndex = 130
        picBack.TabStop = False
        picBack.Visible = False
        '
        'picFront
        '
        picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        picFront.Location = New System.Drawing.Point(185, 627)
        picFront.Name = "picFront"
        picFront.Size = New System.Drawing.Size(80, 40)
        picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        picFront.TabIndex = 129
        picFront.TabStop = False
        picFront.Visible = False
        '
        'picStylePicFront
        '
        picStylePicFront.Location = New System.Drawing.Point(9, 627)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New System.Drawing.Size(80, 44)
        picStylePicFront.TabIndex = 127
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        '
        'picStylePicBack
        '
        picStylePicBack.Location = New System.Drawing.Point(98, 627)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New System.Drawing.Size(82, 44)
        picStylePicBack.TabIndex = 128
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        '
        'GroupControl44
        '
        GroupControl44.Appearance.BackColor = System.Drawing.Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(10, 110)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(196, 139)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        '
        'XtraScrollableControl43
        '
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbCrotchEase)
        XtraScrollableControl43.Controls.Add(LabelControl63)
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbChestEase)
        XtraScrollableControl43.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(192, 115)
        XtraScrollableControl43.TabIndex = 0
        '
        'cmbCrotchEase
        '
        cmbCrotchEase.Location = New System.Drawing.Point(117, 85)
        cmbCrotchEase.Name = "cmbCrotchEase"
        cmbCrotchEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchEase.Size = New System.Drawing.Size(63, 20)
        cmbCrotchEase.TabIndex = 33
        '
        'LabelControl63
        '
        LabelControl63.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New System.Drawing.Point(9, 88)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New System.Drawing.Size(74, 13)
        LabelControl63.TabIndex = 32
        LabelControl63.Text = "Crotch Ease:"
        '
        'cmbHipEase
        '
        cmbHipEase.Location = New System.Drawing.Point(117, 59)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New System.Drawing.Size(63, 20)
        cmbHipEase.TabIndex = 31
        '
        'cmbWaistEase
        '
        cmbWaistEase.Location = New System.Drawing.Point(117, 34)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        cmbWaistEase.TabIndex = 30
        '
        'LabelControl68
        '
        LabelControl68.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New System.Drawing.Point(9, 62)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        '
        'LabelControl69
        '
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(8, 37)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        '
        'LabelControl70
        '
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(8, 11)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(69, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest Ease:"
        '
        'cmbChestEase
        '
        cmbChestEase.Location = New System.Drawing.Point(117, 8)
        cmbChestEase.Name = "cmbChestEase"
        cmbChestEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbChestEase.Properties.Appearance.Options.UseFont = True
        cmbChestEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbChestEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbChestEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbChestEase.Size = New System.Drawing.Size(63, 20)
        cmbChestEase.TabIndex = 22
        '
        'GroupControl43
        '
        GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(10, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(196, 92)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        '
        'XtraScrollableControl42
        '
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
        XtraScrollableControl42.Size = New System.Drawing.Size(192, 68)
        XtraScrollableControl42.TabIndex = 0
        '
        'cmbHem
        '
        cmbHem.Location = New System.Drawing.Point(117, 37)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(63, 20)
        cmbHem.TabIndex = 31
        '
        'LabelControl65
        '
        LabelControl65.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(9, 40)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        '
        'LabelControl67
        '
        LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(8, 14)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        '
        'cmbSeams
        '
        cmbSeams.Location = New System.Drawing.Point(117, 11)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New System.Drawing.Size(63, 20)
        cmbSeams.TabIndex = 22
        '
        'GroupControl46
        '
        GroupControl46.Appearance.BackColor = System.Drawing.Color.White
        GroupControl46.Appearance.Options.UseBackColor = True
        GroupControl46.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl46.AppearanceCaption.Options.UseFont = True
        GroupControl46.Controls.Add(XtraScrollableControl45)
        GroupControl46.Location = New System.Drawing.Point(218, 12)
        GroupControl46.Name = "GroupControl46"
        GroupControl46.Size = New System.Drawing.Size(184, 385)
        GroupControl46.TabIndex = 11
        GroupControl46.Text = "Settings"
        '
        'XtraScrollableControl45
        '
        XtraScrollableControl45.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl45.Appearance.Options.UseBackColor = True
        XtraScrollableControl45.Controls.Add(cmbHipDepth)
        XtraScrollableControl45.Controls.Add(cmbFlare)
        XtraScrollableControl45.Controls.Add(LabelControl79)
        XtraScrollableControl45.Controls.Add(LabelControl83)
        XtraScrollableControl45.Controls.Add(cmbLength)
        XtraScrollableControl45.Controls.Add(LabelControl89)
        XtraScrollableControl45.Controls.Add(LabelControl39)
        XtraScrollableControl45.Controls.Add(cmbShoulderPoint)
        XtraScrollableControl45.Controls.Add(LabelControl38)
        XtraScrollableControl45.Controls.Add(LabelControl44)
        XtraScrollableControl45.Controls.Add(LabelControl87)
        XtraScrollableControl45.Controls.Add(LabelControl78)
        XtraScrollableControl45.Controls.Add(LabelControl43)
        XtraScrollableControl45.Controls.Add(LabelControl85)
        XtraScrollableControl45.Controls.Add(cmbShoulderHeight)
        XtraScrollableControl45.Controls.Add(LabelControl88)
        XtraScrollableControl45.Controls.Add(cmbCbExtension)
        XtraScrollableControl45.Controls.Add(cmbShoulderLength)
        XtraScrollableControl45.Controls.Add(cmbCfExtension)
        XtraScrollableControl45.Controls.Add(cmbButton)
        XtraScrollableControl45.Controls.Add(cmbArmhole)
        XtraScrollableControl45.Controls.Add(cmbRaiseWaistline)
        XtraScrollableControl45.Controls.Add(LabelControl80)
        XtraScrollableControl45.Controls.Add(LabelControl61)
        XtraScrollableControl45.Controls.Add(lblRaise)
        XtraScrollableControl45.Controls.Add(LabelControl82)
        XtraScrollableControl45.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl45.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl45.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl45.Name = "XtraScrollableControl45"
        XtraScrollableControl45.Size = New System.Drawing.Size(180, 361)
        XtraScrollableControl45.TabIndex = 0
        '
        'cmbHipDepth
        '
        cmbHipDepth.Location = New System.Drawing.Point(110, 92)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        cmbHipDepth.TabIndex = 61
        '
        'cmbFlare
        '
        cmbFlare.Enabled = False
        cmbFlare.Location = New System.Drawing.Point(110, 36)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New System.Drawing.Size(63, 20)
        cmbFlare.TabIndex = 142
        '
        'LabelControl79
        '
        LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(9, 95)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(61, 13)
        LabelControl79.TabIndex = 60
        LabelControl79.Text = "Hip Depth:"
        '
        'LabelControl83
        '
        LabelControl83.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.Location = New System.Drawing.Point(9, 39)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(33, 13)
        LabelControl83.TabIndex = 141
        LabelControl83.Text = "Flare:"
        '
        'cmbLength
        '
        cmbLength.Location = New System.Drawing.Point(110, 9)
        cmbLength.Name = "cmbLength"
        cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLength.Properties.Appearance.Options.UseFont = True
        cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLength.Size = New System.Drawing.Size(63, 20)
        cmbLength.TabIndex = 140
        '
        'LabelControl89
        '
        LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.Location = New System.Drawing.Point(9, 13)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New System.Drawing.Size(87, 13)
        LabelControl89.TabIndex = 139
        LabelControl89.Text = "Sheath Length:"
        '
        'LabelControl39
        '
        LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl39.Appearance.Options.UseFont = True
        LabelControl39.Location = New System.Drawing.Point(6, 337)
        LabelControl39.Name = "LabelControl39"
        LabelControl39.Size = New System.Drawing.Size(81, 13)
        LabelControl39.TabIndex = 131
        LabelControl39.Text = "Cb/Extension:"
        '
        'cmbShoulderPoint
        '
        cmbShoulderPoint.Location = New System.Drawing.Point(107, 184)
        cmbShoulderPoint.Name = "cmbShoulderPoint"
        cmbShoulderPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderPoint.Properties.Appearance.Options.UseFont = True
        cmbShoulderPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderPoint.Size = New System.Drawing.Size(63, 20)
        cmbShoulderPoint.TabIndex = 138
        '
        'LabelControl38
        '
        LabelControl38.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl38.Appearance.Options.UseFont = True
        LabelControl38.Location = New System.Drawing.Point(6, 309)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(78, 13)
        LabelControl38.TabIndex = 131
        LabelControl38.Text = "Cf/Extension:"
        '
        'LabelControl44
        '
        LabelControl44.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl44.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl44.Appearance.Options.UseBackColor = True
        LabelControl44.Appearance.Options.UseFont = True
        LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl44.Location = New System.Drawing.Point(17, 295)
        LabelControl44.Name = "LabelControl44"
        LabelControl44.Size = New System.Drawing.Size(134, 2)
        LabelControl44.TabIndex = 112
        '
        'LabelControl87
        '
        LabelControl87.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseBackColor = True
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl87.Location = New System.Drawing.Point(17, 257)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(134, 2)
        LabelControl87.TabIndex = 112
        '
        'LabelControl78
        '
        LabelControl78.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl78.Appearance.Options.UseFont = True
        LabelControl78.Location = New System.Drawing.Point(6, 186)
        LabelControl78.Name = "LabelControl78"
        LabelControl78.Size = New System.Drawing.Size(88, 13)
        LabelControl78.TabIndex = 137
        LabelControl78.Text = "Shoulder Point:"
        '
        'LabelControl43
        '
        LabelControl43.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl43.Appearance.Options.UseBackColor = True
        LabelControl43.Appearance.Options.UseFont = True
        LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl43.Location = New System.Drawing.Point(23, 120)
        LabelControl43.Name = "LabelControl43"
        LabelControl43.Size = New System.Drawing.Size(134, 2)
        LabelControl43.TabIndex = 111
        '
        'LabelControl85
        '
        LabelControl85.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl85.Appearance.Options.UseBackColor = True
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl85.Location = New System.Drawing.Point(17, 215)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New System.Drawing.Size(134, 2)
        LabelControl85.TabIndex = 111
        '
        'cmbShoulderHeight
        '
        cmbShoulderHeight.Location = New System.Drawing.Point(107, 158)
        cmbShoulderHeight.Name = "cmbShoulderHeight"
        cmbShoulderHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderHeight.Size = New System.Drawing.Size(63, 20)
        cmbShoulderHeight.TabIndex = 136
        '
        'LabelControl88
        '
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(6, 161)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(96, 13)
        LabelControl88.TabIndex = 135
        LabelControl88.Text = "Shoulder Height:"
        '
        'cmbCbExtension
        '
        cmbCbExtension.Location = New System.Drawing.Point(107, 334)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New System.Drawing.Size(63, 20)
        cmbCbExtension.TabIndex = 36
        '
        'cmbShoulderLength
        '
        cmbShoulderLength.Location = New System.Drawing.Point(110, 132)
        cmbShoulderLength.Name = "cmbShoulderLength"
        cmbShoulderLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderLength.Properties.Appearance.Options.UseFont = True
        cmbShoulderLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderLength.Size = New System.Drawing.Size(63, 20)
        cmbShoulderLength.TabIndex = 33
        '
        'cmbCfExtension
        '
        cmbCfExtension.Location = New System.Drawing.Point(107, 306)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfExtension.Properties.Appearance.Options.UseFont = True
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New System.Drawing.Size(63, 20)
        cmbCfExtension.TabIndex = 36
        '
        'cmbButton
        '
        cmbButton.Enabled = False
        cmbButton.Location = New System.Drawing.Point(107, 269)
        cmbButton.Name = "cmbButton"
        cmbButton.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbButton.Properties.Appearance.Options.UseFont = True
        cmbButton.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbButton.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbButton.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbButton.Size = New System.Drawing.Size(63, 20)
        cmbButton.TabIndex = 31
        '
        'cmbArmhole
        '
        cmbArmhole.Location = New System.Drawing.Point(110, 66)
        cmbArmhole.Name = "cmbArmhole"
        cmbArmhole.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbArmhole.Properties.Appearance.Options.UseFont = True
        cmbArmhole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbArmhole.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbArmhole.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbArmhole.Size = New System.Drawing.Size(63, 20)
        cmbArmhole.TabIndex = 31
        '
        'cmbRaiseWaistline
        '
        cmbRaiseWaistline.Enabled = False
        cmbRaiseWaistline.Location = New System.Drawing.Point(107, 228)
        cmbRaiseWaistline.Name = "cmbRaiseWaistline"
        cmbRaiseWaistline.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbRaiseWaistline.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
