''' <summary>
''' Form that closes and disposes itself as soon as it loses focus.
''' </summary>
Public NotInheritable Class frmSplash

    Private Sub frmSplash_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus
        Me.Dispose()
    End Sub
End Class
