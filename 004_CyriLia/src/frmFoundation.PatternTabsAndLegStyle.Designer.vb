Partial Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFoundation))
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
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.webFitDefaults = New System.Windows.Forms.WebBrowser()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.webDimensions = New System.Windows.Forms.WebBrowser()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.optLeotardLegStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.optLeotardLegStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCrotchPanel = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraBack20 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBraStyleline1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraStyleline2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraStyleline3 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl52 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBraBack2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraBack1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl10 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBraSeam2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraSeam1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optNumCupSeams2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNumCupSeams1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBraShape0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape4 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle20 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle21 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle15 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle19 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle17 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle16 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle18 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle12 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpBNeck = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optLowerBraBand2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLowerBraBand1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck9 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl54 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optUpperCup3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optUpperCup2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optUpperCup1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle0 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpUClosure = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optClosure1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure5 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpPleats = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkNursing = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMastectomy = New DevExpress.XtraEditors.CheckEdit()
        Me.grpSideseam = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStrapStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStrapStyle0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStrapStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl19 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHipEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfWaistDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWaistEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCbWaistDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbChestEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretchType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl36 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl35 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbBraStretch3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBraStretch2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBraStretch1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBraStretch0 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.cmbBraStretch4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl46 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl45 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDartOverride = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCfWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFStrapOffset = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBraBand = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbStrapWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbUnderarmHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBStrapOffset = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBraHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.mnuGarments = New DevExpress.XtraBars.BarSubItem()
        Me.btnFitGarments = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFoundation = New DevExpress.XtraBars.BarButtonItem()
        Me.btnActivewear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPants = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSkirts = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSwimwear = New DevExpress.XtraBars.BarButtonItem()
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
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        CType(Me.optLeotardLegStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.optLeotardLegStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrotchPanel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraBack20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.optBraStyleline1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraStyleline2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraStyleline3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.XtraScrollableControl52.SuspendLayout()
        CType(Me.optBraBack2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraBack1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        Me.XtraScrollableControl10.SuspendLayout()
        CType(Me.optBraSeam2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraSeam1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.optNumCupSeams2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNumCupSeams1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.optBraShape0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optStyle20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBNeck.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.optLowerBraBand2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLowerBraBand1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.XtraScrollableControl54.SuspendLayout()
        CType(Me.optUpperCup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUpperCup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUpperCup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUClosure.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPleats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPleats.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.chkNursing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMastectomy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSideseam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSideseam.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optStrapStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStrapStyle0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStrapStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        Me.XtraScrollableControl19.SuspendLayout()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfWaistDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbWaistDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.cmbStretchType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl36.SuspendLayout()
        Me.XtraScrollableControl35.SuspendLayout()
        CType(Me.cmbBraStretch3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraStretch2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraStretch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraStretch0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraStretch4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl46.SuspendLayout()
        Me.XtraScrollableControl45.SuspendLayout()
        CType(Me.cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFStrapOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraBand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStrapWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnderarmHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBStrapOffset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBraHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.0094!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.9906!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl10, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1535, 893)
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
        Me.tabPatterns.Size = New System.Drawing.Size(669, 867)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        CType(Me.tabPatterns.Transition, DevExpress.Utils.Animation.ControlTransition).AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(663, 820)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(663, 820)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(657, 494)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(653, 490)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(334, 503)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(326, 314)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(322, 310)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 503)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(325, 314)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(321, 310)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(660, 814)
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
        Me.GroupControl51.Size = New System.Drawing.Size(660, 814)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 20)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(656, 792)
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
        Me.tabDefaults.Controls.Add(Me.GroupControl11)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(660, 814)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl11
        '
        Me.GroupControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl11.Appearance.Options.UseBackColor = True
        Me.GroupControl11.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.webFitDefaults)
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl11.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(660, 814)
        Me.GroupControl11.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 20)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(656, 792)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl13)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(660, 814)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl13
        '
        Me.GroupControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl13.Appearance.Options.UseBackColor = True
        Me.GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl13.AppearanceCaption.Options.UseFont = True
        Me.GroupControl13.Controls.Add(Me.webDimensions)
        Me.GroupControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl13.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(660, 814)
        Me.GroupControl13.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 20)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(656, 792)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(678, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(854, 867)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.Appearance.Options.UseFont = True
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(766, 725)
        Me.tabAll.TabIndex = 16
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSettings})
        CType(Me.tabAll.Transition, DevExpress.Utils.Animation.ControlTransition).AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.optLeotardLegStyle6)
        Me.tabStyle.Controls.Add(Me.optLeotardLegStyle5)
        Me.tabStyle.Controls.Add(Me.GroupControl16)
        Me.tabStyle.Controls.Add(Me.optBraBack20)
        Me.tabStyle.Controls.Add(Me.GroupControl1)
        Me.tabStyle.Controls.Add(Me.GroupControl12)
        Me.tabStyle.Controls.Add(Me.GroupControl10)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.GroupControl6)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.GroupControl8)
        Me.tabStyle.Controls.Add(Me.optStyle0)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.grpPleats)
        Me.tabStyle.Controls.Add(Me.grpSideseam)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(760, 678)
        Me.tabStyle.Text = "Style"
        '
        'optLeotardLegStyle6
        '
        Me.optLeotardLegStyle6.Location = New System.Drawing.Point(323, 620)
        Me.optLeotardLegStyle6.Name = "optLeotardLegStyle6"
        Me.optLeotardLegStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle6.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle6.Properties.Caption = "Little Boy"
        Me.optLeotardLegStyle6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle6.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle6.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle6.TabIndex = 134
        Me.optLeotardLegStyle6.TabStop = False
        Me.optLeotardLegStyle6.Tag = "5"
        Me.optLeotardLegStyle6.Visible = False
        '
        'optLeotardLegStyle5
        '
        Me.optLeotardLegStyle5.Location = New System.Drawing.Point(323, 595)
        Me.optLeotardLegStyle5.Name = "optLeotardLegStyle5"
        Me.optLeotardLegStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle5.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle5.Properties.Caption = "Little Boy"
        Me.optLeotardLegStyle5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle5.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle5.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle5.TabIndex = 133
        Me.optLeotardLegStyle5.TabStop = False
        Me.optLeotardLegStyle5.Tag = "5"
        Me.optLeotardLegStyle5.Visible = False
        '
        'GroupControl16
        '
        Me.GroupControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl16.Appearance.Options.UseBackColor = True
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.XtraScrollableControl15)
        Me.GroupControl16.Location = New System.Drawing.Point(521, 119)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(147, 184)
        Me.GroupControl16.TabIndex = 3
        Me.GroupControl16.Text = "Leg Style"
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl15.Controls.Add(Me.optLeotardLegStyle2)
        Me.XtraScrollableControl15.Controls.Add(Me.chkCrotchPanel)
        Me.XtraScrollableControl15.Controls.Add(Me.optLeotardLegStyle4)
        Me.XtraScrollableControl15.Controls.Add(Me.optLeotardLegStyle3)
        Me.XtraScrollableControl15.Controls.Add(Me.optLeotardLegStyle1)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(143, 162)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(19, 114)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(99, 2)
        Me.LabelControl3.TabIndex = 137
        '
        'optLeotardLegStyle2
        '
        Me.optLeotardLegStyle2.Enabled = False
        Me.optLeotardLegStyle2.Location = New System.Drawing.Point(10, 35)
        Me.optLeotardLegStyle2.Name = "optLeotardLegStyle2"
        Me.optLeotardLegStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle2.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle2.Properties.Caption = "High Hip Cut"
        Me.optLeotardLegStyle2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle2.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle2.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle2.TabIndex = 2
        Me.optLeotardLegStyle2.TabStop = False
        Me.optLeotardLegStyle2.Tag = "2"
        '
        'chkCrotchPanel
        '
        Me.chkCrotchPanel.EditValue = True
        Me.chkCrotchPanel.Enabled = False
        Me.chkCrotchPanel.Location = New System.Drawing.Point(18, 127)
        Me.chkCrotchPanel.Name = "chkCrotchPanel"
        Me.chkCrotchPanel.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrotchPanel.Properties.Appearance.Options.UseFont = True
        Me.chkCrotchPanel.Properties.Caption = "Crotch Panel"
        Me.chkCrotchPanel.Size = New System.Drawing.Size(100, 19)
        Me.chkCrotchPanel.TabIndex = 0
        '
        'optLeotardLegStyle4
        '
        Me.optLeotardLegStyle4.Enabled = False
        Me.optLeotardLegStyle4.Location = New System.Drawing.Point(10, 85)
        Me.optLeotardLegStyle4.Name = "optLeotardLegStyle4"
        Me.optLeotardLegStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle4.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle4.Properties.Caption = "Thigh Cut"
        Me.optLeotardLegStyle4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle4.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle4.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle4.TabIndex = 1
        Me.optLeotardLegStyle4.TabStop = False
        Me.optLeotardLegStyle4.Tag = "4"
        '
        'optLeotardLegStyle3
        '
        Me.optLeotardLegStyle3.Enabled = False
        Me.optLeotardLegStyle3.Location = New System.Drawing.Point(10, 60)
        Me.optLeotardLegStyle3.Name = "optLeotardLegStyle3"
        Me.optLeotardLegStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle3.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle3.Properties.Caption = "High Cut"
        Me.optLeotardLegStyle3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle3.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle3.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle3.TabIndex = 1
        Me.optLeotardLegStyle3.TabStop = False
        Me.optLeotardLegStyle3.Tag = "3"
        '
        'optLeotardLegStyle1
        '
        Me.optLeotardLegStyle1.EditValue = True
        Me.optLeotardLegStyle1.Enabled = False
        Me.optLeotardLegStyle1.Location = New System.Drawing.Point(10, 10)
        Me.optLeotardLegStyle1.Name = "optLeotardLegStyle1"
        Me.optLeotardLegStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeotardLegStyle1.Properties.Appearance.Options.UseFont = True
        Me.optLeotardLegStyle1.Properties.Caption = "Hip Cut"
        Me.optLeotardLegStyle1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optLeotardLegStyle1.Properties.RadioGroupIndex = 1
        Me.optLeotardLegStyle1.Size = New System.Drawing.Size(115, 19)
        Me.optLeotardLegStyle1.TabIndex = 1
        Me.optLeotardLegStyle1.Tag = "1"
        '
        'optBraBack20
        '
        Me.optBraBack20.Location = New System.Drawing.Point(179, 617)
        Me.optBraBack20.Name = "optBraBack20"
        Me.optBraBack20.Properties.Caption = "Split"
        Me.optBraBack20.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.optBraBack20.Properties.RadioGroupIndex = 1
        Me.optBraBack20.Size = New System.Drawing.Size(89, 19)
        Me.optBraBack20.TabIndex = 1
        Me.optBraBack20.TabStop = False
        Me.optBraBack20.Tag = "2"
        Me.optBraBack20.Visible = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
