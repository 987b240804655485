Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.LabelControl74.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.Location = New System.Drawing.Point(8, 63)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl74.TabIndex = 94
        Me.LabelControl74.Text = "Flare:"
        '
        'cmbPleatWidth
        '
        Me.cmbPleatWidth.Enabled = False
        Me.cmbPleatWidth.Location = New System.Drawing.Point(114, 132)
        Me.cmbPleatWidth.Name = "cmbPleatWidth"
        Me.cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPleatWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPleatWidth.TabIndex = 89
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl87.Appearance.Options.UseFont = True
        Me.LabelControl87.Location = New System.Drawing.Point(7, 135)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl87.TabIndex = 88
        Me.LabelControl87.Text = "Pleat Width:"
        '
        'LabelControl100
        '
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl100.Appearance.Options.UseFont = True
        Me.LabelControl100.Location = New System.Drawing.Point(8, 11)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl100.TabIndex = 41
        Me.LabelControl100.Text = "Skirt Length:"
        '
        'cmbSkirtLength
        '
        Me.cmbSkirtLength.Enabled = False
        Me.cmbSkirtLength.Location = New System.Drawing.Point(114, 8)
        Me.cmbSkirtLength.Name = "cmbSkirtLength"
        Me.cmbSkirtLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSkirtLength.Properties.Appearance.Options.UseFont = True
        Me.cmbSkirtLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSkirtLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSkirtLength.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSkirtLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbSkirtLength.TabIndex = 40
        '
        'cmbFlareDepth
        '
        Me.cmbFlareDepth.Enabled = False
        Me.cmbFlareDepth.Location = New System.Drawing.Point(114, 86)
        Me.cmbFlareDepth.Name = "cmbFlareDepth"
        Me.cmbFlareDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlareDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFlareDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFlareDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFlareDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFlareDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFlareDepth.TabIndex = 37
        '
        'cmbCfExtension
        '
        Me.cmbCfExtension.Location = New System.Drawing.Point(114, 297)
        Me.cmbCfExtension.Name = "cmbCfExtension"
        Me.cmbCfExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfExtension.Properties.Appearance.Options.UseFont = True
        Me.cmbCfExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCfExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCfExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCfExtension.Size = New System.Drawing.Size(63, 20)
        Me.cmbCfExtension.TabIndex = 35
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Location = New System.Drawing.Point(8, 89)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl49.TabIndex = 36
        Me.LabelControl49.Text = "Flare Depth:"
        '
        'cmbCbExtension
        '
        Me.cmbCbExtension.Location = New System.Drawing.Point(114, 323)
        Me.cmbCbExtension.Name = "cmbCbExtension"
        Me.cmbCbExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCbExtension.Properties.Appearance.Options.UseFont = True
        Me.cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCbExtension.Size = New System.Drawing.Size(63, 20)
        Me.cmbCbExtension.TabIndex = 30
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.Location = New System.Drawing.Point(8, 300)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl89.TabIndex = 29
        Me.LabelControl89.Text = "Cf Extension:"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(7, 326)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl92.TabIndex = 24
        Me.LabelControl92.Text = "Cb Extension:"
        '
        'GroupControl20
        '
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.XtraScrollableControl63)
        Me.GroupControl20.Location = New System.Drawing.Point(447, 415)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(196, 201)
        Me.GroupControl20.TabIndex = 69
        Me.GroupControl20.Text = "Wrap Shape"
        '
        'XtraScrollableControl63
        '
        Me.XtraScrollableControl63.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl63.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape6)
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape5)
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape4)
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape3)
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape2)
        Me.XtraScrollableControl63.Controls.Add(Me.optWrapShape1)
        Me.XtraScrollableControl63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl63.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl63.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl63.Name = "XtraScrollableControl63"
        Me.XtraScrollableControl63.Size = New System.Drawing.Size(192, 177)
        Me.XtraScrollableControl63.TabIndex = 0
        '
        'optWrapShape6
        '
        Me.optWrapShape6.Enabled = False
        Me.optWrapShape6.Location = New System.Drawing.Point(12, 138)
        Me.optWrapShape6.Name = "optWrapShape6"
        Me.optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape6.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape6.Properties.Caption = "Petal"
        Me.optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape6.Properties.RadioGroupIndex = 1
        Me.optWrapShape6.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape6.TabIndex = 2
        Me.optWrapShape6.TabStop = False
        Me.optWrapShape6.Tag = "6"
        '
        'optWrapShape5
        '
        Me.optWrapShape5.Enabled = False
        Me.optWrapShape5.Location = New System.Drawing.Point(12, 113)
        Me.optWrapShape5.Name = "optWrapShape5"
        Me.optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape5.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape5.Properties.Caption = "Scalloped"
        Me.optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape5.Properties.RadioGroupIndex = 1
        Me.optWrapShape5.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape5.TabIndex = 2
        Me.optWrapShape5.TabStop = False
        Me.optWrapShape5.Tag = "5"
        '
        'optWrapShape4
        '
        Me.optWrapShape4.Enabled = False
        Me.optWrapShape4.Location = New System.Drawing.Point(12, 88)
        Me.optWrapShape4.Name = "optWrapShape4"
        Me.optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape4.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape4.Properties.Caption = "Curved"
        Me.optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape4.Properties.RadioGroupIndex = 1
        Me.optWrapShape4.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape4.TabIndex = 2
        Me.optWrapShape4.TabStop = False
        Me.optWrapShape4.Tag = "4"
        '
        'optWrapShape3
        '
        Me.optWrapShape3.Enabled = False
        Me.optWrapShape3.Location = New System.Drawing.Point(12, 63)
        Me.optWrapShape3.Name = "optWrapShape3"
        Me.optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape3.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape3.Properties.Caption = "Rounded"
        Me.optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape3.Properties.RadioGroupIndex = 1
        Me.optWrapShape3.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape3.TabIndex = 2
        Me.optWrapShape3.TabStop = False
        Me.optWrapShape3.Tag = "3"
        '
        'optWrapShape2
        '
        Me.optWrapShape2.Enabled = False
        Me.optWrapShape2.Location = New System.Drawing.Point(11, 38)
        Me.optWrapShape2.Name = "optWrapShape2"
        Me.optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape2.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape2.Properties.Caption = "Diagonal"
        Me.optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape2.Properties.RadioGroupIndex = 1
        Me.optWrapShape2.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape2.TabIndex = 1
        Me.optWrapShape2.TabStop = False
        Me.optWrapShape2.Tag = "2"
        '
        'optWrapShape1
        '
        Me.optWrapShape1.EditValue = True
        Me.optWrapShape1.Enabled = False
        Me.optWrapShape1.Location = New System.Drawing.Point(11, 13)
        Me.optWrapShape1.Name = "optWrapShape1"
        Me.optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape1.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape1.Properties.Caption = "Straight"
        Me.optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWrapShape1.Properties.RadioGroupIndex = 1
        Me.optWrapShape1.Size = New System.Drawing.Size(110, 19)
        Me.optWrapShape1.TabIndex = 0
        Me.optWrapShape1.Tag = "1"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.XtraScrollableControl13)
        Me.GroupControl10.Location = New System.Drawing.Point(157, 108)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(134, 91)
        Me.GroupControl10.TabIndex = 68
        Me.GroupControl10.Text = "Back Darts"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optBWaistDarts0)
        Me.XtraScrollableControl13.Controls.Add(Me.optBWaistDarts1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(130, 67)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optBWaistDarts0
        '
        Me.optBWaistDarts0.Location = New System.Drawing.Point(10, 9)
        Me.optBWaistDarts0.Name = "optBWaistDarts0"
        Me.optBWaistDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts0.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts0.Properties.Caption = "0 Darts"
        Me.optBWaistDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBWaistDarts0.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts0.TabIndex = 3
        Me.optBWaistDarts0.TabStop = False
        Me.optBWaistDarts0.Tag = "0"
        '
        'optBWaistDarts1
        '
        Me.optBWaistDarts1.EditValue = True
        Me.optBWaistDarts1.Location = New System.Drawing.Point(10, 34)
        Me.optBWaistDarts1.Name = "optBWaistDarts1"
        Me.optBWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts1.Properties.Caption = "1 Dart"
        Me.optBWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts1.TabIndex = 0
        Me.optBWaistDarts1.Tag = "1"
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.XtraScrollableControl56)
        Me.GroupControl15.Location = New System.Drawing.Point(157, 14)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(134, 88)
        Me.GroupControl15.TabIndex = 67
        Me.GroupControl15.Text = "Front Darts"
        '
        'XtraScrollableControl56
        '
        Me.XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl56.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl56.Controls.Add(Me.optFWaistDarts0)
        Me.XtraScrollableControl56.Controls.Add(Me.optFWaistDarts1)
        Me.XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl56.Name = "XtraScrollableControl56"
        Me.XtraScrollableControl56.Size = New System.Drawing.Size(130, 64)
        Me.XtraScrollableControl56.TabIndex = 0
        '
        'optFWaistDarts0
        '
        Me.optFWaistDarts0.Location = New System.Drawing.Point(10, 6)
        Me.optFWaistDarts0.Name = "optFWaistDarts0"
        Me.optFWaistDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts0.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts0.Properties.Caption = "0 Darts"
        Me.optFWaistDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistDarts0.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts0.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts0.TabIndex = 4
        Me.optFWaistDarts0.TabStop = False
        Me.optFWaistDarts0.Tag = "0"
        '
        'optFWaistDarts1
        '
        Me.optFWaistDarts1.EditValue = True
        Me.optFWaistDarts1.Location = New System.Drawing.Point(11, 31)
        Me.optFWaistDarts1.Name = "optFWaistDarts1"
        Me.optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts1.Properties.Caption = "1 Dart"
        Me.optFWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts1.TabIndex = 0
        Me.optFWaistDarts1.Tag = "1"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl49)
        Me.GroupControl5.Location = New System.Drawing.Point(302, 100)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(133, 115)
        Me.GroupControl5.TabIndex = 64
        Me.GroupControl5.Text = "Num Tiers"
        '
        'XtraScrollableControl49
        '
        Me.XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl49.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl49.Controls.Add(Me.optTiers3)
        Me.XtraScrollableControl49.Controls.Add(Me.optTiers2)
        Me.XtraScrollableControl49.Controls.Add(Me.optTiers1)
        Me.XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl49.Name = "XtraScrollableControl49"
        Me.XtraScrollableControl49.Size = New System.Drawing.Size(129, 91)
        Me.XtraScrollableControl49.TabIndex = 0
        '
        'optTiers3
        '
        Me.optTiers3.Enabled = False
        Me.optTiers3.Location = New System.Drawing.Point(8, 57)
        Me.optTiers3.Name = "optTiers3"
        Me.optTiers3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers3.Properties.Appearance.Options.UseFont = True
        Me.optTiers3.Properties.Caption = "5 Tiers"
        Me.optTiers3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTiers3.Properties.RadioGroupIndex = 1
        Me.optTiers3.Size = New System.Drawing.Size(105, 19)
        Me.optTiers3.TabIndex = 6
        Me.optTiers3.TabStop = False
        Me.optTiers3.Tag = "3"
        '
        'optTiers2
        '
        Me.optTiers2.Enabled = False
        Me.optTiers2.Location = New System.Drawing.Point(8, 32)
        Me.optTiers2.Name = "optTiers2"
        Me.optTiers2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers2.Properties.Appearance.Options.UseFont = True
        Me.optTiers2.Properties.Caption = "4 Tiers"
        Me.optTiers2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTiers2.Properties.RadioGroupIndex = 1
        Me.optTiers2.Size = New System.Drawing.Size(105, 19)
        Me.optTiers2.TabIndex = 2
        Me.optTiers2.TabStop = False
        Me.optTiers2.Tag = "2"
        '
        'optTiers1
        '
        Me.optTiers1.EditValue = True
        Me.optTiers1.Enabled = False
        Me.optTiers1.Location = New System.Drawing.Point(8, 7)
        Me.optTiers1.Name = "optTiers1"
        Me.optTiers1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTiers1.Properties.Appearance.Options.UseFont = True
        Me.optTiers1.Properties.Caption = "3 Tiers"
        Me.optTiers1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTiers1.Properties.RadioGroupIndex = 1
        Me.optTiers1.Size = New System.Drawing.Size(105, 19)
        Me.optTiers1.TabIndex = 1
        Me.optTiers1.Tag = "1"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl50)
        Me.GroupControl4.Location = New System.Drawing.Point(302, 14)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(134, 77)
        Me.GroupControl4.TabIndex = 63
        Me.GroupControl4.Text = "Num Gores"
        '
        'XtraScrollableControl50
        '
        Me.XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl50.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl50.Controls.Add(Me.optGores2)
        Me.XtraScrollableControl50.Controls.Add(Me.optGores1)
        Me.XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl50.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl50.Name = "XtraScrollableControl50"
        Me.XtraScrollableControl50.Size = New System.Drawing.Size(130, 53)
        Me.XtraScrollableControl50.TabIndex = 0
        '
        'optGores2
        '
        Me.optGores2.Enabled = False
        Me.optGores2.Location = New System.Drawing.Point(8, 29)
        Me.optGores2.Name = "optGores2"
        Me.optGores2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores2.Properties.Appearance.Options.UseFont = True
        Me.optGores2.Properties.Caption = "10 Gore"
        Me.optGores2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGores2.Properties.RadioGroupIndex = 1
        Me.optGores2.Size = New System.Drawing.Size(105, 19)
        Me.optGores2.TabIndex = 2
        Me.optGores2.TabStop = False
        Me.optGores2.Tag = "2"
        '
        'optGores1
        '
        Me.optGores1.EditValue = True
        Me.optGores1.Enabled = False
        Me.optGores1.Location = New System.Drawing.Point(8, 4)
        Me.optGores1.Name = "optGores1"
        Me.optGores1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGores1.Properties.Appearance.Options.UseFont = True
        Me.optGores1.Properties.Caption = "8 Gore"
        Me.optGores1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGores1.Properties.RadioGroupIndex = 1
        Me.optGores1.Size = New System.Drawing.Size(105, 19)
        Me.optGores1.TabIndex = 1
        Me.optGores1.Tag = "1"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(157, 331)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(134, 168)
        Me.GroupControl12.TabIndex = 62
        Me.GroupControl12.Text = "Skirt Length"
        '
        'XtraScrollableControl59
        '
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optSkirtLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(130, 144)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(7, 105)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(7, 80)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(7, 55)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(7, 30)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.EditValue = True
        Me.optSkirtLength1.Location = New System.Drawing.Point(7, 5)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.Tag = "1"
        '
        'GroupControl22
        '
        Me.GroupControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl22.Appearance.Options.UseBackColor = True
        Me.GroupControl22.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl22.AppearanceCaption.Options.UseFont = True
        Me.GroupControl22.Controls.Add(Me.XtraScrollableControl51)
        Me.GroupControl22.Location = New System.Drawing.Point(302, 225)
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Size = New System.Drawing.Size(134, 212)
        Me.GroupControl22.TabIndex = 61
        Me.GroupControl22.Text = "Yoke Skirt"
        '
        'XtraScrollableControl51
        '
        Me.XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl51.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke7)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke6)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke5)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke4)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke3)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke2)
        Me.XtraScrollableControl51.Controls.Add(Me.optSkirtYoke1)
        Me.XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl51.Name = "XtraScrollableControl51"
        Me.XtraScrollableControl51.Size = New System.Drawing.Size(130, 188)
        Me.XtraScrollableControl51.TabIndex = 0
        '
        'optSkirtYoke7
        '
        Me.optSkirtYoke7.Enabled = False
        Me.optSkirtYoke7.Location = New System.Drawing.Point(7, 157)
        Me.optSkirtYoke7.Name = "optSkirtYoke7"
        Me.optSkirtYoke7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke7.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke7.Properties.Caption = "Circle"
        Me.optSkirtYoke7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke7.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke7.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke7.TabIndex = 9
        Me.optSkirtYoke7.TabStop = False
        Me.optSkirtYoke7.Tag = "7"
        '
        'optSkirtYoke6
        '
        Me.optSkirtYoke6.Enabled = False
        Me.optSkirtYoke6.Location = New System.Drawing.Point(8, 132)
        Me.optSkirtYoke6.Name = "optSkirtYoke6"
        Me.optSkirtYoke6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke6.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke6.Properties.Caption = "Draped"
        Me.optSkirtYoke6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke6.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke6.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke6.TabIndex = 9
        Me.optSkirtYoke6.TabStop = False
        Me.optSkirtYoke6.Tag = "6"
        '
        'optSkirtYoke5
        '
        Me.optSkirtYoke5.Enabled = False
        Me.optSkirtYoke5.Location = New System.Drawing.Point(8, 107)
        Me.optSkirtYoke5.Name = "optSkirtYoke5"
        Me.optSkirtYoke5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke5.Properties.Caption = "Handkerchief"
        Me.optSkirtYoke5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke5.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke5.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke5.TabIndex = 8
        Me.optSkirtYoke5.TabStop = False
        Me.optSkirtYoke5.Tag = "5"
        '
        'optSkirtYoke4
        '
        Me.optSkirtYoke4.Enabled = False
        Me.optSkirtYoke4.Location = New System.Drawing.Point(8, 82)
        Me.optSkirtYoke4.Name = "optSkirtYoke4"
        Me.optSkirtYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke4.Properties.Caption = "Pleated"
        Me.optSkirtYoke4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke4.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke4.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke4.TabIndex = 7
        Me.optSkirtYoke4.TabStop = False
        Me.optSkirtYoke4.Tag = "4"
        '
        'optSkirtYoke3
        '
        Me.optSkirtYoke3.Enabled = False
        Me.optSkirtYoke3.Location = New System.Drawing.Point(8, 57)
        Me.optSkirtYoke3.Name = "optSkirtYoke3"
        Me.optSkirtYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke3.Properties.Caption = "Gored"
        Me.optSkirtYoke3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke3.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke3.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke3.TabIndex = 6
        Me.optSkirtYoke3.TabStop = False
        Me.optSkirtYoke3.Tag = "3"
        '
        'optSkirtYoke2
        '
        Me.optSkirtYoke2.Enabled = False
        Me.optSkirtYoke2.Location = New System.Drawing.Point(8, 32)
        Me.optSkirtYoke2.Name = "optSkirtYoke2"
        Me.optSkirtYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke2.Properties.Caption = "Gathered"
        Me.optSkirtYoke2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke2.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke2.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke2.TabIndex = 2
        Me.optSkirtYoke2.TabStop = False
        Me.optSkirtYoke2.Tag = "2"
        '
        'optSkirtYoke1
        '
        Me.optSkirtYoke1.EditValue = True
        Me.optSkirtYoke1.Enabled = False
        Me.optSkirtYoke1.Location = New System.Drawing.Point(8, 7)
        Me.optSkirtYoke1.Name = "optSkirtYoke1"
        Me.optSkirtYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke1.Properties.Caption = "Straight"
        Me.optSkirtYoke1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke1.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke1.TabIndex = 1
        Me.optSkirtYoke1.Tag = "1"
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl58)
        Me.grpHemSweep.Location = New System.Drawing.Point(157, 209)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(134, 115)
        Me.grpHemSweep.TabIndex = 59
        Me.grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl58
        '
        Me.XtraScrollableControl58.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl58.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl58.Controls.Add(Me.optHemSweep3)
        Me.XtraScrollableControl58.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl58.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl58.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl58.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl58.Name = "XtraScrollableControl58"
        Me.XtraScrollableControl58.Size = New System.Drawing.Size(130, 91)
        Me.XtraScrollableControl58.TabIndex = 0
    End Sub

End Class
