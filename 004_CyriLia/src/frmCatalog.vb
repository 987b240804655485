''' <summary>
''' Style Catalog: the library's styles from StyleOptions, grouped by garment type.
''' </summary>
Public Class frmCatalog

    Private Sub frmCatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            LoadCatalogArrays()
            LoadOpenStylesNavBar()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

End Class
