Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        Me.XtraScrollableControl67.SuspendLayout()
        CType(Me.optFWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSideseam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSideseam.SuspendLayout()
        Me.XtraScrollableControl53.SuspendLayout()
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl41.SuspendLayout()
        Me.XtraScrollableControl40.SuspendLayout()
        CType(Me.optHemShape6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSleeve23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl26.SuspendLayout()
        Me.XtraScrollableControl68.SuspendLayout()
        CType(Me.optBWaistStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl55.SuspendLayout()
        CType(Me.chkBKickPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFKickPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPleats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPleats.SuspendLayout()
        Me.XtraScrollableControl54.SuspendLayout()
        CType(Me.chkCbBoxPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCfBoxPleat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.01575!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.98425!))
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1499, 819)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(662, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(834, 793)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(10, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(828, 773)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabPants, Me.tabSettings, Me.XtraTabPage1})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition1
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.grpBClosure)
        Me.tabStyle.Controls.Add(Me.optYokeSeam5)
        Me.tabStyle.Controls.Add(Me.optStyle23)
        Me.tabStyle.Controls.Add(Me.optYokeSeam3)
        Me.tabStyle.Controls.Add(Me.optFNeck21)
        Me.tabStyle.Controls.Add(Me.grpYokes)
        Me.tabStyle.Controls.Add(Me.optFNeck20)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.optStyle24)
        Me.tabStyle.Controls.Add(Me.GroupControl8)
        Me.tabStyle.Controls.Add(Me.optStyle21)
        Me.tabStyle.Controls.Add(Me.optStyle18)
        Me.tabStyle.Controls.Add(Me.GroupControl32)
        Me.tabStyle.Controls.Add(Me.GroupControl23)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.optFNeck8)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(826, 727)
        Me.tabStyle.Text = "Style"
        '
        'grpFNeck
        '
        Me.grpFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.grpFNeck.Appearance.Options.UseBackColor = True
        Me.grpFNeck.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFNeck.AppearanceCaption.Options.UseFont = True
        Me.grpFNeck.Controls.Add(Me.scrollFNeck)
        Me.grpFNeck.Location = New System.Drawing.Point(162, 11)
        Me.grpFNeck.Name = "grpFNeck"
        Me.grpFNeck.Size = New System.Drawing.Size(246, 440)
        Me.grpFNeck.TabIndex = 69
        Me.grpFNeck.Text = "Front Neck"
        '
        'scrollFNeck
        '
        Me.scrollFNeck.Appearance.BackColor = System.Drawing.Color.White
        Me.scrollFNeck.Appearance.Options.UseBackColor = True
        Me.scrollFNeck.Controls.Add(Me.LabelControl127)
        Me.scrollFNeck.Controls.Add(Me.optFNeck22)
        Me.scrollFNeck.Controls.Add(Me.optFNeck34)
        Me.scrollFNeck.Controls.Add(Me.optFNeck35)
        Me.scrollFNeck.Controls.Add(Me.optFNeck30)
        Me.scrollFNeck.Controls.Add(Me.optFNeck33)
        Me.scrollFNeck.Controls.Add(Me.optFNeck29)
        Me.scrollFNeck.Controls.Add(Me.optFNeck28)
        Me.scrollFNeck.Controls.Add(Me.optFNeck27)
        Me.scrollFNeck.Controls.Add(Me.optFNeck26)
        Me.scrollFNeck.Controls.Add(Me.optFNeck25)
        Me.scrollFNeck.Controls.Add(Me.optFNeck24)
        Me.scrollFNeck.Controls.Add(Me.optFNeck23)
        Me.scrollFNeck.Controls.Add(Me.optFNeck14)
        Me.scrollFNeck.Controls.Add(Me.optFNeck13)
        Me.scrollFNeck.Controls.Add(Me.optFNeck18)
        Me.scrollFNeck.Controls.Add(Me.optFNeck10)
        Me.scrollFNeck.Controls.Add(Me.optFNeck9)
        Me.scrollFNeck.Controls.Add(Me.optFNeck12)
        Me.scrollFNeck.Controls.Add(Me.optFNeck11)
        Me.scrollFNeck.Controls.Add(Me.optFNeck19)
        Me.scrollFNeck.Controls.Add(Me.optFNeck15)
        Me.scrollFNeck.Controls.Add(Me.optFNeck17)
        Me.scrollFNeck.Controls.Add(Me.optFNeck4)
        Me.scrollFNeck.Controls.Add(Me.optFNeck16)
        Me.scrollFNeck.Controls.Add(Me.optFNeck7)
        Me.scrollFNeck.Controls.Add(Me.optFNeck6)
        Me.scrollFNeck.Controls.Add(Me.optFNeck5)
        Me.scrollFNeck.Controls.Add(Me.optFNeck3)
        Me.scrollFNeck.Controls.Add(Me.optFNeck2)
        Me.scrollFNeck.Controls.Add(Me.optFNeck1)
        Me.scrollFNeck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scrollFNeck.Location = New System.Drawing.Point(2, 22)
        Me.scrollFNeck.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scrollFNeck.Name = "scrollFNeck"
        Me.scrollFNeck.Size = New System.Drawing.Size(242, 416)
        Me.scrollFNeck.TabIndex = 0
        Me.scrollFNeck.Tag = "2"
        '
        'LabelControl127
        '
        Me.LabelControl127.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl127.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl127.Appearance.Options.UseBackColor = True
        Me.LabelControl127.Appearance.Options.UseFont = True
        Me.LabelControl127.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl127.Location = New System.Drawing.Point(112, 2)
        Me.LabelControl127.Name = "LabelControl127"
        Me.LabelControl127.Size = New System.Drawing.Size(2, 390)
        Me.LabelControl127.TabIndex = 152
        '
        'optFNeck22
        '
        Me.optFNeck22.Location = New System.Drawing.Point(130, 126)
        Me.optFNeck22.Name = "optFNeck22"
        Me.optFNeck22.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck22.Properties.Appearance.Options.UseFont = True
        Me.optFNeck22.Properties.Caption = "Straight"
        Me.optFNeck22.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck22.Properties.RadioGroupIndex = 1
        Me.optFNeck22.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck22.TabIndex = 24
        Me.optFNeck22.TabStop = False
        Me.optFNeck22.Tag = "22"
        '
        'optFNeck34
        '
        Me.optFNeck34.Location = New System.Drawing.Point(7, 285)
        Me.optFNeck34.Name = "optFNeck34"
        Me.optFNeck34.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck34.Properties.Appearance.Options.UseFont = True
        Me.optFNeck34.Properties.Caption = "Shelley"
        Me.optFNeck34.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck34.Properties.RadioGroupIndex = 1
        Me.optFNeck34.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck34.TabIndex = 19
        Me.optFNeck34.TabStop = False
        Me.optFNeck34.Tag = "34"
        '
        'optFNeck35
        '
        Me.optFNeck35.Location = New System.Drawing.Point(130, 310)
        Me.optFNeck35.Name = "optFNeck35"
        Me.optFNeck35.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck35.Properties.Appearance.Options.UseFont = True
        Me.optFNeck35.Properties.Caption = "Sally"
        Me.optFNeck35.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck35.Properties.RadioGroupIndex = 1
        Me.optFNeck35.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck35.TabIndex = 19
        Me.optFNeck35.TabStop = False
        Me.optFNeck35.Tag = "35"
        '
        'optFNeck30
        '
        Me.optFNeck30.Location = New System.Drawing.Point(130, 287)
        Me.optFNeck30.Name = "optFNeck30"
        Me.optFNeck30.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck30.Properties.Appearance.Options.UseFont = True
        Me.optFNeck30.Properties.Caption = "Diagonal"
        Me.optFNeck30.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck30.Properties.RadioGroupIndex = 1
        Me.optFNeck30.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck30.TabIndex = 19
        Me.optFNeck30.TabStop = False
        Me.optFNeck30.Tag = "30"
        '
        'optFNeck33
        '
        Me.optFNeck33.Location = New System.Drawing.Point(7, 55)
        Me.optFNeck33.Name = "optFNeck33"
        Me.optFNeck33.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck33.Properties.Appearance.Options.UseFont = True
        Me.optFNeck33.Properties.Caption = "Crew Neck"
        Me.optFNeck33.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck33.Properties.RadioGroupIndex = 1
        Me.optFNeck33.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck33.TabIndex = 19
        Me.optFNeck33.TabStop = False
        Me.optFNeck33.Tag = "33"
        '
        'optFNeck29
        '
        Me.optFNeck29.Location = New System.Drawing.Point(130, 264)
        Me.optFNeck29.Name = "optFNeck29"
        Me.optFNeck29.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck29.Properties.Appearance.Options.UseFont = True
        Me.optFNeck29.Properties.Caption = "Vee Front"
        Me.optFNeck29.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck29.Properties.RadioGroupIndex = 1
        Me.optFNeck29.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck29.TabIndex = 19
        Me.optFNeck29.TabStop = False
        Me.optFNeck29.Tag = "29"
        '
        'optFNeck28
        '
        Me.optFNeck28.Location = New System.Drawing.Point(7, 32)
        Me.optFNeck28.Name = "optFNeck28"
        Me.optFNeck28.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck28.Properties.Appearance.Options.UseFont = True
        Me.optFNeck28.Properties.Caption = "Jeweled Vee"
        Me.optFNeck28.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck28.Properties.RadioGroupIndex = 1
        Me.optFNeck28.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck28.TabIndex = 19
        Me.optFNeck28.TabStop = False
        Me.optFNeck28.Tag = "28"
        '
        'optFNeck27
        '
        Me.optFNeck27.Location = New System.Drawing.Point(130, 241)
        Me.optFNeck27.Name = "optFNeck27"
        Me.optFNeck27.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck27.Properties.Appearance.Options.UseFont = True
        Me.optFNeck27.Properties.Caption = "Taj"
        Me.optFNeck27.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck27.Properties.RadioGroupIndex = 1
        Me.optFNeck27.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck27.TabIndex = 19
        Me.optFNeck27.TabStop = False
        Me.optFNeck27.Tag = "27"
        '
        'optFNeck26
        '
        Me.optFNeck26.Location = New System.Drawing.Point(130, 218)
        Me.optFNeck26.Name = "optFNeck26"
        Me.optFNeck26.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck26.Properties.Appearance.Options.UseFont = True
        Me.optFNeck26.Properties.Caption = "Stepped"
        Me.optFNeck26.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck26.Properties.RadioGroupIndex = 1
        Me.optFNeck26.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck26.TabIndex = 19
        Me.optFNeck26.TabStop = False
        Me.optFNeck26.Tag = "26"
        '
        'optFNeck25
        '
        Me.optFNeck25.Location = New System.Drawing.Point(130, 195)
        Me.optFNeck25.Name = "optFNeck25"
        Me.optFNeck25.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck25.Properties.Appearance.Options.UseFont = True
        Me.optFNeck25.Properties.Caption = "Shirred"
        Me.optFNeck25.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck25.Properties.RadioGroupIndex = 1
        Me.optFNeck25.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck25.TabIndex = 19
        Me.optFNeck25.TabStop = False
        Me.optFNeck25.Tag = "25"
        '
        'optFNeck24
        '
        Me.optFNeck24.Location = New System.Drawing.Point(130, 172)
        Me.optFNeck24.Name = "optFNeck24"
        Me.optFNeck24.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck24.Properties.Appearance.Options.UseFont = True
        Me.optFNeck24.Properties.Caption = "Pleated"
        Me.optFNeck24.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck24.Properties.RadioGroupIndex = 1
        Me.optFNeck24.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck24.TabIndex = 19
        Me.optFNeck24.TabStop = False
        Me.optFNeck24.Tag = "24"
        '
        'optFNeck23
        '
        Me.optFNeck23.Location = New System.Drawing.Point(130, 149)
        Me.optFNeck23.Name = "optFNeck23"
        Me.optFNeck23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck23.Properties.Appearance.Options.UseFont = True
        Me.optFNeck23.Properties.Caption = "Sabrina"
        Me.optFNeck23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck23.Properties.RadioGroupIndex = 1
        Me.optFNeck23.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck23.TabIndex = 19
        Me.optFNeck23.TabStop = False
        Me.optFNeck23.Tag = "23"
        '
        'optFNeck14
        '
        Me.optFNeck14.Location = New System.Drawing.Point(130, 101)
        Me.optFNeck14.Name = "optFNeck14"
        Me.optFNeck14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck14.Properties.Appearance.Options.UseFont = True
        Me.optFNeck14.Properties.Caption = "Band"
        Me.optFNeck14.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck14.Properties.RadioGroupIndex = 1
        Me.optFNeck14.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck14.TabIndex = 18
        Me.optFNeck14.TabStop = False
        Me.optFNeck14.Tag = "14"
        '
        'optFNeck13
        '
        Me.optFNeck13.Location = New System.Drawing.Point(130, 78)
        Me.optFNeck13.Name = "optFNeck13"
        Me.optFNeck13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck13.Properties.Appearance.Options.UseFont = True
        Me.optFNeck13.Properties.Caption = "Surplice"
        Me.optFNeck13.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck13.Properties.RadioGroupIndex = 1
        Me.optFNeck13.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck13.TabIndex = 17
        Me.optFNeck13.TabStop = False
        Me.optFNeck13.Tag = "13"
        '
        'optFNeck18
        '
        Me.optFNeck18.Location = New System.Drawing.Point(7, 358)
        Me.optFNeck18.Name = "optFNeck18"
        Me.optFNeck18.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck18.Properties.Appearance.Options.UseFont = True
        Me.optFNeck18.Properties.Caption = "Diamond"
        Me.optFNeck18.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck18.Properties.RadioGroupIndex = 1
        Me.optFNeck18.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck18.TabIndex = 16
        Me.optFNeck18.TabStop = False
        Me.optFNeck18.Tag = "18"
        '
        'optFNeck10
        '
        Me.optFNeck10.Location = New System.Drawing.Point(7, 334)
        Me.optFNeck10.Name = "optFNeck10"
        Me.optFNeck10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck10.Properties.Appearance.Options.UseFont = True
        Me.optFNeck10.Properties.Caption = "Keyhole"
        Me.optFNeck10.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck10.Properties.RadioGroupIndex = 1
        Me.optFNeck10.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck10.TabIndex = 15
        Me.optFNeck10.TabStop = False
        Me.optFNeck10.Tag = "10"
        '
        'optFNeck9
        '
        Me.optFNeck9.Location = New System.Drawing.Point(7, 310)
        Me.optFNeck9.Name = "optFNeck9"
        Me.optFNeck9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck9.Properties.Appearance.Options.UseFont = True
        Me.optFNeck9.Properties.Caption = "Triangle"
        Me.optFNeck9.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck9.Properties.RadioGroupIndex = 1
        Me.optFNeck9.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck9.TabIndex = 14
        Me.optFNeck9.TabStop = False
        Me.optFNeck9.Tag = "9"
        '
        'optFNeck12
        '
        Me.optFNeck12.Location = New System.Drawing.Point(130, 55)
        Me.optFNeck12.Name = "optFNeck12"
        Me.optFNeck12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck12.Properties.Appearance.Options.UseFont = True
        Me.optFNeck12.Properties.Caption = "Shawl"
        Me.optFNeck12.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck12.Properties.RadioGroupIndex = 1
        Me.optFNeck12.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck12.TabIndex = 13
        Me.optFNeck12.TabStop = False
        Me.optFNeck12.Tag = "12"
        '
        'optFNeck11
        '
        Me.optFNeck11.Location = New System.Drawing.Point(130, 32)
        Me.optFNeck11.Name = "optFNeck11"
        Me.optFNeck11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck11.Properties.Appearance.Options.UseFont = True
        Me.optFNeck11.Properties.Caption = "Lapel"
        Me.optFNeck11.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck11.Properties.RadioGroupIndex = 1
        Me.optFNeck11.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck11.TabIndex = 12
        Me.optFNeck11.TabStop = False
        Me.optFNeck11.Tag = "11"
        '
        'optFNeck19
        '
        Me.optFNeck19.Location = New System.Drawing.Point(130, 9)
        Me.optFNeck19.Name = "optFNeck19"
        Me.optFNeck19.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck19.Properties.Appearance.Options.UseFont = True
        Me.optFNeck19.Properties.Caption = "Horseshoe"
        Me.optFNeck19.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck19.Properties.RadioGroupIndex = 1
        Me.optFNeck19.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck19.TabIndex = 11
        Me.optFNeck19.TabStop = False
        Me.optFNeck19.Tag = "19"
        '
        'optFNeck15
        '
        Me.optFNeck15.Location = New System.Drawing.Point(7, 262)
        Me.optFNeck15.Name = "optFNeck15"
        Me.optFNeck15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck15.Properties.Appearance.Options.UseFont = True
        Me.optFNeck15.Properties.Caption = "Built Up"
        Me.optFNeck15.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck15.Properties.RadioGroupIndex = 1
        Me.optFNeck15.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck15.TabIndex = 15
        Me.optFNeck15.TabStop = False
        Me.optFNeck15.Tag = "15"
        '
        'optFNeck17
        '
        Me.optFNeck17.Location = New System.Drawing.Point(7, 170)
        Me.optFNeck17.Name = "optFNeck17"
        Me.optFNeck17.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck17.Properties.Appearance.Options.UseFont = True
        Me.optFNeck17.Properties.Caption = "Vee Boat"
        Me.optFNeck17.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck17.Properties.RadioGroupIndex = 1
        Me.optFNeck17.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck17.TabIndex = 8
        Me.optFNeck17.TabStop = False
        Me.optFNeck17.Tag = "17"
        '
        'optFNeck4
        '
        Me.optFNeck4.Location = New System.Drawing.Point(7, 147)
        Me.optFNeck4.Name = "optFNeck4"
        Me.optFNeck4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck4.Properties.Appearance.Options.UseFont = True
        Me.optFNeck4.Properties.Caption = "Boat"
        Me.optFNeck4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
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
        Me.optFNeck16.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck16.Properties.RadioGroupIndex = 1
        Me.optFNeck16.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck16.TabIndex = 6
        Me.optFNeck16.TabStop = False
        Me.optFNeck16.Tag = "16"
        '
        'optFNeck7
        '
        Me.optFNeck7.Location = New System.Drawing.Point(7, 239)
        Me.optFNeck7.Name = "optFNeck7"
        Me.optFNeck7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck7.Properties.Appearance.Options.UseFont = True
        Me.optFNeck7.Properties.Caption = "Funnel"
        Me.optFNeck7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck7.Properties.RadioGroupIndex = 1
        Me.optFNeck7.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck7.TabIndex = 5
        Me.optFNeck7.TabStop = False
        Me.optFNeck7.Tag = "7"
        '
        'optFNeck6
        '
        Me.optFNeck6.Location = New System.Drawing.Point(7, 216)
        Me.optFNeck6.Name = "optFNeck6"
        Me.optFNeck6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck6.Properties.Appearance.Options.UseFont = True
        Me.optFNeck6.Properties.Caption = "Square"
        Me.optFNeck6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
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
        Me.optFNeck5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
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
        Me.optFNeck3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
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
        Me.optFNeck2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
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
        Me.optFNeck1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck1.Properties.RadioGroupIndex = 1
        Me.optFNeck1.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck1.TabIndex = 0
        Me.optFNeck1.Tag = "1"
        '
        'grpBClosure
        '
        Me.grpBClosure.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBClosure.Appearance.Options.UseBackColor = True
        Me.grpBClosure.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBClosure.AppearanceCaption.Options.UseFont = True
        Me.grpBClosure.Controls.Add(Me.XtraScrollableControl3)
        Me.grpBClosure.Location = New System.Drawing.Point(165, 462)
        Me.grpBClosure.Name = "grpBClosure"
        Me.grpBClosure.Size = New System.Drawing.Size(134, 138)
        Me.grpBClosure.TabIndex = 68
        Me.grpBClosure.Text = "Back Closure"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optBClosure0)
        Me.XtraScrollableControl3.Controls.Add(Me.optBClosure3)
        Me.XtraScrollableControl3.Controls.Add(Me.optBClosure2)
        Me.XtraScrollableControl3.Controls.Add(Me.optBClosure1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(130, 114)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optBClosure0
        '
        Me.optBClosure0.EditValue = True
        Me.optBClosure0.Location = New System.Drawing.Point(8, 9)
        Me.optBClosure0.Name = "optBClosure0"
        Me.optBClosure0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure0.Properties.Appearance.Options.UseFont = True
        Me.optBClosure0.Properties.Caption = "No Closure"
        Me.optBClosure0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optBClosure0.Properties.RadioGroupIndex = 1
        Me.optBClosure0.Size = New System.Drawing.Size(105, 19)
        Me.optBClosure0.TabIndex = 1
        Me.optBClosure0.Tag = "0"
        '
        'optBClosure3
        '
        Me.optBClosure3.Location = New System.Drawing.Point(8, 84)
        Me.optBClosure3.Name = "optBClosure3"
        Me.optBClosure3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure3.Properties.Appearance.Options.UseFont = True
        Me.optBClosure3.Properties.Caption = "Back Placket"
        Me.optBClosure3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optBClosure3.Properties.RadioGroupIndex = 1
        Me.optBClosure3.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure3.TabIndex = 0
        Me.optBClosure3.TabStop = False
        Me.optBClosure3.Tag = "3"
        '
        'optBClosure2
        '
        Me.optBClosure2.Location = New System.Drawing.Point(8, 59)
        Me.optBClosure2.Name = "optBClosure2"
        Me.optBClosure2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure2.Properties.Appearance.Options.UseFont = True
        Me.optBClosure2.Properties.Caption = "Back Gusset"
        Me.optBClosure2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optBClosure2.Properties.RadioGroupIndex = 1
        Me.optBClosure2.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure2.TabIndex = 0
        Me.optBClosure2.TabStop = False
        Me.optBClosure2.Tag = "2"
        '
        'optBClosure1
        '
        Me.optBClosure1.Location = New System.Drawing.Point(8, 34)
        Me.optBClosure1.Name = "optBClosure1"
        Me.optBClosure1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBClosure1.Properties.Appearance.Options.UseFont = True
        Me.optBClosure1.Properties.Caption = "Back Zipper"
        Me.optBClosure1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optBClosure1.Properties.RadioGroupIndex = 1
        Me.optBClosure1.Size = New System.Drawing.Size(103, 19)
        Me.optBClosure1.TabIndex = 0
        Me.optBClosure1.TabStop = False
        Me.optBClosure1.Tag = "1"
        '
        'optYokeSeam5
        '
        Me.optYokeSeam5.Enabled = False
        Me.optYokeSeam5.Location = New System.Drawing.Point(593, 634)
        Me.optYokeSeam5.Name = "optYokeSeam5"
        Me.optYokeSeam5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam5.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam5.Properties.Caption = "Tuxedo"
        Me.optYokeSeam5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optYokeSeam5.Properties.RadioGroupIndex = 2
        Me.optYokeSeam5.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam5.TabIndex = 22
        Me.optYokeSeam5.TabStop = False
        Me.optYokeSeam5.Tag = "5"
        Me.optYokeSeam5.Visible = False
        '
        'optStyle23
        '
        Me.optStyle23.Location = New System.Drawing.Point(468, 620)
        Me.optStyle23.Name = "optStyle23"
        Me.optStyle23.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle23.Properties.Appearance.Options.UseFont = True
        Me.optStyle23.Properties.Caption = "Victorian"
        Me.optStyle23.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optStyle23.Properties.RadioGroupIndex = 1
        Me.optStyle23.Size = New System.Drawing.Size(89, 19)
        Me.optStyle23.TabIndex = 24
        Me.optStyle23.TabStop = False
        Me.optStyle23.Tag = "23"
        Me.optStyle23.Visible = False
        '
        'optYokeSeam3
        '
        Me.optYokeSeam3.Enabled = False
        Me.optYokeSeam3.Location = New System.Drawing.Point(592, 609)
        Me.optYokeSeam3.Name = "optYokeSeam3"
        Me.optYokeSeam3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYokeSeam3.Properties.Appearance.Options.UseFont = True
        Me.optYokeSeam3.Properties.Caption = "Chest"
        Me.optYokeSeam3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optYokeSeam3.Properties.RadioGroupIndex = 2
        Me.optYokeSeam3.Size = New System.Drawing.Size(105, 19)
        Me.optYokeSeam3.TabIndex = 22
        Me.optYokeSeam3.TabStop = False
        Me.optYokeSeam3.Tag = "3"
        Me.optYokeSeam3.Visible = False
        '
        'optFNeck21
        '
        Me.optFNeck21.Location = New System.Drawing.Point(343, 566)
        Me.optFNeck21.Name = "optFNeck21"
        Me.optFNeck21.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFNeck21.Properties.Appearance.Options.UseFont = True
        Me.optFNeck21.Properties.Caption = "Pleated Cowl"
        Me.optFNeck21.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style3D
        Me.optFNeck21.Properties.RadioGroupIndex = 1
        Me.optFNeck21.Size = New System.Drawing.Size(95, 19)
        Me.optFNeck21.TabIndex = 23
        Me.optFNeck21.TabStop = False
        Me.optFNeck21.Tag = "21"
        Me.optFNeck21.Visible = False
        '
        'grpYokes
        '
        Me.grpYokes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpYokes.Appearance.Options.UseBackColor = True
    End Sub

End Class
