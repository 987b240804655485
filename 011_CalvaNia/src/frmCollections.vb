Public Class frmCollections

End Class
