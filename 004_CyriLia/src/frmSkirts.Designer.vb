Partial Class frmSkirts
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TransitionType1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkirts))
        Dim TransitionType2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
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
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.webFitDefaults = New System.Windows.Forms.WebBrowser()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.webDimensions = New System.Windows.Forms.WebBrowser()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl39 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl38 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optHem0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optHem2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure17 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure16 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl40 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl39 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optGodetStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGodetStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optGodetStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure15 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpUClosure = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optClosure0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optClosure2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optWaistFit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaist10 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optWaist4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaist3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaist2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaist1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl59 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optSkirtLength5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirtLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl61 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl113 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl114 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl115 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl116 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket8 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPocket2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl117 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight8 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth8 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl118 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket7 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPocket3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl119 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight7 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth7 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl120 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPocket4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl121 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktWidth5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktHeight5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktWidth6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl122 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPocket5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLPocketWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.optLPocket4 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl33 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl32 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optLPocket9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket10 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLPocket0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbLPocketHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktBag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPktDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPktOpen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.cmbFHemDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.GroupControl38 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl37 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGodetWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbGodetHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbRuffleGathers = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRuffleWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optHem1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl19 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optHem5 = New DevExpress.XtraEditors.CheckEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.cmbSkirtGathers = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl18 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbBDartPosition = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFDartPosition = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl49 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSsDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLowWaist = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl88 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSsMove = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFlare = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl47 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl46 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLYokeDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl44 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl43 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbHipEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWaistEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbHem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl46 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl45 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbPanelWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbWaistband = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl100 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbButton = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFlareDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl17.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl39.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optHem0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl40.SuspendLayout()
        Me.XtraScrollableControl39.SuspendLayout()
        CType(Me.optGodetStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpUClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUClosure.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optClosure0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaist10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.optWaist4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaist3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaist2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaist1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.XtraScrollableControl59.SuspendLayout()
        CType(Me.optSkirtLength5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirtLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optStyle11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbPktWidth1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLPocketWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl33.SuspendLayout()
        Me.XtraScrollableControl32.SuspendLayout()
        CType(Me.optLPocket9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLPocketHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktBag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktOpen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.cmbFHemDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl38.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.cmbGodetWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGodetHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl15.SuspendLayout()
        Me.XtraScrollableControl19.SuspendLayout()
        CType(Me.cmbStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSkirtGathers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        Me.XtraScrollableControl18.SuspendLayout()
        CType(Me.cmbBDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl49.SuspendLayout()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLowWaist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsMove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl47.SuspendLayout()
        Me.XtraScrollableControl46.SuspendLayout()
        CType(Me.cmbLYokeDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl44.SuspendLayout()
        Me.XtraScrollableControl43.SuspendLayout()
        CType(Me.cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbHem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl46.SuspendLayout()
        Me.XtraScrollableControl45.SuspendLayout()
        CType(Me.cmbPanelWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistband.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlareDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl18, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1425, 870)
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
        Me.tabPatterns.Size = New System.Drawing.Size(659, 844)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = TransitionType1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(653, 797)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(653, 797)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(647, 480)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(643, 476)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(329, 489)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(321, 305)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(317, 301)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 489)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(320, 305)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(316, 301)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(650, 791)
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
        Me.GroupControl51.Size = New System.Drawing.Size(650, 791)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 20)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(646, 769)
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
        Me.tabDefaults.Controls.Add(Me.GroupControl17)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(650, 791)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.webFitDefaults)
        Me.GroupControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(650, 791)
        Me.GroupControl17.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 20)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(646, 769)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl20)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(650, 791)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl20
        '
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.webDimensions)
        Me.GroupControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl20.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(650, 791)
        Me.GroupControl20.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 20)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(646, 769)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(668, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(754, 844)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 0)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.XtraTabPage1
        Me.tabAll.Size = New System.Drawing.Size(672, 670)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage7})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = TransitionType2
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl39)
        Me.XtraTabPage1.Controls.Add(Me.optClosure17)
        Me.XtraTabPage1.Controls.Add(Me.optClosure16)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl40)
        Me.XtraTabPage1.Controls.Add(Me.optClosure15)
        Me.XtraTabPage1.Controls.Add(Me.optClosure1)
        Me.XtraTabPage1.Controls.Add(Me.grpUClosure)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl16)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl12)
        Me.XtraTabPage1.Controls.Add(Me.grpStyle)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(666, 623)
        Me.XtraTabPage1.Text = "Style"
        '
        'GroupControl39
        '
        Me.GroupControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl39.Appearance.Options.UseBackColor = True
        Me.GroupControl39.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl39.AppearanceCaption.Options.UseFont = True
        Me.GroupControl39.Controls.Add(Me.XtraScrollableControl38)
        Me.GroupControl39.Location = New System.Drawing.Point(446, 11)
        Me.GroupControl39.Name = "GroupControl39"
        Me.GroupControl39.Size = New System.Drawing.Size(131, 225)
        Me.GroupControl39.TabIndex = 41
        Me.GroupControl39.Text = "Hemline"
        '
        'XtraScrollableControl38
        '
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.optHem0)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem8)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem7)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem6)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem4)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem3)
        Me.XtraScrollableControl38.Controls.Add(Me.optHem2)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(127, 203)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'optHem0
        '
        Me.optHem0.EditValue = True
        Me.optHem0.Location = New System.Drawing.Point(10, 10)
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
        'optHem8
        '
        Me.optHem8.Location = New System.Drawing.Point(10, 161)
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
        Me.optHem7.Location = New System.Drawing.Point(10, 136)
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
        Me.optHem6.Location = New System.Drawing.Point(10, 111)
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
        'optHem4
        '
        Me.optHem4.Location = New System.Drawing.Point(10, 86)
        Me.optHem4.Name = "optHem4"
        Me.optHem4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHem4.Properties.Appearance.Options.UseFont = True
        Me.optHem4.Properties.Caption = "Flounce"
        Me.optHem4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optHem4.Properties.RadioGroupIndex = 1
        Me.optHem4.Size = New System.Drawing.Size(105, 19)
        Me.optHem4.TabIndex = 6
        Me.optHem4.TabStop = False
        Me.optHem4.Tag = "4"
        '
        'optHem3
        '
        Me.optHem3.Location = New System.Drawing.Point(10, 61)
        Me.optHem3.Name = "optHem3"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
