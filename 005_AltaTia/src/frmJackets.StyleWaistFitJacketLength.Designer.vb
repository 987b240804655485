Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'optFNeck4
        '
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Boat"
        Me.optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck4.Properties.RadioGroupIndex = 1
        Me.optFNeck4.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck4.TabIndex = 7
        Me.optFNeck4.TabStop = False
        Me.optFNeck4.Tag = "4"
        '
        'optFNeck16
        '
        Me.optFNeck16.Location = New System.Drawing.Point(7, 124)
        Me.optFNeck16.Name = "optFNeck16"
        Me.optFNeck16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck16.Properties.Appearance.Options.UseFont = True
        Me.optFNeck16.Properties.Caption = "Curved Vee"
        Me.optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck16.TabIndex = 6
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(7, 216)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck6.TabIndex = 4
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(7, 193)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Sweetheart"
        Me.optFNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck5.TabIndex = 3
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(7, 101)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Straight Vee"
        Me.optFNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck3.TabIndex = 2
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(7, 78)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Scoop"
        Me.optFNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck2.TabIndex = 1
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(7, 9)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Object
        Me.ToolTipController1.ToolTipLocation = CType(10, DevExpress.Utils.ToolTipLocation)
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(572, 637)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Motorcycle"
        Me.optStyle22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(105, 19)
        Me.optStyle22.TabIndex = 13
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        Me.optStyle22.Visible = False
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl44)
        Me.GroupControl9.Controls.Add(Me.CheckEdit1)
        Me.GroupControl9.Location = New System.Drawing.Point(301, 361)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(115, 90)
        Me.GroupControl9.TabIndex = 50
        Me.GroupControl9.Text = "Waist Fit"
        '
        'XtraScrollableControl44
        '
        Me.XtraScrollableControl44.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl44.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl44.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl44.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl44.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl44.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl44.Name = "XtraScrollableControl44"
        Me.XtraScrollableControl44.Size = New System.Drawing.Size(111, 66)
        Me.XtraScrollableControl44.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.EditValue = True
        Me.optWaistFit3.Location = New System.Drawing.Point(10, 10)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(85, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.Location = New System.Drawing.Point(10, 38)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(85, 19)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.TabStop = False
        Me.optWaistFit1.Tag = "1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(-13, 262)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Curved"
        Me.CheckEdit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.CheckEdit1.Properties.RadioGroupIndex = 1
        Me.CheckEdit1.Size = New System.Drawing.Size(182, 19)
        Me.CheckEdit1.TabIndex = 9
        Me.CheckEdit1.TabStop = False
        Me.CheckEdit1.Tag = "10"
        Me.CheckEdit1.Visible = False
        '
        'optStyle27
        '
        Me.optStyle27.Location = New System.Drawing.Point(234, 598)
        Me.optStyle27.Name = "optStyle27"
        Me.optStyle27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle27.Properties.Appearance.Options.UseFont = True
        Me.optStyle27.Properties.Caption = "Pleated Shrug"
        Me.optStyle27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle27.Properties.RadioGroupIndex = 1
        Me.optStyle27.Size = New System.Drawing.Size(105, 19)
        Me.optStyle27.TabIndex = 13
        Me.optStyle27.TabStop = False
        Me.optStyle27.Tag = "27"
        Me.optStyle27.Visible = False
        '
        'optClosure5
        '
        Me.optClosure5.Location = New System.Drawing.Point(33, 637)
        Me.optClosure5.Name = "optClosure5"
        Me.optClosure5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure5.Properties.Appearance.Options.UseFont = True
        Me.optClosure5.Properties.Caption = "Side Zipper"
        Me.optClosure5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optClosure5.Properties.RadioGroupIndex = 1
        Me.optClosure5.Size = New System.Drawing.Size(120, 19)
        Me.optClosure5.TabIndex = 8
        Me.optClosure5.TabStop = False
        Me.optClosure5.Tag = "5"
        Me.optClosure5.Visible = False
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.optHemSweep3)
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl55)
        Me.GroupControl7.Location = New System.Drawing.Point(428, 361)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(120, 90)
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
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 19)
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
        Me.XtraScrollableControl55.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl55.Name = "XtraScrollableControl55"
        Me.XtraScrollableControl55.Size = New System.Drawing.Size(116, 66)
        Me.XtraScrollableControl55.TabIndex = 0
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(10, 38)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(90, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(9, 8)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(90, 19)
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
        Me.grpStyle.Controls.Add(Me.optStyle20)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(280, 344)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle28)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle26)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle25)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle30)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle29)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(276, 320)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseBackColor = True
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl96.Location = New System.Drawing.Point(121, 5)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(2, 300)
        Me.LabelControl96.TabIndex = 152
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(10, 260)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Raglan"
        Me.optStyle14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(105, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(10, 235)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Dolman"
        Me.optStyle13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(105, 19)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(10, 210)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Peplum"
        Me.optStyle12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(105, 19)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle24
        '
        Me.optStyle24.Location = New System.Drawing.Point(142, 85)
        Me.optStyle24.Name = "optStyle24"
        Me.optStyle24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle24.Properties.Appearance.Options.UseFont = True
        Me.optStyle24.Properties.Caption = "Capelet"
        Me.optStyle24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle24.Properties.RadioGroupIndex = 1
        Me.optStyle24.Size = New System.Drawing.Size(105, 19)
        Me.optStyle24.TabIndex = 13
        Me.optStyle24.TabStop = False
        Me.optStyle24.Tag = "24"
        '
        'optStyle28
        '
        Me.optStyle28.Location = New System.Drawing.Point(142, 160)
        Me.optStyle28.Name = "optStyle28"
        Me.optStyle28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle28.Properties.Appearance.Options.UseFont = True
        Me.optStyle28.Properties.Caption = "Cloak"
        Me.optStyle28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle28.Properties.RadioGroupIndex = 1
        Me.optStyle28.Size = New System.Drawing.Size(105, 19)
        Me.optStyle28.TabIndex = 13
        Me.optStyle28.TabStop = False
        Me.optStyle28.Tag = "28"
        '
        'optStyle26
        '
        Me.optStyle26.Location = New System.Drawing.Point(142, 135)
        Me.optStyle26.Name = "optStyle26"
        Me.optStyle26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle26.Properties.Appearance.Options.UseFont = True
        Me.optStyle26.Properties.Caption = "Petal Capelet"
        Me.optStyle26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle26.Properties.RadioGroupIndex = 1
        Me.optStyle26.Size = New System.Drawing.Size(105, 19)
        Me.optStyle26.TabIndex = 13
        Me.optStyle26.TabStop = False
        Me.optStyle26.Tag = "26"
        '
        'optStyle25
        '
        Me.optStyle25.Location = New System.Drawing.Point(142, 110)
        Me.optStyle25.Name = "optStyle25"
        Me.optStyle25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle25.Properties.Appearance.Options.UseFont = True
        Me.optStyle25.Properties.Caption = "Layered Cape"
        Me.optStyle25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle25.Properties.RadioGroupIndex = 1
        Me.optStyle25.Size = New System.Drawing.Size(105, 19)
        Me.optStyle25.TabIndex = 13
        Me.optStyle25.TabStop = False
        Me.optStyle25.Tag = "25"
        '
        'optStyle30
        '
        Me.optStyle30.Location = New System.Drawing.Point(142, 260)
        Me.optStyle30.Name = "optStyle30"
        Me.optStyle30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle30.Properties.Appearance.Options.UseFont = True
        Me.optStyle30.Properties.Caption = "Side Placket"
        Me.optStyle30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle30.Properties.RadioGroupIndex = 1
        Me.optStyle30.Size = New System.Drawing.Size(105, 19)
        Me.optStyle30.TabIndex = 13
        Me.optStyle30.TabStop = False
        Me.optStyle30.Tag = "30"
        '
        'optStyle29
        '
        Me.optStyle29.Location = New System.Drawing.Point(142, 235)
        Me.optStyle29.Name = "optStyle29"
        Me.optStyle29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle29.Properties.Appearance.Options.UseFont = True
        Me.optStyle29.Properties.Caption = "Tail Coat"
        Me.optStyle29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle29.Properties.RadioGroupIndex = 1
        Me.optStyle29.Size = New System.Drawing.Size(105, 19)
        Me.optStyle29.TabIndex = 13
        Me.optStyle29.TabStop = False
        Me.optStyle29.Tag = "29"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(142, 210)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Hooded Wrap"
        Me.optStyle21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(105, 19)
        Me.optStyle21.TabIndex = 13
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(142, 35)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Shrug"
        Me.optStyle16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(105, 19)
        Me.optStyle16.TabIndex = 12
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(10, 285)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Kimono"
        Me.optStyle15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(105, 19)
        Me.optStyle15.TabIndex = 11
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(142, 185)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Hoodie"
        Me.optStyle18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(105, 19)
        Me.optStyle18.TabIndex = 13
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(142, 10)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Bolero"
        Me.optStyle11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(105, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(10, 185)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Jeans"
        Me.optStyle10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(105, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(142, 60)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Cape"
        Me.optStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(105, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(10, 110)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Scarf Wrap"
        Me.optStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(105, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(10, 85)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Warm Up"
        Me.optStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(105, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(10, 160)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Cropped"
        Me.optStyle8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(105, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(10, 135)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Oversized"
        Me.optStyle7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(105, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(10, 60)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Box"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(10, 35)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Weskit"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 10)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(10, 530)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Caption = "Asymmetrical"
        Me.optStyle20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(105, 19)
        Me.optStyle20.TabIndex = 13
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        Me.optStyle20.Visible = False
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl12.Location = New System.Drawing.Point(559, 238)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(123, 213)
        Me.GroupControl12.TabIndex = 25
        Me.GroupControl12.Text = "Jacket Length"
        '
        'XtraScrollableControl59
        '
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength6)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optSheathLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(119, 189)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optSheathLength6
        '
        Me.optSheathLength6.Location = New System.Drawing.Point(9, 152)
        Me.optSheathLength6.Name = "optSheathLength6"
        Me.optSheathLength6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength6.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength6.Properties.Caption = "Floor"
        Me.optSheathLength6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength6.Properties.RadioGroupIndex = 1
        Me.optSheathLength6.Size = New System.Drawing.Size(100, 19)
        Me.optSheathLength6.TabIndex = 5
        Me.optSheathLength6.TabStop = False
        Me.optSheathLength6.Tag = "6"
        '
        'optSheathLength5
        '
        Me.optSheathLength5.Location = New System.Drawing.Point(9, 124)
        Me.optSheathLength5.Name = "optSheathLength5"
        Me.optSheathLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength5.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength5.Properties.Caption = "Maxi"
        Me.optSheathLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength5.Properties.RadioGroupIndex = 1
        Me.optSheathLength5.Size = New System.Drawing.Size(100, 19)
        Me.optSheathLength5.TabIndex = 4
        Me.optSheathLength5.TabStop = False
        Me.optSheathLength5.Tag = "5"
        '
        'optSheathLength4
        '
        Me.optSheathLength4.Location = New System.Drawing.Point(9, 96)
        Me.optSheathLength4.Name = "optSheathLength4"
        Me.optSheathLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength4.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength4.Properties.Caption = "Midi"
        Me.optSheathLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength4.Properties.RadioGroupIndex = 1
        Me.optSheathLength4.Size = New System.Drawing.Size(100, 19)
        Me.optSheathLength4.TabIndex = 3
        Me.optSheathLength4.TabStop = False
        Me.optSheathLength4.Tag = "4"
        '
        'optSheathLength3
        '
        Me.optSheathLength3.Location = New System.Drawing.Point(9, 68)
        Me.optSheathLength3.Name = "optSheathLength3"
        Me.optSheathLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength3.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength3.Properties.Caption = "Knee"
        Me.optSheathLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength3.Properties.RadioGroupIndex = 1
        Me.optSheathLength3.Size = New System.Drawing.Size(100, 19)
        Me.optSheathLength3.TabIndex = 2
        Me.optSheathLength3.TabStop = False
        Me.optSheathLength3.Tag = "3"
        '
        'optSheathLength2
        '
        Me.optSheathLength2.Location = New System.Drawing.Point(9, 40)
        Me.optSheathLength2.Name = "optSheathLength2"
        Me.optSheathLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSheathLength2.Properties.Appearance.Options.UseFont = True
        Me.optSheathLength2.Properties.Caption = "Mini"
        Me.optSheathLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSheathLength2.Properties.RadioGroupIndex = 1
        Me.optSheathLength2.Size = New System.Drawing.Size(100, 19)
        Me.optSheathLength2.TabIndex = 1
        Me.optSheathLength2.TabStop = False
        Me.optSheathLength2.Tag = "2"
        '
        'optSheathLength1
        '
        Me.optSheathLength1.EditValue = True
        Me.optSheathLength1.Location = New System.Drawing.Point(9, 12)
        Me.optSheathLength1.Name = "optSheathLength1"
    End Sub

End Class
