Public Class frmOpen

End Class
