Partial Public Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.optYokeSeam3.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam3.Properties.Caption = "Chest"
        Me.optYokeSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYokeSeam3.Properties.RadioGroupIndex = 2
        Me.optYokeSeam3.Size = New System.Drawing.Size(105, 27)
        Me.optYokeSeam3.TabIndex = 22
        Me.optYokeSeam3.TabStop = False
        Me.optYokeSeam3.Tag = "3"
        '
        'optYokeSeam2
        '
        Me.optYokeSeam2.Enabled = False
        Me.optYokeSeam2.Location = New System.Drawing.Point(10, 98)
        Me.optYokeSeam2.Name = "optYokeSeam2"
        Me.optYokeSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam2.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam2.Properties.Caption = "Shoulder"
        Me.optYokeSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYokeSeam2.Properties.RadioGroupIndex = 2
        Me.optYokeSeam2.Size = New System.Drawing.Size(105, 27)
        Me.optYokeSeam2.TabIndex = 21
        Me.optYokeSeam2.TabStop = False
        Me.optYokeSeam2.Tag = "2"
        '
        'optYokeStyle2
        '
        Me.optYokeStyle2.Enabled = False
        Me.optYokeStyle2.Location = New System.Drawing.Point(10, 240)
        Me.optYokeStyle2.Name = "optYokeStyle2"
        Me.optYokeStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle2.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle2.Properties.Caption = "Curved"
        Me.optYokeStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYokeStyle2.Properties.RadioGroupIndex = 1
        Me.optYokeStyle2.Size = New System.Drawing.Size(105, 27)
        Me.optYokeStyle2.TabIndex = 24
        Me.optYokeStyle2.TabStop = False
        Me.optYokeStyle2.Tag = "2"
        '
        'optYokeSeam1
        '
        Me.optYokeSeam1.EditValue = True
        Me.optYokeSeam1.Enabled = False
        Me.optYokeSeam1.Location = New System.Drawing.Point(10, 73)
        Me.optYokeSeam1.Name = "optYokeSeam1"
        Me.optYokeSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam1.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam1.Properties.Caption = "Armscye"
        Me.optYokeSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYokeSeam1.Properties.RadioGroupIndex = 2
        Me.optYokeSeam1.Size = New System.Drawing.Size(105, 27)
        Me.optYokeSeam1.TabIndex = 20
        Me.optYokeSeam1.Tag = "1"
        '
        'optYokeStyle1
        '
        Me.optYokeStyle1.EditValue = True
        Me.optYokeStyle1.Enabled = False
        Me.optYokeStyle1.Location = New System.Drawing.Point(10, 215)
        Me.optYokeStyle1.Name = "optYokeStyle1"
        Me.optYokeStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeStyle1.Properties.Appearance.Options.UseFont = True
        Me.optYokeStyle1.Properties.Caption = "Straight"
        Me.optYokeStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optYokeStyle1.Properties.RadioGroupIndex = 1
        Me.optYokeStyle1.Size = New System.Drawing.Size(105, 27)
        Me.optYokeStyle1.TabIndex = 23
        Me.optYokeStyle1.Tag = "1"
        '
        'chkBYoke
        '
        Me.chkBYoke.Enabled = False
        Me.chkBYoke.Location = New System.Drawing.Point(10, 33)
        Me.chkBYoke.Name = "chkBYoke"
        Me.chkBYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBYoke.Properties.Appearance.Options.UseFont = True
        Me.chkBYoke.Properties.Caption = "Back Yoke"
        Me.chkBYoke.Size = New System.Drawing.Size(105, 27)
        Me.chkBYoke.TabIndex = 19
        '
        'chkFYoke
        '
        Me.chkFYoke.Enabled = False
        Me.chkFYoke.Location = New System.Drawing.Point(10, 8)
        Me.chkFYoke.Name = "chkFYoke"
        Me.chkFYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFYoke.Properties.Appearance.Options.UseFont = True
        Me.chkFYoke.Properties.Caption = "Front Yoke"
        Me.chkFYoke.Size = New System.Drawing.Size(105, 27)
        Me.chkFYoke.TabIndex = 8
        '
        'grpBNeck
        '
        Me.grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBNeck.Appearance.Options.UseBackColor = True
        Me.grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNeck.AppearanceCaption.Options.UseFont = True
        Me.grpBNeck.Controls.Add(Me.optBNeck4)
        Me.grpBNeck.Controls.Add(Me.scrollBNeck)
        Me.grpBNeck.Controls.Add(Me.optBNeck8)
        Me.grpBNeck.Controls.Add(Me.optBNeck9)
        Me.grpBNeck.Location = New System.Drawing.Point(525, 11)
        Me.grpBNeck.Name = "grpBNeck"
        Me.grpBNeck.Size = New System.Drawing.Size(135, 207)
        Me.grpBNeck.TabIndex = 56
        Me.grpBNeck.Text = "Back Neck"
        '
        'optBNeck4
        '
        Me.optBNeck4.Location = New System.Drawing.Point(145, 107)
        Me.optBNeck4.Name = "optBNeck4"
        Me.optBNeck4.Properties.Caption = "Boat"
        Me.optBNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck4.Properties.RadioGroupIndex = 1
        Me.optBNeck4.Size = New System.Drawing.Size(68, 27)
        Me.optBNeck4.TabIndex = 11
        Me.optBNeck4.TabStop = False
        Me.optBNeck4.Tag = "4"
        '
        'scrollBNeck
        '
        Me.scrollBNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollBNeck.Appearance.Options.UseBackColor = True
        Me.scrollBNeck.Controls.Add(Me.optBNeck14)
        Me.scrollBNeck.Controls.Add(Me.optBNeck7)
        Me.scrollBNeck.Controls.Add(Me.optBNeck6)
        Me.scrollBNeck.Controls.Add(Me.optBNeck5)
        Me.scrollBNeck.Controls.Add(Me.optBNeck3)
        Me.scrollBNeck.Controls.Add(Me.optBNeck2)
        Me.scrollBNeck.Controls.Add(Me.optBNeck1)
        Me.scrollBNeck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollBNeck.Location = New System.Drawing.Point(2, 34)
        Me.scrollBNeck.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollBNeck.Name = "scrollBNeck"
        Me.scrollBNeck.Size = New System.Drawing.Size(131, 171)
        Me.scrollBNeck.TabIndex = 0
        Me.scrollBNeck.Tag = "3"
        '
        'optBNeck14
        '
        Me.optBNeck14.Location = New System.Drawing.Point(8, 129)
        Me.optBNeck14.Name = "optBNeck14"
        Me.optBNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck14.Properties.Appearance.Options.UseFont = True
        Me.optBNeck14.Properties.Caption = "Keyhole"
        Me.optBNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck14.Properties.RadioGroupIndex = 1
        Me.optBNeck14.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck14.TabIndex = 9
        Me.optBNeck14.TabStop = False
        Me.optBNeck14.Tag = "14"
        '
        'optBNeck7
        '
        Me.optBNeck7.Location = New System.Drawing.Point(8, 154)
        Me.optBNeck7.Name = "optBNeck7"
        Me.optBNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck7.Properties.Appearance.Options.UseFont = True
        Me.optBNeck7.Properties.Caption = "Diamond"
        Me.optBNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck7.Properties.RadioGroupIndex = 1
        Me.optBNeck7.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck7.TabIndex = 8
        Me.optBNeck7.TabStop = False
        Me.optBNeck7.Tag = "7"
        '
        'optBNeck6
        '
        Me.optBNeck6.Location = New System.Drawing.Point(8, 104)
        Me.optBNeck6.Name = "optBNeck6"
        Me.optBNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck6.Properties.Appearance.Options.UseFont = True
        Me.optBNeck6.Properties.Caption = "Square"
        Me.optBNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck6.Properties.RadioGroupIndex = 1
        Me.optBNeck6.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck6.TabIndex = 7
        Me.optBNeck6.TabStop = False
        Me.optBNeck6.Tag = "6"
        '
        'optBNeck5
        '
        Me.optBNeck5.Location = New System.Drawing.Point(8, 79)
        Me.optBNeck5.Name = "optBNeck5"
        Me.optBNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck5.Properties.Appearance.Options.UseFont = True
        Me.optBNeck5.Properties.Caption = "Curved Vee"
        Me.optBNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck5.Properties.RadioGroupIndex = 1
        Me.optBNeck5.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck5.TabIndex = 6
        Me.optBNeck5.TabStop = False
        Me.optBNeck5.Tag = "5"
        '
        'optBNeck3
        '
        Me.optBNeck3.Location = New System.Drawing.Point(8, 54)
        Me.optBNeck3.Name = "optBNeck3"
        Me.optBNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck3.Properties.Appearance.Options.UseFont = True
        Me.optBNeck3.Properties.Caption = "Straight Vee"
        Me.optBNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck3.Properties.RadioGroupIndex = 1
        Me.optBNeck3.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck3.TabIndex = 2
        Me.optBNeck3.TabStop = False
        Me.optBNeck3.Tag = "3"
        '
        'optBNeck2
        '
        Me.optBNeck2.Location = New System.Drawing.Point(8, 29)
        Me.optBNeck2.Name = "optBNeck2"
        Me.optBNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck2.Properties.Appearance.Options.UseFont = True
        Me.optBNeck2.Properties.Caption = "Scoop"
        Me.optBNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck2.Properties.RadioGroupIndex = 1
        Me.optBNeck2.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck2.TabIndex = 1
        Me.optBNeck2.TabStop = False
        Me.optBNeck2.Tag = "2"
        '
        'optBNeck1
        '
        Me.optBNeck1.EditValue = True
        Me.optBNeck1.Location = New System.Drawing.Point(8, 4)
        Me.optBNeck1.Name = "optBNeck1"
        Me.optBNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBNeck1.Properties.Appearance.Options.UseFont = True
        Me.optBNeck1.Properties.Caption = "Jewel"
        Me.optBNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck1.Properties.RadioGroupIndex = 1
        Me.optBNeck1.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck1.TabIndex = 0
        Me.optBNeck1.Tag = "1"
        '
        'optBNeck8
        '
        Me.optBNeck8.Location = New System.Drawing.Point(8, 217)
        Me.optBNeck8.Name = "optBNeck8"
        Me.optBNeck8.Properties.Caption = "Cowl"
        Me.optBNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck8.Properties.RadioGroupIndex = 1
        Me.optBNeck8.Size = New System.Drawing.Size(71, 27)
        Me.optBNeck8.TabIndex = 3
        Me.optBNeck8.TabStop = False
        Me.optBNeck8.Tag = "8"
        Me.optBNeck8.Visible = False
        '
        'optBNeck9
        '
        Me.optBNeck9.Location = New System.Drawing.Point(8, 237)
        Me.optBNeck9.Name = "optBNeck9"
        Me.optBNeck9.Properties.Caption = "Pleated Cowl"
        Me.optBNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBNeck9.Properties.RadioGroupIndex = 1
        Me.optBNeck9.Size = New System.Drawing.Size(105, 27)
        Me.optBNeck9.TabIndex = 4
        Me.optBNeck9.TabStop = False
        Me.optBNeck9.Tag = "9"
        Me.optBNeck9.Visible = False
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(525, 225)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(135, 240)
        Me.grpUClosure.TabIndex = 55
        Me.grpUClosure.Text = "Front Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure8)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure15)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure7)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure5)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(131, 204)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure8
        '
        Me.optClosure8.Location = New System.Drawing.Point(8, 62)
        Me.optClosure8.Name = "optClosure8"
        Me.optClosure8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure8.Properties.Appearance.Options.UseFont = True
        Me.optClosure8.Properties.Caption = "Button Placket"
        Me.optClosure8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure8.Properties.RadioGroupIndex = 1
        Me.optClosure8.Size = New System.Drawing.Size(120, 27)
        Me.optClosure8.TabIndex = 0
        Me.optClosure8.TabStop = False
        Me.optClosure8.Tag = "8"
        '
        'optClosure15
        '
        Me.optClosure15.Location = New System.Drawing.Point(8, 137)
        Me.optClosure15.Name = "optClosure15"
        Me.optClosure15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure15.Properties.Appearance.Options.UseFont = True
        Me.optClosure15.Properties.Caption = "Front Opening"
        Me.optClosure15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure15.Properties.RadioGroupIndex = 1
        Me.optClosure15.Size = New System.Drawing.Size(120, 27)
        Me.optClosure15.TabIndex = 135
        Me.optClosure15.TabStop = False
        Me.optClosure15.Tag = "15"
        '
        'optClosure0
        '
        Me.optClosure0.Location = New System.Drawing.Point(8, 187)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(120, 27)
        Me.optClosure0.TabIndex = 0
        Me.optClosure0.TabStop = False
        Me.optClosure0.Tag = "0"
        '
        'optClosure1
        '
        Me.optClosure1.EditValue = True
        Me.optClosure1.Location = New System.Drawing.Point(8, 12)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Single Breasted"
        Me.optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(120, 27)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.Tag = "1"
        '
        'optClosure7
        '
        Me.optClosure7.Location = New System.Drawing.Point(8, 87)
        Me.optClosure7.Name = "optClosure7"
        Me.optClosure7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure7.Properties.Appearance.Options.UseFont = True
        Me.optClosure7.Properties.Caption = "Hidden Placket"
        Me.optClosure7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure7.Properties.RadioGroupIndex = 1
        Me.optClosure7.Size = New System.Drawing.Size(120, 27)
        Me.optClosure7.TabIndex = 4
        Me.optClosure7.TabStop = False
        Me.optClosure7.Tag = "7"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(8, 37)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Double Breasted"
        Me.optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(120, 27)
        Me.optClosure2.TabIndex = 2
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(8, 162)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(120, 27)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(8, 112)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(120, 27)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'grpSideseam
        '
        Me.grpSideseam.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSideseam.Appearance.Options.UseBackColor = True
        Me.grpSideseam.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSideseam.AppearanceCaption.Options.UseFont = True
        Me.grpSideseam.Controls.Add(Me.XtraScrollableControl6)
        Me.grpSideseam.Location = New System.Drawing.Point(275, 382)
        Me.grpSideseam.Name = "grpSideseam"
        Me.grpSideseam.Size = New System.Drawing.Size(134, 104)
        Me.grpSideseam.TabIndex = 53
        Me.grpSideseam.Text = "Waist Fit"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl6.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(130, 68)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(9, 40)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Unfitted"
        Me.optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 27)
        Me.optWaistFit2.TabIndex = 1
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(9, 12)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(105, 27)
        Me.optWaistFit1.TabIndex = 0
        Me.optWaistFit1.Tag = "1"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.optHemSweep3)
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl55)
        Me.GroupControl7.Location = New System.Drawing.Point(275, 496)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(134, 95)
        Me.GroupControl7.TabIndex = 30
        Me.GroupControl7.Text = "Hem Sweep"
        '
        'optHemSweep3
        '
        Me.optHemSweep3.Location = New System.Drawing.Point(10, 94)
        Me.optHemSweep3.Name = "optHemSweep3"
        Me.optHemSweep3.Properties.Caption = "Tapered"
        Me.optHemSweep3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep3.Properties.RadioGroupIndex = 1
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 27)
        Me.optHemSweep3.TabIndex = 2
        Me.optHemSweep3.TabStop = False
        Me.optHemSweep3.Tag = "3"
        '
        'XtraScrollableControl55
        '
        Me.XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl55.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl55.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl55.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl55.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl55.Name = "XtraScrollableControl55"
        Me.XtraScrollableControl55.Size = New System.Drawing.Size(130, 59)
        Me.XtraScrollableControl55.TabIndex = 0
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(9, 36)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(79, 27)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(9, 11)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(91, 27)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(259, 475)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl62)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle27)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle33)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle23)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle32)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle31)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle30)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle29)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle26)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle22)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle28)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle25)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 34)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(255, 439)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseBackColor = True
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl62.Location = New System.Drawing.Point(111, 6)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(2, 425)
        Me.LabelControl62.TabIndex = 44
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(7, 359)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Raglan"
        Me.optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(100, 27)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle27
        '
        Me.optStyle27.Location = New System.Drawing.Point(126, 385)
        Me.optStyle27.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.optStyle27.Name = "optStyle27"
        Me.optStyle27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle27.Properties.Appearance.Options.UseFont = True
        Me.optStyle27.Properties.Caption = "Crossover Wrap"
        Me.optStyle27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle27.Properties.RadioGroupIndex = 1
        Me.optStyle27.Size = New System.Drawing.Size(120, 27)
        Me.optStyle27.TabIndex = 8
        Me.optStyle27.TabStop = False
        Me.optStyle27.Tag = "27"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(7, 109)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Yoked"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(100, 27)
        Me.optStyle20.TabIndex = 13
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(7, 334)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Dolman"
        Me.optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(100, 27)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(126, 334)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Trench Coat"
        Me.optStyle17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(120, 27)
        Me.optStyle17.TabIndex = 13
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle33
        '
        Me.optStyle33.Location = New System.Drawing.Point(126, 9)
        Me.optStyle33.Name = "optStyle33"
        Me.optStyle33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle33.Properties.Appearance.Options.UseFont = True
        Me.optStyle33.Properties.Caption = "Side Placket"
        Me.optStyle33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle33.Properties.RadioGroupIndex = 1
        Me.optStyle33.Size = New System.Drawing.Size(120, 27)
        Me.optStyle33.TabIndex = 14
        Me.optStyle33.TabStop = False
        Me.optStyle33.Tag = "33"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(7, 309)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Peplum"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(100, 27)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(126, 109)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Capelet"
        Me.optStyle24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(120, 27)
        Me.optStyle24.TabIndex = 13
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(126, 134)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Swing Cape"
        Me.optStyle23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(120, 27)
        Me.optStyle23.TabIndex = 13
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(126, 309)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Hooded Wrap"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(120, 27)
        Me.optStyle21.TabIndex = 13
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle32
        '
        Me.optStyle32.Location = New System.Drawing.Point(126, 259)
        Me.optStyle32.Name = "optStyle32"
        Me.optStyle32.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle32.Properties.Appearance.Options.UseFont = True
        Me.optStyle32.Properties.Caption = "Evening Cloak"
        Me.optStyle32.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle32.Properties.RadioGroupIndex = 1
        Me.optStyle32.Size = New System.Drawing.Size(120, 27)
        Me.optStyle32.TabIndex = 13
        Me.optStyle32.TabStop = False
        Me.optStyle32.Tag = "32"
        '
        'optStyle31
        '
        Me.optStyle31.Location = New System.Drawing.Point(126, 234)
        Me.optStyle31.Name = "optStyle31"
        Me.optStyle31.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle31.Properties.Appearance.Options.UseFont = True
        Me.optStyle31.Properties.Caption = "Petal Capelet"
        Me.optStyle31.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle31.Properties.RadioGroupIndex = 1
        Me.optStyle31.Size = New System.Drawing.Size(120, 27)
        Me.optStyle31.TabIndex = 13
        Me.optStyle31.TabStop = False
        Me.optStyle31.Tag = "31"
        '
        'optStyle30
        '
        Me.optStyle30.Location = New System.Drawing.Point(126, 209)
        Me.optStyle30.Name = "optStyle30"
        Me.optStyle30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle30.Properties.Appearance.Options.UseFont = True
        Me.optStyle30.Properties.Caption = "Pleated Capelet"
        Me.optStyle30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle30.Properties.RadioGroupIndex = 1
        Me.optStyle30.Size = New System.Drawing.Size(120, 27)
        Me.optStyle30.TabIndex = 13
        Me.optStyle30.TabStop = False
        Me.optStyle30.Tag = "30"
        '
        'optStyle29
        '
        Me.optStyle29.Location = New System.Drawing.Point(126, 184)
        Me.optStyle29.Name = "optStyle29"
    End Sub

End Class
