Partial Class frmDresses
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDresses))
        CType(optHemSweep1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        tabDetails.SuspendLayout()
        CType(grpPleats, System.ComponentModel.ISupportInitialize).BeginInit()
        grpPleats.SuspendLayout()
        XtraScrollableControl38.SuspendLayout()
        CType(chkShoulderPlacket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkCbBoxPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkSFPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkCfBoxPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optMidriffStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl41, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl41.SuspendLayout()
        XtraScrollableControl77.SuspendLayout()
        CType(optHemShape10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl49, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl49.SuspendLayout()
        XtraScrollableControl78.SuspendLayout()
        CType(optGodetStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optGodetStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optGodetStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHemShape2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl50, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl50.SuspendLayout()
        XtraScrollableControl79.SuspendLayout()
        CType(optHem0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optHem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl13.SuspendLayout()
        XtraScrollableControl53.SuspendLayout()
        CType(optTrainHem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrainHem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrainHem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl28.SuspendLayout()
        XtraScrollableControl71.SuspendLayout()
        CType(optTrainWaist3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrainWaist2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrainWaist1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl29, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl29.SuspendLayout()
        XtraScrollableControl72.SuspendLayout()
        CType(optTrain2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrain1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optTrain0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl38, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl38.SuspendLayout()
        XtraScrollableControl37.SuspendLayout()
        CType(cmbTrainLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFHemDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbGodetWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbGodetHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbRuffleGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbRuffleWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        tabSettings.SuspendLayout()
        CType(GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl14.SuspendLayout()
        XtraScrollableControl47.SuspendLayout()
        CType(seBNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seFNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seBNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seFNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl22.SuspendLayout()
        XtraScrollableControl60.SuspendLayout()
        CType(seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl47, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl47.SuspendLayout()
        XtraScrollableControl46.SuspendLayout()
        CType(cmbBYokeDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbYokeGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFYokeDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl27, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl27.SuspendLayout()
        XtraScrollableControl69.SuspendLayout()
        CType(cmbCbWaistDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCfWaistDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl44, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl44.SuspendLayout()
        XtraScrollableControl43.SuspendLayout()
        CType(cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl43.SuspendLayout()
        XtraScrollableControl42.SuspendLayout()
        CType(cmbHem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFacings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl45, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl45.SuspendLayout()
        XtraScrollableControl44.SuspendLayout()
        CType(cmbSideHipPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbSideWaistPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl46.SuspendLayout()
        XtraScrollableControl45.SuspendLayout()
        CType(cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbBlousing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbRaiseWaistline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl42.SuspendLayout()
        XtraScrollableControl41.SuspendLayout()
        CType(cmbNeckSplit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        tabExtras.SuspendLayout()
        CType(grpUYoke, System.ComponentModel.ISupportInitialize).BeginInit()
        grpUYoke.SuspendLayout()
        XtraScrollableControl7.SuspendLayout()
        CType(optYoke4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optYoke3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optYoke2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optYoke1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optYoke0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optStyleline4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optClosure15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optClosure4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optBNeck4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optClosure6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optSleeve23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbBDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optFDarts10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optBodLength0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optSleeve24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optSleeve21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(optSleeve22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(tabPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        tabPatterns.SuspendLayout()
        tabPatt.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        tabSummary.SuspendLayout()
        CType(GroupControl51, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl51.SuspendLayout()
        tabDefaults.SuspendLayout()
        CType(GroupControl30, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl30.SuspendLayout()
        tabDimensions.SuspendLayout()
        CType(GroupControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl31.SuspendLayout()
        CType(barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayoutPanel1.BackColor = Color.White
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 41.51976F))
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 58.48024F))
        TableLayoutPanel1.Controls.Add(XtraScrollableControl1, 1, 1)
        TableLayoutPanel1.Controls.Add(tabPatterns, 0, 1)
        TableLayoutPanel1.Controls.Add(LabelControl99, 0, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 50)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        TableLayoutPanel1.Size = New Size(1609, 856)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' XtraScrollableControl1
        ' 
        XtraScrollableControl1.Appearance.BackColor = Color.White
        XtraScrollableControl1.Appearance.Options.UseBackColor = True
        XtraScrollableControl1.Controls.Add(tabAll)
        XtraScrollableControl1.Dock = DockStyle.Fill
        XtraScrollableControl1.Location = New Point(671, 23)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New Size(935, 830)
        XtraScrollableControl1.TabIndex = 1
        ' 
        ' tabAll
        ' 
        tabAll.AppearancePage.Header.Font = New Font("Verdana", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        tabAll.AppearancePage.Header.Options.UseFont = True
        tabAll.Location = New Point(3, 3)
        tabAll.Name = "tabAll"
        tabAll.SelectedTabPage = tabStyle
        tabAll.Size = New Size(945, 781)
        tabAll.TabIndex = 20
        tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {tabStyle, tabDarts, tabSleeve, tabCollar, tabPocket, tabSkirt, tabDetails, tabSettings, tabExtras})
        tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        tabAll.Transition.TransitionType = SlideFadeTransition1
        ' 
        ' tabStyle
        ' 
        tabStyle.Controls.Add(GroupControl23)
        tabStyle.Controls.Add(grpFNeck)
        tabStyle.Controls.Add(optBNeck8)
        tabStyle.Controls.Add(grpBClosure)
        tabStyle.Controls.Add(optBNeck9)
        tabStyle.Controls.Add(optYokeSeam5)
        tabStyle.Controls.Add(grpYokes)
        tabStyle.Controls.Add(grpBNeck)
        tabStyle.Controls.Add(optYokeSeam3)
        tabStyle.Controls.Add(grpUClosure)
        tabStyle.Controls.Add(GroupControl32)
        tabStyle.Controls.Add(GroupControl24)
        tabStyle.Controls.Add(grpSideseam)
        tabStyle.Controls.Add(grpStyle)
        tabStyle.Controls.Add(GroupControl9)
        tabStyle.Controls.Add(GroupControl26)
        tabStyle.Controls.Add(GroupControl25)
        tabStyle.Controls.Add(optFNeck8)
        tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), Image)
        tabStyle.Name = "tabStyle"
        tabStyle.Size = New Size(943, 735)
        tabStyle.Text = "Style"
        ' 
        ' GroupControl23
        ' 
        GroupControl23.Appearance.BackColor = Color.White
        GroupControl23.Appearance.Options.UseBackColor = True
        GroupControl23.AppearanceCaption.Font = New Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        GroupControl23.AppearanceCaption.Options.UseFont = True
        GroupControl23.Controls.Add(XtraScrollableControl65)
        GroupControl23.Location = New Point(591, 164)
        GroupControl23.Name = "GroupControl23"
        GroupControl23.Size = New Size(135, 108)
        GroupControl23.TabIndex = 61
        GroupControl23.Text = "Midriff Style"
        ' 
        ' XtraScrollableControl65
        ' 
        XtraScrollableControl65.Appearance.BackColor = Color.White
        XtraScrollableControl65.Appearance.Options.UseBackColor = True
        XtraScrollableControl65.Controls.Add(optMidriffStyle4)
        XtraScrollableControl65.Controls.Add(optMidriffStyle2)
        XtraScrollableControl65.Controls.Add(optMidriffStyle1)
        XtraScrollableControl65.Dock = DockStyle.Fill
        XtraScrollableControl65.Location = New Point(2, 22)
        XtraScrollableControl65.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl65.Name = "XtraScrollableControl65"
        XtraScrollableControl65.Size = New Size(131, 84)
        XtraScrollableControl65.TabIndex = 0
        ' 
        ' optMidriffStyle4
        ' 
        optMidriffStyle4.Enabled = False
        optMidriffStyle4.Location = New Point(10, 58)
        optMidriffStyle4.Name = "optMidriffStyle4"
        optMidriffStyle4.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optMidriffStyle4.Properties.Appearance.Options.UseFont = True
        optMidriffStyle4.Properties.Caption = "Cummerbund"
        optMidriffStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optMidriffStyle4.Properties.RadioGroupIndex = 1
        optMidriffStyle4.Size = New Size(106, 19)
        optMidriffStyle4.TabIndex = 1
        optMidriffStyle4.TabStop = False
        optMidriffStyle4.Tag = "4"
        ' 
        ' optMidriffStyle2
        ' 
        optMidriffStyle2.Enabled = False
        optMidriffStyle2.Location = New Point(10, 33)
        optMidriffStyle2.Name = "optMidriffStyle2"
        optMidriffStyle2.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optMidriffStyle2.Properties.Appearance.Options.UseFont = True
        optMidriffStyle2.Properties.Caption = "Gathered"
        optMidriffStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optMidriffStyle2.Properties.RadioGroupIndex = 1
        optMidriffStyle2.Size = New Size(79, 19)
        optMidriffStyle2.TabIndex = 1
        optMidriffStyle2.TabStop = False
        optMidriffStyle2.Tag = "2"
        ' 
        ' optMidriffStyle1
        ' 
        optMidriffStyle1.EditValue = True
        optMidriffStyle1.Enabled = False
        optMidriffStyle1.Location = New Point(10, 8)
        optMidriffStyle1.Name = "optMidriffStyle1"
        optMidriffStyle1.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optMidriffStyle1.Properties.Appearance.Options.UseFont = True
        optMidriffStyle1.Properties.Caption = "Straight"
        optMidriffStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optMidriffStyle1.Properties.RadioGroupIndex = 1
        optMidriffStyle1.Size = New Size(78, 19)
        optMidriffStyle1.TabIndex = 0
        optMidriffStyle1.Tag = "1"
        ' 
        ' grpFNeck
        ' 
        grpFNeck.Appearance.BackColor = Color.White
        grpFNeck.Appearance.Options.UseBackColor = True
        grpFNeck.AppearanceCaption.Font = New Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        grpFNeck.AppearanceCaption.Options.UseFont = True
        grpFNeck.Controls.Add(scrollFNeck)
        grpFNeck.Location = New Point(164, 11)
        grpFNeck.Name = "grpFNeck"
        grpFNeck.Size = New Size(273, 432)
        grpFNeck.TabIndex = 60
        grpFNeck.Text = "Front Neck"
        ' 
        ' scrollFNeck
        ' 
        scrollFNeck.Appearance.BackColor = Color.White
        scrollFNeck.Appearance.Options.UseBackColor = True
        scrollFNeck.Controls.Add(LabelControl113)
        scrollFNeck.Controls.Add(optFNeck22)
        scrollFNeck.Controls.Add(optFNeck34)
        scrollFNeck.Controls.Add(optFNeck35)
        scrollFNeck.Controls.Add(optFNeck30)
        scrollFNeck.Controls.Add(optFNeck33)
        scrollFNeck.Controls.Add(optFNeck21)
        scrollFNeck.Controls.Add(optFNeck20)
        scrollFNeck.Controls.Add(optFNeck29)
        scrollFNeck.Controls.Add(optFNeck28)
        scrollFNeck.Controls.Add(optFNeck27)
        scrollFNeck.Controls.Add(optFNeck26)
        scrollFNeck.Controls.Add(optFNeck25)
        scrollFNeck.Controls.Add(optFNeck24)
        scrollFNeck.Controls.Add(optFNeck23)
        scrollFNeck.Controls.Add(optFNeck14)
        scrollFNeck.Controls.Add(optFNeck13)
        scrollFNeck.Controls.Add(optFNeck18)
        scrollFNeck.Controls.Add(optFNeck10)
        scrollFNeck.Controls.Add(optFNeck9)
        scrollFNeck.Controls.Add(optFNeck12)
        scrollFNeck.Controls.Add(optFNeck11)
        scrollFNeck.Controls.Add(optFNeck19)
        scrollFNeck.Controls.Add(optFNeck15)
        scrollFNeck.Controls.Add(optFNeck17)
        scrollFNeck.Controls.Add(optFNeck4)
        scrollFNeck.Controls.Add(optFNeck16)
        scrollFNeck.Controls.Add(optFNeck7)
        scrollFNeck.Controls.Add(optFNeck6)
        scrollFNeck.Controls.Add(optFNeck5)
        scrollFNeck.Controls.Add(optFNeck3)
        scrollFNeck.Controls.Add(optFNeck2)
        scrollFNeck.Controls.Add(optFNeck1)
        scrollFNeck.Dock = DockStyle.Fill
        scrollFNeck.Location = New Point(2, 22)
        scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        scrollFNeck.Name = "scrollFNeck"
        scrollFNeck.Size = New Size(269, 408)
        scrollFNeck.TabIndex = 0
        scrollFNeck.Tag = "2"
        ' 
        ' LabelControl113
        ' 
        LabelControl113.Appearance.BackColor = Color.Gainsboro
        LabelControl113.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelControl113.Appearance.Options.UseBackColor = True
        LabelControl113.Appearance.Options.UseFont = True
        LabelControl113.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl113.Location = New Point(127, 7)
        LabelControl113.Name = "LabelControl113"
        LabelControl113.Size = New Size(2, 390)
        LabelControl113.TabIndex = 152
        ' 
        ' optFNeck22
        ' 
        optFNeck22.Location = New Point(148, 182)
        optFNeck22.Name = "optFNeck22"
        optFNeck22.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck22.Properties.Appearance.Options.UseFont = True
        optFNeck22.Properties.Caption = "Straight"
        optFNeck22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck22.Properties.RadioGroupIndex = 1
        optFNeck22.Size = New Size(95, 19)
        optFNeck22.TabIndex = 24
        optFNeck22.TabStop = False
        optFNeck22.Tag = "22"
        ' 
        ' optFNeck34
        ' 
        optFNeck34.Location = New Point(17, 302)
        optFNeck34.Name = "optFNeck34"
        optFNeck34.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck34.Properties.Appearance.Options.UseFont = True
        optFNeck34.Properties.Caption = "Shelley"
        optFNeck34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck34.Properties.RadioGroupIndex = 1
        optFNeck34.Size = New Size(95, 19)
        optFNeck34.TabIndex = 19
        optFNeck34.TabStop = False
        optFNeck34.Tag = "34"
        ' 
        ' optFNeck35
        ' 
        optFNeck35.Location = New Point(148, 374)
        optFNeck35.Name = "optFNeck35"
        optFNeck35.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck35.Properties.Appearance.Options.UseFont = True
        optFNeck35.Properties.Caption = "Sally"
        optFNeck35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck35.Properties.RadioGroupIndex = 1
        optFNeck35.Size = New Size(95, 19)
        optFNeck35.TabIndex = 19
        optFNeck35.TabStop = False
        optFNeck35.Tag = "35"
        ' 
        ' optFNeck30
        ' 
        optFNeck30.Location = New Point(148, 350)
        optFNeck30.Name = "optFNeck30"
        optFNeck30.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck30.Properties.Appearance.Options.UseFont = True
        optFNeck30.Properties.Caption = "Diagonal"
        optFNeck30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck30.Properties.RadioGroupIndex = 1
        optFNeck30.Size = New Size(95, 19)
        optFNeck30.TabIndex = 19
        optFNeck30.TabStop = False
        optFNeck30.Tag = "30"
        ' 
        ' optFNeck33
        ' 
        optFNeck33.Location = New Point(17, 62)
        optFNeck33.Name = "optFNeck33"
        optFNeck33.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck33.Properties.Appearance.Options.UseFont = True
        optFNeck33.Properties.Caption = "Crew Neck"
        optFNeck33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck33.Properties.RadioGroupIndex = 1
        optFNeck33.Size = New Size(95, 19)
        optFNeck33.TabIndex = 19
        optFNeck33.TabStop = False
        optFNeck33.Tag = "33"
        ' 
        ' optFNeck21
        ' 
        optFNeck21.Location = New Point(148, 158)
        optFNeck21.Name = "optFNeck21"
        optFNeck21.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck21.Properties.Appearance.Options.UseFont = True
        optFNeck21.Properties.Caption = "Pleated Cowl"
        optFNeck21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck21.Properties.RadioGroupIndex = 1
        optFNeck21.Size = New Size(95, 19)
        optFNeck21.TabIndex = 23
        optFNeck21.TabStop = False
        optFNeck21.Tag = "21"
        ' 
        ' optFNeck20
        ' 
        optFNeck20.Location = New Point(148, 134)
        optFNeck20.Name = "optFNeck20"
        optFNeck20.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck20.Properties.Appearance.Options.UseFont = True
        optFNeck20.Properties.Caption = "Cowl"
        optFNeck20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck20.Properties.RadioGroupIndex = 1
        optFNeck20.Size = New Size(95, 19)
        optFNeck20.TabIndex = 22
        optFNeck20.TabStop = False
        optFNeck20.Tag = "20"
        ' 
        ' optFNeck29
        ' 
        optFNeck29.Location = New Point(148, 326)
        optFNeck29.Name = "optFNeck29"
        optFNeck29.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck29.Properties.Appearance.Options.UseFont = True
        optFNeck29.Properties.Caption = "Vee Front"
        optFNeck29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck29.Properties.RadioGroupIndex = 1
        optFNeck29.Size = New Size(95, 19)
        optFNeck29.TabIndex = 19
        optFNeck29.TabStop = False
        optFNeck29.Tag = "29"
        ' 
        ' optFNeck28
        ' 
        optFNeck28.Location = New Point(17, 38)
        optFNeck28.Name = "optFNeck28"
        optFNeck28.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck28.Properties.Appearance.Options.UseFont = True
        optFNeck28.Properties.Caption = "Jeweled Vee"
        optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck28.Properties.RadioGroupIndex = 1
        optFNeck28.Size = New Size(95, 19)
        optFNeck28.TabIndex = 19
        optFNeck28.TabStop = False
        optFNeck28.Tag = "28"
        ' 
        ' optFNeck27
        ' 
        optFNeck27.Location = New Point(148, 302)
        optFNeck27.Name = "optFNeck27"
        optFNeck27.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck27.Properties.Appearance.Options.UseFont = True
        optFNeck27.Properties.Caption = "Taj"
        optFNeck27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck27.Properties.RadioGroupIndex = 1
        optFNeck27.Size = New Size(95, 19)
        optFNeck27.TabIndex = 19
        optFNeck27.TabStop = False
        optFNeck27.Tag = "27"
        ' 
        ' optFNeck26
        ' 
        optFNeck26.Location = New Point(148, 278)
        optFNeck26.Name = "optFNeck26"
        optFNeck26.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck26.Properties.Appearance.Options.UseFont = True
        optFNeck26.Properties.Caption = "Stepped"
        optFNeck26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck26.Properties.RadioGroupIndex = 1
        optFNeck26.Size = New Size(95, 19)
        optFNeck26.TabIndex = 19
        optFNeck26.TabStop = False
        optFNeck26.Tag = "26"
        ' 
        ' optFNeck25
        ' 
        optFNeck25.Location = New Point(148, 254)
        optFNeck25.Name = "optFNeck25"
        optFNeck25.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck25.Properties.Appearance.Options.UseFont = True
        optFNeck25.Properties.Caption = "Shirred"
        optFNeck25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck25.Properties.RadioGroupIndex = 1
        optFNeck25.Size = New Size(95, 19)
        optFNeck25.TabIndex = 19
        optFNeck25.TabStop = False
        optFNeck25.Tag = "25"
        ' 
        ' optFNeck24
        ' 
        optFNeck24.Location = New Point(148, 230)
        optFNeck24.Name = "optFNeck24"
        optFNeck24.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck24.Properties.Appearance.Options.UseFont = True
        optFNeck24.Properties.Caption = "Pleated"
        optFNeck24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck24.Properties.RadioGroupIndex = 1
        optFNeck24.Size = New Size(95, 19)
        optFNeck24.TabIndex = 19
        optFNeck24.TabStop = False
        optFNeck24.Tag = "24"
        ' 
        ' optFNeck23
        ' 
        optFNeck23.Location = New Point(148, 206)
        optFNeck23.Name = "optFNeck23"
        optFNeck23.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck23.Properties.Appearance.Options.UseFont = True
        optFNeck23.Properties.Caption = "Sabrina"
        optFNeck23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck23.Properties.RadioGroupIndex = 1
        optFNeck23.Size = New Size(95, 19)
        optFNeck23.TabIndex = 19
        optFNeck23.TabStop = False
        optFNeck23.Tag = "23"
        ' 
        ' optFNeck14
        ' 
        optFNeck14.Location = New Point(148, 110)
        optFNeck14.Name = "optFNeck14"
        optFNeck14.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck14.Properties.Appearance.Options.UseFont = True
        optFNeck14.Properties.Caption = "Band"
        optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck14.Properties.RadioGroupIndex = 1
        optFNeck14.Size = New Size(95, 19)
        optFNeck14.TabIndex = 18
        optFNeck14.TabStop = False
        optFNeck14.Tag = "14"
        ' 
        ' optFNeck13
        ' 
        optFNeck13.Location = New Point(148, 86)
        optFNeck13.Name = "optFNeck13"
        optFNeck13.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck13.Properties.Appearance.Options.UseFont = True
        optFNeck13.Properties.Caption = "Surplice"
        optFNeck13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck13.Properties.RadioGroupIndex = 1
        optFNeck13.Size = New Size(95, 19)
        optFNeck13.TabIndex = 17
        optFNeck13.TabStop = False
        optFNeck13.Tag = "13"
        ' 
        ' optFNeck18
        ' 
        optFNeck18.Location = New Point(17, 375)
        optFNeck18.Name = "optFNeck18"
        optFNeck18.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck18.Properties.Appearance.Options.UseFont = True
        optFNeck18.Properties.Caption = "Diamond"
        optFNeck18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck18.Properties.RadioGroupIndex = 1
        optFNeck18.Size = New Size(95, 19)
        optFNeck18.TabIndex = 16
        optFNeck18.TabStop = False
        optFNeck18.Tag = "18"
        ' 
        ' optFNeck10
        ' 
        optFNeck10.Location = New Point(17, 351)
        optFNeck10.Name = "optFNeck10"
        optFNeck10.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck10.Properties.Appearance.Options.UseFont = True
        optFNeck10.Properties.Caption = "Keyhole"
        optFNeck10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck10.Properties.RadioGroupIndex = 1
        optFNeck10.Size = New Size(95, 19)
        optFNeck10.TabIndex = 15
        optFNeck10.TabStop = False
        optFNeck10.Tag = "10"
        ' 
        ' optFNeck9
        ' 
        optFNeck9.Location = New Point(17, 327)
        optFNeck9.Name = "optFNeck9"
        optFNeck9.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck9.Properties.Appearance.Options.UseFont = True
        optFNeck9.Properties.Caption = "Triangle"
        optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck9.Properties.RadioGroupIndex = 1
        optFNeck9.Size = New Size(95, 19)
        optFNeck9.TabIndex = 14
        optFNeck9.TabStop = False
        optFNeck9.Tag = "9"
        ' 
        ' optFNeck12
        ' 
        optFNeck12.Location = New Point(148, 62)
        optFNeck12.Name = "optFNeck12"
        optFNeck12.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck12.Properties.Appearance.Options.UseFont = True
        optFNeck12.Properties.Caption = "Shawl"
        optFNeck12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck12.Properties.RadioGroupIndex = 1
        optFNeck12.Size = New Size(95, 19)
        optFNeck12.TabIndex = 13
        optFNeck12.TabStop = False
        optFNeck12.Tag = "12"
        ' 
        ' optFNeck11
        ' 
        optFNeck11.Location = New Point(148, 38)
        optFNeck11.Name = "optFNeck11"
        optFNeck11.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck11.Properties.Appearance.Options.UseFont = True
        optFNeck11.Properties.Caption = "Lapel"
        optFNeck11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck11.Properties.RadioGroupIndex = 1
        optFNeck11.Size = New Size(95, 19)
        optFNeck11.TabIndex = 12
        optFNeck11.TabStop = False
        optFNeck11.Tag = "11"
        ' 
        ' optFNeck19
        ' 
        optFNeck19.Location = New Point(148, 14)
        optFNeck19.Name = "optFNeck19"
        optFNeck19.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck19.Properties.Appearance.Options.UseFont = True
        optFNeck19.Properties.Caption = "Horseshoe"
        optFNeck19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck19.Properties.RadioGroupIndex = 1
        optFNeck19.Size = New Size(95, 19)
        optFNeck19.TabIndex = 11
        optFNeck19.TabStop = False
        optFNeck19.Tag = "19"
        ' 
        ' optFNeck15
        ' 
        optFNeck15.Location = New Point(17, 278)
        optFNeck15.Name = "optFNeck15"
        optFNeck15.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck15.Properties.Appearance.Options.UseFont = True
        optFNeck15.Properties.Caption = "Built Up"
        optFNeck15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck15.Properties.RadioGroupIndex = 1
        optFNeck15.Size = New Size(95, 19)
        optFNeck15.TabIndex = 15
        optFNeck15.TabStop = False
        optFNeck15.Tag = "15"
        ' 
        ' optFNeck17
        ' 
        optFNeck17.Location = New Point(17, 182)
        optFNeck17.Name = "optFNeck17"
        optFNeck17.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck17.Properties.Appearance.Options.UseFont = True
        optFNeck17.Properties.Caption = "Vee Boat"
        optFNeck17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck17.Properties.RadioGroupIndex = 1
        optFNeck17.Size = New Size(95, 19)
        optFNeck17.TabIndex = 8
        optFNeck17.TabStop = False
        optFNeck17.Tag = "17"
        ' 
        ' optFNeck4
        ' 
        optFNeck4.Location = New Point(17, 158)
        optFNeck4.Name = "optFNeck4"
        optFNeck4.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck4.Properties.Appearance.Options.UseFont = True
        optFNeck4.Properties.Caption = "Boat"
        optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck4.Properties.RadioGroupIndex = 1
        optFNeck4.Size = New Size(95, 19)
        optFNeck4.TabIndex = 7
        optFNeck4.TabStop = False
        optFNeck4.Tag = "4"
        ' 
        ' optFNeck16
        ' 
        optFNeck16.Location = New Point(17, 134)
        optFNeck16.Name = "optFNeck16"
        optFNeck16.Properties.Appearance.Font = New Font("Verdana", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        optFNeck16.Properties.Appearance.Options.UseFont = True
        optFNeck16.Properties.Caption = "Curved Vee"
        optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Inactive19
        optFNeck16.Properties.RadioGroupIndex = 1
        optFNeck16.Size = New Size(95, 19)
        optFNeck16.TabIndex = 6
    End Sub
End Class
