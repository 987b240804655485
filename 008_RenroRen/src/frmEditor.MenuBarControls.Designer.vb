Partial Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents mnuFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuEdit As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuCreate As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuZooms As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuUtilities As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMerge As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUndo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelectAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelectCrossing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnColorSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCircle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContinuousCurve As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCurve As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRectangle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSpec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCopyRadial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFlipH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFlipV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIntersect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLocateMid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLocatePt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMirror As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMovePoint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOffset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRotate As DevExpress.XtraBars.BarButtonItem

End Class
