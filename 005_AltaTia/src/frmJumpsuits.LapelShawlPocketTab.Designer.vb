Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        Me.optLapelShape1.TabIndex = 0
        Me.optLapelShape1.Tag = "1"
        Me.GroupControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl27.Appearance.Options.UseBackColor = True
        Me.GroupControl27.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl27.AppearanceCaption.Options.UseFont = True
        Me.GroupControl27.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl27.Location = New System.Drawing.Point(451, 508)
        Me.GroupControl27.Name = "GroupControl27"
        Me.GroupControl27.Size = New System.Drawing.Size(105, 118)
        Me.GroupControl27.TabIndex = 47
        Me.GroupControl27.Tag = "1"
        Me.GroupControl27.Text = "Lapel Style"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optLapel3)
        Me.XtraScrollableControl3.Controls.Add(Me.optLapel2)
        Me.XtraScrollableControl3.Controls.Add(Me.optLapel1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(101, 94)
        Me.XtraScrollableControl3.TabIndex = 0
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
        Me.GroupControl28.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl28.Location = New System.Drawing.Point(305, 19)
        Me.GroupControl28.Name = "GroupControl28"
        Me.GroupControl28.Size = New System.Drawing.Size(131, 109)
        Me.GroupControl28.TabIndex = 46
        Me.GroupControl28.Text = "Style Line"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optCollarLine1)
        Me.XtraScrollableControl4.Controls.Add(Me.optCollarLine3)
        Me.XtraScrollableControl4.Controls.Add(Me.optCollarLine2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(127, 85)
        Me.XtraScrollableControl4.TabIndex = 0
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
        Me.grpCollarRoll.Location = New System.Drawing.Point(305, 399)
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
        Me.grpCollarShawlNotch.Controls.Add(Me.XtraScrollableControl26)
        Me.grpCollarShawlNotch.Location = New System.Drawing.Point(305, 282)
        Me.grpCollarShawlNotch.Name = "grpCollarShawlNotch"
        Me.grpCollarShawlNotch.Size = New System.Drawing.Size(131, 111)
        Me.grpCollarShawlNotch.TabIndex = 44
        Me.grpCollarShawlNotch.Text = "Shawl Notch"
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType3)
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType2)
        Me.XtraScrollableControl26.Controls.Add(Me.optShawlNotchType1)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl26.TabIndex = 0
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
        Me.grpCollarNotch.Controls.Add(Me.XtraScrollableControl27)
        Me.grpCollarNotch.Location = New System.Drawing.Point(305, 540)
        Me.grpCollarNotch.Name = "grpCollarNotch"
        Me.grpCollarNotch.Size = New System.Drawing.Size(131, 88)
        Me.grpCollarNotch.TabIndex = 43
        Me.grpCollarNotch.Text = "Notch Shape"
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.optNotchType2)
        Me.XtraScrollableControl27.Controls.Add(Me.optNotchType1)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(127, 64)
        Me.XtraScrollableControl27.TabIndex = 0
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
        Me.grpCollarShawl.Controls.Add(Me.XtraScrollableControl28)
        Me.grpCollarShawl.Location = New System.Drawing.Point(305, 135)
        Me.grpCollarShawl.Name = "grpCollarShawl"
        Me.grpCollarShawl.Size = New System.Drawing.Size(131, 141)
        Me.grpCollarShawl.TabIndex = 42
        Me.grpCollarShawl.Text = "Shawl Collar"
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl4)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl3)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl2)
        Me.XtraScrollableControl28.Controls.Add(Me.optShawl1)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(127, 117)
        Me.XtraScrollableControl28.TabIndex = 0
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
        'optCollar40
        '
        Me.optCollar40.Location = New System.Drawing.Point(38, 635)
        Me.optCollar40.Name = "optCollar40"
        Me.optCollar40.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCollar40.Properties.Appearance.Options.UseFont = True
        Me.optCollar40.Properties.Caption = "Henley"
        Me.optCollar40.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optCollar40.Properties.RadioGroupIndex = 1
        Me.optCollar40.Size = New System.Drawing.Size(100, 19)
        Me.optCollar40.TabIndex = 12
        Me.optCollar40.TabStop = False
        Me.optCollar40.Tag = "40"
        Me.optCollar40.Visible = False
        '
        'optCollar11
        '
        Me.optCollar11.Location = New System.Drawing.Point(38, 609)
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
        Me.optCollar11.Visible = False
        '
        'tabPocket
        '
        Me.tabPocket.Controls.Add(Me.GroupControl5)
        Me.tabPocket.Controls.Add(Me.cmbLPocketWidth)
        Me.tabPocket.Controls.Add(Me.LabelControl27)
        Me.tabPocket.Controls.Add(Me.GroupControl33)
        Me.tabPocket.ImageOptions.Image = CType(resources.GetObject("tabPocket.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPocket.Name = "tabPocket"
        Me.tabPocket.Size = New System.Drawing.Size(836, 723)
        Me.tabPocket.Text = "Pocket"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl30)
        Me.GroupControl5.Location = New System.Drawing.Point(14, 11)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(346, 616)
        Me.GroupControl5.TabIndex = 144
        Me.GroupControl5.Text = "Applied Pockets"
        '
        'XtraScrollableControl30
        '
        Me.XtraScrollableControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl30.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl113)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth1)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight1)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl114)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl115)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket1)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth2)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight2)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl116)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket8)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket2)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl117)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth3)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight8)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight3)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth8)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl118)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket7)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket3)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl119)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth4)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight7)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight4)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth7)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl120)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket6)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket4)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl121)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth5)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight6)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktHeight5)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPktWidth6)
        Me.XtraScrollableControl30.Controls.Add(Me.LabelControl122)
        Me.XtraScrollableControl30.Controls.Add(Me.cmbPocket5)
        Me.XtraScrollableControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl30.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl30.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl30.Name = "XtraScrollableControl30"
        Me.XtraScrollableControl30.Size = New System.Drawing.Size(342, 592)
        Me.XtraScrollableControl30.TabIndex = 0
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
        Me.cmbPktHeight1.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight1.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight1.TabIndex = 28
        Me.cmbPktHeight1.Tag = "1"
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Location = New System.Drawing.Point(261, 17)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl114.TabIndex = 30
        Me.LabelControl114.Text = "Width:"
        '
        'LabelControl115
        '
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(181, 17)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl115.TabIndex = 31
        Me.LabelControl115.Text = "Height:"
        '
        'cmbPocket1
        '
        Me.cmbPocket1.Location = New System.Drawing.Point(18, 61)
        Me.cmbPocket1.Name = "cmbPocket1"
        Me.cmbPocket1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket1.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket1.Properties.DropDownRows = 25
        Me.cmbPocket1.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket1.TabIndex = 20
        Me.cmbPocket1.Tag = "1"
        '
        'cmbPktWidth2
        '
        Me.cmbPktWidth2.Enabled = False
        Me.cmbPktWidth2.Location = New System.Drawing.Point(248, 131)
        Me.cmbPktWidth2.Name = "cmbPktWidth2"
        Me.cmbPktWidth2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth2.TabIndex = 34
        Me.cmbPktWidth2.Tag = "2"
        '
        'cmbPktHeight2
        '
        Me.cmbPktHeight2.Enabled = False
        Me.cmbPktHeight2.Location = New System.Drawing.Point(172, 131)
        Me.cmbPktHeight2.Name = "cmbPktHeight2"
        Me.cmbPktHeight2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight2.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight2.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight2.TabIndex = 33
        Me.cmbPktHeight2.Tag = "2"
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl116.Appearance.Options.UseFont = True
        Me.LabelControl116.Location = New System.Drawing.Point(18, 112)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl116.TabIndex = 35
        Me.LabelControl116.Text = "Pocket 2:"
        '
        'cmbPocket8
        '
        Me.cmbPocket8.Location = New System.Drawing.Point(18, 551)
        Me.cmbPocket8.Name = "cmbPocket8"
        Me.cmbPocket8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket8.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket8.Properties.DropDownRows = 25
        Me.cmbPocket8.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket8.TabIndex = 56
        Me.cmbPocket8.Tag = "8"
        '
        'cmbPocket2
        '
        Me.cmbPocket2.Location = New System.Drawing.Point(18, 131)
        Me.cmbPocket2.Name = "cmbPocket2"
        Me.cmbPocket2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPocket2.Properties.Appearance.Options.UseFont = True
        Me.cmbPocket2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPocket2.Properties.DropDownRows = 25
        Me.cmbPocket2.Size = New System.Drawing.Size(126, 20)
        Me.cmbPocket2.TabIndex = 32
        Me.cmbPocket2.Tag = "2"
        '
        'LabelControl117
        '
        Me.LabelControl117.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.Location = New System.Drawing.Point(18, 532)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl117.TabIndex = 59
        Me.LabelControl117.Text = "Flap 4:"
        '
        'cmbPktWidth3
        '
        Me.cmbPktWidth3.Enabled = False
        Me.cmbPktWidth3.Location = New System.Drawing.Point(248, 201)
        Me.cmbPktWidth3.Name = "cmbPktWidth3"
        Me.cmbPktWidth3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktWidth3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktWidth3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktWidth3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktWidth3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktWidth3.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktWidth3.TabIndex = 38
        Me.cmbPktWidth3.Tag = "3"
        '
        'cmbPktHeight8
        '
        Me.cmbPktHeight8.Enabled = False
        Me.cmbPktHeight8.Location = New System.Drawing.Point(172, 551)
        Me.cmbPktHeight8.Name = "cmbPktHeight8"
        Me.cmbPktHeight8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight8.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight8.Size = New System.Drawing.Size(63, 20)
        Me.cmbPktHeight8.TabIndex = 57
        Me.cmbPktHeight8.Tag = "8"
        '
        'cmbPktHeight3
        '
        Me.cmbPktHeight3.Enabled = False
        Me.cmbPktHeight3.Location = New System.Drawing.Point(172, 201)
        Me.cmbPktHeight3.Name = "cmbPktHeight3"
        Me.cmbPktHeight3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPktHeight3.Properties.Appearance.Options.UseFont = True
        Me.cmbPktHeight3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPktHeight3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPktHeight3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPktHeight3.Size = New System.Drawing.Size(63, 20)
    End Sub
End Class
