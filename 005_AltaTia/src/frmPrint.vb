Public Class frmPrint

End Class
