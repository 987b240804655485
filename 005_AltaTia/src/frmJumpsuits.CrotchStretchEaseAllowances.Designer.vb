Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        LabelControl91.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl91.Appearance.Options.UseFont = True
        LabelControl91.Location = New Point(48, 11)
        LabelControl91.Name = "LabelControl91"
        LabelControl91.Size = New Size(52, 13)
        LabelControl91.TabIndex = 31
        LabelControl91.Text = "Up/Down"
        LabelControl92.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl92.Appearance.Options.UseFont = True
        LabelControl92.Location = New Point(7, 36)
        LabelControl92.Name = "LabelControl92"
        LabelControl92.Size = New Size(34, 13)
        LabelControl92.TabIndex = 31
        LabelControl92.Text = "Front:"
        LabelControl93.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl93.Appearance.Options.UseFont = True
        LabelControl93.Location = New Point(7, 61)
        LabelControl93.Name = "LabelControl93"
        LabelControl93.Size = New Size(33, 13)
        LabelControl93.TabIndex = 30
        LabelControl93.Text = "Back:"
        seBArmUpDown.EditValue = New Decimal(0)
        seBArmUpDown.Location = New Point(48, 59)
        seBArmUpDown.Name = "seBArmUpDown"
        seBArmUpDown.Properties.Appearance.Font = New Font("Verdana", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        seBArmUpDown.Properties.Appearance.Options.UseFont = True
        seBArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBArmUpDown.Size = New Size(55, 20)
        seBArmUpDown.TabIndex = 132
        seFArmUpDown.EditValue = New Decimal(0)
        seFArmUpDown.Location = New Point(48, 31)
        seFArmUpDown.Name = "seFArmUpDown"
        seFArmUpDown.Properties.Appearance.Font = New Font("Verdana", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        seFArmUpDown.Properties.Appearance.Options.UseFont = True
        seFArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFArmUpDown.Size = New Size(55, 20)
        seFArmUpDown.TabIndex = 132
        cmbShoulderPoint.Location = New Point(276, 581)
        cmbShoulderPoint.Name = "cmbShoulderPoint"
        cmbShoulderPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderPoint.Size = New Size(63, 20)
        cmbShoulderPoint.TabIndex = 136
        cmbShoulderPoint.Visible = False
        LabelControl76.Location = New Point(175, 584)
        LabelControl76.Name = "LabelControl76"
        LabelControl76.Size = New Size(73, 13)
        LabelControl76.TabIndex = 135
        LabelControl76.Text = "Shoulder Point:"
        LabelControl76.Visible = False
        GroupControl21.Appearance.BackColor = Color.White
        GroupControl21.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl21.Appearance.Options.UseBackColor = True
        GroupControl21.Appearance.Options.UseFont = True
        GroupControl21.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl21.AppearanceCaption.Options.UseFont = True
        GroupControl21.Controls.Add(XtraScrollableControl61)
        GroupControl21.Location = New Point(404, 273)
        GroupControl21.Name = "GroupControl21"
        GroupControl21.Size = New Size(209, 63)
        GroupControl21.TabIndex = 134
        GroupControl21.Text = "Leotard Crotch Width"
        XtraScrollableControl61.Appearance.BackColor = Color.White
        XtraScrollableControl61.Appearance.Options.UseBackColor = True
        XtraScrollableControl61.Controls.Add(cmbCrotchWidth)
        XtraScrollableControl61.Controls.Add(LabelControl75)
        XtraScrollableControl61.Dock = DockStyle.Fill
        XtraScrollableControl61.Location = New Point(2, 22)
        XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl61.Name = "XtraScrollableControl61"
        XtraScrollableControl61.Size = New Size(205, 39)
        XtraScrollableControl61.TabIndex = 0
        cmbCrotchWidth.Enabled = False
        cmbCrotchWidth.Location = New Point(121, 10)
        cmbCrotchWidth.Name = "cmbCrotchWidth"
        cmbCrotchWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchWidth.Properties.Appearance.Options.UseFont = True
        cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchWidth.Size = New Size(63, 20)
        cmbCrotchWidth.TabIndex = 45
        LabelControl75.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New Point(9, 13)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New Size(79, 13)
        LabelControl75.TabIndex = 44
        LabelControl75.Text = "Crotch Width:"
        GroupControl13.Appearance.BackColor = Color.White
        GroupControl13.Appearance.Options.UseBackColor = True
        GroupControl13.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl13.AppearanceCaption.Options.UseFont = True
        GroupControl13.Controls.Add(XtraScrollableControl22)
        GroupControl13.Location = New Point(212, 298)
        GroupControl13.Name = "GroupControl13"
        GroupControl13.Size = New Size(184, 80)
        GroupControl13.TabIndex = 133
        GroupControl13.Text = "Stretch Type"
        XtraScrollableControl22.Appearance.BackColor = Color.White
        XtraScrollableControl22.Appearance.Options.UseBackColor = True
        XtraScrollableControl22.Controls.Add(cmbStretch)
        XtraScrollableControl22.Dock = DockStyle.Fill
        XtraScrollableControl22.Location = New Point(2, 22)
        XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl22.Name = "XtraScrollableControl22"
        XtraScrollableControl22.Size = New Size(180, 56)
        XtraScrollableControl22.TabIndex = 0
        cmbStretch.Location = New Point(15, 17)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New Size(152, 20)
        cmbStretch.TabIndex = 34
        picBack.ImeMode = ImeMode.NoControl
        picBack.Location = New Point(96, 613)
        picBack.Name = "picBack"
        picBack.Size = New Size(82, 40)
        picBack.SizeMode = PictureBoxSizeMode.Zoom
        picBack.TabIndex = 130
        picBack.TabStop = False
        picBack.Visible = False
        picFront.ImeMode = ImeMode.NoControl
        picFront.Location = New Point(7, 612)
        picFront.Name = "picFront"
        picFront.Size = New Size(80, 40)
        picFront.SizeMode = PictureBoxSizeMode.Zoom
        picFront.TabIndex = 129
        picFront.TabStop = False
        picFront.Visible = False
        picStylePicFront.Location = New Point(188, 612)
        picStylePicFront.Name = "picStylePicFront"
        picStylePicFront.Size = New Size(80, 44)
        picStylePicFront.TabIndex = 127
        picStylePicFront.TabStop = False
        picStylePicFront.Visible = False
        picStylePicBack.Location = New Point(276, 612)
        picStylePicBack.Name = "picStylePicBack"
        picStylePicBack.Size = New Size(82, 44)
        picStylePicBack.TabIndex = 128
        picStylePicBack.TabStop = False
        picStylePicBack.Visible = False
        GroupControl41.Appearance.BackColor = Color.White
        GroupControl41.Appearance.Options.UseBackColor = True
        GroupControl41.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl41.AppearanceCaption.Options.UseFont = True
        GroupControl41.Controls.Add(XtraScrollableControl40)
        GroupControl41.Location = New Point(363, 497)
        GroupControl41.Name = "GroupControl41"
        GroupControl41.Size = New Size(142, 169)
        GroupControl41.TabIndex = 37
        GroupControl41.Text = "Hemline"
        GroupControl41.Visible = False
        XtraScrollableControl40.Appearance.BackColor = Color.White
        XtraScrollableControl40.Appearance.Options.UseBackColor = True
        XtraScrollableControl40.Controls.Add(optHemShape6)
        XtraScrollableControl40.Controls.Add(optHemShape7)
        XtraScrollableControl40.Controls.Add(optHemShape5)
        XtraScrollableControl40.Controls.Add(optHemShape4)
        XtraScrollableControl40.Controls.Add(optHemShape3)
        XtraScrollableControl40.Controls.Add(optHemShape2)
        XtraScrollableControl40.Controls.Add(optHemShape1)
        XtraScrollableControl40.Dock = DockStyle.Fill
        XtraScrollableControl40.Location = New Point(2, 22)
        XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl40.Name = "XtraScrollableControl40"
        XtraScrollableControl40.Size = New Size(138, 145)
        XtraScrollableControl40.TabIndex = 0
        optHemShape6.Location = New Point(8, 119)
        optHemShape6.Name = "optHemShape6"
        optHemShape6.Properties.Caption = "Rounded"
        optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape6.Properties.RadioGroupIndex = 1
        optHemShape6.Size = New Size(105, 19)
        optHemShape6.TabIndex = 9
        optHemShape6.TabStop = False
        optHemShape6.Tag = "6"
        optHemShape7.Location = New Point(8, 100)
        optHemShape7.Name = "optHemShape7"
        optHemShape7.Properties.Caption = "V-Back"
        optHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape7.Properties.RadioGroupIndex = 1
        optHemShape7.Size = New Size(105, 19)
        optHemShape7.TabIndex = 8
        optHemShape7.TabStop = False
        optHemShape7.Tag = "7"
        optHemShape5.Location = New Point(8, 81)
        optHemShape5.Name = "optHemShape5"
        optHemShape5.Properties.Caption = "V-Side"
        optHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape5.Properties.RadioGroupIndex = 1
        optHemShape5.Size = New Size(105, 19)
        optHemShape5.TabIndex = 7
        optHemShape5.TabStop = False
        optHemShape5.Tag = "5"
        optHemShape4.Location = New Point(8, 62)
        optHemShape4.Name = "optHemShape4"
        optHemShape4.Properties.Caption = "V-Center"
        optHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape4.Properties.RadioGroupIndex = 1
        optHemShape4.Size = New Size(105, 19)
        optHemShape4.TabIndex = 6
        optHemShape4.TabStop = False
        optHemShape4.Tag = "4"
        optHemShape3.Location = New Point(8, 43)
        optHemShape3.Name = "optHemShape3"
        optHemShape3.Properties.Caption = "V-Front"
        optHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape3.Properties.RadioGroupIndex = 1
        optHemShape3.Size = New Size(105, 19)
        optHemShape3.TabIndex = 2
        optHemShape3.TabStop = False
        optHemShape3.Tag = "3"
        optHemShape2.Location = New Point(8, 24)
        optHemShape2.Name = "optHemShape2"
        optHemShape2.Properties.Caption = "Curved"
        optHemShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape2.Properties.RadioGroupIndex = 1
        optHemShape2.Size = New Size(105, 19)
        optHemShape2.TabIndex = 1
        optHemShape2.TabStop = False
        optHemShape2.Tag = "2"
        optHemShape1.EditValue = True
        optHemShape1.Location = New Point(8, 6)
        optHemShape1.Name = "optHemShape1"
        optHemShape1.Properties.Caption = "Straight"
        optHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        optHemShape1.Properties.RadioGroupIndex = 1
        optHemShape1.Size = New Size(105, 19)
        optHemShape1.TabIndex = 0
        optHemShape1.Tag = "1"
        cmbCbExtension.Location = New Point(514, 522)
        cmbCbExtension.Name = "cmbCbExtension"
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New Size(63, 20)
        cmbCbExtension.TabIndex = 36
        cmbCbExtension.Visible = False
        cmbCfExtension.Location = New Point(514, 494)
        cmbCfExtension.Name = "cmbCfExtension"
        cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfExtension.Size = New Size(63, 20)
        cmbCfExtension.TabIndex = 36
        cmbCfExtension.Visible = False
        GroupControl47.Appearance.BackColor = Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New Point(10, 418)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New Size(196, 113)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        XtraScrollableControl46.Appearance.BackColor = Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(cmbBYokeDepth)
        XtraScrollableControl46.Controls.Add(cmbYokeGathers)
        XtraScrollableControl46.Controls.Add(LabelControl40)
        XtraScrollableControl46.Controls.Add(LabelControl44)
        XtraScrollableControl46.Controls.Add(LabelControl56)
        XtraScrollableControl46.Controls.Add(cmbFYokeDepth)
        XtraScrollableControl46.Dock = DockStyle.Fill
        XtraScrollableControl46.Location = New Point(2, 22)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New Size(192, 89)
        XtraScrollableControl46.TabIndex = 0
        cmbBYokeDepth.Location = New Point(105, 36)
        cmbBYokeDepth.Name = "cmbBYokeDepth"
        cmbBYokeDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbBYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbBYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBYokeDepth.Size = New Size(63, 20)
        cmbBYokeDepth.TabIndex = 30
        cmbYokeGathers.Enabled = False
        cmbYokeGathers.Location = New Point(105, 61)
        cmbYokeGathers.Name = "cmbYokeGathers"
        cmbYokeGathers.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbYokeGathers.Properties.Appearance.Options.UseFont = True
        cmbYokeGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbYokeGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbYokeGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbYokeGathers.Size = New Size(63, 20)
        cmbYokeGathers.TabIndex = 132
        LabelControl40.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl40.Appearance.Options.UseFont = True
        LabelControl40.Location = New Point(7, 63)
        LabelControl40.Name = "LabelControl40"
        LabelControl40.Size = New Size(82, 13)
        LabelControl40.TabIndex = 131
        LabelControl40.Text = "Yoke Gathers:"
        LabelControl44.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl44.Appearance.Options.UseFont = True
        LabelControl44.Location = New Point(8, 39)
        LabelControl44.Name = "LabelControl44"
        LabelControl44.Size = New Size(65, 13)
        LabelControl44.TabIndex = 24
        LabelControl44.Text = "Back Yoke:"
        LabelControl56.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl56.Appearance.Options.UseFont = True
        LabelControl56.Location = New Point(8, 13)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New Size(66, 13)
        LabelControl56.TabIndex = 23
        LabelControl56.Text = "Front Yoke:"
        cmbFYokeDepth.Location = New Point(105, 10)
        cmbFYokeDepth.Name = "cmbFYokeDepth"
        cmbFYokeDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbFYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFYokeDepth.Size = New Size(63, 20)
        cmbFYokeDepth.TabIndex = 22
        GroupControl44.Appearance.BackColor = Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New Point(10, 128)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New Size(196, 139)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        XtraScrollableControl43.Appearance.BackColor = Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbCrotchEase)
        XtraScrollableControl43.Controls.Add(LabelControl63)
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbChestEase)
        XtraScrollableControl43.Dock = DockStyle.Fill
        XtraScrollableControl43.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New Size(192, 115)
        XtraScrollableControl43.TabIndex = 0
        cmbCrotchEase.Location = New Point(117, 87)
        cmbCrotchEase.Name = "cmbCrotchEase"
        cmbCrotchEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchEase.Size = New Size(63, 20)
        cmbCrotchEase.TabIndex = 33
        LabelControl63.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Location = New Point(9, 90)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New Size(74, 13)
        LabelControl63.TabIndex = 32
        LabelControl63.Text = "Crotch Ease:"
        cmbHipEase.Location = New Point(117, 61)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New Size(63, 20)
        cmbHipEase.TabIndex = 31
        cmbWaistEase.Location = New Point(117, 36)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New Size(63, 20)
        cmbWaistEase.TabIndex = 30
        LabelControl68.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New Point(9, 64)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        LabelControl69.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New Point(8, 39)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        LabelControl70.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New Point(8, 13)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New Size(69, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest Ease:"
        cmbChestEase.Location = New Point(117, 10)
        cmbChestEase.Name = "cmbChestEase"
        cmbChestEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbChestEase.Properties.Appearance.Options.UseFont = True
        cmbChestEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbChestEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbChestEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbChestEase.Size = New Size(63, 20)
        cmbChestEase.TabIndex = 22
        GroupControl43.Appearance.BackColor = Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New Point(10, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New Size(196, 112)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        XtraScrollableControl42.Appearance.BackColor = Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(cmbHem)
        XtraScrollableControl42.Controls.Add(cmbFacings)
        XtraScrollableControl42.Controls.Add(LabelControl65)
        XtraScrollableControl42.Controls.Add(LabelControl66)
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(cmbSeams)
        XtraScrollableControl42.Dock = DockStyle.Fill
        XtraScrollableControl42.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl42.Location = New Point(2, 22)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New Size(192, 88)
        XtraScrollableControl42.TabIndex = 0
        cmbHem.Location = New Point(117, 61)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New Size(63, 20)
        cmbHem.TabIndex = 31
        cmbFacings.Location = New Point(117, 36)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New Size(63, 20)
        cmbFacings.TabIndex = 30
        LabelControl65.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New Point(9, 64)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        LabelControl66.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New Point(8, 39)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New Size(47, 13)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Facings:"
        LabelControl67.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New Point(8, 13)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        cmbSeams.Location = New Point(117, 10)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New Size(63, 20)
        cmbSeams.TabIndex = 22
        GroupControl46.Appearance.BackColor = Color.White
        GroupControl46.Appearance.Options.UseBackColor = True
        GroupControl46.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl46.AppearanceCaption.Options.UseFont = True
        GroupControl46.Controls.Add(XtraScrollableControl45)
        GroupControl46.Location = New Point(211, 12)
        GroupControl46.Name = "GroupControl46"
        GroupControl46.Size = New Size(184, 280)
        GroupControl46.TabIndex = 11
        GroupControl46.Text = "Settings"
        XtraScrollableControl45.Appearance.BackColor = Color.White
        XtraScrollableControl45.Appearance.Options.UseBackColor = True
        XtraScrollableControl45.Controls.Add(cmbShoulderHeight)
        XtraScrollableControl45.Controls.Add(LabelControl81)
        XtraScrollableControl45.Controls.Add(LabelControl87)
        XtraScrollableControl45.Controls.Add(LabelControl88)
        XtraScrollableControl45.Controls.Add(LabelControl85)
        XtraScrollableControl45.Controls.Add(cmbBlousing)
        XtraScrollableControl45.Controls.Add(cmbShoulderLength)
        XtraScrollableControl45.Controls.Add(LabelControl77)
        XtraScrollableControl45.Controls.Add(cmbSideArmPoint)
        XtraScrollableControl45.Controls.Add(cmbButton)
        XtraScrollableControl45.Controls.Add(cmbArmhole)
        XtraScrollableControl45.Controls.Add(cmbRaiseWaistline)
        XtraScrollableControl45.Controls.Add(LabelControl78)
        XtraScrollableControl45.Controls.Add(LabelControl80)
        XtraScrollableControl45.Controls.Add(LabelControl61)
        XtraScrollableControl45.Controls.Add(lblRaise)
        XtraScrollableControl45.Controls.Add(LabelControl82)
        XtraScrollableControl45.Dock = DockStyle.Fill
        XtraScrollableControl45.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl45.Location = New Point(2, 22)
        XtraScrollableControl45.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl45.Name = "XtraScrollableControl45"
        XtraScrollableControl45.Size = New Size(180, 256)
        XtraScrollableControl45.TabIndex = 0
        cmbShoulderHeight.Location = New Point(110, 104)
        cmbShoulderHeight.Name = "cmbShoulderHeight"
        cmbShoulderHeight.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbShoulderHeight.Properties.Appearance.Options.UseFont = True
        cmbShoulderHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbShoulderHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbShoulderHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbShoulderHeight.Size = New Size(63, 20)
        cmbShoulderHeight.TabIndex = 138
        LabelControl81.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl81.Appearance.Options.UseFont = True
        LabelControl81.Location = New Point(8, 107)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New Size(96, 13)
        LabelControl81.TabIndex = 137
        LabelControl81.Text = "Shoulder Height:"
        LabelControl87.Appearance.BackColor = Color.Gainsboro
        LabelControl87.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseBackColor = True
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl87.Location = New Point(20, 204)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New Size(134, 2)
        LabelControl87.TabIndex = 112
        LabelControl88.Appearance.BackColor = Color.Gainsboro
    End Sub

End Class
