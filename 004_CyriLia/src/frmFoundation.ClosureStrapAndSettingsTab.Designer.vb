Partial Public Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFoundation))
        Me.optUpperCup3.Size = New System.Drawing.Size(104, 19)
        Me.optUpperCup3.TabIndex = 1
        Me.optUpperCup3.TabStop = False
        Me.optUpperCup3.Tag = "3"
        '
        'optUpperCup2
        '
        Me.optUpperCup2.Location = New System.Drawing.Point(10, 34)
        Me.optUpperCup2.Name = "optUpperCup2"
        Me.optUpperCup2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUpperCup2.Properties.Appearance.Options.UseFont = True
        Me.optUpperCup2.Properties.Caption = "Strap Tab"
        Me.optUpperCup2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUpperCup2.Properties.RadioGroupIndex = 1
        Me.optUpperCup2.Size = New System.Drawing.Size(104, 19)
        Me.optUpperCup2.TabIndex = 1
        Me.optUpperCup2.TabStop = False
        Me.optUpperCup2.Tag = "2"
        '
        'optUpperCup1
        '
        Me.optUpperCup1.EditValue = True
        Me.optUpperCup1.Location = New System.Drawing.Point(10, 10)
        Me.optUpperCup1.Name = "optUpperCup1"
        Me.optUpperCup1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUpperCup1.Properties.Appearance.Options.UseFont = True
        Me.optUpperCup1.Properties.Caption = "Full Cup"
        Me.optUpperCup1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optUpperCup1.Properties.RadioGroupIndex = 1
        Me.optUpperCup1.Size = New System.Drawing.Size(89, 19)
        Me.optUpperCup1.TabIndex = 0
        Me.optUpperCup1.Tag = "1"
        '
        'optStyle0
        '
        Me.optStyle0.Location = New System.Drawing.Point(179, 642)
        Me.optStyle0.Name = "optStyle0"
        Me.optStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle0.Properties.Appearance.Options.UseFont = True
        Me.optStyle0.Properties.Caption = "No Bra"
        Me.optStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle0.Properties.RadioGroupIndex = 1
        Me.optStyle0.Size = New System.Drawing.Size(144, 19)
        Me.optStyle0.TabIndex = 14
        Me.optStyle0.TabStop = False
        Me.optStyle0.Tag = "0"
        Me.optStyle0.Visible = False
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(366, 197)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(146, 205)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Bra Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure6)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(142, 183)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure1
        '
        Me.optClosure1.EditValue = True
        Me.optClosure1.Location = New System.Drawing.Point(10, 13)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Back Hooks"
        Me.optClosure1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(115, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.Tag = "1"
        '
        'optClosure6
        '
        Me.optClosure6.Enabled = False
        Me.optClosure6.Location = New System.Drawing.Point(10, 147)
        Me.optClosure6.Name = "optClosure6"
        Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure6.Properties.Appearance.Options.UseFont = True
        Me.optClosure6.Properties.Caption = "Front Lacing"
        Me.optClosure6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure6.Properties.RadioGroupIndex = 1
        Me.optClosure6.Size = New System.Drawing.Size(115, 19)
        Me.optClosure6.TabIndex = 1
        Me.optClosure6.TabStop = False
        Me.optClosure6.Tag = "6"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(10, 40)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Front Hooks"
        Me.optClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(115, 19)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure3
        '
        Me.optClosure3.Enabled = False
        Me.optClosure3.Location = New System.Drawing.Point(10, 67)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Clasp"
        Me.optClosure3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(115, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(10, 94)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Velcro"
        Me.optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(115, 19)
        Me.optClosure4.TabIndex = 7
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        '
        'optClosure5
        '
        Me.optClosure5.Enabled = False
        Me.optClosure5.Location = New System.Drawing.Point(10, 120)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Back Lacing"
        Me.optClosure5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(115, 19)
        Me.optClosure5.TabIndex = 1
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        '
        'grpPleats
        '
        Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl11)
        Me.grpPleats.Location = New System.Drawing.Point(521, 13)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New System.Drawing.Size(146, 93)
        Me.grpPleats.TabIndex = 11
        Me.grpPleats.Text = "Accessibility"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.chkNursing)
        Me.XtraScrollableControl11.Controls.Add(Me.chkMastectomy)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(142, 71)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'chkNursing
        '
        Me.chkNursing.Location = New System.Drawing.Point(10, 11)
        Me.chkNursing.Name = "chkNursing"
        Me.chkNursing.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNursing.Properties.Appearance.Options.UseFont = True
        Me.chkNursing.Properties.Caption = "Nursing"
        Me.chkNursing.Size = New System.Drawing.Size(101, 19)
        Me.chkNursing.TabIndex = 0
        '
        'chkMastectomy
        '
        Me.chkMastectomy.Location = New System.Drawing.Point(10, 39)
        Me.chkMastectomy.Name = "chkMastectomy"
        Me.chkMastectomy.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMastectomy.Properties.Appearance.Options.UseFont = True
        Me.chkMastectomy.Properties.Caption = "Mastectomy"
        Me.chkMastectomy.Size = New System.Drawing.Size(105, 19)
        Me.chkMastectomy.TabIndex = 5
        '
        'grpSideseam
        '
        Me.grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSideseam.Appearance.Options.UseBackColor = True
        Me.grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSideseam.AppearanceCaption.Options.UseFont = True
        Me.grpSideseam.Controls.Add(Me.XtraScrollableControl6)
        Me.grpSideseam.Location = New System.Drawing.Point(521, 321)
        Me.grpSideseam.Name = "grpSideseam"
        Me.grpSideseam.Size = New System.Drawing.Size(147, 125)
        Me.grpSideseam.TabIndex = 3
        Me.grpSideseam.Text = "Strap Style"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optStrapStyle2)
        Me.XtraScrollableControl6.Controls.Add(Me.optStrapStyle0)
        Me.XtraScrollableControl6.Controls.Add(Me.optStrapStyle1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(143, 103)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optStrapStyle2
        '
        Me.optStrapStyle2.Location = New System.Drawing.Point(9, 65)
        Me.optStrapStyle2.Name = "optStrapStyle2"
        Me.optStrapStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStrapStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStrapStyle2.Properties.Caption = "Shaped"
        Me.optStrapStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStrapStyle2.Properties.RadioGroupIndex = 1
        Me.optStrapStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optStrapStyle2.TabIndex = 1
        Me.optStrapStyle2.TabStop = False
        Me.optStrapStyle2.Tag = "2"
        '
        'optStrapStyle0
        '
        Me.optStrapStyle0.Location = New System.Drawing.Point(9, 11)
        Me.optStrapStyle0.Name = "optStrapStyle0"
        Me.optStrapStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStrapStyle0.Properties.Appearance.Options.UseFont = True
        Me.optStrapStyle0.Properties.Caption = "No Straps"
        Me.optStrapStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStrapStyle0.Properties.RadioGroupIndex = 1
        Me.optStrapStyle0.Size = New System.Drawing.Size(115, 19)
        Me.optStrapStyle0.TabIndex = 0
        Me.optStrapStyle0.TabStop = False
        Me.optStrapStyle0.Tag = "0"
        '
        'optStrapStyle1
        '
        Me.optStrapStyle1.EditValue = True
        Me.optStrapStyle1.Location = New System.Drawing.Point(9, 38)
        Me.optStrapStyle1.Name = "optStrapStyle1"
        Me.optStrapStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStrapStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStrapStyle1.Properties.Caption = "Straight"
        Me.optStrapStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStrapStyle1.Properties.RadioGroupIndex = 1
        Me.optStrapStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optStrapStyle1.TabIndex = 0
        Me.optStrapStyle1.Tag = "1"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.GroupControl14)
        Me.tabSettings.Controls.Add(Me.GroupControl2)
        Me.tabSettings.Controls.Add(Me.GroupControl36)
        Me.tabSettings.Controls.Add(Me.picBack)
        Me.tabSettings.Controls.Add(Me.picFront)
        Me.tabSettings.Controls.Add(Me.picStylePicFront)
        Me.tabSettings.Controls.Add(Me.cmbBraStretch4)
        Me.tabSettings.Controls.Add(Me.picStylePicBack)
        Me.tabSettings.Controls.Add(Me.LabelControl50)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl46)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(760, 678)
        Me.tabSettings.Text = "Settings"
        '
        'GroupControl14
        '
        Me.GroupControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl14.Appearance.Options.UseBackColor = True
        Me.GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl14.AppearanceCaption.Options.UseFont = True
        Me.GroupControl14.Controls.Add(Me.XtraScrollableControl19)
        Me.GroupControl14.Location = New System.Drawing.Point(505, 11)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(188, 252)
        Me.GroupControl14.TabIndex = 344
        Me.GroupControl14.Text = "Corset Settings"
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl19.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl19.Controls.Add(Me.cmbLength)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl89)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbHipEase)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbCfLength)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbCfWaistDepth)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbWaistEase)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbCbWaistDepth)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl68)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl69)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl19.Controls.Add(Me.cmbChestEase)
        Me.XtraScrollableControl19.Controls.Add(Me.LabelControl70)
        Me.XtraScrollableControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl19.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        Me.XtraScrollableControl19.Size = New System.Drawing.Size(184, 230)
        Me.XtraScrollableControl19.TabIndex = 0
        '
        'cmbLength
        '
        Me.cmbLength.Location = New System.Drawing.Point(108, 195)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLength.Properties.Appearance.Options.UseFont = True
        Me.cmbLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbLength.TabIndex = 351
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.Location = New System.Drawing.Point(6, 198)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl89.TabIndex = 350
        Me.LabelControl89.Text = "Skirt Length:"
        '
        'cmbHipEase
        '
        Me.cmbHipEase.Location = New System.Drawing.Point(108, 66)
        Me.cmbHipEase.Name = "cmbHipEase"
        Me.cmbHipEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipEase.Properties.Appearance.Options.UseFont = True
        Me.cmbHipEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipEase.TabIndex = 349
        '
        'cmbCfLength
        '
        Me.cmbCfLength.Enabled = False
        Me.cmbCfLength.Location = New System.Drawing.Point(108, 116)
        Me.cmbCfLength.Name = "cmbCfLength"
        Me.cmbCfLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfLength.Properties.Appearance.Options.UseFont = True
        Me.cmbCfLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfLength.TabIndex = 341
        '
        'cmbCfWaistDepth
        '
        Me.cmbCfWaistDepth.Enabled = False
        Me.cmbCfWaistDepth.Location = New System.Drawing.Point(108, 143)
        Me.cmbCfWaistDepth.Name = "cmbCfWaistDepth"
        Me.cmbCfWaistDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfWaistDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbCfWaistDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfWaistDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfWaistDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfWaistDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfWaistDepth.TabIndex = 343
        '
        'cmbWaistEase
        '
        Me.cmbWaistEase.Location = New System.Drawing.Point(108, 41)
        Me.cmbWaistEase.Name = "cmbWaistEase"
        Me.cmbWaistEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWaistEase.Properties.Appearance.Options.UseFont = True
        Me.cmbWaistEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWaistEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbWaistEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbWaistEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbWaistEase.TabIndex = 348
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(5, 119)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl9.TabIndex = 338
        Me.LabelControl9.Text = "Cf Length:"
        '
        'cmbCbWaistDepth
        '
        Me.cmbCbWaistDepth.Enabled = False
        Me.cmbCbWaistDepth.Location = New System.Drawing.Point(108, 169)
        Me.cmbCbWaistDepth.Name = "cmbCbWaistDepth"
        Me.cmbCbWaistDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCbWaistDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbCbWaistDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCbWaistDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCbWaistDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCbWaistDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCbWaistDepth.TabIndex = 342
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Location = New System.Drawing.Point(6, 69)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl68.TabIndex = 347
        Me.LabelControl68.Text = "Hip Ease:"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Location = New System.Drawing.Point(28, 102)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl26.TabIndex = 336
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(5, 145)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl7.TabIndex = 340
        Me.LabelControl7.Text = "Cf/Waist Depth:"
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.Location = New System.Drawing.Point(5, 44)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl69.TabIndex = 346
        Me.LabelControl69.Text = "Waist Ease:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(6, 172)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl8.TabIndex = 337
        Me.LabelControl8.Text = "Cb/Waist Depth:"
        '
        'cmbChestEase
        '
        Me.cmbChestEase.Location = New System.Drawing.Point(108, 15)
        Me.cmbChestEase.Name = "cmbChestEase"
        Me.cmbChestEase.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChestEase.Properties.Appearance.Options.UseFont = True
        Me.cmbChestEase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbChestEase.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbChestEase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbChestEase.Size = New System.Drawing.Size(63, 20)
        Me.cmbChestEase.TabIndex = 344
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.Location = New System.Drawing.Point(5, 18)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl70.TabIndex = 345
        Me.LabelControl70.Text = "Chest Ease:"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl12)
        Me.GroupControl2.Location = New System.Drawing.Point(10, 248)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(228, 72)
        Me.GroupControl2.TabIndex = 129
        Me.GroupControl2.Text = "Stretch Type"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.cmbStretchType)
        Me.XtraScrollableControl12.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(224, 50)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'cmbStretchType
        '
        Me.cmbStretchType.EditValue = ""
        Me.cmbStretchType.Enabled = False
        Me.cmbStretchType.Location = New System.Drawing.Point(90, 13)
        Me.cmbStretchType.Name = "cmbStretchType"
        Me.cmbStretchType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStretchType.Properties.Appearance.Options.UseFont = True
        Me.cmbStretchType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStretchType.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbStretchType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStretchType.Size = New System.Drawing.Size(124, 20)
        Me.cmbStretchType.TabIndex = 22
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(5, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl1.TabIndex = 23
        Me.LabelControl1.Text = "Stretch Type:"
        '
        'GroupControl36
        '
        Me.GroupControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl36.Appearance.Options.UseBackColor = True
        Me.GroupControl36.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl36.AppearanceCaption.Options.UseFont = True
        Me.GroupControl36.Controls.Add(Me.XtraScrollableControl35)
        Me.GroupControl36.Location = New System.Drawing.Point(10, 94)
        Me.GroupControl36.Name = "GroupControl36"
        Me.GroupControl36.Size = New System.Drawing.Size(228, 143)
        Me.GroupControl36.TabIndex = 12
        Me.GroupControl36.Text = "Bra Stretch Type"
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBraStretch3)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBraStretch2)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBraStretch1)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl47)
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl48)
        Me.XtraScrollableControl35.Controls.Add(Me.cmbBraStretch0)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(224, 121)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'cmbBraStretch3
        '
        Me.cmbBraStretch3.Location = New System.Drawing.Point(90, 89)
        Me.cmbBraStretch3.Name = "cmbBraStretch3"
        Me.cmbBraStretch3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraStretch3.Properties.Appearance.Options.UseFont = True
        Me.cmbBraStretch3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraStretch3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBraStretch3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraStretch3.Size = New System.Drawing.Size(124, 20)
        Me.cmbBraStretch3.TabIndex = 32
        '
        'cmbBraStretch2
        '
        Me.cmbBraStretch2.Location = New System.Drawing.Point(90, 63)
        Me.cmbBraStretch2.Name = "cmbBraStretch2"
        Me.cmbBraStretch2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraStretch2.Properties.Appearance.Options.UseFont = True
        Me.cmbBraStretch2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraStretch2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBraStretch2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraStretch2.Size = New System.Drawing.Size(124, 20)
        Me.cmbBraStretch2.TabIndex = 31
        '
        'cmbBraStretch1
        '
        Me.cmbBraStretch1.Location = New System.Drawing.Point(90, 38)
        Me.cmbBraStretch1.Name = "cmbBraStretch1"
        Me.cmbBraStretch1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraStretch1.Properties.Appearance.Options.UseFont = True
        Me.cmbBraStretch1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraStretch1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBraStretch1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraStretch1.Size = New System.Drawing.Size(124, 20)
        Me.cmbBraStretch1.TabIndex = 30
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Location = New System.Drawing.Point(9, 92)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl45.TabIndex = 26
        Me.LabelControl45.Text = "Bra Band:"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Location = New System.Drawing.Point(9, 66)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl46.TabIndex = 25
        Me.LabelControl46.Text = "Bra Back:"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(8, 41)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl47.TabIndex = 24
        Me.LabelControl47.Text = "Lower Cup:"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(8, 15)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl48.TabIndex = 23
        Me.LabelControl48.Text = "Upper Cup:"
        '
        'cmbBraStretch0
        '
        Me.cmbBraStretch0.Location = New System.Drawing.Point(90, 12)
        Me.cmbBraStretch0.Name = "cmbBraStretch0"
        Me.cmbBraStretch0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBraStretch0.Properties.Appearance.Options.UseFont = True
        Me.cmbBraStretch0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraStretch0.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBraStretch0.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraStretch0.Size = New System.Drawing.Size(124, 20)
        Me.cmbBraStretch0.TabIndex = 22
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(262, 596)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(82, 40)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 126
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(158, 596)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 40)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 125
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(360, 597)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(78, 39)
        Me.picStylePicFront.TabIndex = 123
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'cmbBraStretch4
        '
        Me.cmbBraStretch4.Location = New System.Drawing.Point(29, 548)
        Me.cmbBraStretch4.Name = "cmbBraStretch4"
        Me.cmbBraStretch4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBraStretch4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBraStretch4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBraStretch4.Size = New System.Drawing.Size(124, 20)
        Me.cmbBraStretch4.TabIndex = 34
        Me.cmbBraStretch4.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(460, 596)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(77, 39)
        Me.picStylePicBack.TabIndex = 124
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'LabelControl50
        '
        Me.LabelControl50.Location = New System.Drawing.Point(29, 574)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl50.TabIndex = 28
        Me.LabelControl50.Text = "Bra Side:"
        Me.LabelControl50.Visible = False
        '
        'GroupControl43
        '
        Me.GroupControl43.Appearance.BackColor = System.Drawing.Color.White
    End Sub

End Class
