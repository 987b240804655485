''' <summary>
''' Shown while the program starts; modLicense.StatusChanged disposes it once the main window is up.
''' </summary>
Public NotInheritable Class frmSplash

    Private Sub frmSplash_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Me.Dispose()
    End Sub

End Class
