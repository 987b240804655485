Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        Me.optSkirtYoke1.EditValue = True
        Me.optSkirtYoke1.Enabled = False
        Me.optSkirtYoke1.Location = New System.Drawing.Point(8, 7)
        Me.optSkirtYoke1.Name = "optSkirtYoke1"
        Me.optSkirtYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke1.Properties.Caption = "Straight"
        Me.optSkirtYoke1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke1.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke1.Size = New System.Drawing.Size(105, 19)
        Me.optSkirtYoke1.TabIndex = 1
        Me.optSkirtYoke1.Tag = "1"
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl13)
        Me.grpHemSweep.Location = New System.Drawing.Point(155, 354)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(147, 115)
        Me.grpHemSweep.TabIndex = 12
        Me.grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.optHemSweep3)
        Me.XtraScrollableControl13.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl13.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(143, 91)
        Me.XtraScrollableControl13.TabIndex = 0
        '
        'optHemSweep3
        '
        Me.optHemSweep3.Location = New System.Drawing.Point(12, 57)
        Me.optHemSweep3.Name = "optHemSweep3"
        Me.optHemSweep3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep3.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep3.Properties.Caption = "Tapered"
        Me.optHemSweep3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep3.Properties.RadioGroupIndex = 1
        Me.optHemSweep3.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep3.TabIndex = 2
        Me.optHemSweep3.TabStop = False
        Me.optHemSweep3.Tag = "3"
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(12, 32)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(12, 7)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(79, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.grpPleats)
        Me.tabDetails.Controls.Add(Me.optHemShape6)
        Me.tabDetails.Controls.Add(Me.optMidriffStyle3)
        Me.tabDetails.Controls.Add(Me.optHemShape4)
        Me.tabDetails.Controls.Add(Me.GroupControl41)
        Me.tabDetails.Controls.Add(Me.GroupControl49)
        Me.tabDetails.Controls.Add(Me.optHemShape2)
        Me.tabDetails.Controls.Add(Me.GroupControl50)
        Me.tabDetails.Controls.Add(Me.GroupControl13)
        Me.tabDetails.Controls.Add(Me.GroupControl28)
        Me.tabDetails.Controls.Add(Me.GroupControl29)
        Me.tabDetails.Controls.Add(Me.GroupControl38)
        Me.tabDetails.ImageOptions.Image = CType(resources.GetObject("tabDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(943, 735)
        Me.tabDetails.Text = "Details"
        '
        'grpPleats
        '
        Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl38)
        Me.grpPleats.Location = New System.Drawing.Point(298, 273)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New System.Drawing.Size(216, 157)
        Me.grpPleats.TabIndex = 49
        Me.grpPleats.Text = "Pleats/Plackets"
        '
        'XtraScrollableControl38
        '
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.chkShoulderPlacket)
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl38.Controls.Add(Me.chkCbBoxPleat)
        Me.XtraScrollableControl38.Controls.Add(Me.chkSFPleat)
        Me.XtraScrollableControl38.Controls.Add(Me.chkCfBoxPleat)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(212, 133)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'chkShoulderPlacket
        '
        Me.chkShoulderPlacket.Location = New System.Drawing.Point(13, 103)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New System.Drawing.Size(125, 19)
        Me.chkShoulderPlacket.TabIndex = 49
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseBackColor = True
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl91.Location = New System.Drawing.Point(26, 91)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl91.TabIndex = 20
        '
        'chkCbBoxPleat
        '
        Me.chkCbBoxPleat.Location = New System.Drawing.Point(13, 38)
        Me.chkCbBoxPleat.Name = "chkCbBoxPleat"
        Me.chkCbBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCbBoxPleat.Properties.Caption = "Center Back Pleat"
        Me.chkCbBoxPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkCbBoxPleat.TabIndex = 1
        '
        'chkSFPleat
        '
        Me.chkSFPleat.Location = New System.Drawing.Point(13, 63)
        Me.chkSFPleat.Name = "chkSFPleat"
        Me.chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSFPleat.Properties.Appearance.Options.UseFont = True
        Me.chkSFPleat.Properties.Caption = "Sideseam Pleat"
        Me.chkSFPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkSFPleat.TabIndex = 0
        '
        'chkCfBoxPleat
        '
        Me.chkCfBoxPleat.Enabled = False
        Me.chkCfBoxPleat.Location = New System.Drawing.Point(13, 13)
        Me.chkCfBoxPleat.Name = "chkCfBoxPleat"
        Me.chkCfBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCfBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCfBoxPleat.Properties.Caption = "Center Front Pleat"
        Me.chkCfBoxPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkCfBoxPleat.TabIndex = 0
        '
        'optHemShape6
        '
        Me.optHemShape6.Location = New System.Drawing.Point(612, 250)
        Me.optHemShape6.Name = "optHemShape6"
        Me.optHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape6.Properties.Appearance.Options.UseFont = True
        Me.optHemShape6.Properties.Caption = "Rounded"
        Me.optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape6.Properties.RadioGroupIndex = 1
        Me.optHemShape6.Size = New System.Drawing.Size(108, 19)
        Me.optHemShape6.TabIndex = 9
        Me.optHemShape6.TabStop = False
        Me.optHemShape6.Tag = "6"
        Me.optHemShape6.Visible = False
        '
        'optMidriffStyle3
        '
        Me.optMidriffStyle3.Enabled = False
        Me.optMidriffStyle3.Location = New System.Drawing.Point(612, 358)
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
        Me.optMidriffStyle3.Visible = False
        '
        'optHemShape4
        '
        Me.optHemShape4.Location = New System.Drawing.Point(612, 275)
        Me.optHemShape4.Name = "optHemShape4"
        Me.optHemShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape4.Properties.Appearance.Options.UseFont = True
        Me.optHemShape4.Properties.Caption = "V-Center"
        Me.optHemShape4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape4.Properties.RadioGroupIndex = 1
        Me.optHemShape4.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape4.TabIndex = 6
        Me.optHemShape4.TabStop = False
        Me.optHemShape4.Tag = "4"
        Me.optHemShape4.Visible = False
        '
        'GroupControl41
        '
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl77)
        Me.GroupControl41.Location = New System.Drawing.Point(15, 13)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(140, 248)
        Me.GroupControl41.TabIndex = 52
        Me.GroupControl41.Text = "Hem Shape"
        '
        'XtraScrollableControl77
        '
        Me.XtraScrollableControl77.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl77.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape0)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape10)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape9)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape8)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape7)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape5)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape3)
        Me.XtraScrollableControl77.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl77.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl77.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl77.Name = "XtraScrollableControl77"
        Me.XtraScrollableControl77.Size = New System.Drawing.Size(136, 224)
        Me.XtraScrollableControl77.TabIndex = 0
        '
        'optHemShape10
        '
        Me.optHemShape10.Location = New System.Drawing.Point(8, 135)
        Me.optHemShape10.Name = "optHemShape10"
        Me.optHemShape10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape10.Properties.Appearance.Options.UseFont = True
        Me.optHemShape10.Properties.Caption = "V Front/Back"
        Me.optHemShape10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape10.Properties.RadioGroupIndex = 1
        Me.optHemShape10.Size = New System.Drawing.Size(108, 19)
        Me.optHemShape10.TabIndex = 56
        Me.optHemShape10.TabStop = False
        Me.optHemShape10.Tag = "10"
        '
        'optHemShape0
        '
        Me.optHemShape0.Location = New System.Drawing.Point(8, 186)
        Me.optHemShape0.Name = "optHemShape0"
        Me.optHemShape0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape0.Properties.Appearance.Options.UseFont = True
        Me.optHemShape0.Properties.Caption = "Pedestal Base"
        Me.optHemShape0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape0.Properties.RadioGroupIndex = 1
        Me.optHemShape0.Size = New System.Drawing.Size(108, 19)
        Me.optHemShape0.TabStop = False
        Me.optHemShape0.Tag = "0"
        '
        'optHemShape9
        '
        Me.optHemShape9.Location = New System.Drawing.Point(8, 110)
        Me.optHemShape9.Name = "optHemShape9"
        Me.optHemShape9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape9.Properties.Appearance.Options.UseFont = True
        Me.optHemShape9.Properties.Caption = "High/Low"
        Me.optHemShape9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape9.Properties.RadioGroupIndex = 1
        Me.optHemShape9.Size = New System.Drawing.Size(84, 19)
        Me.optHemShape9.TabIndex = 35
        Me.optHemShape9.TabStop = False
        Me.optHemShape9.Tag = "9"
        '
        'optHemShape8
        '
        Me.optHemShape8.Location = New System.Drawing.Point(8, 161)
        Me.optHemShape8.Name = "optHemShape8"
        Me.optHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape8.Properties.Appearance.Options.UseFont = True
        Me.optHemShape8.Properties.Caption = "Fish Tail"
        Me.optHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape8.Properties.RadioGroupIndex = 1
        Me.optHemShape8.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape8.TabIndex = 55
        Me.optHemShape8.TabStop = False
        Me.optHemShape8.Tag = "8"
        '
        'optHemShape7
        '
        Me.optHemShape7.Location = New System.Drawing.Point(8, 85)
        Me.optHemShape7.Name = "optHemShape7"
        Me.optHemShape7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape7.Properties.Appearance.Options.UseFont = True
        Me.optHemShape7.Properties.Caption = "V-Back"
        Me.optHemShape7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape7.Properties.RadioGroupIndex = 1
        Me.optHemShape7.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape7.TabIndex = 8
        Me.optHemShape7.TabStop = False
        Me.optHemShape7.Tag = "7"
        '
        'optHemShape5
        '
        Me.optHemShape5.Location = New System.Drawing.Point(8, 60)
        Me.optHemShape5.Name = "optHemShape5"
        Me.optHemShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape5.Properties.Appearance.Options.UseFont = True
        Me.optHemShape5.Properties.Caption = "V-Side"
        Me.optHemShape5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape5.Properties.RadioGroupIndex = 1
        Me.optHemShape5.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape5.TabIndex = 7
        Me.optHemShape5.TabStop = False
        Me.optHemShape5.Tag = "5"
        '
        'optHemShape3
        '
        Me.optHemShape3.Location = New System.Drawing.Point(8, 35)
        Me.optHemShape3.Name = "optHemShape3"
        Me.optHemShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape3.Properties.Appearance.Options.UseFont = True
        Me.optHemShape3.Properties.Caption = "V-Front"
        Me.optHemShape3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape3.Properties.RadioGroupIndex = 1
        Me.optHemShape3.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape3.TabIndex = 2
        Me.optHemShape3.TabStop = False
        Me.optHemShape3.Tag = "3"
        '
        'optHemShape1
        '
        Me.optHemShape1.EditValue = True
        Me.optHemShape1.Location = New System.Drawing.Point(8, 10)
        Me.optHemShape1.Name = "optHemShape1"
        Me.optHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape1.Properties.Appearance.Options.UseFont = True
        Me.optHemShape1.Properties.Caption = "Straight"
        Me.optHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape1.Properties.RadioGroupIndex = 1
        Me.optHemShape1.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        '
        'GroupControl49
        '
        Me.GroupControl49.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl49.Appearance.Options.UseBackColor = True
        Me.GroupControl49.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl49.AppearanceCaption.Options.UseFont = True
        Me.GroupControl49.Controls.Add(Me.XtraScrollableControl78)
        Me.GroupControl49.Location = New System.Drawing.Point(167, 404)
        Me.GroupControl49.Name = "GroupControl49"
        Me.GroupControl49.Size = New System.Drawing.Size(120, 112)
        Me.GroupControl49.TabIndex = 51
        Me.GroupControl49.Text = "Godet Style"
        '
        'XtraScrollableControl78
        '
        Me.XtraScrollableControl78.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl78.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl78.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl78.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl78.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl78.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl78.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl78.Name = "XtraScrollableControl78"
        Me.XtraScrollableControl78.Size = New System.Drawing.Size(116, 88)
        Me.XtraScrollableControl78.TabIndex = 0
        '
        'optGodetStyle3
        '
        Me.optGodetStyle3.Enabled = False
        Me.optGodetStyle3.Location = New System.Drawing.Point(8, 58)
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
        Me.optGodetStyle2.Location = New System.Drawing.Point(8, 33)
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
        Me.optGodetStyle1.Location = New System.Drawing.Point(8, 8)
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
        'optHemShape2
        '
        Me.optHemShape2.Location = New System.Drawing.Point(612, 304)
        Me.optHemShape2.Name = "optHemShape2"
        Me.optHemShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape2.Properties.Appearance.Options.UseFont = True
        Me.optHemShape2.Properties.Caption = "Shirt Tail"
        Me.optHemShape2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape2.Properties.RadioGroupIndex = 1
        Me.optHemShape2.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape2.TabIndex = 1
        Me.optHemShape2.TabStop = False
        Me.optHemShape2.Tag = "2"
        Me.optHemShape2.Visible = False
        '
        'GroupControl50
        '
        Me.GroupControl50.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl50.Appearance.Options.UseBackColor = True
        Me.GroupControl50.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl50.AppearanceCaption.Options.UseFont = True
        Me.GroupControl50.Controls.Add(Me.XtraScrollableControl79)
        Me.GroupControl50.Location = New System.Drawing.Point(15, 273)
        Me.GroupControl50.Name = "GroupControl50"
        Me.GroupControl50.Size = New System.Drawing.Size(141, 288)
        Me.GroupControl50.TabIndex = 48
        Me.GroupControl50.Text = "Hemline"
        '
        'XtraScrollableControl79
        '
        Me.XtraScrollableControl79.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl79.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl79.Controls.Add(Me.optHem0)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem9)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem8)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem7)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem6)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem5)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl79.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl79.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl79.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl79.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl79.Name = "XtraScrollableControl79"
        Me.XtraScrollableControl79.Size = New System.Drawing.Size(137, 264)
        Me.XtraScrollableControl79.TabIndex = 0
        '
        'optHem0
        '
        Me.optHem0.EditValue = True
        Me.optHem0.Location = New System.Drawing.Point(8, 8)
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
        Me.optHem9.Location = New System.Drawing.Point(8, 233)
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
        Me.optHem8.Location = New System.Drawing.Point(8, 208)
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
        Me.optHem7.Location = New System.Drawing.Point(8, 183)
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
        Me.optHem6.Location = New System.Drawing.Point(8, 158)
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
        Me.optHem5.Location = New System.Drawing.Point(8, 133)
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
        Me.optHem4.Location = New System.Drawing.Point(8, 108)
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
        Me.optHem3.Location = New System.Drawing.Point(8, 83)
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
        Me.optHem2.Location = New System.Drawing.Point(8, 58)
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
        Me.optHem1.Location = New System.Drawing.Point(8, 33)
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
        'GroupControl13
        '
        Me.GroupControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl13.Appearance.Options.UseBackColor = True
        Me.GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl13.AppearanceCaption.Options.UseFont = True
        Me.GroupControl13.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl13.Location = New System.Drawing.Point(167, 273)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(120, 119)
        Me.GroupControl13.TabIndex = 47
        Me.GroupControl13.Text = "Train Hem"
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem3)
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem2)
        Me.XtraScrollableControl53.Controls.Add(Me.optTrainHem1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(116, 95)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optTrainHem3
        '
        Me.optTrainHem3.Enabled = False
        Me.optTrainHem3.Location = New System.Drawing.Point(8, 58)
        Me.optTrainHem3.Name = "optTrainHem3"
        Me.optTrainHem3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem3.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem3.Properties.Caption = "Pointed"
        Me.optTrainHem3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainHem3.Properties.RadioGroupIndex = 1
        Me.optTrainHem3.Size = New System.Drawing.Size(95, 19)
        Me.optTrainHem3.TabIndex = 2
        Me.optTrainHem3.TabStop = False
        Me.optTrainHem3.Tag = "3"
        '
        'optTrainHem2
        '
        Me.optTrainHem2.Enabled = False
        Me.optTrainHem2.Location = New System.Drawing.Point(8, 33)
        Me.optTrainHem2.Name = "optTrainHem2"
        Me.optTrainHem2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem2.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem2.Properties.Caption = "Oval"
        Me.optTrainHem2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainHem2.Properties.RadioGroupIndex = 1
        Me.optTrainHem2.Size = New System.Drawing.Size(95, 19)
        Me.optTrainHem2.TabIndex = 1
        Me.optTrainHem2.TabStop = False
        Me.optTrainHem2.Tag = "2"
        '
        'optTrainHem1
        '
        Me.optTrainHem1.EditValue = True
        Me.optTrainHem1.Enabled = False
        Me.optTrainHem1.Location = New System.Drawing.Point(8, 8)
        Me.optTrainHem1.Name = "optTrainHem1"
        Me.optTrainHem1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainHem1.Properties.Appearance.Options.UseFont = True
        Me.optTrainHem1.Properties.Caption = "Straight"
        Me.optTrainHem1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainHem1.Properties.RadioGroupIndex = 1
        Me.optTrainHem1.Size = New System.Drawing.Size(95, 19)
        Me.optTrainHem1.TabIndex = 0
        Me.optTrainHem1.Tag = "1"
        '
        'GroupControl28
        '
        Me.GroupControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl28.Appearance.Options.UseBackColor = True
        Me.GroupControl28.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl28.AppearanceCaption.Options.UseFont = True
        Me.GroupControl28.Controls.Add(Me.XtraScrollableControl71)
        Me.GroupControl28.Location = New System.Drawing.Point(167, 148)
        Me.GroupControl28.Name = "GroupControl28"
        Me.GroupControl28.Size = New System.Drawing.Size(120, 115)
        Me.GroupControl28.TabIndex = 46
        Me.GroupControl28.Text = "Train Waist"
        '
        'XtraScrollableControl71
        '
        Me.XtraScrollableControl71.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl71.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl71.Controls.Add(Me.optTrainWaist3)
        Me.XtraScrollableControl71.Controls.Add(Me.optTrainWaist2)
        Me.XtraScrollableControl71.Controls.Add(Me.optTrainWaist1)
        Me.XtraScrollableControl71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl71.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl71.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl71.Name = "XtraScrollableControl71"
        Me.XtraScrollableControl71.Size = New System.Drawing.Size(116, 91)
        Me.XtraScrollableControl71.TabIndex = 0
        Me.XtraScrollableControl71.Tag = "2"
        '
        'optTrainWaist3
        '
        Me.optTrainWaist3.Enabled = False
        Me.optTrainWaist3.Location = New System.Drawing.Point(8, 58)
        Me.optTrainWaist3.Name = "optTrainWaist3"
        Me.optTrainWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist3.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist3.Properties.Caption = "Gathered"
        Me.optTrainWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainWaist3.Properties.RadioGroupIndex = 1
        Me.optTrainWaist3.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist3.TabIndex = 2
        Me.optTrainWaist3.TabStop = False
        Me.optTrainWaist3.Tag = "3"
        '
        'optTrainWaist2
        '
        Me.optTrainWaist2.Enabled = False
        Me.optTrainWaist2.Location = New System.Drawing.Point(8, 33)
        Me.optTrainWaist2.Name = "optTrainWaist2"
        Me.optTrainWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist2.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist2.Properties.Caption = "Pleated"
        Me.optTrainWaist2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainWaist2.Properties.RadioGroupIndex = 1
        Me.optTrainWaist2.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist2.TabIndex = 1
        Me.optTrainWaist2.TabStop = False
        Me.optTrainWaist2.Tag = "2"
        '
        'optTrainWaist1
        '
        Me.optTrainWaist1.EditValue = True
        Me.optTrainWaist1.Enabled = False
        Me.optTrainWaist1.Location = New System.Drawing.Point(8, 8)
        Me.optTrainWaist1.Name = "optTrainWaist1"
        Me.optTrainWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrainWaist1.Properties.Appearance.Options.UseFont = True
        Me.optTrainWaist1.Properties.Caption = "Fitted"
        Me.optTrainWaist1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optTrainWaist1.Properties.RadioGroupIndex = 1
        Me.optTrainWaist1.Size = New System.Drawing.Size(95, 19)
        Me.optTrainWaist1.TabIndex = 0
        Me.optTrainWaist1.Tag = "1"
        '
        'GroupControl29
        '
        Me.GroupControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl29.Appearance.Options.UseBackColor = True
    End Sub

    Friend WithEvents optSkirtYoke1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpHemSweep As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl13 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optHemSweep3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemSweep2 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemSweep1 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents tabDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpPleats As DevExpress.XtraEditors.GroupControl
    Public WithEvents XtraScrollableControl38 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents chkCbBoxPleat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSFPleat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCfBoxPleat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape6 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optMidriffStyle3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl41 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl77 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optHemShape10 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape0 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape9 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape8 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape7 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape5 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl49 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl78 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optGodetStyle3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optGodetStyle2 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optGodetStyle1 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHemShape2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl50 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl79 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optHem0 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem9 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem8 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem7 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem6 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem5 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem4 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem2 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optHem1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl13 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl53 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optTrainHem3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optTrainHem2 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optTrainHem1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl28 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl71 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents optTrainWaist3 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optTrainWaist2 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents optTrainWaist1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl29 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl38 As DevExpress.XtraEditors.GroupControl
    Public WithEvents chkShoulderPlacket As DevExpress.XtraEditors.CheckEdit
    Public WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl

End Class
