Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        GroupControl3.Appearance.Options.UseBackColor = True
        GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl3.AppearanceCaption.Options.UseFont = True
        GroupControl3.Controls.Add(XtraScrollableControl30)
        GroupControl3.Location = New System.Drawing.Point(416, 11)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New System.Drawing.Size(209, 120)
        GroupControl3.TabIndex = 142
        GroupControl3.Text = "Neckline Shape"
        '
        'XtraScrollableControl30
        '
        XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl30.Appearance.Options.UseBackColor = True
        XtraScrollableControl30.Controls.Add(seBNeckLeftRight)
        XtraScrollableControl30.Controls.Add(seFNeckLeftRight)
        XtraScrollableControl30.Controls.Add(LabelControl36)
        XtraScrollableControl30.Controls.Add(btnBNeckReset)
        XtraScrollableControl30.Controls.Add(btnFNeckReset)
        XtraScrollableControl30.Controls.Add(LabelControl108)
        XtraScrollableControl30.Controls.Add(LabelControl123)
        XtraScrollableControl30.Controls.Add(LabelControl124)
        XtraScrollableControl30.Controls.Add(seBNeckUpDown)
        XtraScrollableControl30.Controls.Add(seFNeckUpDown)
        XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl30.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl30.Name = "XtraScrollableControl30"
        XtraScrollableControl30.Size = New System.Drawing.Size(205, 96)
        XtraScrollableControl30.TabIndex = 0
        '
        'seBNeckLeftRight
        '
        seBNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBNeckLeftRight.Location = New System.Drawing.Point(109, 59)
        seBNeckLeftRight.Name = "seBNeckLeftRight"
        seBNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBNeckLeftRight.Properties.Appearance.Options.UseFont = True
        seBNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seBNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        seBNeckLeftRight.TabIndex = 132
        '
        'seFNeckLeftRight
        '
        seFNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFNeckLeftRight.Location = New System.Drawing.Point(109, 31)
        seFNeckLeftRight.Name = "seFNeckLeftRight"
        seFNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFNeckLeftRight.Properties.Appearance.Options.UseFont = True
        seFNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seFNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        seFNeckLeftRight.TabIndex = 132
        '
        'LabelControl36
        '
        LabelControl36.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.Location = New System.Drawing.Point(112, 11)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(55, 13)
        LabelControl36.TabIndex = 31
        LabelControl36.Text = "Left/Right"
        '
        'btnBNeckReset
        '
        btnBNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnBNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBNeckReset.Appearance.Options.UseBackColor = True
        btnBNeckReset.Appearance.Options.UseFont = True
        btnBNeckReset.AutoSize = True
        btnBNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnBNeckReset.ImageOptions.Image = CType(resources.GetObject("btnBNeckReset.ImageOptions.Image"), System.Drawing.Image)
        btnBNeckReset.Location = New System.Drawing.Point(177, 57)
        btnBNeckReset.Name = "btnBNeckReset"
        btnBNeckReset.Size = New System.Drawing.Size(24, 22)
        btnBNeckReset.TabIndex = 47
        '
        'btnFNeckReset
        '
        btnFNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnFNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFNeckReset.Appearance.Options.UseBackColor = True
        btnFNeckReset.Appearance.Options.UseFont = True
        btnFNeckReset.AutoSize = True
        btnFNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnFNeckReset.ImageOptions.Image = CType(resources.GetObject("btnFNeckReset.ImageOptions.Image"), System.Drawing.Image)
        btnFNeckReset.Location = New System.Drawing.Point(177, 29)
        btnFNeckReset.Name = "btnFNeckReset"
        btnFNeckReset.Size = New System.Drawing.Size(24, 22)
        btnFNeckReset.TabIndex = 47
        '
        'LabelControl108
        '
        LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl108.Appearance.Options.UseFont = True
        LabelControl108.Location = New System.Drawing.Point(48, 11)
        LabelControl108.Name = "LabelControl108"
        LabelControl108.Size = New System.Drawing.Size(52, 13)
        LabelControl108.TabIndex = 31
        LabelControl108.Text = "Up/Down"
        '
        'LabelControl123
        '
        LabelControl123.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl123.Appearance.Options.UseFont = True
        LabelControl123.Location = New System.Drawing.Point(7, 36)
        LabelControl123.Name = "LabelControl123"
        LabelControl123.Size = New System.Drawing.Size(34, 13)
        LabelControl123.TabIndex = 31
        LabelControl123.Text = "Front:"
        '
        'LabelControl124
        '
        LabelControl124.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl124.Appearance.Options.UseFont = True
        LabelControl124.Location = New System.Drawing.Point(7, 61)
        LabelControl124.Name = "LabelControl124"
        LabelControl124.Size = New System.Drawing.Size(33, 13)
        LabelControl124.TabIndex = 30
        LabelControl124.Text = "Back:"
        '
        'seBNeckUpDown
        '
        seBNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBNeckUpDown.Location = New System.Drawing.Point(48, 59)
        seBNeckUpDown.Name = "seBNeckUpDown"
        seBNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBNeckUpDown.Properties.Appearance.Options.UseFont = True
        seBNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBNeckUpDown.Size = New System.Drawing.Size(55, 20)
        seBNeckUpDown.TabIndex = 132
        '
        'seFNeckUpDown
        '
        seFNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFNeckUpDown.Location = New System.Drawing.Point(48, 31)
        seFNeckUpDown.Name = "seFNeckUpDown"
        seFNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFNeckUpDown.Properties.Appearance.Options.UseFont = True
        seFNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFNeckUpDown.Size = New System.Drawing.Size(55, 20)
        seFNeckUpDown.TabIndex = 132
        '
        'GroupControl14
        '
        GroupControl14.Appearance.BackColor = System.Drawing.Color.White
        GroupControl14.Appearance.Options.UseBackColor = True
        GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl14.AppearanceCaption.Options.UseFont = True
        GroupControl14.Controls.Add(XtraScrollableControl47)
        GroupControl14.Location = New System.Drawing.Point(416, 141)
        GroupControl14.Name = "GroupControl14"
        GroupControl14.Size = New System.Drawing.Size(209, 120)
        GroupControl14.TabIndex = 141
        GroupControl14.Text = "Armhole Shape"
        '
        'XtraScrollableControl47
        '
        XtraScrollableControl47.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl47.Appearance.Options.UseBackColor = True
        XtraScrollableControl47.Controls.Add(seBArmLeftRight)
        XtraScrollableControl47.Controls.Add(seFArmLeftRight)
        XtraScrollableControl47.Controls.Add(LabelControl37)
        XtraScrollableControl47.Controls.Add(btnBArmReset)
        XtraScrollableControl47.Controls.Add(btnFArmReset)
        XtraScrollableControl47.Controls.Add(LabelControl96)
        XtraScrollableControl47.Controls.Add(LabelControl97)
        XtraScrollableControl47.Controls.Add(LabelControl98)
        XtraScrollableControl47.Controls.Add(seBArmUpDown)
        XtraScrollableControl47.Controls.Add(seFArmUpDown)
        XtraScrollableControl47.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl47.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl47.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl47.Name = "XtraScrollableControl47"
        XtraScrollableControl47.Size = New System.Drawing.Size(205, 96)
        XtraScrollableControl47.TabIndex = 0
        '
        'seBArmLeftRight
        '
        seBArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBArmLeftRight.Location = New System.Drawing.Point(109, 59)
        seBArmLeftRight.Name = "seBArmLeftRight"
        seBArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBArmLeftRight.Properties.Appearance.Options.UseFont = True
        seBArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seBArmLeftRight.Size = New System.Drawing.Size(65, 20)
        seBArmLeftRight.TabIndex = 132
        '
        'seFArmLeftRight
        '
        seFArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFArmLeftRight.Location = New System.Drawing.Point(109, 31)
        seFArmLeftRight.Name = "seFArmLeftRight"
        seFArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFArmLeftRight.Properties.Appearance.Options.UseFont = True
        seFArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        seFArmLeftRight.Size = New System.Drawing.Size(65, 20)
        seFArmLeftRight.TabIndex = 132
        '
        'LabelControl37
        '
        LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl37.Appearance.Options.UseFont = True
        LabelControl37.Location = New System.Drawing.Point(112, 11)
        LabelControl37.Name = "LabelControl37"
        LabelControl37.Size = New System.Drawing.Size(55, 13)
        LabelControl37.TabIndex = 31
        LabelControl37.Text = "Left/Right"
        '
        'btnBArmReset
        '
        btnBArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnBArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnBArmReset.Appearance.Options.UseBackColor = True
        btnBArmReset.Appearance.Options.UseFont = True
        btnBArmReset.AutoSize = True
        btnBArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnBArmReset.ImageOptions.Image = CType(resources.GetObject("btnBArmReset.ImageOptions.Image"), System.Drawing.Image)
        btnBArmReset.Location = New System.Drawing.Point(177, 57)
        btnBArmReset.Name = "btnBArmReset"
        btnBArmReset.Size = New System.Drawing.Size(24, 22)
        btnBArmReset.TabIndex = 47
        '
        'btnFArmReset
        '
        btnFArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        btnFArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnFArmReset.Appearance.Options.UseBackColor = True
        btnFArmReset.Appearance.Options.UseFont = True
        btnFArmReset.AutoSize = True
        btnFArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        btnFArmReset.ImageOptions.Image = CType(resources.GetObject("btnFArmReset.ImageOptions.Image"), System.Drawing.Image)
        btnFArmReset.Location = New System.Drawing.Point(177, 29)
        btnFArmReset.Name = "btnFArmReset"
        btnFArmReset.Size = New System.Drawing.Size(24, 22)
        btnFArmReset.TabIndex = 47
        '
        'LabelControl96
        '
        LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl96.Appearance.Options.UseFont = True
        LabelControl96.Location = New System.Drawing.Point(48, 11)
        LabelControl96.Name = "LabelControl96"
        LabelControl96.Size = New System.Drawing.Size(52, 13)
        LabelControl96.TabIndex = 31
        LabelControl96.Text = "Up/Down"
        '
        'LabelControl97
        '
        LabelControl97.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl97.Appearance.Options.UseFont = True
        LabelControl97.Location = New System.Drawing.Point(7, 36)
        LabelControl97.Name = "LabelControl97"
        LabelControl97.Size = New System.Drawing.Size(34, 13)
        LabelControl97.TabIndex = 31
        LabelControl97.Text = "Front:"
        '
        'LabelControl98
        '
        LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl98.Appearance.Options.UseFont = True
        LabelControl98.Location = New System.Drawing.Point(7, 61)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(33, 13)
        LabelControl98.TabIndex = 30
        LabelControl98.Text = "Back:"
        '
        'seBArmUpDown
        '
        seBArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seBArmUpDown.Location = New System.Drawing.Point(48, 59)
        seBArmUpDown.Name = "seBArmUpDown"
        seBArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seBArmUpDown.Properties.Appearance.Options.UseFont = True
        seBArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seBArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seBArmUpDown.Size = New System.Drawing.Size(55, 20)
        seBArmUpDown.TabIndex = 132
        '
        'seFArmUpDown
        '
        seFArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seFArmUpDown.Location = New System.Drawing.Point(48, 31)
        seFArmUpDown.Name = "seFArmUpDown"
        seFArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seFArmUpDown.Properties.Appearance.Options.UseFont = True
        seFArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seFArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        seFArmUpDown.Size = New System.Drawing.Size(55, 20)
        seFArmUpDown.TabIndex = 132
        '
        'GroupControl13
        '
        GroupControl13.Appearance.BackColor = System.Drawing.Color.White
        GroupControl13.Appearance.Options.UseBackColor = True
        GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl13.AppearanceCaption.Options.UseFont = True
        GroupControl13.Controls.Add(XtraScrollableControl22)
        GroupControl13.Location = New System.Drawing.Point(416, 268)
        GroupControl13.Name = "GroupControl13"
        GroupControl13.Size = New System.Drawing.Size(196, 80)
        GroupControl13.TabIndex = 130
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
        XtraScrollableControl22.Size = New System.Drawing.Size(192, 56)
        XtraScrollableControl22.TabIndex = 0
        '
        'cmbStretch
        '
        cmbStretch.Location = New System.Drawing.Point(17, 17)
        cmbStretch.Name = "cmbStretch"
        cmbStretch.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbStretch.Properties.Appearance.Options.UseFont = True
        cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbStretch.Size = New System.Drawing.Size(152, 20)
        cmbStretch.TabIndex = 34
        '
        'GroupControl47
        '
        GroupControl47.Appearance.BackColor = System.Drawing.Color.White
        GroupControl47.Appearance.Options.UseBackColor = True
        GroupControl47.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl47.AppearanceCaption.Options.UseFont = True
        GroupControl47.Controls.Add(XtraScrollableControl46)
        GroupControl47.Location = New System.Drawing.Point(212, 368)
        GroupControl47.Name = "GroupControl47"
        GroupControl47.Size = New System.Drawing.Size(195, 120)
        GroupControl47.TabIndex = 14
        GroupControl47.Text = "Yoke Depth"
        '
        'XtraScrollableControl46
        '
        XtraScrollableControl46.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl46.Appearance.Options.UseBackColor = True
        XtraScrollableControl46.Controls.Add(cmbBYokeDepth)
        XtraScrollableControl46.Controls.Add(cmbYokeGathers)
        XtraScrollableControl46.Controls.Add(LabelControl39)
        XtraScrollableControl46.Controls.Add(LabelControl44)
        XtraScrollableControl46.Controls.Add(LabelControl56)
        XtraScrollableControl46.Controls.Add(cmbFYokeDepth)
        XtraScrollableControl46.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl46.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl46.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl46.Name = "XtraScrollableControl46"
        XtraScrollableControl46.Size = New System.Drawing.Size(191, 96)
        XtraScrollableControl46.TabIndex = 0
        '
        'cmbBYokeDepth
        '
        cmbBYokeDepth.Location = New System.Drawing.Point(117, 34)
        cmbBYokeDepth.Name = "cmbBYokeDepth"
        cmbBYokeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbBYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbBYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbBYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbBYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbBYokeDepth.Size = New System.Drawing.Size(63, 20)
        cmbBYokeDepth.TabIndex = 30
        '
        'cmbYokeGathers
        '
        cmbYokeGathers.Enabled = False
        cmbYokeGathers.Location = New System.Drawing.Point(117, 59)
        cmbYokeGathers.Name = "cmbYokeGathers"
        cmbYokeGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbYokeGathers.Properties.Appearance.Options.UseFont = True
        cmbYokeGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbYokeGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbYokeGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbYokeGathers.Size = New System.Drawing.Size(63, 20)
        cmbYokeGathers.TabIndex = 129
        '
        'LabelControl39
        '
        LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl39.Appearance.Options.UseFont = True
        LabelControl39.Location = New System.Drawing.Point(12, 62)
        LabelControl39.Name = "LabelControl39"
        LabelControl39.Size = New System.Drawing.Size(82, 13)
        LabelControl39.TabIndex = 128
        LabelControl39.Text = "Yoke Gathers:"
        '
        'LabelControl44
        '
        LabelControl44.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl44.Appearance.Options.UseFont = True
        LabelControl44.Location = New System.Drawing.Point(14, 37)
        LabelControl44.Name = "LabelControl44"
        LabelControl44.Size = New System.Drawing.Size(65, 13)
        LabelControl44.TabIndex = 24
        LabelControl44.Text = "Back Yoke:"
        '
        'LabelControl56
        '
        LabelControl56.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl56.Appearance.Options.UseFont = True
        LabelControl56.Location = New System.Drawing.Point(14, 11)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New System.Drawing.Size(66, 13)
        LabelControl56.TabIndex = 23
        LabelControl56.Text = "Front Yoke:"
        '
        'cmbFYokeDepth
        '
        cmbFYokeDepth.Location = New System.Drawing.Point(117, 8)
        cmbFYokeDepth.Name = "cmbFYokeDepth"
        cmbFYokeDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFYokeDepth.Properties.Appearance.Options.UseFont = True
        cmbFYokeDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFYokeDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFYokeDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFYokeDepth.Size = New System.Drawing.Size(63, 20)
        cmbFYokeDepth.TabIndex = 22
        '
        'GroupControl27
        '
        GroupControl27.Appearance.BackColor = System.Drawing.Color.White
        GroupControl27.Appearance.Options.UseBackColor = True
        GroupControl27.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl27.AppearanceCaption.Options.UseFont = True
        GroupControl27.Controls.Add(XtraScrollableControl69)
        GroupControl27.Location = New System.Drawing.Point(10, 398)
        GroupControl27.Name = "GroupControl27"
        GroupControl27.Size = New System.Drawing.Size(196, 90)
        GroupControl27.TabIndex = 16
        GroupControl27.Text = "Waist Style Settings"
        '
        'XtraScrollableControl69
        '
        XtraScrollableControl69.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl69.Appearance.Options.UseBackColor = True
        XtraScrollableControl69.Controls.Add(cmbCbWaistDepth)
        XtraScrollableControl69.Controls.Add(LabelControl103)
        XtraScrollableControl69.Controls.Add(LabelControl104)
        XtraScrollableControl69.Controls.Add(cmbCfWaistDepth)
        XtraScrollableControl69.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl69.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl69.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl69.Name = "XtraScrollableControl69"
        XtraScrollableControl69.Size = New System.Drawing.Size(192, 66)
        XtraScrollableControl69.TabIndex = 0
        '
        'cmbCbWaistDepth
        '
        cmbCbWaistDepth.Enabled = False
        cmbCbWaistDepth.Location = New System.Drawing.Point(117, 34)
        cmbCbWaistDepth.Name = "cmbCbWaistDepth"
        cmbCbWaistDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbWaistDepth.Properties.Appearance.Options.UseFont = True
        cmbCbWaistDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbWaistDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbWaistDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbWaistDepth.Size = New System.Drawing.Size(63, 20)
        cmbCbWaistDepth.TabIndex = 30
        '
        'LabelControl103
        '
        LabelControl103.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl103.Appearance.Options.UseFont = True
        LabelControl103.Location = New System.Drawing.Point(8, 37)
        LabelControl103.Name = "LabelControl103"
        LabelControl103.Size = New System.Drawing.Size(95, 13)
        LabelControl103.TabIndex = 24
        LabelControl103.Text = "Cb/Waist Depth:"
        '
        'LabelControl104
        '
        LabelControl104.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl104.Appearance.Options.UseFont = True
        LabelControl104.Location = New System.Drawing.Point(8, 11)
        LabelControl104.Name = "LabelControl104"
        LabelControl104.Size = New System.Drawing.Size(92, 13)
        LabelControl104.TabIndex = 23
        LabelControl104.Text = "Cf/Waist Depth:"
        '
        'cmbCfWaistDepth
        '
        cmbCfWaistDepth.Enabled = False
        cmbCfWaistDepth.Location = New System.Drawing.Point(117, 8)
        cmbCfWaistDepth.Name = "cmbCfWaistDepth"
        cmbCfWaistDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCfWaistDepth.Properties.Appearance.Options.UseFont = True
        cmbCfWaistDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCfWaistDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCfWaistDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCfWaistDepth.Size = New System.Drawing.Size(63, 20)
        cmbCfWaistDepth.TabIndex = 22
        '
        'GroupControl44
        '
        GroupControl44.Appearance.BackColor = System.Drawing.Color.White
        GroupControl44.Appearance.Options.UseBackColor = True
        GroupControl44.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl44.AppearanceCaption.Options.UseFont = True
        GroupControl44.Controls.Add(XtraScrollableControl43)
        GroupControl44.Location = New System.Drawing.Point(10, 132)
        GroupControl44.Name = "GroupControl44"
        GroupControl44.Size = New System.Drawing.Size(196, 112)
        GroupControl44.TabIndex = 13
        GroupControl44.Text = "Ease Settings"
        '
        'XtraScrollableControl43
        '
        XtraScrollableControl43.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl43.Appearance.Options.UseBackColor = True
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
        XtraScrollableControl43.Size = New System.Drawing.Size(192, 88)
        XtraScrollableControl43.TabIndex = 0
        '
        'cmbHipEase
        '
        cmbHipEase.Location = New System.Drawing.Point(117, 57)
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
        cmbWaistEase.Location = New System.Drawing.Point(117, 32)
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
        LabelControl68.Location = New System.Drawing.Point(9, 60)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(54, 13)
        LabelControl68.TabIndex = 25
        LabelControl68.Text = "Hip Ease:"
        '
        'LabelControl69
        '
        LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl69.Appearance.Options.UseFont = True
        LabelControl69.Location = New System.Drawing.Point(8, 35)
        LabelControl69.Name = "LabelControl69"
        LabelControl69.Size = New System.Drawing.Size(67, 13)
        LabelControl69.TabIndex = 24
        LabelControl69.Text = "Waist Ease:"
        '
        'LabelControl70
        '
        LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl70.Appearance.Options.UseFont = True
        LabelControl70.Location = New System.Drawing.Point(8, 9)
        LabelControl70.Name = "LabelControl70"
        LabelControl70.Size = New System.Drawing.Size(69, 13)
        LabelControl70.TabIndex = 23
        LabelControl70.Text = "Chest Ease:"
        '
        'cmbChestEase
        '
        cmbChestEase.Location = New System.Drawing.Point(117, 6)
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
        GroupControl43.Size = New System.Drawing.Size(196, 112)
        GroupControl43.TabIndex = 12
        GroupControl43.Text = "Allowances"
        '
        'XtraScrollableControl42
        '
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
        '
        'cmbHem
        '
        cmbHem.Location = New System.Drawing.Point(117, 57)
        cmbHem.Name = "cmbHem"
        cmbHem.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbHem.Properties.Appearance.Options.UseFont = True
        cmbHem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbHem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbHem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbHem.Size = New System.Drawing.Size(63, 20)
        cmbHem.TabIndex = 31
        '
        'cmbFacings
        '
        cmbFacings.Location = New System.Drawing.Point(117, 32)
        cmbFacings.Name = "cmbFacings"
        cmbFacings.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbFacings.Properties.Appearance.Options.UseFont = True
        cmbFacings.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbFacings.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbFacings.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbFacings.Size = New System.Drawing.Size(63, 20)
        cmbFacings.TabIndex = 30
        '
        'LabelControl65
        '
        LabelControl65.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl65.Appearance.Options.UseFont = True
        LabelControl65.Location = New System.Drawing.Point(9, 60)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(37, 13)
        LabelControl65.TabIndex = 25
        LabelControl65.Text = "Hems:"
        '
        'LabelControl66
        '
        LabelControl66.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl66.Appearance.Options.UseFont = True
        LabelControl66.Location = New System.Drawing.Point(8, 35)
    End Sub
End Class
