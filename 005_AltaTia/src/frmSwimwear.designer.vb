Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmSwimwear))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabPatterns = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPatt = New DevExpress.XtraTab.XtraTabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD3 = New CADEngine.NET.CADControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD2 = New CADEngine.NET.CADControl()
        Me.tabSummary = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl51 = New DevExpress.XtraEditors.GroupControl()
        Me.webSummary = New System.Windows.Forms.WebBrowser()
        Me.webPrint = New System.Windows.Forms.WebBrowser()
        Me.tabDefaults = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.webFitDefaults = New System.Windows.Forms.WebBrowser()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.webDimensions = New System.Windows.Forms.WebBrowser()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.optPanties5 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpStyleline = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyleline3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyleline2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyleline1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optPanties4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpLegCut1 = New DevExpress.XtraEditors.GroupControl()
        Me.grpLegCut = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optLegCut5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLegCut4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLegCut3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLegCut2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLegCut1 = New DevExpress.XtraEditors.CheckEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBodiceStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl25 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBNeckLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFNeckLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl94 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBNeckReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFNeckReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl108 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl123 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl124 = New DevExpress.XtraEditors.LabelControl()
        Me.seBNeckUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFNeckUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl48 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl42 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl41 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbBNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbRuffleWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl37 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl36 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStrapWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.mnuGarments = New DevExpress.XtraBars.BarSubItem()
        Me.btnFitGarments = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBlouses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDresses = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJackets = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJumpsuits = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkirts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSwimwear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnToddlers = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInfants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAccessories = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHome = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCharts = New DevExpress.XtraBars.BarButtonItem()
        Me.tbDefaults = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSloper = New DevExpress.XtraBars.BarButtonItem()
        Me.tbView = New DevExpress.XtraBars.BarSubItem()
        Me.tbZoomAll = New DevExpress.XtraBars.BarButtonItem()
        Me.tbZoomWin = New DevExpress.XtraBars.BarButtonItem()
        Me.tbFullScreen = New DevExpress.XtraBars.BarButtonItem()
        Me.tbDecimal = New DevExpress.XtraBars.BarButtonItem()
        Me.tbEase = New DevExpress.XtraBars.BarButtonItem()
        Me.tbSave = New DevExpress.XtraBars.BarButtonItem()
        Me.tbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.tbHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.tbCalc = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabPatterns, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPatterns.SuspendLayout()
        Me.tabPatt.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        CType(Me.GroupControl51, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl51.SuspendLayout()
        Me.tabDefaults.SuspendLayout()
        CType(Me.GroupControl12, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl15, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        CType(Me.optPanties5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyleline, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyleline.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.optStyleline3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyleline2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyleline1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.optPanties4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLegCut1, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegCut1.SuspendLayout()
        Me.grpLegCut.SuspendLayout()
        CType(Me.optLegCut5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyle, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optBodiceStyle4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.optStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl25, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.seBNeckLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBNeckUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.cmbStretch.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbBNeckDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl37, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl37.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        CType(Me.cmbHipDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCrotchWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStrapWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbSeams.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.21162!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.78838!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1410, 757)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabPatterns
        '
        Me.tabPatterns.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(673, 731)
        Me.tabPatterns.TabIndex = 20
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(671, 687)
        Me.tabPatt.Text = "Patterns"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 61.07692!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.92308!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(671, 687)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(665, 413)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(661, 409)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(338, 422)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(330, 262)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(326, 258)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 422)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(329, 262)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(325, 258)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(670, 639)
        Me.tabSummary.Text = "Style Summary"
        '
        'GroupControl51
        '
        Me.GroupControl51.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl51.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.Appearance.Options.UseFont = True
        Me.GroupControl51.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.webSummary)
        Me.GroupControl51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl51.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New System.Drawing.Size(670, 639)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 22)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(666, 615)
        Me.webSummary.TabIndex = 1
        '
        'webPrint
        '
        Me.webPrint.Location = New System.Drawing.Point(1053, 61)
        Me.webPrint.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New System.Drawing.Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'tabDefaults
        '
        Me.tabDefaults.Controls.Add(Me.GroupControl12)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(670, 639)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl12
        '
        Me.GroupControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl12.Appearance.Options.UseBackColor = True
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.webFitDefaults)
        Me.GroupControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl12.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(670, 639)
        Me.GroupControl12.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 22)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(666, 615)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl15)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(670, 639)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.webDimensions)
        Me.GroupControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl15.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(670, 639)
        Me.GroupControl15.TabIndex = 11
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 22)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(666, 615)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(682, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(725, 731)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(621, 663)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.optPanties5)
        Me.tabStyle.Controls.Add(Me.grpStyleline)
        Me.tabStyle.Controls.Add(Me.GroupControl1)
        Me.tabStyle.Controls.Add(Me.grpLegCut1)
        Me.tabStyle.Controls.Add(Me.picBack)
        Me.tabStyle.Controls.Add(Me.picFront)
        Me.tabStyle.Controls.Add(Me.picStylePicFront)
        Me.tabStyle.Controls.Add(Me.picStylePicBack)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl16)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(619, 619)
        Me.tabStyle.Text = "Style"
        '
        'optPanties5
        '
        Me.optPanties5.Enabled = False
        Me.optPanties5.Location = New System.Drawing.Point(166, 438)
        Me.optPanties5.Name = "optPanties5"
        Me.optPanties5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties5.Properties.Appearance.Options.UseFont = True
        Me.optPanties5.Properties.Caption = "String Bikini"
        Me.optPanties5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optPanties5.Properties.RadioGroupIndex = 1
        Me.optPanties5.Size = New System.Drawing.Size(110, 19)
        Me.optPanties5.TabIndex = 7
        Me.optPanties5.TabStop = False
        Me.optPanties5.Tag = "5"
        Me.optPanties5.Visible = False
        '
        'grpStyleline
        '
        Me.grpStyleline.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyleline.Appearance.Options.UseBackColor = True
        Me.grpStyleline.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyleline.AppearanceCaption.Options.UseFont = True
        Me.grpStyleline.Controls.Add(Me.XtraScrollableControl3)
        Me.grpStyleline.Location = New System.Drawing.Point(300, 11)
        Me.grpStyleline.Name = "grpStyleline"
        Me.grpStyleline.Size = New System.Drawing.Size(136, 138)
        Me.grpStyleline.TabIndex = 133
        Me.grpStyleline.Text = "Style Line"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.optStyleline3)
        Me.XtraScrollableControl3.Controls.Add(Me.optStyleline2)
        Me.XtraScrollableControl3.Controls.Add(Me.optStyleline1)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(132, 114)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'optStyleline3
        '
        Me.optStyleline3.Location = New System.Drawing.Point(10, 77)
        Me.optStyleline3.Name = "optStyleline3"
        Me.optStyleline3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline3.Properties.Appearance.Options.UseFont = True
        Me.optStyleline3.Properties.Caption = "Empire"
        Me.optStyleline3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyleline3.Properties.RadioGroupIndex = 1
        Me.optStyleline3.Size = New System.Drawing.Size(78, 19)
        Me.optStyleline3.TabIndex = 1
        Me.optStyleline3.TabStop = False
        Me.optStyleline3.Tag = "3"
        '
        'optStyleline2
        '
        Me.optStyleline2.Location = New System.Drawing.Point(10, 43)
        Me.optStyleline2.Name = "optStyleline2"
        Me.optStyleline2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline2.Properties.Appearance.Options.UseFont = True
        Me.optStyleline2.Properties.Caption = "Princess"
        Me.optStyleline2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyleline2.Properties.RadioGroupIndex = 1
        Me.optStyleline2.Size = New System.Drawing.Size(78, 19)
        Me.optStyleline2.TabIndex = 1
        Me.optStyleline2.TabStop = False
        Me.optStyleline2.Tag = "2"
        '
        'optStyleline1
        '
        Me.optStyleline1.EditValue = True
        Me.optStyleline1.Location = New System.Drawing.Point(10, 10)
        Me.optStyleline1.Name = "optStyleline1"
        Me.optStyleline1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyleline1.Properties.Appearance.Options.UseFont = True
        Me.optStyleline1.Properties.Caption = "None"
        Me.optStyleline1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyleline1.Properties.RadioGroupIndex = 1
        Me.optStyleline1.Size = New System.Drawing.Size(78, 19)
        Me.optStyleline1.TabIndex = 0
        Me.optStyleline1.Tag = "1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl1.Location = New System.Drawing.Point(156, 155)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(136, 182)
        Me.GroupControl1.TabIndex = 132
        Me.GroupControl1.Text = "Panty Style"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties4)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties3)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties2)
        Me.XtraScrollableControl4.Controls.Add(Me.optPanties1)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(132, 158)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optPanties4
        '
        Me.optPanties4.Enabled = False
        Me.optPanties4.Location = New System.Drawing.Point(8, 107)
        Me.optPanties4.Name = "optPanties4"
        Me.optPanties4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties4.Properties.Appearance.Options.UseFont = True
        Me.optPanties4.Properties.Caption = "Shorty"
        Me.optPanties4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optPanties4.Properties.RadioGroupIndex = 1
        Me.optPanties4.Size = New System.Drawing.Size(110, 19)
        Me.optPanties4.TabIndex = 6
        Me.optPanties4.TabStop = False
        Me.optPanties4.Tag = "4"
        '
        'optPanties3
        '
        Me.optPanties3.Enabled = False
        Me.optPanties3.Location = New System.Drawing.Point(8, 75)
        Me.optPanties3.Name = "optPanties3"
        Me.optPanties3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties3.Properties.Appearance.Options.UseFont = True
        Me.optPanties3.Properties.Caption = "Bikinis"
        Me.optPanties3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optPanties3.Properties.RadioGroupIndex = 1
        Me.optPanties3.Size = New System.Drawing.Size(110, 19)
        Me.optPanties3.TabIndex = 2
        Me.optPanties3.TabStop = False
        Me.optPanties3.Tag = "3"
        '
        'optPanties2
        '
        Me.optPanties2.Enabled = False
        Me.optPanties2.Location = New System.Drawing.Point(8, 44)
        Me.optPanties2.Name = "optPanties2"
        Me.optPanties2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties2.Properties.Appearance.Options.UseFont = True
        Me.optPanties2.Properties.Caption = "Hip Huggers"
        Me.optPanties2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optPanties2.Properties.RadioGroupIndex = 1
        Me.optPanties2.Size = New System.Drawing.Size(110, 19)
        Me.optPanties2.TabIndex = 1
        Me.optPanties2.TabStop = False
        Me.optPanties2.Tag = "2"
        '
        'optPanties1
        '
        Me.optPanties1.EditValue = True
        Me.optPanties1.Enabled = False
        Me.optPanties1.Location = New System.Drawing.Point(8, 13)
        Me.optPanties1.Name = "optPanties1"
        Me.optPanties1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPanties1.Properties.Appearance.Options.UseFont = True
        Me.optPanties1.Properties.Caption = "Briefs"
        Me.optPanties1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optPanties1.Properties.RadioGroupIndex = 1
        Me.optPanties1.Size = New System.Drawing.Size(110, 19)
        Me.optPanties1.TabIndex = 0
        Me.optPanties1.Tag = "1"
        '
        'grpLegCut1
        '
        Me.grpLegCut1.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut1.Appearance.Options.UseBackColor = True
        Me.grpLegCut1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLegCut1.AppearanceCaption.Options.UseFont = True
        Me.grpLegCut1.Controls.Add(Me.grpLegCut)
        Me.grpLegCut1.Location = New System.Drawing.Point(12, 155)
        Me.grpLegCut1.Name = "grpLegCut1"
        Me.grpLegCut1.Size = New System.Drawing.Size(136, 182)
        Me.grpLegCut1.TabIndex = 131
        Me.grpLegCut1.Text = "Leg Style"
        '
        'grpLegCut
        '
        Me.grpLegCut.Appearance.BackColor = System.Drawing.Color.White
        Me.grpLegCut.Appearance.Options.UseBackColor = True
        Me.grpLegCut.Controls.Add(Me.optLegCut5)
        Me.grpLegCut.Controls.Add(Me.optLegCut4)
        Me.grpLegCut.Controls.Add(Me.optLegCut3)
        Me.grpLegCut.Controls.Add(Me.optLegCut2)
        Me.grpLegCut.Controls.Add(Me.optLegCut1)
        Me.grpLegCut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLegCut.Location = New System.Drawing.Point(2, 22)
        Me.grpLegCut.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpLegCut.Name = "grpLegCut"
        Me.grpLegCut.Size = New System.Drawing.Size(132, 158)
        Me.grpLegCut.TabIndex = 0
        '
        'optLegCut5
        '
        Me.optLegCut5.Location = New System.Drawing.Point(10, 119)
        Me.optLegCut5.Name = "optLegCut5"
        Me.optLegCut5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut5.Properties.Appearance.Options.UseFont = True
        Me.optLegCut5.Properties.Caption = "Little Boy"
        Me.optLegCut5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optLegCut5.Properties.RadioGroupIndex = 1
        Me.optLegCut5.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut5.TabIndex = 7
        Me.optLegCut5.TabStop = False
        Me.optLegCut5.Tag = "5"
        '
        'optLegCut4
        '
        Me.optLegCut4.Location = New System.Drawing.Point(10, 92)
        Me.optLegCut4.Name = "optLegCut4"
        Me.optLegCut4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut4.Properties.Appearance.Options.UseFont = True
        Me.optLegCut4.Properties.Caption = "Thigh Cut"
        Me.optLegCut4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optLegCut4.Properties.RadioGroupIndex = 1
        Me.optLegCut4.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut4.TabIndex = 6
        Me.optLegCut4.TabStop = False
        Me.optLegCut4.Tag = "4"
        '
        'optLegCut3
        '
        Me.optLegCut3.Location = New System.Drawing.Point(10, 65)
        Me.optLegCut3.Name = "optLegCut3"
        Me.optLegCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut3.Properties.Appearance.Options.UseFont = True
        Me.optLegCut3.Properties.Caption = "High Cut"
        Me.optLegCut3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optLegCut3.Properties.RadioGroupIndex = 1
        Me.optLegCut3.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut3.TabIndex = 2
        Me.optLegCut3.TabStop = False
        Me.optLegCut3.Tag = "3"
        '
        'optLegCut2
        '
        Me.optLegCut2.Location = New System.Drawing.Point(10, 39)
        Me.optLegCut2.Name = "optLegCut2"
        Me.optLegCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut2.Properties.Appearance.Options.UseFont = True
        Me.optLegCut2.Properties.Caption = "High Hip Cut"
        Me.optLegCut2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optLegCut2.Properties.RadioGroupIndex = 1
        Me.optLegCut2.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut2.TabIndex = 1
        Me.optLegCut2.TabStop = False
        Me.optLegCut2.Tag = "2"
        '
        'optLegCut1
        '
        Me.optLegCut1.EditValue = True
        Me.optLegCut1.Location = New System.Drawing.Point(10, 13)
        Me.optLegCut1.Name = "optLegCut1"
        Me.optLegCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegCut1.Properties.Appearance.Options.UseFont = True
        Me.optLegCut1.Properties.Caption = "Hip Cut"
        Me.optLegCut1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optLegCut1.Properties.RadioGroupIndex = 1
        Me.optLegCut1.Size = New System.Drawing.Size(105, 19)
        Me.optLegCut1.TabIndex = 0
        Me.optLegCut1.Tag = "1"
        '
        'picBack
        '
        Me.picBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picBack.Location = New System.Drawing.Point(483, 476)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(82, 40)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBack.TabIndex = 130
        Me.picBack.TabStop = False
        Me.picBack.Visible = False
        '
        'picFront
        '
        Me.picFront.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picFront.Location = New System.Drawing.Point(394, 475)
        Me.picFront.Name = "picFront"
        Me.picFront.Size = New System.Drawing.Size(80, 40)
        Me.picFront.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFront.TabIndex = 129
        Me.picFront.TabStop = False
        Me.picFront.Visible = False
        '
        'picStylePicFront
        '
        Me.picStylePicFront.Location = New System.Drawing.Point(394, 522)
        Me.picStylePicFront.Name = "picStylePicFront"
        Me.picStylePicFront.Size = New System.Drawing.Size(80, 44)
        Me.picStylePicFront.TabIndex = 127
        Me.picStylePicFront.TabStop = False
        Me.picStylePicFront.Visible = False
        '
        'picStylePicBack
        '
        Me.picStylePicBack.Location = New System.Drawing.Point(483, 522)
        Me.picStylePicBack.Name = "picStylePicBack"
        Me.picStylePicBack.Size = New System.Drawing.Size(82, 44)
        Me.picStylePicBack.TabIndex = 128
        Me.picStylePicBack.TabStop = False
        Me.picStylePicBack.Visible = False
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(156, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(136, 138)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Bodice Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle1)
        Me.XtraScrollableControl2.Controls.Add(Me.optBodiceStyle2)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(132, 114)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'optBodiceStyle4
        '
        Me.optBodiceStyle4.Location = New System.Drawing.Point(8, 83)
        Me.optBodiceStyle4.Name = "optBodiceStyle4"
        Me.optBodiceStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle4.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle4.Properties.Caption = "Flounced"
        Me.optBodiceStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optBodiceStyle4.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle4.Size = New System.Drawing.Size(105, 19)
        Me.optBodiceStyle4.TabIndex = 1
        Me.optBodiceStyle4.TabStop = False
        Me.optBodiceStyle4.Tag = "4"
        '
        'optBodiceStyle3
        '
        Me.optBodiceStyle3.Location = New System.Drawing.Point(8, 58)
        Me.optBodiceStyle3.Name = "optBodiceStyle3"
        Me.optBodiceStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle3.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle3.Properties.Caption = "Halter"
        Me.optBodiceStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optBodiceStyle3.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optBodiceStyle3.TabIndex = 2
        Me.optBodiceStyle3.TabStop = False
        Me.optBodiceStyle3.Tag = "3"
        '
        'optBodiceStyle1
        '
        Me.optBodiceStyle1.EditValue = True
        Me.optBodiceStyle1.Location = New System.Drawing.Point(8, 8)
        Me.optBodiceStyle1.Name = "optBodiceStyle1"
        Me.optBodiceStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle1.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle1.Properties.Caption = "Tank"
        Me.optBodiceStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optBodiceStyle1.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optBodiceStyle1.TabIndex = 0
        Me.optBodiceStyle1.Tag = "1"
        '
        'optBodiceStyle2
        '
        Me.optBodiceStyle2.Location = New System.Drawing.Point(8, 33)
        Me.optBodiceStyle2.Name = "optBodiceStyle2"
        Me.optBodiceStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBodiceStyle2.Properties.Appearance.Options.UseFont = True
        Me.optBodiceStyle2.Properties.Caption = "Bandeau"
        Me.optBodiceStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optBodiceStyle2.Properties.RadioGroupIndex = 1
        Me.optBodiceStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optBodiceStyle2.TabIndex = 1
        Me.optBodiceStyle2.TabStop = False
        Me.optBodiceStyle2.Tag = "2"
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(12, 11)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(136, 138)
        Me.GroupControl16.TabIndex = 10
        Me.GroupControl16.Text = "Style"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl15.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(132, 114)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(10, 46)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Tankini"
        Me.optStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(105, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(10, 80)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Bikini"
        Me.optStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(105, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(10, 12)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Maillot"
        Me.optStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio2
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(105, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.GroupControl25)
        Me.tabSettings.Controls.Add(Me.GroupControl3)
        Me.tabSettings.Controls.Add(Me.GroupControl9)
        Me.tabSettings.Controls.Add(Me.LabelControl55)
        Me.tabSettings.Controls.Add(Me.GroupControl42)
        Me.tabSettings.Controls.Add(Me.cmbRuffleWidth)
        Me.tabSettings.Controls.Add(Me.GroupControl37)
        Me.tabSettings.Controls.Add(Me.GroupControl43)
        Me.tabSettings.ImageOptions.Image = CType(resources.GetObject("tabSettings.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(619, 619)
        Me.tabSettings.Text = "Settings"
        '
        'GroupControl25
        '
        Me.GroupControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl25.Appearance.Options.UseBackColor = True
        Me.GroupControl25.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl25.AppearanceCaption.Options.UseFont = True
        Me.GroupControl25.Controls.Add(Me.XtraScrollableControl8)
        Me.GroupControl25.Location = New System.Drawing.Point(218, 14)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl25.TabIndex = 142
        Me.GroupControl25.Text = "Neckline Shape"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.seBNeckLeftRight)
        Me.XtraScrollableControl8.Controls.Add(Me.seFNeckLeftRight)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl94)
        Me.XtraScrollableControl8.Controls.Add(Me.btnBNeckReset)
        Me.XtraScrollableControl8.Controls.Add(Me.btnFNeckReset)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl108)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl123)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl124)
        Me.XtraScrollableControl8.Controls.Add(Me.seBNeckUpDown)
        Me.XtraScrollableControl8.Controls.Add(Me.seFNeckUpDown)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'seBNeckLeftRight
        '
        Me.seBNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBNeckLeftRight.Name = "seBNeckLeftRight"
        Me.seBNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seBNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBNeckLeftRight.TabIndex = 132
        '
        'seFNeckLeftRight
        '
        Me.seFNeckLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFNeckLeftRight.Name = "seFNeckLeftRight"
        Me.seFNeckLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFNeckLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seFNeckLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFNeckLeftRight.TabIndex = 132
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl94.TabIndex = 31
        Me.LabelControl94.Text = "Left/Right"
        '
        'btnBNeckReset
        '
        Me.btnBNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBNeckReset.Appearance.Options.UseBackColor = True
        Me.btnBNeckReset.Appearance.Options.UseFont = True
        Me.btnBNeckReset.AutoSize = True
        Me.btnBNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBNeckReset.ImageOptions.Image = CType(resources.GetObject("btnBNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBNeckReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBNeckReset.Name = "btnBNeckReset"
        Me.btnBNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBNeckReset.TabIndex = 47
        '
        'btnFNeckReset
        '
        Me.btnFNeckReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFNeckReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFNeckReset.Appearance.Options.UseBackColor = True
        Me.btnFNeckReset.Appearance.Options.UseFont = True
        Me.btnFNeckReset.AutoSize = True
        Me.btnFNeckReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFNeckReset.ImageOptions.Image = CType(resources.GetObject("btnFNeckReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFNeckReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFNeckReset.Name = "btnFNeckReset"
        Me.btnFNeckReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFNeckReset.TabIndex = 47
        '
        'LabelControl108
        '
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl108.TabIndex = 31
        Me.LabelControl108.Text = "Up/Down"
        '
        'LabelControl123
        '
        Me.LabelControl123.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl123.Appearance.Options.UseFont = True
        Me.LabelControl123.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl123.Name = "LabelControl123"
        Me.LabelControl123.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl123.TabIndex = 31
        Me.LabelControl123.Text = "Front:"
        '
        'LabelControl124
        '
        Me.LabelControl124.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl124.Appearance.Options.UseFont = True
        Me.LabelControl124.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl124.Name = "LabelControl124"
        Me.LabelControl124.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl124.TabIndex = 30
        Me.LabelControl124.Text = "Back:"
        '
        'seBNeckUpDown
        '
        Me.seBNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBNeckUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBNeckUpDown.Name = "seBNeckUpDown"
        Me.seBNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seBNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBNeckUpDown.TabIndex = 132
        '
        'seFNeckUpDown
        '
        Me.seFNeckUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFNeckUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFNeckUpDown.Name = "seFNeckUpDown"
        Me.seFNeckUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFNeckUpDown.Properties.Appearance.Options.UseFont = True
        Me.seFNeckUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFNeckUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFNeckUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFNeckUpDown.TabIndex = 132
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl48)
        Me.GroupControl3.Location = New System.Drawing.Point(218, 144)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(209, 120)
        Me.GroupControl3.TabIndex = 141
        Me.GroupControl3.Text = "Armhole Shape"
        '
        'XtraScrollableControl48
        '
        Me.XtraScrollableControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl48.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmLeftRight)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl48.Controls.Add(Me.btnBArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.btnFArmReset)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl91)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl92)
        Me.XtraScrollableControl48.Controls.Add(Me.LabelControl93)
        Me.XtraScrollableControl48.Controls.Add(Me.seBArmUpDown)
        Me.XtraScrollableControl48.Controls.Add(Me.seFArmUpDown)
        Me.XtraScrollableControl48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl48.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl48.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl48.Name = "XtraScrollableControl48"
        Me.XtraScrollableControl48.Size = New System.Drawing.Size(205, 96)
        Me.XtraScrollableControl48.TabIndex = 0
        '
        'seBArmLeftRight
        '
        Me.seBArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmLeftRight.Location = New System.Drawing.Point(109, 59)
        Me.seBArmLeftRight.Name = "seBArmLeftRight"
        Me.seBArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBArmLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seBArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seBArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seBArmLeftRight.TabIndex = 132
        '
        'seFArmLeftRight
        '
        Me.seFArmLeftRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFArmLeftRight.Location = New System.Drawing.Point(109, 31)
        Me.seFArmLeftRight.Name = "seFArmLeftRight"
        Me.seFArmLeftRight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFArmLeftRight.Properties.Appearance.Options.UseFont = True
        Me.seFArmLeftRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFArmLeftRight.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFArmLeftRight.Properties.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Horizontal
        Me.seFArmLeftRight.Size = New System.Drawing.Size(65, 20)
        Me.seFArmLeftRight.TabIndex = 132
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(112, 11)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl16.TabIndex = 31
        Me.LabelControl16.Text = "Left/Right"
        '
        'btnBArmReset
        '
        Me.btnBArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnBArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBArmReset.Appearance.Options.UseBackColor = True
        Me.btnBArmReset.Appearance.Options.UseFont = True
        Me.btnBArmReset.AutoSize = True
        Me.btnBArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnBArmReset.ImageOptions.Image = CType(resources.GetObject("btnBArmReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBArmReset.Location = New System.Drawing.Point(177, 57)
        Me.btnBArmReset.Name = "btnBArmReset"
        Me.btnBArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnBArmReset.TabIndex = 47
        '
        'btnFArmReset
        '
        Me.btnFArmReset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnFArmReset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFArmReset.Appearance.Options.UseBackColor = True
        Me.btnFArmReset.Appearance.Options.UseFont = True
        Me.btnFArmReset.AutoSize = True
        Me.btnFArmReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnFArmReset.ImageOptions.Image = CType(resources.GetObject("btnFArmReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFArmReset.Location = New System.Drawing.Point(177, 29)
        Me.btnFArmReset.Name = "btnFArmReset"
        Me.btnFArmReset.Size = New System.Drawing.Size(24, 22)
        Me.btnFArmReset.TabIndex = 47
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.Location = New System.Drawing.Point(48, 11)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl91.TabIndex = 31
        Me.LabelControl91.Text = "Up/Down"
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(7, 36)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl92.TabIndex = 31
        Me.LabelControl92.Text = "Front:"
        '
        'LabelControl93
        '
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl93.Appearance.Options.UseFont = True
        Me.LabelControl93.Location = New System.Drawing.Point(7, 61)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl93.TabIndex = 30
        Me.LabelControl93.Text = "Back:"
        '
        'seBArmUpDown
        '
        Me.seBArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seBArmUpDown.Location = New System.Drawing.Point(48, 59)
        Me.seBArmUpDown.Name = "seBArmUpDown"
        Me.seBArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seBArmUpDown.Properties.Appearance.Options.UseFont = True
        Me.seBArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seBArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seBArmUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seBArmUpDown.TabIndex = 132
        '
        'seFArmUpDown
        '
        Me.seFArmUpDown.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seFArmUpDown.Location = New System.Drawing.Point(48, 31)
        Me.seFArmUpDown.Name = "seFArmUpDown"
        Me.seFArmUpDown.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seFArmUpDown.Properties.Appearance.Options.UseFont = True
        Me.seFArmUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seFArmUpDown.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.seFArmUpDown.Size = New System.Drawing.Size(55, 20)
        Me.seFArmUpDown.TabIndex = 132
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.XtraScrollableControl7)
        Me.GroupControl9.Location = New System.Drawing.Point(218, 272)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(209, 80)
        Me.GroupControl9.TabIndex = 128
        Me.GroupControl9.Text = "Stretch Type"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.cmbStretch)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(205, 56)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'cmbStretch
        '
        Me.cmbStretch.Location = New System.Drawing.Point(17, 17)
        Me.cmbStretch.Name = "cmbStretch"
        Me.cmbStretch.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStretch.Properties.Appearance.Options.UseFont = True
        Me.cmbStretch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStretch.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbStretch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStretch.Size = New System.Drawing.Size(159, 20)
        Me.cmbStretch.TabIndex = 34
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(35, 417)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl55.TabIndex = 25
        Me.LabelControl55.Text = "Hemline Width:"
        Me.LabelControl55.Visible = False
        '
        'GroupControl42
        '
        Me.GroupControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl42.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl42.Appearance.Options.UseBackColor = True
        Me.GroupControl42.Appearance.Options.UseFont = True
        Me.GroupControl42.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl42.AppearanceCaption.Options.UseFont = True
        Me.GroupControl42.Controls.Add(Me.XtraScrollableControl41)
        Me.GroupControl42.Location = New System.Drawing.Point(11, 256)
        Me.GroupControl42.Name = "GroupControl42"
        Me.GroupControl42.Size = New System.Drawing.Size(196, 96)
        Me.GroupControl42.TabIndex = 23
        Me.GroupControl42.Text = "Neckline Settings"
        '
        'XtraScrollableControl41
        '
        Me.XtraScrollableControl41.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl41.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl41.Controls.Add(Me.cmbBNeckDepth)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl59)
        Me.XtraScrollableControl41.Controls.Add(Me.LabelControl60)
        Me.XtraScrollableControl41.Controls.Add(Me.cmbFNeckDepth)
        Me.XtraScrollableControl41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl41.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl41.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl41.Name = "XtraScrollableControl41"
        Me.XtraScrollableControl41.Size = New System.Drawing.Size(192, 72)
        Me.XtraScrollableControl41.TabIndex = 0
        '
        'cmbBNeckDepth
        '
        Me.cmbBNeckDepth.Location = New System.Drawing.Point(117, 37)
        Me.cmbBNeckDepth.Name = "cmbBNeckDepth"
        Me.cmbBNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbBNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbBNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbBNeckDepth.TabIndex = 30
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl59.TabIndex = 24
        Me.LabelControl59.Text = "Back Neck Depth:"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl60.TabIndex = 23
        Me.LabelControl60.Text = "Front Neck Depth:"
        '
        'cmbFNeckDepth
        '
        Me.cmbFNeckDepth.EditValue = ""
        Me.cmbFNeckDepth.Location = New System.Drawing.Point(117, 11)
        Me.cmbFNeckDepth.Name = "cmbFNeckDepth"
        Me.cmbFNeckDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFNeckDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbFNeckDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFNeckDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbFNeckDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFNeckDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbFNeckDepth.TabIndex = 22
        '
        'cmbRuffleWidth
        '
        Me.cmbRuffleWidth.Enabled = False
        Me.cmbRuffleWidth.Location = New System.Drawing.Point(144, 414)
        Me.cmbRuffleWidth.Name = "cmbRuffleWidth"
        Me.cmbRuffleWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRuffleWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbRuffleWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRuffleWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbRuffleWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbRuffleWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbRuffleWidth.TabIndex = 24
        Me.cmbRuffleWidth.Visible = False
        '
        'GroupControl37
        '
        Me.GroupControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl37.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.Appearance.Options.UseBackColor = True
        Me.GroupControl37.Appearance.Options.UseFont = True
        Me.GroupControl37.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl37.AppearanceCaption.Options.UseFont = True
        Me.GroupControl37.Controls.Add(Me.XtraScrollableControl36)
        Me.GroupControl37.Location = New System.Drawing.Point(11, 115)
        Me.GroupControl37.Name = "GroupControl37"
        Me.GroupControl37.Size = New System.Drawing.Size(196, 118)
        Me.GroupControl37.TabIndex = 22
        Me.GroupControl37.Text = "Leotard Crotch Width"
        '
        'XtraScrollableControl36
        '
        Me.XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl36.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl36.Controls.Add(Me.cmbHipDepth)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbCrotchWidth)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl79)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl96)
        Me.XtraScrollableControl36.Controls.Add(Me.cmbStrapWidth)
        Me.XtraScrollableControl36.Controls.Add(Me.LabelControl71)
        Me.XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl36.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl36.Name = "XtraScrollableControl36"
        Me.XtraScrollableControl36.Size = New System.Drawing.Size(192, 94)
        Me.XtraScrollableControl36.TabIndex = 0
        '
        'cmbHipDepth
        '
        Me.cmbHipDepth.Enabled = False
        Me.cmbHipDepth.Location = New System.Drawing.Point(115, 62)
        Me.cmbHipDepth.Name = "cmbHipDepth"
        Me.cmbHipDepth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHipDepth.Properties.Appearance.Options.UseFont = True
        Me.cmbHipDepth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHipDepth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbHipDepth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHipDepth.Size = New System.Drawing.Size(63, 20)
        Me.cmbHipDepth.TabIndex = 37
        '
        'cmbCrotchWidth
        '
        Me.cmbCrotchWidth.Enabled = False
        Me.cmbCrotchWidth.Location = New System.Drawing.Point(117, 10)
        Me.cmbCrotchWidth.Name = "cmbCrotchWidth"
        Me.cmbCrotchWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCrotchWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbCrotchWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCrotchWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbCrotchWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCrotchWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbCrotchWidth.TabIndex = 45
        '
        'LabelControl79
        '
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Location = New System.Drawing.Point(13, 65)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl79.TabIndex = 36
        Me.LabelControl79.Text = "Hip Depth:"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(14, 13)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl96.TabIndex = 44
        Me.LabelControl96.Text = "Crotch Width"
        '
        'cmbStrapWidth
        '
        Me.cmbStrapWidth.Enabled = False
        Me.cmbStrapWidth.Location = New System.Drawing.Point(117, 36)
        Me.cmbStrapWidth.Name = "cmbStrapWidth"
        Me.cmbStrapWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStrapWidth.Properties.Appearance.Options.UseFont = True
        Me.cmbStrapWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStrapWidth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbStrapWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStrapWidth.Size = New System.Drawing.Size(63, 20)
        Me.cmbStrapWidth.TabIndex = 32
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Location = New System.Drawing.Point(14, 39)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl71.TabIndex = 26
        Me.LabelControl71.Text = "Strap Width:"
        '
        'GroupControl43
        '
        Me.GroupControl43.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl43.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl43.Appearance.Options.UseBackColor = True
        Me.GroupControl43.Appearance.Options.UseFont = True
        Me.GroupControl43.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl43.AppearanceCaption.Options.UseFont = True
        Me.GroupControl43.Controls.Add(Me.XtraScrollableControl42)
        Me.GroupControl43.Location = New System.Drawing.Point(11, 14)
        Me.GroupControl43.Name = "GroupControl43"
        Me.GroupControl43.Size = New System.Drawing.Size(196, 80)
        Me.GroupControl43.TabIndex = 12
        Me.GroupControl43.Text = "Allowances"
        '
        'XtraScrollableControl42
        '
        Me.XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl42.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl42.Controls.Add(Me.LabelControl67)
        Me.XtraScrollableControl42.Controls.Add(Me.cmbSeams)
        Me.XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl42.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl42.Name = "XtraScrollableControl42"
        Me.XtraScrollableControl42.Size = New System.Drawing.Size(192, 56)
        Me.XtraScrollableControl42.TabIndex = 0
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Location = New System.Drawing.Point(8, 20)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl67.TabIndex = 23
        Me.LabelControl67.Text = "Seams:"
        '
        'cmbSeams
        '
        Me.cmbSeams.Location = New System.Drawing.Point(117, 17)
        Me.cmbSeams.Name = "cmbSeams"
        Me.cmbSeams.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSeams.Properties.Appearance.Options.UseFont = True
        Me.cmbSeams.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeams.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.cmbSeams.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSeams.Size = New System.Drawing.Size(63, 20)
        Me.cmbSeams.TabIndex = 22
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl1, 2)
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1404, 2)
        Me.LabelControl1.TabIndex = 21
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("View", New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")), New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")), New DevExpress.XtraBars.BarManagerCategory("Garments", New System.Guid("42f1447c-ca47-423d-aa51-19581759212d"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tbZoomAll, Me.tbZoomWin, Me.tbFullScreen, Me.tbDecimal, Me.tbEase, Me.tbView, Me.tbHome, Me.tbCharts, Me.tbDefaults, Me.tbSloper, Me.tbSave, Me.tbPrint, Me.tbHelp, Me.tbCalc, Me.mnuGarments, Me.btnDresses, Me.btnJackets, Me.btnJumpsuits, Me.btnPants, Me.btnInfants, Me.btnSkirts, Me.btnAccessories, Me.btnFitGarments, Me.btnBlouses, Me.btnSwimwear, Me.btnToddlers})
        Me.barTools.MaxItemId = 30
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnuGarments, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHome, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCharts, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDefaults, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSloper, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbView, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbCalc, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.DrawSizeGrip = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'mnuGarments
        '
        Me.mnuGarments.Caption = "Garments"
        Me.mnuGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.mnuGarments.Id = 18
        Me.mnuGarments.ImageOptions.Image = CType(resources.GetObject("mnuGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.mnuGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.mnuGarments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFitGarments), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBlouses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDresses), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJackets), New DevExpress.XtraBars.LinkPersistInfo(Me.btnJumpsuits), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSkirts), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSwimwear), New DevExpress.XtraBars.LinkPersistInfo(Me.btnToddlers), New DevExpress.XtraBars.LinkPersistInfo(Me.btnInfants), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAccessories)})
        Me.mnuGarments.Name = "mnuGarments"
        '
        'btnFitGarments
        '
        Me.btnFitGarments.Caption = "Fit Garments"
        Me.btnFitGarments.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnFitGarments.Id = 26
        Me.btnFitGarments.ImageOptions.Image = CType(resources.GetObject("btnFitGarments.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFitGarments.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnFitGarments.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFitGarments.Name = "btnFitGarments"
        Me.btnFitGarments.Tag = "1"
        '
        'btnBlouses
        '
        Me.btnBlouses.Caption = "Tops"
        Me.btnBlouses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnBlouses.Id = 27
        Me.btnBlouses.ImageOptions.Image = CType(resources.GetObject("btnBlouses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBlouses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnBlouses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnBlouses.Name = "btnBlouses"
        Me.btnBlouses.Tag = "2"
        '
        'btnDresses
        '
        Me.btnDresses.Caption = "Dresses"
        Me.btnDresses.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnDresses.Id = 19
        Me.btnDresses.ImageOptions.Image = CType(resources.GetObject("btnDresses.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDresses.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDresses.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDresses.Name = "btnDresses"
        Me.btnDresses.Tag = "3"
        '
        'btnJackets
        '
        Me.btnJackets.Caption = "Jackets"
        Me.btnJackets.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJackets.Id = 20
        Me.btnJackets.ImageOptions.Image = CType(resources.GetObject("btnJackets.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJackets.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJackets.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJackets.Name = "btnJackets"
        Me.btnJackets.Tag = "4"
        '
        'btnJumpsuits
        '
        Me.btnJumpsuits.Caption = "Jumpsuits"
        Me.btnJumpsuits.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnJumpsuits.Id = 21
        Me.btnJumpsuits.ImageOptions.Image = CType(resources.GetObject("btnJumpsuits.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJumpsuits.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnJumpsuits.ItemAppearance.Normal.Options.UseFont = True
        Me.btnJumpsuits.Name = "btnJumpsuits"
        Me.btnJumpsuits.Tag = "5"
        '
        'btnPants
        '
        Me.btnPants.Caption = "Pants"
        Me.btnPants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnPants.Id = 22
        Me.btnPants.ImageOptions.Image = CType(resources.GetObject("btnPants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPants.Name = "btnPants"
        Me.btnPants.Tag = "6"
        '
        'btnSkirts
        '
        Me.btnSkirts.Caption = "Skirts"
        Me.btnSkirts.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSkirts.Id = 24
        Me.btnSkirts.ImageOptions.Image = CType(resources.GetObject("btnSkirts.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSkirts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSkirts.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSkirts.Name = "btnSkirts"
        Me.btnSkirts.Tag = "8"
        '
        'btnSwimwear
        '
        Me.btnSwimwear.Caption = "Swimwear"
        Me.btnSwimwear.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnSwimwear.Id = 28
        Me.btnSwimwear.ImageOptions.Image = CType(resources.GetObject("btnSwimwear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSwimwear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSwimwear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSwimwear.Name = "btnSwimwear"
        Me.btnSwimwear.Tag = "12"
        '
        'btnToddlers
        '
        Me.btnToddlers.Caption = "Toddlers"
        Me.btnToddlers.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnToddlers.Id = 29
        Me.btnToddlers.ImageOptions.Image = CType(resources.GetObject("btnToddlers.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToddlers.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToddlers.ItemAppearance.Normal.Options.UseFont = True
        Me.btnToddlers.Name = "btnToddlers"
        Me.btnToddlers.Tag = "14"
        '
        'btnInfants
        '
        Me.btnInfants.Caption = "Infants"
        Me.btnInfants.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnInfants.Id = 23
        Me.btnInfants.ImageOptions.Image = CType(resources.GetObject("btnInfants.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInfants.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnInfants.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfants.Name = "btnInfants"
        Me.btnInfants.Tag = "13"
        '
        'btnAccessories
        '
        Me.btnAccessories.Caption = "Accessories"
        Me.btnAccessories.CategoryGuid = New System.Guid("42f1447c-ca47-423d-aa51-19581759212d")
        Me.btnAccessories.Id = 25
        Me.btnAccessories.ImageOptions.Image = CType(resources.GetObject("btnAccessories.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAccessories.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnAccessories.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Tag = "9"
        '
        'tbHome
        '
        Me.tbHome.Caption = "Home"
        Me.tbHome.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHome.Id = 6
        Me.tbHome.ImageOptions.Image = CType(resources.GetObject("tbHome.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHome.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHome.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHome.Name = "tbHome"
        Me.tbHome.Tag = "tbHome"
        '
        'tbCharts
        '
        Me.tbCharts.Caption = "Charts"
        Me.tbCharts.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCharts.Id = 7
        Me.tbCharts.ImageOptions.Image = CType(resources.GetObject("tbCharts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCharts.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCharts.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCharts.Name = "tbCharts"
        Me.tbCharts.Tag = "tbCharts"
        '
        'tbDefaults
        '
        Me.tbDefaults.Caption = "Defaults"
        Me.tbDefaults.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbDefaults.Id = 8
        Me.tbDefaults.ImageOptions.Image = CType(resources.GetObject("tbDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDefaults.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDefaults.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDefaults.Name = "tbDefaults"
        Me.tbDefaults.Tag = "tbDefaults"
        '
        'tbSloper
        '
        Me.tbSloper.Caption = "Show Overlay"
        Me.tbSloper.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSloper.Id = 10
        Me.tbSloper.ImageOptions.Image = CType(resources.GetObject("tbSloper.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSloper.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSloper.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSloper.Name = "tbSloper"
        Me.tbSloper.Tag = "tbSloper"
        Me.tbSloper.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'tbView
        '
        Me.tbView.Caption = "View"
        Me.tbView.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbView.Id = 5
        Me.tbView.ImageOptions.Image = CType(resources.GetObject("tbView.ImageOptions.Image"), System.Drawing.Image)
        Me.tbView.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbView.ItemAppearance.Normal.Options.UseFont = True
        Me.tbView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomAll, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbZoomWin, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbFullScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbDecimal, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.tbEase, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.tbView.Name = "tbView"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Caption = "Zoom All"
        Me.tbZoomAll.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomAll.Id = 0
        Me.tbZoomAll.ImageOptions.Image = CType(resources.GetObject("tbZoomAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomAll.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Tag = "tbZoomAll"
        '
        'tbZoomWin
        '
        Me.tbZoomWin.Caption = "Zoom Window"
        Me.tbZoomWin.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbZoomWin.Id = 1
        Me.tbZoomWin.ImageOptions.Image = CType(resources.GetObject("tbZoomWin.ImageOptions.Image"), System.Drawing.Image)
        Me.tbZoomWin.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbZoomWin.ItemAppearance.Normal.Options.UseFont = True
        Me.tbZoomWin.Name = "tbZoomWin"
        Me.tbZoomWin.Tag = "tbZoomWin"
        '
        'tbFullScreen
        '
        Me.tbFullScreen.Caption = "Full Screen"
        Me.tbFullScreen.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbFullScreen.Id = 2
        Me.tbFullScreen.ImageOptions.Image = CType(resources.GetObject("tbFullScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.tbFullScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbFullScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.tbFullScreen.Name = "tbFullScreen"
        Me.tbFullScreen.Tag = "tbFullScreen"
        '
        'tbDecimal
        '
        Me.tbDecimal.Caption = "Decimal Chart"
        Me.tbDecimal.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbDecimal.Id = 3
        Me.tbDecimal.ImageOptions.Image = CType(resources.GetObject("tbDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDecimal.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbDecimal.ItemAppearance.Normal.Options.UseFont = True
        Me.tbDecimal.Name = "tbDecimal"
        Me.tbDecimal.Tag = "tbDecimal"
        '
        'tbEase
        '
        Me.tbEase.Caption = "Ease Chart"
        Me.tbEase.CategoryGuid = New System.Guid("77aa34c5-671e-4f3c-929e-c2359ca41349")
        Me.tbEase.Id = 4
        Me.tbEase.ImageOptions.Image = CType(resources.GetObject("tbEase.ImageOptions.Image"), System.Drawing.Image)
        Me.tbEase.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEase.ItemAppearance.Normal.Options.UseFont = True
        Me.tbEase.Name = "tbEase"
        Me.tbEase.Tag = "tbEase"
        '
        'tbSave
        '
        Me.tbSave.Caption = "Save"
        Me.tbSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbSave.Id = 11
        Me.tbSave.ImageOptions.Image = CType(resources.GetObject("tbSave.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSave.ItemAppearance.Normal.Options.UseFont = True
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Tag = "tbSave"
        '
        'tbPrint
        '
        Me.tbPrint.Caption = "Print"
        Me.tbPrint.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbPrint.Id = 12
        Me.tbPrint.ImageOptions.Image = CType(resources.GetObject("tbPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbPrint.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbPrint.ItemAppearance.Normal.Options.UseFont = True
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Tag = "tbPrint"
        '
        'tbHelp
        '
        Me.tbHelp.Caption = "Help"
        Me.tbHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbHelp.Id = 13
        Me.tbHelp.ImageOptions.Image = CType(resources.GetObject("tbHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.tbHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Tag = "tbHelp"
        '
        'tbCalc
        '
        Me.tbCalc.Caption = "Calc:"
        Me.tbCalc.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.tbCalc.Edit = Me.RepositoryItemCalcEdit1
        Me.tbCalc.Id = 15
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.ItemAppearance.Normal.Options.UseFont = True
        Me.tbCalc.Name = "tbCalc"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1410, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 807)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1410, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 757)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1410, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 757)
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.[Object]
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.RightTop
        Me.ToolTipController1.ToolTipStyle = DevExpress.Utils.ToolTipStyle.Windows7
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'frmSwimwear
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1410, 807)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmSwimwear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Swimwear"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.tabPatterns, ComponentModel.ISupportInitialize).EndInit()
        Me.tabPatterns.ResumeLayout(False)
        Me.tabPatt.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        CType(Me.GroupControl51, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl51.ResumeLayout(False)
        Me.tabDefaults.ResumeLayout(False)
        CType(Me.GroupControl12, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.tabDimensions.ResumeLayout(False)
        CType(Me.GroupControl15, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl15.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.tabAll, ComponentModel.ISupportInitialize).EndInit()
        Me.tabAll.ResumeLayout(False)
        Me.tabStyle.ResumeLayout(False)
        CType(Me.optPanties5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyleline, ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyleline.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.optStyleline3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyleline2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyleline1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.optPanties4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPanties3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPanties2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPanties1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLegCut1, ComponentModel.ISupportInitialize).EndInit()
        Me.grpLegCut1.ResumeLayout(False)
        Me.grpLegCut.ResumeLayout(False)
        CType(Me.optLegCut5.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLegCut4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLegCut3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLegCut2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLegCut1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFront, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStylePicFront, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStylePicBack, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStyle, ComponentModel.ISupportInitialize).EndInit()
        Me.grpStyle.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.optBodiceStyle4.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle1.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBodiceStyle2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        Me.XtraScrollableControl15.ResumeLayout(False)
        CType(Me.optStyle3.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optStyle1.Properties, ComponentModel.ISupportInitialize).EndInit()
        Me.tabSettings.ResumeLayout(False)
        Me.tabSettings.PerformLayout()
        CType(Me.GroupControl25, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.seBNeckLeftRight.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFNeckLeftRight.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seBNeckUpDown.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFNeckUpDown.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl48.ResumeLayout(False)
        Me.XtraScrollableControl48.PerformLayout()
        CType(Me.seBArmLeftRight.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFArmLeftRight.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seBArmUpDown.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seFArmUpDown.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        CType(Me.cmbStretch.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl42, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl42.ResumeLayout(False)
        Me.XtraScrollableControl41.ResumeLayout(False)
        Me.XtraScrollableControl41.PerformLayout()
        CType(Me.cmbBNeckDepth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFNeckDepth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRuffleWidth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl37, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl37.ResumeLayout(False)
        Me.XtraScrollableControl36.ResumeLayout(False)
        Me.XtraScrollableControl36.PerformLayout()
        CType(Me.cmbHipDepth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCrotchWidth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStrapWidth.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl43, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl43.ResumeLayout(False)
        Me.XtraScrollableControl42.ResumeLayout(False)
        Me.XtraScrollableControl42.PerformLayout()
        CType(Me.cmbSeams.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTools, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
