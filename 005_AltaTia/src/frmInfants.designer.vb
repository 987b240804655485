Partial Class frmInfants
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfants))
        Me.optHem0.Properties.Caption = "None"
        Me.optHem0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem0.Properties.RadioGroupIndex = 1
        Me.optHem0.Size = New System.Drawing.Size(95, 19)
        Me.optHem0.TabIndex = 0
        Me.optHem0.Tag = "0"
        '
        'optHem1
        '
        Me.optHem1.Location = New System.Drawing.Point(10, 36)
        Me.optHem1.Name = "optHem1"
        Me.optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem1.Properties.Appearance.Options.UseFont = True
        Me.optHem1.Properties.Caption = "Ruffle"
        Me.optHem1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem1.Properties.RadioGroupIndex = 1
        Me.optHem1.Size = New System.Drawing.Size(95, 19)
        Me.optHem1.TabIndex = 1
        Me.optHem1.TabStop = False
        Me.optHem1.Tag = "1"
        '
        'optHem8
        '
        Me.optHem8.Location = New System.Drawing.Point(10, 86)
        Me.optHem8.Name = "optHem8"
        Me.optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem8.Properties.Appearance.Options.UseFont = True
        Me.optHem8.Properties.Caption = "Ribbing"
        Me.optHem8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem8.Properties.RadioGroupIndex = 1
        Me.optHem8.Size = New System.Drawing.Size(95, 19)
        Me.optHem8.TabIndex = 6
        Me.optHem8.TabStop = False
        Me.optHem8.Tag = "8"
        '
        'optHem2
        '
        Me.optHem2.Location = New System.Drawing.Point(10, 61)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Flounce"
        Me.optHem2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(95, 19)
        Me.optHem2.TabIndex = 6
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(9, 13)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(295, 326)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(291, 302)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl41.Location = New System.Drawing.Point(141, 146)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(100, 2)
        Me.LabelControl41.TabIndex = 18
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseBackColor = True
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl40.Location = New System.Drawing.Point(119, 14)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(2, 250)
        Me.LabelControl40.TabIndex = 18
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(9, 180)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Shrug"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(100, 19)
        Me.optStyle19.TabIndex = 18
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseBackColor = True
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl39.Location = New System.Drawing.Point(9, 141)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(75, 2)
        Me.LabelControl39.TabIndex = 18
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(9, 155)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Bunting"
        Me.optStyle20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(100, 19)
        Me.optStyle20.TabIndex = 22
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(9, 255)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Crawler"
        Me.optStyle18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(100, 19)
        Me.optStyle18.TabIndex = 17
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(9, 230)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Sleeper"
        Me.optStyle17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(100, 19)
        Me.optStyle17.TabIndex = 13
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(9, 111)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Kimono"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(100, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(139, 205)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Panel Pants"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(125, 19)
        Me.optStyle14.TabIndex = 16
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(139, 155)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Pants"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(125, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle12
        '
        Me.optStyle12.Location = New System.Drawing.Point(139, 111)
        Me.optStyle12.Name = "optStyle12"
        Me.optStyle12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle12.Properties.Appearance.Options.UseFont = True
        Me.optStyle12.Properties.Caption = "Skirt"
        Me.optStyle12.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle12.Properties.RadioGroupIndex = 1
        Me.optStyle12.Size = New System.Drawing.Size(125, 19)
        Me.optStyle12.TabIndex = 14
        Me.optStyle12.TabStop = False
        Me.optStyle12.Tag = "12"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(139, 180)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Bloomers"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(125, 19)
        Me.optStyle13.TabIndex = 15
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(9, 86)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Raglan"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(100, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle15
        '
        Me.optStyle15.Location = New System.Drawing.Point(139, 230)
        Me.optStyle15.Name = "optStyle15"
        Me.optStyle15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle15.Properties.Appearance.Options.UseFont = True
        Me.optStyle15.Properties.Caption = "Playsuit"
        Me.optStyle15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle15.Properties.RadioGroupIndex = 1
        Me.optStyle15.Size = New System.Drawing.Size(125, 19)
        Me.optStyle15.TabIndex = 11
        Me.optStyle15.TabStop = False
        Me.optStyle15.Tag = "15"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(9, 205)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Cape"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(100, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(139, 255)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Overalls"
        Me.optStyle16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(125, 19)
        Me.optStyle16.TabIndex = 12
        Me.optStyle16.TabStop = False
        Me.optStyle16.Tag = "16"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(9, 61)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Tank"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(100, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(139, 86)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Sundress"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(125, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(9, 36)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Tee Shirt"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(100, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(9, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Shirt"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(100, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(139, 36)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Two Piece Dress"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(125, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(139, 61)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Yoked Dress"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(125, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(139, 11)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "One Piece Dress"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(125, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.XtraScrollableControl3)
        Me.grpFNeck.Location = New System.Drawing.Point(310, 13)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(132, 170)
        Me.grpFNeck.TabIndex = 4
        Me.grpFNeck.Text = "Front Neck"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck6)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck3)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck1)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck5)
        Me.XtraScrollableControl3.Controls.Add(Me.optFNeck2)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(128, 146)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(10, 83)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck6.Properties.RadioGroupIndex = 1
        Me.optFNeck6.Size = New System.Drawing.Size(100, 19)
        Me.optFNeck6.TabIndex = 4
        Me.optFNeck6.TabStop = False
        Me.optFNeck6.Tag = "6"
        '
        'optFNeck3
        '
        Me.optFNeck3.Location = New System.Drawing.Point(10, 58)
        Me.optFNeck3.Name = "optFNeck3"
        Me.optFNeck3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck3.Properties.Appearance.Options.UseFont = True
        Me.optFNeck3.Properties.Caption = "Straight Vee"
        Me.optFNeck3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck3.Properties.RadioGroupIndex = 1
        Me.optFNeck3.Size = New System.Drawing.Size(100, 19)
        Me.optFNeck3.TabIndex = 2
        Me.optFNeck3.TabStop = False
        Me.optFNeck3.Tag = "3"
        '
        'optFNeck1
        '
        Me.optFNeck1.EditValue = True
        Me.optFNeck1.Location = New System.Drawing.Point(10, 8)
        Me.optFNeck1.Name = "optFNeck1"
        Me.optFNeck1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck1.Properties.Appearance.Options.UseFont = True
        Me.optFNeck1.Properties.Caption = "Jewel"
        Me.optFNeck1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(100, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'optFNeck5
        '
        Me.optFNeck5.Location = New System.Drawing.Point(10, 108)
        Me.optFNeck5.Name = "optFNeck5"
        Me.optFNeck5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck5.Properties.Appearance.Options.UseFont = True
        Me.optFNeck5.Properties.Caption = "Sweetheart"
        Me.optFNeck5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck5.Properties.RadioGroupIndex = 1
        Me.optFNeck5.Size = New System.Drawing.Size(100, 19)
        Me.optFNeck5.TabIndex = 3
        Me.optFNeck5.TabStop = False
        Me.optFNeck5.Tag = "5"
        '
        'optFNeck2
        '
        Me.optFNeck2.Location = New System.Drawing.Point(10, 33)
        Me.optFNeck2.Name = "optFNeck2"
        Me.optFNeck2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck2.Properties.Appearance.Options.UseFont = True
        Me.optFNeck2.Properties.Caption = "Scoop"
        Me.optFNeck2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck2.Properties.RadioGroupIndex = 1
        Me.optFNeck2.Size = New System.Drawing.Size(100, 19)
        Me.optFNeck2.TabIndex = 1
        Me.optFNeck2.TabStop = False
        Me.optFNeck2.Tag = "2"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(312, 196)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(130, 143)
        Me.grpUClosure.TabIndex = 6
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure1)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure6)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(126, 119)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.EditValue = True
        Me.optClosure0.Location = New System.Drawing.Point(8, 12)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optClosure0.TabIndex = 0
        Me.optClosure0.Tag = "0"
        '
        'optClosure1
        '
        Me.optClosure1.Location = New System.Drawing.Point(7, 37)
        Me.optClosure1.Name = "optClosure1"
        Me.optClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure1.Properties.Appearance.Options.UseFont = True
        Me.optClosure1.Properties.Caption = "Front Button"
        Me.optClosure1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure1.Properties.RadioGroupIndex = 1
        Me.optClosure1.Size = New System.Drawing.Size(105, 19)
        Me.optClosure1.TabIndex = 1
        Me.optClosure1.TabStop = False
        Me.optClosure1.Tag = "1"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(8, 62)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Front Zipper"
        Me.optClosure3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(105, 19)
        Me.optClosure3.TabIndex = 6
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure6
        '
        Me.optClosure6.Location = New System.Drawing.Point(8, 87)
        Me.optClosure6.Name = "optClosure6"
        Me.optClosure6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure6.Properties.Appearance.Options.UseFont = True
        Me.optClosure6.Properties.Caption = "Back Button"
        Me.optClosure6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure6.Properties.RadioGroupIndex = 1
        Me.optClosure6.Size = New System.Drawing.Size(105, 19)
        Me.optClosure6.TabIndex = 3
        Me.optClosure6.TabStop = False
        Me.optClosure6.Tag = "6"
        '
        'grpPleats
        '
        Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl11)
        Me.grpPleats.Location = New System.Drawing.Point(283, 351)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New System.Drawing.Size(159, 100)
        Me.grpPleats.TabIndex = 11
        Me.grpPleats.Text = "Miscellaneous"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.chkShoulderPlacket)
        Me.XtraScrollableControl11.Controls.Add(Me.chkLapShoulder)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(155, 76)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'chkShoulderPlacket
        '
        Me.chkShoulderPlacket.Location = New System.Drawing.Point(10, 37)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New System.Drawing.Size(125, 19)
        Me.chkShoulderPlacket.TabIndex = 132
        '
        'chkLapShoulder
        '
        Me.chkLapShoulder.Location = New System.Drawing.Point(11, 12)
        Me.chkLapShoulder.Name = "chkLapShoulder"
        Me.chkLapShoulder.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLapShoulder.Properties.Appearance.Options.UseFont = True
        Me.chkLapShoulder.Properties.Caption = "Lapped Shoulder"
        Me.chkLapShoulder.Size = New System.Drawing.Size(125, 19)
        Me.chkLapShoulder.TabIndex = 0
        '
        'tabSleeve
        '
        Me.tabSleeve.Controls.Add(Me.grpSlvCap)
        Me.tabSleeve.Controls.Add(Me.grpSlvUnderarm)
        Me.tabSleeve.Controls.Add(Me.grpSleeve)
        Me.tabSleeve.Controls.Add(Me.chkSleeveCasing)
        Me.tabSleeve.Controls.Add(Me.grpSlvSettings)
        Me.tabSleeve.Controls.Add(Me.grpSlvCuff)
        Me.tabSleeve.Controls.Add(Me.cmbSleeveGathers)
        Me.tabSleeve.Controls.Add(Me.LabelControl11)
        Me.tabSleeve.ImageOptions.Image = CType(resources.GetObject("tabSleeve.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSleeve.Name = "tabSleeve"
        Me.tabSleeve.Size = New System.Drawing.Size(633, 618)
        Me.tabSleeve.Text = "Sleeve"
        '
        'grpSlvCap
        '
        Me.grpSlvCap.Appearance.BackColor = System.Drawing.Color.White
        Me.grpSlvCap.Appearance.Options.UseBackColor = True
        Me.grpSlvCap.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSlvCap.AppearanceCaption.Options.UseFont = True
        Me.grpSlvCap.Controls.Add(Me.XtraScrollableControl25)
        Me.grpSlvCap.Location = New System.Drawing.Point(298, 112)
        Me.grpSlvCap.Name = "grpSlvCap"
        Me.grpSlvCap.Size = New System.Drawing.Size(175, 144)
        Me.grpSlvCap.TabIndex = 36
        Me.grpSlvCap.Text = "Cap Settings"
        '
        'XtraScrollableControl25
        '
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapReset)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapUp)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdCapDown)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl25.Controls.Add(Me.lblCapEase)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl25.Controls.Add(Me.cmbSleeveCapHeight)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(171, 120)
        Me.XtraScrollableControl25.TabIndex = 0
        '
        'cmdCapReset
        '
        Me.cmdCapReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapReset.Appearance.Options.UseFont = True
        Me.cmdCapReset.ButtonStyle = CType(4, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.cmdCapReset.ImageOptions.Image = CType(resources.GetObject("cmdCapReset.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapReset.Location = New System.Drawing.Point(136, 5)
        Me.cmdCapReset.Name = "cmdCapReset"
        Me.cmdCapReset.Size = New System.Drawing.Size(32, 32)
        Me.cmdCapReset.TabIndex = 41
        '
        'cmdCapUp
        '
        Me.cmdCapUp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapUp.Appearance.Options.UseFont = True
        Me.cmdCapUp.ButtonStyle = CType(4, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.cmdCapUp.ImageOptions.Image = CType(resources.GetObject("cmdCapUp.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapUp.Location = New System.Drawing.Point(106, 41)
        Me.cmdCapUp.Name = "cmdCapUp"
        Me.cmdCapUp.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapUp.TabIndex = 40
        '
        'cmdCapDown
        '
        Me.cmdCapDown.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapDown.Appearance.Options.UseFont = True
        Me.cmdCapDown.ButtonStyle = CType(4, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.cmdCapDown.ImageOptions.Image = CType(resources.GetObject("cmdCapDown.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdCapDown.Location = New System.Drawing.Point(74, 41)
        Me.cmdCapDown.Name = "cmdCapDown"
        Me.cmdCapDown.Size = New System.Drawing.Size(29, 25)
        Me.cmdCapDown.TabIndex = 39
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(23, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(122, 2)
        Me.LabelControl14.TabIndex = 38
        '
        'lblCapEase
        '
        Me.lblCapEase.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCapEase.CharacterOnly = False
        Me.lblCapEase.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblCapEase.EnterKey = False
        Me.lblCapEase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapEase.Location = New System.Drawing.Point(73, 13)
        Me.lblCapEase.Mandatory = False
        Me.lblCapEase.MandatoryColor = System.Drawing.Color.Empty
        Me.lblCapEase.Name = "lblCapEase"
        Me.lblCapEase.NumericOnly = True
        Me.lblCapEase.ReadOnly = True
        Me.lblCapEase.ReplaceApostrophe = False
        Me.lblCapEase.ReplaceChar = False
        Me.lblCapEase.Size = New System.Drawing.Size(55, 21)
        Me.lblCapEase.TabIndex = 37
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 36
        Me.LabelControl13.Text = "Cap Ease:"
        '
        'cmbSleeveCapHeight
        '
        Me.cmbSleeveCapHeight.Enabled = False
        Me.cmbSleeveCapHeight.Location = New System.Drawing.Point(94, 85)
        Me.cmbSleeveCapHeight.Name = "cmbSleeveCapHeight"
        Me.cmbSleeveCapHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
