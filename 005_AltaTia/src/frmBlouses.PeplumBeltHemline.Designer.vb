Partial Class frmBlouses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.XtraScrollableControl51.Controls.Add(Me.LabelControl98)
        Me.XtraScrollableControl51.Controls.Add(Me.chkBeltBack)
        Me.XtraScrollableControl51.Controls.Add(Me.chkBeltFront)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum9)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum8)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum7)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum6)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum5)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum3)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum2)
        Me.XtraScrollableControl51.Controls.Add(Me.optPeplum1)
        Me.XtraScrollableControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl51.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl51.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl51.Name = "XtraScrollableControl51"
        Me.XtraScrollableControl51.Size = New System.Drawing.Size(159, 315)
        Me.XtraScrollableControl51.TabIndex = 0
        '
        'optPeplum10
        '
        Me.optPeplum10.Enabled = False
        Me.optPeplum10.Location = New System.Drawing.Point(10, 215)
        Me.optPeplum10.Name = "optPeplum10"
        Me.optPeplum10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPeplum10.Properties.Appearance.Options.UseFont = True
        Me.optPeplum10.Properties.Caption = "Scarf Hem"
        Me.optPeplum10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPeplum10.Properties.RadioGroupIndex = 1
        Me.optPeplum10.Size = New System.Drawing.Size(110, 19)
        Me.optPeplum10.TabIndex = 52
        Me.optPeplum10.TabStop = False
        Me.optPeplum10.Tag = "10"
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl98.Appearance.Options.UseBackColor = True
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl98.Location = New System.Drawing.Point(18, 245)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl98.TabIndex = 24
        '
        'chkBeltBack
        '
        Me.chkBeltBack.Enabled = False
        Me.chkBeltBack.Location = New System.Drawing.Point(10, 282)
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
        Me.chkBeltFront.Location = New System.Drawing.Point(10, 254)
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
        Me.optPeplum9.Location = New System.Drawing.Point(10, 190)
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
        Me.optPeplum8.Location = New System.Drawing.Point(10, 165)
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
        Me.optPeplum7.Location = New System.Drawing.Point(10, 140)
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
        Me.optPeplum6.Location = New System.Drawing.Point(10, 115)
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
        Me.optPeplum5.Location = New System.Drawing.Point(10, 90)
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
        'optPeplum3
        '
        Me.optPeplum3.Enabled = False
        Me.optPeplum3.Location = New System.Drawing.Point(10, 64)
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
        Me.optPeplum2.Location = New System.Drawing.Point(10, 39)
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
        Me.optPeplum1.Location = New System.Drawing.Point(10, 14)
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
        'GroupControl41
        '
        Me.GroupControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl41.Appearance.Options.UseBackColor = True
        Me.GroupControl41.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl41.AppearanceCaption.Options.UseFont = True
        Me.GroupControl41.Controls.Add(Me.XtraScrollableControl40)
        Me.GroupControl41.Location = New System.Drawing.Point(15, 16)
        Me.GroupControl41.Name = "GroupControl41"
        Me.GroupControl41.Size = New System.Drawing.Size(140, 267)
        Me.GroupControl41.TabIndex = 38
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
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape8)
        Me.XtraScrollableControl40.Controls.Add(Me.optHemShape1)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(136, 243)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'optHemShape9
        '
        Me.optHemShape9.Location = New System.Drawing.Point(8, 213)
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
        Me.optHemShape6.Location = New System.Drawing.Point(8, 188)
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
        Me.optHemShape7.Location = New System.Drawing.Point(8, 135)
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
        Me.optHemShape5.Location = New System.Drawing.Point(8, 110)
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
        Me.optHemShape4.Location = New System.Drawing.Point(8, 85)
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
        Me.optHemShape3.Location = New System.Drawing.Point(8, 60)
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
        Me.optHemShape2.Location = New System.Drawing.Point(8, 35)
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
        'optHemShape8
        '
        Me.optHemShape8.Location = New System.Drawing.Point(8, 162)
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
        Me.optHemShape1.Size = New System.Drawing.Size(115, 19)
        Me.optHemShape1.TabIndex = 0
        Me.optHemShape1.Tag = "1"
        '
        'GroupControl40
        '
        Me.GroupControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl40.Appearance.Options.UseBackColor = True
        Me.GroupControl40.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl40.AppearanceCaption.Options.UseFont = True
        Me.GroupControl40.Controls.Add(Me.XtraScrollableControl39)
        Me.GroupControl40.Location = New System.Drawing.Point(14, 562)
        Me.GroupControl40.Name = "GroupControl40"
        Me.GroupControl40.Size = New System.Drawing.Size(142, 112)
        Me.GroupControl40.TabIndex = 37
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
        'GroupControl39
        '
        Me.GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl39.Appearance.Options.UseBackColor = True
        Me.GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl39.AppearanceCaption.Options.UseFont = True
        Me.GroupControl39.Controls.Add(Me.XtraScrollableControl38)
        Me.GroupControl39.Location = New System.Drawing.Point(14, 293)
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Size = New System.Drawing.Size(141, 263)
        Me.GroupControl39.TabIndex = 35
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
        Me.XtraScrollableControl38.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem1)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(137, 239)
        Me.XtraScrollableControl38.TabIndex = 0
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
        Me.optHem9.Location = New System.Drawing.Point(8, 208)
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
        Me.optHem8.Location = New System.Drawing.Point(8, 183)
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
        Me.optHem7.Location = New System.Drawing.Point(8, 158)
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
        Me.optHem6.Location = New System.Drawing.Point(8, 133)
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
        Me.optHem5.Location = New System.Drawing.Point(8, 108)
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
        Me.optHem4.Location = New System.Drawing.Point(8, 83)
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
        'GroupControl38
        '
        Me.GroupControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl38.Appearance.Options.UseBackColor = True
        Me.GroupControl38.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl38.AppearanceCaption.Options.UseFont = True
        Me.GroupControl38.Controls.Add(Me.XtraScrollableControl37)
        Me.GroupControl38.Controls.Add(Me.cmbBHemDepth)
        Me.GroupControl38.Controls.Add(Me.LabelControl74)
        Me.GroupControl38.Location = New System.Drawing.Point(339, 16)
        Me.GroupControl38.Name = "GroupControl38"
        Me.GroupControl38.Size = New System.Drawing.Size(212, 339)
        Me.GroupControl38.TabIndex = 12
        Me.GroupControl38.Text = "Settings"
        '
        'XtraScrollableControl37
        '
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.cmbBeltWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.chkCasing)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbPleatWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl90)
        Me.XtraScrollableControl37.Controls.Add(Me.lblBackVent)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl99)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl85)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbFHemDepth)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetWidth)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbGodetHeight)
        Me.XtraScrollableControl37.Controls.Add(Me.cmbRuffleGathers)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl73)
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
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(208, 315)
        Me.XtraScrollableControl37.TabIndex = 0
        '
        'cmbBeltWidth
        '
        Me.cmbBeltWidth.Enabled = False
        Me.cmbBeltWidth.Location = New System.Drawing.Point(129, 221)
        Me.cmbBeltWidth.Name = "cmbBeltWidth"
        Me.cmbBeltWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBeltWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbBeltWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeltWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBeltWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbBeltWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBeltWidth.TabIndex = 140
        '
        'chkCasing
        '
        Me.chkCasing.Location = New System.Drawing.Point(33, 284)
        Me.chkCasing.Name = "chkCasing"
        Me.chkCasing.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCasing.Properties.Appearance.Options.UseFont = True
        Me.chkCasing.Properties.Caption = "Waistline Casing"
        Me.chkCasing.Size = New System.Drawing.Size(128, 19)
        Me.chkCasing.TabIndex = 44
        '
        'cmbPleatWidth
        '
        Me.cmbPleatWidth.Enabled = False
        Me.cmbPleatWidth.Location = New System.Drawing.Point(129, 248)
        Me.cmbPleatWidth.Name = "cmbPleatWidth"
        Me.cmbPleatWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPleatWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbPleatWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPleatWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbPleatWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbPleatWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbPleatWidth.TabIndex = 113
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl90.Appearance.Options.UseFont = True
        Me.LabelControl90.Location = New System.Drawing.Point(9, 249)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl90.TabIndex = 112
        Me.LabelControl90.Text = "Pleat Width:"
        '
        'lblBackVent
        '
        Me.lblBackVent.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackVent.Appearance.Options.UseFont = True
        Me.lblBackVent.Location = New System.Drawing.Point(8, 224)
        Me.lblBackVent.Name = "lblBackVent"
        Me.lblBackVent.Size = New System.Drawing.Size(63, 13)
        Me.lblBackVent.TabIndex = 42
        Me.lblBackVent.Text = "Belt Width:"
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl99.Appearance.Options.UseBackColor = True
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl99.Location = New System.Drawing.Point(9, 205)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl99.TabIndex = 39
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl85.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl85.Appearance.Options.UseBackColor = True
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl85.Location = New System.Drawing.Point(8, 121)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(175, 2)
        Me.LabelControl85.TabIndex = 39
        '
        'cmbFHemDepth
        '
        Me.cmbFHemDepth.Enabled = False
        Me.cmbFHemDepth.Location = New System.Drawing.Point(129, 77)
        Me.cmbFHemDepth.Name = "cmbFHemDepth"
        Me.cmbFHemDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFHemDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFHemDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFHemDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFHemDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFHemDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFHemDepth.TabIndex = 32
        '
        'cmbGodetWidth
        '
        Me.cmbGodetWidth.Enabled = False
        Me.cmbGodetWidth.Location = New System.Drawing.Point(129, 165)
        Me.cmbGodetWidth.Name = "cmbGodetWidth"
        Me.cmbGodetWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGodetWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGodetWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbGodetWidth.TabIndex = 33
        '
        'cmbGodetHeight
        '
        Me.cmbGodetHeight.Enabled = False
        Me.cmbGodetHeight.Location = New System.Drawing.Point(129, 139)
        Me.cmbGodetHeight.Name = "cmbGodetHeight"
        Me.cmbGodetHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGodetHeight.Properties.Appearance.Options.UseFont = True
        Me.cmbGodetHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGodetHeight.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbGodetHeight.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    End Sub

End Class
