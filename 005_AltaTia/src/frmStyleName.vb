Public Class frmStyleName

End Class
