Public Class frmFullScreen

End Class
