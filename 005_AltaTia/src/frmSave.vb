Public Class frmSave

End Class
