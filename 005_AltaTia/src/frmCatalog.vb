Public Class frmCatalog

End Class
