Partial Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPants))
        LabelControl98.Location = New System.Drawing.Point(7, 114)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(70, 13)
        LabelControl98.TabIndex = 41
        LabelControl98.Text = "Knee Width:"
        LabelControl99.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl99.Appearance.Options.UseFont = True
        LabelControl99.Location = New System.Drawing.Point(7, 45)
        LabelControl99.Name = "LabelControl99"
        LabelControl99.Size = New System.Drawing.Size(76, 13)
        LabelControl99.TabIndex = 40
        LabelControl99.Text = "Hem Circum:"
        LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl100.Appearance.Options.UseFont = True
        LabelControl100.Location = New System.Drawing.Point(7, 18)
        LabelControl100.Name = "LabelControl100"
        LabelControl100.Size = New System.Drawing.Size(72, 13)
        LabelControl100.TabIndex = 39
        LabelControl100.Text = "Pant Length:"
        cmbLength.Location = New System.Drawing.Point(115, 15)
        cmbLength.Name = "cmbLength"
        cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLength.Properties.Appearance.Options.UseFont = True
        cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLength.Size = New System.Drawing.Size(63, 20)
        cmbLength.TabIndex = 38
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl49)
        GroupControl2.Location = New System.Drawing.Point(8, 248)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(198, 328)
        GroupControl2.TabIndex = 21
        GroupControl2.Text = "Adjustments"
        XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(LabelControl2)
        XtraScrollableControl49.Controls.Add(LabelControl1)
        XtraScrollableControl49.Controls.Add(LabelControl83)
        XtraScrollableControl49.Controls.Add(cmbHipDepth)
        XtraScrollableControl49.Controls.Add(LabelControl79)
        XtraScrollableControl49.Controls.Add(cmbBCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbFCrotchExt)
        XtraScrollableControl49.Controls.Add(cmbHipShape)
        XtraScrollableControl49.Controls.Add(cmbSsDrop)
        XtraScrollableControl49.Controls.Add(cmbLowWaist)
        XtraScrollableControl49.Controls.Add(cmbCbDrop)
        XtraScrollableControl49.Controls.Add(cmbCfDrop)
        XtraScrollableControl49.Controls.Add(LabelControl71)
        XtraScrollableControl49.Controls.Add(LabelControl72)
        XtraScrollableControl49.Controls.Add(LabelControl73)
        XtraScrollableControl49.Controls.Add(LabelControl74)
        XtraScrollableControl49.Controls.Add(LabelControl85)
        XtraScrollableControl49.Controls.Add(LabelControl87)
        XtraScrollableControl49.Controls.Add(LabelControl88)
        XtraScrollableControl49.Controls.Add(LabelControl89)
        XtraScrollableControl49.Controls.Add(cmbSsMove)
        XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(194, 304)
        XtraScrollableControl49.TabIndex = 0
        LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New System.Drawing.Point(22, 42)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(134, 2)
        LabelControl2.TabIndex = 114
        LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Location = New System.Drawing.Point(22, 134)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(134, 2)
        LabelControl1.TabIndex = 113
        LabelControl83.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl83.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl83.Appearance.Options.UseBackColor = True
        LabelControl83.Appearance.Options.UseFont = True
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl83.Location = New System.Drawing.Point(22, 205)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New System.Drawing.Size(134, 2)
        LabelControl83.TabIndex = 112
        cmbHipDepth.Location = New System.Drawing.Point(112, 273)
        cmbHipDepth.Name = "cmbHipDepth"
        cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipDepth.Properties.Appearance.Options.UseFont = True
        cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        cmbHipDepth.TabIndex = 37
        LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New System.Drawing.Point(8, 276)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(61, 13)
        LabelControl79.TabIndex = 36
        LabelControl79.Text = "Hip Depth:"
        cmbBCrotchExt.Location = New System.Drawing.Point(113, 171)
        cmbBCrotchExt.Name = "cmbBCrotchExt"
        cmbBCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbBCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbBCrotchExt.TabIndex = 34
        cmbFCrotchExt.Location = New System.Drawing.Point(113, 146)
        cmbFCrotchExt.Name = "cmbFCrotchExt"
        cmbFCrotchExt.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFCrotchExt.Properties.Appearance.Options.UseFont = True
        cmbFCrotchExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFCrotchExt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFCrotchExt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFCrotchExt.Size = New System.Drawing.Size(63, 20)
        cmbFCrotchExt.TabIndex = 33
        cmbHipShape.Location = New System.Drawing.Point(113, 247)
        cmbHipShape.Name = "cmbHipShape"
        cmbHipShape.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipShape.Properties.Appearance.Options.UseFont = True
        cmbHipShape.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipShape.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipShape.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipShape.Size = New System.Drawing.Size(63, 20)
        cmbHipShape.TabIndex = 32
        cmbSsDrop.Location = New System.Drawing.Point(113, 104)
        cmbSsDrop.Name = "cmbSsDrop"
        cmbSsDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSsDrop.Properties.Appearance.Options.UseFont = True
        cmbSsDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsDrop.Size = New System.Drawing.Size(63, 20)
        cmbSsDrop.TabIndex = 32
        cmbLowWaist.Location = New System.Drawing.Point(113, 221)
        cmbLowWaist.Name = "cmbLowWaist"
        cmbLowWaist.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLowWaist.Properties.Appearance.Options.UseFont = True
        cmbLowWaist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLowWaist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLowWaist.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLowWaist.Size = New System.Drawing.Size(63, 20)
        cmbLowWaist.TabIndex = 31
        cmbCbDrop.Location = New System.Drawing.Point(113, 78)
        cmbCbDrop.Name = "cmbCbDrop"
        cmbCbDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbDrop.Properties.Appearance.Options.UseFont = True
        cmbCbDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbDrop.Size = New System.Drawing.Size(63, 20)
        cmbCbDrop.TabIndex = 31
        cmbCfDrop.Location = New System.Drawing.Point(113, 53)
        cmbCfDrop.Name = "cmbCfDrop"
        cmbCfDrop.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfDrop.Properties.Appearance.Options.UseFont = True
        cmbCfDrop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfDrop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfDrop.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfDrop.Size = New System.Drawing.Size(63, 20)
        cmbCfDrop.TabIndex = 30
        LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl71.Appearance.Options.UseFont = True
        LabelControl71.Location = New System.Drawing.Point(9, 174)
        LabelControl71.Name = "LabelControl71"
        LabelControl71.Size = New System.Drawing.Size(97, 13)
        LabelControl71.TabIndex = 28
        LabelControl71.Text = "Back Crotch Ext:"
        LabelControl72.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl72.Appearance.Options.UseFont = True
        LabelControl72.Location = New System.Drawing.Point(9, 250)
        LabelControl72.Name = "LabelControl72"
        LabelControl72.Size = New System.Drawing.Size(63, 13)
        LabelControl72.TabIndex = 26
        LabelControl72.Text = "Hip Shape:"
        LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl73.Appearance.Options.UseFont = True
        LabelControl73.Location = New System.Drawing.Point(9, 149)
        LabelControl73.Name = "LabelControl73"
        LabelControl73.Size = New System.Drawing.Size(98, 13)
        LabelControl73.TabIndex = 27
        LabelControl73.Text = "Front Crotch Ext:"
        LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New System.Drawing.Point(7, 224)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New System.Drawing.Size(65, 13)
        LabelControl74.TabIndex = 25
        LabelControl74.Text = "Pant Waist:"
        LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl85.Appearance.Options.UseFont = True
        LabelControl85.Location = New System.Drawing.Point(9, 107)
        LabelControl85.Name = "LabelControl85"
        LabelControl85.Size = New System.Drawing.Size(98, 13)
        LabelControl85.TabIndex = 26
        LabelControl85.Text = "Side/Waist Drop:"
        LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl87.Appearance.Options.UseFont = True
        LabelControl87.Location = New System.Drawing.Point(9, 81)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(89, 13)
        LabelControl87.TabIndex = 25
        LabelControl87.Text = "Cb/Waist Drop:"
        LabelControl88.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(8, 56)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(86, 13)
        LabelControl88.TabIndex = 24
        LabelControl88.Text = "Cf/Waist Drop:"
        LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.Location = New System.Drawing.Point(8, 16)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New System.Drawing.Size(95, 13)
        LabelControl89.TabIndex = 23
        LabelControl89.Text = "Sideseam Move:"
        cmbSsMove.Location = New System.Drawing.Point(113, 13)
        cmbSsMove.Name = "cmbSsMove"
        cmbSsMove.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSsMove.Properties.Appearance.Options.UseFont = True
        cmbSsMove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSsMove.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSsMove.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSsMove.Size = New System.Drawing.Size(63, 20)
        cmbSsMove.TabIndex = 22
        GroupControl47.Appearance.BackColor = System.Drawing.Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New System.Drawing.Point(425, 97)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New System.Drawing.Size(209, 63)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        XtraScrollableControl46.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(LabelControl56)
        XtraScrollableControl46.Controls.Add(cmbLYokeDepth)
        XtraScrollableControl46.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl46.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New System.Drawing.Size(205, 39)
        XtraScrollableControl46.TabIndex = 0
        LabelControl56.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl56.Appearance.Options.UseFont = True
        LabelControl56.Location = New System.Drawing.Point(8, 14)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New System.Drawing.Size(71, 13)
        LabelControl56.TabIndex = 23
        LabelControl56.Text = "Yoke Depth:"
        cmbLYokeDepth.Location = New System.Drawing.Point(113, 11)
        cmbLYokeDepth.Name = "cmbLYokeDepth"
        cmbLYokeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbLYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbLYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbLYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbLYokeDepth.Size = New System.Drawing.Size(63, 20)
        cmbLYokeDepth.TabIndex = 22
        GroupControl44.Appearance.BackColor = System.Drawing.Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(10, 129)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(196, 113)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
        XtraScrollableControl43.Controls.Add(cmbHipEase)
        XtraScrollableControl43.Controls.Add(cmbWaistEase)
        XtraScrollableControl43.Controls.Add(LabelControl68)
        XtraScrollableControl43.Controls.Add(LabelControl69)
        XtraScrollableControl43.Controls.Add(LabelControl70)
        XtraScrollableControl43.Controls.Add(cmbCrotchEase)
        XtraScrollableControl43.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl43.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl43.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl43.Name = "XtraScrollableControl43"
        XtraScrollableControl43.Size = New System.Drawing.Size(192, 89)
        XtraScrollableControl43.TabIndex = 0
        cmbHipEase.Location = New System.Drawing.Point(112, 33)
        cmbHipEase.Name = "cmbHipEase"
        cmbHipEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHipEase.Properties.Appearance.Options.UseFont = True
        cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHipEase.Size = New System.Drawing.Size(63, 20)
        cmbHipEase.TabIndex = 31
        cmbWaistEase.Location = New System.Drawing.Point(112, 8)
        cmbWaistEase.Name = "cmbWaistEase"
        cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbWaistEase.Properties.Appearance.Options.UseFont = True
        cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        cmbWaistEase.TabIndex = 30
        LabelControl68.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl68.Appearance.Options.UseFont = True
        LabelControl68.Location = New System.Drawing.Point(9, 36)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(8, 11)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(8, 62)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(74, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Crotch Ease:"
        cmbCrotchEase.Location = New System.Drawing.Point(112, 59)
        cmbCrotchEase.Name = "cmbCrotchEase"
        cmbCrotchEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCrotchEase.Properties.Appearance.Options.UseFont = True
        cmbCrotchEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCrotchEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCrotchEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCrotchEase.Size = New System.Drawing.Size(63, 20)
        cmbCrotchEase.TabIndex = 22
        GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        GroupControl43.Appearance.Options.UseBackColor = True
        GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl43.AppearanceCaption.Options.UseFont = True
        GroupControl43.Controls.Add(XtraScrollableControl42)
        GroupControl43.Location = New System.Drawing.Point(10, 11)
        GroupControl43.Name = "GroupControl43"
        GroupControl43.Size = New System.Drawing.Size(196, 112)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl42.Appearance.Options.UseBackColor = True
        XtraScrollableControl42.Controls.Add(cmbHem)
        XtraScrollableControl42.Controls.Add(cmbFacings)
        XtraScrollableControl42.Controls.Add(LabelControl65)
        XtraScrollableControl42.Controls.Add(LabelControl66)
        XtraScrollableControl42.Controls.Add(LabelControl67)
        XtraScrollableControl42.Controls.Add(cmbSeams)
        XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl42.Name = "XtraScrollableControl42"
        XtraScrollableControl42.Size = New System.Drawing.Size(192, 88)
        XtraScrollableControl42.TabIndex = 0
        cmbHem.Location = New System.Drawing.Point(112, 57)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(63, 20)
        cmbHem.TabIndex = 31
        cmbFacings.Location = New System.Drawing.Point(112, 32)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New System.Drawing.Size(63, 20)
        cmbFacings.TabIndex = 30
        LabelControl65.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(9, 60)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        LabelControl66.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New System.Drawing.Point(8, 35)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New System.Drawing.Size(47, 13)
        LabelControl66.TabIndex = 24
        LabelControl66.Text = "Facings:"
        LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl67.Appearance.Options.UseFont = True
        LabelControl67.Location = New System.Drawing.Point(8, 9)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(44, 13)
        LabelControl67.TabIndex = 23
        LabelControl67.Text = "Seams:"
        cmbSeams.Location = New System.Drawing.Point(112, 6)
        cmbSeams.Name = "cmbSeams"
        cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbSeams.Properties.Appearance.Options.UseFont = True
        cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSeams.Size = New System.Drawing.Size(63, 20)
        cmbSeams.TabIndex = 22
        barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar1})
        barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        barTools.DockControls.Add(barDockControlTop)
        barTools.DockControls.Add(barDockControlBottom)
        barTools.DockControls.Add(barDockControlLeft)
        barTools.DockControls.Add(barDockControlRight)
        barTools.Form = Me
        barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {tbZoomAll, tbZoomWin, tbFullScreen, tbDecimal, tbEase, tbView, tbHome, tbCharts, tbDefaults, tbSloper, tbSave, tbPrint, tbHelp, tbCalc, mnuGarments, btnDresses, btnJackets, btnJumpsuits, btnPants, btnInfants, btnSkirts, btnAccessories, btnFitGarments, btnBlouses, btnSwimwear, btnToddlers})
        barTools.MaxItemId = 30
        barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        Bar1.BarName = "barTools"
        Bar1.DockCol = 0
        Bar1.DockRow = 0
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Bar1.OptionsBar.AllowQuickCustomization = False
        Bar1.OptionsBar.DisableClose = True
        Bar1.OptionsBar.DisableCustomization = True
        Bar1.OptionsBar.DrawDragBorder = False
        Bar1.OptionsBar.UseWholeRow = True
        Bar1.Text = "Tools"
        mnuGarments.Caption = "Garments"
        mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        mnuGarments.Id = 18
        mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(btnDresses), New DevExpress.XtraBars.LinkPersistInfo(btnJackets), New DevExpress.XtraBars.LinkPersistInfo(btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(btnPants), New DevExpress.XtraBars.LinkPersistInfo(btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(btnInfants), New DevExpress.XtraBars.LinkPersistInfo(btnAccessories)})
        mnuGarments.Name = "mnuGarments"
        btnFitGarments.Caption = "Fit Garments"
        btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnFitGarments.Id = 26
        btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        btnFitGarments.Name = "btnFitGarments"
        btnFitGarments.Tag = "1"
        btnBlouses.Caption = "Tops"
        btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnBlouses.Id = 27
        btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        btnBlouses.Name = "btnBlouses"
        btnBlouses.Tag = "2"
        btnDresses.Caption = "Dresses"
        btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnDresses.Id = 19
        btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDresses.ItemAppearance.Normal.Options.UseFont = True
        btnDresses.Name = "btnDresses"
        btnDresses.Tag = "3"
        btnJackets.Caption = "Jackets"
        btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJackets.Id = 20
        btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnJackets.ItemAppearance.Normal.Options.UseFont = True
        btnJackets.Name = "btnJackets"
        btnJackets.Tag = "4"
        btnJumpsuits.Caption = "Jumpsuits"
        btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnJumpsuits.Id = 21
        btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        btnJumpsuits.Name = "btnJumpsuits"
        btnJumpsuits.Tag = "5"
        btnPants.Caption = "Pants"
        btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        btnPants.Id = 22
        btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        btnPants.ItemAppearance.Normal.Options.UseFont = True
        btnPants.Name = "btnPants"
        btnPants.Tag = "6"
        btnSkirts.Caption = "Skirts"
        btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
    End Sub

End Class
