Partial Class frmPants
	Inherits DevExpress.XtraEditors.XtraForm

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPants))
        Dim SlideFadeTransition3 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.XtraScrollableControl1.Controls.Add(Me.optClosure16)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(648, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(736, 876)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 0)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.XtraTabPage1
        Me.tabAll.Size = New System.Drawing.Size(670, 771)
        Me.tabAll.TabIndex = 21
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage7})
        CType(Me.tabAll.Transition, DevExpress.Utils.Animation.ControlTransition).AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.tabAll.Transition, DevExpress.Utils.Animation.Transition).TransitionType = SlideFadeTransition3
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl6)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl11)
        Me.XtraTabPage1.Controls.Add(Me.grpUFDarts)
        Me.XtraTabPage1.Controls.Add(Me.grpUClosure)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl16)
        Me.XtraTabPage1.Controls.Add(Me.grpStyle)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl12)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl39)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl40)
        Me.XtraTabPage1.Controls.Add(Me.grpBCrotch)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(664, 724)
        Me.XtraTabPage1.Text = "Style"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl1.Location = New System.Drawing.Point(316, 486)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(131, 124)
        Me.GroupControl1.TabIndex = 136
        Me.GroupControl1.Text = "Panty Styleline"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts2)
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts1)
        Me.XtraScrollableControl16.Controls.Add(Me.optLDarts0)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(127, 102)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'optLDarts2
        '
        Me.optLDarts2.Enabled = False
        Me.optLDarts2.Location = New System.Drawing.Point(10, 63)
        Me.optLDarts2.Name = "optLDarts2"
        Me.optLDarts2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts2.Properties.Appearance.Options.UseFont = True
        Me.optLDarts2.Properties.Caption = "Shirred"
        Me.optLDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts2.Properties.RadioGroupIndex = 1
        Me.optLDarts2.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts2.TabIndex = 2
        Me.optLDarts2.TabStop = False
        Me.optLDarts2.Tag = "2"
        '
        'optLDarts1
        '
        Me.optLDarts1.Enabled = False
        Me.optLDarts1.Location = New System.Drawing.Point(10, 38)
        Me.optLDarts1.Name = "optLDarts1"
        Me.optLDarts1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts1.Properties.Appearance.Options.UseFont = True
        Me.optLDarts1.Properties.Caption = "Princess"
        Me.optLDarts1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts1.Properties.RadioGroupIndex = 1
        Me.optLDarts1.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts1.TabIndex = 1
        Me.optLDarts1.TabStop = False
        Me.optLDarts1.Tag = "1"
        '
        'optLDarts0
        '
        Me.optLDarts0.EditValue = True
        Me.optLDarts0.Enabled = False
        Me.optLDarts0.Location = New System.Drawing.Point(10, 13)
        Me.optLDarts0.Name = "optLDarts0"
        Me.optLDarts0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLDarts0.Properties.Appearance.Options.UseFont = True
        Me.optLDarts0.Properties.Caption = "None"
        Me.optLDarts0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optLDarts0.Properties.RadioGroupIndex = 1
        Me.optLDarts0.Size = New System.Drawing.Size(115, 19)
        Me.optLDarts0.TabIndex = 0
        Me.optLDarts0.Tag = "0"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl6.Location = New System.Drawing.Point(173, 486)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(132, 170)
        Me.GroupControl6.TabIndex = 135
        Me.GroupControl6.Text = "Panty Leg Style"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl3.Controls.Add(Me.chkCrotchPanel)
        Me.XtraScrollableControl3.Controls.Add(Me.optPantyLeg2)
        Me.XtraScrollableControl3.Controls.Add(Me.optPantyLeg4)
        Me.XtraScrollableControl3.Controls.Add(Me.optPantyLeg3)
        Me.XtraScrollableControl3.Controls.Add(Me.optPantyLeg1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(128, 148)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(12, 112)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl3.TabIndex = 137
        '
        'chkCrotchPanel
        '
        Me.chkCrotchPanel.EditValue = True
        Me.chkCrotchPanel.Enabled = False
        Me.chkCrotchPanel.Location = New System.Drawing.Point(10, 120)
        Me.chkCrotchPanel.Name = "chkCrotchPanel"
        Me.chkCrotchPanel.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrotchPanel.Properties.Appearance.Options.UseFont = True
        Me.chkCrotchPanel.Properties.Caption = "Crotch Panel"
        Me.chkCrotchPanel.Size = New System.Drawing.Size(100, 19)
        Me.chkCrotchPanel.TabIndex = 0
        '
        'optPantyLeg2
        '
        Me.optPantyLeg2.Enabled = False
        Me.optPantyLeg2.Location = New System.Drawing.Point(10, 34)
        Me.optPantyLeg2.Name = "optPantyLeg2"
        Me.optPantyLeg2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantyLeg2.Properties.Appearance.Options.UseFont = True
        Me.optPantyLeg2.Properties.Caption = "High Hip Cut"
        Me.optPantyLeg2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantyLeg2.Properties.RadioGroupIndex = 1
        Me.optPantyLeg2.Size = New System.Drawing.Size(115, 19)
        Me.optPantyLeg2.TabIndex = 2
        Me.optPantyLeg2.TabStop = False
        Me.optPantyLeg2.Tag = "2"
        '
        'optPantyLeg4
        '
        Me.optPantyLeg4.Enabled = False
        Me.optPantyLeg4.Location = New System.Drawing.Point(10, 84)
        Me.optPantyLeg4.Name = "optPantyLeg4"
        Me.optPantyLeg4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantyLeg4.Properties.Appearance.Options.UseFont = True
        Me.optPantyLeg4.Properties.Caption = "Thigh Cut"
        Me.optPantyLeg4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantyLeg4.Properties.RadioGroupIndex = 1
        Me.optPantyLeg4.Size = New System.Drawing.Size(115, 19)
        Me.optPantyLeg4.TabIndex = 1
        Me.optPantyLeg4.TabStop = False
        Me.optPantyLeg4.Tag = "4"
        '
        'optPantyLeg3
        '
        Me.optPantyLeg3.Enabled = False
        Me.optPantyLeg3.Location = New System.Drawing.Point(10, 59)
        Me.optPantyLeg3.Name = "optPantyLeg3"
        Me.optPantyLeg3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantyLeg3.Properties.Appearance.Options.UseFont = True
        Me.optPantyLeg3.Properties.Caption = "High Cut"
        Me.optPantyLeg3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantyLeg3.Properties.RadioGroupIndex = 1
        Me.optPantyLeg3.Size = New System.Drawing.Size(115, 19)
        Me.optPantyLeg3.TabIndex = 1
        Me.optPantyLeg3.TabStop = False
        Me.optPantyLeg3.Tag = "3"
        '
        'optPantyLeg1
        '
        Me.optPantyLeg1.EditValue = True
        Me.optPantyLeg1.Enabled = False
        Me.optPantyLeg1.Location = New System.Drawing.Point(10, 9)
        Me.optPantyLeg1.Name = "optPantyLeg1"
        Me.optPantyLeg1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantyLeg1.Properties.Appearance.Options.UseFont = True
        Me.optPantyLeg1.Properties.Caption = "Hip Cut"
        Me.optPantyLeg1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPantyLeg1.Properties.RadioGroupIndex = 1
        Me.optPantyLeg1.Size = New System.Drawing.Size(115, 19)
        Me.optPantyLeg1.TabIndex = 1
        Me.optPantyLeg1.Tag = "1"
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.XtraScrollableControl9)
        Me.GroupControl11.Location = New System.Drawing.Point(458, 298)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(131, 230)
        Me.GroupControl11.TabIndex = 51
        Me.GroupControl11.Text = "Skort Shape"
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl9.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl9.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl9.Controls.Add(Me.chkSkort)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape6)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape5)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape4)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape3)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape2)
        Me.XtraScrollableControl9.Controls.Add(Me.optWrapShape1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(127, 208)
        Me.XtraScrollableControl9.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(14, 42)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl7.TabIndex = 20
        '
        'chkSkort
        '
        Me.chkSkort.Location = New System.Drawing.Point(8, 14)
        Me.chkSkort.Name = "chkSkort"
        Me.chkSkort.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSkort.Properties.Appearance.Options.UseFont = True
        Me.chkSkort.Properties.Caption = "Skort Panel"
        Me.chkSkort.Size = New System.Drawing.Size(114, 19)
        Me.chkSkort.TabIndex = 19
        '
        'optWrapShape6
        '
        Me.optWrapShape6.Enabled = False
        Me.optWrapShape6.Location = New System.Drawing.Point(10, 175)
        Me.optWrapShape6.Name = "optWrapShape6"
        Me.optWrapShape6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape6.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape6.Properties.Caption = "Petal"
        Me.optWrapShape6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape6.Properties.RadioGroupIndex = 1
        Me.optWrapShape6.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape6.TabIndex = 2
        Me.optWrapShape6.TabStop = False
        Me.optWrapShape6.Tag = "6"
        '
        'optWrapShape5
        '
        Me.optWrapShape5.Enabled = False
        Me.optWrapShape5.Location = New System.Drawing.Point(10, 150)
        Me.optWrapShape5.Name = "optWrapShape5"
        Me.optWrapShape5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape5.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape5.Properties.Caption = "Scalloped"
        Me.optWrapShape5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape5.Properties.RadioGroupIndex = 1
        Me.optWrapShape5.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape5.TabIndex = 2
        Me.optWrapShape5.TabStop = False
        Me.optWrapShape5.Tag = "5"
        '
        'optWrapShape4
        '
        Me.optWrapShape4.Enabled = False
        Me.optWrapShape4.Location = New System.Drawing.Point(10, 125)
        Me.optWrapShape4.Name = "optWrapShape4"
        Me.optWrapShape4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape4.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape4.Properties.Caption = "Curved"
        Me.optWrapShape4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape4.Properties.RadioGroupIndex = 1
        Me.optWrapShape4.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape4.TabIndex = 2
        Me.optWrapShape4.TabStop = False
        Me.optWrapShape4.Tag = "4"
        '
        'optWrapShape3
        '
        Me.optWrapShape3.Enabled = False
        Me.optWrapShape3.Location = New System.Drawing.Point(10, 100)
        Me.optWrapShape3.Name = "optWrapShape3"
        Me.optWrapShape3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape3.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape3.Properties.Caption = "Rounded"
        Me.optWrapShape3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape3.Properties.RadioGroupIndex = 1
        Me.optWrapShape3.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape3.TabIndex = 2
        Me.optWrapShape3.TabStop = False
        Me.optWrapShape3.Tag = "3"
        '
        'optWrapShape2
        '
        Me.optWrapShape2.Enabled = False
        Me.optWrapShape2.Location = New System.Drawing.Point(10, 75)
        Me.optWrapShape2.Name = "optWrapShape2"
        Me.optWrapShape2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape2.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape2.Properties.Caption = "Diagonal"
        Me.optWrapShape2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape2.Properties.RadioGroupIndex = 1
        Me.optWrapShape2.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape2.TabIndex = 1
        Me.optWrapShape2.TabStop = False
        Me.optWrapShape2.Tag = "2"
        '
        'optWrapShape1
        '
        Me.optWrapShape1.EditValue = True
        Me.optWrapShape1.Enabled = False
        Me.optWrapShape1.Location = New System.Drawing.Point(10, 50)
        Me.optWrapShape1.Name = "optWrapShape1"
        Me.optWrapShape1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWrapShape1.Properties.Appearance.Options.UseFont = True
        Me.optWrapShape1.Properties.Caption = "Straight"
        Me.optWrapShape1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWrapShape1.Properties.RadioGroupIndex = 1
        Me.optWrapShape1.Size = New System.Drawing.Size(105, 19)
        Me.optWrapShape1.TabIndex = 0
        Me.optWrapShape1.Tag = "1"
        '
        'grpUFDarts
        '
        Me.grpUFDarts.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUFDarts.Appearance.Options.UseBackColor = True
        Me.grpUFDarts.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUFDarts.AppearanceCaption.Options.UseFont = True
        Me.grpUFDarts.Controls.Add(Me.XtraScrollableControl8)
        Me.grpUFDarts.Location = New System.Drawing.Point(173, 140)
        Me.grpUFDarts.Name = "grpUFDarts"
        Me.grpUFDarts.Size = New System.Drawing.Size(132, 148)
        Me.grpUFDarts.TabIndex = 8
        Me.grpUFDarts.Text = "Waistline"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.optWaist4)
        Me.XtraScrollableControl8.Controls.Add(Me.optWaist3)
        Me.XtraScrollableControl8.Controls.Add(Me.optWaist2)
        Me.XtraScrollableControl8.Controls.Add(Me.optWaist1)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(128, 126)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'optWaist4
        '
        Me.optWaist4.Location = New System.Drawing.Point(10, 87)
        Me.optWaist4.Name = "optWaist4"
        Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist4.Properties.Appearance.Options.UseFont = True
        Me.optWaist4.Properties.Caption = "Ribbing"
        Me.optWaist4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaist4.Properties.RadioGroupIndex = 1
        Me.optWaist4.Size = New System.Drawing.Size(110, 19)
        Me.optWaist4.TabIndex = 8
        Me.optWaist4.TabStop = False
        Me.optWaist4.Tag = "4"
        '
        'optWaist3
        '
        Me.optWaist3.Location = New System.Drawing.Point(10, 62)
        Me.optWaist3.Name = "optWaist3"
        Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist3.Properties.Appearance.Options.UseFont = True
        Me.optWaist3.Properties.Caption = "Drawstring"
        Me.optWaist3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaist3.Properties.RadioGroupIndex = 1
        Me.optWaist3.Size = New System.Drawing.Size(110, 19)
        Me.optWaist3.TabIndex = 6
        Me.optWaist3.TabStop = False
        Me.optWaist3.Tag = "3"
        '
        'optWaist2
        '
        Me.optWaist2.Location = New System.Drawing.Point(10, 37)
        Me.optWaist2.Name = "optWaist2"
        Me.optWaist2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist2.Properties.Appearance.Options.UseFont = True
        Me.optWaist2.Properties.Caption = "Waistband"
        Me.optWaist2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaist2.Properties.RadioGroupIndex = 1
        Me.optWaist2.Size = New System.Drawing.Size(110, 19)
        Me.optWaist2.TabIndex = 2
        Me.optWaist2.TabStop = False
        Me.optWaist2.Tag = "2"
        '
        'optWaist1
        '
        Me.optWaist1.EditValue = True
        Me.optWaist1.Location = New System.Drawing.Point(10, 12)
        Me.optWaist1.Name = "optWaist1"
        Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist1.Properties.Appearance.Options.UseFont = True
        Me.optWaist1.Properties.Caption = "Casing"
        Me.optWaist1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaist1.Properties.RadioGroupIndex = 1
        Me.optWaist1.Size = New System.Drawing.Size(110, 19)
        Me.optWaist1.TabIndex = 1
        Me.optWaist1.Tag = "1"
        '
        'grpUClosure
        '
        Me.grpUClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUClosure.Appearance.Options.UseBackColor = True
        Me.grpUClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUClosure.AppearanceCaption.Options.UseFont = True
        Me.grpUClosure.Controls.Add(Me.XtraScrollableControl5)
        Me.grpUClosure.Location = New System.Drawing.Point(316, 140)
        Me.grpUClosure.Name = "grpUClosure"
        Me.grpUClosure.Size = New System.Drawing.Size(131, 148)
        Me.grpUClosure.TabIndex = 47
        Me.grpUClosure.Text = "Closure"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure0)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure4)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure3)
        Me.XtraScrollableControl5.Controls.Add(Me.optClosure2)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(127, 126)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optClosure0
        '
        Me.optClosure0.EditValue = True
        Me.optClosure0.Location = New System.Drawing.Point(10, 12)
        Me.optClosure0.Name = "optClosure0"
        Me.optClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure0.Properties.Appearance.Options.UseFont = True
        Me.optClosure0.Properties.Caption = "No Closure"
        Me.optClosure0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure0.Properties.RadioGroupIndex = 1
        Me.optClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optClosure0.TabIndex = 32
        Me.optClosure0.Tag = "0"
        '
        'optClosure4
        '
        Me.optClosure4.Location = New System.Drawing.Point(10, 88)
        Me.optClosure4.Name = "optClosure4"
        Me.optClosure4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure4.Properties.Appearance.Options.UseFont = True
        Me.optClosure4.Properties.Caption = "Side Zipper"
        Me.optClosure4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure4.Properties.RadioGroupIndex = 1
        Me.optClosure4.Size = New System.Drawing.Size(105, 19)
        Me.optClosure4.TabIndex = 8
        Me.optClosure4.TabStop = False
        Me.optClosure4.Tag = "4"
        '
        'optClosure3
        '
        Me.optClosure3.Location = New System.Drawing.Point(10, 37)
        Me.optClosure3.Name = "optClosure3"
        Me.optClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure3.Properties.Appearance.Options.UseFont = True
        Me.optClosure3.Properties.Caption = "Back Zipper"
        Me.optClosure3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure3.Properties.RadioGroupIndex = 1
        Me.optClosure3.Size = New System.Drawing.Size(105, 19)
        Me.optClosure3.TabIndex = 7
        Me.optClosure3.TabStop = False
        Me.optClosure3.Tag = "3"
        '
        'optClosure2
        '
        Me.optClosure2.Location = New System.Drawing.Point(10, 63)
        Me.optClosure2.Name = "optClosure2"
        Me.optClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClosure2.Properties.Appearance.Options.UseFont = True
        Me.optClosure2.Properties.Caption = "Front Zipper"
        Me.optClosure2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optClosure2.Properties.RadioGroupIndex = 1
        Me.optClosure2.Size = New System.Drawing.Size(105, 19)
        Me.optClosure2.TabIndex = 6
        Me.optClosure2.TabStop = False
        Me.optClosure2.Tag = "2"
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl14)
        Me.GroupControl16.Controls.Add(Me.CheckEdit1)
        Me.GroupControl16.Location = New System.Drawing.Point(173, 11)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(132, 118)
        Me.GroupControl16.TabIndex = 46
        Me.GroupControl16.Text = "Waist Fit"
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl14.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl14.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl14.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl14.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl14.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        Me.XtraScrollableControl14.Size = New System.Drawing.Size(128, 96)
        Me.XtraScrollableControl14.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Location = New System.Drawing.Point(10, 60)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(110, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Location = New System.Drawing.Point(10, 35)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(110, 19)
        Me.optWaistFit2.TabIndex = 2
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Location = New System.Drawing.Point(10, 10)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(110, 19)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.Tag = "1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(21, 262)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Curved"
        Me.CheckEdit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckEdit1.Properties.RadioGroupIndex = 1
        Me.CheckEdit1.Size = New System.Drawing.Size(93, 19)
        Me.CheckEdit1.TabIndex = 9
        Me.CheckEdit1.TabStop = False
        Me.CheckEdit1.Tag = "10"
        Me.CheckEdit1.Visible = False
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(155, 630)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle22)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle21)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle16)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle15)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle10)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle14)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle13)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle11)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle12)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(151, 608)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optStyle19
        '
        Me.optStyle19.Location = New System.Drawing.Point(10, 471)
        Me.optStyle19.Name = "optStyle19"
        Me.optStyle19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle19.Properties.Appearance.Options.UseFont = True
        Me.optStyle19.Properties.Caption = "String Bikini"
        Me.optStyle19.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle19.Properties.RadioGroupIndex = 1
        Me.optStyle19.Size = New System.Drawing.Size(105, 19)
        Me.optStyle19.TabIndex = 25
        Me.optStyle19.TabStop = False
        Me.optStyle19.Tag = "19"
        '
        'optStyle18
        '
        Me.optStyle18.Location = New System.Drawing.Point(10, 444)
        Me.optStyle18.Name = "optStyle18"
        Me.optStyle18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle18.Properties.Appearance.Options.UseFont = True
        Me.optStyle18.Properties.Caption = "Thong"
        Me.optStyle18.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle18.Properties.RadioGroupIndex = 1
        Me.optStyle18.Size = New System.Drawing.Size(105, 19)
        Me.optStyle18.TabIndex = 24
        Me.optStyle18.TabStop = False
        Me.optStyle18.Tag = "18"
        '
        'optStyle17
        '
        Me.optStyle17.Location = New System.Drawing.Point(10, 417)
        Me.optStyle17.Name = "optStyle17"
        Me.optStyle17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle17.Properties.Appearance.Options.UseFont = True
        Me.optStyle17.Properties.Caption = "Bikinis"
        Me.optStyle17.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle17.Properties.RadioGroupIndex = 1
        Me.optStyle17.Size = New System.Drawing.Size(105, 19)
        Me.optStyle17.TabIndex = 23
        Me.optStyle17.TabStop = False
        Me.optStyle17.Tag = "17"
        '
        'optStyle22
        '
        Me.optStyle22.Location = New System.Drawing.Point(10, 554)
        Me.optStyle22.Name = "optStyle22"
        Me.optStyle22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle22.Properties.Appearance.Options.UseFont = True
        Me.optStyle22.Properties.Caption = "Tap Pants"
        Me.optStyle22.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle22.Properties.RadioGroupIndex = 1
        Me.optStyle22.Size = New System.Drawing.Size(105, 19)
        Me.optStyle22.TabIndex = 22
        Me.optStyle22.TabStop = False
        Me.optStyle22.Tag = "22"
        '
        'optStyle21
        '
        Me.optStyle21.Location = New System.Drawing.Point(10, 526)
        Me.optStyle21.Name = "optStyle21"
        Me.optStyle21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle21.Properties.Appearance.Options.UseFont = True
        Me.optStyle21.Properties.Caption = "Bloomers"
        Me.optStyle21.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle21.Properties.RadioGroupIndex = 1
        Me.optStyle21.Size = New System.Drawing.Size(105, 19)
        Me.optStyle21.TabIndex = 21
        Me.optStyle21.TabStop = False
        Me.optStyle21.Tag = "21"
        '
        'optStyle20
        '
        Me.optStyle20.Location = New System.Drawing.Point(10, 499)
        Me.optStyle20.Name = "optStyle20"
        Me.optStyle20.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle20.Properties.Appearance.Options.UseFont = True
        Me.optStyle20.Properties.Caption = "Waist Brief"
        Me.optStyle20.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle20.Properties.RadioGroupIndex = 1
        Me.optStyle20.Size = New System.Drawing.Size(105, 19)
        Me.optStyle20.TabIndex = 20
        Me.optStyle20.TabStop = False
        Me.optStyle20.Tag = "20"
        '
        'optStyle16
        '
        Me.optStyle16.Location = New System.Drawing.Point(10, 390)
        Me.optStyle16.Name = "optStyle16"
        Me.optStyle16.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle16.Properties.Appearance.Options.UseFont = True
        Me.optStyle16.Properties.Caption = "Hip Huggers"
        Me.optStyle16.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle16.Properties.RadioGroupIndex = 1
        Me.optStyle16.Size = New System.Drawing.Size(105, 19)
    End Sub

End Class
