Partial Class frmYardage
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkShowDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMirror As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkRotate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSizeSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReverseSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnChange As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblCmd As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sbPattern As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelectStripe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClearStripe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDown As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintMarks As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSaveAs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomIn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZoomOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLayoutText As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUngroup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnScaleDown As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imgPatterns As ImageList
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGuides As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowGuides As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDeleteGuides As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMarry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnmarry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStyleSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClientSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOverride As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSpace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEscape As DevExpress.XtraBars.BarButtonItem
End Class
