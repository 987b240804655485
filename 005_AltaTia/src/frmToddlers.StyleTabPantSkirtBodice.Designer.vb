Partial Class frmToddlers
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmToddlers))
        CType(Me.cmbWaistband.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPatterns.SuspendLayout()
        Me.tabPatt.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        CType(Me.GroupControl51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl51.SuspendLayout()
        Me.tabDefaults.SuspendLayout()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(785, 672)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(70, 40)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 128
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(709, 671)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(69, 40)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 127
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'picSwatch
        '
        Me.picSwatch.BackColor = System.Drawing.Color.White
        Me.picSwatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSwatch.Location = New System.Drawing.Point(612, 671)
        Me.picSwatch.Name = "picSwatch"
        Me.picSwatch.Size = New System.Drawing.Size(91, 41)
        Me.picSwatch.TabIndex = 126
        Me.picSwatch.TabStop = False
        Me.picSwatch.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(976, 670)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(80, 44)
        Me.picStylePicBack.TabIndex = 125
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(881, 670)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(80, 44)
        Me.picStylePicFront.TabIndex = 124
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 2)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(735, 710)
        Me.tabAll.TabIndex = 130
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabDetails, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition1
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.GroupControl7)
        Me.tabStyle.Controls.Add(Me.optWaist4)
        Me.tabStyle.Controls.Add(Me.grpHemSweep)
        Me.tabStyle.Controls.Add(Me.GroupControl5)
        Me.tabStyle.Controls.Add(Me.optSkirt5)
        Me.tabStyle.Controls.Add(Me.GroupControl8)
        Me.tabStyle.Controls.Add(Me.GroupControl4)
        Me.tabStyle.Controls.Add(Me.GroupControl3)
        Me.tabStyle.Controls.Add(Me.grpUYoke)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(733, 664)
        Me.tabStyle.Text = "Style"
        '
        'GroupControl7
        '
        Me.GroupControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl7.Appearance.Options.UseBackColor = True
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.XtraScrollableControl59)
        Me.GroupControl7.Location = New System.Drawing.Point(560, 303)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(125, 192)
        Me.GroupControl7.TabIndex = 138
        Me.GroupControl7.Text = "Pant Length"
        '
        'XtraScrollableControl59
        '
        Me.XtraScrollableControl59.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl59.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength5)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength4)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength3)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength2)
        Me.XtraScrollableControl59.Controls.Add(Me.optPantLength1)
        Me.XtraScrollableControl59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl59.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl59.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl59.Name = "XtraScrollableControl59"
        Me.XtraScrollableControl59.Size = New System.Drawing.Size(121, 168)
        Me.XtraScrollableControl59.TabIndex = 0
        '
        'optPantLength5
        '
        Me.optPantLength5.EditValue = True
        Me.optPantLength5.Location = New System.Drawing.Point(11, 131)
        Me.optPantLength5.Name = "optPantLength5"
        Me.optPantLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength5.Properties.Appearance.Options.UseFont = True
        Me.optPantLength5.Properties.Caption = "Pant"
        Me.optPantLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength5.Properties.RadioGroupIndex = 1
        Me.optPantLength5.Size = New System.Drawing.Size(90, 19)
        Me.optPantLength5.TabIndex = 4
        Me.optPantLength5.Tag = "5"
        '
        'optPantLength4
        '
        Me.optPantLength4.Location = New System.Drawing.Point(11, 103)
        Me.optPantLength4.Name = "optPantLength4"
        Me.optPantLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength4.Properties.Appearance.Options.UseFont = True
        Me.optPantLength4.Properties.Caption = "Capri"
        Me.optPantLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength4.Properties.RadioGroupIndex = 1
        Me.optPantLength4.Size = New System.Drawing.Size(90, 19)
        Me.optPantLength4.TabIndex = 3
        Me.optPantLength4.TabStop = False
        Me.optPantLength4.Tag = "4"
        '
        'optPantLength3
        '
        Me.optPantLength3.Location = New System.Drawing.Point(11, 75)
        Me.optPantLength3.Name = "optPantLength3"
        Me.optPantLength3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength3.Properties.Appearance.Options.UseFont = True
        Me.optPantLength3.Properties.Caption = "Knee"
        Me.optPantLength3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength3.Properties.RadioGroupIndex = 1
        Me.optPantLength3.Size = New System.Drawing.Size(90, 19)
        Me.optPantLength3.TabIndex = 2
        Me.optPantLength3.TabStop = False
        Me.optPantLength3.Tag = "3"
        '
        'optPantLength2
        '
        Me.optPantLength2.Location = New System.Drawing.Point(11, 47)
        Me.optPantLength2.Name = "optPantLength2"
        Me.optPantLength2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength2.Properties.Appearance.Options.UseFont = True
        Me.optPantLength2.Properties.Caption = "Bermuda"
        Me.optPantLength2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength2.Properties.RadioGroupIndex = 1
        Me.optPantLength2.Size = New System.Drawing.Size(90, 19)
        Me.optPantLength2.TabIndex = 1
        Me.optPantLength2.TabStop = False
        Me.optPantLength2.Tag = "2"
        '
        'optPantLength1
        '
        Me.optPantLength1.Location = New System.Drawing.Point(11, 19)
        Me.optPantLength1.Name = "optPantLength1"
        Me.optPantLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPantLength1.Properties.Appearance.Options.UseFont = True
        Me.optPantLength1.Properties.Caption = "Shorts"
        Me.optPantLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optPantLength1.Properties.RadioGroupIndex = 1
        Me.optPantLength1.Size = New System.Drawing.Size(90, 19)
        Me.optPantLength1.TabIndex = 0
        Me.optPantLength1.TabStop = False
        Me.optPantLength1.Tag = "1"
        '
        'optWaist4
        '
        Me.optWaist4.Enabled = False
        Me.optWaist4.Location = New System.Drawing.Point(480, 553)
        Me.optWaist4.Name = "optWaist4"
        Me.optWaist4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist4.Properties.Appearance.Options.UseFont = True
        Me.optWaist4.Properties.Caption = "Elastic Back"
        Me.optWaist4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist4.Properties.RadioGroupIndex = 1
        Me.optWaist4.Size = New System.Drawing.Size(100, 19)
        Me.optWaist4.TabIndex = 9
        Me.optWaist4.TabStop = False
        Me.optWaist4.Tag = "4"
        Me.optWaist4.Visible = False
        '
        'grpHemSweep
        '
        Me.grpHemSweep.Appearance.BackColor = System.Drawing.Color.White
        Me.grpHemSweep.Appearance.Options.UseBackColor = True
        Me.grpHemSweep.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHemSweep.AppearanceCaption.Options.UseFont = True
        Me.grpHemSweep.Controls.Add(Me.XtraScrollableControl16)
        Me.grpHemSweep.Location = New System.Drawing.Point(427, 404)
        Me.grpHemSweep.Name = "grpHemSweep"
        Me.grpHemSweep.Size = New System.Drawing.Size(125, 91)
        Me.grpHemSweep.TabIndex = 137
        Me.grpHemSweep.Text = "Hem Sweep"
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.optHemSweep2)
        Me.XtraScrollableControl16.Controls.Add(Me.optHemSweep1)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(121, 67)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'optHemSweep2
        '
        Me.optHemSweep2.Location = New System.Drawing.Point(10, 37)
        Me.optHemSweep2.Name = "optHemSweep2"
        Me.optHemSweep2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep2.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep2.Properties.Caption = "Flared"
        Me.optHemSweep2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep2.Properties.RadioGroupIndex = 1
        Me.optHemSweep2.Size = New System.Drawing.Size(86, 19)
        Me.optHemSweep2.TabIndex = 1
        Me.optHemSweep2.TabStop = False
        Me.optHemSweep2.Tag = "2"
        '
        'optHemSweep1
        '
        Me.optHemSweep1.EditValue = True
        Me.optHemSweep1.Location = New System.Drawing.Point(10, 12)
        Me.optHemSweep1.Name = "optHemSweep1"
        Me.optHemSweep1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHemSweep1.Properties.Appearance.Options.UseFont = True
        Me.optHemSweep1.Properties.Caption = "Straight"
        Me.optHemSweep1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHemSweep1.Properties.RadioGroupIndex = 1
        Me.optHemSweep1.Size = New System.Drawing.Size(86, 19)
        Me.optHemSweep1.TabIndex = 0
        Me.optHemSweep1.Tag = "1"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.XtraScrollableControl11)
        Me.GroupControl5.Location = New System.Drawing.Point(560, 179)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(125, 113)
        Me.GroupControl5.TabIndex = 136
        Me.GroupControl5.Text = "Pant Leg Style"
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl11.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl11.Controls.Add(Me.optLegCut4)
        Me.XtraScrollableControl11.Controls.Add(Me.optLegCut3)
        Me.XtraScrollableControl11.Controls.Add(Me.optLegCut1)
        Me.XtraScrollableControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl11.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        Me.XtraScrollableControl11.Size = New System.Drawing.Size(121, 89)
        Me.XtraScrollableControl11.TabIndex = 0
        '
        'optLegCut4
        '
        Me.optLegCut4.Location = New System.Drawing.Point(10, 61)
        Me.optLegCut4.Name = "optLegCut4"
        Me.optLegCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut4.Properties.Appearance.Options.UseFont = True
        Me.optLegCut4.Properties.Caption = "Straight"
        Me.optLegCut4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLegCut4.Properties.RadioGroupIndex = 1
        Me.optLegCut4.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut4.TabIndex = 6
        Me.optLegCut4.TabStop = False
        Me.optLegCut4.Tag = "4"
        '
        'optLegCut3
        '
        Me.optLegCut3.Location = New System.Drawing.Point(10, 36)
        Me.optLegCut3.Name = "optLegCut3"
        Me.optLegCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut3.Properties.Appearance.Options.UseFont = True
        Me.optLegCut3.Properties.Caption = "Flared"
        Me.optLegCut3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLegCut3.Properties.RadioGroupIndex = 1
        Me.optLegCut3.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut3.TabIndex = 2
        Me.optLegCut3.TabStop = False
        Me.optLegCut3.Tag = "3"
        '
        'optLegCut1
        '
        Me.optLegCut1.EditValue = True
        Me.optLegCut1.Location = New System.Drawing.Point(9, 11)
        Me.optLegCut1.Name = "optLegCut1"
        Me.optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut1.Properties.Appearance.Options.UseFont = True
        Me.optLegCut1.Properties.Caption = "Slim Cut"
        Me.optLegCut1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLegCut1.Properties.RadioGroupIndex = 1
        Me.optLegCut1.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut1.TabIndex = 0
        Me.optLegCut1.Tag = "1"
        '
        'optSkirt5
        '
        Me.optSkirt5.Enabled = False
        Me.optSkirt5.Location = New System.Drawing.Point(310, 416)
        Me.optSkirt5.Name = "optSkirt5"
        Me.optSkirt5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt5.Properties.Appearance.Options.UseFont = True
        Me.optSkirt5.Properties.Caption = "Tiered"
        Me.optSkirt5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt5.Properties.RadioGroupIndex = 1
        Me.optSkirt5.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt5.TabIndex = 1
        Me.optSkirt5.TabStop = False
        Me.optSkirt5.Tag = "5"
        Me.optSkirt5.Visible = False
        '
        'GroupControl8
        '
        Me.GroupControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl8.Appearance.Options.UseBackColor = True
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl8.Location = New System.Drawing.Point(427, 13)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(122, 216)
        Me.GroupControl8.TabIndex = 131
        Me.GroupControl8.Text = "Skirt Style"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt1)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt6)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt7)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt8)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt4)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt3)
        Me.XtraScrollableControl4.Controls.Add(Me.optSkirt2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(118, 192)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optSkirt1
        '
        Me.optSkirt1.EditValue = True
        Me.optSkirt1.Enabled = False
        Me.optSkirt1.Location = New System.Drawing.Point(10, 13)
        Me.optSkirt1.Name = "optSkirt1"
        Me.optSkirt1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt1.Properties.Appearance.Options.UseFont = True
        Me.optSkirt1.Properties.Caption = "Straight"
        Me.optSkirt1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt1.Properties.RadioGroupIndex = 1
        Me.optSkirt1.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt1.TabIndex = 0
        Me.optSkirt1.Tag = "1"
        '
        'optSkirt6
        '
        Me.optSkirt6.Enabled = False
        Me.optSkirt6.Location = New System.Drawing.Point(10, 38)
        Me.optSkirt6.Name = "optSkirt6"
        Me.optSkirt6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt6.Properties.Appearance.Options.UseFont = True
        Me.optSkirt6.Properties.Caption = "Gathered"
        Me.optSkirt6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt6.Properties.RadioGroupIndex = 1
        Me.optSkirt6.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt6.TabIndex = 0
        Me.optSkirt6.TabStop = False
        Me.optSkirt6.Tag = "6"
        '
        'optSkirt7
        '
        Me.optSkirt7.Enabled = False
        Me.optSkirt7.Location = New System.Drawing.Point(10, 88)
        Me.optSkirt7.Name = "optSkirt7"
        Me.optSkirt7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt7.Properties.Appearance.Options.UseFont = True
        Me.optSkirt7.Properties.Caption = "Handkerchief"
        Me.optSkirt7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt7.Properties.RadioGroupIndex = 1
        Me.optSkirt7.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt7.TabIndex = 1
        Me.optSkirt7.TabStop = False
        Me.optSkirt7.Tag = "7"
        '
        'optSkirt8
        '
        Me.optSkirt8.Enabled = False
        Me.optSkirt8.Location = New System.Drawing.Point(10, 163)
        Me.optSkirt8.Name = "optSkirt8"
        Me.optSkirt8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt8.Properties.Appearance.Options.UseFont = True
        Me.optSkirt8.Properties.Caption = "Flounced"
        Me.optSkirt8.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt8.Properties.RadioGroupIndex = 1
        Me.optSkirt8.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt8.TabIndex = 1
        Me.optSkirt8.TabStop = False
        Me.optSkirt8.Tag = "8"
        '
        'optSkirt4
        '
        Me.optSkirt4.Enabled = False
        Me.optSkirt4.Location = New System.Drawing.Point(10, 113)
        Me.optSkirt4.Name = "optSkirt4"
        Me.optSkirt4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt4.Properties.Appearance.Options.UseFont = True
        Me.optSkirt4.Properties.Caption = "Gored"
        Me.optSkirt4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt4.Properties.RadioGroupIndex = 1
        Me.optSkirt4.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt4.TabIndex = 1
        Me.optSkirt4.TabStop = False
        Me.optSkirt4.Tag = "4"
        '
        'optSkirt3
        '
        Me.optSkirt3.Enabled = False
        Me.optSkirt3.Location = New System.Drawing.Point(10, 138)
        Me.optSkirt3.Name = "optSkirt3"
        Me.optSkirt3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt3.Properties.Appearance.Options.UseFont = True
        Me.optSkirt3.Properties.Caption = "Yoked"
        Me.optSkirt3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt3.Properties.RadioGroupIndex = 1
        Me.optSkirt3.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt3.TabIndex = 1
        Me.optSkirt3.TabStop = False
        Me.optSkirt3.Tag = "3"
        '
        'optSkirt2
        '
        Me.optSkirt2.Enabled = False
        Me.optSkirt2.Location = New System.Drawing.Point(10, 63)
        Me.optSkirt2.Name = "optSkirt2"
        Me.optSkirt2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirt2.Properties.Appearance.Options.UseFont = True
        Me.optSkirt2.Properties.Caption = "Circle"
        Me.optSkirt2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirt2.Properties.RadioGroupIndex = 1
        Me.optSkirt2.Size = New System.Drawing.Size(95, 19)
        Me.optSkirt2.TabIndex = 1
        Me.optSkirt2.TabStop = False
        Me.optSkirt2.Tag = "2"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl55)
        Me.GroupControl4.Location = New System.Drawing.Point(305, 577)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(121, 148)
        Me.GroupControl4.TabIndex = 135
        Me.GroupControl4.Text = "Bodice Length"
        Me.GroupControl4.Visible = False
        '
        'XtraScrollableControl55
        '
        Me.XtraScrollableControl55.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl55.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl55.Controls.Add(Me.optBodLength0)
        Me.XtraScrollableControl55.Controls.Add(Me.optBodLength5)
        Me.XtraScrollableControl55.Controls.Add(Me.optBodLength4)
        Me.XtraScrollableControl55.Controls.Add(Me.optBodLength1)
        Me.XtraScrollableControl55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl55.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl55.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl55.Name = "XtraScrollableControl55"
        Me.XtraScrollableControl55.Size = New System.Drawing.Size(117, 124)
        Me.XtraScrollableControl55.TabIndex = 0
        '
        'optBodLength0
        '
        Me.optBodLength0.Location = New System.Drawing.Point(8, 39)
        Me.optBodLength0.Name = "optBodLength0"
        Me.optBodLength0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength0.Properties.Appearance.Options.UseFont = True
        Me.optBodLength0.Properties.Caption = "Dress Length"
        Me.optBodLength0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength0.Properties.RadioGroupIndex = 1
        Me.optBodLength0.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength0.TabIndex = 4
        Me.optBodLength0.TabStop = False
        Me.optBodLength0.Tag = "0"
        '
        'optBodLength5
        '
        Me.optBodLength5.EditValue = True
        Me.optBodLength5.Location = New System.Drawing.Point(8, 14)
        Me.optBodLength5.Name = "optBodLength5"
        Me.optBodLength5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength5.Properties.Appearance.Options.UseFont = True
        Me.optBodLength5.Properties.Caption = "Top Length"
        Me.optBodLength5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength5.Properties.RadioGroupIndex = 1
        Me.optBodLength5.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength5.TabIndex = 3
        Me.optBodLength5.Tag = "5"
        '
        'optBodLength4
        '
        Me.optBodLength4.Location = New System.Drawing.Point(9, 90)
        Me.optBodLength4.Name = "optBodLength4"
        Me.optBodLength4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength4.Properties.Appearance.Options.UseFont = True
        Me.optBodLength4.Properties.Caption = "Drop Length"
        Me.optBodLength4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength4.Properties.RadioGroupIndex = 1
        Me.optBodLength4.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength4.TabIndex = 3
        Me.optBodLength4.TabStop = False
        Me.optBodLength4.Tag = "4"
        '
        'optBodLength1
        '
        Me.optBodLength1.Location = New System.Drawing.Point(8, 65)
        Me.optBodLength1.Name = "optBodLength1"
        Me.optBodLength1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodLength1.Properties.Appearance.Options.UseFont = True
        Me.optBodLength1.Properties.Caption = "Waist Length"
        Me.optBodLength1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optBodLength1.Properties.RadioGroupIndex = 1
        Me.optBodLength1.Size = New System.Drawing.Size(105, 19)
        Me.optBodLength1.TabIndex = 1
        Me.optBodLength1.TabStop = False
        Me.optBodLength1.Tag = "1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl3.Location = New System.Drawing.Point(560, 13)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(125, 155)
        Me.GroupControl3.TabIndex = 133
        Me.GroupControl3.Text = "Waistline"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist10)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist3)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist1)
        Me.XtraScrollableControl15.Controls.Add(Me.optWaist12)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(121, 131)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optWaist10
        '
        Me.optWaist10.Location = New System.Drawing.Point(10, 97)
        Me.optWaist10.Name = "optWaist10"
        Me.optWaist10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist10.Properties.Appearance.Options.UseFont = True
        Me.optWaist10.Properties.Caption = "Drawstring"
        Me.optWaist10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist10.Properties.RadioGroupIndex = 1
        Me.optWaist10.Size = New System.Drawing.Size(100, 19)
        Me.optWaist10.TabIndex = 10
        Me.optWaist10.TabStop = False
        Me.optWaist10.Tag = "10"
        '
        'optWaist3
        '
        Me.optWaist3.EditValue = True
        Me.optWaist3.Location = New System.Drawing.Point(11, 13)
        Me.optWaist3.Name = "optWaist3"
        Me.optWaist3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist3.Properties.Appearance.Options.UseFont = True
        Me.optWaist3.Properties.Caption = "Full Elastic"
        Me.optWaist3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist3.Properties.RadioGroupIndex = 1
        Me.optWaist3.Size = New System.Drawing.Size(95, 19)
        Me.optWaist3.TabIndex = 0
        Me.optWaist3.Tag = "3"
        '
        'optWaist1
        '
        Me.optWaist1.Location = New System.Drawing.Point(10, 41)
        Me.optWaist1.Name = "optWaist1"
        Me.optWaist1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist1.Properties.Appearance.Options.UseFont = True
        Me.optWaist1.Properties.Caption = "Waistband"
        Me.optWaist1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist1.Properties.RadioGroupIndex = 1
        Me.optWaist1.Size = New System.Drawing.Size(95, 19)
        Me.optWaist1.TabIndex = 1
        Me.optWaist1.TabStop = False
        Me.optWaist1.Tag = "1"
        '
        'optWaist12
        '
        Me.optWaist12.Location = New System.Drawing.Point(10, 69)
        Me.optWaist12.Name = "optWaist12"
        Me.optWaist12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaist12.Properties.Appearance.Options.UseFont = True
        Me.optWaist12.Properties.Caption = "Ribbing"
        Me.optWaist12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaist12.Properties.RadioGroupIndex = 1
        Me.optWaist12.Size = New System.Drawing.Size(95, 19)
        Me.optWaist12.TabIndex = 6
        Me.optWaist12.TabStop = False
        Me.optWaist12.Tag = "12"
        '
        'grpUYoke
        '
        Me.grpUYoke.Appearance.BackColor = System.Drawing.Color.White
        Me.grpUYoke.Appearance.Options.UseBackColor = True
        Me.grpUYoke.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUYoke.AppearanceCaption.Options.UseFont = True
        Me.grpUYoke.Controls.Add(Me.XtraScrollableControl10)
        Me.grpUYoke.Location = New System.Drawing.Point(427, 251)
        Me.grpUYoke.Name = "grpUYoke"
        Me.grpUYoke.Size = New System.Drawing.Size(122, 129)
        Me.grpUYoke.TabIndex = 132
        Me.grpUYoke.Text = "Yoke Skirt"
        '
        'XtraScrollableControl10
        '
        Me.XtraScrollableControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl10.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl10.Controls.Add(Me.optSkirtYoke2)
        Me.XtraScrollableControl10.Controls.Add(Me.optSkirtYoke3)
        Me.XtraScrollableControl10.Controls.Add(Me.optSkirtYoke1)
        Me.XtraScrollableControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl10.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.XtraScrollableControl10.Size = New System.Drawing.Size(118, 105)
        Me.XtraScrollableControl10.TabIndex = 0
        '
        'optSkirtYoke2
        '
        Me.optSkirtYoke2.Enabled = False
        Me.optSkirtYoke2.Location = New System.Drawing.Point(10, 40)
        Me.optSkirtYoke2.Name = "optSkirtYoke2"
        Me.optSkirtYoke2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke2.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke2.Properties.Caption = "Circle"
        Me.optSkirtYoke2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke2.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke2.Size = New System.Drawing.Size(100, 19)
        Me.optSkirtYoke2.TabIndex = 9
        Me.optSkirtYoke2.TabStop = False
        Me.optSkirtYoke2.Tag = "2"
        '
        'optSkirtYoke3
        '
        Me.optSkirtYoke3.Enabled = False
        Me.optSkirtYoke3.Location = New System.Drawing.Point(10, 69)
        Me.optSkirtYoke3.Name = "optSkirtYoke3"
        Me.optSkirtYoke3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke3.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke3.Properties.Caption = "Handkerchief"
        Me.optSkirtYoke3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke3.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke3.Size = New System.Drawing.Size(100, 19)
        Me.optSkirtYoke3.TabIndex = 8
        Me.optSkirtYoke3.TabStop = False
        Me.optSkirtYoke3.Tag = "3"
        '
        'optSkirtYoke1
        '
        Me.optSkirtYoke1.EditValue = True
        Me.optSkirtYoke1.Enabled = False
        Me.optSkirtYoke1.Location = New System.Drawing.Point(10, 12)
        Me.optSkirtYoke1.Name = "optSkirtYoke1"
        Me.optSkirtYoke1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkirtYoke1.Properties.Appearance.Options.UseFont = True
        Me.optSkirtYoke1.Properties.Caption = "Gathered"
        Me.optSkirtYoke1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optSkirtYoke1.Properties.RadioGroupIndex = 1
        Me.optSkirtYoke1.Size = New System.Drawing.Size(100, 19)
        Me.optSkirtYoke1.TabIndex = 2
        Me.optSkirtYoke1.Tag = "1"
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
        Me.grpStyle.Size = New System.Drawing.Size(271, 518)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle19)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle33)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle32)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle20)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle18)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle27)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle17)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle30)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle24)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle29)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle23)
    End Sub
End Class
