Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(135, 416)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(11, 359)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "Strapless"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(100, 19)
        Me.optStyle19.TabIndex = 23
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(11, 85)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Yoked"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(90, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(11, 384)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Off Shoulder"
        Me.optStyle20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(100, 19)
        Me.optStyle20.TabIndex = 26
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(11, 334)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Tie Top"
        Me.optStyle17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(100, 19)
        Me.optStyle17.TabIndex = 16
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle14
        '
        Me.optStyle14.Location = New System.Drawing.Point(11, 309)
        Me.optStyle14.Name = "optStyle14"
        Me.optStyle14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle14.Properties.Appearance.Options.UseFont = True
        Me.optStyle14.Properties.Caption = "Straight Arm"
        Me.optStyle14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle14.Properties.RadioGroupIndex = 1
        Me.optStyle14.Size = New System.Drawing.Size(100, 19)
        Me.optStyle14.TabIndex = 15
        Me.optStyle14.TabStop = False
        Me.optStyle14.Tag = "14"
        '
        'optStyle13
        '
        Me.optStyle13.Location = New System.Drawing.Point(11, 160)
        Me.optStyle13.Name = "optStyle13"
        Me.optStyle13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle13.Properties.Appearance.Options.UseFont = True
        Me.optStyle13.Properties.Caption = "Jumper"
        Me.optStyle13.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle13.Properties.RadioGroupIndex = 1
        Me.optStyle13.Size = New System.Drawing.Size(100, 19)
        Me.optStyle13.TabIndex = 14
        Me.optStyle13.TabStop = False
        Me.optStyle13.Tag = "13"
        '
        'optStyle11
        '
        Me.optStyle11.Location = New System.Drawing.Point(11, 285)
        Me.optStyle11.Name = "optStyle11"
        Me.optStyle11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle11.Properties.Appearance.Options.UseFont = True
        Me.optStyle11.Properties.Caption = "Coveralls"
        Me.optStyle11.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle11.Properties.RadioGroupIndex = 1
        Me.optStyle11.Size = New System.Drawing.Size(100, 19)
        Me.optStyle11.TabIndex = 10
        Me.optStyle11.TabStop = False
        Me.optStyle11.Tag = "11"
        '
        'optStyle10
        '
        Me.optStyle10.Location = New System.Drawing.Point(11, 260)
        Me.optStyle10.Name = "optStyle10"
        Me.optStyle10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle10.Properties.Appearance.Options.UseFont = True
        Me.optStyle10.Properties.Caption = "Overalls"
        Me.optStyle10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle10.Properties.RadioGroupIndex = 1
        Me.optStyle10.Size = New System.Drawing.Size(100, 19)
        Me.optStyle10.TabIndex = 9
        Me.optStyle10.TabStop = False
        Me.optStyle10.Tag = "10"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(11, 135)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Sundress"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(100, 19)
        Me.optStyle6.TabIndex = 8
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(11, 110)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Halter"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(100, 19)
        Me.optStyle5.TabIndex = 7
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(11, 235)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Kimono"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(100, 19)
        Me.optStyle9.TabIndex = 5
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(11, 185)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Dolman"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(100, 19)
        Me.optStyle8.TabIndex = 4
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(11, 210)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Raglan"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(100, 19)
        Me.optStyle7.TabIndex = 3
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(11, 60)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Sleeveless"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(100, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(11, 35)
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
        Me.optStyle1.Location = New System.Drawing.Point(11, 10)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Classic"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(100, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl58)
        Me.GroupControl9.Location = New System.Drawing.Point(562, 435)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(138, 82)
        Me.GroupControl9.TabIndex = 32
        Me.GroupControl9.Text = "Kimono/Dolman"
        '
        'XtraScrollableControl58
        '
        Me.XtraScrollableControl58.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl58.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl58.Controls.Add(Me.optKimonoStyle2)
        Me.XtraScrollableControl58.Controls.Add(Me.optKimonoStyle1)
        Me.XtraScrollableControl58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl58.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl58.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl58.Name = "XtraScrollableControl58"
        Me.XtraScrollableControl58.Size = New System.Drawing.Size(134, 58)
        Me.XtraScrollableControl58.TabIndex = 0
        '
        'optKimonoStyle2
        '
        Me.optKimonoStyle2.Enabled = False
        Me.optKimonoStyle2.Location = New System.Drawing.Point(6, 31)
        Me.optKimonoStyle2.Name = "optKimonoStyle2"
        Me.optKimonoStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle2.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle2.Properties.Caption = "Squared"
        Me.optKimonoStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optKimonoStyle2.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle2.Size = New System.Drawing.Size(76, 19)
        Me.optKimonoStyle2.TabIndex = 1
        Me.optKimonoStyle2.TabStop = False
        Me.optKimonoStyle2.Tag = "2"
        '
        'optKimonoStyle1
        '
        Me.optKimonoStyle1.EditValue = True
        Me.optKimonoStyle1.Enabled = False
        Me.optKimonoStyle1.Location = New System.Drawing.Point(6, 7)
        Me.optKimonoStyle1.Name = "optKimonoStyle1"
        Me.optKimonoStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKimonoStyle1.Properties.Appearance.Options.UseFont = True
        Me.optKimonoStyle1.Properties.Caption = "Rounded"
        Me.optKimonoStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optKimonoStyle1.Properties.RadioGroupIndex = 1
        Me.optKimonoStyle1.Size = New System.Drawing.Size(76, 19)
        Me.optKimonoStyle1.TabIndex = 0
        Me.optKimonoStyle1.Tag = "1"
        '
        'optFNeck8
        '
        Me.optFNeck8.Location = New System.Drawing.Point(343, 591)
        Me.optFNeck8.Name = "optFNeck8"
        Me.optFNeck8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck8.Properties.Appearance.Options.UseFont = True
        Me.optFNeck8.Properties.Caption = "Draped"
        Me.optFNeck8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFNeck8.Properties.RadioGroupIndex = 1
        Me.optFNeck8.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck8.TabIndex = 10
        Me.optFNeck8.TabStop = False
        Me.optFNeck8.Tag = "8"
        Me.optFNeck8.Visible = False
        '
        'tabDarts
        '
        Me.tabDarts.Controls.Add(Me.optFDarts14)
        Me.tabDarts.Controls.Add(Me.optFDarts10)
        Me.tabDarts.Controls.Add(Me.optFDarts15)
        Me.tabDarts.Controls.Add(Me.cmbFDartPosition)
        Me.tabDarts.Controls.Add(Me.LabelControl106)
        Me.tabDarts.Controls.Add(Me.cmbBDartPosition)
        Me.tabDarts.Controls.Add(Me.LabelControl105)
        Me.tabDarts.Controls.Add(Me.optFDarts17)
        Me.tabDarts.Controls.Add(Me.optFDarts16)
        Me.tabDarts.Controls.Add(Me.grpBDartStyle)
        Me.tabDarts.Controls.Add(Me.grpFDartStyle)
        Me.tabDarts.Controls.Add(Me.cmbSideDartPos)
        Me.tabDarts.Controls.Add(Me.LabelControl112)
        Me.tabDarts.Controls.Add(Me.grpUBDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl16)
        Me.tabDarts.Controls.Add(Me.grpUFDarts)
        Me.tabDarts.Controls.Add(Me.GroupControl37)
        Me.tabDarts.Controls.Add(Me.GroupControl35)
        Me.tabDarts.Controls.Add(Me.GroupControl36)
        Me.tabDarts.Controls.Add(Me.GroupControl17)
        Me.tabDarts.Controls.Add(Me.GroupControl19)
        Me.tabDarts.ImageOptions.Image = CType(resources.GetObject("tabDarts.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDarts.Name = "tabDarts"
        Me.tabDarts.Size = New System.Drawing.Size(826, 727)
        Me.tabDarts.Text = "Darts"
        '
        'optFDarts14
        '
        Me.optFDarts14.Location = New System.Drawing.Point(479, 594)
        Me.optFDarts14.Name = "optFDarts14"
        Me.optFDarts14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts14.Properties.Appearance.Options.UseFont = True
        Me.optFDarts14.Properties.Caption = "Asymmetric"
        Me.optFDarts14.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts14.Properties.RadioGroupIndex = 1
        Me.optFDarts14.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts14.TabIndex = 74
        Me.optFDarts14.TabStop = False
        Me.optFDarts14.Tag = "14"
        Me.optFDarts14.Visible = False
        '
        'optFDarts10
        '
        Me.optFDarts10.Location = New System.Drawing.Point(355, 410)
        Me.optFDarts10.Name = "optFDarts10"
        Me.optFDarts10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts10.Properties.Appearance.Options.UseFont = True
        Me.optFDarts10.Properties.Caption = "Panel Styleline"
        Me.optFDarts10.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts10.Properties.RadioGroupIndex = 1
        Me.optFDarts10.Size = New System.Drawing.Size(135, 19)
        Me.optFDarts10.TabIndex = 15
        Me.optFDarts10.TabStop = False
        Me.optFDarts10.Tag = "10"
        Me.optFDarts10.Visible = False
        '
        'optFDarts15
        '
        Me.optFDarts15.Location = New System.Drawing.Point(479, 569)
        Me.optFDarts15.Name = "optFDarts15"
        Me.optFDarts15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts15.Properties.Appearance.Options.UseFont = True
        Me.optFDarts15.Properties.Caption = "Intersecting"
        Me.optFDarts15.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts15.Properties.RadioGroupIndex = 1
        Me.optFDarts15.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts15.TabIndex = 75
        Me.optFDarts15.TabStop = False
        Me.optFDarts15.Tag = "15"
        Me.optFDarts15.Visible = False
        '
        'cmbFDartPosition
        '
        Me.cmbFDartPosition.Enabled = False
        Me.cmbFDartPosition.Location = New System.Drawing.Point(504, 649)
        Me.cmbFDartPosition.Name = "cmbFDartPosition"
        Me.cmbFDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFDartPosition.Properties.Appearance.Options.UseFont = True
        Me.cmbFDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFDartPosition.Size = New System.Drawing.Size(63, 20)
        Me.cmbFDartPosition.TabIndex = 73
        Me.cmbFDartPosition.Visible = False
        '
        'LabelControl106
        '
        Me.LabelControl106.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl106.Appearance.Options.UseFont = True
        Me.LabelControl106.Location = New System.Drawing.Point(412, 653)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl106.TabIndex = 72
        Me.LabelControl106.Text = "1st Front Dart"
        Me.LabelControl106.Visible = False
        '
        'cmbBDartPosition
        '
        Me.cmbBDartPosition.Enabled = False
        Me.cmbBDartPosition.Location = New System.Drawing.Point(504, 675)
        Me.cmbBDartPosition.Name = "cmbBDartPosition"
        Me.cmbBDartPosition.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBDartPosition.Properties.Appearance.Options.UseFont = True
        Me.cmbBDartPosition.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBDartPosition.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBDartPosition.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBDartPosition.Size = New System.Drawing.Size(63, 20)
        Me.cmbBDartPosition.TabIndex = 71
        Me.cmbBDartPosition.Visible = False
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.Location = New System.Drawing.Point(416, 678)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl105.TabIndex = 70
        Me.LabelControl105.Text = "1st Back Dart"
        Me.LabelControl105.Visible = False
        '
        'optFDarts17
        '
        Me.optFDarts17.Location = New System.Drawing.Point(303, 675)
        Me.optFDarts17.Name = "optFDarts17"
        Me.optFDarts17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts17.Properties.Appearance.Options.UseFont = True
        Me.optFDarts17.Properties.Caption = "X Dart"
        Me.optFDarts17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts17.Properties.RadioGroupIndex = 1
        Me.optFDarts17.Size = New System.Drawing.Size(105, 19)
        Me.optFDarts17.TabIndex = 65
        Me.optFDarts17.TabStop = False
        Me.optFDarts17.Tag = "17"
        Me.optFDarts17.Visible = False
        '
        'optFDarts16
        '
        Me.optFDarts16.Location = New System.Drawing.Point(479, 619)
        Me.optFDarts16.Name = "optFDarts16"
        Me.optFDarts16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDarts16.Properties.Appearance.Options.UseFont = True
        Me.optFDarts16.Properties.Caption = "Side/Waist"
        Me.optFDarts16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDarts16.Properties.RadioGroupIndex = 1
        Me.optFDarts16.Size = New System.Drawing.Size(88, 19)
        Me.optFDarts16.TabIndex = 16
        Me.optFDarts16.TabStop = False
        Me.optFDarts16.Tag = "16"
        Me.optFDarts16.Visible = False
        '
        'grpBDartStyle
        '
        Me.grpBDartStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBDartStyle.Appearance.Options.UseBackColor = True
        Me.grpBDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBDartStyle.AppearanceCaption.Options.UseFont = True
        Me.grpBDartStyle.Controls.Add(Me.XtraScrollableControl8)
        Me.grpBDartStyle.Location = New System.Drawing.Point(181, 421)
        Me.grpBDartStyle.Name = "grpBDartStyle"
        Me.grpBDartStyle.Size = New System.Drawing.Size(156, 117)
        Me.grpBDartStyle.TabIndex = 69
        Me.grpBDartStyle.Text = "Back Dart Style"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optBDartStyle2)
        Me.XtraScrollableControl8.Controls.Add(Me.optBDartStyle1)
        Me.XtraScrollableControl8.Controls.Add(Me.optBDartStyle0)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(152, 93)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optBDartStyle2
        '
        Me.optBDartStyle2.Location = New System.Drawing.Point(9, 62)
        Me.optBDartStyle2.Name = "optBDartStyle2"
        Me.optBDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle2.Properties.Caption = "Gathers"
        Me.optBDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle2.Properties.RadioGroupIndex = 1
        Me.optBDartStyle2.Size = New System.Drawing.Size(101, 19)
        Me.optBDartStyle2.TabIndex = 5
        Me.optBDartStyle2.TabStop = False
        Me.optBDartStyle2.Tag = "2"
        '
        'optBDartStyle1
        '
        Me.optBDartStyle1.Location = New System.Drawing.Point(8, 37)
        Me.optBDartStyle1.Name = "optBDartStyle1"
        Me.optBDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle1.Properties.Caption = "Curved"
        Me.optBDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle1.Properties.RadioGroupIndex = 1
        Me.optBDartStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optBDartStyle1.TabIndex = 4
        Me.optBDartStyle1.TabStop = False
        Me.optBDartStyle1.Tag = "1"
        '
        'optBDartStyle0
        '
        Me.optBDartStyle0.EditValue = True
        Me.optBDartStyle0.Location = New System.Drawing.Point(9, 12)
        Me.optBDartStyle0.Name = "optBDartStyle0"
        Me.optBDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDartStyle0.Properties.Appearance.Options.UseFont = True
        Me.optBDartStyle0.Properties.Caption = "Straight"
        Me.optBDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDartStyle0.Properties.RadioGroupIndex = 1
        Me.optBDartStyle0.Size = New System.Drawing.Size(105, 19)
        Me.optBDartStyle0.TabIndex = 3
        Me.optBDartStyle0.Tag = "0"
        '
        'grpFDartStyle
        '
        Me.grpFDartStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFDartStyle.Appearance.Options.UseBackColor = True
        Me.grpFDartStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFDartStyle.AppearanceCaption.Options.UseFont = True
        Me.grpFDartStyle.Controls.Add(Me.XtraScrollableControl9)
        Me.grpFDartStyle.Location = New System.Drawing.Point(15, 421)
        Me.grpFDartStyle.Name = "grpFDartStyle"
        Me.grpFDartStyle.Size = New System.Drawing.Size(154, 117)
        Me.grpFDartStyle.TabIndex = 67
        Me.grpFDartStyle.Text = "Front Dart Style"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.optFDartStyle2)
        Me.XtraScrollableControl9.Controls.Add(Me.optFDartStyle1)
        Me.XtraScrollableControl9.Controls.Add(Me.optFDartStyle0)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(150, 93)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'optFDartStyle2
        '
        Me.optFDartStyle2.Location = New System.Drawing.Point(8, 61)
        Me.optFDartStyle2.Name = "optFDartStyle2"
        Me.optFDartStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle2.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle2.Properties.Caption = "Gathers"
        Me.optFDartStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle2.Properties.RadioGroupIndex = 1
        Me.optFDartStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optFDartStyle2.TabIndex = 5
        Me.optFDartStyle2.TabStop = False
        Me.optFDartStyle2.Tag = "2"
        '
        'optFDartStyle1
        '
        Me.optFDartStyle1.Location = New System.Drawing.Point(9, 36)
        Me.optFDartStyle1.Name = "optFDartStyle1"
        Me.optFDartStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle1.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle1.Properties.Caption = "Curved"
        Me.optFDartStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle1.Properties.RadioGroupIndex = 1
        Me.optFDartStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optFDartStyle1.TabIndex = 4
        Me.optFDartStyle1.TabStop = False
        Me.optFDartStyle1.Tag = "1"
        '
        'optFDartStyle0
        '
        Me.optFDartStyle0.EditValue = True
        Me.optFDartStyle0.Location = New System.Drawing.Point(9, 11)
        Me.optFDartStyle0.Name = "optFDartStyle0"
        Me.optFDartStyle0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFDartStyle0.Properties.Appearance.Options.UseFont = True
        Me.optFDartStyle0.Properties.Caption = "Straight"
        Me.optFDartStyle0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFDartStyle0.Properties.RadioGroupIndex = 1
        Me.optFDartStyle0.Size = New System.Drawing.Size(105, 19)
        Me.optFDartStyle0.TabIndex = 3
        Me.optFDartStyle0.Tag = "0"
        '
        'cmbSideDartPos
        '
        Me.cmbSideDartPos.Location = New System.Drawing.Point(303, 649)
        Me.cmbSideDartPos.Name = "cmbSideDartPos"
        Me.cmbSideDartPos.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSideDartPos.Properties.Appearance.Options.UseFont = True
        Me.cmbSideDartPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSideDartPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSideDartPos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSideDartPos.Size = New System.Drawing.Size(63, 20)
        Me.cmbSideDartPos.TabIndex = 68
        Me.cmbSideDartPos.Visible = False
        '
        'LabelControl112
        '
        Me.LabelControl112.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl112.Appearance.Options.UseFont = True
        Me.LabelControl112.Location = New System.Drawing.Point(303, 621)
        Me.LabelControl112.Name = "LabelControl112"
        Me.LabelControl112.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl112.TabIndex = 66
        Me.LabelControl112.Text = "Side Dart:"
        Me.LabelControl112.Visible = False
        '
        'grpUBDarts
        '
        Me.grpUBDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUBDarts.Appearance.Options.UseBackColor = True
        Me.grpUBDarts.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUBDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUBDarts.Controls.Add(Me.XtraScrollableControl15)
        Me.grpUBDarts.Location = New System.Drawing.Point(183, 15)
        Me.grpUBDarts.Name = "grpUBDarts"
        Me.grpUBDarts.Size = New System.Drawing.Size(154, 295)
        Me.grpUBDarts.TabIndex = 60
        Me.grpUBDarts.Text = "Back Darts"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts8)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts4)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts9)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts3)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts7)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts6)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts5)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts2)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts1)
        Me.XtraScrollableControl15.Controls.Add(Me.optBDarts0)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(150, 271)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optBDarts8
        '
        Me.optBDarts8.Location = New System.Drawing.Point(9, 234)
        Me.optBDarts8.Name = "optBDarts8"
        Me.optBDarts8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts8.Properties.Appearance.Options.UseFont = True
        Me.optBDarts8.Properties.Caption = "Princess Panel"
        Me.optBDarts8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts8.Properties.RadioGroupIndex = 1
        Me.optBDarts8.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts8.TabIndex = 9
        Me.optBDarts8.TabStop = False
        Me.optBDarts8.Tag = "8"
        '
        'optBDarts4
        '
        Me.optBDarts4.Location = New System.Drawing.Point(9, 134)
        Me.optBDarts4.Name = "optBDarts4"
        Me.optBDarts4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts4.Properties.Appearance.Options.UseFont = True
        Me.optBDarts4.Properties.Caption = "Center Back"
        Me.optBDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts4.Properties.RadioGroupIndex = 1
        Me.optBDarts4.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts4.TabIndex = 8
        Me.optBDarts4.TabStop = False
        Me.optBDarts4.Tag = "4"
        '
        'optBDarts9
        '
        Me.optBDarts9.Location = New System.Drawing.Point(9, 109)
        Me.optBDarts9.Name = "optBDarts9"
        Me.optBDarts9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts9.Properties.Appearance.Options.UseFont = True
        Me.optBDarts9.Properties.Caption = "Armscye Unsewn"
        Me.optBDarts9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts9.Properties.RadioGroupIndex = 1
        Me.optBDarts9.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts9.TabIndex = 7
        Me.optBDarts9.TabStop = False
        Me.optBDarts9.Tag = "9"
        '
        'optBDarts3
        '
        Me.optBDarts3.Location = New System.Drawing.Point(9, 84)
        Me.optBDarts3.Name = "optBDarts3"
        Me.optBDarts3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts3.Properties.Appearance.Options.UseFont = True
        Me.optBDarts3.Properties.Caption = "Armscye"
        Me.optBDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts3.Properties.RadioGroupIndex = 1
        Me.optBDarts3.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts3.TabIndex = 6
        Me.optBDarts3.TabStop = False
        Me.optBDarts3.Tag = "3"
        '
        'optBDarts7
        '
        Me.optBDarts7.Location = New System.Drawing.Point(9, 209)
        Me.optBDarts7.Name = "optBDarts7"
        Me.optBDarts7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts7.Properties.Appearance.Options.UseFont = True
        Me.optBDarts7.Properties.Caption = "Neckline Princess"
        Me.optBDarts7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts7.Properties.RadioGroupIndex = 1
        Me.optBDarts7.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts7.TabIndex = 5
        Me.optBDarts7.TabStop = False
        Me.optBDarts7.Tag = "7"
        '
        'optBDarts6
        '
        Me.optBDarts6.Location = New System.Drawing.Point(9, 184)
        Me.optBDarts6.Name = "optBDarts6"
        Me.optBDarts6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts6.Properties.Appearance.Options.UseFont = True
        Me.optBDarts6.Properties.Caption = "Armscye Princess"
        Me.optBDarts6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts6.Properties.RadioGroupIndex = 1
        Me.optBDarts6.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts6.TabIndex = 4
        Me.optBDarts6.TabStop = False
        Me.optBDarts6.Tag = "6"
        '
        'optBDarts5
        '
        Me.optBDarts5.Location = New System.Drawing.Point(9, 159)
        Me.optBDarts5.Name = "optBDarts5"
        Me.optBDarts5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBDarts5.Properties.Appearance.Options.UseFont = True
        Me.optBDarts5.Properties.Caption = "Shoulder Princess"
        Me.optBDarts5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts5.Properties.RadioGroupIndex = 1
        Me.optBDarts5.Size = New System.Drawing.Size(135, 19)
        Me.optBDarts5.TabIndex = 3
        Me.optBDarts5.TabStop = False
        Me.optBDarts5.Tag = "5"
        '
        'optBDarts2
        '
        Me.optBDarts2.Location = New System.Drawing.Point(9, 59)
        Me.optBDarts2.Name = "optBDarts2"
        Me.optBDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
