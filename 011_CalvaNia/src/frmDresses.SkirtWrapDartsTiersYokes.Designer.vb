Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()

        cmbCbExtension.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCbExtension.Properties.Appearance.Options.UseFont = True
        cmbCbExtension.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbCbExtension.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        cmbCbExtension.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbCbExtension.Size = New System.Drawing.Size(63, 20)
        cmbCbExtension.TabIndex = 30
        '
        'LabelControl89
        '
        LabelControl89.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl89.Appearance.Options.UseFont = True
        LabelControl89.Location = New System.Drawing.Point(8, 300)
        LabelControl89.Name = "LabelControl89"
        LabelControl89.Size = New System.Drawing.Size(77, 13)
        LabelControl89.TabIndex = 29
        LabelControl89.Text = "Cf Extension:"
        '
        'LabelControl92
        '
        LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl92.Appearance.Options.UseFont = True
        LabelControl92.Location = New System.Drawing.Point(7, 326)
        LabelControl92.Name = "LabelControl92"
        LabelControl92.Size = New System.Drawing.Size(80, 13)
        LabelControl92.TabIndex = 24
        LabelControl92.Text = "Cb Extension:"
        '
        'GroupControl20
        '
        GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        GroupControl20.Appearance.Options.UseBackColor = True
        GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl20.AppearanceCaption.Options.UseFont = True
        GroupControl20.Controls.Add(XtraScrollableControl63)
        GroupControl20.Location = New System.Drawing.Point(462, 411)
        GroupControl20.Name = "GroupControl20"
        GroupControl20.Size = New System.Drawing.Size(196, 201)
        GroupControl20.TabIndex = 44
        GroupControl20.Text = "Wrap Shape"
        '
        'XtraScrollableControl63
        '
        XtraScrollableControl63.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl63.Appearance.Options.UseBackColor = True
        XtraScrollableControl63.Controls.Add(optWrapShape6)
        XtraScrollableControl63.Controls.Add(optWrapShape5)
        XtraScrollableControl63.Controls.Add(optWrapShape4)
        XtraScrollableControl63.Controls.Add(optWrapShape3)
        XtraScrollableControl63.Controls.Add(optWrapShape2)
        XtraScrollableControl63.Controls.Add(optWrapShape1)
        XtraScrollableControl63.Controls.Add(optWrapShape0)
        XtraScrollableControl63.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl63.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl63.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl63.Name = "XtraScrollableControl63"
        XtraScrollableControl63.Size = New System.Drawing.Size(192, 177)
        XtraScrollableControl63.TabIndex = 0
        '
        'optWrapShape6
        '
        optWrapShape6.Enabled = False
        optWrapShape6.Location = New System.Drawing.Point(12, 138)
        optWrapShape6.Name = "optWrapShape6"
        optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape6.Properties.Appearance.Options.UseFont = True
        optWrapShape6.Properties.Caption = "Petal"
        optWrapShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape6.Properties.RadioGroupIndex = 1
        optWrapShape6.Size = New System.Drawing.Size(110, 19)
        optWrapShape6.TabIndex = 2
        optWrapShape6.TabStop = False
        optWrapShape6.Tag = "6"
        '
        'optWrapShape5
        '
        optWrapShape5.Enabled = False
        optWrapShape5.Location = New System.Drawing.Point(12, 113)
        optWrapShape5.Name = "optWrapShape5"
        optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape5.Properties.Appearance.Options.UseFont = True
        optWrapShape5.Properties.Caption = "Scalloped"
        optWrapShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape5.Properties.RadioGroupIndex = 1
        optWrapShape5.Size = New System.Drawing.Size(110, 19)
        optWrapShape5.TabIndex = 2
        optWrapShape5.TabStop = False
        optWrapShape5.Tag = "5"
        '
        'optWrapShape4
        '
        optWrapShape4.Enabled = False
        optWrapShape4.Location = New System.Drawing.Point(12, 88)
        optWrapShape4.Name = "optWrapShape4"
        optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape4.Properties.Appearance.Options.UseFont = True
        optWrapShape4.Properties.Caption = "Curved"
        optWrapShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape4.Properties.RadioGroupIndex = 1
        optWrapShape4.Size = New System.Drawing.Size(110, 19)
        optWrapShape4.TabIndex = 2
        optWrapShape4.TabStop = False
        optWrapShape4.Tag = "4"
        '
        'optWrapShape3
        '
        optWrapShape3.Enabled = False
        optWrapShape3.Location = New System.Drawing.Point(12, 63)
        optWrapShape3.Name = "optWrapShape3"
        optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape3.Properties.Appearance.Options.UseFont = True
        optWrapShape3.Properties.Caption = "Rounded"
        optWrapShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape3.Properties.RadioGroupIndex = 1
        optWrapShape3.Size = New System.Drawing.Size(110, 19)
        optWrapShape3.TabIndex = 2
        optWrapShape3.TabStop = False
        optWrapShape3.Tag = "3"
        '
        'optWrapShape2
        '
        optWrapShape2.Enabled = False
        optWrapShape2.Location = New System.Drawing.Point(11, 38)
        optWrapShape2.Name = "optWrapShape2"
        optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape2.Properties.Appearance.Options.UseFont = True
        optWrapShape2.Properties.Caption = "Diagonal"
        optWrapShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape2.Properties.RadioGroupIndex = 1
        optWrapShape2.Size = New System.Drawing.Size(110, 19)
        optWrapShape2.TabIndex = 1
        optWrapShape2.TabStop = False
        optWrapShape2.Tag = "2"
        '
        'optWrapShape1
        '
        optWrapShape1.EditValue = True
        optWrapShape1.Enabled = False
        optWrapShape1.Location = New System.Drawing.Point(11, 13)
        optWrapShape1.Name = "optWrapShape1"
        optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optWrapShape1.Properties.Appearance.Options.UseFont = True
        optWrapShape1.Properties.Caption = "Straight"
        optWrapShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape1.Properties.RadioGroupIndex = 1
        optWrapShape1.Size = New System.Drawing.Size(110, 19)
        optWrapShape1.TabIndex = 0
        optWrapShape1.Tag = "1"
        '
        'optWrapShape0: the gathered wrap the flared double-breasted dress rule disables; no skirt draft
        'draws it, so it is not shown
        '
        optWrapShape0.Name = "optWrapShape0"
        optWrapShape0.Properties.Caption = "Gathered"
        optWrapShape0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optWrapShape0.Properties.RadioGroupIndex = 1
        optWrapShape0.Tag = "0"
        optWrapShape0.Visible = False
        '
        'GroupControl10
        '
        GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        GroupControl10.Appearance.Options.UseBackColor = True
        GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl10.AppearanceCaption.Options.UseFont = True
        GroupControl10.Controls.Add(XtraScrollableControl11)
        GroupControl10.Location = New System.Drawing.Point(155, 177)
        GroupControl10.Name = "GroupControl10"
        GroupControl10.Size = New System.Drawing.Size(147, 170)
        GroupControl10.TabIndex = 43
        GroupControl10.Text = "Back Darts"
        '
        'XtraScrollableControl11
        '
        XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl11.Appearance.Options.UseBackColor = True
        XtraScrollableControl11.Controls.Add(optBWaistDarts0)
        XtraScrollableControl11.Controls.Add(optBWaistDarts4)
        XtraScrollableControl11.Controls.Add(optBWaistDarts3)
        XtraScrollableControl11.Controls.Add(optBWaistDarts2)
        XtraScrollableControl11.Controls.Add(optBWaistDarts1)
        XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl11.Name = "XtraScrollableControl11"
        XtraScrollableControl11.Size = New System.Drawing.Size(143, 146)
        XtraScrollableControl11.TabIndex = 0
        '
        'optBWaistDarts0
        '
        optBWaistDarts0.Location = New System.Drawing.Point(10, 9)
        optBWaistDarts0.Name = "optBWaistDarts0"
        optBWaistDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistDarts0.Properties.Appearance.Options.UseFont = True
        optBWaistDarts0.Properties.Caption = "0 Darts"
        optBWaistDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistDarts0.Properties.RadioGroupIndex = 1
        optBWaistDarts0.Size = New System.Drawing.Size(78, 19)
        optBWaistDarts0.TabIndex = 3
        optBWaistDarts0.TabStop = False
        optBWaistDarts0.Tag = "0"
        '
        'optBWaistDarts4
        '
        optBWaistDarts4.Location = New System.Drawing.Point(10, 109)
        optBWaistDarts4.Name = "optBWaistDarts4"
        optBWaistDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistDarts4.Properties.Appearance.Options.UseFont = True
        optBWaistDarts4.Properties.Caption = "4 Darts"
        optBWaistDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistDarts4.Properties.RadioGroupIndex = 1
        optBWaistDarts4.Size = New System.Drawing.Size(78, 19)
        optBWaistDarts4.TabIndex = 2
        optBWaistDarts4.TabStop = False
        optBWaistDarts4.Tag = "4"
        '
        'optBWaistDarts3
        '
        optBWaistDarts3.Location = New System.Drawing.Point(10, 84)
        optBWaistDarts3.Name = "optBWaistDarts3"
        optBWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistDarts3.Properties.Appearance.Options.UseFont = True
        optBWaistDarts3.Properties.Caption = "3 Darts"
        optBWaistDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistDarts3.Properties.RadioGroupIndex = 1
        optBWaistDarts3.Size = New System.Drawing.Size(78, 19)
        optBWaistDarts3.TabIndex = 2
        optBWaistDarts3.TabStop = False
        optBWaistDarts3.Tag = "3"
        '
        'optBWaistDarts2
        '
        optBWaistDarts2.Location = New System.Drawing.Point(10, 59)
        optBWaistDarts2.Name = "optBWaistDarts2"
        optBWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistDarts2.Properties.Appearance.Options.UseFont = True
        optBWaistDarts2.Properties.Caption = "2 Darts"
        optBWaistDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistDarts2.Properties.RadioGroupIndex = 1
        optBWaistDarts2.Size = New System.Drawing.Size(78, 19)
        optBWaistDarts2.TabIndex = 1
        optBWaistDarts2.TabStop = False
        optBWaistDarts2.Tag = "2"
        '
        'optBWaistDarts1
        '
        optBWaistDarts1.EditValue = True
        optBWaistDarts1.Location = New System.Drawing.Point(10, 34)
        optBWaistDarts1.Name = "optBWaistDarts1"
        optBWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBWaistDarts1.Properties.Appearance.Options.UseFont = True
        optBWaistDarts1.Properties.Caption = "1 Dart"
        optBWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBWaistDarts1.Properties.RadioGroupIndex = 1
        optBWaistDarts1.Size = New System.Drawing.Size(78, 19)
        optBWaistDarts1.TabIndex = 0
        optBWaistDarts1.Tag = "1"
        '
        'GroupControl15
        '
        GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        GroupControl15.Appearance.Options.UseBackColor = True
        GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl15.AppearanceCaption.Options.UseFont = True
        GroupControl15.Controls.Add(XtraScrollableControl56)
        GroupControl15.Location = New System.Drawing.Point(155, 10)
        GroupControl15.Name = "GroupControl15"
        GroupControl15.Size = New System.Drawing.Size(147, 158)
        GroupControl15.TabIndex = 42
        GroupControl15.Text = "Front Darts"
        '
        'XtraScrollableControl56
        '
        XtraScrollableControl56.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl56.Appearance.Options.UseBackColor = True
        XtraScrollableControl56.Controls.Add(optFWaistDarts0)
        XtraScrollableControl56.Controls.Add(optFWaistDarts4)
        XtraScrollableControl56.Controls.Add(optFWaistDarts3)
        XtraScrollableControl56.Controls.Add(optFWaistDarts2)
        XtraScrollableControl56.Controls.Add(optFWaistDarts1)
        XtraScrollableControl56.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl56.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl56.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl56.Name = "XtraScrollableControl56"
        XtraScrollableControl56.Size = New System.Drawing.Size(143, 134)
        XtraScrollableControl56.TabIndex = 0
        '
        'optFWaistDarts0
        '
        optFWaistDarts0.Location = New System.Drawing.Point(10, 6)
        optFWaistDarts0.Name = "optFWaistDarts0"
        optFWaistDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistDarts0.Properties.Appearance.Options.UseFont = True
        optFWaistDarts0.Properties.Caption = "0 Darts"
        optFWaistDarts0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistDarts0.Properties.RadioGroupIndex = 1
        optFWaistDarts0.Size = New System.Drawing.Size(78, 19)
        optFWaistDarts0.TabIndex = 4
        optFWaistDarts0.TabStop = False
        optFWaistDarts0.Tag = "0"
        '
        'optFWaistDarts4
        '
        optFWaistDarts4.Location = New System.Drawing.Point(11, 106)
        optFWaistDarts4.Name = "optFWaistDarts4"
        optFWaistDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistDarts4.Properties.Appearance.Options.UseFont = True
        optFWaistDarts4.Properties.Caption = "4 Darts"
        optFWaistDarts4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistDarts4.Properties.RadioGroupIndex = 1
        optFWaistDarts4.Size = New System.Drawing.Size(78, 19)
        optFWaistDarts4.TabIndex = 2
        optFWaistDarts4.TabStop = False
        optFWaistDarts4.Tag = "4"
        '
        'optFWaistDarts3
        '
        optFWaistDarts3.Location = New System.Drawing.Point(10, 81)
        optFWaistDarts3.Name = "optFWaistDarts3"
        optFWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistDarts3.Properties.Appearance.Options.UseFont = True
        optFWaistDarts3.Properties.Caption = "3 Darts"
        optFWaistDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistDarts3.Properties.RadioGroupIndex = 1
        optFWaistDarts3.Size = New System.Drawing.Size(78, 19)
        optFWaistDarts3.TabIndex = 2
        optFWaistDarts3.TabStop = False
        optFWaistDarts3.Tag = "3"
        '
        'optFWaistDarts2
        '
        optFWaistDarts2.Location = New System.Drawing.Point(11, 56)
        optFWaistDarts2.Name = "optFWaistDarts2"
        optFWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistDarts2.Properties.Appearance.Options.UseFont = True
        optFWaistDarts2.Properties.Caption = "2 Darts"
        optFWaistDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistDarts2.Properties.RadioGroupIndex = 1
        optFWaistDarts2.Size = New System.Drawing.Size(78, 19)
        optFWaistDarts2.TabIndex = 1
        optFWaistDarts2.TabStop = False
        optFWaistDarts2.Tag = "2"
        '
        'optFWaistDarts1
        '
        optFWaistDarts1.EditValue = True
        optFWaistDarts1.Location = New System.Drawing.Point(11, 31)
        optFWaistDarts1.Name = "optFWaistDarts1"
        optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        optFWaistDarts1.Properties.Caption = "1 Dart"
        optFWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFWaistDarts1.Properties.RadioGroupIndex = 1
        optFWaistDarts1.Size = New System.Drawing.Size(78, 19)
        optFWaistDarts1.TabIndex = 0
        optFWaistDarts1.Tag = "1"
        '
        'GroupControl6
        '
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(XtraScrollableControl48)
        GroupControl6.Location = New System.Drawing.Point(155, 481)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(147, 84)
        GroupControl6.TabIndex = 37
        GroupControl6.Text = "Inset Panel"
        '
        'XtraScrollableControl48
        '
        XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl48.Appearance.Options.UseBackColor = True
        XtraScrollableControl48.Controls.Add(optInsetPleats2)
        XtraScrollableControl48.Controls.Add(optInsetPleats1)
        XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl48.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl48.Name = "XtraScrollableControl48"
        XtraScrollableControl48.Size = New System.Drawing.Size(143, 60)
        XtraScrollableControl48.TabIndex = 0
        '
        'optInsetPleats2
        '
        optInsetPleats2.Enabled = False
        optInsetPleats2.Location = New System.Drawing.Point(12, 34)
        optInsetPleats2.Name = "optInsetPleats2"
        optInsetPleats2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optInsetPleats2.Properties.Appearance.Options.UseFont = True
        optInsetPleats2.Properties.Caption = "Back Panel"
        optInsetPleats2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optInsetPleats2.Properties.RadioGroupIndex = 1
        optInsetPleats2.Size = New System.Drawing.Size(105, 19)
        optInsetPleats2.TabIndex = 2
        optInsetPleats2.TabStop = False
        optInsetPleats2.Tag = "2"
        '
        'optInsetPleats1
        '
        optInsetPleats1.EditValue = True
        optInsetPleats1.Enabled = False
        optInsetPleats1.Location = New System.Drawing.Point(12, 8)
        optInsetPleats1.Name = "optInsetPleats1"
        optInsetPleats1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optInsetPleats1.Properties.Appearance.Options.UseFont = True
        optInsetPleats1.Properties.Caption = "Side Panel"
        optInsetPleats1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optInsetPleats1.Properties.RadioGroupIndex = 1
        optInsetPleats1.Size = New System.Drawing.Size(105, 19)
        optInsetPleats1.TabIndex = 1
        optInsetPleats1.Tag = "1"
        '
        'GroupControl5
        '
        GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        GroupControl5.Appearance.Options.UseBackColor = True
        GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl5.AppearanceCaption.Options.UseFont = True
        GroupControl5.Controls.Add(XtraScrollableControl49)
        GroupControl5.Location = New System.Drawing.Point(313, 95)
        GroupControl5.Name = "GroupControl5"
        GroupControl5.Size = New System.Drawing.Size(133, 115)
        GroupControl5.TabIndex = 36
        GroupControl5.Text = "Num Tiers"
        '
        'XtraScrollableControl49
        '
        XtraScrollableControl49.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl49.Appearance.Options.UseBackColor = True
        XtraScrollableControl49.Controls.Add(optTiers3)
        XtraScrollableControl49.Controls.Add(optTiers2)
        XtraScrollableControl49.Controls.Add(optTiers1)
        XtraScrollableControl49.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl49.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl49.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl49.Name = "XtraScrollableControl49"
        XtraScrollableControl49.Size = New System.Drawing.Size(129, 91)
        XtraScrollableControl49.TabIndex = 0
        '
        'optTiers3
        '
        optTiers3.Enabled = False
        optTiers3.Location = New System.Drawing.Point(8, 57)
        optTiers3.Name = "optTiers3"
        optTiers3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTiers3.Properties.Appearance.Options.UseFont = True
        optTiers3.Properties.Caption = "5 Tiers"
        optTiers3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTiers3.Properties.RadioGroupIndex = 1
        optTiers3.Size = New System.Drawing.Size(105, 19)
        optTiers3.TabIndex = 6
        optTiers3.TabStop = False
        optTiers3.Tag = "3"
        '
        'optTiers2
        '
        optTiers2.Enabled = False
        optTiers2.Location = New System.Drawing.Point(8, 32)
        optTiers2.Name = "optTiers2"
        optTiers2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTiers2.Properties.Appearance.Options.UseFont = True
        optTiers2.Properties.Caption = "4 Tiers"
        optTiers2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTiers2.Properties.RadioGroupIndex = 1
        optTiers2.Size = New System.Drawing.Size(105, 19)
        optTiers2.TabIndex = 2
        optTiers2.TabStop = False
        optTiers2.Tag = "2"
        '
        'optTiers1
        '
        optTiers1.EditValue = True
        optTiers1.Enabled = False
        optTiers1.Location = New System.Drawing.Point(8, 7)
        optTiers1.Name = "optTiers1"
        optTiers1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optTiers1.Properties.Appearance.Options.UseFont = True
        optTiers1.Properties.Caption = "3 Tiers"
        optTiers1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optTiers1.Properties.RadioGroupIndex = 1
        optTiers1.Size = New System.Drawing.Size(105, 19)
        optTiers1.TabIndex = 1
        optTiers1.Tag = "1"
        '
        'GroupControl4
        '
        GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        GroupControl4.Appearance.Options.UseBackColor = True
        GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl4.AppearanceCaption.Options.UseFont = True
        GroupControl4.Controls.Add(XtraScrollableControl50)
        GroupControl4.Location = New System.Drawing.Point(313, 9)
        GroupControl4.Name = "GroupControl4"
        GroupControl4.Size = New System.Drawing.Size(134, 77)
        GroupControl4.TabIndex = 35
        GroupControl4.Text = "Num Gores"
        '
        'XtraScrollableControl50
        '
        XtraScrollableControl50.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl50.Appearance.Options.UseBackColor = True
        XtraScrollableControl50.Controls.Add(optGores2)
        XtraScrollableControl50.Controls.Add(optGores1)
        XtraScrollableControl50.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl50.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl50.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl50.Name = "XtraScrollableControl50"
        XtraScrollableControl50.Size = New System.Drawing.Size(130, 53)
        XtraScrollableControl50.TabIndex = 0
        '
        'optGores2
        '
        optGores2.Enabled = False
        optGores2.Location = New System.Drawing.Point(8, 29)
        optGores2.Name = "optGores2"
        optGores2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGores2.Properties.Appearance.Options.UseFont = True
        optGores2.Properties.Caption = "10 Gore"
        optGores2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores2.Properties.RadioGroupIndex = 1
        optGores2.Size = New System.Drawing.Size(105, 19)
        optGores2.TabIndex = 2
        optGores2.TabStop = False
        optGores2.Tag = "2"
        '
        'optGores1
        '
        optGores1.EditValue = True
        optGores1.Enabled = False
        optGores1.Location = New System.Drawing.Point(8, 4)
        optGores1.Name = "optGores1"
        optGores1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optGores1.Properties.Appearance.Options.UseFont = True
        optGores1.Properties.Caption = "8 Gore"
        optGores1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optGores1.Properties.RadioGroupIndex = 1
        optGores1.Size = New System.Drawing.Size(105, 19)
        optGores1.TabIndex = 1
        optGores1.Tag = "1"
        '
        'GroupControl12
        '
        GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        GroupControl12.Appearance.Options.UseBackColor = True
        GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl12.AppearanceCaption.Options.UseFont = True
        GroupControl12.Controls.Add(XtraScrollableControl59)
        GroupControl12.Location = New System.Drawing.Point(12, 558)
        GroupControl12.Name = "GroupControl12"
        GroupControl12.Size = New System.Drawing.Size(134, 172)
        GroupControl12.TabIndex = 34
        GroupControl12.Text = "Skirt Length"
        '
        'XtraScrollableControl59
        '
        XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl59.Appearance.Options.UseBackColor = True
        XtraScrollableControl59.Controls.Add(optSkirtLength5)
        XtraScrollableControl59.Controls.Add(optSkirtLength4)
        XtraScrollableControl59.Controls.Add(optSkirtLength3)
        XtraScrollableControl59.Controls.Add(optSkirtLength2)
        XtraScrollableControl59.Controls.Add(optSkirtLength1)
        XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl59.Name = "XtraScrollableControl59"
        XtraScrollableControl59.Size = New System.Drawing.Size(130, 148)
        XtraScrollableControl59.TabIndex = 0
        '
        'optSkirtLength5
        '
        optSkirtLength5.Location = New System.Drawing.Point(7, 105)
        optSkirtLength5.Name = "optSkirtLength5"
        optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtLength5.Properties.Appearance.Options.UseFont = True
        optSkirtLength5.Properties.Caption = "Floor"
        optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtLength5.Properties.RadioGroupIndex = 1
        optSkirtLength5.Size = New System.Drawing.Size(105, 19)
        optSkirtLength5.TabIndex = 4
        optSkirtLength5.TabStop = False
        optSkirtLength5.Tag = "5"
        '
        'optSkirtLength4
        '
        optSkirtLength4.Location = New System.Drawing.Point(7, 80)
        optSkirtLength4.Name = "optSkirtLength4"
        optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtLength4.Properties.Appearance.Options.UseFont = True
        optSkirtLength4.Properties.Caption = "Maxi"
        optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtLength4.Properties.RadioGroupIndex = 1
        optSkirtLength4.Size = New System.Drawing.Size(105, 19)
        optSkirtLength4.TabIndex = 3
        optSkirtLength4.TabStop = False
        optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        optSkirtLength3.Location = New System.Drawing.Point(7, 55)
        optSkirtLength3.Name = "optSkirtLength3"
        optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtLength3.Properties.Appearance.Options.UseFont = True
        optSkirtLength3.Properties.Caption = "Midi"
        optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtLength3.Properties.RadioGroupIndex = 1
        optSkirtLength3.Size = New System.Drawing.Size(105, 19)
        optSkirtLength3.TabIndex = 2
        optSkirtLength3.TabStop = False
        optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        optSkirtLength2.Location = New System.Drawing.Point(7, 30)
        optSkirtLength2.Name = "optSkirtLength2"
        optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtLength2.Properties.Appearance.Options.UseFont = True
        optSkirtLength2.Properties.Caption = "Knee"
        optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtLength2.Properties.RadioGroupIndex = 1
        optSkirtLength2.Size = New System.Drawing.Size(105, 19)
        optSkirtLength2.TabIndex = 1
        optSkirtLength2.TabStop = False
        optSkirtLength2.Tag = "2"
        '
        'optSkirtLength1
        '
        optSkirtLength1.EditValue = True
        optSkirtLength1.Location = New System.Drawing.Point(7, 5)
        optSkirtLength1.Name = "optSkirtLength1"
        optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtLength1.Properties.Appearance.Options.UseFont = True
        optSkirtLength1.Properties.Caption = "Mini"
        optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtLength1.Properties.RadioGroupIndex = 1
        optSkirtLength1.Size = New System.Drawing.Size(105, 19)
        optSkirtLength1.TabIndex = 0
        optSkirtLength1.Tag = "1"
        '
        'GroupControl2
        '
        GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        GroupControl2.Appearance.Options.UseBackColor = True
        GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl2.AppearanceCaption.Options.UseFont = True
        GroupControl2.Controls.Add(XtraScrollableControl51)
        GroupControl2.Location = New System.Drawing.Point(313, 220)
        GroupControl2.Name = "GroupControl2"
        GroupControl2.Size = New System.Drawing.Size(134, 212)
        GroupControl2.TabIndex = 33
        GroupControl2.Text = "Yoke Skirt"
        '
        'XtraScrollableControl51
        '
        XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl51.Appearance.Options.UseBackColor = True
        XtraScrollableControl51.Controls.Add(optSkirtYoke7)
        XtraScrollableControl51.Controls.Add(optSkirtYoke6)
        XtraScrollableControl51.Controls.Add(optSkirtYoke5)
        XtraScrollableControl51.Controls.Add(optSkirtYoke4)
        XtraScrollableControl51.Controls.Add(optSkirtYoke3)
        XtraScrollableControl51.Controls.Add(optSkirtYoke2)
        XtraScrollableControl51.Controls.Add(optSkirtYoke1)
        XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl51.Name = "XtraScrollableControl51"
        XtraScrollableControl51.Size = New System.Drawing.Size(130, 188)
        XtraScrollableControl51.TabIndex = 0
        '
        'optSkirtYoke7
        '
        optSkirtYoke7.Enabled = False
        optSkirtYoke7.Location = New System.Drawing.Point(7, 157)
        optSkirtYoke7.Name = "optSkirtYoke7"
        optSkirtYoke7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke7.Properties.Appearance.Options.UseFont = True
        optSkirtYoke7.Properties.Caption = "Circle"
        optSkirtYoke7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke7.Properties.RadioGroupIndex = 1
        optSkirtYoke7.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke7.TabIndex = 9
        optSkirtYoke7.TabStop = False
        optSkirtYoke7.Tag = "7"
        '
        'optSkirtYoke6
        '
        optSkirtYoke6.Enabled = False
        optSkirtYoke6.Location = New System.Drawing.Point(8, 132)
        optSkirtYoke6.Name = "optSkirtYoke6"
        optSkirtYoke6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke6.Properties.Appearance.Options.UseFont = True
        optSkirtYoke6.Properties.Caption = "Draped"
        optSkirtYoke6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke6.Properties.RadioGroupIndex = 1
        optSkirtYoke6.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke6.TabIndex = 9
        optSkirtYoke6.TabStop = False
        optSkirtYoke6.Tag = "6"
        '
        'optSkirtYoke5
        '
        optSkirtYoke5.Enabled = False
        optSkirtYoke5.Location = New System.Drawing.Point(8, 107)
        optSkirtYoke5.Name = "optSkirtYoke5"
        optSkirtYoke5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke5.Properties.Appearance.Options.UseFont = True
        optSkirtYoke5.Properties.Caption = "Handkerchief"
        optSkirtYoke5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke5.Properties.RadioGroupIndex = 1
        optSkirtYoke5.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke5.TabIndex = 8
        optSkirtYoke5.TabStop = False
        optSkirtYoke5.Tag = "5"
        '
        'optSkirtYoke4
        '
        optSkirtYoke4.Enabled = False
        optSkirtYoke4.Location = New System.Drawing.Point(8, 82)
        optSkirtYoke4.Name = "optSkirtYoke4"
        optSkirtYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke4.Properties.Appearance.Options.UseFont = True
        optSkirtYoke4.Properties.Caption = "Pleated"
        optSkirtYoke4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke4.Properties.RadioGroupIndex = 1
        optSkirtYoke4.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke4.TabIndex = 7
        optSkirtYoke4.TabStop = False
        optSkirtYoke4.Tag = "4"
        '
        'optSkirtYoke3
        '
        optSkirtYoke3.Enabled = False
        optSkirtYoke3.Location = New System.Drawing.Point(8, 57)
        optSkirtYoke3.Name = "optSkirtYoke3"
        optSkirtYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke3.Properties.Appearance.Options.UseFont = True
        optSkirtYoke3.Properties.Caption = "Gored"
        optSkirtYoke3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke3.Properties.RadioGroupIndex = 1
        optSkirtYoke3.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke3.TabIndex = 6
        optSkirtYoke3.TabStop = False
        optSkirtYoke3.Tag = "3"
        '
        'optSkirtYoke2
        '
        optSkirtYoke2.Enabled = False
        optSkirtYoke2.Location = New System.Drawing.Point(8, 32)
        optSkirtYoke2.Name = "optSkirtYoke2"
        optSkirtYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optSkirtYoke2.Properties.Appearance.Options.UseFont = True
        optSkirtYoke2.Properties.Caption = "Gathered"
        optSkirtYoke2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optSkirtYoke2.Properties.RadioGroupIndex = 1
        optSkirtYoke2.Size = New System.Drawing.Size(105, 19)
        optSkirtYoke2.TabIndex = 2
        optSkirtYoke2.TabStop = False
        optSkirtYoke2.Tag = "2"
    End Sub
End Class
