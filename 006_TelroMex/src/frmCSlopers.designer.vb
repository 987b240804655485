Partial Class frmCSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCSlopers))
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
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tabAll = New DevExpress.XtraTab.XtraTabControl()
        Me.tabStyle = New DevExpress.XtraTab.XtraTabPage()
        Me.grpStyle = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optStyle8 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle7 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.optStyle5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle9 = New DevExpress.XtraEditors.CheckEdit()
        Me.optStyle1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBDarts4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBDarts3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBDarts2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl16 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optBWaistDarts3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBWaistDarts2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optBWaistDarts1 = New DevExpress.XtraEditors.CheckEdit()
        Me.grpBCrotch = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkWildCut = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optFWaistDarts3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFWaistDarts2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optFWaistDarts1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkCrotchPanel = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLeg2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLeg4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLeg3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLeotardLeg1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl53 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optWaistFit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optWaistFit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picFront = New System.Windows.Forms.PictureBox()
        Me.picStylePicBack = New System.Windows.Forms.PictureBox()
        Me.picStylePicFront = New System.Windows.Forms.PictureBox()
        Me.tabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbBDartPosition = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFDartPosition = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl36 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl35 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbBLDartLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFLDartLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbInseamLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLowWaist = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl22 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbStretch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl61 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl48 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFArmReset = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit()
        Me.cmbTummyAdj = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl107 = New DevExpress.XtraEditors.LabelControl()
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
        Me.cmbBCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbHipShape = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSsDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCbDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCfDrop = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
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
        Me.cmbShoulderLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbArmhole = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbShoulderPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbShoulderHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSideArmPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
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
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.tabAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAll.SuspendLayout()
        Me.tabStyle.SuspendLayout()
        CType(Me.grpStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStyle.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optStyle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl17.SuspendLayout()
        Me.XtraScrollableControl16.SuspendLayout()
        CType(Me.optBWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBCrotch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBCrotch.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.chkWildCut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.optFWaistDarts3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistDarts2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistDarts1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.chkCrotchPanel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLeg2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLeg4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLeg3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLeotardLeg1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        Me.XtraScrollableControl53.SuspendLayout()
        CType(Me.optWaistFit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optWaistFit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cmbBDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFDartPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl36.SuspendLayout()
        Me.XtraScrollableControl35.SuspendLayout()
        CType(Me.cmbBLDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFLDartLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.cmbHipDepth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInseamLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLowWaist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cmbStretch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl21.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbCrotchWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl24.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.seBPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFPantLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBPantUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFPantUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTummyAdj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.cmbBCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFCrotchExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipShape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSsDrop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.cmbShoulderLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideArmPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.70385!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.29615!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1434, 764)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabPatterns
        '
        Me.tabPatterns.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPatterns.Location = New System.Drawing.Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New System.Drawing.Size(692, 738)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New System.Drawing.Size(686, 691)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(686, 691)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(680, 416)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(676, 412)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(346, 425)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(337, 263)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = System.Drawing.Color.White
        Me.CAD3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD3.Location = New System.Drawing.Point(2, 2)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New System.Drawing.Size(333, 259)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 425)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(337, 263)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = System.Drawing.Color.White
        Me.CAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD2.Location = New System.Drawing.Point(2, 2)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New System.Drawing.Size(333, 259)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(683, 685)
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
        Me.GroupControl51.Size = New System.Drawing.Size(683, 685)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New System.Drawing.Point(2, 20)
        Me.webSummary.MinimumSize = New System.Drawing.Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New System.Drawing.Size(679, 663)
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
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(701, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(730, 738)
        Me.XtraScrollableControl1.TabIndex = 20
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Location = New System.Drawing.Point(3, 3)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New System.Drawing.Size(685, 724)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabSettings})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.Controls.Add(Me.grpStyle)
        Me.tabStyle.Controls.Add(Me.optBDarts4)
        Me.tabStyle.Controls.Add(Me.optBDarts3)
        Me.tabStyle.Controls.Add(Me.optBDarts2)
        Me.tabStyle.Controls.Add(Me.optWaistFit2)
        Me.tabStyle.Controls.Add(Me.GroupControl17)
        Me.tabStyle.Controls.Add(Me.grpBCrotch)
        Me.tabStyle.Controls.Add(Me.GroupControl16)
        Me.tabStyle.Controls.Add(Me.GroupControl4)
        Me.tabStyle.Controls.Add(Me.GroupControl20)
        Me.tabStyle.Controls.Add(Me.picBack)
        Me.tabStyle.Controls.Add(Me.picFront)
        Me.tabStyle.Controls.Add(Me.picStylePicBack)
        Me.tabStyle.Controls.Add(Me.picStylePicFront)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), System.Drawing.Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New System.Drawing.Size(679, 677)
        Me.tabStyle.Text = "Style"
        '
        'grpStyle
        '
        Me.grpStyle.Appearance.BackColor = System.Drawing.Color.White
        Me.grpStyle.Appearance.Options.UseBackColor = True
        Me.grpStyle.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStyle.AppearanceCaption.Options.UseFont = True
        Me.grpStyle.Controls.Add(Me.XtraScrollableControl5)
        Me.grpStyle.Location = New System.Drawing.Point(15, 20)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(144, 301)
        Me.grpStyle.TabIndex = 145
        Me.grpStyle.Text = "Style"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle8)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle7)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle5)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle4)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle2)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle3)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle6)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle9)
        Me.XtraScrollableControl5.Controls.Add(Me.optStyle1)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 20)
        Me.XtraScrollableControl5.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(140, 279)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optStyle8
        '
        Me.optStyle8.Location = New System.Drawing.Point(8, 248)
        Me.optStyle8.Name = "optStyle8"
        Me.optStyle8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle8.Properties.Appearance.Options.UseFont = True
        Me.optStyle8.Properties.Caption = "Bodysuit"
        Me.optStyle8.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle8.Properties.RadioGroupIndex = 1
        Me.optStyle8.Size = New System.Drawing.Size(77, 19)
        Me.optStyle8.TabIndex = 131
        Me.optStyle8.TabStop = False
        Me.optStyle8.Tag = "8"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(20, 130)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 2)
        Me.LabelControl6.TabIndex = 135
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(21, 66)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 2)
        Me.LabelControl9.TabIndex = 18
        '
        'optStyle7
        '
        Me.optStyle7.Location = New System.Drawing.Point(7, 187)
        Me.optStyle7.Name = "optStyle7"
        Me.optStyle7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle7.Properties.Appearance.Options.UseFont = True
        Me.optStyle7.Properties.Caption = "Knit Skirt"
        Me.optStyle7.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle7.Properties.RadioGroupIndex = 1
        Me.optStyle7.Size = New System.Drawing.Size(90, 19)
        Me.optStyle7.TabIndex = 134
        Me.optStyle7.TabStop = False
        Me.optStyle7.Tag = "7"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(20, 216)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(75, 2)
        Me.LabelControl10.TabIndex = 18
        '
        'optStyle5
        '
        Me.optStyle5.Location = New System.Drawing.Point(7, 164)
        Me.optStyle5.Name = "optStyle5"
        Me.optStyle5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle5.Properties.Appearance.Options.UseFont = True
        Me.optStyle5.Properties.Caption = "Knit Pants"
        Me.optStyle5.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle5.Properties.RadioGroupIndex = 1
        Me.optStyle5.Size = New System.Drawing.Size(90, 19)
        Me.optStyle5.TabIndex = 133
        Me.optStyle5.TabStop = False
        Me.optStyle5.Tag = "5"
        '
        'optStyle4
        '
        Me.optStyle4.Location = New System.Drawing.Point(8, 104)
        Me.optStyle4.Name = "optStyle4"
        Me.optStyle4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle4.Properties.Appearance.Options.UseFont = True
        Me.optStyle4.Properties.Caption = "Slacks"
        Me.optStyle4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle4.Properties.RadioGroupIndex = 1
        Me.optStyle4.Size = New System.Drawing.Size(90, 19)
        Me.optStyle4.TabIndex = 6
        Me.optStyle4.TabStop = False
        Me.optStyle4.Tag = "4"
        '
        'optStyle2
        '
        Me.optStyle2.Location = New System.Drawing.Point(8, 141)
        Me.optStyle2.Name = "optStyle2"
        Me.optStyle2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle2.Properties.Appearance.Options.UseFont = True
        Me.optStyle2.Properties.Caption = "Knit Shirt"
        Me.optStyle2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle2.Properties.RadioGroupIndex = 1
        Me.optStyle2.Size = New System.Drawing.Size(89, 19)
        Me.optStyle2.TabIndex = 132
        Me.optStyle2.TabStop = False
        Me.optStyle2.Tag = "2"
        '
        'optStyle3
        '
        Me.optStyle3.Location = New System.Drawing.Point(8, 78)
        Me.optStyle3.Name = "optStyle3"
        Me.optStyle3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle3.Properties.Appearance.Options.UseFont = True
        Me.optStyle3.Properties.Caption = "Skirt"
        Me.optStyle3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle3.Properties.RadioGroupIndex = 1
        Me.optStyle3.Size = New System.Drawing.Size(90, 19)
        Me.optStyle3.TabIndex = 2
        Me.optStyle3.TabStop = False
        Me.optStyle3.Tag = "3"
        '
        'optStyle6
        '
        Me.optStyle6.Location = New System.Drawing.Point(8, 224)
        Me.optStyle6.Name = "optStyle6"
        Me.optStyle6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle6.Properties.Appearance.Options.UseFont = True
        Me.optStyle6.Properties.Caption = "Leotard"
        Me.optStyle6.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle6.Properties.RadioGroupIndex = 1
        Me.optStyle6.Size = New System.Drawing.Size(109, 19)
        Me.optStyle6.TabIndex = 1
        Me.optStyle6.TabStop = False
        Me.optStyle6.Tag = "6"
        '
        'optStyle9
        '
        Me.optStyle9.Location = New System.Drawing.Point(7, 38)
        Me.optStyle9.Name = "optStyle9"
        Me.optStyle9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle9.Properties.Appearance.Options.UseFont = True
        Me.optStyle9.Properties.Caption = "Dress"
        Me.optStyle9.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle9.Properties.RadioGroupIndex = 1
        Me.optStyle9.Size = New System.Drawing.Size(67, 19)
        Me.optStyle9.TabIndex = 0
        Me.optStyle9.TabStop = False
        Me.optStyle9.Tag = "9"
        '
        'optStyle1
        '
        Me.optStyle1.EditValue = True
        Me.optStyle1.Location = New System.Drawing.Point(7, 11)
        Me.optStyle1.Name = "optStyle1"
        Me.optStyle1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStyle1.Properties.Appearance.Options.UseFont = True
        Me.optStyle1.Properties.Caption = "Top"
        Me.optStyle1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optStyle1.Properties.RadioGroupIndex = 1
        Me.optStyle1.Size = New System.Drawing.Size(67, 19)
        Me.optStyle1.TabIndex = 0
        Me.optStyle1.Tag = "1"
        '
        'optBDarts4
        '
        Me.optBDarts4.Location = New System.Drawing.Point(379, 398)
        Me.optBDarts4.Name = "optBDarts4"
        Me.optBDarts4.Properties.Caption = "Center"
        Me.optBDarts4.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts4.Properties.RadioGroupIndex = 1
        Me.optBDarts4.Size = New System.Drawing.Size(105, 19)
        Me.optBDarts4.TabIndex = 138
        Me.optBDarts4.TabStop = False
        Me.optBDarts4.Tag = "4"
        Me.optBDarts4.Visible = False
        '
        'optBDarts3
        '
        Me.optBDarts3.Location = New System.Drawing.Point(379, 376)
        Me.optBDarts3.Name = "optBDarts3"
        Me.optBDarts3.Properties.Caption = "Armscye"
        Me.optBDarts3.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts3.Properties.RadioGroupIndex = 1
        Me.optBDarts3.Size = New System.Drawing.Size(105, 19)
        Me.optBDarts3.TabIndex = 137
        Me.optBDarts3.TabStop = False
        Me.optBDarts3.Tag = "3"
        Me.optBDarts3.Visible = False
        '
        'optBDarts2
        '
        Me.optBDarts2.Location = New System.Drawing.Point(379, 354)
        Me.optBDarts2.Name = "optBDarts2"
        Me.optBDarts2.Properties.Caption = "Neckline"
        Me.optBDarts2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optBDarts2.Properties.RadioGroupIndex = 1
        Me.optBDarts2.Size = New System.Drawing.Size(105, 19)
        Me.optBDarts2.TabIndex = 135
        Me.optBDarts2.TabStop = False
        Me.optBDarts2.Tag = "2"
        Me.optBDarts2.Visible = False
        '
        'optWaistFit2
        '
        Me.optWaistFit2.Enabled = False
        Me.optWaistFit2.Location = New System.Drawing.Point(379, 423)
        Me.optWaistFit2.Name = "optWaistFit2"
        Me.optWaistFit2.Properties.Caption = "Semi-Fitted"
        Me.optWaistFit2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optWaistFit2.Properties.RadioGroupIndex = 1
        Me.optWaistFit2.Size = New System.Drawing.Size(105, 19)
        Me.optWaistFit2.TabIndex = 134
        Me.optWaistFit2.TabStop = False
        Me.optWaistFit2.Tag = "2"
        Me.optWaistFit2.Visible = False
        '
        'GroupControl17
        '
        Me.GroupControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl17.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupControl17.Appearance.Options.UseBackColor = True
        Me.GroupControl17.Appearance.Options.UseFont = True
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.XtraScrollableControl16)
        Me.GroupControl17.Location = New System.Drawing.Point(174, 143)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(143, 120)
        Me.GroupControl17.TabIndex = 144
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
