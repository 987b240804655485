Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        '
        'optHemShape8
        '
        Me.optHemShape8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape8.Properties.RadioGroupIndex = 1
        Me.optHemShape8.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape8.TabIndex = 138
        Me.optHemShape8.TabStop = False
        Me.optHemShape8.Tag = "8"
        Me.optHemShape8.Visible = False
        '
        'GroupControl24
        '
        Me.GroupControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl24.Appearance.Options.UseBackColor = True
        Me.GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl24.AppearanceCaption.Options.UseFont = True
        Me.GroupControl24.Controls.Add(Me.XtraScrollableControl50)
        Me.GroupControl24.Location = New System.Drawing.Point(481, 438)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl24.TabIndex = 53
        Me.GroupControl24.Text = "Crotch Shape"
        Me.GroupControl24.Visible = False
        '
        'XtraScrollableControl50
        '
        Me.XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl50.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl50.Controls.Add(Me.seBPantLeftRight)
        Me.XtraScrollableControl50.Controls.Add(Me.seFPantLeftRight)
        Me.XtraScrollableControl50.Controls.Add(Me.LabelControl64)
        Me.XtraScrollableControl50.Controls.Add(Me.btnBPantReset)
        Me.XtraScrollableControl50.Controls.Add(Me.btnFPantReset)
        Me.XtraScrollableControl50.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl50.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl50.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl50.Controls.Add(Me.seBPantUpDown)
        Me.XtraScrollableControl50.Controls.Add(Me.seFPantUpDown)
        Me.XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl50.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl50.Name = "XtraScrollableControl50"
        Me.XtraScrollableControl50.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl50.TabIndex = 0
        '
        'seBPantLeftRight
        '
        Me.seBPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBPantLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBPantLeftRight.Name = "seBPantLeftRight"
        Me.seBPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBPantLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seBPantLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBPantLeftRight.TabIndex = 132
        '
        'seFPantLeftRight
        '
        Me.seFPantLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFPantLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFPantLeftRight.Name = "seFPantLeftRight"
        Me.seFPantLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFPantLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFPantLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFPantLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFPantLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        Me.seFPantLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFPantLeftRight.TabIndex = 132
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl64.TabIndex = 31
        Me.LabelControl64.Text = "Left/Right"
        '
        'btnBPantReset
        '
        Me.btnBPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBPantReset.Appearance.Options.UseBackColor = True
        Me.btnBPantReset.Appearance.Options.UseFont = True
        Me.btnBPantReset.AutoSize = True
        Me.btnBPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnBPantReset.ImageOptions.Image = CType(resources.GetObject("btnBPantReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBPantReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBPantReset.Name = "btnBPantReset"
        Me.btnBPantReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBPantReset.TabIndex = 47
        '
        'btnFPantReset
        '
        Me.btnFPantReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFPantReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPantReset.Appearance.Options.UseBackColor = True
        Me.btnFPantReset.Appearance.Options.UseFont = True
        Me.btnFPantReset.AutoSize = True
        Me.btnFPantReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.btnFPantReset.ImageOptions.Image = CType(resources.GetObject("btnFPantReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFPantReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFPantReset.Name = "btnFPantReset"
        Me.btnFPantReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFPantReset.TabIndex = 47
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl86.TabIndex = 31
        Me.LabelControl86.Text = "Up/Down"
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl91.TabIndex = 31
        Me.LabelControl91.Text = "Front:"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl92.TabIndex = 30
        Me.LabelControl92.Text = "Back:"
        '
        'seBPantUpDown
        '
        Me.seBPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBPantUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBPantUpDown.Name = "seBPantUpDown"
        Me.seBPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBPantUpDown.Properties.Appearance.Options.UseFont = True
        Me.seBPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBPantUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBPantUpDown.TabIndex = 132
        '
        'seFPantUpDown
        '
        Me.seFPantUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFPantUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFPantUpDown.Name = "seFPantUpDown"
        Me.seFPantUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFPantUpDown.Properties.Appearance.Options.UseFont = True
        Me.seFPantUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFPantUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFPantUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFPantUpDown.TabIndex = 132
        '
        'chkShoulderPlacket
        '
        Me.chkShoulderPlacket.Location = New System.Drawing.Point(423, 393)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New System.Drawing.Size(124, 19)
        Me.chkShoulderPlacket.TabIndex = 136
        Me.chkShoulderPlacket.Visible = False
        '
        'grpUYoke
        '
        Me.grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUYoke.Appearance.Options.UseBackColor = True
        Me.grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUYoke.AppearanceCaption.Options.UseFont = True
        Me.grpUYoke.Controls.Add(Me.XtraScrollableControl7)
        Me.grpUYoke.Location = New System.Drawing.Point(499, 80)
        Me.grpUYoke.Name = "grpUYoke"
        Me.grpUYoke.Size = New System.Drawing.Size(134, 144)
        Me.grpUYoke.TabIndex = 134
        Me.grpUYoke.Text = "Applied Yoke"
        Me.grpUYoke.Visible = False
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke4)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke3)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke2)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke1)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke0)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(130, 120)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'optYoke4
        '
        Me.optYoke4.Location = New System.Drawing.Point(3, 94)
        Me.optYoke4.Name = "optYoke4"
        Me.optYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke4.Properties.Appearance.Options.UseFont = True
        Me.optYoke4.Properties.Caption = "Western"
        Me.optYoke4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke4.Properties.RadioGroupIndex = 1
        Me.optYoke4.Size = New System.Drawing.Size(90, 19)
        Me.optYoke4.TabIndex = 7
        Me.optYoke4.TabStop = False
        Me.optYoke4.Tag = "4"
        '
        'optYoke3
        '
        Me.optYoke3.Location = New System.Drawing.Point(3, 72)
        Me.optYoke3.Name = "optYoke3"
        Me.optYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke3.Properties.Appearance.Options.UseFont = True
        Me.optYoke3.Properties.Caption = "Curved"
        Me.optYoke3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke3.Properties.RadioGroupIndex = 1
        Me.optYoke3.Size = New System.Drawing.Size(90, 19)
        Me.optYoke3.TabIndex = 6
        Me.optYoke3.TabStop = False
        Me.optYoke3.Tag = "3"
        '
        'optYoke2
        '
        Me.optYoke2.Location = New System.Drawing.Point(3, 51)
        Me.optYoke2.Name = "optYoke2"
        Me.optYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke2.Properties.Appearance.Options.UseFont = True
        Me.optYoke2.Properties.Caption = "Pointed"
        Me.optYoke2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke2.Properties.RadioGroupIndex = 1
        Me.optYoke2.Size = New System.Drawing.Size(90, 19)
        Me.optYoke2.TabIndex = 2
        Me.optYoke2.TabStop = False
        Me.optYoke2.Tag = "2"
        '
        'optYoke1
        '
        Me.optYoke1.Location = New System.Drawing.Point(3, 28)
        Me.optYoke1.Name = "optYoke1"
        Me.optYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke1.Properties.Appearance.Options.UseFont = True
        Me.optYoke1.Properties.Caption = "Square"
        Me.optYoke1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke1.Properties.RadioGroupIndex = 1
        Me.optYoke1.Size = New System.Drawing.Size(90, 19)
        Me.optYoke1.TabIndex = 1
        Me.optYoke1.TabStop = False
        Me.optYoke1.Tag = "1"
        '
        'optYoke0
        '
        Me.optYoke0.EditValue = True
        Me.optYoke0.Location = New System.Drawing.Point(3, 8)
        Me.optYoke0.Name = "optYoke0"
        Me.optYoke0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke0.Properties.Appearance.Options.UseFont = True
        Me.optYoke0.Properties.Caption = "No Yoke"
        Me.optYoke0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke0.Properties.RadioGroupIndex = 1
        Me.optYoke0.Size = New System.Drawing.Size(90, 19)
        Me.optYoke0.TabIndex = 0
        Me.optYoke0.Tag = "0"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(347, 368)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Back Zipper"
        Me.optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(90, 19)
        Me.optClosure4.TabIndex = 7
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        Me.optClosure4.Visible = False
        '
        'optBClosure4
        '
        Me.optBClosure4.Location = New System.Drawing.Point(344, 341)
        Me.optBClosure4.Name = "optBClosure4"
        Me.optBClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure4.Properties.Appearance.Options.UseFont = True
        Me.optBClosure4.Properties.Caption = "Back Overlap"
        Me.optBClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBClosure4.Properties.RadioGroupIndex = 1
        Me.optBClosure4.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure4.TabIndex = 0
        Me.optBClosure4.TabStop = False
        Me.optBClosure4.Tag = "4"
        Me.optBClosure4.Visible = False
        '
        'optHemShape9
        '
        Me.optHemShape9.Location = New System.Drawing.Point(217, 332)
        Me.optHemShape9.Name = "optHemShape9"
        Me.optHemShape9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape9.Properties.Appearance.Options.UseFont = True
        Me.optHemShape9.Properties.Caption = "High/Low"
        Me.optHemShape9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape9.Properties.RadioGroupIndex = 1
        Me.optHemShape9.Size = New System.Drawing.Size(84, 19)
        Me.optHemShape9.TabIndex = 133
        Me.optHemShape9.TabStop = False
        Me.optHemShape9.Tag = "9"
        Me.optHemShape9.Visible = False
        '
        'optBNeck9
        '
        Me.optBNeck9.Location = New System.Drawing.Point(351, 556)
        Me.optBNeck9.Name = "optBNeck9"
        Me.optBNeck9.Properties.Caption = "Pleated Cowl"
        Me.optBNeck9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck9.Properties.RadioGroupIndex = 1
        Me.optBNeck9.Size = New System.Drawing.Size(90, 19)
        Me.optBNeck9.TabIndex = 4
        Me.optBNeck9.TabStop = False
        Me.optBNeck9.Tag = "9"
        Me.optBNeck9.Visible = False
        '
        'optClosure6
        '
        Me.optClosure6.Location = New System.Drawing.Point(344, 316)
        Me.optClosure6.Name = "optClosure6"
        Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure6.Properties.Appearance.Options.UseFont = True
        Me.optClosure6.Properties.Caption = "Back Button"
        Me.optClosure6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure6.Properties.RadioGroupIndex = 1
        Me.optClosure6.Size = New System.Drawing.Size(90, 19)
        Me.optClosure6.TabIndex = 3
        Me.optClosure6.TabStop = False
        Me.optClosure6.Tag = "6"
        Me.optClosure6.Visible = False
        '
        'optStyleline4
        '
        Me.optStyleline4.Enabled = False
        Me.optStyleline4.Location = New System.Drawing.Point(351, 493)
        Me.optStyleline4.Name = "optStyleline4"
        Me.optStyleline4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline4.Properties.Appearance.Options.UseFont = True
        Me.optStyleline4.Properties.Caption = "Bra Top"
        Me.optStyleline4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyleline4.Properties.RadioGroupIndex = 1
        Me.optStyleline4.Size = New System.Drawing.Size(96, 19)
        Me.optStyleline4.TabIndex = 1
        Me.optStyleline4.TabStop = False
        Me.optStyleline4.Tag = "4"
        Me.optStyleline4.Visible = False
        '
        'optBNeck8
        '
        Me.optBNeck8.Location = New System.Drawing.Point(350, 523)
        Me.optBNeck8.Name = "optBNeck8"
        Me.optBNeck8.Properties.Caption = "Cowl"
        Me.optBNeck8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck8.Properties.RadioGroupIndex = 1
        Me.optBNeck8.Size = New System.Drawing.Size(90, 19)
        Me.optBNeck8.TabIndex = 3
        Me.optBNeck8.TabStop = False
        Me.optBNeck8.Tag = "8"
        Me.optBNeck8.Visible = False
        '
        'cmbFlareDepth
        '
        Me.cmbFlareDepth.Location = New System.Drawing.Point(242, 520)
        Me.cmbFlareDepth.Name = "cmbFlareDepth"
        Me.cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlareDepth.Size = New System.Drawing.Size(54, 20)
        Me.cmbFlareDepth.TabIndex = 131
        Me.cmbFlareDepth.Visible = False
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(351, 397)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Asian"
        Me.optStyle22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(60, 19)
        Me.optStyle22.TabIndex = 28
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        Me.optStyle22.Visible = False
        '
        'optClosure15
        '
        Me.optClosure15.Location = New System.Drawing.Point(211, 179)
        Me.optClosure15.Name = "optClosure15"
        Me.optClosure15.Properties.Caption = "Scarf Front"
        Me.optClosure15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure15.Properties.RadioGroupIndex = 1
        Me.optClosure15.Size = New System.Drawing.Size(90, 19)
        Me.optClosure15.TabIndex = 45
        Me.optClosure15.TabStop = False
        Me.optClosure15.Tag = "15"
        Me.optClosure15.Visible = False
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(184, 651)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(70, 22)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 130
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'optBodLength4
        '
        Me.optBodLength4.Location = New System.Drawing.Point(351, 443)
        Me.optBodLength4.Name = "optBodLength4"
        Me.optBodLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength4.Properties.Appearance.Options.UseFont = True
        Me.optBodLength4.Properties.Caption = "Drop Waist"
        Me.optBodLength4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodLength4.Properties.RadioGroupIndex = 1
        Me.optBodLength4.Size = New System.Drawing.Size(110, 19)
        Me.optBodLength4.TabIndex = 3
        Me.optBodLength4.TabStop = False
        Me.optBodLength4.Tag = "4"
        Me.optBodLength4.Visible = False
        '
        'optSleeve22
        '
        Me.optSleeve22.Location = New System.Drawing.Point(211, 254)
        Me.optSleeve22.Name = "optSleeve22"
        Me.optSleeve22.Properties.Caption = "Dolman"
        Me.optSleeve22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve22.Properties.RadioGroupIndex = 1
        Me.optSleeve22.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve22.TabIndex = 25
        Me.optSleeve22.TabStop = False
        Me.optSleeve22.Tag = "22"
        Me.optSleeve22.Visible = False
        '
        'optBNeck4
        '
        Me.optBNeck4.Location = New System.Drawing.Point(351, 468)
        Me.optBNeck4.Name = "optBNeck4"
        Me.optBNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck4.Properties.Appearance.Options.UseFont = True
        Me.optBNeck4.Properties.Caption = "Boat"
        Me.optBNeck4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBNeck4.Properties.RadioGroupIndex = 1
        Me.optBNeck4.Size = New System.Drawing.Size(58, 19)
        Me.optBNeck4.TabIndex = 12
        Me.optBNeck4.TabStop = False
        Me.optBNeck4.Tag = "4"
        Me.optBNeck4.Visible = False
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(184, 623)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(69, 24)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 129
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'GroupControl25
        '
        Me.GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl25.Appearance.Options.UseBackColor = True
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.XtraScrollableControl67)
        Me.GroupControl25.Location = New System.Drawing.Point(54, 386)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(112, 104)
        Me.GroupControl25.TabIndex = 35
        Me.GroupControl25.Text = "Front Waist Style"
        Me.GroupControl25.Visible = False
        '
        'XtraScrollableControl67
        '
        Me.XtraScrollableControl67.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl67.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle3)
        Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle2)
        Me.XtraScrollableControl67.Controls.Add(Me.optFWaistStyle1)
        Me.XtraScrollableControl67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl67.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl67.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl67.Name = "XtraScrollableControl67"
        Me.XtraScrollableControl67.Size = New System.Drawing.Size(108, 80)
        Me.XtraScrollableControl67.TabIndex = 0
        '
        'optFWaistStyle3
        '
        Me.optFWaistStyle3.Enabled = False
        Me.optFWaistStyle3.Location = New System.Drawing.Point(6, 51)
        Me.optFWaistStyle3.Name = "optFWaistStyle3"
        Me.optFWaistStyle3.Properties.Caption = "Pointed Down"
        Me.optFWaistStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistStyle3.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle3.Size = New System.Drawing.Size(95, 19)
        Me.optFWaistStyle3.TabIndex = 1
        Me.optFWaistStyle3.TabStop = False
        Me.optFWaistStyle3.Tag = "3"
        '
        'optFWaistStyle2
        '
        Me.optFWaistStyle2.Enabled = False
        Me.optFWaistStyle2.Location = New System.Drawing.Point(6, 30)
        Me.optFWaistStyle2.Name = "optFWaistStyle2"
        Me.optFWaistStyle2.Properties.Caption = "Pointed Up"
        Me.optFWaistStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistStyle2.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle2.Size = New System.Drawing.Size(95, 19)
        Me.optFWaistStyle2.TabIndex = 1
        Me.optFWaistStyle2.TabStop = False
        Me.optFWaistStyle2.Tag = "2"
        '
        'optFWaistStyle1
        '
        Me.optFWaistStyle1.EditValue = True
        Me.optFWaistStyle1.Enabled = False
        Me.optFWaistStyle1.Location = New System.Drawing.Point(6, 9)
        Me.optFWaistStyle1.Name = "optFWaistStyle1"
        Me.optFWaistStyle1.Properties.Caption = "Straight"
        Me.optFWaistStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFWaistStyle1.Properties.RadioGroupIndex = 1
        Me.optFWaistStyle1.Size = New System.Drawing.Size(68, 19)
        Me.optFWaistStyle1.TabIndex = 0
        Me.optFWaistStyle1.Tag = "1"
        '
        'cmbCfExtension
        '
        Me.cmbCfExtension.Location = New System.Drawing.Point(242, 546)
        Me.cmbCfExtension.Name = "cmbCfExtension"
        Me.cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfExtension.Size = New System.Drawing.Size(54, 20)
        Me.cmbCfExtension.TabIndex = 36
        Me.cmbCfExtension.Visible = False
        '
        'optSleeve21
        '
        Me.optSleeve21.Location = New System.Drawing.Point(211, 234)
        Me.optSleeve21.Name = "optSleeve21"
        Me.optSleeve21.Properties.Caption = "Raglan"
        Me.optSleeve21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve21.Properties.RadioGroupIndex = 1
        Me.optSleeve21.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve21.TabIndex = 21
        Me.optSleeve21.TabStop = False
        Me.optSleeve21.Tag = "21"
        Me.optSleeve21.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(259, 623)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(62, 24)
        Me.picStylePicFront.TabIndex = 127
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'cmbCbExtension
        '
        Me.cmbCbExtension.Location = New System.Drawing.Point(242, 574)
        Me.cmbCbExtension.Name = "cmbCbExtension"
        Me.cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCbExtension.Size = New System.Drawing.Size(54, 20)
        Me.cmbCbExtension.TabIndex = 36
        Me.cmbCbExtension.Visible = False
        '
        'grpSideseam
        '
        Me.grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSideseam.Appearance.Options.UseBackColor = True
        Me.grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSideseam.AppearanceCaption.Options.UseFont = True
        Me.grpSideseam.Controls.Add(Me.XtraScrollableControl53)
        Me.grpSideseam.Location = New System.Drawing.Point(34, 151)
        Me.grpSideseam.Name = "grpSideseam"
        Me.grpSideseam.Size = New System.Drawing.Size(132, 111)
        Me.grpSideseam.TabIndex = 44
        Me.grpSideseam.Text = "Waist Fit"
        Me.grpSideseam.Visible = False
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(128, 87)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(6, 32)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(93, 19)
        Me.optWaistFit3.TabIndex = 1
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(6, 57)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Caption = "Unfitted"
        Me.optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(68, 19)
        Me.optWaistFit2.TabIndex = 1
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(6, 7)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(57, 19)
        Me.optWaistFit1.TabIndex = 0
        Me.optWaistFit1.Tag = "1"
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(260, 651)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(61, 22)
        Me.picStylePicBack.TabIndex = 128
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'optSleeve24
        '
        Me.optSleeve24.Location = New System.Drawing.Point(211, 293)
        Me.optSleeve24.Name = "optSleeve24"
        Me.optSleeve24.Properties.Caption = "Peasant"
        Me.optSleeve24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve24.Properties.RadioGroupIndex = 1
        Me.optSleeve24.Size = New System.Drawing.Size(69, 19)
        Me.optSleeve24.TabIndex = 30
        Me.optSleeve24.TabStop = False
        Me.optSleeve24.Tag = "24"
        Me.optSleeve24.Visible = False
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(211, 149)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(90, 19)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        Me.optClosure5.Visible = False
        '
        'GroupControl41
        '
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
        Me.GroupControl41.Location = New System.Drawing.Point(342, 29)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(122, 169)
        Me.GroupControl41.TabIndex = 37
        Me.GroupControl41.Text = "Hemline"
        Me.GroupControl41.Visible = False
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape6)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape7)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape5)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape4)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape3)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape2)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(118, 145)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'optHemShape6
        '
        Me.optHemShape6.Location = New System.Drawing.Point(7, 119)
        Me.optHemShape6.Name = "optHemShape6"
        Me.optHemShape6.Properties.Caption = "Rounded"
        Me.optHemShape6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape6.Properties.RadioGroupIndex = 1
        Me.optHemShape6.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape6.TabIndex = 9
        Me.optHemShape6.TabStop = False
        Me.optHemShape6.Tag = "6"
        '
        'optHemShape7
        '
        Me.optHemShape7.Location = New System.Drawing.Point(7, 100)
        Me.optHemShape7.Name = "optHemShape7"
        Me.optHemShape7.Properties.Caption = "V-Back"
        Me.optHemShape7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape7.Properties.RadioGroupIndex = 1
        Me.optHemShape7.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape7.TabIndex = 8
        Me.optHemShape7.TabStop = False
        Me.optHemShape7.Tag = "7"
        '
        'optHemShape5
        '
        Me.optHemShape5.Location = New System.Drawing.Point(7, 81)
        Me.optHemShape5.Name = "optHemShape5"
        Me.optHemShape5.Properties.Caption = "V-Side"
        Me.optHemShape5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape5.Properties.RadioGroupIndex = 1
        Me.optHemShape5.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape5.TabIndex = 7
        Me.optHemShape5.TabStop = False
        Me.optHemShape5.Tag = "5"
        '
        'optHemShape4
        '
        Me.optHemShape4.Location = New System.Drawing.Point(7, 62)
        Me.optHemShape4.Name = "optHemShape4"
        Me.optHemShape4.Properties.Caption = "V-Center"
        Me.optHemShape4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape4.Properties.RadioGroupIndex = 1
        Me.optHemShape4.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape4.TabIndex = 6
        Me.optHemShape4.TabStop = False
        Me.optHemShape4.Tag = "4"
        '
        'optHemShape3
        '
        Me.optHemShape3.Location = New System.Drawing.Point(7, 43)
        Me.optHemShape3.Name = "optHemShape3"
        Me.optHemShape3.Properties.Caption = "V-Front"
        Me.optHemShape3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape3.Properties.RadioGroupIndex = 1
        Me.optHemShape3.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape3.TabIndex = 2
        Me.optHemShape3.TabStop = False
        Me.optHemShape3.Tag = "3"
        '
        'optHemShape2
        '
        Me.optHemShape2.Location = New System.Drawing.Point(7, 24)
        Me.optHemShape2.Name = "optHemShape2"
        Me.optHemShape2.Properties.Caption = "Curved"
        Me.optHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape2.Properties.RadioGroupIndex = 1
        Me.optHemShape2.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape2.TabIndex = 1
        Me.optHemShape2.TabStop = False
        Me.optHemShape2.Tag = "2"
        '
        'optHemShape1
        '
        Me.optHemShape1.EditValue = True
        Me.optHemShape1.Location = New System.Drawing.Point(7, 6)
        Me.optHemShape1.Name = "optHemShape1"
        Me.optHemShape1.Properties.Caption = "Straight"
        Me.optHemShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape1.Properties.RadioGroupIndex = 1
        Me.optHemShape1.Size = New System.Drawing.Size(90, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        '
        'optSleeve23
        '
        Me.optSleeve23.Location = New System.Drawing.Point(211, 274)
        Me.optSleeve23.Name = "optSleeve23"
        Me.optSleeve23.Properties.Caption = "Kimono"
        Me.optSleeve23.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optSleeve23.Properties.RadioGroupIndex = 1
        Me.optSleeve23.Size = New System.Drawing.Size(90, 19)
        Me.optSleeve23.TabIndex = 29
        Me.optSleeve23.TabStop = False
        Me.optSleeve23.Tag = "23"
        Me.optSleeve23.Visible = False
        '
        'GroupControl26
        '
        Me.GroupControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl26.Appearance.Options.UseBackColor = True
        Me.GroupControl26.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl26.AppearanceCaption.Options.UseFont = True
        Me.GroupControl26.Controls.Add(Me.XtraScrollableControl68)
        Me.GroupControl26.Location = New System.Drawing.Point(47, 508)
        Me.GroupControl26.Name = "GroupControl26"
        Me.GroupControl26.Size = New System.Drawing.Size(112, 104)
        Me.GroupControl26.TabIndex = 36
        Me.GroupControl26.Text = "Back Waist Style"
    End Sub

End Class
