Partial Class frmJackets
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.optPeplum10.TabStop = False
        Me.optPeplum10.Tag = "10"
        Me.LabelControl98.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseBackColor = True
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl98.Location = New System.Drawing.Point(18, 263)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl98.TabIndex = 24
        '
        'chkBeltBack
        '
        Me.chkBeltBack.Enabled = False
        Me.chkBeltBack.Location = New System.Drawing.Point(10, 305)
        Me.chkBeltBack.Name = "chkBeltBack"
        Me.chkBeltBack.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBeltBack.Properties.Appearance.Options.UseFont = True
        Me.chkBeltBack.Properties.Caption = "Belted Back"
        Me.chkBeltBack.Size = New System.Drawing.Size(110, 19)
        Me.chkBeltBack.TabIndex = 3
        '
        'chkBeltFront
        '
        Me.chkBeltFront.Enabled = False
        Me.chkBeltFront.Location = New System.Drawing.Point(10, 277)
        Me.chkBeltFront.Name = "chkBeltFront"
        Me.chkBeltFront.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBeltFront.Properties.Appearance.Options.UseFont = True
        Me.chkBeltFront.Properties.Caption = "Belted Front"
        Me.chkBeltFront.Size = New System.Drawing.Size(110, 19)
        Me.chkBeltFront.TabIndex = 3
        '
        'optPeplum9
        '
        Me.optPeplum9.Enabled = False
        Me.optPeplum9.Location = New System.Drawing.Point(10, 210)
        Me.optPeplum9.Name = "optPeplum9"
        Me.optPeplum9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum9.Properties.Appearance.Options.UseFont = True
        Me.optPeplum9.Properties.Caption = "Waistband"
        Me.optPeplum9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum9.Properties.RadioGroupIndex = 1
        Me.optPeplum9.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum9.TabIndex = 2
        Me.optPeplum9.TabStop = False
        Me.optPeplum9.Tag = "9"
        '
        'optPeplum8
        '
        Me.optPeplum8.Enabled = False
        Me.optPeplum8.Location = New System.Drawing.Point(10, 185)
        Me.optPeplum8.Name = "optPeplum8"
        Me.optPeplum8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum8.Properties.Appearance.Options.UseFont = True
        Me.optPeplum8.Properties.Caption = "Handkerchief"
        Me.optPeplum8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum8.Properties.RadioGroupIndex = 1
        Me.optPeplum8.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum8.TabIndex = 2
        Me.optPeplum8.TabStop = False
        Me.optPeplum8.Tag = "8"
        '
        'optPeplum7
        '
        Me.optPeplum7.Enabled = False
        Me.optPeplum7.Location = New System.Drawing.Point(10, 160)
        Me.optPeplum7.Name = "optPeplum7"
        Me.optPeplum7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum7.Properties.Appearance.Options.UseFont = True
        Me.optPeplum7.Properties.Caption = "Petal"
        Me.optPeplum7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum7.Properties.RadioGroupIndex = 1
        Me.optPeplum7.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum7.TabIndex = 2
        Me.optPeplum7.TabStop = False
        Me.optPeplum7.Tag = "7"
        '
        'optPeplum6
        '
        Me.optPeplum6.Enabled = False
        Me.optPeplum6.Location = New System.Drawing.Point(10, 135)
        Me.optPeplum6.Name = "optPeplum6"
        Me.optPeplum6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum6.Properties.Appearance.Options.UseFont = True
        Me.optPeplum6.Properties.Caption = "Pleated"
        Me.optPeplum6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum6.Properties.RadioGroupIndex = 1
        Me.optPeplum6.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum6.TabIndex = 2
        Me.optPeplum6.TabStop = False
        Me.optPeplum6.Tag = "6"
        '
        'optPeplum5
        '
        Me.optPeplum5.Enabled = False
        Me.optPeplum5.Location = New System.Drawing.Point(10, 110)
        Me.optPeplum5.Name = "optPeplum5"
        Me.optPeplum5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum5.Properties.Appearance.Options.UseFont = True
        Me.optPeplum5.Properties.Caption = "Split"
        Me.optPeplum5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum5.Properties.RadioGroupIndex = 1
        Me.optPeplum5.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum5.TabIndex = 2
        Me.optPeplum5.TabStop = False
        Me.optPeplum5.Tag = "5"
        '
        'optPeplum4
        '
        Me.optPeplum4.Enabled = False
        Me.optPeplum4.Location = New System.Drawing.Point(10, 85)
        Me.optPeplum4.Name = "optPeplum4"
        Me.optPeplum4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum4.Properties.Appearance.Options.UseFont = True
        Me.optPeplum4.Properties.Caption = "Graduated"
        Me.optPeplum4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum4.Properties.RadioGroupIndex = 1
        Me.optPeplum4.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum4.TabIndex = 2
        Me.optPeplum4.TabStop = False
        Me.optPeplum4.Tag = "4"
        '
        'optPeplum3
        '
        Me.optPeplum3.Enabled = False
        Me.optPeplum3.Location = New System.Drawing.Point(10, 60)
        Me.optPeplum3.Name = "optPeplum3"
        Me.optPeplum3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum3.Properties.Appearance.Options.UseFont = True
        Me.optPeplum3.Properties.Caption = "Flounce"
        Me.optPeplum3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum3.Properties.RadioGroupIndex = 1
        Me.optPeplum3.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum3.TabIndex = 2
        Me.optPeplum3.TabStop = False
        Me.optPeplum3.Tag = "3"
        '
        'optPeplum2
        '
        Me.optPeplum2.Enabled = False
        Me.optPeplum2.Location = New System.Drawing.Point(10, 35)
        Me.optPeplum2.Name = "optPeplum2"
        Me.optPeplum2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum2.Properties.Appearance.Options.UseFont = True
        Me.optPeplum2.Properties.Caption = "Gathered"
        Me.optPeplum2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum2.Properties.RadioGroupIndex = 1
        Me.optPeplum2.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum2.TabIndex = 1
        Me.optPeplum2.TabStop = False
        Me.optPeplum2.Tag = "2"
        '
        'optPeplum1
        '
        Me.optPeplum1.EditValue = True
        Me.optPeplum1.Enabled = False
        Me.optPeplum1.Location = New System.Drawing.Point(10, 10)
        Me.optPeplum1.Name = "optPeplum1"
        Me.optPeplum1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum1.Properties.Appearance.Options.UseFont = True
        Me.optPeplum1.Properties.Caption = "Straight"
        Me.optPeplum1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum1.Properties.RadioGroupIndex = 1
        Me.optPeplum1.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum1.TabIndex = 0
        Me.optPeplum1.Tag = "1"
        '
        'grpPleats
        '
        Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl11)
        Me.grpPleats.Location = New System.Drawing.Point(315, 383)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New System.Drawing.Size(155, 164)
        Me.grpPleats.TabIndex = 55
        Me.grpPleats.Text = "Pleats/Plackets"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.chkBKickPleat)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl33)
        Me.XtraScrollableControl11.Controls.Add(Me.LabelControl64)
        Me.XtraScrollableControl11.Controls.Add(Me.chkShoulderPlacket)
        Me.XtraScrollableControl11.Controls.Add(Me.chkCbBoxPleat)
        Me.XtraScrollableControl11.Controls.Add(Me.chkSFPleat)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(151, 140)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'chkBKickPleat
        '
        Me.chkBKickPleat.Enabled = False
        Me.chkBKickPleat.Location = New System.Drawing.Point(9, 45)
        Me.chkBKickPleat.Name = "chkBKickPleat"
        Me.chkBKickPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBKickPleat.Properties.Appearance.Options.UseFont = True
        Me.chkBKickPleat.Properties.Caption = "Back Vent"
        Me.chkBKickPleat.Size = New System.Drawing.Size(135, 19)
        Me.chkBKickPleat.TabIndex = 53
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(21, 37)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl33.TabIndex = 20
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseBackColor = True
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl64.Location = New System.Drawing.Point(24, 99)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl64.TabIndex = 20
        '
        'chkShoulderPlacket
        '
        Me.chkShoulderPlacket.Location = New System.Drawing.Point(9, 108)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New System.Drawing.Size(135, 19)
        Me.chkShoulderPlacket.TabIndex = 19
        '
        'chkCbBoxPleat
        '
        Me.chkCbBoxPleat.Location = New System.Drawing.Point(9, 7)
        Me.chkCbBoxPleat.Name = "chkCbBoxPleat"
        Me.chkCbBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCbBoxPleat.Properties.Caption = "Center Back Pleat"
        Me.chkCbBoxPleat.Size = New System.Drawing.Size(135, 19)
        Me.chkCbBoxPleat.TabIndex = 1
        '
        'chkSFPleat
        '
        Me.chkSFPleat.Location = New System.Drawing.Point(9, 70)
        Me.chkSFPleat.Name = "chkSFPleat"
        Me.chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSFPleat.Properties.Appearance.Options.UseFont = True
        Me.chkSFPleat.Properties.Caption = "Side Vent"
        Me.chkSFPleat.Size = New System.Drawing.Size(135, 19)
        Me.chkSFPleat.TabIndex = 0
        '
        'GroupControl23
        '
        Me.GroupControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl23.Appearance.Options.UseBackColor = True
        Me.GroupControl23.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl23.AppearanceCaption.Options.UseFont = True
        Me.GroupControl23.Controls.Add(Me.XtraScrollableControl65)
        Me.GroupControl23.Location = New System.Drawing.Point(165, 383)
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Size = New System.Drawing.Size(139, 164)
        Me.GroupControl23.TabIndex = 58
        Me.GroupControl23.Text = "Belt Style"
        '
        'XtraScrollableControl65
        '
        Me.XtraScrollableControl65.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl65.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle4)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle3)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle2)
        Me.XtraScrollableControl65.Controls.Add(Me.optMidriffStyle1)
        Me.XtraScrollableControl65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl65.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl65.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl65.Name = "XtraScrollableControl65"
        Me.XtraScrollableControl65.Size = New System.Drawing.Size(135, 140)
        Me.XtraScrollableControl65.TabIndex = 0
        '
        'optMidriffStyle4
        '
        Me.optMidriffStyle4.Enabled = False
        Me.optMidriffStyle4.Location = New System.Drawing.Point(10, 97)
        Me.optMidriffStyle4.Name = "optMidriffStyle4"
        Me.optMidriffStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle4.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle4.Properties.Caption = "Cummerbund"
        Me.optMidriffStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle4.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle4.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle4.TabIndex = 1
        Me.optMidriffStyle4.TabStop = False
        Me.optMidriffStyle4.Tag = "4"
        '
        'optMidriffStyle3
        '
        Me.optMidriffStyle3.Enabled = False
        Me.optMidriffStyle3.Location = New System.Drawing.Point(10, 69)
        Me.optMidriffStyle3.Name = "optMidriffStyle3"
        Me.optMidriffStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle3.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle3.Properties.Caption = "Pleated"
        Me.optMidriffStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle3.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle3.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle3.TabIndex = 1
        Me.optMidriffStyle3.TabStop = False
        Me.optMidriffStyle3.Tag = "3"
        '
        'optMidriffStyle2
        '
        Me.optMidriffStyle2.Enabled = False
        Me.optMidriffStyle2.Location = New System.Drawing.Point(10, 41)
        Me.optMidriffStyle2.Name = "optMidriffStyle2"
        Me.optMidriffStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle2.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle2.Properties.Caption = "Gathered"
        Me.optMidriffStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle2.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle2.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle2.TabIndex = 1
        Me.optMidriffStyle2.TabStop = False
        Me.optMidriffStyle2.Tag = "2"
        '
        'optMidriffStyle1
        '
        Me.optMidriffStyle1.EditValue = True
        Me.optMidriffStyle1.Enabled = False
        Me.optMidriffStyle1.Location = New System.Drawing.Point(10, 13)
        Me.optMidriffStyle1.Name = "optMidriffStyle1"
        Me.optMidriffStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMidriffStyle1.Properties.Appearance.Options.UseFont = True
        Me.optMidriffStyle1.Properties.Caption = "Straight"
        Me.optMidriffStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optMidriffStyle1.Properties.RadioGroupIndex = 1
        Me.optMidriffStyle1.Size = New System.Drawing.Size(110, 19)
        Me.optMidriffStyle1.TabIndex = 0
        Me.optMidriffStyle1.Tag = "1"
        '
        'GroupControl41
        '
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
        Me.GroupControl41.Location = New System.Drawing.Point(12, 14)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(140, 267)
        Me.GroupControl41.TabIndex = 57
        Me.GroupControl41.Text = "Hem Shape"
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape9)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape6)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape7)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape5)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape4)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape3)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape2)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape8)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(136, 243)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'optHemShape9
        '
        Me.optHemShape9.Location = New System.Drawing.Point(10, 213)
        Me.optHemShape9.Name = "optHemShape9"
        Me.optHemShape9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape9.Properties.Appearance.Options.UseFont = True
        Me.optHemShape9.Properties.Caption = "High/Low"
        Me.optHemShape9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape9.Properties.RadioGroupIndex = 1
        Me.optHemShape9.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape9.TabIndex = 35
        Me.optHemShape9.TabStop = False
        Me.optHemShape9.Tag = "9"
        '
        'optHemShape6
        '
        Me.optHemShape6.Location = New System.Drawing.Point(10, 188)
        Me.optHemShape6.Name = "optHemShape6"
        Me.optHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape6.Properties.Appearance.Options.UseFont = True
        Me.optHemShape6.Properties.Caption = "Rounded"
        Me.optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape6.Properties.RadioGroupIndex = 1
        Me.optHemShape6.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape6.TabIndex = 9
        Me.optHemShape6.TabStop = False
        Me.optHemShape6.Tag = "6"
        '
        'optHemShape7
        '
        Me.optHemShape7.Location = New System.Drawing.Point(10, 139)
        Me.optHemShape7.Name = "optHemShape7"
        Me.optHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape7.Properties.Appearance.Options.UseFont = True
        Me.optHemShape7.Properties.Caption = "V-Back"
        Me.optHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape7.Properties.RadioGroupIndex = 1
        Me.optHemShape7.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape7.TabIndex = 8
        Me.optHemShape7.TabStop = False
        Me.optHemShape7.Tag = "7"
        '
        'optHemShape5
        '
        Me.optHemShape5.Location = New System.Drawing.Point(10, 114)
        Me.optHemShape5.Name = "optHemShape5"
        Me.optHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape5.Properties.Appearance.Options.UseFont = True
        Me.optHemShape5.Properties.Caption = "V-Side"
        Me.optHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape5.Properties.RadioGroupIndex = 1
        Me.optHemShape5.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape5.TabIndex = 7
        Me.optHemShape5.TabStop = False
        Me.optHemShape5.Tag = "5"
        '
        'optHemShape4
        '
        Me.optHemShape4.Location = New System.Drawing.Point(10, 89)
        Me.optHemShape4.Name = "optHemShape4"
        Me.optHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape4.Properties.Appearance.Options.UseFont = True
        Me.optHemShape4.Properties.Caption = "V-Center"
        Me.optHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape4.Properties.RadioGroupIndex = 1
        Me.optHemShape4.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape4.TabIndex = 6
        Me.optHemShape4.TabStop = False
        Me.optHemShape4.Tag = "4"
        '
        'optHemShape3
        '
        Me.optHemShape3.Location = New System.Drawing.Point(10, 64)
        Me.optHemShape3.Name = "optHemShape3"
        Me.optHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape3.Properties.Appearance.Options.UseFont = True
        Me.optHemShape3.Properties.Caption = "V-Front"
        Me.optHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape3.Properties.RadioGroupIndex = 1
        Me.optHemShape3.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape3.TabIndex = 2
        Me.optHemShape3.TabStop = False
        Me.optHemShape3.Tag = "3"
        '
        'optHemShape2
        '
        Me.optHemShape2.Location = New System.Drawing.Point(10, 39)
        Me.optHemShape2.Name = "optHemShape2"
        Me.optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape2.Properties.Appearance.Options.UseFont = True
        Me.optHemShape2.Properties.Caption = "Shirt Tail"
        Me.optHemShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape2.Properties.RadioGroupIndex = 1
        Me.optHemShape2.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape2.TabIndex = 1
        Me.optHemShape2.TabStop = False
        Me.optHemShape2.Tag = "2"
        '
        'optHemShape1
        '
        Me.optHemShape1.EditValue = True
        Me.optHemShape1.Location = New System.Drawing.Point(10, 14)
        Me.optHemShape1.Name = "optHemShape1"
        Me.optHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape1.Properties.Appearance.Options.UseFont = True
        Me.optHemShape1.Properties.Caption = "Straight"
        Me.optHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape1.Properties.RadioGroupIndex = 1
        Me.optHemShape1.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        '
        'optHemShape8
        '
        Me.optHemShape8.Location = New System.Drawing.Point(10, 164)
        Me.optHemShape8.Name = "optHemShape8"
        Me.optHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape8.Properties.Appearance.Options.UseFont = True
        Me.optHemShape8.Properties.Caption = "V Front/Back"
        Me.optHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape8.Properties.RadioGroupIndex = 1
        Me.optHemShape8.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape8.TabIndex = 34
        Me.optHemShape8.TabStop = False
        Me.optHemShape8.Tag = "8"
        '
        'GroupControl40
        '
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = True
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = True
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(12, 588)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(142, 112)
        Me.GroupControl40.TabIndex = 56
        Me.GroupControl40.Text = "Godet Style"
        '
        'XtraScrollableControl39
        '
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(138, 88)
        Me.XtraScrollableControl39.TabIndex = 0
        '
        'optGodetStyle3
        '
        Me.optGodetStyle3.Enabled = False
        Me.optGodetStyle3.Location = New System.Drawing.Point(10, 58)
        Me.optGodetStyle3.Name = "optGodetStyle3"
        Me.optGodetStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle3.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle3.Properties.Caption = "Circle"
        Me.optGodetStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle3.Properties.RadioGroupIndex = 1
        Me.optGodetStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle3.TabIndex = 2
        Me.optGodetStyle3.TabStop = False
        Me.optGodetStyle3.Tag = "3"
        '
        'optGodetStyle2
        '
        Me.optGodetStyle2.Enabled = False
        Me.optGodetStyle2.Location = New System.Drawing.Point(10, 33)
        Me.optGodetStyle2.Name = "optGodetStyle2"
        Me.optGodetStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle2.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle2.Properties.Caption = "Semi-Circle"
        Me.optGodetStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle2.Properties.RadioGroupIndex = 1
        Me.optGodetStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle2.TabIndex = 1
        Me.optGodetStyle2.TabStop = False
        Me.optGodetStyle2.Tag = "2"
        '
        'optGodetStyle1
        '
        Me.optGodetStyle1.EditValue = True
        Me.optGodetStyle1.Enabled = False
        Me.optGodetStyle1.Location = New System.Drawing.Point(10, 8)
        Me.optGodetStyle1.Name = "optGodetStyle1"
        Me.optGodetStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGodetStyle1.Properties.Appearance.Options.UseFont = True
        Me.optGodetStyle1.Properties.Caption = "Triangle"
        Me.optGodetStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optGodetStyle1.Properties.RadioGroupIndex = 1
        Me.optGodetStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optGodetStyle1.TabIndex = 0
        Me.optGodetStyle1.Tag = "1"
        '
        'GroupControl39
        '
        Me.GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl39.Appearance.Options.UseBackColor = True
        Me.GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl39.AppearanceCaption.Options.UseFont = True
        Me.GroupControl39.Controls.Add(Me.XtraScrollableControl38)
        Me.GroupControl39.Location = New System.Drawing.Point(12, 294)
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Size = New System.Drawing.Size(141, 282)
        Me.GroupControl39.TabIndex = 54
        Me.GroupControl39.Text = "Hemline"
        '
        'XtraScrollableControl38
        '
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.optHem0)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem9)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem8)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem7)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem6)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem5)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(137, 258)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'optHem0
        '
        Me.optHem0.EditValue = True
        Me.optHem0.Location = New System.Drawing.Point(10, 6)
        Me.optHem0.Name = "optHem0"
        Me.optHem0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem0.Properties.Appearance.Options.UseFont = True
        Me.optHem0.Properties.Caption = "None"
        Me.optHem0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem0.Properties.RadioGroupIndex = 1
        Me.optHem0.Size = New System.Drawing.Size(105, 19)
        Me.optHem0.TabIndex = 11
        Me.optHem0.Tag = "0"
        '
        'optHem9
        '
        Me.optHem9.Location = New System.Drawing.Point(10, 231)
        Me.optHem9.Name = "optHem9"
        Me.optHem9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem9.Properties.Appearance.Options.UseFont = True
        Me.optHem9.Properties.Caption = "Pleats"
        Me.optHem9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem9.Properties.RadioGroupIndex = 1
        Me.optHem9.Size = New System.Drawing.Size(105, 19)
        Me.optHem9.TabIndex = 10
        Me.optHem9.TabStop = False
        Me.optHem9.Tag = "9"
        '
        'optHem8
        '
        Me.optHem8.Location = New System.Drawing.Point(10, 206)
        Me.optHem8.Name = "optHem8"
        Me.optHem8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem8.Properties.Appearance.Options.UseFont = True
        Me.optHem8.Properties.Caption = "Ribbing"
        Me.optHem8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem8.Properties.RadioGroupIndex = 1
        Me.optHem8.Size = New System.Drawing.Size(105, 19)
        Me.optHem8.TabIndex = 10
        Me.optHem8.TabStop = False
        Me.optHem8.Tag = "8"
        '
        'optHem7
        '
        Me.optHem7.Location = New System.Drawing.Point(10, 181)
        Me.optHem7.Name = "optHem7"
        Me.optHem7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem7.Properties.Appearance.Options.UseFont = True
        Me.optHem7.Properties.Caption = "Handkerchief"
        Me.optHem7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem7.Properties.RadioGroupIndex = 1
        Me.optHem7.Size = New System.Drawing.Size(105, 19)
        Me.optHem7.TabIndex = 9
        Me.optHem7.TabStop = False
        Me.optHem7.Tag = "7"
        '
        'optHem6
        '
        Me.optHem6.Location = New System.Drawing.Point(10, 156)
        Me.optHem6.Name = "optHem6"
        Me.optHem6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem6.Properties.Appearance.Options.UseFont = True
        Me.optHem6.Properties.Caption = "Godets"
        Me.optHem6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem6.Properties.RadioGroupIndex = 1
        Me.optHem6.Size = New System.Drawing.Size(105, 19)
        Me.optHem6.TabIndex = 8
        Me.optHem6.TabStop = False
        Me.optHem6.Tag = "6"
        '
        'optHem5
        '
        Me.optHem5.Location = New System.Drawing.Point(10, 131)
        Me.optHem5.Name = "optHem5"
        Me.optHem5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem5.Properties.Appearance.Options.UseFont = True
        Me.optHem5.Properties.Caption = "Points"
        Me.optHem5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem5.Properties.RadioGroupIndex = 1
        Me.optHem5.Size = New System.Drawing.Size(105, 19)
        Me.optHem5.TabIndex = 7
        Me.optHem5.TabStop = False
        Me.optHem5.Tag = "5"
        '
        'optHem4
        '
        Me.optHem4.Location = New System.Drawing.Point(10, 106)
        Me.optHem4.Name = "optHem4"
        Me.optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem4.Properties.Appearance.Options.UseFont = True
        Me.optHem4.Properties.Caption = "Scallops"
        Me.optHem4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem4.Properties.RadioGroupIndex = 1
        Me.optHem4.Size = New System.Drawing.Size(105, 19)
        Me.optHem4.TabIndex = 6
        Me.optHem4.TabStop = False
        Me.optHem4.Tag = "4"
        '
        'optHem3
        '
        Me.optHem3.Location = New System.Drawing.Point(10, 81)
        Me.optHem3.Name = "optHem3"
        Me.optHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem3.Properties.Appearance.Options.UseFont = True
        Me.optHem3.Properties.Caption = "Graduated"
        Me.optHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem3.Properties.RadioGroupIndex = 1
        Me.optHem3.Size = New System.Drawing.Size(105, 19)
        Me.optHem3.TabIndex = 2
        Me.optHem3.TabStop = False
        Me.optHem3.Tag = "3"
        '
        'optHem2
        '
        Me.optHem2.Location = New System.Drawing.Point(10, 56)
        Me.optHem2.Name = "optHem2"
        Me.optHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem2.Properties.Appearance.Options.UseFont = True
        Me.optHem2.Properties.Caption = "Flounce"
        Me.optHem2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem2.Properties.RadioGroupIndex = 1
        Me.optHem2.Size = New System.Drawing.Size(105, 19)
        Me.optHem2.TabIndex = 1
        Me.optHem2.TabStop = False
        Me.optHem2.Tag = "2"
        '
        'optHem1
        '
        Me.optHem1.Location = New System.Drawing.Point(10, 31)
        Me.optHem1.Name = "optHem1"
        Me.optHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem1.Properties.Appearance.Options.UseFont = True
        Me.optHem1.Properties.Caption = "Ruffle"
        Me.optHem1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem1.Properties.RadioGroupIndex = 1
        Me.optHem1.Size = New System.Drawing.Size(105, 19)
        Me.optHem1.TabIndex = 0
        Me.optHem1.TabStop = False
        Me.optHem1.Tag = "1"
        '
        'chkFKickPleat
        '
        Me.chkFKickPleat.Enabled = False
        Me.chkFKickPleat.Location = New System.Drawing.Point(566, 510)
        Me.chkFKickPleat.Name = "chkFKickPleat"
        Me.chkFKickPleat.Properties.Caption = "Front Kick Pleat"
        Me.chkFKickPleat.Size = New System.Drawing.Size(110, 19)
        Me.chkFKickPleat.TabIndex = 3
        Me.chkFKickPleat.Visible = False
        '
        'chkCfBoxPleat
        '
        Me.chkCfBoxPleat.Location = New System.Drawing.Point(566, 478)
        Me.chkCfBoxPleat.Name = "chkCfBoxPleat"
        Me.chkCfBoxPleat.Properties.Caption = "Cf Box Pleat"
        Me.chkCfBoxPleat.Size = New System.Drawing.Size(90, 19)
        Me.chkCfBoxPleat.TabIndex = 1
        Me.chkCfBoxPleat.Visible = False
        '
        'GroupControl38
        '
        Me.GroupControl38.Appearance.BackColor = System.Drawing.Color.White
    End Sub

End Class
