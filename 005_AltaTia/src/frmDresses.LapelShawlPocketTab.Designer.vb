Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optCollar16.Properties.Appearance.Options.UseFont = True
        Me.optCollar16.Properties.Caption = "Fitted Hood"
        Me.optCollar16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar16.Properties.RadioGroupIndex = 1
        Me.optCollar16.Size = New System.Drawing.Size(105, 19)
        Me.optCollar16.TabIndex = 12
        Me.optCollar16.TabStop = False
        Me.optCollar16.Tag = "16"
        '
        'optCollar15
        '
        Me.optCollar15.Location = New System.Drawing.Point(148, 112)
        Me.optCollar15.Name = "optCollar15"
        Me.optCollar15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar15.Properties.Appearance.Options.UseFont = True
        Me.optCollar15.Properties.Caption = "Square"
        Me.optCollar15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar15.Properties.RadioGroupIndex = 1
        Me.optCollar15.Size = New System.Drawing.Size(100, 19)
        Me.optCollar15.TabIndex = 11
        Me.optCollar15.TabStop = False
        Me.optCollar15.Tag = "15"
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(10, 387)
        Me.optCollar11.Name = "optCollar11"
        Me.optCollar11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar11.Properties.Appearance.Options.UseFont = True
        Me.optCollar11.Properties.Caption = "Tab"
        Me.optCollar11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar11.Properties.RadioGroupIndex = 1
        Me.optCollar11.Size = New System.Drawing.Size(100, 19)
        Me.optCollar11.TabIndex = 10
        Me.optCollar11.TabStop = False
        Me.optCollar11.Tag = "11"
        '
        'optCollar10
        '
        Me.optCollar10.Location = New System.Drawing.Point(10, 488)
        Me.optCollar10.Name = "optCollar10"
        Me.optCollar10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar10.Properties.Appearance.Options.UseFont = True
        Me.optCollar10.Properties.Caption = "Bow Tie"
        Me.optCollar10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar10.Properties.RadioGroupIndex = 1
        Me.optCollar10.Size = New System.Drawing.Size(100, 19)
        Me.optCollar10.TabIndex = 9
        Me.optCollar10.TabStop = False
        Me.optCollar10.Tag = "10"
        '
        'optCollar6
        '
        Me.optCollar6.Location = New System.Drawing.Point(10, 161)
        Me.optCollar6.Name = "optCollar6"
        Me.optCollar6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar6.Properties.Appearance.Options.UseFont = True
        Me.optCollar6.Properties.Caption = "Nehru"
        Me.optCollar6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar6.Properties.RadioGroupIndex = 1
        Me.optCollar6.Size = New System.Drawing.Size(100, 19)
        Me.optCollar6.TabIndex = 8
        Me.optCollar6.TabStop = False
        Me.optCollar6.Tag = "6"
        '
        'optCollar5
        '
        Me.optCollar5.Location = New System.Drawing.Point(10, 136)
        Me.optCollar5.Name = "optCollar5"
        Me.optCollar5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar5.Properties.Appearance.Options.UseFont = True
        Me.optCollar5.Properties.Caption = "Band"
        Me.optCollar5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar5.Properties.RadioGroupIndex = 1
        Me.optCollar5.Size = New System.Drawing.Size(100, 19)
        Me.optCollar5.TabIndex = 7
        Me.optCollar5.TabStop = False
        Me.optCollar5.Tag = "5"
        '
        'optCollar4
        '
        Me.optCollar4.Location = New System.Drawing.Point(10, 111)
        Me.optCollar4.Name = "optCollar4"
        Me.optCollar4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar4.Properties.Appearance.Options.UseFont = True
        Me.optCollar4.Properties.Caption = "Mandarin"
        Me.optCollar4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar4.Properties.RadioGroupIndex = 1
        Me.optCollar4.Size = New System.Drawing.Size(100, 19)
        Me.optCollar4.TabIndex = 6
        Me.optCollar4.TabStop = False
        Me.optCollar4.Tag = "4"
        '
        'optCollar9
        '
        Me.optCollar9.Location = New System.Drawing.Point(10, 311)
        Me.optCollar9.Name = "optCollar9"
        Me.optCollar9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar9.Properties.Appearance.Options.UseFont = True
        Me.optCollar9.Properties.Caption = "Turtleneck"
        Me.optCollar9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar9.Properties.RadioGroupIndex = 1
        Me.optCollar9.Size = New System.Drawing.Size(100, 19)
        Me.optCollar9.TabIndex = 5
        Me.optCollar9.TabStop = False
        Me.optCollar9.Tag = "9"
        '
        'optCollar8
        '
        Me.optCollar8.Location = New System.Drawing.Point(10, 286)
        Me.optCollar8.Name = "optCollar8"
        Me.optCollar8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar8.Properties.Appearance.Options.UseFont = True
        Me.optCollar8.Properties.Caption = "Knit Band"
        Me.optCollar8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar8.Properties.RadioGroupIndex = 1
        Me.optCollar8.Size = New System.Drawing.Size(100, 19)
        Me.optCollar8.TabIndex = 4
        Me.optCollar8.TabStop = False
        Me.optCollar8.Tag = "8"
        '
        'optCollar7
        '
        Me.optCollar7.Location = New System.Drawing.Point(10, 186)
        Me.optCollar7.Name = "optCollar7"
        Me.optCollar7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar7.Properties.Appearance.Options.UseFont = True
        Me.optCollar7.Properties.Caption = "Wing Tip"
        Me.optCollar7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar7.Properties.RadioGroupIndex = 1
        Me.optCollar7.Size = New System.Drawing.Size(100, 19)
        Me.optCollar7.TabIndex = 3
        Me.optCollar7.TabStop = False
        Me.optCollar7.Tag = "7"
        '
        'optCollar2
        '
        Me.optCollar2.Location = New System.Drawing.Point(10, 86)
        Me.optCollar2.Name = "optCollar2"
        Me.optCollar2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar2.Properties.Appearance.Options.UseFont = True
        Me.optCollar2.Properties.Caption = "Shirt"
        Me.optCollar2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar2.Properties.RadioGroupIndex = 1
        Me.optCollar2.Size = New System.Drawing.Size(100, 19)
        Me.optCollar2.TabIndex = 1
        Me.optCollar2.TabStop = False
        Me.optCollar2.Tag = "2"
        '
        'optCollar1
        '
        Me.optCollar1.Location = New System.Drawing.Point(10, 61)
        Me.optCollar1.Name = "optCollar1"
        Me.optCollar1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar1.Properties.Appearance.Options.UseFont = True
        Me.optCollar1.Properties.Caption = "Convertible"
        Me.optCollar1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar1.Properties.RadioGroupIndex = 1
        Me.optCollar1.Size = New System.Drawing.Size(100, 19)
        Me.optCollar1.TabIndex = 0
        Me.optCollar1.TabStop = False
        Me.optCollar1.Tag = "1"
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.XtraScrollableControl10)
        Me.GroupControl11.Location = New System.Drawing.Point(542, 504)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(108, 118)
        Me.GroupControl11.TabIndex = 48
        Me.GroupControl11.Text = "Lapel Shape"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optLapelShape2)
        Me.XtraScrollableControl10.Controls.Add(Me.optLapelShape1)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(104, 94)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optLapelShape2
        '
        Me.optLapelShape2.Location = New System.Drawing.Point(8, 48)
        Me.optLapelShape2.Name = "optLapelShape2"
        Me.optLapelShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape2.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape2.Properties.Caption = "Clover"
        Me.optLapelShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLapelShape2.Properties.RadioGroupIndex = 1
        Me.optLapelShape2.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape2.TabIndex = 1
        Me.optLapelShape2.TabStop = False
        Me.optLapelShape2.Tag = "2"
        '
        'optLapelShape1
        '
        Me.optLapelShape1.EditValue = True
        Me.optLapelShape1.Location = New System.Drawing.Point(8, 18)
        Me.optLapelShape1.Name = "optLapelShape1"
        Me.optLapelShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapelShape1.Properties.Appearance.Options.UseFont = True
        Me.optLapelShape1.Properties.Caption = "Straight"
        Me.optLapelShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLapelShape1.Properties.RadioGroupIndex = 1
        Me.optLapelShape1.Size = New System.Drawing.Size(88, 19)
        Me.optLapelShape1.TabIndex = 0
        Me.optLapelShape1.Tag = "1"
        '
        'GroupControl24
        '
        Me.GroupControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl24.Appearance.Options.UseBackColor = True
        Me.GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl24.AppearanceCaption.Options.UseFont = True
        Me.GroupControl24.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl24.Location = New System.Drawing.Point(431, 504)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New System.Drawing.Size(105, 118)
        Me.GroupControl24.TabIndex = 47
        Me.GroupControl24.Tag = "1"
        Me.GroupControl24.Text = "Lapel Style"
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
        Me.optLapel3.Location = New System.Drawing.Point(8, 58)
        Me.optLapel3.Name = "optLapel3"
        Me.optLapel3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel3.Properties.Appearance.Options.UseFont = True
        Me.optLapel3.Properties.Caption = "Squared"
        Me.optLapel3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLapel3.Properties.RadioGroupIndex = 1
        Me.optLapel3.Size = New System.Drawing.Size(85, 19)
        Me.optLapel3.TabIndex = 1
        Me.optLapel3.TabStop = False
        Me.optLapel3.Tag = "3"
        '
        'optLapel2
        '
        Me.optLapel2.Enabled = False
        Me.optLapel2.Location = New System.Drawing.Point(7, 33)
        Me.optLapel2.Name = "optLapel2"
        Me.optLapel2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel2.Properties.Appearance.Options.UseFont = True
        Me.optLapel2.Properties.Caption = "Peaked"
        Me.optLapel2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optLapel1.Location = New System.Drawing.Point(8, 8)
        Me.optLapel1.Name = "optLapel1"
        Me.optLapel1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLapel1.Properties.Appearance.Options.UseFont = True
        Me.optLapel1.Properties.Caption = "Traditional"
        Me.optLapel1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLapel1.Properties.RadioGroupIndex = 1
        Me.optLapel1.Size = New System.Drawing.Size(85, 19)
        Me.optLapel1.TabIndex = 0
        Me.optLapel1.Tag = "1"
        '
        'GroupControl28
        '
        Me.GroupControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl28.Appearance.Options.UseBackColor = True
        Me.GroupControl28.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl28.AppearanceCaption.Options.UseFont = True
        Me.GroupControl28.Controls.Add(Me.XtraScrollableControl26)
        Me.GroupControl28.Location = New System.Drawing.Point(285, 15)
        Me.GroupControl28.Name = "GroupControl28"
        Me.GroupControl28.Size = New System.Drawing.Size(131, 109)
        Me.GroupControl28.TabIndex = 46
        Me.GroupControl28.Text = "Style Line"
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.optCollarLine1)
        Me.XtraScrollableControl26.Controls.Add(Me.optCollarLine3)
        Me.XtraScrollableControl26.Controls.Add(Me.optCollarLine2)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(127, 85)
        Me.XtraScrollableControl26.TabIndex = 0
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
        Me.optCollarLine1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optCollarLine3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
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
        Me.optCollarLine2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollarLine2.Properties.RadioGroupIndex = 1
        Me.optCollarLine2.Size = New System.Drawing.Size(86, 19)
        Me.optCollarLine2.TabIndex = 0
        Me.optCollarLine2.TabStop = False
        Me.optCollarLine2.Tag = "2"
        '
        'grpCollarRoll
        '
        Me.grpCollarRoll.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarRoll.Appearance.Options.UseBackColor = True
        Me.grpCollarRoll.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarRoll.AppearanceCaption.Options.UseFont = True
        Me.grpCollarRoll.Controls.Add(Me.XtraScrollableControl29)
        Me.grpCollarRoll.Location = New System.Drawing.Point(285, 395)
        Me.grpCollarRoll.Name = "grpCollarRoll"
        Me.grpCollarRoll.Size = New System.Drawing.Size(131, 135)
        Me.grpCollarRoll.TabIndex = 45
        Me.grpCollarRoll.Text = "Roll Type"
        '
        'XtraScrollableControl29
        '
        Me.XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl29.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType4)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType3)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType2)
        Me.XtraScrollableControl29.Controls.Add(Me.optRollType1)
        Me.XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl29.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl29.Name = "XtraScrollableControl29"
        Me.XtraScrollableControl29.Size = New System.Drawing.Size(127, 111)
        Me.XtraScrollableControl29.TabIndex = 0
        '
        'optRollType4
        '
        Me.optRollType4.Enabled = False
        Me.optRollType4.Location = New System.Drawing.Point(8, 82)
        Me.optRollType4.Name = "optRollType4"
        Me.optRollType4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType4.Properties.Appearance.Options.UseFont = True
        Me.optRollType4.Properties.Caption = "Flat"
        Me.optRollType4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRollType4.Properties.RadioGroupIndex = 1
        Me.optRollType4.Size = New System.Drawing.Size(77, 19)
        Me.optRollType4.TabIndex = 6
        Me.optRollType4.TabStop = False
        Me.optRollType4.Tag = "4"
        '
        'optRollType3
        '
        Me.optRollType3.EditValue = True
        Me.optRollType3.Enabled = False
        Me.optRollType3.Location = New System.Drawing.Point(8, 57)
        Me.optRollType3.Name = "optRollType3"
        Me.optRollType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType3.Properties.Appearance.Options.UseFont = True
        Me.optRollType3.Properties.Caption = "Roll"
        Me.optRollType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRollType3.Properties.RadioGroupIndex = 1
        Me.optRollType3.Size = New System.Drawing.Size(77, 19)
        Me.optRollType3.TabIndex = 2
        Me.optRollType3.Tag = "3"
        '
        'optRollType2
        '
        Me.optRollType2.Enabled = False
        Me.optRollType2.Location = New System.Drawing.Point(8, 32)
        Me.optRollType2.Name = "optRollType2"
        Me.optRollType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType2.Properties.Appearance.Options.UseFont = True
        Me.optRollType2.Properties.Caption = "Stand"
        Me.optRollType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRollType2.Properties.RadioGroupIndex = 1
        Me.optRollType2.Size = New System.Drawing.Size(77, 19)
        Me.optRollType2.TabIndex = 1
        Me.optRollType2.TabStop = False
        Me.optRollType2.Tag = "2"
        '
        'optRollType1
        '
        Me.optRollType1.Enabled = False
        Me.optRollType1.Location = New System.Drawing.Point(8, 7)
        Me.optRollType1.Name = "optRollType1"
        Me.optRollType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRollType1.Properties.Appearance.Options.UseFont = True
        Me.optRollType1.Properties.Caption = "Built Up"
        Me.optRollType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRollType1.Properties.RadioGroupIndex = 1
        Me.optRollType1.Size = New System.Drawing.Size(77, 19)
        Me.optRollType1.TabIndex = 0
        Me.optRollType1.TabStop = False
        Me.optRollType1.Tag = "1"
        '
        'grpCollarShawlNotch
        '
        Me.grpCollarShawlNotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarShawlNotch.Appearance.Options.UseBackColor = True
        Me.grpCollarShawlNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarShawlNotch.AppearanceCaption.Options.UseFont = True
        Me.grpCollarShawlNotch.Controls.Add(Me.XtraScrollableControl27)
        Me.grpCollarShawlNotch.Location = New System.Drawing.Point(285, 278)
        Me.grpCollarShawlNotch.Name = "grpCollarShawlNotch"
        Me.grpCollarShawlNotch.Size = New System.Drawing.Size(131, 111)
        Me.grpCollarShawlNotch.TabIndex = 44
        Me.grpCollarShawlNotch.Text = "Shawl Notch"
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.optShawlNotchType3)
        Me.XtraScrollableControl27.Controls.Add(Me.optShawlNotchType2)
        Me.XtraScrollableControl27.Controls.Add(Me.optShawlNotchType1)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl27.TabIndex = 0
        '
        'optShawlNotchType3
        '
        Me.optShawlNotchType3.Location = New System.Drawing.Point(8, 57)
        Me.optShawlNotchType3.Name = "optShawlNotchType3"
        Me.optShawlNotchType3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType3.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType3.Properties.Caption = "Round"
        Me.optShawlNotchType3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawlNotchType3.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType3.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType3.TabIndex = 2
        Me.optShawlNotchType3.TabStop = False
        Me.optShawlNotchType3.Tag = "3"
        '
        'optShawlNotchType2
        '
        Me.optShawlNotchType2.Location = New System.Drawing.Point(8, 32)
        Me.optShawlNotchType2.Name = "optShawlNotchType2"
        Me.optShawlNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType2.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType2.Properties.Caption = "Square"
        Me.optShawlNotchType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawlNotchType2.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType2.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType2.TabIndex = 1
        Me.optShawlNotchType2.TabStop = False
        Me.optShawlNotchType2.Tag = "2"
        '
        'optShawlNotchType1
        '
        Me.optShawlNotchType1.EditValue = True
        Me.optShawlNotchType1.Location = New System.Drawing.Point(8, 7)
        Me.optShawlNotchType1.Name = "optShawlNotchType1"
        Me.optShawlNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawlNotchType1.Properties.Appearance.Options.UseFont = True
        Me.optShawlNotchType1.Properties.Caption = "V-Notch"
        Me.optShawlNotchType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawlNotchType1.Properties.RadioGroupIndex = 1
        Me.optShawlNotchType1.Size = New System.Drawing.Size(86, 19)
        Me.optShawlNotchType1.TabIndex = 0
        Me.optShawlNotchType1.Tag = "1"
        '
        'grpCollarNotch
        '
        Me.grpCollarNotch.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarNotch.Appearance.Options.UseBackColor = True
        Me.grpCollarNotch.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarNotch.AppearanceCaption.Options.UseFont = True
        Me.grpCollarNotch.Controls.Add(Me.XtraScrollableControl28)
        Me.grpCollarNotch.Location = New System.Drawing.Point(285, 536)
        Me.grpCollarNotch.Name = "grpCollarNotch"
        Me.grpCollarNotch.Size = New System.Drawing.Size(131, 88)
        Me.grpCollarNotch.TabIndex = 43
        Me.grpCollarNotch.Text = "Notch Shape"
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.optNotchType2)
        Me.XtraScrollableControl28.Controls.Add(Me.optNotchType1)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(127, 64)
        Me.XtraScrollableControl28.TabIndex = 0
        '
        'optNotchType2
        '
        Me.optNotchType2.Location = New System.Drawing.Point(8, 30)
        Me.optNotchType2.Name = "optNotchType2"
        Me.optNotchType2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNotchType2.Properties.Appearance.Options.UseFont = True
        Me.optNotchType2.Properties.Caption = "Clover"
        Me.optNotchType2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNotchType2.Properties.RadioGroupIndex = 1
        Me.optNotchType2.Size = New System.Drawing.Size(86, 19)
        Me.optNotchType2.TabIndex = 1
        Me.optNotchType2.TabStop = False
        Me.optNotchType2.Tag = "2"
        '
        'optNotchType1
        '
        Me.optNotchType1.EditValue = True
        Me.optNotchType1.Location = New System.Drawing.Point(8, 5)
        Me.optNotchType1.Name = "optNotchType1"
        Me.optNotchType1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNotchType1.Properties.Appearance.Options.UseFont = True
        Me.optNotchType1.Properties.Caption = "Straight"
        Me.optNotchType1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optNotchType1.Properties.RadioGroupIndex = 1
        Me.optNotchType1.Size = New System.Drawing.Size(86, 19)
        Me.optNotchType1.TabIndex = 0
        Me.optNotchType1.Tag = "1"
        '
        'grpCollarShawl
        '
        Me.grpCollarShawl.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCollarShawl.Appearance.Options.UseBackColor = True
        Me.grpCollarShawl.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCollarShawl.AppearanceCaption.Options.UseFont = True
        Me.grpCollarShawl.Controls.Add(Me.XtraScrollableControl60)
        Me.grpCollarShawl.Location = New System.Drawing.Point(285, 131)
        Me.grpCollarShawl.Name = "grpCollarShawl"
        Me.grpCollarShawl.Size = New System.Drawing.Size(131, 141)
        Me.grpCollarShawl.TabIndex = 42
        Me.grpCollarShawl.Text = "Shawl Collar"
        '
        'XtraScrollableControl60
        '
        Me.XtraScrollableControl60.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl60.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl60.Controls.Add(Me.optShawl4)
        Me.XtraScrollableControl60.Controls.Add(Me.optShawl3)
        Me.XtraScrollableControl60.Controls.Add(Me.optShawl2)
        Me.XtraScrollableControl60.Controls.Add(Me.optShawl1)
        Me.XtraScrollableControl60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl60.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl60.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl60.Name = "XtraScrollableControl60"
        Me.XtraScrollableControl60.Size = New System.Drawing.Size(127, 117)
        Me.XtraScrollableControl60.TabIndex = 0
        '
        'optShawl4
        '
        Me.optShawl4.Location = New System.Drawing.Point(8, 83)
        Me.optShawl4.Name = "optShawl4"
        Me.optShawl4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawl4.Properties.Appearance.Options.UseFont = True
        Me.optShawl4.Properties.Caption = "Scalloped"
        Me.optShawl4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawl4.Properties.RadioGroupIndex = 1
        Me.optShawl4.Size = New System.Drawing.Size(86, 19)
        Me.optShawl4.TabIndex = 6
        Me.optShawl4.TabStop = False
        Me.optShawl4.Tag = "4"
        '
        'optShawl3
        '
        Me.optShawl3.Location = New System.Drawing.Point(8, 58)
        Me.optShawl3.Name = "optShawl3"
        Me.optShawl3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawl3.Properties.Appearance.Options.UseFont = True
        Me.optShawl3.Properties.Caption = "Notched"
        Me.optShawl3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawl3.Properties.RadioGroupIndex = 1
        Me.optShawl3.Size = New System.Drawing.Size(86, 19)
        Me.optShawl3.TabIndex = 2
        Me.optShawl3.TabStop = False
        Me.optShawl3.Tag = "3"
        '
        'optShawl2
        '
        Me.optShawl2.Location = New System.Drawing.Point(8, 33)
        Me.optShawl2.Name = "optShawl2"
        Me.optShawl2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawl2.Properties.Appearance.Options.UseFont = True
        Me.optShawl2.Properties.Caption = "Wing"
        Me.optShawl2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawl2.Properties.RadioGroupIndex = 1
        Me.optShawl2.Size = New System.Drawing.Size(86, 19)
        Me.optShawl2.TabIndex = 1
        Me.optShawl2.TabStop = False
        Me.optShawl2.Tag = "2"
        '
        'optShawl1
        '
        Me.optShawl1.EditValue = True
        Me.optShawl1.Location = New System.Drawing.Point(8, 8)
        Me.optShawl1.Name = "optShawl1"
        Me.optShawl1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optShawl1.Properties.Appearance.Options.UseFont = True
        Me.optShawl1.Properties.Caption = "Standard"
        Me.optShawl1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optShawl1.Properties.RadioGroupIndex = 1
        Me.optShawl1.Size = New System.Drawing.Size(86, 19)
        Me.optShawl1.TabIndex = 0
        Me.optShawl1.Tag = "1"
        '
        'tabPocket
        '
        Me.tabPocket.Controls.Add(Me.GroupControl1)
        Me.tabPocket.Controls.Add(Me.cmbLPocketWidth)
        Me.tabPocket.Controls.Add(Me.LabelControl27)
        Me.tabPocket.Controls.Add(Me.GroupControl33)
        Me.tabPocket.ImageOptions.Image = CType(resources.GetObject("tabPocket.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPocket.Name = "tabPocket"
        Me.tabPocket.Size = New System.Drawing.Size(921, 722)
        Me.tabPocket.Text = "Pocket"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl61)
        Me.GroupControl1.Location = New System.Drawing.Point(16, 16)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl1.TabIndex = 144
        Me.GroupControl1.Text = "Applied Pockets"
        '
        'XtraScrollableControl61
        '
        Me.XtraScrollableControl61.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl61.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl113)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth2)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl116)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket2)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl117)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight8)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight3)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth8)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl118)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket3)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl119)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight7)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight4)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth7)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl120)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket4)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl121)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight6)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPktWidth6)
        Me.XtraScrollableControl61.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl61.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl61.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl61.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl61.Name = "XtraScrollableControl61"
        Me.XtraScrollableControl61.Size = New System.Drawing.Size(342, 592)
        Me.XtraScrollableControl61.TabIndex = 0
        '
        'LabelControl113
        '
        Me.LabelControl113.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl113.Appearance.Options.UseFont = True
        Me.LabelControl113.Location = New System.Drawing.Point(18, 42)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl113.TabIndex = 31
        Me.LabelControl113.Text = "Pocket 1:"
        '
        'cmbPktWidth1
        '
        Me.cmbPktWidth1.Enabled = False
        Me.cmbPktWidth1.Location = New System.Drawing.Point(248, 61)
        Me.cmbPktWidth1.Name = "cmbPktWidth1"
        Me.cmbPktWidth1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth1.TabIndex = 29
        Me.cmbPktWidth1.Tag = "1"
        '
        'cmbPktHeight1
        '
        Me.cmbPktHeight1.Enabled = False
        Me.cmbPktHeight1.Location = New System.Drawing.Point(172, 61)
        Me.cmbPktHeight1.Name = "cmbPktHeight1"
        Me.cmbPktHeight1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
