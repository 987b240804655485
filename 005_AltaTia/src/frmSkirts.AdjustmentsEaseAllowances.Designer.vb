Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(9, 37)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(78, 13)
        LabelControl7.TabIndex = 29
        LabelControl7.Text = "1st Back Dart"
        LabelControl75.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl75.Appearance.Options.UseFont = True
        LabelControl75.Location = New System.Drawing.Point(9, 12)
        LabelControl75.Name = "LabelControl75"
        LabelControl75.Size = New System.Drawing.Size(79, 13)
        LabelControl75.TabIndex = 28
        LabelControl75.Text = "1st Front Dart"
        GroupControl2.Appearance.BackColor = Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New System.Drawing.Point(417, 12)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(198, 232)
        GroupControl2.TabIndex = 20
        GroupControl2.Text = "Adjustments"
        XtraScrollableControl49.Appearance.BackColor = Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(LabelControl14)
        XtraScrollableControl49.Controls.Add(LabelControl13)
        XtraScrollableControl49.Controls.Add(cmbHipDepth)
        XtraScrollableControl49.Controls.Add(LabelControl79)
        XtraScrollableControl49.Controls.Add(cmbSsDrop)
        XtraScrollableControl49.Controls.Add(cmbLowWaist)
        XtraScrollableControl49.Controls.Add(cmbCbDrop)
        XtraScrollableControl49.Controls.Add(cmbCfDrop)
        XtraScrollableControl49.Controls.Add(LabelControl74)
        XtraScrollableControl49.Controls.Add(LabelControl80)
        XtraScrollableControl49.Controls.Add(LabelControl86)
        XtraScrollableControl49.Controls.Add(LabelControl87)
        XtraScrollableControl49.Controls.Add(LabelControl88)
        XtraScrollableControl49.Controls.Add(cmbSsMove)
        XtraScrollableControl49.Dock = DockStyle.Fill
        XtraScrollableControl49.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(194, 208)
        XtraScrollableControl49.TabIndex = 0
        LabelControl14.Appearance.BackColor = Color.Gainsboro
        LabelControl14.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseBackColor = True
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New System.Drawing.Point(28, 138)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(134, 2)
        LabelControl14.TabIndex = 113
        LabelControl13.Appearance.BackColor = Color.Gainsboro
        LabelControl13.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseBackColor = True
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl13.Location = New System.Drawing.Point(28, 38)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(134, 2)
        LabelControl13.TabIndex = 112
        cmbHipDepth.Location = New System.Drawing.Point(118, 177)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        cmbHipDepth.TabIndex = 37
        LabelControl79.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(9, 180)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(61, 13)
        LabelControl79.TabIndex = 36
        LabelControl79.Text = "Hip Depth:"
        cmbSsDrop.Location = New System.Drawing.Point(119, 104)
        cmbSsDrop.Name = "cmbSsDrop"
        cmbSsDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSsDrop.Properties.Appearance.Options.UseFont = True
        cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsDrop.Size = New System.Drawing.Size(63, 20)
        cmbSsDrop.TabIndex = 32
        cmbLowWaist.Location = New System.Drawing.Point(119, 150)
        cmbLowWaist.Name = "cmbLowWaist"
        cmbLowWaist.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLowWaist.Properties.Appearance.Options.UseFont = True
        cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLowWaist.Size = New System.Drawing.Size(63, 20)
        cmbLowWaist.TabIndex = 31
        cmbCbDrop.Location = New System.Drawing.Point(119, 78)
        cmbCbDrop.Name = "cmbCbDrop"
        cmbCbDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCbDrop.Properties.Appearance.Options.UseFont = True
        cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbDrop.Size = New System.Drawing.Size(63, 20)
        cmbCbDrop.TabIndex = 31
        cmbCfDrop.Location = New System.Drawing.Point(119, 53)
        cmbCfDrop.Name = "cmbCfDrop"
        cmbCfDrop.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbCfDrop.Properties.Appearance.Options.UseFont = True
        cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfDrop.Size = New System.Drawing.Size(63, 20)
        cmbCfDrop.TabIndex = 30
        LabelControl74.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(8, 153)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(67, 13)
        LabelControl74.TabIndex = 25
        LabelControl74.Text = "Skirt Waist:"
        LabelControl80.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New System.Drawing.Point(10, 107)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New System.Drawing.Size(98, 13)
        LabelControl80.TabIndex = 26
        LabelControl80.Text = "Side/Waist Drop:"
        LabelControl86.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl86.Appearance.Options.UseFont = True
        LabelControl86.Location = New System.Drawing.Point(10, 81)
        LabelControl86.Name = "LabelControl86"
        LabelControl86.Size = New System.Drawing.Size(89, 13)
        LabelControl86.TabIndex = 25
        LabelControl86.Text = "Cb/Waist Drop:"
        LabelControl87.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New System.Drawing.Point(9, 56)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(86, 13)
        LabelControl87.TabIndex = 24
        LabelControl87.Text = "Cf/Waist Drop:"
        LabelControl88.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(8, 9)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(95, 13)
        LabelControl88.TabIndex = 23
        LabelControl88.Text = "Sideseam Move:"
        cmbSsMove.Location = New System.Drawing.Point(118, 6)
        cmbSsMove.Name = "cmbSsMove"
        cmbSsMove.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSsMove.Properties.Appearance.Options.UseFont = True
        cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsMove.Size = New System.Drawing.Size(63, 20)
        cmbSsMove.TabIndex = 22
        GroupControl47.Appearance.BackColor = Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New System.Drawing.Point(10, 231)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New System.Drawing.Size(196, 65)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        XtraScrollableControl46.Appearance.BackColor = Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(LabelControl56)
        XtraScrollableControl46.Controls.Add(cmbLYokeDepth)
        XtraScrollableControl46.Dock = DockStyle.Fill
        XtraScrollableControl46.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New System.Drawing.Size(192, 41)
        XtraScrollableControl46.TabIndex = 0
        LabelControl56.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl56.Appearance.Options.UseFont = True
        LabelControl56.Location = New System.Drawing.Point(8, 13)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New System.Drawing.Size(71, 13)
        LabelControl56.TabIndex = 23
        LabelControl56.Text = "Yoke Depth:"
        cmbLYokeDepth.Enabled = False
        cmbLYokeDepth.Location = New System.Drawing.Point(117, 10)
        cmbLYokeDepth.Name = "cmbLYokeDepth"
        cmbLYokeDepth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbLYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbLYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLYokeDepth.Size = New System.Drawing.Size(63, 20)
        cmbLYokeDepth.TabIndex = 22
        GroupControl44.Appearance.BackColor = Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(10, 132)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(196, 93)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        XtraScrollableControl43.Appearance.BackColor = Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Dock = DockStyle.Fill
        XtraScrollableControl43.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(192, 69)
        XtraScrollableControl43.TabIndex = 0
        cmbHipEase.Location = New System.Drawing.Point(117, 35)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New System.Drawing.Size(63, 20)
        cmbHipEase.TabIndex = 31
        cmbWaistEase.Location = New System.Drawing.Point(117, 10)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        cmbWaistEase.TabIndex = 30
        LabelControl68.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New System.Drawing.Point(9, 38)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        LabelControl69.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(8, 13)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        GroupControl43.Appearance.BackColor = Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(10, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(196, 112)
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
        XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New System.Drawing.Size(192, 88)
        XtraScrollableControl42.TabIndex = 0
        cmbHem.Location = New System.Drawing.Point(117, 57)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(63, 20)
        cmbHem.TabIndex = 31
        cmbFacings.Location = New System.Drawing.Point(117, 32)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New System.Drawing.Size(63, 20)
        cmbFacings.TabIndex = 30
        LabelControl65.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(9, 60)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        LabelControl66.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New System.Drawing.Point(8, 35)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New System.Drawing.Size(47, 13)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Facings:"
        LabelControl67.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(8, 9)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        cmbSeams.Location = New System.Drawing.Point(117, 6)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New System.Drawing.Size(63, 20)
        cmbSeams.TabIndex = 22
        GroupControl46.Appearance.BackColor = Color.White
        GroupControl46.Appearance.Options.UseBackColor = True
        GroupControl46.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        GroupControl46.AppearanceCaption.Options.UseFont = True
        GroupControl46.Controls.Add(XtraScrollableControl45)
        GroupControl46.Location = New System.Drawing.Point(218, 12)
        GroupControl46.Name = "GroupControl46"
        GroupControl46.Size = New System.Drawing.Size(188, 387)
        GroupControl46.TabIndex = 11
        GroupControl46.Text = "Settings"
        XtraScrollableControl45.Appearance.BackColor = Color.White
        XtraScrollableControl45.Appearance.Options.UseBackColor = True
        XtraScrollableControl45.Controls.Add(LabelControl12)
        XtraScrollableControl45.Controls.Add(LabelControl11)
        XtraScrollableControl45.Controls.Add(LabelControl10)
        XtraScrollableControl45.Controls.Add(LabelControl83)
        XtraScrollableControl45.Controls.Add(cmbKickPleat)
        XtraScrollableControl45.Controls.Add(LabelControl9)
        XtraScrollableControl45.Controls.Add(cmbSkirtGathers)
        XtraScrollableControl45.Controls.Add(LabelControl8)
        XtraScrollableControl45.Controls.Add(cmbNumPleats)
        XtraScrollableControl45.Controls.Add(LabelControl4)
        XtraScrollableControl45.Controls.Add(cmbFlare)
        XtraScrollableControl45.Controls.Add(LabelControl3)
        XtraScrollableControl45.Controls.Add(cmbWaistband)
        XtraScrollableControl45.Controls.Add(LabelControl2)
        XtraScrollableControl45.Controls.Add(cmbPleatWidth)
        XtraScrollableControl45.Controls.Add(LabelControl60)
        XtraScrollableControl45.Controls.Add(LabelControl100)
        XtraScrollableControl45.Controls.Add(cmbSkirtLength)
        XtraScrollableControl45.Controls.Add(cmbFlareDepth)
        XtraScrollableControl45.Controls.Add(cmbCfExtension)
        XtraScrollableControl45.Controls.Add(LabelControl63)
        XtraScrollableControl45.Controls.Add(cmbButton)
        XtraScrollableControl45.Controls.Add(cmbCbExtension)
        XtraScrollableControl45.Controls.Add(LabelControl78)
        XtraScrollableControl45.Controls.Add(LabelControl61)
        XtraScrollableControl45.Controls.Add(LabelControl42)
        XtraScrollableControl45.Dock = DockStyle.Fill
        XtraScrollableControl45.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl45.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl45.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl45.Name = "XtraScrollableControl45"
        XtraScrollableControl45.Size = New System.Drawing.Size(184, 363)
        XtraScrollableControl45.TabIndex = 0
        LabelControl12.Appearance.BackColor = Color.Gainsboro
        LabelControl12.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseBackColor = True
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl12.Location = New System.Drawing.Point(19, 291)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(134, 2)
        LabelControl12.TabIndex = 115
        LabelControl11.Appearance.BackColor = Color.Gainsboro
        LabelControl11.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseBackColor = True
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl11.Location = New System.Drawing.Point(19, 248)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(134, 2)
        LabelControl11.TabIndex = 114
        LabelControl10.Appearance.BackColor = Color.Gainsboro
        LabelControl10.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseBackColor = True
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl10.Location = New System.Drawing.Point(19, 154)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(134, 2)
        LabelControl10.TabIndex = 113
        LabelControl83.Appearance.BackColor = Color.Gainsboro
        LabelControl83.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseBackColor = True
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl83.Location = New System.Drawing.Point(19, 86)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(134, 2)
        LabelControl83.TabIndex = 112
        cmbKickPleat.Enabled = False
        cmbKickPleat.Location = New System.Drawing.Point(111, 218)
        cmbKickPleat.Name = "cmbKickPleat"
        cmbKickPleat.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbKickPleat.Properties.Appearance.Options.UseFont = True
        cmbKickPleat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbKickPleat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbKickPleat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbKickPleat.Size = New System.Drawing.Size(63, 20)
        cmbKickPleat.TabIndex = 103
        LabelControl9.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(8, 221)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(73, 13)
        LabelControl9.TabIndex = 102
        LabelControl9.Text = "Pleat Height:"
        cmbSkirtGathers.Enabled = False
        cmbSkirtGathers.Location = New System.Drawing.Point(111, 121)
        cmbSkirtGathers.Name = "cmbSkirtGathers"
        cmbSkirtGathers.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbSkirtGathers.Properties.Appearance.Options.UseFont = True
        cmbSkirtGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSkirtGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSkirtGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSkirtGathers.Size = New System.Drawing.Size(63, 20)
        cmbSkirtGathers.TabIndex = 101
        LabelControl8.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(6, 124)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(81, 13)
        LabelControl8.TabIndex = 100
        LabelControl8.Text = "Skirt Gathers:"
        cmbNumPleats.Enabled = False
        cmbNumPleats.Location = New System.Drawing.Point(111, 192)
        cmbNumPleats.Name = "cmbNumPleats"
        cmbNumPleats.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbNumPleats.Properties.Appearance.Options.UseFont = True
        cmbNumPleats.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbNumPleats.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbNumPleats.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbNumPleats.Size = New System.Drawing.Size(63, 20)
        cmbNumPleats.TabIndex = 97
        LabelControl4.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Location = New System.Drawing.Point(6, 195)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(69, 13)
        LabelControl4.TabIndex = 96
        LabelControl4.Text = "Num Pleats:"
        cmbFlare.Enabled = False
        cmbFlare.Location = New System.Drawing.Point(111, 31)
        cmbFlare.Name = "cmbFlare"
        cmbFlare.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbFlare.Properties.Appearance.Options.UseFont = True
        cmbFlare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFlare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFlare.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFlare.Size = New System.Drawing.Size(63, 20)
        cmbFlare.TabIndex = 95
        LabelControl3.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(7, 34)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(33, 13)
        LabelControl3.TabIndex = 94
        LabelControl3.Text = "Flare:"
        cmbWaistband.Location = New System.Drawing.Point(111, 95)
        cmbWaistband.Name = "cmbWaistband"
        cmbWaistband.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbWaistband.Properties.Appearance.Options.UseFont = True
        cmbWaistband.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistband.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistband.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistband.Size = New System.Drawing.Size(63, 20)
        cmbWaistband.TabIndex = 91
        LabelControl2.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(7, 98)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(92, 13)
        LabelControl2.TabIndex = 90
        LabelControl2.Text = "Waistline Width:"
        cmbPleatWidth.Enabled = False
        cmbPleatWidth.Location = New System.Drawing.Point(111, 166)
        cmbPleatWidth.Name = "cmbPleatWidth"
        cmbPleatWidth.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbPleatWidth.Size = New System.Drawing.Size(63, 20)
        cmbPleatWidth.TabIndex = 89
        LabelControl60.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.Location = New System.Drawing.Point(6, 169)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New System.Drawing.Size(69, 13)
        LabelControl60.TabIndex = 88
        LabelControl60.Text = "Pleat Width:"
        LabelControl100.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl100.Appearance.Options.UseFont = True
        LabelControl100.Location = New System.Drawing.Point(8, 9)
        LabelControl100.Name = "LabelControl100"
        LabelControl100.Size = New System.Drawing.Size(74, 13)
        LabelControl100.TabIndex = 41
        LabelControl100.Text = "Skirt Length:"
        cmbSkirtLength.Location = New System.Drawing.Point(111, 5)
        cmbSkirtLength.Name = "cmbSkirtLength"
    End Sub

End Class
