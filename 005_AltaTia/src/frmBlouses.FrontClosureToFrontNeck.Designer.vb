Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        optBClosure1.Properties.Caption = "Back Zipper"
        optBClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBClosure1.Properties.RadioGroupIndex = 1
        optBClosure1.Size = New System.Drawing.Size(103, 19)
        optBClosure1.TabIndex = 0
        optBClosure1.TabStop = False
        optBClosure1.Tag = "1"
        'grpUClosure
        '
        grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        grpUClosure.Appearance.Options.UseBackColor = True
        grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpUClosure.AppearanceCaption.Options.UseFont = True
        grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        grpUClosure.Location = New System.Drawing.Point(10, 418)
        grpUClosure.Name = "grpUClosure"
        grpUClosure.Size = New System.Drawing.Size(135, 219)
        grpUClosure.TabIndex = 60
        grpUClosure.Text = "Front Closure"
        '
        'XtraScrollableControl5
        '
        XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl5.Appearance.Options.UseBackColor = True
        XtraScrollableControl5.Controls.Add(Me.optClosure8)
        XtraScrollableControl5.Controls.Add(Me.optClosure0)
        XtraScrollableControl5.Controls.Add(Me.optClosure1)
        XtraScrollableControl5.Controls.Add(Me.optClosure7)
        XtraScrollableControl5.Controls.Add(Me.optClosure2)
        XtraScrollableControl5.Controls.Add(Me.optClosure5)
        XtraScrollableControl5.Controls.Add(Me.optClosure3)
        XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl5.Name = "XtraScrollableControl5"
        XtraScrollableControl5.Size = New System.Drawing.Size(131, 195)
        XtraScrollableControl5.TabIndex = 0
        '
        'optClosure8
        '
        optClosure8.Location = New System.Drawing.Point(8, 61)
        optClosure8.Name = "optClosure8"
        optClosure8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure8.Properties.Appearance.Options.UseFont = True
        optClosure8.Properties.Caption = "Button Placket"
        optClosure8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure8.Properties.RadioGroupIndex = 1
        optClosure8.Size = New System.Drawing.Size(120, 19)
        optClosure8.TabIndex = 0
        optClosure8.TabStop = False
        optClosure8.Tag = "8"
        '
        'optClosure0
        '
        optClosure0.Location = New System.Drawing.Point(8, 161)
        optClosure0.Name = "optClosure0"
        optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure0.Properties.Appearance.Options.UseFont = True
        optClosure0.Properties.Caption = "No Closure"
        optClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure0.Properties.RadioGroupIndex = 1
        optClosure0.Size = New System.Drawing.Size(120, 19)
        optClosure0.TabIndex = 0
        optClosure0.TabStop = False
        optClosure0.Tag = "0"
        '
        'optClosure1
        '
        optClosure1.EditValue = True
        optClosure1.Location = New System.Drawing.Point(8, 11)
        optClosure1.Name = "optClosure1"
        optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure1.Properties.Appearance.Options.UseFont = True
        optClosure1.Properties.Caption = "Single Breasted"
        optClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure1.Properties.RadioGroupIndex = 1
        optClosure1.Size = New System.Drawing.Size(120, 19)
        optClosure1.TabIndex = 1
        optClosure1.Tag = "1"
        '
        'optClosure7
        '
        optClosure7.Location = New System.Drawing.Point(8, 86)
        optClosure7.Name = "optClosure7"
        optClosure7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure7.Properties.Appearance.Options.UseFont = True
        optClosure7.Properties.Caption = "Hidden Placket"
        optClosure7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure7.Properties.RadioGroupIndex = 1
        optClosure7.Size = New System.Drawing.Size(120, 19)
        optClosure7.TabIndex = 4
        optClosure7.TabStop = False
        optClosure7.Tag = "7"
        '
        'optClosure2
        '
        optClosure2.Location = New System.Drawing.Point(8, 36)
        optClosure2.Name = "optClosure2"
        optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure2.Properties.Appearance.Options.UseFont = True
        optClosure2.Properties.Caption = "Double Breasted"
        optClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure2.Properties.RadioGroupIndex = 1
        optClosure2.Size = New System.Drawing.Size(120, 19)
        optClosure2.TabIndex = 2
        optClosure2.TabStop = False
        optClosure2.Tag = "2"
        '
        'optClosure5
        '
        optClosure5.Location = New System.Drawing.Point(8, 136)
        optClosure5.Name = "optClosure5"
        optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure5.Properties.Appearance.Options.UseFont = True
        optClosure5.Properties.Caption = "Side Zipper"
        optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure5.Properties.RadioGroupIndex = 1
        optClosure5.Size = New System.Drawing.Size(120, 19)
        optClosure5.TabIndex = 8
        optClosure5.TabStop = False
        optClosure5.Tag = "5"
        '
        'optClosure3
        '
        optClosure3.Location = New System.Drawing.Point(8, 111)
        optClosure3.Name = "optClosure3"
        optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optClosure3.Properties.Appearance.Options.UseFont = True
        optClosure3.Properties.Caption = "Front Zipper"
        optClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optClosure3.Properties.RadioGroupIndex = 1
        optClosure3.Size = New System.Drawing.Size(120, 19)
        optClosure3.TabIndex = 6
        optClosure3.TabStop = False
        optClosure3.Tag = "3"
        '
        'grpHemSweep
        '
        grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        grpHemSweep.Appearance.Options.UseBackColor = True
        grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpHemSweep.AppearanceCaption.Options.UseFont = True
        grpHemSweep.Controls.Add(Me.XtraScrollableControl10)
        grpHemSweep.Location = New System.Drawing.Point(418, 363)
        grpHemSweep.Name = "grpHemSweep"
        grpHemSweep.Size = New System.Drawing.Size(118, 91)
        grpHemSweep.TabIndex = 58
        grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl10
        '
        XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl10.Appearance.Options.UseBackColor = True
        XtraScrollableControl10.Controls.Add(Me.optHemSweep2)
        XtraScrollableControl10.Controls.Add(Me.optHemSweep1)
        XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl10.Name = "XtraScrollableControl10"
        XtraScrollableControl10.Size = New System.Drawing.Size(114, 67)
        XtraScrollableControl10.TabIndex = 0
        '
        'optHemSweep2
        '
        optHemSweep2.Location = New System.Drawing.Point(9, 33)
        optHemSweep2.Name = "optHemSweep2"
        optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemSweep2.Properties.Appearance.Options.UseFont = True
        optHemSweep2.Properties.Caption = "Flared"
        optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemSweep2.Properties.RadioGroupIndex = 1
        optHemSweep2.Size = New System.Drawing.Size(86, 19)
        optHemSweep2.TabIndex = 1
        optHemSweep2.TabStop = False
        optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        optHemSweep1.EditValue = True
        optHemSweep1.Location = New System.Drawing.Point(9, 8)
        optHemSweep1.Name = "optHemSweep1"
        optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optHemSweep1.Properties.Appearance.Options.UseFont = True
        optHemSweep1.Properties.Caption = "Straight"
        optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optHemSweep1.Properties.RadioGroupIndex = 1
        optHemSweep1.Size = New System.Drawing.Size(86, 19)
        optHemSweep1.TabIndex = 0
        optHemSweep1.Tag = "1"
        '
        'grpKimono
        '
        grpKimono.Appearance.BackColor = System.Drawing.Color.White
        grpKimono.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpKimono.Appearance.Options.UseBackColor = True
        grpKimono.Appearance.Options.UseFont = True
        grpKimono.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpKimono.AppearanceCaption.Options.UseFont = True
        grpKimono.Controls.Add(Me.XtraScrollableControl54)
        grpKimono.Location = New System.Drawing.Point(294, 462)
        grpKimono.Name = "grpKimono"
        grpKimono.Size = New System.Drawing.Size(133, 94)
        grpKimono.TabIndex = 57
        grpKimono.Text = "Kimono/Dolman"
        '
        'XtraScrollableControl54
        '
        XtraScrollableControl54.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl54.Appearance.Options.UseBackColor = True
        XtraScrollableControl54.Controls.Add(Me.optKimonoStyle2)
        XtraScrollableControl54.Controls.Add(Me.optKimonoStyle1)
        XtraScrollableControl54.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl54.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl54.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl54.Name = "XtraScrollableControl54"
        XtraScrollableControl54.Size = New System.Drawing.Size(129, 70)
        XtraScrollableControl54.TabIndex = 0
        '
        'optKimonoStyle2
        '
        optKimonoStyle2.Enabled = False
        optKimonoStyle2.Location = New System.Drawing.Point(7, 36)
        optKimonoStyle2.Name = "optKimonoStyle2"
        optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        optKimonoStyle2.Properties.Caption = "Squared"
        optKimonoStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle2.Properties.RadioGroupIndex = 1
        optKimonoStyle2.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle2.TabIndex = 1
        optKimonoStyle2.TabStop = False
        optKimonoStyle2.Tag = "2"
        '
        'optKimonoStyle1
        '
        optKimonoStyle1.EditValue = True
        optKimonoStyle1.Enabled = False
        optKimonoStyle1.Location = New System.Drawing.Point(7, 7)
        optKimonoStyle1.Name = "optKimonoStyle1"
        optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        optKimonoStyle1.Properties.Caption = "Rounded"
        optKimonoStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optKimonoStyle1.Properties.RadioGroupIndex = 1
        optKimonoStyle1.Size = New System.Drawing.Size(89, 19)
        optKimonoStyle1.TabIndex = 0
        optKimonoStyle1.Tag = "1"
        '
        'grpYokes
        '
        grpYokes.Appearance.BackColor = System.Drawing.Color.White
        grpYokes.Appearance.Options.UseBackColor = True
        grpYokes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpYokes.AppearanceCaption.Options.UseFont = True
        grpYokes.Controls.Add(Me.XtraScrollableControl52)
        grpYokes.Location = New System.Drawing.Point(547, 237)
        grpYokes.Name = "grpYokes"
        grpYokes.Size = New System.Drawing.Size(135, 352)
        grpYokes.TabIndex = 59
        grpYokes.Text = "Yoke"
        '
        'XtraScrollableControl52
        '
        XtraScrollableControl52.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl52.Appearance.Options.UseBackColor = True
        XtraScrollableControl52.Controls.Add(Me.optYokeSeam5)
        XtraScrollableControl52.Controls.Add(Me.optYokeSeam4)
        XtraScrollableControl52.Controls.Add(Me.optYokeSeam3)
        XtraScrollableControl52.Controls.Add(Me.optYokeSeam2)
        XtraScrollableControl52.Controls.Add(Me.optYokeSeam1)
        XtraScrollableControl52.Controls.Add(Me.LabelControl37)
        XtraScrollableControl52.Controls.Add(Me.LabelControl43)
        XtraScrollableControl52.Controls.Add(Me.optYokeStyle3)
        XtraScrollableControl52.Controls.Add(Me.optYokeStyle2)
        XtraScrollableControl52.Controls.Add(Me.optYokeStyle1)
        XtraScrollableControl52.Controls.Add(Me.optYokeStyle4)
        XtraScrollableControl52.Controls.Add(Me.chkBYoke)
        XtraScrollableControl52.Controls.Add(Me.chkFYoke)
        XtraScrollableControl52.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl52.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl52.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl52.Name = "XtraScrollableControl52"
        XtraScrollableControl52.Size = New System.Drawing.Size(131, 328)
        XtraScrollableControl52.TabIndex = 0
        '
        'optYokeSeam5
        '
        optYokeSeam5.Enabled = False
        optYokeSeam5.Location = New System.Drawing.Point(10, 170)
        optYokeSeam5.Name = "optYokeSeam5"
        optYokeSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeSeam5.Properties.Appearance.Options.UseFont = True
        optYokeSeam5.Properties.Caption = "Tuxedo"
        optYokeSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeSeam5.Properties.RadioGroupIndex = 2
        optYokeSeam5.Size = New System.Drawing.Size(105, 19)
        optYokeSeam5.TabIndex = 32
        optYokeSeam5.TabStop = False
        optYokeSeam5.Tag = "5"
        '
        'optYokeSeam4
        '
        optYokeSeam4.Enabled = False
        optYokeSeam4.Location = New System.Drawing.Point(10, 145)
        optYokeSeam4.Name = "optYokeSeam4"
        optYokeSeam4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeSeam4.Properties.Appearance.Options.UseFont = True
        optYokeSeam4.Properties.Caption = "Neckline"
        optYokeSeam4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeSeam4.Properties.RadioGroupIndex = 2
        optYokeSeam4.Size = New System.Drawing.Size(105, 19)
        optYokeSeam4.TabIndex = 31
        optYokeSeam4.TabStop = False
        optYokeSeam4.Tag = "4"
        '
        'optYokeSeam3
        '
        optYokeSeam3.Enabled = False
        optYokeSeam3.Location = New System.Drawing.Point(10, 120)
        optYokeSeam3.Name = "optYokeSeam3"
        optYokeSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeSeam3.Properties.Appearance.Options.UseFont = True
        optYokeSeam3.Properties.Caption = "Chest"
        optYokeSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeSeam3.Properties.RadioGroupIndex = 2
        optYokeSeam3.Size = New System.Drawing.Size(105, 19)
        optYokeSeam3.TabIndex = 30
        optYokeSeam3.TabStop = False
        optYokeSeam3.Tag = "3"
        '
        'optYokeSeam2
        '
        optYokeSeam2.Enabled = False
        optYokeSeam2.Location = New System.Drawing.Point(10, 95)
        optYokeSeam2.Name = "optYokeSeam2"
        optYokeSeam2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeSeam2.Properties.Appearance.Options.UseFont = True
        optYokeSeam2.Properties.Caption = "Shoulder"
        optYokeSeam2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeSeam2.Properties.RadioGroupIndex = 2
        optYokeSeam2.Size = New System.Drawing.Size(105, 19)
        optYokeSeam2.TabIndex = 29
        optYokeSeam2.TabStop = False
        optYokeSeam2.Tag = "2"
        '
        'optYokeSeam1
        '
        optYokeSeam1.EditValue = True
        optYokeSeam1.Enabled = False
        optYokeSeam1.Location = New System.Drawing.Point(10, 70)
        optYokeSeam1.Name = "optYokeSeam1"
        optYokeSeam1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeSeam1.Properties.Appearance.Options.UseFont = True
        optYokeSeam1.Properties.Caption = "Armscye"
        optYokeSeam1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeSeam1.Properties.RadioGroupIndex = 2
        optYokeSeam1.Size = New System.Drawing.Size(105, 19)
        optYokeSeam1.TabIndex = 28
        optYokeSeam1.Tag = "1"
        '
        'LabelControl37
        '
        LabelControl37.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl37.Appearance.Options.UseBackColor = True
        LabelControl37.Appearance.Options.UseFont = True
        LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl37.Location = New System.Drawing.Point(11, 59)
        LabelControl37.Name = "LabelControl37"
        LabelControl37.Size = New System.Drawing.Size(100, 2)
        LabelControl37.TabIndex = 26
        '
        'LabelControl43
        '
        LabelControl43.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl43.Appearance.Options.UseBackColor = True
        LabelControl43.Appearance.Options.UseFont = True
        LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl43.Location = New System.Drawing.Point(9, 202)
        LabelControl43.Name = "LabelControl43"
        LabelControl43.Size = New System.Drawing.Size(100, 2)
        LabelControl43.TabIndex = 27
        '
        'optYokeStyle3
        '
        optYokeStyle3.Enabled = False
        optYokeStyle3.Location = New System.Drawing.Point(10, 265)
        optYokeStyle3.Name = "optYokeStyle3"
        optYokeStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeStyle3.Properties.Appearance.Options.UseFont = True
        optYokeStyle3.Properties.Caption = "Vee"
        optYokeStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeStyle3.Properties.RadioGroupIndex = 1
        optYokeStyle3.Size = New System.Drawing.Size(105, 19)
        optYokeStyle3.TabIndex = 25
        optYokeStyle3.TabStop = False
        optYokeStyle3.Tag = "3"
        '
        'optYokeStyle2
        '
        optYokeStyle2.Enabled = False
        optYokeStyle2.Location = New System.Drawing.Point(10, 240)
        optYokeStyle2.Name = "optYokeStyle2"
        optYokeStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeStyle2.Properties.Appearance.Options.UseFont = True
        optYokeStyle2.Properties.Caption = "Curved"
        optYokeStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeStyle2.Properties.RadioGroupIndex = 1
        optYokeStyle2.Size = New System.Drawing.Size(105, 19)
        optYokeStyle2.TabIndex = 24
        optYokeStyle2.TabStop = False
        optYokeStyle2.Tag = "2"
        '
        'optYokeStyle1
        '
        optYokeStyle1.EditValue = True
        optYokeStyle1.Enabled = False
        optYokeStyle1.Location = New System.Drawing.Point(10, 215)
        optYokeStyle1.Name = "optYokeStyle1"
        optYokeStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeStyle1.Properties.Appearance.Options.UseFont = True
        optYokeStyle1.Properties.Caption = "Straight"
        optYokeStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeStyle1.Properties.RadioGroupIndex = 1
        optYokeStyle1.Size = New System.Drawing.Size(105, 19)
        optYokeStyle1.TabIndex = 23
        optYokeStyle1.Tag = "1"
        '
        'optYokeStyle4
        '
        optYokeStyle4.Enabled = False
        optYokeStyle4.Location = New System.Drawing.Point(11, 290)
        optYokeStyle4.Name = "optYokeStyle4"
        optYokeStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optYokeStyle4.Properties.Appearance.Options.UseFont = True
        optYokeStyle4.Properties.Caption = "Tie Front"
        optYokeStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optYokeStyle4.Properties.RadioGroupIndex = 1
        optYokeStyle4.Size = New System.Drawing.Size(91, 19)
        optYokeStyle4.TabIndex = 7
        optYokeStyle4.TabStop = False
        optYokeStyle4.Tag = "4"
        '
        'chkBYoke
        '
        chkBYoke.Enabled = False
        chkBYoke.Location = New System.Drawing.Point(10, 30)
        chkBYoke.Name = "chkBYoke"
        chkBYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBYoke.Properties.Appearance.Options.UseFont = True
        chkBYoke.Properties.Caption = "Back Yoke"
        chkBYoke.Size = New System.Drawing.Size(105, 19)
        chkBYoke.TabIndex = 19
        '
        'chkFYoke
        '
        chkFYoke.Enabled = False
        chkFYoke.Location = New System.Drawing.Point(10, 5)
        chkFYoke.Name = "chkFYoke"
        chkFYoke.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFYoke.Properties.Appearance.Options.UseFont = True
        chkFYoke.Properties.Caption = "Front Yoke"
        chkFYoke.Size = New System.Drawing.Size(105, 19)
        chkFYoke.TabIndex = 8
        '
        'grpBNeck
        '
        grpBNeck.Appearance.BackColor = System.Drawing.Color.White
        grpBNeck.Appearance.Options.UseBackColor = True
        grpBNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpBNeck.AppearanceCaption.Options.UseFont = True
        grpBNeck.Controls.Add(Me.optBNeck4)
        grpBNeck.Controls.Add(Me.scrollBNeck)
        grpBNeck.Controls.Add(Me.optBNeck8)
        grpBNeck.Controls.Add(Me.optBNeck9)
        grpBNeck.Location = New System.Drawing.Point(547, 13)
        grpBNeck.Name = "grpBNeck"
        grpBNeck.Size = New System.Drawing.Size(135, 218)
        grpBNeck.TabIndex = 56
        grpBNeck.Text = "Back Neck"
        '
        'optBNeck4
        '
        optBNeck4.Location = New System.Drawing.Point(145, 107)
        optBNeck4.Name = "optBNeck4"
        optBNeck4.Properties.Caption = "Boat"
        optBNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck4.Properties.RadioGroupIndex = 1
        optBNeck4.Size = New System.Drawing.Size(68, 19)
        optBNeck4.TabIndex = 11
        optBNeck4.TabStop = False
        optBNeck4.Tag = "4"
        '
        'scrollBNeck
        '
        scrollBNeck.Appearance.BackColor = System.Drawing.Color.White
        scrollBNeck.Appearance.Options.UseBackColor = True
        scrollBNeck.Controls.Add(Me.optBNeck14)
        scrollBNeck.Controls.Add(Me.optBNeck7)
        scrollBNeck.Controls.Add(Me.optBNeck6)
        scrollBNeck.Controls.Add(Me.optBNeck5)
        scrollBNeck.Controls.Add(Me.optBNeck3)
        scrollBNeck.Controls.Add(Me.optBNeck2)
        scrollBNeck.Controls.Add(Me.optBNeck1)
        scrollBNeck.Dock = System.Windows.Forms.DockStyle.Fill
        scrollBNeck.Location = New System.Drawing.Point(2, 22)
        scrollBNeck.LookAndFeel.UseDefaultLookAndFeel = False
        scrollBNeck.Name = "scrollBNeck"
        scrollBNeck.Size = New System.Drawing.Size(131, 194)
        scrollBNeck.TabIndex = 0
        scrollBNeck.Tag = "3"
        '
        'optBNeck14
        '
        optBNeck14.Location = New System.Drawing.Point(9, 134)
        optBNeck14.Name = "optBNeck14"
        optBNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck14.Properties.Appearance.Options.UseFont = True
        optBNeck14.Properties.Caption = "Keyhole"
        optBNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck14.Properties.RadioGroupIndex = 1
        optBNeck14.Size = New System.Drawing.Size(105, 19)
        optBNeck14.TabIndex = 9
        optBNeck14.TabStop = False
        optBNeck14.Tag = "14"
        '
        'optBNeck7
        '
        optBNeck7.Location = New System.Drawing.Point(9, 159)
        optBNeck7.Name = "optBNeck7"
        optBNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck7.Properties.Appearance.Options.UseFont = True
        optBNeck7.Properties.Caption = "Diamond"
        optBNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck7.Properties.RadioGroupIndex = 1
        optBNeck7.Size = New System.Drawing.Size(105, 19)
        optBNeck7.TabIndex = 8
        optBNeck7.TabStop = False
        optBNeck7.Tag = "7"
        '
        'optBNeck6
        '
        optBNeck6.Location = New System.Drawing.Point(9, 109)
        optBNeck6.Name = "optBNeck6"
        optBNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck6.Properties.Appearance.Options.UseFont = True
        optBNeck6.Properties.Caption = "Square"
        optBNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck6.Properties.RadioGroupIndex = 1
        optBNeck6.Size = New System.Drawing.Size(105, 19)
        optBNeck6.TabIndex = 7
        optBNeck6.TabStop = False
        optBNeck6.Tag = "6"
        '
        'optBNeck5
        '
        optBNeck5.Location = New System.Drawing.Point(9, 84)
        optBNeck5.Name = "optBNeck5"
        optBNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck5.Properties.Appearance.Options.UseFont = True
        optBNeck5.Properties.Caption = "Curved Vee"
        optBNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck5.Properties.RadioGroupIndex = 1
        optBNeck5.Size = New System.Drawing.Size(105, 19)
        optBNeck5.TabIndex = 6
        optBNeck5.TabStop = False
        optBNeck5.Tag = "5"
        '
        'optBNeck3
        '
        optBNeck3.Location = New System.Drawing.Point(9, 59)
        optBNeck3.Name = "optBNeck3"
        optBNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck3.Properties.Appearance.Options.UseFont = True
        optBNeck3.Properties.Caption = "Straight Vee"
        optBNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck3.Properties.RadioGroupIndex = 1
        optBNeck3.Size = New System.Drawing.Size(105, 19)
        optBNeck3.TabIndex = 2
        optBNeck3.TabStop = False
        optBNeck3.Tag = "3"
        '
        'optBNeck2
        '
        optBNeck2.Location = New System.Drawing.Point(9, 34)
        optBNeck2.Name = "optBNeck2"
        optBNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck2.Properties.Appearance.Options.UseFont = True
        optBNeck2.Properties.Caption = "Scoop"
        optBNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck2.Properties.RadioGroupIndex = 1
        optBNeck2.Size = New System.Drawing.Size(105, 19)
        optBNeck2.TabIndex = 1
        optBNeck2.TabStop = False
        optBNeck2.Tag = "2"
        '
        'optBNeck1
        '
        optBNeck1.EditValue = True
        optBNeck1.Location = New System.Drawing.Point(9, 9)
        optBNeck1.Name = "optBNeck1"
        optBNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optBNeck1.Properties.Appearance.Options.UseFont = True
        optBNeck1.Properties.Caption = "Jewel"
        optBNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck1.Properties.RadioGroupIndex = 1
        optBNeck1.Size = New System.Drawing.Size(105, 19)
        optBNeck1.TabIndex = 0
        optBNeck1.Tag = "1"
        '
        'optBNeck8
        '
        optBNeck8.Location = New System.Drawing.Point(8, 217)
        optBNeck8.Name = "optBNeck8"
        optBNeck8.Properties.Caption = "Cowl"
        optBNeck8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck8.Properties.RadioGroupIndex = 1
        optBNeck8.Size = New System.Drawing.Size(71, 19)
        optBNeck8.TabIndex = 3
        optBNeck8.TabStop = False
        optBNeck8.Tag = "8"
        optBNeck8.Visible = False
        '
        'optBNeck9
        '
        optBNeck9.Location = New System.Drawing.Point(8, 237)
        optBNeck9.Name = "optBNeck9"
        optBNeck9.Properties.Caption = "Pleated Cowl"
        optBNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optBNeck9.Properties.RadioGroupIndex = 1
        optBNeck9.Size = New System.Drawing.Size(105, 19)
        optBNeck9.TabIndex = 4
        optBNeck9.TabStop = False
        optBNeck9.Tag = "9"
        optBNeck9.Visible = False
        '
        'grpFNeck
        '
        grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        grpFNeck.Appearance.Options.UseBackColor = True
        grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpFNeck.AppearanceCaption.Options.UseFont = True
        grpFNeck.Controls.Add(Me.scrollFNeck)
        grpFNeck.Location = New System.Drawing.Point(294, 13)
        grpFNeck.Name = "grpFNeck"
        grpFNeck.Size = New System.Drawing.Size(242, 344)
        grpFNeck.TabIndex = 55
        grpFNeck.Text = "Front Neck"
        grpFNeck.ToolTipController = ToolTipController1
        '
        'scrollFNeck
        '
        scrollFNeck.Appearance.BackColor = System.Drawing.Color.White
        scrollFNeck.Appearance.Options.UseBackColor = True
        scrollFNeck.Controls.Add(Me.LabelControl62)
        scrollFNeck.Controls.Add(Me.optFNeck34)
        scrollFNeck.Controls.Add(Me.optFNeck35)
        scrollFNeck.Controls.Add(Me.optFNeck30)
        scrollFNeck.Controls.Add(Me.optFNeck21)
        scrollFNeck.Controls.Add(Me.optFNeck29)
        scrollFNeck.Controls.Add(Me.optFNeck28)
        scrollFNeck.Controls.Add(Me.optFNeck27)
        scrollFNeck.Controls.Add(Me.optFNeck26)
        scrollFNeck.Controls.Add(Me.optFNeck14)
        scrollFNeck.Controls.Add(Me.optFNeck13)
        scrollFNeck.Controls.Add(Me.optFNeck18)
        scrollFNeck.Controls.Add(Me.optFNeck10)
        scrollFNeck.Controls.Add(Me.optFNeck9)
        scrollFNeck.Controls.Add(Me.optFNeck12)
        scrollFNeck.Controls.Add(Me.optFNeck11)
        scrollFNeck.Controls.Add(Me.optFNeck19)
        scrollFNeck.Controls.Add(Me.optFNeck8)
        scrollFNeck.Controls.Add(Me.optFNeck17)
        scrollFNeck.Controls.Add(Me.optFNeck4)
        scrollFNeck.Controls.Add(Me.optFNeck16)
        scrollFNeck.Controls.Add(Me.optFNeck6)
        scrollFNeck.Controls.Add(Me.optFNeck5)
        scrollFNeck.Controls.Add(Me.optFNeck3)
        scrollFNeck.Controls.Add(Me.optFNeck2)
        scrollFNeck.Controls.Add(Me.optFNeck1)
        scrollFNeck.Dock = System.Windows.Forms.DockStyle.Fill
        scrollFNeck.Location = New System.Drawing.Point(2, 22)
        scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        scrollFNeck.Name = "scrollFNeck"
        scrollFNeck.Size = New System.Drawing.Size(238, 320)
        scrollFNeck.TabIndex = 0
        scrollFNeck.Tag = "2"
        '
        'LabelControl62
        '
        LabelControl62.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl62.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl62.Appearance.Options.UseBackColor = True
        LabelControl62.Appearance.Options.UseFont = True
        LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl62.Location = New System.Drawing.Point(112, 3)
        LabelControl62.Name = "LabelControl62"
        LabelControl62.Size = New System.Drawing.Size(2, 300)
        LabelControl62.TabIndex = 152
        '
        'optFNeck34
        '
        optFNeck34.Location = New System.Drawing.Point(127, 245)
        optFNeck34.Name = "optFNeck34"
        optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck34.Properties.Appearance.Options.UseFont = True
        optFNeck34.Properties.Caption = "Shelley"
        optFNeck34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck34.Properties.RadioGroupIndex = 1
        optFNeck34.Size = New System.Drawing.Size(95, 19)
        optFNeck34.TabIndex = 19
        optFNeck34.TabStop = False
        optFNeck34.Tag = "34"
        '
        'optFNeck35
        '
        optFNeck35.Location = New System.Drawing.Point(127, 270)
        optFNeck35.Name = "optFNeck35"
        optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck35.Properties.Appearance.Options.UseFont = True
        optFNeck35.Properties.Caption = "Sally"
        optFNeck35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck35.Properties.RadioGroupIndex = 1
        optFNeck35.Size = New System.Drawing.Size(95, 19)
        optFNeck35.TabIndex = 19
        optFNeck35.TabStop = False
        optFNeck35.Tag = "35"
        '
        'optFNeck30
        '
        optFNeck30.Location = New System.Drawing.Point(127, 220)
        optFNeck30.Name = "optFNeck30"
        optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck30.Properties.Appearance.Options.UseFont = True
        optFNeck30.Properties.Caption = "Diagonal"
        optFNeck30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck30.Properties.RadioGroupIndex = 1
        optFNeck30.Size = New System.Drawing.Size(95, 19)
        optFNeck30.TabIndex = 19
        optFNeck30.TabStop = False
        optFNeck30.Tag = "30"
        '
        'optFNeck21
        '
        optFNeck21.Location = New System.Drawing.Point(7, 55)
        optFNeck21.Name = "optFNeck21"
        optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck21.Properties.Appearance.Options.UseFont = True
        optFNeck21.Properties.Caption = "Crew Neck"
        optFNeck21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck21.Properties.RadioGroupIndex = 1
        optFNeck21.Size = New System.Drawing.Size(95, 19)
        optFNeck21.TabIndex = 19
        optFNeck21.TabStop = False
        optFNeck21.Tag = "21"
        '
        'optFNeck29
        '
        optFNeck29.Location = New System.Drawing.Point(127, 197)
        optFNeck29.Name = "optFNeck29"
        optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck29.Properties.Appearance.Options.UseFont = True
        optFNeck29.Properties.Caption = "Vee Front"
        optFNeck29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optFNeck29.Properties.RadioGroupIndex = 1
        optFNeck29.Size = New System.Drawing.Size(95, 19)
        optFNeck29.TabIndex = 19
        optFNeck29.TabStop = False
        optFNeck29.Tag = "29"
        '
        'optFNeck28
        '
        optFNeck28.Location = New System.Drawing.Point(7, 32)
        optFNeck28.Name = "optFNeck28"
        optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optFNeck28.Properties.Appearance.Options.UseFont = True
    End Sub
End Class
