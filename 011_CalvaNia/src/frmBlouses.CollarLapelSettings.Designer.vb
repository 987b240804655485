Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.optCollar41.TabStop = False
        Me.optCollar41.Tag = "41"
        '
        'optCollar17
        '
        Me.optCollar17.Location = New System.Drawing.Point(139, 165)
        Me.optCollar17.Name = "optCollar17"
        Me.optCollar17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar17.Properties.Appearance.Options.UseFont = True
        Me.optCollar17.Properties.Caption = "Loose Hood"
        Me.optCollar17.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar17.Properties.RadioGroupIndex = 1
        Me.optCollar17.Size = New System.Drawing.Size(105, 19)
        Me.optCollar17.TabIndex = 13
        Me.optCollar17.TabStop = False
        Me.optCollar17.Tag = "17"
        '
        'optCollar16
        '
        Me.optCollar16.Location = New System.Drawing.Point(139, 140)
        Me.optCollar16.Name = "optCollar16"
        Me.optCollar16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar16.Properties.Appearance.Options.UseFont = True
        Me.optCollar16.Properties.Caption = "Fitted Hood"
        Me.optCollar16.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar16.Properties.RadioGroupIndex = 1
        Me.optCollar16.Size = New System.Drawing.Size(105, 19)
        Me.optCollar16.TabIndex = 12
        Me.optCollar16.TabStop = False
        Me.optCollar16.Tag = "16"
        '
        'optCollar15
        '
        Me.optCollar15.Location = New System.Drawing.Point(139, 115)
        Me.optCollar15.Name = "optCollar15"
        Me.optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar15.Properties.Appearance.Options.UseFont = True
        Me.optCollar15.Properties.Caption = "Square"
        Me.optCollar15.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar15.Properties.RadioGroupIndex = 1
        Me.optCollar15.Size = New System.Drawing.Size(105, 19)
        Me.optCollar15.TabIndex = 11
        Me.optCollar15.TabStop = False
        Me.optCollar15.Tag = "15"
        '
        'optCollar42
        '
        Me.optCollar42.Location = New System.Drawing.Point(8, 541)
        Me.optCollar42.Name = "optCollar42"
        Me.optCollar42.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar42.Properties.Appearance.Options.UseFont = True
        Me.optCollar42.Properties.Caption = "Henley"
        Me.optCollar42.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar42.Properties.RadioGroupIndex = 1
        Me.optCollar42.Size = New System.Drawing.Size(105, 19)
        Me.optCollar42.TabIndex = 10
        Me.optCollar42.TabStop = False
        Me.optCollar42.Tag = "42"
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(8, 416)
        Me.optCollar11.Name = "optCollar11"
        Me.optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar11.Properties.Appearance.Options.UseFont = True
        Me.optCollar11.Properties.Caption = "Tab"
        Me.optCollar11.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar11.Properties.RadioGroupIndex = 1
        Me.optCollar11.Size = New System.Drawing.Size(105, 19)
        Me.optCollar11.TabIndex = 10
        Me.optCollar11.TabStop = False
        Me.optCollar11.Tag = "11"
        '
        'optCollar10
        '
        Me.optCollar10.Location = New System.Drawing.Point(8, 466)
        Me.optCollar10.Name = "optCollar10"
        Me.optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar10.Properties.Appearance.Options.UseFont = True
        Me.optCollar10.Properties.Caption = "Bow Tie"
        Me.optCollar10.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar10.Properties.RadioGroupIndex = 1
        Me.optCollar10.Size = New System.Drawing.Size(105, 19)
        Me.optCollar10.TabIndex = 9
        Me.optCollar10.TabStop = False
        Me.optCollar10.Tag = "10"
        '
        'optCollar6
        '
        Me.optCollar6.Location = New System.Drawing.Point(10, 165)
        Me.optCollar6.Name = "optCollar6"
        Me.optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar6.Properties.Appearance.Options.UseFont = True
        Me.optCollar6.Properties.Caption = "Nehru"
        Me.optCollar6.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar6.Properties.RadioGroupIndex = 1
        Me.optCollar6.Size = New System.Drawing.Size(105, 19)
        Me.optCollar6.TabIndex = 8
        Me.optCollar6.TabStop = False
        Me.optCollar6.Tag = "6"
        '
        'optCollar5
        '
        Me.optCollar5.Location = New System.Drawing.Point(8, 140)
        Me.optCollar5.Name = "optCollar5"
        Me.optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar5.Properties.Appearance.Options.UseFont = True
        Me.optCollar5.Properties.Caption = "Band"
        Me.optCollar5.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar5.Properties.RadioGroupIndex = 1
        Me.optCollar5.Size = New System.Drawing.Size(105, 19)
        Me.optCollar5.TabIndex = 7
        Me.optCollar5.TabStop = False
        Me.optCollar5.Tag = "5"
        '
        'optCollar4
        '
        Me.optCollar4.Location = New System.Drawing.Point(8, 115)
        Me.optCollar4.Name = "optCollar4"
        Me.optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar4.Properties.Appearance.Options.UseFont = True
        Me.optCollar4.Properties.Caption = "Mandarin"
        Me.optCollar4.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar4.Properties.RadioGroupIndex = 1
        Me.optCollar4.Size = New System.Drawing.Size(105, 19)
        Me.optCollar4.TabIndex = 6
        Me.optCollar4.TabStop = False
        Me.optCollar4.Tag = "4"
        '
        'optCollar9
        '
        Me.optCollar9.Location = New System.Drawing.Point(8, 340)
        Me.optCollar9.Name = "optCollar9"
        Me.optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar9.Properties.Appearance.Options.UseFont = True
        Me.optCollar9.Properties.Caption = "Turtleneck"
        Me.optCollar9.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar9.Properties.RadioGroupIndex = 1
        Me.optCollar9.Size = New System.Drawing.Size(105, 19)
        Me.optCollar9.TabIndex = 5
        Me.optCollar9.TabStop = False
        Me.optCollar9.Tag = "9"
        '
        'optCollar8
        '
        Me.optCollar8.Location = New System.Drawing.Point(8, 315)
        Me.optCollar8.Name = "optCollar8"
        Me.optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar8.Properties.Appearance.Options.UseFont = True
        Me.optCollar8.Properties.Caption = "Knit Band"
        Me.optCollar8.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar8.Properties.RadioGroupIndex = 1
        Me.optCollar8.Size = New System.Drawing.Size(105, 19)
        Me.optCollar8.TabIndex = 4
        Me.optCollar8.TabStop = False
        Me.optCollar8.Tag = "8"
        '
        'optCollar7
        '
        Me.optCollar7.Location = New System.Drawing.Point(8, 190)
        Me.optCollar7.Name = "optCollar7"
        Me.optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar7.Properties.Appearance.Options.UseFont = True
        Me.optCollar7.Properties.Caption = "Wing Tip"
        Me.optCollar7.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar7.Properties.RadioGroupIndex = 1
        Me.optCollar7.Size = New System.Drawing.Size(105, 19)
        Me.optCollar7.TabIndex = 3
        Me.optCollar7.TabStop = False
        Me.optCollar7.Tag = "7"
        '
        'optCollar3
        '
        Me.optCollar3.Location = New System.Drawing.Point(8, 90)
        Me.optCollar3.Name = "optCollar3"
        Me.optCollar3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar3.Properties.Appearance.Options.UseFont = True
        Me.optCollar3.Properties.Caption = "Dress Shirt"
        Me.optCollar3.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar3.Properties.RadioGroupIndex = 1
        Me.optCollar3.Size = New System.Drawing.Size(105, 19)
        Me.optCollar3.TabIndex = 2
        Me.optCollar3.TabStop = False
        Me.optCollar3.Tag = "3"
        '
        'optCollar2
        '
        Me.optCollar2.Location = New System.Drawing.Point(8, 65)
        Me.optCollar2.Name = "optCollar2"
        Me.optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar2.Properties.Appearance.Options.UseFont = True
        Me.optCollar2.Properties.Caption = "Shirt"
        Me.optCollar2.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar2.Properties.RadioGroupIndex = 1
        Me.optCollar2.Size = New System.Drawing.Size(105, 19)
        Me.optCollar2.TabIndex = 1
        Me.optCollar2.TabStop = False
        Me.optCollar2.Tag = "2"
        '
        'optCollar1
        '
        Me.optCollar1.Location = New System.Drawing.Point(8, 40)
        Me.optCollar1.Name = "optCollar1"
        Me.optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar1.Properties.Appearance.Options.UseFont = True
        Me.optCollar1.Properties.Caption = "Convertible"
        Me.optCollar1.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollar1.Properties.RadioGroupIndex = 1
        Me.optCollar1.Size = New System.Drawing.Size(105, 19)
        Me.optCollar1.TabIndex = 0
        Me.optCollar1.TabStop = False
        Me.optCollar1.Tag = "1"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl7.Location = New System.Drawing.Point(420, 503)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(105, 118)
        Me.GroupControl7.TabIndex = 40
        Me.GroupControl7.Tag = "1"
        Me.GroupControl7.Text = "Lapel Style"
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel3)
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel2)
        Me.XtraScrollableControl53.Controls.Add(Me.optLapel1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(101, 94)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optLapel3
        '
        Me.optLapel3.Enabled = False
        Me.optLapel3.Location = New System.Drawing.Point(8, 62)
        Me.optLapel3.Name = "optLapel3"
        Me.optLapel3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel3.Properties.Appearance.Options.UseFont = True
        Me.optLapel3.Properties.Caption = "Squared"
        Me.optLapel3.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel3.Properties.RadioGroupIndex = 1
        Me.optLapel3.Size = New System.Drawing.Size(85, 19)
        Me.optLapel3.TabIndex = 1
        Me.optLapel3.TabStop = False
        Me.optLapel3.Tag = "3"
        '
        'optLapel2
        '
        Me.optLapel2.Enabled = False
        Me.optLapel2.Location = New System.Drawing.Point(7, 37)
        Me.optLapel2.Name = "optLapel2"
        Me.optLapel2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel2.Properties.Appearance.Options.UseFont = True
        Me.optLapel2.Properties.Caption = "Peaked"
        Me.optLapel2.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel2.Properties.RadioGroupIndex = 1
        Me.optLapel2.Size = New System.Drawing.Size(85, 19)
        Me.optLapel2.TabIndex = 1
        Me.optLapel2.TabStop = False
        Me.optLapel2.Tag = "2"
        '
        'optLapel1
        '
        Me.optLapel1.EditValue = True
        Me.optLapel1.Enabled = False
        Me.optLapel1.Location = New System.Drawing.Point(8, 12)
        Me.optLapel1.Name = "optLapel1"
        Me.optLapel1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel1.Properties.Appearance.Options.UseFont = True
        Me.optLapel1.Properties.Caption = "Traditional"
        Me.optLapel1.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLapel1.Properties.RadioGroupIndex = 1
        Me.optLapel1.Size = New System.Drawing.Size(85, 19)
        Me.optLapel1.TabIndex = 0
        Me.optLapel1.Tag = "1"
        '
        'grpCollarStyle
        '
        Me.grpCollarStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarStyle.Appearance.Options.UseBackColor = True
        Me.grpCollarStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarStyle.AppearanceCaption.Options.UseFont = True
        Me.grpCollarStyle.Controls.Add(Me.XtraScrollableControl31)
        Me.grpCollarStyle.Location = New System.Drawing.Point(274, 10)
        Me.grpCollarStyle.Name = "grpCollarStyle"
        Me.grpCollarStyle.Size = New System.Drawing.Size(131, 109)
        Me.grpCollarStyle.TabIndex = 13
        Me.grpCollarStyle.Text = "Style Line"
        '
        'XtraScrollableControl31
        '
        Me.XtraScrollableControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl31.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl31.Controls.Add(Me.optCollarLine1)
        Me.XtraScrollableControl31.Controls.Add(Me.optCollarLine3)
        Me.XtraScrollableControl31.Controls.Add(Me.optCollarLine2)
        Me.XtraScrollableControl31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl31.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl31.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl31.Name = "XtraScrollableControl31"
        Me.XtraScrollableControl31.Size = New System.Drawing.Size(127, 85)
        Me.XtraScrollableControl31.TabIndex = 0
        '
        'optCollarLine1
        '
        Me.optCollarLine1.EditValue = True
        Me.optCollarLine1.Enabled = False
        Me.optCollarLine1.Location = New System.Drawing.Point(8, 9)
        Me.optCollarLine1.Name = "optCollarLine1"
        Me.optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine1.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine1.Properties.Caption = "Straight"
        Me.optCollarLine1.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine1.Properties.RadioGroupIndex = 1
        Me.optCollarLine1.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine1.TabIndex = 22
        Me.optCollarLine1.Tag = "1"
        '
        'optCollarLine3
        '
        Me.optCollarLine3.Enabled = False
        Me.optCollarLine3.Location = New System.Drawing.Point(8, 59)
        Me.optCollarLine3.Name = "optCollarLine3"
        Me.optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine3.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine3.Properties.Caption = "Scalloped"
        Me.optCollarLine3.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine3.Properties.RadioGroupIndex = 1
        Me.optCollarLine3.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine3.TabIndex = 1
        Me.optCollarLine3.TabStop = False
        Me.optCollarLine3.Tag = "3"
        '
        'optCollarLine2
        '
        Me.optCollarLine2.Enabled = False
        Me.optCollarLine2.Location = New System.Drawing.Point(8, 34)
        Me.optCollarLine2.Name = "optCollarLine2"
        Me.optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollarLine2.Properties.Appearance.Options.UseFont = True
        Me.optCollarLine2.Properties.Caption = "Curved"
        Me.optCollarLine2.Properties.CheckStyle = CType(DevExpress.XtraEditors.Controls.CheckStyles.Standard, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optCollarLine2.Properties.RadioGroupIndex = 1
        Me.optCollarLine2.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine2.TabIndex = 0
        Me.optCollarLine2.TabStop = False
        Me.optCollarLine2.Tag = "2"
        '
        'grpCollarSettings
        '
        Me.grpCollarSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarSettings.Appearance.Options.UseBackColor = True
        Me.grpCollarSettings.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarSettings.AppearanceCaption.Options.UseFont = True
        Me.grpCollarSettings.Controls.Add(Me.XtraScrollableControl30)
        Me.grpCollarSettings.Location = New System.Drawing.Point(420, 10)
        Me.grpCollarSettings.Name = "grpCollarSettings"
        Me.grpCollarSettings.Size = New System.Drawing.Size(219, 482)
        Me.grpCollarSettings.TabIndex = 12
        Me.grpCollarSettings.Text = "Settings"
        '
        'XtraScrollableControl30
        '
        Me.XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl30.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl30.Controls.Add(Me.Label4)
        Me.XtraScrollableControl30.Controls.Add(Me.Label3)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbCollarBandHeight)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPeakDepth)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbCollarBandWidth)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbNotchPoint)
        Me.XtraScrollableControl30.Controls.Add(Me.chkCollarBand)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbLapelAngle)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl101)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl109)
        Me.XtraScrollableControl30.Controls.Add(Me.Label1)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbLapelWidth)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbCollar)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbNotchAngle)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl26)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl24)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbNotchDepth)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl22)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl23)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl17)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbCollarSpread)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbCollarPoints)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl19)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl20)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl21)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbNotchWidth)
        Me.XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl30.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl30.Name = "XtraScrollableControl30"
        Me.XtraScrollableControl30.Size = New System.Drawing.Size(215, 458)
        Me.XtraScrollableControl30.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Width at CB"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 202)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Height at CF:"
        '
        'cmbCollarBandHeight
        '
        Me.cmbCollarBandHeight.Enabled = False
        Me.cmbCollarBandHeight.Location = New System.Drawing.Point(128, 199)
        Me.cmbCollarBandHeight.Name = "cmbCollarBandHeight"
        Me.cmbCollarBandHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarBandHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarBandHeight.TabIndex = 43
        '
        'cmbPeakDepth
        '
        Me.cmbPeakDepth.Location = New System.Drawing.Point(128, 427)
        Me.cmbPeakDepth.Name = "cmbPeakDepth"
        Me.cmbPeakDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPeakDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbPeakDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPeakDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPeakDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPeakDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPeakDepth.TabIndex = 35
        '
        'cmbCollarBandWidth
        '
        Me.cmbCollarBandWidth.Enabled = False
        Me.cmbCollarBandWidth.Location = New System.Drawing.Point(128, 170)
        Me.cmbCollarBandWidth.Name = "cmbCollarBandWidth"
        Me.cmbCollarBandWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarBandWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarBandWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarBandWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarBandWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarBandWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarBandWidth.TabIndex = 31
        '
        'cmbNotchPoint
        '
        Me.cmbNotchPoint.Location = New System.Drawing.Point(128, 325)
        Me.cmbNotchPoint.Name = "cmbNotchPoint"
        Me.cmbNotchPoint.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotchPoint.Properties.Appearance.Options.UseFont = True
        Me.cmbNotchPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNotchPoint.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNotchPoint.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNotchPoint.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchPoint.TabIndex = 34
        '
        'chkCollarBand
        '
        Me.chkCollarBand.Enabled = False
        Me.chkCollarBand.Location = New System.Drawing.Point(16, 137)
        Me.chkCollarBand.Name = "chkCollarBand"
        Me.chkCollarBand.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCollarBand.Properties.Appearance.Options.UseFont = True
        Me.chkCollarBand.Properties.Caption = "Collar Band"
        Me.chkCollarBand.Size = New System.Drawing.Size(91, 19)
        Me.chkCollarBand.TabIndex = 30
        '
        'cmbLapelAngle
        '
        Me.cmbLapelAngle.Location = New System.Drawing.Point(128, 401)
        Me.cmbLapelAngle.Name = "cmbLapelAngle"
        Me.cmbLapelAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLapelAngle.Properties.Appearance.Options.UseFont = True
        Me.cmbLapelAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLapelAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLapelAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLapelAngle.Size = New System.Drawing.Size(63, 20)
        Me.cmbLapelAngle.TabIndex = 33
        '
        'LabelControl101
        '
        Me.LabelControl101.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl101.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl101.Appearance.Options.UseBackColor = True
        Me.LabelControl101.Appearance.Options.UseFont = True
        Me.LabelControl101.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl101.Location = New System.Drawing.Point(38, 126)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl101.TabIndex = 29
        '
        'LabelControl109
        '
        Me.LabelControl109.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl109.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl109.Appearance.Options.UseBackColor = True
        Me.LabelControl109.Appearance.Options.UseFont = True
        Me.LabelControl109.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl109.Location = New System.Drawing.Point(35, 359)
        Me.LabelControl109.Name = "LabelControl109"
        Me.LabelControl109.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl109.TabIndex = 29
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 29)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Collar Width at Center Back:"
        '
        'cmbLapelWidth
        '
        Me.cmbLapelWidth.Location = New System.Drawing.Point(128, 375)
        Me.cmbLapelWidth.Name = "cmbLapelWidth"
        Me.cmbLapelWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLapelWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbLapelWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLapelWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbLapelWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLapelWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbLapelWidth.TabIndex = 32
        '
        'cmbCollar
        '
        Me.cmbCollar.Location = New System.Drawing.Point(128, 89)
        Me.cmbCollar.Name = "cmbCollar"
        Me.cmbCollar.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollar.Properties.Appearance.Options.UseFont = True
        Me.cmbCollar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollar.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollar.TabIndex = 24
        '
        'cmbNotchAngle
        '
        Me.cmbNotchAngle.Location = New System.Drawing.Point(128, 300)
        Me.cmbNotchAngle.Name = "cmbNotchAngle"
        Me.cmbNotchAngle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotchAngle.Properties.Appearance.Options.UseFont = True
        Me.cmbNotchAngle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNotchAngle.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNotchAngle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNotchAngle.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchAngle.TabIndex = 31
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl26.Location = New System.Drawing.Point(35, 69)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl26.TabIndex = 23
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl24.Location = New System.Drawing.Point(35, 232)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(140, 2)
        Me.LabelControl24.TabIndex = 17
        '
        'cmbNotchDepth
        '
        Me.cmbNotchDepth.Location = New System.Drawing.Point(128, 275)
        Me.cmbNotchDepth.Name = "cmbNotchDepth"
        Me.cmbNotchDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotchDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbNotchDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNotchDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbNotchDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNotchDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbNotchDepth.TabIndex = 30
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(21, 430)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl15.TabIndex = 29
        Me.LabelControl15.Text = "Peak Depth:"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl22.TabIndex = 21
        Me.LabelControl22.Text = "Collar Points:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(21, 328)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl16.TabIndex = 28
        Me.LabelControl16.Text = "Collar Point:"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(19, 40)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl23.TabIndex = 20
        Me.LabelControl23.Text = "Collar Spread:"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(21, 404)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl17.TabIndex = 27
        Me.LabelControl17.Text = "Lapel Angle:"
        '
        'cmbCollarSpread
        '
        Me.cmbCollarSpread.Location = New System.Drawing.Point(128, 37)
        Me.cmbCollarSpread.Name = "cmbCollarSpread"
        Me.cmbCollarSpread.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarSpread.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarSpread.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarSpread.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarSpread.TabIndex = 19
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(21, 378)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl18.TabIndex = 26
        Me.LabelControl18.Text = "Lapel Width:"
        '
        'cmbCollarPoints
        '
        Me.cmbCollarPoints.Location = New System.Drawing.Point(128, 11)
        Me.cmbCollarPoints.Name = "cmbCollarPoints"
        Me.cmbCollarPoints.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollarPoints.Properties.Appearance.Options.UseFont = True
        Me.cmbCollarPoints.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCollarPoints.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCollarPoints.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCollarPoints.Size = New System.Drawing.Size(63, 20)
        Me.cmbCollarPoints.TabIndex = 18
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(21, 303)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl19.TabIndex = 25
        Me.LabelControl19.Text = "Notch Angle:"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(20, 278)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl20.TabIndex = 24
        Me.LabelControl20.Text = "Notch Depth:"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(20, 252)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl21.TabIndex = 23
        Me.LabelControl21.Text = "Notch Width:"
        '
        'cmbNotchWidth
        '
        Me.cmbNotchWidth.Location = New System.Drawing.Point(128, 249)
        Me.cmbNotchWidth.Name = "cmbNotchWidth"
        Me.cmbNotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNotchWidth.Properties.Appearance.Options.UseFont = True
    End Sub
End Class
