Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(10, 327)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Diamond"
        Me.optFNeck12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck12.TabIndex = 16
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck16
        '
        Me.optFNeck16.Location = New System.Drawing.Point(10, 252)
        Me.optFNeck16.Name = "optFNeck16"
        Me.optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck16.Properties.Appearance.Options.UseFont = True
        Me.optFNeck16.Properties.Caption = "Funnel"
        Me.optFNeck16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck16.TabIndex = 5
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck15
        '
        Me.optFNeck15.Location = New System.Drawing.Point(11, 59)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck15.Properties.Appearance.Options.UseFont = True
        Me.optFNeck15.Properties.Caption = "Crew Neck"
        Me.optFNeck15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck15.TabIndex = 14
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(10, 302)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Keyhole"
        Me.optFNeck11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck11.TabIndex = 15
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(10, 277)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Triangle"
        Me.optFNeck10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck10.TabIndex = 14
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(10, 402)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Shelley"
        Me.optFNeck17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck17.Properties.RadioGroupIndex = 1
        Me.optFNeck17.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck17.TabIndex = 10
        Me.optFNeck17.TabStop = False
        Me.optFNeck17.Tag = "17"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(10, 377)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Sabrina"
        Me.optFNeck14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck14.TabIndex = 10
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(10, 352)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Horseshoe"
        Me.optFNeck13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck13.TabIndex = 11
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(11, 179)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck7.Properties.Appearance.Options.UseFont = True
        Me.optFNeck7.Properties.Caption = "Vee Boat"
        Me.optFNeck7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck7.TabIndex = 8
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(11, 155)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Boat"
        Me.optFNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck6.TabIndex = 7
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(11, 131)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Curved Vee"
        Me.optFNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck5.TabIndex = 6
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(11, 227)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Square"
        Me.optFNeck9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck9.TabIndex = 4
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(11, 203)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Sweetheart"
        Me.optFNeck8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck8.TabIndex = 3
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(11, 107)
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Straight Vee"
        Me.optFNeck4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck4.Properties.RadioGroupIndex = 1
        Me.optFNeck4.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck4.TabIndex = 2
        Me.optFNeck4.TabStop = False
        Me.optFNeck4.Tag = "4"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(11, 83)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Scoop"
        Me.optFNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck3.TabIndex = 1
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(11, 10)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(105, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'GroupControl18
        '
        Me.GroupControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl18.Appearance.Options.UseBackColor = True
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.XtraScrollableControl44)
        Me.GroupControl18.Location = New System.Drawing.Point(450, 248)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(139, 208)
        Me.GroupControl18.TabIndex = 132
        Me.GroupControl18.Text = "Leg Style"
        '
        'XtraScrollableControl44
        '
        Me.XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl44.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl44.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl44.Controls.Add(Me.chkCrotchPanel)
        Me.XtraScrollableControl44.Controls.Add(Me.optLeotardLegStyle5)
        Me.XtraScrollableControl44.Controls.Add(Me.optLeotardLegStyle4)
        Me.XtraScrollableControl44.Controls.Add(Me.optLeotardLegStyle3)
        Me.XtraScrollableControl44.Controls.Add(Me.optLeotardLegStyle2)
        Me.XtraScrollableControl44.Controls.Add(Me.optLeotardLegStyle1)
        Me.XtraScrollableControl44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl44.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl44.Name = "XtraScrollableControl44"
        Me.XtraScrollableControl44.Size = New System.Drawing.Size(135, 184)
        Me.XtraScrollableControl44.TabIndex = 0
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(17, 136)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl18.TabIndex = 139
        '
        'chkCrotchPanel
        '
        Me.chkCrotchPanel.EditValue = True
        Me.chkCrotchPanel.Enabled = False
        Me.chkCrotchPanel.Location = New System.Drawing.Point(14, 149)
        Me.chkCrotchPanel.Name = "chkCrotchPanel"
        Me.chkCrotchPanel.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrotchPanel.Properties.Appearance.Options.UseFont = True
        Me.chkCrotchPanel.Properties.Caption = "Crotch Panel"
        Me.chkCrotchPanel.Size = New System.Drawing.Size(100, 19)
        Me.chkCrotchPanel.TabIndex = 138
        '
        'optLeotardLegStyle5
        '
        Me.optLeotardLegStyle5.Enabled = False
        Me.optLeotardLegStyle5.Location = New System.Drawing.Point(10, 107)
        Me.optLeotardLegStyle5.Name = "optLeotardLegStyle5"
        Me.optLeotardLegStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle5.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle5.Properties.Caption = "Little Boy"
        Me.optLeotardLegStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegStyle5.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle5.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegStyle5.TabIndex = 7
        Me.optLeotardLegStyle5.TabStop = False
        Me.optLeotardLegStyle5.Tag = "5"
        '
        'optLeotardLegStyle4
        '
        Me.optLeotardLegStyle4.Enabled = False
        Me.optLeotardLegStyle4.Location = New System.Drawing.Point(10, 83)
        Me.optLeotardLegStyle4.Name = "optLeotardLegStyle4"
        Me.optLeotardLegStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle4.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle4.Properties.Caption = "Thigh Cut"
        Me.optLeotardLegStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegStyle4.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle4.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegStyle4.TabIndex = 6
        Me.optLeotardLegStyle4.TabStop = False
        Me.optLeotardLegStyle4.Tag = "4"
        '
        'optLeotardLegStyle3
        '
        Me.optLeotardLegStyle3.Enabled = False
        Me.optLeotardLegStyle3.Location = New System.Drawing.Point(10, 59)
        Me.optLeotardLegStyle3.Name = "optLeotardLegStyle3"
        Me.optLeotardLegStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle3.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle3.Properties.Caption = "High Cut"
        Me.optLeotardLegStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegStyle3.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegStyle3.TabIndex = 2
        Me.optLeotardLegStyle3.TabStop = False
        Me.optLeotardLegStyle3.Tag = "3"
        '
        'optLeotardLegStyle2
        '
        Me.optLeotardLegStyle2.Enabled = False
        Me.optLeotardLegStyle2.Location = New System.Drawing.Point(10, 35)
        Me.optLeotardLegStyle2.Name = "optLeotardLegStyle2"
        Me.optLeotardLegStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle2.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle2.Properties.Caption = "High Hip Cut"
        Me.optLeotardLegStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegStyle2.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegStyle2.TabIndex = 1
        Me.optLeotardLegStyle2.TabStop = False
        Me.optLeotardLegStyle2.Tag = "2"
        '
        'optLeotardLegStyle1
        '
        Me.optLeotardLegStyle1.EditValue = True
        Me.optLeotardLegStyle1.Enabled = False
        Me.optLeotardLegStyle1.Location = New System.Drawing.Point(10, 11)
        Me.optLeotardLegStyle1.Name = "optLeotardLegStyle1"
        Me.optLeotardLegStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle1.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle1.Properties.Caption = "Hip Cut"
        Me.optLeotardLegStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLeotardLegStyle1.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optLeotardLegStyle1.TabIndex = 0
        Me.optLeotardLegStyle1.Tag = "1"
        '
        'GroupControl20
        '
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl20.Controls.Add(Me.CheckEdit6)
        Me.GroupControl20.Location = New System.Drawing.Point(309, 380)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(132, 111)
        Me.GroupControl20.TabIndex = 50
        Me.GroupControl20.Text = "Waist Fit"
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(128, 87)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(10, 59)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(10, 34)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit2.TabIndex = 2
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(10, 9)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.Tag = "1"
        '
        'CheckEdit6
        '
        Me.CheckEdit6.Location = New System.Drawing.Point(21, 262)
        Me.CheckEdit6.Name = "CheckEdit6"
        Me.CheckEdit6.Properties.Caption = "Curved"
        Me.CheckEdit6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckEdit6.Properties.RadioGroupIndex = 1
        Me.CheckEdit6.Size = New System.Drawing.Size(93, 19)
        Me.CheckEdit6.TabIndex = 9
        Me.CheckEdit6.TabStop = False
        Me.CheckEdit6.Tag = "10"
        Me.CheckEdit6.Visible = False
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
        Me.grpStyle.Size = New System.Drawing.Size(139, 394)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl76)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(135, 370)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseBackColor = True
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl76.Location = New System.Drawing.Point(12, 309)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(111, 2)
        Me.LabelControl76.TabIndex = 18
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(9, 131)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Sports Top"
        Me.optStyle12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(110, 19)
        Me.optStyle12.TabIndex = 6
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(9, 107)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Yoga Top"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(110, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(10, 343)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Leotard"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(110, 19)
        Me.optStyle11.TabIndex = 23
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(9, 319)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Bodysuit"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(110, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(9, 278)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Scarf Wrap"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(110, 19)
        Me.optStyle14.TabIndex = 7
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(9, 252)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Sweatshirt"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(110, 19)
        Me.optStyle13.TabIndex = 7
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(9, 228)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Dolman"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(110, 19)
        Me.optStyle10.TabIndex = 7
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(9, 203)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Warm Up"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(110, 19)
        Me.optStyle9.TabIndex = 7
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(9, 179)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Hoodie"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(110, 19)
        Me.optStyle8.TabIndex = 7
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(9, 155)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Panel Shirt"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(110, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(9, 82)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Bike Shirt"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(110, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(9, 33)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Tee Shirt"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(110, 19)
        Me.optStyle7.TabIndex = 1
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(9, 58)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Tank"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(110, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(9, 8)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(110, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl10)
        Me.grpHemSweep.Location = New System.Drawing.Point(10, 416)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(139, 115)
        Me.grpHemSweep.TabIndex = 10
        Me.grpHemSweep.Text = "Waist Style"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength2)
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength1)
        Me.XtraScrollableControl10.Controls.Add(Me.optBodLength0)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(135, 91)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optBodLength2
        '
        Me.optBodLength2.Location = New System.Drawing.Point(7, 61)
        Me.optBodLength2.Name = "optBodLength2"
        Me.optBodLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength2.Properties.Appearance.Options.UseFont = True
        Me.optBodLength2.Properties.Caption = "Empire"
        Me.optBodLength2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodLength2.Properties.RadioGroupIndex = 1
        Me.optBodLength2.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength2.TabIndex = 3
        Me.optBodLength2.TabStop = False
        Me.optBodLength2.Tag = "2"
        '
        'optBodLength1
        '
        Me.optBodLength1.Location = New System.Drawing.Point(7, 36)
        Me.optBodLength1.Name = "optBodLength1"
        Me.optBodLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength1.Properties.Appearance.Options.UseFont = True
        Me.optBodLength1.Properties.Caption = "Waist"
        Me.optBodLength1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodLength1.Properties.RadioGroupIndex = 1
        Me.optBodLength1.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength1.TabIndex = 1
        Me.optBodLength1.TabStop = False
        Me.optBodLength1.Tag = "1"
        '
        'optBodLength0
        '
        Me.optBodLength0.EditValue = True
        Me.optBodLength0.Location = New System.Drawing.Point(7, 10)
        Me.optBodLength0.Name = "optBodLength0"
        Me.optBodLength0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength0.Properties.Appearance.Options.UseFont = True
        Me.optBodLength0.Properties.Caption = "No Waistline"
        Me.optBodLength0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBodLength0.Properties.RadioGroupIndex = 1
        Me.optBodLength0.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength0.TabIndex = 0
        Me.optBodLength0.Tag = "0"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(309, 207)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(132, 163)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure7)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
    End Sub
End Class
