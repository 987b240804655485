Partial Class frmSheaths
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Me.optHem0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem0.Properties.RadioGroupIndex = 1
        Me.optHem0.Size = New System.Drawing.Size(105, 19)
        Me.optHem0.TabIndex = 11
        Me.optHem0.Tag = "0"
        'optHem9
        Me.optHem9.Location = New System.Drawing.Point(10, 236)
        Me.optHem9.Name = "optHem9"
        Me.optHem9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem9.Properties.Appearance.Options.UseFont = True
        Me.optHem9.Properties.Caption = "Pleats"
        Me.optHem9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem9.Properties.RadioGroupIndex = 1
        Me.optHem9.Size = New System.Drawing.Size(105, 19)
        Me.optHem9.TabIndex = 10
        Me.optHem9.TabStop = False
        Me.optHem9.Tag = "9"
        'optHem8
        Me.optHem8.Location = New System.Drawing.Point(10, 211)
        Me.optHem8.Name = "optHem8"
        Me.optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem8.Properties.Appearance.Options.UseFont = True
        Me.optHem8.Properties.Caption = "Ribbing"
        Me.optHem8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem8.Properties.RadioGroupIndex = 1
        Me.optHem8.Size = New System.Drawing.Size(105, 19)
        Me.optHem8.TabIndex = 10
        Me.optHem8.TabStop = False
        Me.optHem8.Tag = "8"
        'optHem7
        Me.optHem7.Location = New System.Drawing.Point(10, 186)
        Me.optHem7.Name = "optHem7"
        Me.optHem7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem7.Properties.Appearance.Options.UseFont = True
        Me.optHem7.Properties.Caption = "Handkerchief"
        Me.optHem7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem7.Properties.RadioGroupIndex = 1
        Me.optHem7.Size = New System.Drawing.Size(105, 19)
        Me.optHem7.TabIndex = 9
        Me.optHem7.TabStop = False
        Me.optHem7.Tag = "7"
        'optHem6
        Me.optHem6.Location = New System.Drawing.Point(10, 161)
        Me.optHem6.Name = "optHem6"
        Me.optHem6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem6.Properties.Appearance.Options.UseFont = True
        Me.optHem6.Properties.Caption = "Godets"
        Me.optHem6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem6.Properties.RadioGroupIndex = 1
        Me.optHem6.Size = New System.Drawing.Size(105, 19)
        Me.optHem6.TabIndex = 8
        Me.optHem6.TabStop = False
        Me.optHem6.Tag = "6"
        'optHem5
        Me.optHem5.Location = New System.Drawing.Point(10, 136)
        Me.optHem5.Name = "optHem5"
        Me.optHem5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem5.Properties.Appearance.Options.UseFont = True
        Me.optHem5.Properties.Caption = "Points"
        Me.optHem5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem5.Properties.RadioGroupIndex = 1
        Me.optHem5.Size = New System.Drawing.Size(105, 19)
        Me.optHem5.TabIndex = 7
        Me.optHem5.TabStop = False
        Me.optHem5.Tag = "5"
        'optHem4
        Me.optHem4.Location = New System.Drawing.Point(10, 111)
        Me.optHem4.Name = "optHem4"
        Me.optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem4.Properties.Appearance.Options.UseFont = True
        Me.optHem4.Properties.Caption = "Scallops"
        Me.optHem4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem4.Properties.RadioGroupIndex = 1
        Me.optHem4.Size = New System.Drawing.Size(105, 19)
        Me.optHem4.TabIndex = 6
        Me.optHem4.TabStop = False
        Me.optHem4.Tag = "4"
        'optHem3
        Me.optHem3.Location = New System.Drawing.Point(10, 86)
        Me.optHem3.Name = "optHem3"
        Me.optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem3.Properties.Appearance.Options.UseFont = True
        Me.optHem3.Properties.Caption = "Graduated"
        Me.optHem3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        'optHem2
        Me.optHem2.Location = New System.Drawing.Point(10, 61)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Flounce"
        Me.optHem2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(105, 19)
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        'optHem1
        Me.optHem1.Location = New System.Drawing.Point(10, 36)
        Me.optHem1.Name = "optHem1"
        Me.optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem1.Properties.Appearance.Options.UseFont = True
        Me.optHem1.Properties.Caption = "Ruffle"
        Me.optHem1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem1.Properties.RadioGroupIndex = 1
        Me.optHem1.Size = New System.Drawing.Size(105, 19)
        Me.optHem1.TabIndex = 0
        Me.optHem1.TabStop = False
        Me.optHem1.Tag = "1"
        'optTrain4
        Me.optTrain4.Location = New System.Drawing.Point(348, 559)
        Me.optTrain4.Name = "optTrain4"
        Me.optTrain4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrain4.Properties.Appearance.Options.UseFont = True
        Me.optTrain4.Properties.Caption = "Fit/Flare"
        Me.optTrain4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrain4.Properties.RadioGroupIndex = 1
        Me.optTrain4.Size = New System.Drawing.Size(82, 19)
        Me.optTrain4.TabIndex = 2
        Me.optTrain4.TabStop = False
        Me.optTrain4.Tag = "4"
        Me.optTrain4.Visible = False
        'optWaistFit3
        Me.optWaistFit3.Location = New System.Drawing.Point(348, 534)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(108, 19)
        Me.optWaistFit3.TabIndex = 1
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        Me.optWaistFit3.Visible = False
        'GroupControl32
        Me.GroupControl32.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl32.Appearance.Options.UseBackColor = True
        Me.GroupControl32.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl32.AppearanceCaption.Options.UseFont = True
        Me.GroupControl32.Controls.Add(Me.XtraScrollableControl73)
        Me.GroupControl32.Location = New System.Drawing.Point(165, 252)
        Me.GroupControl32.Name = "GroupControl32"
        Me.GroupControl32.Size = New System.Drawing.Size(151, 144)
        Me.GroupControl32.TabIndex = 47
        Me.GroupControl32.Text = "Styleline"
        'XtraScrollableControl73
        Me.XtraScrollableControl73.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl73.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl73.Controls.Add(Me.optStyleline4)
        Me.XtraScrollableControl73.Controls.Add(Me.optStyleline3)
        Me.XtraScrollableControl73.Controls.Add(Me.optStyleline2)
        Me.XtraScrollableControl73.Controls.Add(Me.optStyleline1)
        Me.XtraScrollableControl73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl73.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl73.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl73.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl73.Name = "XtraScrollableControl73"
        Me.XtraScrollableControl73.Size = New System.Drawing.Size(147, 120)
        Me.XtraScrollableControl73.TabIndex = 0
        'optStyleline4
        Me.optStyleline4.Enabled = False
        Me.optStyleline4.Location = New System.Drawing.Point(8, 85)
        Me.optStyleline4.Name = "optStyleline4"
        Me.optStyleline4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline4.Properties.Appearance.Options.UseFont = True
        Me.optStyleline4.Properties.Caption = "Bra Top"
        Me.optStyleline4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyleline4.Properties.RadioGroupIndex = 1
        Me.optStyleline4.Size = New System.Drawing.Size(120, 19)
        Me.optStyleline4.TabIndex = 1
        Me.optStyleline4.TabStop = False
        Me.optStyleline4.Tag = "4"
        'optStyleline3
        Me.optStyleline3.Enabled = False
        Me.optStyleline3.Location = New System.Drawing.Point(8, 60)
        Me.optStyleline3.Name = "optStyleline3"
        Me.optStyleline3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline3.Properties.Appearance.Options.UseFont = True
        Me.optStyleline3.Properties.Caption = "Sweetheart"
        Me.optStyleline3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyleline3.Properties.RadioGroupIndex = 1
        Me.optStyleline3.Size = New System.Drawing.Size(120, 19)
        Me.optStyleline3.TabIndex = 1
        Me.optStyleline3.TabStop = False
        Me.optStyleline3.Tag = "3"
        'optStyleline2
        Me.optStyleline2.Enabled = False
        Me.optStyleline2.Location = New System.Drawing.Point(8, 35)
        Me.optStyleline2.Name = "optStyleline2"
        Me.optStyleline2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline2.Properties.Appearance.Options.UseFont = True
        Me.optStyleline2.Properties.Caption = "V Front"
        Me.optStyleline2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyleline2.Properties.RadioGroupIndex = 1
        Me.optStyleline2.Size = New System.Drawing.Size(120, 19)
        Me.optStyleline2.TabIndex = 1
        Me.optStyleline2.TabStop = False
        Me.optStyleline2.Tag = "2"
        'optStyleline1
        Me.optStyleline1.EditValue = True
        Me.optStyleline1.Enabled = False
        Me.optStyleline1.Location = New System.Drawing.Point(8, 10)
        Me.optStyleline1.Name = "optStyleline1"
        Me.optStyleline1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline1.Properties.Appearance.Options.UseFont = True
        Me.optStyleline1.Properties.Caption = "Straight"
        Me.optStyleline1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyleline1.Properties.RadioGroupIndex = 1
        Me.optStyleline1.Size = New System.Drawing.Size(120, 19)
        Me.optStyleline1.TabIndex = 0
        Me.optStyleline1.Tag = "1"
        'optHemShape2
        Me.optHemShape2.Location = New System.Drawing.Point(348, 484)
        Me.optHemShape2.Name = "optHemShape2"
        Me.optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape2.Properties.Appearance.Options.UseFont = True
        Me.optHemShape2.Properties.Caption = "Shirt Tail"
        Me.optHemShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHemShape2.Properties.RadioGroupIndex = 1
        Me.optHemShape2.Size = New System.Drawing.Size(84, 19)
        Me.optHemShape2.TabIndex = 1
        Me.optHemShape2.TabStop = False
        Me.optHemShape2.Tag = "2"
        Me.optHemShape2.Visible = False
        'GroupControl5
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl5.Location = New System.Drawing.Point(325, 266)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(120, 130)
        Me.GroupControl5.TabIndex = 34
        Me.GroupControl5.Text = "Train Hem"
        'XtraScrollableControl53
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem3)
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem2)
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(116, 106)
        Me.XtraScrollableControl53.TabIndex = 0
        'optTrainHem3
        Me.optTrainHem3.Enabled = False
        Me.optTrainHem3.Location = New System.Drawing.Point(8, 63)
        Me.optTrainHem3.Name = "optTrainHem3"
        Me.optTrainHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem3.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem3.Properties.Caption = "Pointed"
        Me.optTrainHem3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainHem3.Properties.RadioGroupIndex = 1
        Me.optTrainHem3.Size = New System.Drawing.Size(82, 19)
        Me.optTrainHem3.TabIndex = 2
        Me.optTrainHem3.TabStop = False
        Me.optTrainHem3.Tag = "3"
        'optTrainHem2
        Me.optTrainHem2.Enabled = False
        Me.optTrainHem2.Location = New System.Drawing.Point(8, 36)
        Me.optTrainHem2.Name = "optTrainHem2"
        Me.optTrainHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem2.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem2.Properties.Caption = "Oval"
        Me.optTrainHem2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainHem2.Properties.RadioGroupIndex = 1
        Me.optTrainHem2.Size = New System.Drawing.Size(82, 19)
        Me.optTrainHem2.TabIndex = 1
        Me.optTrainHem2.TabStop = False
        Me.optTrainHem2.Tag = "2"
        'optTrainHem1
        Me.optTrainHem1.EditValue = True
        Me.optTrainHem1.Enabled = False
        Me.optTrainHem1.Location = New System.Drawing.Point(8, 8)
        Me.optTrainHem1.Name = "optTrainHem1"
        Me.optTrainHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem1.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem1.Properties.Caption = "Straight"
        Me.optTrainHem1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainHem1.Properties.RadioGroupIndex = 1
        Me.optTrainHem1.Size = New System.Drawing.Size(82, 19)
        Me.optTrainHem1.TabIndex = 0
        Me.optTrainHem1.Tag = "1"
        'GroupControl4
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl51)
        Me.GroupControl4.Location = New System.Drawing.Point(325, 141)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(120, 115)
        Me.GroupControl4.TabIndex = 33
        Me.GroupControl4.Text = "Train Waist"
        'XtraScrollableControl51
        Me.XtraScrollableControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl51.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl51.Controls.Add(Me.optTrainWaist3)
        Me.XtraScrollableControl51.Controls.Add(Me.optTrainWaist2)
        Me.XtraScrollableControl51.Controls.Add(Me.optTrainWaist1)
        Me.XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl51.Name = "XtraScrollableControl51"
        Me.XtraScrollableControl51.Size = New System.Drawing.Size(116, 91)
        Me.XtraScrollableControl51.TabIndex = 0
        Me.XtraScrollableControl51.Tag = "2"
        'optTrainWaist3
        Me.optTrainWaist3.Enabled = False
        Me.optTrainWaist3.Location = New System.Drawing.Point(8, 59)
        Me.optTrainWaist3.Name = "optTrainWaist3"
        Me.optTrainWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist3.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist3.Properties.Caption = "Gathered"
        Me.optTrainWaist3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainWaist3.Properties.RadioGroupIndex = 1
        Me.optTrainWaist3.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist3.TabIndex = 2
        Me.optTrainWaist3.TabStop = False
        Me.optTrainWaist3.Tag = "3"
        'optTrainWaist2
        Me.optTrainWaist2.Enabled = False
        Me.optTrainWaist2.Location = New System.Drawing.Point(8, 34)
        Me.optTrainWaist2.Name = "optTrainWaist2"
        Me.optTrainWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist2.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist2.Properties.Caption = "Pleated"
        Me.optTrainWaist2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainWaist2.Properties.RadioGroupIndex = 1
        Me.optTrainWaist2.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist2.TabIndex = 1
        Me.optTrainWaist2.TabStop = False
        Me.optTrainWaist2.Tag = "2"
        'optTrainWaist1
        Me.optTrainWaist1.EditValue = True
        Me.optTrainWaist1.Enabled = False
        Me.optTrainWaist1.Location = New System.Drawing.Point(8, 9)
        Me.optTrainWaist1.Name = "optTrainWaist1"
        Me.optTrainWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist1.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist1.Properties.Caption = "Fitted"
        Me.optTrainWaist1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrainWaist1.Properties.RadioGroupIndex = 1
        Me.optTrainWaist1.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist1.TabIndex = 0
        Me.optTrainWaist1.Tag = "1"
        'GroupControl2
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl22)
        Me.GroupControl2.Location = New System.Drawing.Point(325, 13)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(120, 118)
        Me.GroupControl2.TabIndex = 32
        Me.GroupControl2.Text = "Train Style"
        'XtraScrollableControl22
        Me.XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl22.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl22.Controls.Add(Me.optTrain2)
        Me.XtraScrollableControl22.Controls.Add(Me.optTrain1)
        Me.XtraScrollableControl22.Controls.Add(Me.optTrain0)
        Me.XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl22.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl22.Name = "XtraScrollableControl22"
        Me.XtraScrollableControl22.Size = New System.Drawing.Size(116, 94)
        Me.XtraScrollableControl22.TabIndex = 0
        'optTrain2
        Me.optTrain2.Location = New System.Drawing.Point(8, 60)
        Me.optTrain2.Name = "optTrain2"
        Me.optTrain2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrain2.Properties.Appearance.Options.UseFont = True
        Me.optTrain2.Properties.Caption = "Detachable"
        Me.optTrain2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrain2.Properties.RadioGroupIndex = 1
        Me.optTrain2.Size = New System.Drawing.Size(95, 19)
        Me.optTrain2.TabIndex = 2
        Me.optTrain2.TabStop = False
        Me.optTrain2.Tag = "2"
        'optTrain1
        Me.optTrain1.Location = New System.Drawing.Point(8, 35)
        Me.optTrain1.Name = "optTrain1"
        Me.optTrain1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrain1.Properties.Appearance.Options.UseFont = True
        Me.optTrain1.Properties.Caption = "Cut On"
        Me.optTrain1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrain1.Properties.RadioGroupIndex = 1
        Me.optTrain1.Size = New System.Drawing.Size(95, 19)
        Me.optTrain1.TabIndex = 1
        Me.optTrain1.TabStop = False
        Me.optTrain1.Tag = "1"
        'optTrain0
        Me.optTrain0.EditValue = True
        Me.optTrain0.Location = New System.Drawing.Point(8, 10)
        Me.optTrain0.Name = "optTrain0"
        Me.optTrain0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrain0.Properties.Appearance.Options.UseFont = True
        Me.optTrain0.Properties.Caption = "No Train"
        Me.optTrain0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optTrain0.Properties.RadioGroupIndex = 1
        Me.optTrain0.Size = New System.Drawing.Size(95, 19)
        Me.optTrain0.TabIndex = 0
        Me.optTrain0.Tag = "0"
        'grpUYoke
        Me.grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUYoke.Appearance.Options.UseBackColor = True
        Me.grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUYoke.AppearanceCaption.Options.UseFont = True
        Me.grpUYoke.Controls.Add(Me.XtraScrollableControl7)
        Me.grpUYoke.Location = New System.Drawing.Point(545, 427)
        Me.grpUYoke.Name = "grpUYoke"
        Me.grpUYoke.Size = New System.Drawing.Size(151, 140)
        Me.grpUYoke.TabIndex = 7
        Me.grpUYoke.Text = "Applied Yoke"
        Me.grpUYoke.Visible = False
        'XtraScrollableControl7
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke4)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke3)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke2)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke1)
        Me.XtraScrollableControl7.Controls.Add(Me.optYoke0)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(147, 116)
        Me.XtraScrollableControl7.TabIndex = 0
        'optYoke4
        Me.optYoke4.Location = New System.Drawing.Point(10, 91)
        Me.optYoke4.Name = "optYoke4"
        Me.optYoke4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke4.Properties.Appearance.Options.UseFont = True
        Me.optYoke4.Properties.Caption = "Western"
        Me.optYoke4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke4.Properties.RadioGroupIndex = 1
        Me.optYoke4.Size = New System.Drawing.Size(105, 19)
        Me.optYoke4.TabIndex = 7
        Me.optYoke4.TabStop = False
        Me.optYoke4.Tag = "4"
        'optYoke3
        Me.optYoke3.Location = New System.Drawing.Point(10, 69)
        Me.optYoke3.Name = "optYoke3"
        Me.optYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke3.Properties.Appearance.Options.UseFont = True
        Me.optYoke3.Properties.Caption = "Curved"
        Me.optYoke3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke3.Properties.RadioGroupIndex = 1
        Me.optYoke3.Size = New System.Drawing.Size(105, 19)
        Me.optYoke3.TabIndex = 6
        Me.optYoke3.TabStop = False
        Me.optYoke3.Tag = "3"
        'optYoke2
        Me.optYoke2.Location = New System.Drawing.Point(10, 48)
        Me.optYoke2.Name = "optYoke2"
        Me.optYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke2.Properties.Appearance.Options.UseFont = True
        Me.optYoke2.Properties.Caption = "Pointed"
        Me.optYoke2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke2.Properties.RadioGroupIndex = 1
        Me.optYoke2.Size = New System.Drawing.Size(105, 19)
        Me.optYoke2.TabIndex = 2
        Me.optYoke2.TabStop = False
        Me.optYoke2.Tag = "2"
        'optYoke1
        Me.optYoke1.Location = New System.Drawing.Point(10, 27)
        Me.optYoke1.Name = "optYoke1"
        Me.optYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke1.Properties.Appearance.Options.UseFont = True
        Me.optYoke1.Properties.Caption = "Square"
        Me.optYoke1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke1.Properties.RadioGroupIndex = 1
        Me.optYoke1.Size = New System.Drawing.Size(105, 19)
        Me.optYoke1.TabIndex = 1
        Me.optYoke1.TabStop = False
        Me.optYoke1.Tag = "1"
        'optYoke0
        Me.optYoke0.EditValue = True
        Me.optYoke0.Location = New System.Drawing.Point(10, 7)
        Me.optYoke0.Name = "optYoke0"
        Me.optYoke0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYoke0.Properties.Appearance.Options.UseFont = True
        Me.optYoke0.Properties.Caption = "No Yoke"
        Me.optYoke0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optYoke0.Properties.RadioGroupIndex = 1
        Me.optYoke0.Size = New System.Drawing.Size(105, 19)
        Me.optYoke0.TabIndex = 0
        Me.optYoke0.Tag = "0"
        'GroupControl38
        Me.GroupControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl38.Appearance.Options.UseBackColor = True
        Me.GroupControl38.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl38.AppearanceCaption.Options.UseFont = True
        Me.GroupControl38.Controls.Add(Me.XtraScrollableControl37)
        Me.GroupControl38.Location = New System.Drawing.Point(456, 13)
        Me.GroupControl38.Name = "GroupControl38"
        Me.GroupControl38.Size = New System.Drawing.Size(229, 300)
        Me.GroupControl38.TabIndex = 12
        Me.GroupControl38.Text = "Settings"
        'XtraScrollableControl37
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.cmbPleatWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl108)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbTrainLength)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl73)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl109)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbFHemDepth)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetHeight)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl86)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbRuffleGathers)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbKickPleat)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl64)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl71)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl51)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl52)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl54)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl55)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbRuffleWidth)
        Me.XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl37.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl37.Name = "XtraScrollableControl37"
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(225, 276)
        Me.XtraScrollableControl37.TabIndex = 0
        'cmbPleatWidth
        Me.cmbPleatWidth.Location = New System.Drawing.Point(141, 216)
        Me.cmbPleatWidth.Name = "cmbPleatWidth"
        Me.cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPleatWidth.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbPleatWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPleatWidth.TabIndex = 107
        'LabelControl108
        Me.LabelControl108.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseBackColor = True
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl108.Location = New System.Drawing.Point(24, 174)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(165, 2)
        Me.LabelControl108.TabIndex = 44
        'cmbTrainLength
        Me.cmbTrainLength.Enabled = False
        Me.cmbTrainLength.Location = New System.Drawing.Point(141, 242)
        Me.cmbTrainLength.Name = "cmbTrainLength"
        Me.cmbTrainLength.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainLength.Properties.Appearance.Options.UseFont = True
        Me.cmbTrainLength.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbTrainLength.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbTrainLength.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbTrainLength.Size = New System.Drawing.Size(63, 20)
        Me.cmbTrainLength.TabIndex = 43
        'LabelControl73
        Me.LabelControl73.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseBackColor = True
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl73.Location = New System.Drawing.Point(23, 101)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(165, 2)
        Me.LabelControl73.TabIndex = 41
        'LabelControl109
        Me.LabelControl109.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl109.Appearance.Options.UseFont = True
        Me.LabelControl109.Location = New System.Drawing.Point(17, 245)
        Me.LabelControl109.Name = "LabelControl109"
        Me.LabelControl109.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl109.TabIndex = 42
        Me.LabelControl109.Text = "Train Length:"
        'cmbFHemDepth
        Me.cmbFHemDepth.Enabled = False
        Me.cmbFHemDepth.Location = New System.Drawing.Point(139, 65)
        Me.cmbFHemDepth.Name = "cmbFHemDepth"
        Me.cmbFHemDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFHemDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbFHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFHemDepth.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbFHemDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFHemDepth.TabIndex = 32
        'cmbGodetWidth
        Me.cmbGodetWidth.Enabled = False
        Me.cmbGodetWidth.Location = New System.Drawing.Point(141, 142)
        Me.cmbGodetWidth.Name = "cmbGodetWidth"
        Me.cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetWidth.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbGodetWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetWidth.TabIndex = 33
        'cmbGodetHeight
        Me.cmbGodetHeight.Enabled = False
        Me.cmbGodetHeight.Location = New System.Drawing.Point(141, 115)
        Me.cmbGodetHeight.Name = "cmbGodetHeight"
        Me.cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetHeight.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbGodetHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetHeight.TabIndex = 32
        'LabelControl86
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.Location = New System.Drawing.Point(17, 219)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl86.TabIndex = 106
        Me.LabelControl86.Text = "Pleat Width:"
        'cmbRuffleGathers
        Me.cmbRuffleGathers.Enabled = False
        Me.cmbRuffleGathers.Location = New System.Drawing.Point(139, 39)
        Me.cmbRuffleGathers.Name = "cmbRuffleGathers"
        Me.cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleGathers.Properties.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.cmbRuffleGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleGathers.TabIndex = 30
        'cmbKickPleat
        Me.cmbKickPleat.Enabled = False
        Me.cmbKickPleat.Location = New System.Drawing.Point(141, 190)
        Me.cmbKickPleat.Name = "cmbKickPleat"
    End Sub

End Class
