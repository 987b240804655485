Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        XtraScrollableControl16.Controls.Add(Me.optBWaistDarts2)
        XtraScrollableControl16.Controls.Add(Me.optBWaistDarts1)
        XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl16.Name = "XtraScrollableControl16"
        XtraScrollableControl16.Size = New System.Drawing.Size(127, 87)
        XtraScrollableControl16.TabIndex = 0
        '
        'optBWaistDarts3
        '
        Me.optBWaistDarts3.Location = New System.Drawing.Point(7, 57)
        Me.optBWaistDarts3.Name = "optBWaistDarts3"
        Me.optBWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts3.Properties.Caption = "3 Darts"
        Me.optBWaistDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optBWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts3.TabIndex = 2
        Me.optBWaistDarts3.TabStop = False
        Me.optBWaistDarts3.Tag = "3"
        '
        'optBWaistDarts2
        '
        Me.optBWaistDarts2.Location = New System.Drawing.Point(7, 32)
        Me.optBWaistDarts2.Name = "optBWaistDarts2"
        Me.optBWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts2.Properties.Caption = "2 Darts"
        Me.optBWaistDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optBWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts2.TabIndex = 1
        Me.optBWaistDarts2.TabStop = False
        Me.optBWaistDarts2.Tag = "2"
        '
        'optBWaistDarts1
        '
        Me.optBWaistDarts1.EditValue = True
        Me.optBWaistDarts1.Location = New System.Drawing.Point(7, 7)
        Me.optBWaistDarts1.Name = "optBWaistDarts1"
        Me.optBWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optBWaistDarts1.Properties.Caption = "1 Dart"
        Me.optBWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optBWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optBWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optBWaistDarts1.TabIndex = 0
        Me.optBWaistDarts1.Tag = "1"
        '
        'GroupControl16
        '
        GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        GroupControl16.Appearance.Options.UseBackColor = True
        GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl16.AppearanceCaption.Options.UseFont = True
        GroupControl16.Controls.Add(XtraScrollableControl15)
        GroupControl16.Location = New System.Drawing.Point(272, 11)
        GroupControl16.Name = "GroupControl16"
        GroupControl16.Size = New System.Drawing.Size(131, 111)
        GroupControl16.TabIndex = 27
        GroupControl16.Text = "Front Darts"
        '
        'XtraScrollableControl15
        '
        XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl15.Appearance.Options.UseBackColor = True
        XtraScrollableControl15.Controls.Add(Me.optFWaistDarts3)
        XtraScrollableControl15.Controls.Add(Me.optFWaistDarts2)
        XtraScrollableControl15.Controls.Add(Me.optFWaistDarts1)
        XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl15.Name = "XtraScrollableControl15"
        XtraScrollableControl15.Size = New System.Drawing.Size(127, 87)
        XtraScrollableControl15.TabIndex = 0
        '
        'optFWaistDarts3
        '
        Me.optFWaistDarts3.Location = New System.Drawing.Point(7, 54)
        Me.optFWaistDarts3.Name = "optFWaistDarts3"
        Me.optFWaistDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts3.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts3.Properties.Caption = "3 Darts"
        Me.optFWaistDarts3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFWaistDarts3.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts3.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts3.TabIndex = 2
        Me.optFWaistDarts3.TabStop = False
        Me.optFWaistDarts3.Tag = "3"
        '
        'optFWaistDarts2
        '
        Me.optFWaistDarts2.Location = New System.Drawing.Point(7, 29)
        Me.optFWaistDarts2.Name = "optFWaistDarts2"
        Me.optFWaistDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts2.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts2.Properties.Caption = "2 Darts"
        Me.optFWaistDarts2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFWaistDarts2.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts2.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts2.TabIndex = 1
        Me.optFWaistDarts2.TabStop = False
        Me.optFWaistDarts2.Tag = "2"
        '
        'optFWaistDarts1
        '
        Me.optFWaistDarts1.EditValue = True
        Me.optFWaistDarts1.Location = New System.Drawing.Point(7, 4)
        Me.optFWaistDarts1.Name = "optFWaistDarts1"
        Me.optFWaistDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFWaistDarts1.Properties.Appearance.Options.UseFont = True
        Me.optFWaistDarts1.Properties.Caption = "1 Dart"
        Me.optFWaistDarts1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optFWaistDarts1.Properties.RadioGroupIndex = 1
        Me.optFWaistDarts1.Size = New System.Drawing.Size(78, 19)
        Me.optFWaistDarts1.TabIndex = 0
        Me.optFWaistDarts1.Tag = "1"
        '
        'GroupControl12
        '
        GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        GroupControl12.Appearance.Options.UseBackColor = True
        GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupControl12.AppearanceCaption.Options.UseFont = True
        GroupControl12.Controls.Add(XtraScrollableControl59)
        GroupControl12.Location = New System.Drawing.Point(137, 413)
        GroupControl12.Name = "GroupControl12"
        GroupControl12.Size = New System.Drawing.Size(123, 166)
        GroupControl12.TabIndex = 25
        GroupControl12.Text = "Skirt Length"
        '
        'XtraScrollableControl59
        '
        XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl59.Appearance.Options.UseBackColor = True
        XtraScrollableControl59.Controls.Add(Me.optSkirtLength5)
        XtraScrollableControl59.Controls.Add(Me.optSkirtLength4)
        XtraScrollableControl59.Controls.Add(Me.optSkirtLength3)
        XtraScrollableControl59.Controls.Add(Me.optSkirtLength2)
        XtraScrollableControl59.Controls.Add(Me.optSkirtLength1)
        XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl59.Name = "XtraScrollableControl59"
        XtraScrollableControl59.Size = New System.Drawing.Size(119, 142)
        XtraScrollableControl59.TabIndex = 0
        '
        'optSkirtLength5
        '
        Me.optSkirtLength5.Location = New System.Drawing.Point(7, 108)
        Me.optSkirtLength5.Name = "optSkirtLength5"
        Me.optSkirtLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength5.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength5.Properties.Caption = "Floor"
        Me.optSkirtLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtLength5.Properties.RadioGroupIndex = 1
        Me.optSkirtLength5.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength5.TabIndex = 4
        Me.optSkirtLength5.TabStop = False
        Me.optSkirtLength5.Tag = "5"
        '
        'optSkirtLength4
        '
        Me.optSkirtLength4.Location = New System.Drawing.Point(7, 83)
        Me.optSkirtLength4.Name = "optSkirtLength4"
        Me.optSkirtLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength4.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength4.Properties.Caption = "Maxi"
        Me.optSkirtLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtLength4.Properties.RadioGroupIndex = 1
        Me.optSkirtLength4.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength4.TabIndex = 3
        Me.optSkirtLength4.TabStop = False
        Me.optSkirtLength4.Tag = "4"
        '
        'optSkirtLength3
        '
        Me.optSkirtLength3.Location = New System.Drawing.Point(7, 58)
        Me.optSkirtLength3.Name = "optSkirtLength3"
        Me.optSkirtLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength3.Properties.Caption = "Midi"
        Me.optSkirtLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtLength3.Properties.RadioGroupIndex = 1
        Me.optSkirtLength3.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength3.TabIndex = 2
        Me.optSkirtLength3.TabStop = False
        Me.optSkirtLength3.Tag = "3"
        '
        'optSkirtLength2
        '
        Me.optSkirtLength2.Location = New System.Drawing.Point(7, 33)
        Me.optSkirtLength2.Name = "optSkirtLength2"
        Me.optSkirtLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength2.Properties.Caption = "Knee"
        Me.optSkirtLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtLength2.Properties.RadioGroupIndex = 1
        Me.optSkirtLength2.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength2.TabIndex = 1
        Me.optSkirtLength2.TabStop = False
        Me.optSkirtLength2.Tag = "2"
        '
        'optSkirtLength1
        '
        Me.optSkirtLength1.EditValue = True
        Me.optSkirtLength1.Location = New System.Drawing.Point(7, 8)
        Me.optSkirtLength1.Name = "optSkirtLength1"
        Me.optSkirtLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtLength1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtLength1.Properties.Caption = "Mini"
        Me.optSkirtLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtLength1.Properties.RadioGroupIndex = 1
        Me.optSkirtLength1.Size = New System.Drawing.Size(90, 19)
        Me.optSkirtLength1.TabIndex = 0
        Me.optSkirtLength1.Tag = "1"
        '
        'grpHemSweep
        '
        grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        grpHemSweep.Appearance.Options.UseBackColor = True
        grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpHemSweep.AppearanceCaption.Options.UseFont = True
        grpHemSweep.Controls.Add(XtraScrollableControl10)
        grpHemSweep.Location = New System.Drawing.Point(272, 248)
        grpHemSweep.Name = "grpHemSweep"
        grpHemSweep.Size = New System.Drawing.Size(131, 111)
        grpHemSweep.TabIndex = 10
        grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl10
        '
        XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl10.Appearance.Options.UseBackColor = True
        XtraScrollableControl10.Controls.Add(Me.optHemSweep3)
        XtraScrollableControl10.Controls.Add(Me.optHemSweep2)
        XtraScrollableControl10.Controls.Add(Me.optHemSweep1)
        XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl10.Name = "XtraScrollableControl10"
        XtraScrollableControl10.Size = New System.Drawing.Size(127, 87)
        XtraScrollableControl10.TabIndex = 0
        '
        'optHemSweep3
        '
        Me.optHemSweep3.Location = New System.Drawing.Point(7, 58)
        Me.optHemSweep3.Name = "optHemSweep3"
        Me.optHemSweep3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep3.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep3.Properties.Caption = "Tapered"
        Me.optHemSweep3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optHemSweep3.Properties.RadioGroupIndex = 1
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep3.TabIndex = 2
        Me.optHemSweep3.TabStop = False
        Me.optHemSweep3.Tag = "3"
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(7, 33)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(7, 8)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'grpUYoke
        '
        grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        grpUYoke.Appearance.Options.UseBackColor = True
        grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUYoke.AppearanceCaption.Options.UseFont = True
        grpUYoke.Controls.Add(XtraScrollableControl7)
        grpUYoke.Location = New System.Drawing.Point(10, 413)
        grpUYoke.Name = "grpUYoke"
        grpUYoke.Size = New System.Drawing.Size(121, 222)
        grpUYoke.TabIndex = 7
        grpUYoke.Text = "Yoke Skirt"
        '
        'XtraScrollableControl7
        '
        XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl7.Appearance.Options.UseBackColor = True
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke7)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke6)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke5)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke4)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke3)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke2)
        XtraScrollableControl7.Controls.Add(Me.optSkirtYoke1)
        XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl7.Name = "XtraScrollableControl7"
        XtraScrollableControl7.Size = New System.Drawing.Size(117, 198)
        XtraScrollableControl7.TabIndex = 0
        '
        'optSkirtYoke7
        '
        Me.optSkirtYoke7.Enabled = False
        Me.optSkirtYoke7.Location = New System.Drawing.Point(10, 160)
        Me.optSkirtYoke7.Name = "optSkirtYoke7"
        Me.optSkirtYoke7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke7.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke7.Properties.Caption = "Circle"
        Me.optSkirtYoke7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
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
        Me.optSkirtYoke1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optSkirtYoke1.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke1.TabIndex = 1
        Me.optSkirtYoke1.Tag = "1"
        '
        'grpStyle
        '
        grpStyle.Appearance.BackColor = System.Drawing.Color.White
        grpStyle.Appearance.Options.UseBackColor = True
        grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpStyle.AppearanceCaption.Options.UseFont = True
        grpStyle.Controls.Add(XtraScrollableControl6)
        grpStyle.Location = New System.Drawing.Point(10, 11)
        grpStyle.Name = "grpStyle"
        grpStyle.Size = New System.Drawing.Size(250, 391)
        grpStyle.TabIndex = 0
        grpStyle.Text = "Style"
        '
        'XtraScrollableControl6
        '
        XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl6.Appearance.Options.UseBackColor = True
        XtraScrollableControl6.Controls.Add(LabelControl62)
        XtraScrollableControl6.Controls.Add(Me.optStyle24)
        XtraScrollableControl6.Controls.Add(Me.optStyle26)
        XtraScrollableControl6.Controls.Add(Me.optStyle28)
        XtraScrollableControl6.Controls.Add(Me.optStyle27)
        XtraScrollableControl6.Controls.Add(Me.optStyle25)
        XtraScrollableControl6.Controls.Add(Me.optStyle23)
        XtraScrollableControl6.Controls.Add(Me.optStyle22)
        XtraScrollableControl6.Controls.Add(Me.optStyle21)
        XtraScrollableControl6.Controls.Add(Me.optStyle18)
        XtraScrollableControl6.Controls.Add(Me.optStyle14)
        XtraScrollableControl6.Controls.Add(Me.optStyle17)
        XtraScrollableControl6.Controls.Add(Me.optStyle13)
        XtraScrollableControl6.Controls.Add(Me.optStyle16)
        XtraScrollableControl6.Controls.Add(Me.optStyle12)
        XtraScrollableControl6.Controls.Add(Me.optStyle20)
        XtraScrollableControl6.Controls.Add(Me.optStyle19)
        XtraScrollableControl6.Controls.Add(Me.optStyle8)
        XtraScrollableControl6.Controls.Add(Me.optStyle15)
        XtraScrollableControl6.Controls.Add(Me.optStyle11)
        XtraScrollableControl6.Controls.Add(Me.optStyle10)
        XtraScrollableControl6.Controls.Add(Me.optStyle6)
        XtraScrollableControl6.Controls.Add(Me.optStyle5)
        XtraScrollableControl6.Controls.Add(Me.optStyle4)
        XtraScrollableControl6.Controls.Add(Me.optStyle9)
        XtraScrollableControl6.Controls.Add(Me.optStyle7)
        XtraScrollableControl6.Controls.Add(Me.optStyle3)
        XtraScrollableControl6.Controls.Add(Me.optStyle2)
        XtraScrollableControl6.Controls.Add(Me.optStyle1)
        XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl6.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl6.Name = "XtraScrollableControl6"
        XtraScrollableControl6.Size = New System.Drawing.Size(246, 367)
        XtraScrollableControl6.TabIndex = 0
        '
        'LabelControl62
        '
        LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl62.Appearance.Options.UseBackColor = True
        LabelControl62.Appearance.Options.UseFont = True
        LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl62.Location = New System.Drawing.Point(117, 6)
        LabelControl62.Name = "LabelControl62"
        LabelControl62.Size = New System.Drawing.Size(2, 340)
        LabelControl62.TabIndex = 152
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(132, 208)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Dirndl"
        Me.optStyle24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(105, 19)
        Me.optStyle24.TabIndex = 46
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle26
        '
        Me.optStyle26.Location = New System.Drawing.Point(6, 58)
        Me.optStyle26.Name = "optStyle26"
        Me.optStyle26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle26.Properties.Appearance.Options.UseFont = True
        Me.optStyle26.Properties.Caption = "Box Pleats"
        Me.optStyle26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle26.Properties.RadioGroupIndex = 1
        Me.optStyle26.Size = New System.Drawing.Size(105, 19)
        Me.optStyle26.TabIndex = 46
        Me.optStyle26.TabStop = False
        Me.optStyle26.Tag = "26"
        '
        'optStyle28
        '
        Me.optStyle28.Location = New System.Drawing.Point(129, 333)
        Me.optStyle28.Name = "optStyle28"
        Me.optStyle28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle28.Properties.Appearance.Options.UseFont = True
        Me.optStyle28.Properties.Caption = "Inset Panel"
        Me.optStyle28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle28.Properties.RadioGroupIndex = 1
        Me.optStyle28.Size = New System.Drawing.Size(105, 19)
        Me.optStyle28.TabIndex = 46
        Me.optStyle28.TabStop = False
        Me.optStyle28.Tag = "28"
        '
        'optStyle27
        '
        Me.optStyle27.Location = New System.Drawing.Point(129, 308)
        Me.optStyle27.Name = "optStyle27"
        Me.optStyle27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle27.Properties.Appearance.Options.UseFont = True
        Me.optStyle27.Properties.Caption = "Scarf Hem"
        Me.optStyle27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle27.Properties.RadioGroupIndex = 1
        Me.optStyle27.Size = New System.Drawing.Size(105, 19)
        Me.optStyle27.TabIndex = 46
        Me.optStyle27.TabStop = False
        Me.optStyle27.Tag = "27"
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(129, 283)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Hoop Skirt"
        Me.optStyle25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(105, 19)
        Me.optStyle25.TabIndex = 46
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(129, 258)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Petticoat"
        Me.optStyle23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(105, 19)
        Me.optStyle23.TabIndex = 46
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(132, 233)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Crinoline"
        Me.optStyle22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(105, 19)
        Me.optStyle22.TabIndex = 15
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(132, 183)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Chevron"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(105, 19)
        Me.optStyle21.TabIndex = 15
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(132, 158)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Eight Panel"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(105, 19)
        Me.optStyle18.TabIndex = 15
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(132, 8)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Handkerchief"
        Me.optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(105, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(132, 133)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Asymmetrical"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(105, 19)
        Me.optStyle17.TabIndex = 14
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(6, 333)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Inset Hem"
        Me.optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(105, 19)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(132, 108)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Paper Bag"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(105, 19)
        Me.optStyle16.TabIndex = 13
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(6, 308)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "A-Line"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(105, 19)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(132, 83)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Sarong"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(105, 19)
        Me.optStyle20.TabIndex = 12
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(132, 58)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Flounced"
        Me.optStyle19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(105, 19)
        Me.optStyle19.TabIndex = 12
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(6, 83)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Knife Pleats"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(105, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(132, 33)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Tiered"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(105, 19)
        Me.optStyle15.TabIndex = 11
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(6, 283)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Slinky"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(105, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(6, 258)
        Me.optStyle10.Name = "optStyle10"
    End Sub

End Class
