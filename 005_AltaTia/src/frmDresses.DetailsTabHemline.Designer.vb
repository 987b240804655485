Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optHemSweep3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemSweep2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemSweep1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabHemline As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpPleats As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl38 As DevExpress.XtraEditors.XtraScrollableControl
    Private WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkShoulderPlacket As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCbBoxPleat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSFPleat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCfBoxPleat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl41 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl40 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optHemShape8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHemShape1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl40 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl39 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optGodetStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optGodetStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optGodetStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl39 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl57 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optHem0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optHem1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl38 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl37 As DevExpress.XtraEditors.XtraScrollableControl
    Private WithEvents LabelControl85 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFHemDepth As DevExpress.XtraEditors.ButtonEdit
    Private WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGodetWidth As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmbGodetHeight As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmbRuffleGathers As DevExpress.XtraEditors.ButtonEdit
    Private WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbRuffleWidth As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmbBHemDepth As DevExpress.XtraEditors.ButtonEdit
    Private WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optHemShape2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabPage

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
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
        Me.tabHemline.Controls.Add(Me.grpPleats)
        Me.tabHemline.Controls.Add(Me.optHemShape6)
        Me.tabHemline.Controls.Add(Me.GroupControl41)
        Me.tabHemline.Controls.Add(Me.GroupControl40)
        Me.tabHemline.Controls.Add(Me.GroupControl39)
        Me.tabHemline.Controls.Add(Me.GroupControl38)
        Me.tabHemline.Controls.Add(Me.optHemShape2)
        Me.tabHemline.ImageOptions.Image = CType(resources.GetObject("tabHemline.ImageOptions.Image"), System.Drawing.Image)
        Me.tabHemline.Name = "tabHemline"
        Me.tabHemline.Size = New System.Drawing.Size(921, 722)
        Me.tabHemline.Text = "Details"
        Me.grpPleats.Appearance.BackColor = System.Drawing.Color.White
        Me.grpPleats.Appearance.Options.UseBackColor = True
        Me.grpPleats.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPleats.AppearanceCaption.Options.UseFont = True
        Me.grpPleats.Controls.Add(Me.XtraScrollableControl38)
        Me.grpPleats.Location = New System.Drawing.Point(170, 10)
        Me.grpPleats.Name = "grpPleats"
        Me.grpPleats.Size = New System.Drawing.Size(163, 185)
        Me.grpPleats.TabIndex = 16
        Me.grpPleats.Text = "Pleats/Plackets"
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl33)
        Me.XtraScrollableControl38.Controls.Add(Me.chkShoulderPlacket)
        Me.XtraScrollableControl38.Controls.Add(Me.chkCbBoxPleat)
        Me.XtraScrollableControl38.Controls.Add(Me.chkSFPleat)
        Me.XtraScrollableControl38.Controls.Add(Me.chkCfBoxPleat)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(159, 161)
        Me.XtraScrollableControl38.TabIndex = 0
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Location = New System.Drawing.Point(26, 108)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl33.TabIndex = 20
        Me.chkShoulderPlacket.Location = New System.Drawing.Point(13, 118)
        Me.chkShoulderPlacket.Name = "chkShoulderPlacket"
        Me.chkShoulderPlacket.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShoulderPlacket.Properties.Appearance.Options.UseFont = True
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder Placket"
        Me.chkShoulderPlacket.Size = New System.Drawing.Size(140, 19)
        Me.chkShoulderPlacket.TabIndex = 19
        Me.chkCbBoxPleat.Location = New System.Drawing.Point(13, 43)
        Me.chkCbBoxPleat.Name = "chkCbBoxPleat"
        Me.chkCbBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCbBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCbBoxPleat.Properties.Caption = "Center Back Pleat"
        Me.chkCbBoxPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkCbBoxPleat.TabIndex = 1
        Me.chkSFPleat.Location = New System.Drawing.Point(13, 73)
        Me.chkSFPleat.Name = "chkSFPleat"
        Me.chkSFPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSFPleat.Properties.Appearance.Options.UseFont = True
        Me.chkSFPleat.Properties.Caption = "Sideseam Pleat"
        Me.chkSFPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkSFPleat.TabIndex = 0
        Me.chkCfBoxPleat.Enabled = False
        Me.chkCfBoxPleat.Location = New System.Drawing.Point(13, 13)
        Me.chkCfBoxPleat.Name = "chkCfBoxPleat"
        Me.chkCfBoxPleat.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCfBoxPleat.Properties.Appearance.Options.UseFont = True
        Me.chkCfBoxPleat.Properties.Caption = "Center Front Pleat"
        Me.chkCfBoxPleat.Size = New System.Drawing.Size(140, 19)
        Me.chkCfBoxPleat.TabIndex = 0
        Me.optHemShape6.Location = New System.Drawing.Point(582, 341)
        Me.optHemShape6.Name = "optHemShape6"
        Me.optHemShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape6.Properties.Appearance.Options.UseFont = True
        Me.optHemShape6.Properties.Caption = "Rounded"
        Me.optHemShape6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape6.Properties.RadioGroupIndex = 1
        Me.optHemShape6.Size = New System.Drawing.Size(86, 19)
        Me.optHemShape6.TabIndex = 9
        Me.optHemShape6.TabStop = False
        Me.optHemShape6.Tag = "6"
        Me.optHemShape6.Visible = False
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
        Me.GroupControl41.Location = New System.Drawing.Point(19, 10)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(140, 226)
        Me.GroupControl41.TabIndex = 18
        Me.GroupControl41.Text = "Hem Shape"
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape8)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape9)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape7)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape5)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape4)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape3)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(136, 202)
        Me.XtraScrollableControl40.TabIndex = 0
        Me.optHemShape8.Location = New System.Drawing.Point(8, 138)
        Me.optHemShape8.Name = "optHemShape8"
        Me.optHemShape8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape8.Properties.Appearance.Options.UseFont = True
        Me.optHemShape8.Properties.Caption = "V Front/Back"
        Me.optHemShape8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape8.Properties.RadioGroupIndex = 1
        Me.optHemShape8.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape8.TabIndex = 35
        Me.optHemShape8.TabStop = False
        Me.optHemShape8.Tag = "8"
        Me.optHemShape9.Location = New System.Drawing.Point(8, 163)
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
        Me.optHemShape7.Location = New System.Drawing.Point(8, 111)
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
        Me.optHemShape5.Location = New System.Drawing.Point(8, 86)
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
        Me.optHemShape4.Location = New System.Drawing.Point(8, 61)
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
        Me.optHemShape3.Location = New System.Drawing.Point(8, 36)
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
        Me.optHemShape1.EditValue = True
        Me.optHemShape1.Location = New System.Drawing.Point(8, 11)
        Me.optHemShape1.Name = "optHemShape1"
        Me.optHemShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemShape1.Properties.Appearance.Options.UseFont = True
        Me.optHemShape1.Properties.Caption = "Straight"
        Me.optHemShape1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemShape1.Properties.RadioGroupIndex = 1
        Me.optHemShape1.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = True
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = True
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(170, 201)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(163, 112)
        Me.GroupControl40.TabIndex = 17
        Me.GroupControl40.Text = "Godet Style"
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle3)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle2)
        Me.XtraScrollableControl39.Controls.Add(Me.optGodetStyle1)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(159, 88)
        Me.XtraScrollableControl39.TabIndex = 0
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
        Me.GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl39.Appearance.Options.UseBackColor = True
        Me.GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl39.AppearanceCaption.Options.UseFont = True
        Me.GroupControl39.Controls.Add(Me.XtraScrollableControl57)
        Me.GroupControl39.Location = New System.Drawing.Point(18, 242)
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Size = New System.Drawing.Size(141, 288)
        Me.GroupControl39.TabIndex = 15
        Me.GroupControl39.Text = "Hemline"
        Me.XtraScrollableControl57.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl57.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl57.Controls.Add(Me.optHem0)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem9)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem8)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem7)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem6)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem5)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl57.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl57.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl57.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl57.Name = "XtraScrollableControl57"
        Me.XtraScrollableControl57.Size = New System.Drawing.Size(137, 264)
        Me.XtraScrollableControl57.TabIndex = 0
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
        Me.GroupControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl38.Appearance.Options.UseBackColor = True
        Me.GroupControl38.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl38.AppearanceCaption.Options.UseFont = True
        Me.GroupControl38.Controls.Add(Me.XtraScrollableControl37)
        Me.GroupControl38.Controls.Add(Me.cmbBHemDepth)
        Me.GroupControl38.Controls.Add(Me.LabelControl83)
        Me.GroupControl38.Location = New System.Drawing.Point(344, 10)
        Me.GroupControl38.Name = "GroupControl38"
        Me.GroupControl38.Size = New System.Drawing.Size(212, 185)
        Me.GroupControl38.TabIndex = 12
        Me.GroupControl38.Text = "Settings"
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl85)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbFHemDepth)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl84)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetHeight)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbRuffleGathers)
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
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(208, 161)
        Me.XtraScrollableControl37.TabIndex = 0
        Me.LabelControl85.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl85.Appearance.Options.UseBackColor = True
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl85.Location = New System.Drawing.Point(10, 94)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl85.TabIndex = 50
        Me.cmbFHemDepth.Enabled = False
        Me.cmbFHemDepth.Location = New System.Drawing.Point(129, 63)
        Me.cmbFHemDepth.Name = "cmbFHemDepth"
        Me.cmbFHemDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFHemDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFHemDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFHemDepth.TabIndex = 48
        Me.LabelControl84.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl84.Appearance.Options.UseFont = True
        Me.LabelControl84.Location = New System.Drawing.Point(9, 66)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl84.TabIndex = 46
        Me.LabelControl84.Text = "Hem Shape Depth:"
        Me.cmbGodetWidth.Enabled = False
        Me.cmbGodetWidth.Location = New System.Drawing.Point(129, 132)
        Me.cmbGodetWidth.Name = "cmbGodetWidth"
        Me.cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGodetWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetWidth.TabIndex = 33
        Me.cmbGodetHeight.Enabled = False
        Me.cmbGodetHeight.Location = New System.Drawing.Point(129, 106)
        Me.cmbGodetHeight.Name = "cmbGodetHeight"
        Me.cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGodetHeight.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetHeight.TabIndex = 32
        Me.cmbRuffleGathers.Enabled = False
        Me.cmbRuffleGathers.Location = New System.Drawing.Point(129, 37)
        Me.cmbRuffleGathers.Name = "cmbRuffleGathers"
        Me.cmbRuffleGathers.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleGathers.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleGathers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRuffleGathers.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleGathers.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbRuffleGathers.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleGathers.TabIndex = 30
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(9, 135)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl51.TabIndex = 27
        Me.LabelControl51.Text = "Godet Width:"
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.Location = New System.Drawing.Point(9, 109)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl52.TabIndex = 26
        Me.LabelControl52.Text = "Godet Height:"
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl54.TabIndex = 24
        Me.LabelControl54.Text = "Hemline Gathers:"
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl55.TabIndex = 23
        Me.LabelControl55.Text = "Hemline Width:"
        Me.cmbRuffleWidth.Enabled = False
        Me.cmbRuffleWidth.Location = New System.Drawing.Point(129, 11)
        Me.cmbRuffleWidth.Name = "cmbRuffleWidth"
        Me.cmbRuffleWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbRuffleWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleWidth.TabIndex = 22
        Me.cmbBHemDepth.Enabled = False
        Me.cmbBHemDepth.Location = New System.Drawing.Point(133, 300)
        Me.cmbBHemDepth.Name = "cmbBHemDepth"
        Me.cmbBHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBHemDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBHemDepth.TabIndex = 49
        Me.cmbBHemDepth.Visible = False
        Me.LabelControl83.Location = New System.Drawing.Point(13, 303)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl83.TabIndex = 47
        Me.LabelControl83.Text = "Back Hem Depth:"
        Me.LabelControl83.Visible = False
        Me.optHemShape2.Location = New System.Drawing.Point(582, 316)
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
        Me.tabSettings.Controls.Add(Me.GroupControl3)
        Me.tabSettings.Controls.Add(Me.GroupControl14)
        Me.tabSettings.Controls.Add(Me.GroupControl13)
        Me.tabSettings.Controls.Add(Me.GroupControl47)
        Me.tabSettings.Controls.Add(Me.GroupControl27)
        Me.tabSettings.Controls.Add(Me.GroupControl44)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.Controls.Add(Me.GroupControl46)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(921, 722)
        Me.tabSettings.Text = "Settings"
    End Sub
End Class
