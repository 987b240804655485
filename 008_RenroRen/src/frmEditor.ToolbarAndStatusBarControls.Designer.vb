Partial Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnRotateAngle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRotateUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnScale As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBreak As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSegment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSquareLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomWindow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomIn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomPrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomSelected As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConstPt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChange As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUngroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SideToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents btnUnits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCmd As System.Windows.Forms.Label
    Friend WithEvents btnObjectInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents sbDrawingName As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbSpacer1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbSpacer3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbColorEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboColor As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbcboStyle As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboStyle As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbcboWidth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboWidth As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ricboLineType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents imgStatusList As System.Windows.Forms.ImageList
    Friend WithEvents btnPoint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtCalc As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnCalcEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnOpenFolder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSettings As DevExpress.XtraBars.BarButtonItem
End Class
