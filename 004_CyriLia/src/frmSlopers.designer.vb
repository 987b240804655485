Partial Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSlopers))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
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
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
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
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.chkMastectomy = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBraShape4 = New DevExpress.XtraEditors.CheckEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.grpBCrotch = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkWildCut = New DevExpress.XtraEditors.CheckEdit()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl25 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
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
        Me.GroupControl24 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl24 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBPantLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFPantLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBPantReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFPantReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.seBPantUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFPantUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl48 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl22 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl61 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl42 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl41 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbNeckPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbNeckWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl49 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPantHemMove = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipShape = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSsDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLowWaist = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl88 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSsMove = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl44 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl43 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbCrotchEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHipEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWaistEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbChestEase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSeams = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl45 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl44 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbShoulderPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDartOverride = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbArmhole = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSideHipPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSideWaistPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSideArmPoint = New DevExpress.XtraEditors.ComboBoxEdit()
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
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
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
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.chkMastectomy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBraShape4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBCrotch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBCrotch.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.chkWildCut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.seBNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl24.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.seBPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBPantUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFPantUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cmbStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl21.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbNeckPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNeckWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl49.SuspendLayout()
        CType(Me.cmbPantHemMove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipShape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLowWaist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsMove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl44.SuspendLayout()
        Me.XtraScrollableControl43.SuspendLayout()
        CType(Me.cmbCrotchEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbChestEase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbSeams.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl45.SuspendLayout()
        Me.XtraScrollableControl44.SuspendLayout()
        CType(Me.cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDartOverride.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideHipPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideWaistPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.85484!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.14516!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1394, 792)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.LabelControl8, 2)
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1388, 2)
        Me.LabelControl8.TabIndex = 18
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
        Me.tabPatterns.Size = New System.Drawing.Size(647, 766)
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
        Me.tabPatt.Size = New System.Drawing.Size(641, 719)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(641, 719)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(635, 433)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(631, 429)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(323, 442)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(315, 274)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(311, 270)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 442)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(314, 274)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(310, 270)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(638, 713)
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
        Me.GroupControl51.Size = New System.Drawing.Size(638, 713)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 20)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(634, 691)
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
        Me.tabDefaults.Controls.Add(Me.GroupControl9)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New System.Drawing.Size(638, 713)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl9
        '
        Me.GroupControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl9.Appearance.Options.UseBackColor = True
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.webFitDefaults)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(638, 713)
        Me.GroupControl9.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New System.Drawing.Point(2, 20)
        Me.webFitDefaults.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New System.Drawing.Size(634, 691)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl10)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New System.Drawing.Size(638, 713)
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
        Me.GroupControl10.Size = New System.Drawing.Size(638, 713)
        Me.GroupControl10.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New System.Drawing.Point(2, 20)
        Me.webDimensions.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New System.Drawing.Size(634, 691)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(656, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(735, 766)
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
        Me.tabAll.Size = New System.Drawing.Size(688, 668)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.GroupControl20)
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.GroupControl1)
        Me.tabStyle.Controls.Add(Me.picBack)
        Me.tabStyle.Controls.Add(Me.picFront)
        Me.tabStyle.Controls.Add(Me.picStylePicBack)
        Me.tabStyle.Controls.Add(Me.picStylePicFront)
        Me.tabStyle.Controls.Add(Me.grpBCrotch)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(682, 621)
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
        Me.GroupControl20.Location = New System.Drawing.Point(189, 93)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(139, 111)
        Me.GroupControl20.TabIndex = 128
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
        Me.XtraScrollableControl53.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl53.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl53.Name = "XtraScrollableControl53"
        Me.XtraScrollableControl53.Size = New System.Drawing.Size(135, 89)
        Me.XtraScrollableControl53.TabIndex = 0
        '
        'optWaistFit3
        '
        Me.optWaistFit3.Enabled = False
        Me.optWaistFit3.Location = New System.Drawing.Point(11, 59)
        Me.optWaistFit3.Name = "optWaistFit3"
        Me.optWaistFit3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit3.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit3.Properties.Caption = "Unfitted"
        Me.optWaistFit3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit3.Properties.RadioGroupIndex = 1
        Me.optWaistFit3.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit3.TabIndex = 6
        Me.optWaistFit3.TabStop = False
        Me.optWaistFit3.Tag = "3"
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Enabled = False
        Me.optWaistFit2.Location = New System.Drawing.Point(11, 34)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit2.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.optWaistFit1.Location = New System.Drawing.Point(11, 9)
        Me.optWaistFit1.Name = "optWaistFit1"
        Me.optWaistFit1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWaistFit1.Properties.Appearance.Options.UseFont = True
        Me.optWaistFit1.Properties.Caption = "Fitted"
        Me.optWaistFit1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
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
        Me.CheckEdit6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckEdit6.Properties.RadioGroupIndex = 1
        Me.CheckEdit6.Size = New System.Drawing.Size(93, 19)
        Me.CheckEdit6.TabIndex = 9
        Me.CheckEdit6.TabStop = False
        Me.CheckEdit6.Tag = "10"
        Me.CheckEdit6.Visible = False
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl2)
        Me.grpStyle.Location = New System.Drawing.Point(10, 11)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(168, 168)
        Me.grpStyle.TabIndex = 0
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl2.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl2.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(164, 146)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(23, 37)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl6.TabIndex = 18
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(21, 74)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(87, 2)
        Me.LabelControl5.TabIndex = 18
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(8, 113)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Fitting Pants"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(125, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(8, 86)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Fitting Top"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(125, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(8, 47)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Fitting Leotard"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(125, 19)
        Me.optStyle2.TabIndex = 1
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(8, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Fitting Bra"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(125, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 185)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(168, 235)
        Me.GroupControl1.TabIndex = 127
        Me.GroupControl1.Text = "Bra Cup Shape"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl4.Controls.Add(Me.chkMastectomy)
        Me.XtraScrollableControl4.Controls.Add(Me.optBraShape0)
        Me.XtraScrollableControl4.Controls.Add(Me.optBraShape1)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
