' Declares, for a partial DevExpress XtraForm, the combo-box editors, labels, check box,
' containers and toolbar items the form works with. Every control is a Friend WithEvents field, so
' a method with a Handles clause on one of them is attached when the field is assigned and
' detached if the field is set to a different object. The toolbar fields form one connected group:
' barTools, Bar1, the bar items, RepositoryItemCalcEdit1 and the four dock controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ComboBoxEdit fields return their choice through EditValue as an Object, so code reading
    ''' cmbLength, cmbCircum or cmbSeams must handle a null or non-numeric value before doing
    ''' arithmetic with it.
    ''' </summary>
    Friend WithEvents cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCircum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' optStyle23 is a CheckEdit, not an option group, so it is checked and cleared on its own and
    ''' nothing here makes it exclusive with another control.
    ''' </summary>
    Friend WithEvents optStyle23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl18 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' An XtraScrollableControl shows scroll bars when its child controls extend past its visible
    ''' area.
    ''' </summary>
    Friend WithEvents XtraScrollableControl61 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each pocket number has a set of three combo boxes: cmbPocket, cmbPktWidth and cmbPktHeight.
    ''' Code that reads one pocket must use the three fields that share its number.
    ''' </summary>
    Friend WithEvents cmbPocket1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktWidth1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktHeight1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl114 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl115 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These three fields are the set for pocket 5. They follow the same naming pattern as the
    ''' pocket 1 fields above.
    ''' </summary>
    Friend WithEvents cmbPktWidth5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktHeight5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl122 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPocket5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' cmbOpenWidth and cmbOpenHeight are another width and height pair of ComboBoxEdit fields,
    ''' laid out like the pocket size fields.
    ''' </summary>
    Friend WithEvents cmbOpenWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbOpenHeight As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' barTools owns Bar1 and every bar item below it. A bar item with no manager behind it is
    ''' never shown on the toolbar.
    ''' </summary>
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' mnuGarments is a BarSubItem, a drop-down that lists other bar items. The garment buttons
    ''' declared after it are ordinary BarButtonItem fields, each raising its own ItemClick event.
    ''' </summary>
    Friend WithEvents mnuGarments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFitGarments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBlouses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDresses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJackets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJumpsuits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkirts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSwimwear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAccessories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' tbView is another BarSubItem drop-down. The zoom and full-screen buttons after it are
    ''' separate BarButtonItem fields, each with its own click event.
    ''' </summary>
    Friend WithEvents tbView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' tbCalc is an edit item rather than a button, so its editor comes from
    ''' RepositoryItemCalcEdit1. Removing that repository item leaves the toolbar field with no
    ''' editor to show.
    ''' </summary>
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' These four dock controls are the edges of the form where barTools can place its bars.
    ''' Without them a docked bar has nowhere to appear.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSloper As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' ToolTipController1 controls how tooltips look and behave for any control that is linked to
    ''' it.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    ''' <summary>
    ''' scrollHeader is a separate scrollable container. It scrolls apart from
    ''' XtraScrollableControl61.
    ''' </summary>
    Friend WithEvents scrollHeader As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' btnToddlers is declared after the dock controls, but it is still a BarButtonItem like the
    ''' garment buttons, so its click is handled through the same ItemClick event pattern.
    ''' </summary>
    Friend WithEvents btnToddlers As DevExpress.XtraBars.BarButtonItem

End Class
