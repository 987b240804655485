Partial Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

End Class
