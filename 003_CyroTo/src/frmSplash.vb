' Splash form with no load logic that disposes itself as soon as it loses focus.
Imports System.Windows.Forms
Imports DevExpress.Utils


Public NotInheritable Class frmSplash

	Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

	Private Sub frmSplash_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
		Me.Dispose()
	End Sub
End Class
