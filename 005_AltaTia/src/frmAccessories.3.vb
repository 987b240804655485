Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

End Class
