Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        'optWaist6
        '
        Me.optWaist6.Name = "optWaist6"
        Me.optWaist6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist6.Properties.Appearance.Options.UseFont = True
        Me.optWaist6.Properties.Caption = "Contoured"
        Me.optWaist6.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optWaist6.Properties.RadioGroupIndex = 1
        Me.optWaist6.Size = New System.Drawing.Size(105, 19)
        Me.optWaist6.TabIndex = 4
        Me.optWaist6.TabStop = False
        Me.optWaist6.Tag = "6"
        '
        'optWaist5
        '
        Me.optWaist5.Location = New System.Drawing.Point(8, 131)
        Me.optWaist5.Name = "optWaist5"
        Me.optWaist5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist5.Properties.Appearance.Options.UseFont = True
        Me.optWaist5.Properties.Caption = "High Waist"
        Me.optWaist5.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optWaist5.Properties.RadioGroupIndex = 1
        Me.optWaist5.Size = New System.Drawing.Size(105, 19)
        Me.optWaist5.TabIndex = 3
        Me.optWaist5.TabStop = False
        Me.optWaist5.Tag = "5"
        '
        'optWaist2
        '
        Me.optWaist2.Location = New System.Drawing.Point(8, 31)
        Me.optWaist2.Name = "optWaist2"
        Me.optWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist2.Properties.Appearance.Options.UseFont = True
        Me.optWaist2.Properties.Caption = "Facing"
        Me.optWaist2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optWaist2.Properties.RadioGroupIndex = 1
        Me.optWaist2.Size = New System.Drawing.Size(105, 19)
        Me.optWaist2.TabIndex = 2
        Me.optWaist2.TabStop = False
        Me.optWaist2.Tag = "2"
        '
        'optWaist1
        '
        Me.optWaist1.EditValue = True
        Me.optWaist1.Location = New System.Drawing.Point(8, 6)
        Me.optWaist1.Name = "optWaist1"
        Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist1.Properties.Appearance.Options.UseFont = True
        Me.optWaist1.Properties.Caption = "Waistband"
        Me.optWaist1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optWaist1.Properties.RadioGroupIndex = 1
        Me.optWaist1.Size = New System.Drawing.Size(105, 19)
        Me.optWaist1.TabIndex = 1
        Me.optWaist1.Tag = "1"
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl17.Location = New System.Drawing.Point(273, 140)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(131, 111)
        Me.GroupControl17.TabIndex = 58
        Me.GroupControl17.Text = "Back Darts"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optBWaistDarts3)
        Me.XtraScrollableControl16.Controls.Add(Me.optBWaistDarts2)
        Me.XtraScrollableControl16.Controls.Add(Me.optBWaistDarts1)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'optBWaistDarts3
        '
        Me.optBWaistDarts3.Location = New System.Drawing.Point(10, 61)
        Me.optBWaistDarts3.Name = "optBWaistDarts3"
        Me.optBWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts3.Properties.Caption = "3 Darts"
        Me.optBWaistDarts3.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts3.TabIndex = 2
        Me.optBWaistDarts3.TabStop = False
        Me.optBWaistDarts3.Tag = "3"
        '
        'optBWaistDarts2
        '
        Me.optBWaistDarts2.Location = New System.Drawing.Point(10, 36)
        Me.optBWaistDarts2.Name = "optBWaistDarts2"
        Me.optBWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts2.Properties.Caption = "2 Darts"
        Me.optBWaistDarts2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts2.TabIndex = 1
        Me.optBWaistDarts2.TabStop = False
        Me.optBWaistDarts2.Tag = "2"
        '
        'optBWaistDarts1
        '
        Me.optBWaistDarts1.EditValue = True
        Me.optBWaistDarts1.Location = New System.Drawing.Point(10, 11)
        Me.optBWaistDarts1.Name = "optBWaistDarts1"
        Me.optBWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts1.Properties.Caption = "1 Dart"
        Me.optBWaistDarts1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optBWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts1.TabIndex = 0
        Me.optBWaistDarts1.Tag = "1"
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(273, 13)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(131, 111)
        Me.GroupControl16.TabIndex = 57
        Me.GroupControl16.Text = "Front Darts"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optFWaistDarts3)
        Me.XtraScrollableControl15.Controls.Add(Me.optFWaistDarts2)
        Me.XtraScrollableControl15.Controls.Add(Me.optFWaistDarts1)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optFWaistDarts3
        '
        Me.optFWaistDarts3.Location = New System.Drawing.Point(10, 58)
        Me.optFWaistDarts3.Name = "optFWaistDarts3"
        Me.optFWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts3.Properties.Caption = "3 Darts"
        Me.optFWaistDarts3.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts3.TabIndex = 2
        Me.optFWaistDarts3.TabStop = False
        Me.optFWaistDarts3.Tag = "3"
        '
        'optFWaistDarts2
        '
        Me.optFWaistDarts2.Location = New System.Drawing.Point(10, 33)
        Me.optFWaistDarts2.Name = "optFWaistDarts2"
        Me.optFWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts2.Properties.Caption = "2 Darts"
        Me.optFWaistDarts2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts2.TabIndex = 1
        Me.optFWaistDarts2.TabStop = False
        Me.optFWaistDarts2.Tag = "2"
        '
        'optFWaistDarts1
        '
        Me.optFWaistDarts1.EditValue = True
        Me.optFWaistDarts1.Location = New System.Drawing.Point(10, 8)
        Me.optFWaistDarts1.Name = "optFWaistDarts1"
        Me.optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts1.Properties.Caption = "1 Dart"
        Me.optFWaistDarts1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optFWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts1.TabIndex = 0
        Me.optFWaistDarts1.Tag = "1"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(143, 391)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(118, 166)
        Me.GroupControl12.TabIndex = 55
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
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(114, 142)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(10, 111)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(10, 86)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(10, 61)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(10, 36)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.EditValue = True
        Me.optSkirtLength1.Location = New System.Drawing.Point(10, 11)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.Tag = "1"
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl10)
        Me.grpHemSweep.Location = New System.Drawing.Point(273, 271)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(131, 111)
        Me.grpHemSweep.TabIndex = 54
        Me.grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep3)
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl10.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(127, 87)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optHemSweep3
        '
        Me.optHemSweep3.Location = New System.Drawing.Point(10, 62)
        Me.optHemSweep3.Name = "optHemSweep3"
        Me.optHemSweep3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep3.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep3.Properties.Caption = "Tapered"
        Me.optHemSweep3.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optHemSweep3.Properties.RadioGroupIndex = 1
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep3.TabIndex = 2
        Me.optHemSweep3.TabStop = False
        Me.optHemSweep3.Tag = "3"
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(10, 37)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(10, 12)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'grpUYoke
        '
        Me.grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUYoke.Appearance.Options.UseBackColor = True
        Me.grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUYoke.AppearanceCaption.Options.UseFont = True
        Me.grpUYoke.Controls.Add(Me.XtraScrollableControl8)
        Me.grpUYoke.Location = New System.Drawing.Point(11, 391)
        Me.grpUYoke.Name = "grpUYoke"
        Me.grpUYoke.Size = New System.Drawing.Size(121, 222)
        Me.grpUYoke.TabIndex = 53
        Me.grpUYoke.Text = "Yoke Skirt"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke7)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke6)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke5)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke4)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke3)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke2)
        Me.XtraScrollableControl8.Controls.Add(Me.optSkirtYoke1)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(117, 198)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optSkirtYoke7
        '
        Me.optSkirtYoke7.Enabled = False
        Me.optSkirtYoke7.Location = New System.Drawing.Point(10, 160)
        Me.optSkirtYoke7.Name = "optSkirtYoke7"
        Me.optSkirtYoke7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke7.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke7.Properties.Caption = "Circle"
        Me.optSkirtYoke7.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke7.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke7.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke7.TabIndex = 9
        Me.optSkirtYoke7.TabStop = False
        Me.optSkirtYoke7.Tag = "7"
        '
        'optSkirtYoke6
        '
        Me.optSkirtYoke6.Enabled = False
        Me.optSkirtYoke6.Location = New System.Drawing.Point(10, 135)
        Me.optSkirtYoke6.Name = "optSkirtYoke6"
        Me.optSkirtYoke6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke6.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke6.Properties.Caption = "Draped"
        Me.optSkirtYoke6.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke6.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke6.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke6.TabIndex = 9
        Me.optSkirtYoke6.TabStop = False
        Me.optSkirtYoke6.Tag = "6"
        '
        'optSkirtYoke5
        '
        Me.optSkirtYoke5.Enabled = False
        Me.optSkirtYoke5.Location = New System.Drawing.Point(10, 110)
        Me.optSkirtYoke5.Name = "optSkirtYoke5"
        Me.optSkirtYoke5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke5.Properties.Caption = "Handkerchief"
        Me.optSkirtYoke5.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke5.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke5.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke5.TabIndex = 8
        Me.optSkirtYoke5.TabStop = False
        Me.optSkirtYoke5.Tag = "5"
        '
        'optSkirtYoke4
        '
        Me.optSkirtYoke4.Enabled = False
        Me.optSkirtYoke4.Location = New System.Drawing.Point(10, 85)
        Me.optSkirtYoke4.Name = "optSkirtYoke4"
        Me.optSkirtYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke4.Properties.Caption = "Pleated"
        Me.optSkirtYoke4.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke4.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke4.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke4.TabIndex = 7
        Me.optSkirtYoke4.TabStop = False
        Me.optSkirtYoke4.Tag = "4"
        '
        'optSkirtYoke3
        '
        Me.optSkirtYoke3.Enabled = False
        Me.optSkirtYoke3.Location = New System.Drawing.Point(10, 60)
        Me.optSkirtYoke3.Name = "optSkirtYoke3"
        Me.optSkirtYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke3.Properties.Caption = "Gored"
        Me.optSkirtYoke3.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke3.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke3.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke3.TabIndex = 6
        Me.optSkirtYoke3.TabStop = False
        Me.optSkirtYoke3.Tag = "3"
        '
        'optSkirtYoke2
        '
        Me.optSkirtYoke2.Enabled = False
        Me.optSkirtYoke2.Location = New System.Drawing.Point(10, 35)
        Me.optSkirtYoke2.Name = "optSkirtYoke2"
        Me.optSkirtYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke2.Properties.Caption = "Gathered"
        Me.optSkirtYoke2.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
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
        Me.optSkirtYoke1.Location = New System.Drawing.Point(10, 10)
        Me.optSkirtYoke1.Name = "optSkirtYoke1"
        Me.optSkirtYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke1.Properties.Caption = "Straight"
        Me.optSkirtYoke1.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optSkirtYoke1.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke1.TabIndex = 1
        Me.optSkirtYoke1.Tag = "1"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl17)
        Me.grpStyle.Location = New System.Drawing.Point(11, 13)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(250, 369)
        Me.grpStyle.TabIndex = 51
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl17.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl17.Controls.Add(Me.LabelControl62)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle26)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle27)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle25)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle23)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle22)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl17.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl17.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        Me.XtraScrollableControl17.Size = New System.Drawing.Size(246, 345)
        Me.XtraScrollableControl17.TabIndex = 0
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(134, 212)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Crinoline"
        Me.optStyle11.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(105, 19)
        Me.optStyle11.TabIndex = 139
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseBackColor = True
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = [DevExpress].XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl62.Location = New System.Drawing.Point(121, 10)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(2, 320)
        Me.LabelControl62.TabIndex = 152
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(134, 187)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Dirndl"
        Me.optStyle24.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(105, 19)
        Me.optStyle24.TabIndex = 46
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle26
        '
        Me.optStyle26.Location = New System.Drawing.Point(10, 62)
        Me.optStyle26.Name = "optStyle26"
        Me.optStyle26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle26.Properties.Appearance.Options.UseFont = True
        Me.optStyle26.Properties.Caption = "Box Pleats"
        Me.optStyle26.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle26.Properties.RadioGroupIndex = 1
        Me.optStyle26.Size = New System.Drawing.Size(105, 19)
        Me.optStyle26.TabIndex = 46
        Me.optStyle26.TabStop = False
        Me.optStyle26.Tag = "26"
        '
        'optStyle27
        '
        Me.optStyle27.Location = New System.Drawing.Point(10, 287)
        Me.optStyle27.Name = "optStyle27"
        Me.optStyle27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle27.Properties.Appearance.Options.UseFont = True
        Me.optStyle27.Properties.Caption = "Scarf Hem"
        Me.optStyle27.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle27.Properties.RadioGroupIndex = 1
        Me.optStyle27.Size = New System.Drawing.Size(105, 19)
        Me.optStyle27.TabIndex = 46
        Me.optStyle27.TabStop = False
        Me.optStyle27.Tag = "27"
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(133, 262)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Hoop Skirt"
        Me.optStyle25.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(105, 19)
        Me.optStyle25.TabIndex = 46
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(133, 237)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Petticoat"
        Me.optStyle23.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(105, 19)
        Me.optStyle23.TabIndex = 46
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(134, 162)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Chevron"
        Me.optStyle21.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(105, 19)
        Me.optStyle21.TabIndex = 15
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(134, 137)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Eight Panel"
        Me.optStyle18.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(105, 19)
        Me.optStyle18.TabIndex = 15
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(10, 262)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Handkerchief"
        Me.optStyle14.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(105, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(134, 112)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Asymmetrical"
        Me.optStyle17.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(105, 19)
        Me.optStyle17.TabIndex = 14
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(134, 87)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Paper Bag"
        Me.optStyle16.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(105, 19)
        Me.optStyle16.TabIndex = 13
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(134, 62)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Sarong"
        Me.optStyle20.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(105, 19)
        Me.optStyle20.TabIndex = 12
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(134, 37)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Flounced"
        Me.optStyle19.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(105, 19)
        Me.optStyle19.TabIndex = 12
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(10, 87)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Knife Pleats"
        Me.optStyle8.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(105, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(10, 237)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Puzzle"
        Me.optStyle22.Properties.CheckStyle = CType(-1, [DevExpress].XtraEditors.Controls.CheckStyles)
    End Sub

End Class
