Partial Public Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        grpYokes.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        grpYokes.AppearanceCaption.Options.UseFont = True
        grpYokes.Controls.Add(Me.XtraScrollableControl4)
        grpYokes.Location = New System.Drawing.Point(417, 237)
        grpYokes.Name = "grpYokes"
        grpYokes.Size = New System.Drawing.Size(135, 280)
        grpYokes.TabIndex = 67
        grpYokes.Text = "Yoke"
        '
        'XtraScrollableControl4
        '
        XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl4.Appearance.Options.UseBackColor = True
        XtraScrollableControl4.Controls.Add(Me.LabelControl90)
        XtraScrollableControl4.Controls.Add(Me.LabelControl101)
        XtraScrollableControl4.Controls.Add(Me.optYokeStyle3)
        XtraScrollableControl4.Controls.Add(Me.optYokeSeam4)
        XtraScrollableControl4.Controls.Add(Me.optYokeSeam2)
        XtraScrollableControl4.Controls.Add(Me.optYokeStyle2)
        XtraScrollableControl4.Controls.Add(Me.optYokeSeam1)
        XtraScrollableControl4.Controls.Add(Me.optYokeStyle1)
        XtraScrollableControl4.Controls.Add(Me.chkBYoke)
        XtraScrollableControl4.Controls.Add(Me.chkFYoke)
        XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
            XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl4.Name = "XtraScrollableControl4"
        XtraScrollableControl4.Size = New System.Drawing.Size(131, 256)
        XtraScrollableControl4.TabIndex = 0

            '
            'LabelControl90
            '
            LabelControl90.Appearance.BackColor = Color.Gainsboro
            LabelControl90.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            LabelControl90.Appearance.Options.UseBackColor = True
            LabelControl90.Appearance.Options.UseFont = True
            LabelControl90.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
            LabelControl90.Location = New System.Drawing.Point(11, 59)
            LabelControl90.Name = "LabelControl90"
            LabelControl90.Size = New System.Drawing.Size(100, 2)
            LabelControl90.TabIndex = 26
            '
            'LabelControl101
            '
            LabelControl101.Appearance.BackColor = Color.Gainsboro
            LabelControl101.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            LabelControl101.Appearance.Options.UseBackColor = True
            LabelControl101.Appearance.Options.UseFont = True
            LabelControl101.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
            LabelControl101.Location = New System.Drawing.Point(10, 156)
            LabelControl101.Name = "LabelControl101"
            LabelControl101.Size = New System.Drawing.Size(100, 2)
            LabelControl101.TabIndex = 27
            '
            'optYokeStyle3
            '
            optYokeStyle3.Enabled = False
            optYokeStyle3.Location = New System.Drawing.Point(11, 219)
            optYokeStyle3.Name = "optYokeStyle3"
            optYokeStyle3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeStyle3.Properties.Appearance.Options.UseFont = True
            optYokeStyle3.Properties.Caption = "Vee"
            optYokeStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeStyle3.Properties.RadioGroupIndex = 1
            optYokeStyle3.Size = New System.Drawing.Size(105, 19)
            optYokeStyle3.TabIndex = 25
            optYokeStyle3.TabStop = False
            optYokeStyle3.Tag = "3"
            '
            'optYokeSeam4
            '
            optYokeSeam4.Enabled = False
            optYokeSeam4.Location = New System.Drawing.Point(11, 123)
            optYokeSeam4.Name = "optYokeSeam4"
            optYokeSeam4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeSeam4.Properties.Appearance.Options.UseFont = True
            optYokeSeam4.Properties.Caption = "Neckline"
            optYokeSeam4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeSeam4.Properties.RadioGroupIndex = 2
            optYokeSeam4.Size = New System.Drawing.Size(105, 19)
            optYokeSeam4.TabIndex = 22
            optYokeSeam4.TabStop = False
            optYokeSeam4.Tag = "4"
            '
            'optYokeSeam2
            '
            optYokeSeam2.Enabled = False
            optYokeSeam2.Location = New System.Drawing.Point(10, 98)
            optYokeSeam2.Name = "optYokeSeam2"
            optYokeSeam2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeSeam2.Properties.Appearance.Options.UseFont = True
            optYokeSeam2.Properties.Caption = "Shoulder"
            optYokeSeam2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeSeam2.Properties.RadioGroupIndex = 2
            optYokeSeam2.Size = New System.Drawing.Size(105, 19)
            optYokeSeam2.TabIndex = 21
            optYokeSeam2.TabStop = False
            optYokeSeam2.Tag = "2"
            '
            'optYokeStyle2
            '
            optYokeStyle2.Enabled = False
            optYokeStyle2.Location = New System.Drawing.Point(11, 194)
            optYokeStyle2.Name = "optYokeStyle2"
            optYokeStyle2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeStyle2.Properties.Appearance.Options.UseFont = True
            optYokeStyle2.Properties.Caption = "Curved"
            optYokeStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeStyle2.Properties.RadioGroupIndex = 1
            optYokeStyle2.Size = New System.Drawing.Size(105, 19)
            optYokeStyle2.TabIndex = 24
            optYokeStyle2.TabStop = False
            optYokeStyle2.Tag = "2"
            '
            'optYokeSeam1
            '
            optYokeSeam1.EditValue = True
            optYokeSeam1.Enabled = False
            optYokeSeam1.Location = New System.Drawing.Point(10, 73)
            optYokeSeam1.Name = "optYokeSeam1"
            optYokeSeam1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeSeam1.Properties.Appearance.Options.UseFont = True
            optYokeSeam1.Properties.Caption = "Armscye"
            optYokeSeam1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeSeam1.Properties.RadioGroupIndex = 2
            optYokeSeam1.Size = New System.Drawing.Size(105, 19)
            optYokeSeam1.TabIndex = 20
            optYokeSeam1.Tag = "1"
            '
            'optYokeStyle1
            '
            optYokeStyle1.EditValue = True
            optYokeStyle1.Enabled = False
            optYokeStyle1.Location = New System.Drawing.Point(11, 169)
            optYokeStyle1.Name = "optYokeStyle1"
            optYokeStyle1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optYokeStyle1.Properties.Appearance.Options.UseFont = True
            optYokeStyle1.Properties.Caption = "Straight"
            optYokeStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optYokeStyle1.Properties.RadioGroupIndex = 1
            optYokeStyle1.Size = New System.Drawing.Size(105, 19)
            optYokeStyle1.TabIndex = 23
            optYokeStyle1.Tag = "1"
            '
            'chkBYoke
            '
            chkBYoke.Enabled = False
            chkBYoke.Location = New System.Drawing.Point(10, 30)
            chkBYoke.Name = "chkBYoke"
            chkBYoke.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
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
            chkFYoke.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            chkFYoke.Properties.Appearance.Options.UseFont = True
            chkFYoke.Properties.Caption = "Front Yoke"
            chkFYoke.Size = New System.Drawing.Size(105, 19)
            chkFYoke.TabIndex = 8
            '
            'optFNeck20
            '
            optFNeck20.Location = New System.Drawing.Point(343, 543)
            optFNeck20.Name = "optFNeck20"
            optFNeck20.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optFNeck20.Properties.Appearance.Options.UseFont = True
            optFNeck20.Properties.Caption = "Cowl"
            optFNeck20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optFNeck20.Properties.RadioGroupIndex = 1
            optFNeck20.Size = New System.Drawing.Size(95, 19)
            optFNeck20.TabIndex = 22
            optFNeck20.TabStop = False
            optFNeck20.Tag = "20"
            optFNeck20.Visible = False
            '
            'grpBNeck
            '
            grpBNeck.Appearance.BackColor = System.Drawing.Color.White
            grpBNeck.Appearance.Options.UseBackColor = True
            grpBNeck.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            grpBNeck.AppearanceCaption.Options.UseFont = True
            grpBNeck.Controls.Add(Me.scrollBNeck)
            grpBNeck.Controls.Add(Me.CheckEdit5)
            grpBNeck.Controls.Add(Me.CheckEdit6)
            grpBNeck.Location = New System.Drawing.Point(417, 11)
            grpBNeck.Name = "grpBNeck"
            grpBNeck.Size = New System.Drawing.Size(135, 218)
            grpBNeck.TabIndex = 66
            grpBNeck.Text = "Back Neck"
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
            optBNeck14.Location = New System.Drawing.Point(8, 132)
            optBNeck14.Name = "optBNeck14"
            optBNeck14.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck14.Properties.Appearance.Options.UseFont = True
            optBNeck14.Properties.Caption = "Keyhole"
            optBNeck14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck14.Properties.RadioGroupIndex = 1
            optBNeck14.Size = New System.Drawing.Size(105, 19)
            optBNeck14.TabIndex = 9
            optBNeck14.TabStop = False
            optBNeck14.Tag = "14"
            '
            'optBNeck7
            '
            optBNeck7.Location = New System.Drawing.Point(8, 157)
            optBNeck7.Name = "optBNeck7"
            optBNeck7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck7.Properties.Appearance.Options.UseFont = True
            optBNeck7.Properties.Caption = "Diamond"
            optBNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck7.Properties.RadioGroupIndex = 1
            optBNeck7.Size = New System.Drawing.Size(105, 19)
            optBNeck7.TabIndex = 8
            optBNeck7.TabStop = False
            optBNeck7.Tag = "7"
            '
            'optBNeck6
            '
            optBNeck6.Location = New System.Drawing.Point(8, 107)
            optBNeck6.Name = "optBNeck6"
            optBNeck6.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck6.Properties.Appearance.Options.UseFont = True
            optBNeck6.Properties.Caption = "Square"
            optBNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck6.Properties.RadioGroupIndex = 1
            optBNeck6.Size = New System.Drawing.Size(105, 19)
            optBNeck6.TabIndex = 7
            optBNeck6.TabStop = False
            optBNeck6.Tag = "6"
            '
            'optBNeck5
            '
            optBNeck5.Location = New System.Drawing.Point(8, 82)
            optBNeck5.Name = "optBNeck5"
            optBNeck5.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck5.Properties.Appearance.Options.UseFont = True
            optBNeck5.Properties.Caption = "Curved Vee"
            optBNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck5.Properties.RadioGroupIndex = 1
            optBNeck5.Size = New System.Drawing.Size(105, 19)
            optBNeck5.TabIndex = 6
            optBNeck5.TabStop = False
            optBNeck5.Tag = "5"
            '
            'optBNeck3
            '
            optBNeck3.Location = New System.Drawing.Point(8, 57)
            optBNeck3.Name = "optBNeck3"
            optBNeck3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck3.Properties.Appearance.Options.UseFont = True
            optBNeck3.Properties.Caption = "Straight Vee"
            optBNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck3.Properties.RadioGroupIndex = 1
            optBNeck3.Size = New System.Drawing.Size(105, 19)
            optBNeck3.TabIndex = 2
            optBNeck3.TabStop = False
            optBNeck3.Tag = "3"
            '
            'optBNeck2
            '
            optBNeck2.Location = New System.Drawing.Point(8, 32)
            optBNeck2.Name = "optBNeck2"
            optBNeck2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck2.Properties.Appearance.Options.UseFont = True
            optBNeck2.Properties.Caption = "Scoop"
            optBNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck2.Properties.RadioGroupIndex = 1
            optBNeck2.Size = New System.Drawing.Size(105, 19)
            optBNeck2.TabIndex = 1
            optBNeck2.TabStop = False
            optBNeck2.Tag = "2"
            '
            'optBNeck1
            '
            optBNeck1.EditValue = True
            optBNeck1.Location = New System.Drawing.Point(8, 7)
            optBNeck1.Name = "optBNeck1"
            optBNeck1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBNeck1.Properties.Appearance.Options.UseFont = True
            optBNeck1.Properties.Caption = "Jewel"
            optBNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBNeck1.Properties.RadioGroupIndex = 1
            optBNeck1.Size = New System.Drawing.Size(105, 19)
            optBNeck1.TabIndex = 0
            optBNeck1.Tag = "1"
            '
            'CheckEdit5
            '
            CheckEdit5.Location = New System.Drawing.Point(8, 217)
            CheckEdit5.Name = "CheckEdit5"
            CheckEdit5.Properties.Caption = "Cowl"
            CheckEdit5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            CheckEdit5.Properties.RadioGroupIndex = 1
            CheckEdit5.Size = New System.Drawing.Size(71, 19)
            CheckEdit5.TabIndex = 3
            CheckEdit5.TabStop = False
            CheckEdit5.Tag = "8"
            CheckEdit5.Visible = False
            '
            'CheckEdit6
            '
            CheckEdit6.Location = New System.Drawing.Point(175, 237)
            CheckEdit6.Name = "CheckEdit6"
            CheckEdit6.Properties.Caption = "Pleated Cowl"
            CheckEdit6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            CheckEdit6.Properties.RadioGroupIndex = 1
            CheckEdit6.Size = New System.Drawing.Size(146, 19)
            CheckEdit6.TabIndex = 4
            CheckEdit6.TabStop = False
            CheckEdit6.Tag = "9"
            CheckEdit6.Visible = False
            '
            'grpUClosure
            '
            grpUClosure.Appearance.BackColor = System.Drawing.Color.White
            grpUClosure.Appearance.Options.UseBackColor = True
            grpUClosure.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            grpUClosure.AppearanceCaption.Options.UseFont = True
            grpUClosure.Controls.Add(Me.XtraScrollableControl5)
            grpUClosure.Location = New System.Drawing.Point(17, 462)
            grpUClosure.Name = "grpUClosure"
            grpUClosure.Size = New System.Drawing.Size(138, 191)
            grpUClosure.TabIndex = 65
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
            XtraScrollableControl5.Controls.Add(Me.optClosure3)
            XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
            XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
            XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
            XtraScrollableControl5.Name = "XtraScrollableControl5"
            XtraScrollableControl5.Size = New System.Drawing.Size(134, 167)
            XtraScrollableControl5.TabIndex = 0
            '
            'optClosure8
            '
            optClosure8.Location = New System.Drawing.Point(8, 63)
            optClosure8.Name = "optClosure8"
            optClosure8.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure8.Properties.Appearance.Options.UseFont = True
            optClosure8.Properties.Caption = "Button Placket"
            optClosure8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure8.Properties.RadioGroupIndex = 1
            optClosure8.Size = New System.Drawing.Size(120, 19)
            optClosure8.TabIndex = 0
            optClosure8.TabStop = False
            optClosure8.Tag = "8"
            '
            'optClosure0
            '
            optClosure0.Location = New System.Drawing.Point(8, 138)
            optClosure0.Name = "optClosure0"
            optClosure0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure0.Properties.Appearance.Options.UseFont = True
            optClosure0.Properties.Caption = "No Closure"
            optClosure0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure0.Properties.RadioGroupIndex = 1
            optClosure0.Size = New System.Drawing.Size(120, 19)
            optClosure0.TabIndex = 0
            optClosure0.TabStop = False
            optClosure0.Tag = "0"
            '
            'optClosure1
            '
            optClosure1.EditValue = True
            optClosure1.Location = New System.Drawing.Point(8, 13)
            optClosure1.Name = "optClosure1"
            optClosure1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure1.Properties.Appearance.Options.UseFont = True
            optClosure1.Properties.Caption = "Single Breasted"
            optClosure1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure1.Properties.RadioGroupIndex = 1
            optClosure1.Size = New System.Drawing.Size(120, 19)
            optClosure1.TabIndex = 1
            optClosure1.Tag = "1"
            '
            'optClosure7
            '
            optClosure7.Location = New System.Drawing.Point(8, 88)
            optClosure7.Name = "optClosure7"
            optClosure7.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure7.Properties.Appearance.Options.UseFont = True
            optClosure7.Properties.Caption = "Hidden Placket"
            optClosure7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure7.Properties.RadioGroupIndex = 1
            optClosure7.Size = New System.Drawing.Size(120, 19)
            optClosure7.TabIndex = 4
            optClosure7.TabStop = False
            optClosure7.Tag = "7"
            '
            'optClosure2
            '
            optClosure2.Location = New System.Drawing.Point(8, 38)
            optClosure2.Name = "optClosure2"
            optClosure2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure2.Properties.Appearance.Options.UseFont = True
            optClosure2.Properties.Caption = "Double Breasted"
            optClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure2.Properties.RadioGroupIndex = 1
            optClosure2.Size = New System.Drawing.Size(120, 19)
            optClosure2.TabIndex = 2
            optClosure2.TabStop = False
            optClosure2.Tag = "2"
            '
            'optClosure3
            '
            optClosure3.Location = New System.Drawing.Point(8, 113)
            optClosure3.Name = "optClosure3"
            optClosure3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optClosure3.Properties.Appearance.Options.UseFont = True
            optClosure3.Properties.Caption = "Front Zipper"
            optClosure3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optClosure3.Properties.RadioGroupIndex = 1
            optClosure3.Size = New System.Drawing.Size(120, 19)
            optClosure3.TabIndex = 6
            optClosure3.TabStop = False
            optClosure3.Tag = "3"
            '
            'optStyle24
            '
            optStyle24.Location = New System.Drawing.Point(468, 595)
            optStyle24.Name = "optStyle24"
            optStyle24.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyle24.Properties.Appearance.Options.UseFont = True
            optStyle24.Properties.Caption = "Yoked"
            optStyle24.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyle24.Properties.RadioGroupIndex = 1
            optStyle24.Size = New System.Drawing.Size(100, 19)
            optStyle24.TabIndex = 25
            optStyle24.TabStop = False
            optStyle24.Tag = "24"
            optStyle24.Visible = False
            '
            'GroupControl8
            '
            GroupControl8.Appearance.BackColor = System.Drawing.Color.White
            GroupControl8.Appearance.Options.UseBackColor = True
            GroupControl8.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            GroupControl8.AppearanceCaption.Options.UseFont = True
            GroupControl8.Controls.Add(Me.XtraScrollableControl11)
            GroupControl8.Location = New System.Drawing.Point(562, 11)
            GroupControl8.Name = "GroupControl8"
            GroupControl8.Size = New System.Drawing.Size(138, 135)
            GroupControl8.TabIndex = 62
            GroupControl8.Text = "Bodice Length"
            '
            'XtraScrollableControl11
            '
            XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
            XtraScrollableControl11.Appearance.Options.UseBackColor = True
            XtraScrollableControl11.Controls.Add(Me.optBodLength0)
            XtraScrollableControl11.Controls.Add(Me.optBodLength3)
            XtraScrollableControl11.Controls.Add(Me.optBodLength2)
            XtraScrollableControl11.Controls.Add(Me.optBodLength1)
            XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
            XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
            XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
            XtraScrollableControl11.Name = "XtraScrollableControl11"
            XtraScrollableControl11.Size = New System.Drawing.Size(134, 111)
            XtraScrollableControl11.TabIndex = 0
            '
            'optBodLength0
            '
            optBodLength0.EditValue = True
            optBodLength0.Location = New System.Drawing.Point(10, 7)
            optBodLength0.Name = "optBodLength0"
            optBodLength0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBodLength0.Properties.Appearance.Options.UseFont = True
            optBodLength0.Properties.Caption = "No Waistline"
            optBodLength0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBodLength0.Properties.RadioGroupIndex = 1
            optBodLength0.Size = New System.Drawing.Size(101, 19)
            optBodLength0.TabIndex = 69
            optBodLength0.Tag = "0"
            '
            'optBodLength3
            '
            optBodLength3.Location = New System.Drawing.Point(9, 82)
            optBodLength3.Name = "optBodLength3"
            optBodLength3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBodLength3.Properties.Appearance.Options.UseFont = True
            optBodLength3.Properties.Caption = "Empire Waist"
            optBodLength3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBodLength3.Properties.RadioGroupIndex = 1
            optBodLength3.Size = New System.Drawing.Size(105, 19)
            optBodLength3.TabIndex = 3
            optBodLength3.TabStop = False
            optBodLength3.Tag = "3"
            '
            'optBodLength2
            '
            optBodLength2.Location = New System.Drawing.Point(9, 57)
            optBodLength2.Name = "optBodLength2"
            optBodLength2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBodLength2.Properties.Appearance.Options.UseFont = True
            optBodLength2.Properties.Caption = "Midriff Waist"
            optBodLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBodLength2.Properties.RadioGroupIndex = 1
            optBodLength2.Size = New System.Drawing.Size(105, 19)
            optBodLength2.TabIndex = 2
            optBodLength2.TabStop = False
            optBodLength2.Tag = "2"
            '
            'optBodLength1
            '
            optBodLength1.Location = New System.Drawing.Point(9, 32)
            optBodLength1.Name = "optBodLength1"
            optBodLength1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optBodLength1.Properties.Appearance.Options.UseFont = True
            optBodLength1.Properties.Caption = "Waist Length"
            optBodLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optBodLength1.Properties.RadioGroupIndex = 1
            optBodLength1.Size = New System.Drawing.Size(105, 19)
            optBodLength1.TabIndex = 1
            optBodLength1.TabStop = False
            optBodLength1.Tag = "1"
            '
            'optStyle21
            '
            optStyle21.Location = New System.Drawing.Point(468, 668)
            optStyle21.Name = "optStyle21"
            optStyle21.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyle21.Properties.Appearance.Options.UseFont = True
            optStyle21.Properties.Caption = "Princess"
            optStyle21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyle21.Properties.RadioGroupIndex = 1
            optStyle21.Size = New System.Drawing.Size(90, 19)
            optStyle21.TabIndex = 27
            optStyle21.TabStop = False
            optStyle21.Tag = "21"
            optStyle21.Visible = False
            '
            'optStyle18
            '
            optStyle18.Location = New System.Drawing.Point(468, 646)
            optStyle18.Name = "optStyle18"
            optStyle18.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyle18.Properties.Appearance.Options.UseFont = True
            optStyle18.Properties.Caption = "Strapped"
            optStyle18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyle18.Properties.RadioGroupIndex = 1
            optStyle18.Size = New System.Drawing.Size(71, 19)
            optStyle18.TabIndex = 22
            optStyle18.TabStop = False
            optStyle18.Tag = "18"
            optStyle18.Visible = False
            '
            'GroupControl32
            '
            GroupControl32.Appearance.BackColor = System.Drawing.Color.White
            GroupControl32.Appearance.Options.UseBackColor = True
            GroupControl32.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            GroupControl32.AppearanceCaption.Options.UseFont = True
            GroupControl32.Controls.Add(Me.XtraScrollableControl73)
            GroupControl32.Location = New System.Drawing.Point(562, 305)
            GroupControl32.Name = "GroupControl32"
            GroupControl32.Size = New System.Drawing.Size(137, 120)
            GroupControl32.TabIndex = 48
            GroupControl32.Text = "Styleline"
            '
            'XtraScrollableControl73
            '
            XtraScrollableControl73.Appearance.BackColor = System.Drawing.Color.White
            XtraScrollableControl73.Appearance.Options.UseBackColor = True
            XtraScrollableControl73.Controls.Add(Me.optStyleline3)
            XtraScrollableControl73.Controls.Add(Me.optStyleline2)
            XtraScrollableControl73.Controls.Add(Me.optStyleline1)
            XtraScrollableControl73.Dock = System.Windows.Forms.DockStyle.Fill
            XtraScrollableControl73.Font = New System.Drawing.Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            XtraScrollableControl73.Location = New System.Drawing.Point(2, 22)
            XtraScrollableControl73.LookAndFeel.UseDefaultLookAndFeel = False
            XtraScrollableControl73.Name = "XtraScrollableControl73"
            XtraScrollableControl73.Size = New System.Drawing.Size(133, 96)
            XtraScrollableControl73.TabIndex = 0
            '
            'optStyleline3
            '
            optStyleline3.Enabled = False
            optStyleline3.Location = New System.Drawing.Point(9, 61)
            optStyleline3.Name = "optStyleline3"
            optStyleline3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyleline3.Properties.Appearance.Options.UseFont = True
            optStyleline3.Properties.Caption = "Sweetheart"
            optStyleline3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyleline3.Properties.RadioGroupIndex = 1
            optStyleline3.Size = New System.Drawing.Size(91, 19)
            optStyleline3.TabIndex = 1
            optStyleline3.TabStop = False
            optStyleline3.Tag = "3"
            '
            'optStyleline2
            '
            optStyleline2.Enabled = False
            optStyleline2.Location = New System.Drawing.Point(10, 36)
            optStyleline2.Name = "optStyleline2"
            optStyleline2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyleline2.Properties.Appearance.Options.UseFont = True
            optStyleline2.Properties.Caption = "V Front"
            optStyleline2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyleline2.Properties.RadioGroupIndex = 1
            optStyleline2.Size = New System.Drawing.Size(68, 19)
            optStyleline2.TabIndex = 1
            optStyleline2.TabStop = False
            optStyleline2.Tag = "2"
            '
            'optStyleline1
            '
            optStyleline1.EditValue = True
            optStyleline1.Enabled = False
            optStyleline1.Location = New System.Drawing.Point(11, 11)
            optStyleline1.Name = "optStyleline1"
            optStyleline1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optStyleline1.Properties.Appearance.Options.UseFont = True
            optStyleline1.Properties.Caption = "Straight"
            optStyleline1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optStyleline1.Properties.RadioGroupIndex = 1
            optStyleline1.Size = New System.Drawing.Size(67, 19)
            optStyleline1.TabIndex = 0
            optStyleline1.Tag = "1"
            '
            'GroupControl23
            '
            GroupControl23.Appearance.BackColor = System.Drawing.Color.White
            GroupControl23.Appearance.Options.UseBackColor = True
            GroupControl23.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            GroupControl23.AppearanceCaption.Options.UseFont = True
            GroupControl23.Controls.Add(Me.XtraScrollableControl65)
            GroupControl23.Location = New System.Drawing.Point(562, 152)
            GroupControl23.Name = "GroupControl23"
            GroupControl23.Size = New System.Drawing.Size(137, 142)
            GroupControl23.TabIndex = 33
            GroupControl23.Text = "Midriff Style"
            '
            'XtraScrollableControl65
            '
            XtraScrollableControl65.Appearance.BackColor = System.Drawing.Color.White
            XtraScrollableControl65.Appearance.Options.UseBackColor = True
            XtraScrollableControl65.Controls.Add(Me.optMidriffStyle4)
            XtraScrollableControl65.Controls.Add(Me.optMidriffStyle3)
            XtraScrollableControl65.Controls.Add(Me.optMidriffStyle2)
            XtraScrollableControl65.Controls.Add(Me.optMidriffStyle1)
            XtraScrollableControl65.Dock = System.Windows.Forms.DockStyle.Fill
            XtraScrollableControl65.Location = New System.Drawing.Point(2, 22)
            XtraScrollableControl65.LookAndFeel.UseDefaultLookAndFeel = False
            XtraScrollableControl65.Name = "XtraScrollableControl65"
            XtraScrollableControl65.Size = New System.Drawing.Size(133, 118)
            XtraScrollableControl65.TabIndex = 0
            '
            'optMidriffStyle4
            '
            optMidriffStyle4.Enabled = False
            optMidriffStyle4.Location = New System.Drawing.Point(12, 85)
            optMidriffStyle4.Name = "optMidriffStyle4"
            optMidriffStyle4.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optMidriffStyle4.Properties.Appearance.Options.UseFont = True
            optMidriffStyle4.Properties.Caption = "Cummerbund"
            optMidriffStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optMidriffStyle4.Properties.RadioGroupIndex = 1
            optMidriffStyle4.Size = New System.Drawing.Size(105, 19)
            optMidriffStyle4.TabIndex = 1
            optMidriffStyle4.TabStop = False
            optMidriffStyle4.Tag = "4"
            '
            'optMidriffStyle3
            '
            optMidriffStyle3.Enabled = False
            optMidriffStyle3.Location = New System.Drawing.Point(12, 60)
            optMidriffStyle3.Name = "optMidriffStyle3"
            optMidriffStyle3.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optMidriffStyle3.Properties.Appearance.Options.UseFont = True
            optMidriffStyle3.Properties.Caption = "Pleated"
            optMidriffStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optMidriffStyle3.Properties.RadioGroupIndex = 1
            optMidriffStyle3.Size = New System.Drawing.Size(105, 19)
            optMidriffStyle3.TabIndex = 1
            optMidriffStyle3.TabStop = False
            optMidriffStyle3.Tag = "3"
            '
            'optMidriffStyle2
            '
            optMidriffStyle2.Enabled = False
            optMidriffStyle2.Location = New System.Drawing.Point(12, 35)
            optMidriffStyle2.Name = "optMidriffStyle2"
            optMidriffStyle2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optMidriffStyle2.Properties.Appearance.Options.UseFont = True
            optMidriffStyle2.Properties.Caption = "Gathered"
            optMidriffStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optMidriffStyle2.Properties.RadioGroupIndex = 1
            optMidriffStyle2.Size = New System.Drawing.Size(105, 19)
            optMidriffStyle2.TabIndex = 1
            optMidriffStyle2.TabStop = False
            optMidriffStyle2.Tag = "2"
            '
            'optMidriffStyle1
            '
            optMidriffStyle1.EditValue = True
            optMidriffStyle1.Enabled = False
            optMidriffStyle1.Location = New System.Drawing.Point(12, 10)
            optMidriffStyle1.Name = "optMidriffStyle1"
            optMidriffStyle1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            optMidriffStyle1.Properties.Appearance.Options.UseFont = True
            optMidriffStyle1.Properties.Caption = "Straight"
            optMidriffStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
            optMidriffStyle1.Properties.RadioGroupIndex = 1
            optMidriffStyle1.Size = New System.Drawing.Size(105, 19)
            optMidriffStyle1.TabIndex = 0
            optMidriffStyle1.Tag = "1"
            '
            'grpStyle
            '
            grpStyle.Appearance.BackColor = System.Drawing.Color.White
            grpStyle.Appearance.Options.UseBackColor = True
            grpStyle.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            grpStyle.AppearanceCaption.Options.UseFont = True
            grpStyle.Controls.Add(Me.XtraScrollableControl2)
            grpStyle.Location = New System.Drawing.Point(17, 11)
            grpStyle.Name = "grpStyle"
            grpStyle.Size = New System.Drawing.Size(139, 440)
            grpStyle.TabIndex = 0
            grpStyle.Text = "Style"
            '
            'XtraScrollableControl2
            '
            XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
            XtraScrollableControl2.Appearance.Options.UseBackColor = True
            XtraScrollableControl2.Controls.Add(Me.optStyle19)
            XtraScrollableControl2.Controls.Add(Me.optStyle4)
            XtraScrollableControl2.Controls.Add(Me.optStyle20)
            XtraScrollableControl2.Controls.Add(Me.optStyle17)
            XtraScrollableControl2.Controls.Add(Me.optStyle14)
            XtraScrollableControl2.Controls.Add(Me.optStyle13)
            XtraScrollableControl2.Controls.Add(Me.optStyle11)
            XtraScrollableControl2.Controls.Add(Me.optStyle10)
            XtraScrollableControl2.Controls.Add(Me.optStyle6)
            XtraScrollableControl2.Controls.Add(Me.optStyle5)
            XtraScrollableControl2.Controls.Add(Me.optStyle9)
            XtraScrollableControl2.Controls.Add(Me.optStyle8)
        End Sub

    End Class
