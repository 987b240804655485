Public Class frmTouchMode

End Class
