Public Class frmChangeTags

    Private Sub frmChangeTags_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadChangeTagsControlArrays()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Class
