Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSwimwear))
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
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.webFitDefaults = New System.Windows.Forms.WebBrowser()
        Me.tabDimensions = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.webDimensions = New System.Windows.Forms.WebBrowser()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl53 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optWaistFit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optLDarts2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLDarts1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLDarts0 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optSkirt7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSkirt1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpBNeck = New DevExpress.XtraEditors.GroupControl()
        Me.optBNeck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBNeck7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBNeck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpHemSweep = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl10 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBodLength2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodLength1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodLength0 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpFNeck = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optFNeck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFNeck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optFDarts1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFDarts0 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optPanties6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optPanties1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpLegCut1 = New DevExpress.XtraEditors.GroupControl()
        Me.grpLegCut = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkCrotchPanel = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLegStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBodiceStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle12 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle13 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBodiceStyle10 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.optFNeck14 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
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
        Me.optLegCut6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl48 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.optFNeck17 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSsDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optFNeck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbCbDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optFNeck15 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl85 = New DevExpress.XtraEditors.LabelControl()
        Me.optFNeck35 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.optFNeck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl17 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbPantyStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optFNeck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl42 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl41 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbNeckPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbNeckWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.optFNeck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl37 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl36 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCfDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCbExtension = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfExtension = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbRaiseWaistline = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRaise = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl88 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbArmhole = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStrapWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.optFNeck16 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFlare = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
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
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.tabDimensions.SuspendLayout()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        Me.XtraScrollableControl53.SuspendLayout()
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optLDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLDarts0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.optSkirt7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkirt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBNeck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBNeck.SuspendLayout()
        CType(Me.optBNeck4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.optBNeck7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBNeck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHemSweep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHemSweep.SuspendLayout()
        Me.XtraScrollableControl10.SuspendLayout()
        CType(Me.optBodLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodLength0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFNeck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFNeck.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optFNeck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.optFDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.optPanties6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPanties1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLegCut1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegCut1.SuspendLayout()
        Me.grpLegCut.SuspendLayout()
        CType(Me.chkCrotchPanel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLegStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optBodiceStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodiceStyle10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.optFNeck14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.seBNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        Me.XtraScrollableControl17.SuspendLayout()
        CType(Me.cmbPantyStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.cmbStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl37.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        CType(Me.cmbCfDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRaiseWaistline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStrapWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFNeck16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlare.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.78944!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.21056!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1375, 767)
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
        Me.tabPatterns.Size = New System.Drawing.Size(664, 741)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(658, 694)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(658, 694)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(652, 417)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(648, 413)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(332, 426)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(323, 265)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(319, 261)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 426)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(323, 265)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(319, 261)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(655, 688)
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
        Me.GroupControl51.Size = New System.Drawing.Size(655, 688)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 20)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(651, 666)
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
        Me.tabDefaults.Controls.Add(Me.GroupControl4)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(655, 688)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.webFitDefaults)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(655, 688)
        Me.GroupControl4.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 20)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(651, 666)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl10)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(655, 688)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl10
        '
        Me.GroupControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl10.Appearance.Options.UseBackColor = True
        Me.GroupControl10.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.webDimensions)
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl10.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New System.Drawing.Size(655, 688)
        Me.GroupControl10.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 20)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(651, 666)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(673, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(699, 741)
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
        Me.tabAll.Size = New System.Drawing.Size(668, 703)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.GroupControl20)
        Me.tabStyle.Controls.Add(Me.GroupControl3)
        Me.tabStyle.Controls.Add(Me.GroupControl6)
        Me.tabStyle.Controls.Add(Me.grpBNeck)
        Me.tabStyle.Controls.Add(Me.grpHemSweep)
        Me.tabStyle.Controls.Add(Me.grpFNeck)
        Me.tabStyle.Controls.Add(Me.GroupControl2)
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
        Me.tabStyle.Size = New System.Drawing.Size(662, 656)
        Me.tabStyle.Text = "Style"
        '
        'GroupControl20
        '
        Me.GroupControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl20.Appearance.Options.UseBackColor = True
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.XtraScrollableControl53)
        Me.GroupControl20.Controls.Add(Me.CheckEdit6)
        Me.GroupControl20.Location = New System.Drawing.Point(310, 147)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(136, 118)
        Me.GroupControl20.TabIndex = 142
        Me.GroupControl20.Text = "Waist Fit"
        '
        'XtraScrollableControl53
        '
        Me.XtraScrollableControl53.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl53.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit3)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit2)
        Me.XtraScrollableControl53.Controls.Add(Me.optWaistFit1)
        Me.XtraScrollableControl53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(132, 96)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Enabled = False
        Me.optWaistFit3.Location = New System.Drawing.Point(9, 65)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Enabled = False
        Me.optWaistFit2.Location = New System.Drawing.Point(10, 40)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit2.TabIndex = 2
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        '
        'optWaistFit1
        '
        Me.optWaistFit1.EditValue = True
        Me.optWaistFit1.Enabled = False
        Me.optWaistFit1.Location = New System.Drawing.Point(10, 14)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optWaistFit1.Properties.RadioGroupIndex = 1
        Me.optWaistFit1.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit1.TabIndex = 1
        Me.optWaistFit1.Tag = "1"
        '
        'CheckEdit6
        '
        Me.CheckEdit6.Location = New System.Drawing.Point(21, 262)
        Me.CheckEdit6.Name = "CheckEdit6"
        Me.CheckEdit6.Properties.Caption = "Curved"
        Me.CheckEdit6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.CheckEdit6.Properties.RadioGroupIndex = 1
        Me.CheckEdit6.Size = New System.Drawing.Size(93, 19)
        Me.CheckEdit6.TabIndex = 9
        Me.CheckEdit6.TabStop = False
        Me.CheckEdit6.Tag = "10"
        Me.CheckEdit6.Visible = False
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl3.Location = New System.Drawing.Point(457, 211)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(146, 118)
        Me.GroupControl3.TabIndex = 141
        Me.GroupControl3.Text = "Panty Styleline"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optLDarts2)
        Me.XtraScrollableControl5.Controls.Add(Me.optLDarts1)
        Me.XtraScrollableControl5.Controls.Add(Me.optLDarts0)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(142, 96)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optLDarts2
        '
        Me.optLDarts2.Enabled = False
        Me.optLDarts2.Location = New System.Drawing.Point(10, 65)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
