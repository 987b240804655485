Partial Public Class frmFoundation

End Class
