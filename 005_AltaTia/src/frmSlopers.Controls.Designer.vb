<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabPatterns As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabPatt As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD3 As CADEngine.NET.CADControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents tabSummary As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl51 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents webSummary As System.Windows.Forms.WebBrowser
    Friend WithEvents webPrint As System.Windows.Forms.WebBrowser
    Friend WithEvents tabDefaults As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents webFitDefaults As System.Windows.Forms.WebBrowser
    Friend WithEvents tabDimensions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents webDimensions As System.Windows.Forms.WebBrowser
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabStyle As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picFront As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicFront As System.Windows.Forms.PictureBox
    Friend WithEvents picStylePicBack As System.Windows.Forms.PictureBox
    Friend WithEvents grpStyle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl16 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBWaistDarts3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBWaistDarts2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBWaistDarts1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optFWaistDarts3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFWaistDarts2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFWaistDarts1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBCrotch As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkWildCut As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl25 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl94 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl108 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl123 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl124 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl24 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl48 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl42 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl41 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbNeckPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl37 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl36 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl49 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSsDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfDrop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl74 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl86 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSsMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl44 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl43 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl69 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbChestEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl43 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl42 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl45 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl44 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents mnuGarments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFitGarments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBlouses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDresses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJackets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJumpsuits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkirts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSwimwear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnToddlers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAccessories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents tbSloper As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
