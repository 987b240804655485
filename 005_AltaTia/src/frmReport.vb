Public Class frmReport

End Class
