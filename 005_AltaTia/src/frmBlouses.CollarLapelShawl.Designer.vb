Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        optLapelShape2.Location = New System.Drawing.Point(8, 48)
        optLapelShape2.Name = "optLapelShape2"
        optLapelShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapelShape2.Properties.Appearance.Options.UseFont = True
        optLapelShape2.Properties.Caption = "Clover"
        optLapelShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optLapelShape2.Properties.RadioGroupIndex = 1
        optLapelShape2.Size = New System.Drawing.Size(88, 19)
        optLapelShape2.TabIndex = 1
        optLapelShape2.TabStop = False
        optLapelShape2.Tag = "2"
        optLapelShape1.EditValue = True
        optLapelShape1.Location = New System.Drawing.Point(8, 18)
        optLapelShape1.Name = "optLapelShape1"
        optLapelShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapelShape1.Properties.Appearance.Options.UseFont = True
        optLapelShape1.Properties.Caption = "Straight"
        optLapelShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optLapelShape1.Properties.RadioGroupIndex = 1
        optLapelShape1.Size = New System.Drawing.Size(88, 19)
        optLapelShape1.TabIndex = 0
        optLapelShape1.Tag = "1"
        GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        GroupControl7.Appearance.Options.UseBackColor = True
        GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl7.AppearanceCaption.Options.UseFont = True
        GroupControl7.Controls.Add(Me.XtraScrollableControl53)
        GroupControl7.Location = New System.Drawing.Point(433, 499)
        GroupControl7.Name = "GroupControl7"
        GroupControl7.Size = New System.Drawing.Size(105, 118)
        GroupControl7.TabIndex = 47
        GroupControl7.Tag = "1"
        GroupControl7.Text = "Lapel Style"
        XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl53.Appearance.Options.UseBackColor = True
        XtraScrollableControl53.Controls.Add(Me.optLapel3)
        XtraScrollableControl53.Controls.Add(Me.optLapel2)
        XtraScrollableControl53.Controls.Add(Me.optLapel1)
        XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl53.Name = "XtraScrollableControl53"
        XtraScrollableControl53.Size = New System.Drawing.Size(101, 94)
        XtraScrollableControl53.TabIndex = 0
        optLapel3.Enabled = False
        optLapel3.Location = New System.Drawing.Point(8, 58)
        optLapel3.Name = "optLapel3"
        optLapel3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel3.Properties.Appearance.Options.UseFont = True
        optLapel3.Properties.Caption = "Squared"
        optLapel3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optLapel3.Properties.RadioGroupIndex = 1
        optLapel3.Size = New System.Drawing.Size(85, 19)
        optLapel3.TabIndex = 1
        optLapel3.TabStop = False
        optLapel3.Tag = "3"
        optLapel2.Enabled = False
        optLapel2.Location = New System.Drawing.Point(7, 33)
        optLapel2.Name = "optLapel2"
        optLapel2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel2.Properties.Appearance.Options.UseFont = True
        optLapel2.Properties.Caption = "Peaked"
        optLapel2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optLapel2.Properties.RadioGroupIndex = 1
        optLapel2.Size = New System.Drawing.Size(85, 19)
        optLapel2.TabIndex = 1
        optLapel2.TabStop = False
        optLapel2.Tag = "2"
        optLapel1.EditValue = True
        optLapel1.Enabled = False
        optLapel1.Location = New System.Drawing.Point(8, 8)
        optLapel1.Name = "optLapel1"
        optLapel1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optLapel1.Properties.Appearance.Options.UseFont = True
        optLapel1.Properties.Caption = "Traditional"
        optLapel1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optLapel1.Properties.RadioGroupIndex = 1
        optLapel1.Size = New System.Drawing.Size(85, 19)
        optLapel1.TabIndex = 0
        optLapel1.Tag = "1"
        GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        GroupControl6.Appearance.Options.UseBackColor = True
        GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl6.AppearanceCaption.Options.UseFont = True
        GroupControl6.Controls.Add(Me.XtraScrollableControl4)
        GroupControl6.Location = New System.Drawing.Point(287, 10)
        GroupControl6.Name = "GroupControl6"
        GroupControl6.Size = New System.Drawing.Size(131, 109)
        GroupControl6.TabIndex = 46
        GroupControl6.Text = "Style Line"
        XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl4.Appearance.Options.UseBackColor = True
        XtraScrollableControl4.Controls.Add(Me.optCollarLine1)
        XtraScrollableControl4.Controls.Add(Me.optCollarLine3)
        XtraScrollableControl4.Controls.Add(Me.optCollarLine2)
        XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl4.Name = "XtraScrollableControl4"
        XtraScrollableControl4.Size = New System.Drawing.Size(127, 85)
        XtraScrollableControl4.TabIndex = 0
        optCollarLine1.EditValue = True
        optCollarLine1.Enabled = False
        optCollarLine1.Location = New System.Drawing.Point(8, 9)
        optCollarLine1.Name = "optCollarLine1"
        optCollarLine1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine1.Properties.Appearance.Options.UseFont = True
        optCollarLine1.Properties.Caption = "Straight"
        optCollarLine1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine1.Properties.RadioGroupIndex = 1
        optCollarLine1.Size = New System.Drawing.Size(86, 19)
        optCollarLine1.TabIndex = 22
        optCollarLine1.Tag = "1"
        optCollarLine3.Enabled = False
        optCollarLine3.Location = New System.Drawing.Point(8, 59)
        optCollarLine3.Name = "optCollarLine3"
        optCollarLine3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine3.Properties.Appearance.Options.UseFont = True
        optCollarLine3.Properties.Caption = "Scalloped"
        optCollarLine3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine3.Properties.RadioGroupIndex = 1
        optCollarLine3.Size = New System.Drawing.Size(86, 19)
        optCollarLine3.TabIndex = 1
        optCollarLine3.TabStop = False
        optCollarLine3.Tag = "3"
        optCollarLine2.Enabled = False
        optCollarLine2.Location = New System.Drawing.Point(8, 34)
        optCollarLine2.Name = "optCollarLine2"
        optCollarLine2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollarLine2.Properties.Appearance.Options.UseFont = True
        optCollarLine2.Properties.Caption = "Curved"
        optCollarLine2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollarLine2.Properties.RadioGroupIndex = 1
        optCollarLine2.Size = New System.Drawing.Size(86, 19)
        optCollarLine2.TabIndex = 0
        optCollarLine2.TabStop = False
        optCollarLine2.Tag = "2"
        grpCollarRoll.Appearance.BackColor = System.Drawing.Color.White
        grpCollarRoll.Appearance.Options.UseBackColor = True
        grpCollarRoll.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarRoll.AppearanceCaption.Options.UseFont = True
        grpCollarRoll.Controls.Add(Me.XtraScrollableControl29)
        grpCollarRoll.Location = New System.Drawing.Point(287, 390)
        grpCollarRoll.Name = "grpCollarRoll"
        grpCollarRoll.Size = New System.Drawing.Size(131, 135)
        grpCollarRoll.TabIndex = 45
        grpCollarRoll.Text = "Roll Type"
        XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl29.Appearance.Options.UseBackColor = True
        XtraScrollableControl29.Controls.Add(Me.optRollType4)
        XtraScrollableControl29.Controls.Add(Me.optRollType3)
        XtraScrollableControl29.Controls.Add(Me.optRollType2)
        XtraScrollableControl29.Controls.Add(Me.optRollType1)
        XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl29.Name = "XtraScrollableControl29"
        XtraScrollableControl29.Size = New System.Drawing.Size(127, 111)
        XtraScrollableControl29.TabIndex = 0
        optRollType4.Enabled = False
        optRollType4.Location = New System.Drawing.Point(8, 82)
        optRollType4.Name = "optRollType4"
        optRollType4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType4.Properties.Appearance.Options.UseFont = True
        optRollType4.Properties.Caption = "Flat"
        optRollType4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType4.Properties.RadioGroupIndex = 1
        optRollType4.Size = New System.Drawing.Size(77, 19)
        optRollType4.TabIndex = 6
        optRollType4.TabStop = False
        optRollType4.Tag = "4"
        optRollType3.EditValue = True
        optRollType3.Enabled = False
        optRollType3.Location = New System.Drawing.Point(8, 57)
        optRollType3.Name = "optRollType3"
        optRollType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType3.Properties.Appearance.Options.UseFont = True
        optRollType3.Properties.Caption = "Roll"
        optRollType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType3.Properties.RadioGroupIndex = 1
        optRollType3.Size = New System.Drawing.Size(77, 19)
        optRollType3.TabIndex = 2
        optRollType3.Tag = "3"
        optRollType2.Enabled = False
        optRollType2.Location = New System.Drawing.Point(8, 32)
        optRollType2.Name = "optRollType2"
        optRollType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType2.Properties.Appearance.Options.UseFont = True
        optRollType2.Properties.Caption = "Stand"
        optRollType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType2.Properties.RadioGroupIndex = 1
        optRollType2.Size = New System.Drawing.Size(77, 19)
        optRollType2.TabIndex = 1
        optRollType2.TabStop = False
        optRollType2.Tag = "2"
        optRollType1.Enabled = False
        optRollType1.Location = New System.Drawing.Point(8, 7)
        optRollType1.Name = "optRollType1"
        optRollType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optRollType1.Properties.Appearance.Options.UseFont = True
        optRollType1.Properties.Caption = "Built Up"
        optRollType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optRollType1.Properties.RadioGroupIndex = 1
        optRollType1.Size = New System.Drawing.Size(77, 19)
        optRollType1.TabIndex = 0
        optRollType1.TabStop = False
        optRollType1.Tag = "1"
        grpCollarShawlNotch.Appearance.BackColor = System.Drawing.Color.White
        grpCollarShawlNotch.Appearance.Options.UseBackColor = True
        grpCollarShawlNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarShawlNotch.AppearanceCaption.Options.UseFont = True
        grpCollarShawlNotch.Controls.Add(Me.XtraScrollableControl26)
        grpCollarShawlNotch.Location = New System.Drawing.Point(287, 273)
        grpCollarShawlNotch.Name = "grpCollarShawlNotch"
        grpCollarShawlNotch.Size = New System.Drawing.Size(131, 111)
        grpCollarShawlNotch.TabIndex = 44
        grpCollarShawlNotch.Text = "Shawl Notch"
        XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl26.Appearance.Options.UseBackColor = True
        XtraScrollableControl26.Controls.Add(Me.optShawlNotchType3)
        XtraScrollableControl26.Controls.Add(Me.optShawlNotchType2)
        XtraScrollableControl26.Controls.Add(Me.optShawlNotchType1)
        XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl26.Name = "XtraScrollableControl26"
        XtraScrollableControl26.Size = New System.Drawing.Size(127, 87)
        XtraScrollableControl26.TabIndex = 0
        optShawlNotchType3.Location = New System.Drawing.Point(8, 57)
        optShawlNotchType3.Name = "optShawlNotchType3"
        optShawlNotchType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawlNotchType3.Properties.Appearance.Options.UseFont = True
        optShawlNotchType3.Properties.Caption = "Round"
        optShawlNotchType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawlNotchType3.Properties.RadioGroupIndex = 1
        optShawlNotchType3.Size = New System.Drawing.Size(86, 19)
        optShawlNotchType3.TabIndex = 2
        optShawlNotchType3.TabStop = False
        optShawlNotchType3.Tag = "3"
        optShawlNotchType2.Location = New System.Drawing.Point(8, 32)
        optShawlNotchType2.Name = "optShawlNotchType2"
        optShawlNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawlNotchType2.Properties.Appearance.Options.UseFont = True
        optShawlNotchType2.Properties.Caption = "Square"
        optShawlNotchType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawlNotchType2.Properties.RadioGroupIndex = 1
        optShawlNotchType2.Size = New System.Drawing.Size(86, 19)
        optShawlNotchType2.TabIndex = 1
        optShawlNotchType2.TabStop = False
        optShawlNotchType2.Tag = "2"
        optShawlNotchType1.EditValue = True
        optShawlNotchType1.Location = New System.Drawing.Point(8, 7)
        optShawlNotchType1.Name = "optShawlNotchType1"
        optShawlNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawlNotchType1.Properties.Appearance.Options.UseFont = True
        optShawlNotchType1.Properties.Caption = "V-Notch"
        optShawlNotchType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawlNotchType1.Properties.RadioGroupIndex = 1
        optShawlNotchType1.Size = New System.Drawing.Size(86, 19)
        optShawlNotchType1.TabIndex = 0
        optShawlNotchType1.Tag = "1"
        grpCollarNotch.Appearance.BackColor = System.Drawing.Color.White
        grpCollarNotch.Appearance.Options.UseBackColor = True
        grpCollarNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarNotch.AppearanceCaption.Options.UseFont = True
        grpCollarNotch.Controls.Add(Me.XtraScrollableControl27)
        grpCollarNotch.Location = New System.Drawing.Point(287, 531)
        grpCollarNotch.Name = "grpCollarNotch"
        grpCollarNotch.Size = New System.Drawing.Size(131, 88)
        grpCollarNotch.TabIndex = 43
        grpCollarNotch.Text = "Notch Shape"
        XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl27.Appearance.Options.UseBackColor = True
        XtraScrollableControl27.Controls.Add(Me.optNotchType2)
        XtraScrollableControl27.Controls.Add(Me.optNotchType1)
        XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl27.Name = "XtraScrollableControl27"
        XtraScrollableControl27.Size = New System.Drawing.Size(127, 64)
        XtraScrollableControl27.TabIndex = 0
        optNotchType2.Location = New System.Drawing.Point(8, 30)
        optNotchType2.Name = "optNotchType2"
        optNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optNotchType2.Properties.Appearance.Options.UseFont = True
        optNotchType2.Properties.Caption = "Clover"
        optNotchType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optNotchType2.Properties.RadioGroupIndex = 1
        optNotchType2.Size = New System.Drawing.Size(86, 19)
        optNotchType2.TabIndex = 1
        optNotchType2.TabStop = False
        optNotchType2.Tag = "2"
        optNotchType1.EditValue = True
        optNotchType1.Location = New System.Drawing.Point(8, 5)
        optNotchType1.Name = "optNotchType1"
        optNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optNotchType1.Properties.Appearance.Options.UseFont = True
        optNotchType1.Properties.Caption = "Straight"
        optNotchType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optNotchType1.Properties.RadioGroupIndex = 1
        optNotchType1.Size = New System.Drawing.Size(86, 19)
        optNotchType1.TabIndex = 0
        optNotchType1.Tag = "1"
        grpCollarShawl.Appearance.BackColor = System.Drawing.Color.White
        grpCollarShawl.Appearance.Options.UseBackColor = True
        grpCollarShawl.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollarShawl.AppearanceCaption.Options.UseFont = True
        grpCollarShawl.Controls.Add(Me.XtraScrollableControl28)
        grpCollarShawl.Location = New System.Drawing.Point(287, 126)
        grpCollarShawl.Name = "grpCollarShawl"
        grpCollarShawl.Size = New System.Drawing.Size(131, 141)
        grpCollarShawl.TabIndex = 42
        grpCollarShawl.Text = "Shawl Collar"
        XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl28.Appearance.Options.UseBackColor = True
        XtraScrollableControl28.Controls.Add(Me.optShawl4)
        XtraScrollableControl28.Controls.Add(Me.optShawl3)
        XtraScrollableControl28.Controls.Add(Me.optShawl2)
        XtraScrollableControl28.Controls.Add(Me.optShawl1)
        XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl28.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl28.Name = "XtraScrollableControl28"
        XtraScrollableControl28.Size = New System.Drawing.Size(127, 117)
        XtraScrollableControl28.TabIndex = 0
        optShawl4.Location = New System.Drawing.Point(8, 83)
        optShawl4.Name = "optShawl4"
        optShawl4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawl4.Properties.Appearance.Options.UseFont = True
        optShawl4.Properties.Caption = "Scalloped"
        optShawl4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawl4.Properties.RadioGroupIndex = 1
        optShawl4.Size = New System.Drawing.Size(86, 19)
        optShawl4.TabIndex = 6
        optShawl4.TabStop = False
        optShawl4.Tag = "4"
        optShawl3.Location = New System.Drawing.Point(8, 58)
        optShawl3.Name = "optShawl3"
        optShawl3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawl3.Properties.Appearance.Options.UseFont = True
        optShawl3.Properties.Caption = "Notched"
        optShawl3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawl3.Properties.RadioGroupIndex = 1
        optShawl3.Size = New System.Drawing.Size(86, 19)
        optShawl3.TabIndex = 2
        optShawl3.TabStop = False
        optShawl3.Tag = "3"
        optShawl2.Location = New System.Drawing.Point(8, 33)
        optShawl2.Name = "optShawl2"
        optShawl2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawl2.Properties.Appearance.Options.UseFont = True
        optShawl2.Properties.Caption = "Wing"
        optShawl2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawl2.Properties.RadioGroupIndex = 1
        optShawl2.Size = New System.Drawing.Size(86, 19)
        optShawl2.TabIndex = 1
        optShawl2.TabStop = False
        optShawl2.Tag = "2"
        optShawl1.EditValue = True
        optShawl1.Location = New System.Drawing.Point(8, 8)
        optShawl1.Name = "optShawl1"
        optShawl1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optShawl1.Properties.Appearance.Options.UseFont = True
        optShawl1.Properties.Caption = "Standard"
        optShawl1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optShawl1.Properties.RadioGroupIndex = 1
        optShawl1.Size = New System.Drawing.Size(86, 19)
        optShawl1.TabIndex = 0
        optShawl1.Tag = "1"
        grpCollar.Appearance.BackColor = System.Drawing.Color.White
        grpCollar.Appearance.Options.UseBackColor = True
        grpCollar.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpCollar.AppearanceCaption.Options.UseFont = True
        grpCollar.Controls.Add(Me.XtraScrollableControl13)
        grpCollar.Location = New System.Drawing.Point(16, 10)
        grpCollar.Name = "grpCollar"
        grpCollar.Size = New System.Drawing.Size(260, 567)
        grpCollar.TabIndex = 39
        grpCollar.Text = "Collar Style"
        XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl13.Appearance.Options.UseBackColor = True
        XtraScrollableControl13.Controls.Add(Me.LabelControl102)
        XtraScrollableControl13.Controls.Add(Me.optCollar25)
        XtraScrollableControl13.Controls.Add(Me.optCollar31)
        XtraScrollableControl13.Controls.Add(Me.optCollar24)
        XtraScrollableControl13.Controls.Add(Me.optCollar38)
        XtraScrollableControl13.Controls.Add(Me.optCollar37)
        XtraScrollableControl13.Controls.Add(Me.optCollar23)
        XtraScrollableControl13.Controls.Add(Me.optCollar27)
        XtraScrollableControl13.Controls.Add(Me.optCollar28)
        XtraScrollableControl13.Controls.Add(Me.optCollar40)
        XtraScrollableControl13.Controls.Add(Me.optCollar26)
        XtraScrollableControl13.Controls.Add(Me.optCollar3)
        XtraScrollableControl13.Controls.Add(Me.optCollar22)
        XtraScrollableControl13.Controls.Add(Me.optCollar21)
        XtraScrollableControl13.Controls.Add(Me.optCollar20)
        XtraScrollableControl13.Controls.Add(Me.optCollar19)
        XtraScrollableControl13.Controls.Add(Me.optCollar0)
        XtraScrollableControl13.Controls.Add(Me.optCollar36)
        XtraScrollableControl13.Controls.Add(Me.optCollar35)
        XtraScrollableControl13.Controls.Add(Me.optCollar32)
        XtraScrollableControl13.Controls.Add(Me.optCollar18)
        XtraScrollableControl13.Controls.Add(Me.optCollar34)
        XtraScrollableControl13.Controls.Add(Me.optCollar33)
        XtraScrollableControl13.Controls.Add(Me.optCollar30)
        XtraScrollableControl13.Controls.Add(Me.optCollar29)
        XtraScrollableControl13.Controls.Add(Me.optCollar14)
        XtraScrollableControl13.Controls.Add(Me.optCollar13)
        XtraScrollableControl13.Controls.Add(Me.optCollar12)
        XtraScrollableControl13.Controls.Add(Me.optCollar39)
        XtraScrollableControl13.Controls.Add(Me.optCollar17)
        XtraScrollableControl13.Controls.Add(Me.optCollar16)
        XtraScrollableControl13.Controls.Add(Me.optCollar15)
        XtraScrollableControl13.Controls.Add(Me.optCollar11)
        XtraScrollableControl13.Controls.Add(Me.optCollar10)
        XtraScrollableControl13.Controls.Add(Me.optCollar6)
        XtraScrollableControl13.Controls.Add(Me.optCollar5)
        XtraScrollableControl13.Controls.Add(Me.optCollar4)
        XtraScrollableControl13.Controls.Add(Me.optCollar41)
        XtraScrollableControl13.Controls.Add(Me.optCollar9)
        XtraScrollableControl13.Controls.Add(Me.optCollar8)
        XtraScrollableControl13.Controls.Add(Me.optCollar7)
        XtraScrollableControl13.Controls.Add(Me.optCollar2)
        XtraScrollableControl13.Controls.Add(Me.optCollar1)
        XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl13.Name = "XtraScrollableControl13"
        XtraScrollableControl13.Size = New System.Drawing.Size(256, 543)
        XtraScrollableControl13.TabIndex = 0
        LabelControl102.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl102.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl102.Appearance.Options.UseBackColor = True
        LabelControl102.Appearance.Options.UseFont = True
        LabelControl102.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl102.Location = New System.Drawing.Point(128, 24)
        LabelControl102.Name = "LabelControl102"
        LabelControl102.Size = New System.Drawing.Size(2, 500)
        LabelControl102.TabIndex = 44
        optCollar25.Location = New System.Drawing.Point(144, 312)
        optCollar25.Name = "optCollar25"
        optCollar25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar25.Properties.Appearance.Options.UseFont = True
        optCollar25.Properties.Caption = "Square Neck"
        optCollar25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar25.Properties.RadioGroupIndex = 1
        optCollar25.Size = New System.Drawing.Size(105, 19)
        optCollar25.TabIndex = 35
        optCollar25.TabStop = False
        optCollar25.Tag = "25"
        optCollar31.Location = New System.Drawing.Point(144, 512)
        optCollar31.Name = "optCollar31"
        optCollar31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar31.Properties.Appearance.Options.UseFont = True
        optCollar31.Properties.Caption = "Inset Cowl"
        optCollar31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar31.Properties.RadioGroupIndex = 1
        optCollar31.Size = New System.Drawing.Size(105, 19)
        optCollar31.TabIndex = 36
        optCollar31.TabStop = False
        optCollar31.Tag = "31"
        optCollar24.Location = New System.Drawing.Point(144, 287)
        optCollar24.Name = "optCollar24"
        optCollar24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar24.Properties.Appearance.Options.UseFont = True
        optCollar24.Properties.Caption = "Scoop Neck"
        optCollar24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar24.Properties.RadioGroupIndex = 1
        optCollar24.Size = New System.Drawing.Size(105, 19)
        optCollar24.TabIndex = 34
        optCollar24.TabStop = False
        optCollar24.Tag = "24"
        optCollar38.Location = New System.Drawing.Point(10, 36)
        optCollar38.Name = "optCollar38"
        optCollar38.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar38.Properties.Appearance.Options.UseFont = True
        optCollar38.Properties.Caption = "Binding"
        optCollar38.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar38.Properties.RadioGroupIndex = 1
        optCollar38.Size = New System.Drawing.Size(100, 19)
        optCollar38.TabIndex = 33
        optCollar38.TabStop = False
        optCollar38.Tag = "38"
        optCollar37.Location = New System.Drawing.Point(10, 362)
        optCollar37.Name = "optCollar37"
        optCollar37.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar37.Properties.Appearance.Options.UseFont = True
        optCollar37.Properties.Caption = "Sport"
        optCollar37.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar37.Properties.RadioGroupIndex = 1
        optCollar37.Size = New System.Drawing.Size(100, 19)
        optCollar37.TabIndex = 33
        optCollar37.TabStop = False
        optCollar37.Tag = "37"
        optCollar23.Location = New System.Drawing.Point(10, 463)
        optCollar23.Name = "optCollar23"
        optCollar23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar23.Properties.Appearance.Options.UseFont = True
        optCollar23.Properties.Caption = "Vee Ribbing"
        optCollar23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar23.Properties.RadioGroupIndex = 1
        optCollar23.Size = New System.Drawing.Size(100, 19)
        optCollar23.TabIndex = 33
        optCollar23.TabStop = False
        optCollar23.Tag = "23"
        optCollar27.Location = New System.Drawing.Point(144, 262)
        optCollar27.Name = "optCollar27"
        optCollar27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar27.Properties.Appearance.Options.UseFont = True
        optCollar27.Properties.Caption = "Shawl"
        optCollar27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar27.Properties.RadioGroupIndex = 1
        optCollar27.Size = New System.Drawing.Size(105, 19)
        optCollar27.TabIndex = 32
        optCollar27.TabStop = False
        optCollar27.Tag = "27"
        optCollar28.Location = New System.Drawing.Point(144, 237)
        optCollar28.Name = "optCollar28"
        optCollar28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar28.Properties.Appearance.Options.UseFont = True
        optCollar28.Properties.Caption = "Revere"
        optCollar28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar28.Properties.RadioGroupIndex = 1
        optCollar28.Size = New System.Drawing.Size(105, 19)
        optCollar28.TabIndex = 31
        optCollar28.TabStop = False
        optCollar28.Tag = "28"
        optCollar40.Location = New System.Drawing.Point(10, 413)
        optCollar40.Name = "optCollar40"
        optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar40.Properties.Appearance.Options.UseFont = True
        optCollar40.Properties.Caption = "Henley"
        optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar40.Properties.RadioGroupIndex = 1
        optCollar40.Size = New System.Drawing.Size(100, 19)
        optCollar40.TabIndex = 12
        optCollar40.TabStop = False
        optCollar40.Tag = "40"
        optCollar26.Location = New System.Drawing.Point(144, 212)
        optCollar26.Name = "optCollar26"
        optCollar26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar26.Properties.Appearance.Options.UseFont = True
        optCollar26.Properties.Caption = "Notched"
        optCollar26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar26.Properties.RadioGroupIndex = 1
        optCollar26.Size = New System.Drawing.Size(105, 19)
        optCollar26.TabIndex = 30
        optCollar26.TabStop = False
        optCollar26.Tag = "26"
        optCollar3.Location = New System.Drawing.Point(144, 362)
        optCollar3.Name = "optCollar3"
        optCollar3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar3.Properties.Appearance.Options.UseFont = True
        optCollar3.Properties.Caption = "Crossover"
        optCollar3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar3.Properties.RadioGroupIndex = 1
        optCollar3.Size = New System.Drawing.Size(105, 19)
        optCollar3.TabIndex = 2
        optCollar3.TabStop = False
        optCollar3.Tag = "3"
        optCollar22.Location = New System.Drawing.Point(144, 37)
        optCollar22.Name = "optCollar22"
        optCollar22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar22.Properties.Appearance.Options.UseFont = True
        optCollar22.Properties.Caption = "Flounce"
        optCollar22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar22.Properties.RadioGroupIndex = 1
        optCollar22.Size = New System.Drawing.Size(105, 19)
        optCollar22.TabIndex = 29
        optCollar22.TabStop = False
        optCollar22.Tag = "22"
        optCollar21.Location = New System.Drawing.Point(144, 487)
        optCollar21.Name = "optCollar21"
        optCollar21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar21.Properties.Appearance.Options.UseFont = True
        optCollar21.Properties.Caption = "Italian"
        optCollar21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar21.Properties.RadioGroupIndex = 1
        optCollar21.Size = New System.Drawing.Size(105, 19)
        optCollar21.TabIndex = 28
        optCollar21.TabStop = False
        optCollar21.Tag = "21"
        optCollar20.Location = New System.Drawing.Point(144, 462)
        optCollar20.Name = "optCollar20"
        optCollar20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar20.Properties.Appearance.Options.UseFont = True
        optCollar20.Properties.Caption = "Inset Sailor"
        optCollar20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar20.Properties.RadioGroupIndex = 1
        optCollar20.Size = New System.Drawing.Size(105, 19)
        optCollar20.TabIndex = 27
        optCollar20.TabStop = False
        optCollar20.Tag = "20"
        optCollar19.Location = New System.Drawing.Point(144, 437)
        optCollar19.Name = "optCollar19"
        optCollar19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optCollar19.Properties.Appearance.Options.UseFont = True
        optCollar19.Properties.Caption = "Sailor"
        optCollar19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        optCollar19.Properties.RadioGroupIndex = 1
        optCollar19.Size = New System.Drawing.Size(105, 19)
        optCollar19.TabIndex = 26
        optCollar19.TabStop = False
        optCollar19.Tag = "19"
    End Sub

End Class
