''' <summary>
''' Choice box: any of its three buttons stores its Tag, as an integer, in intMsgReturn, then hides
''' and disposes the form.
''' </summary>
Public Class frmReminder

    Private Sub frmReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click, btn1.Click, btn0.Click
        Me.Hide()
        intMsgReturn = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)
        Me.Dispose()
    End Sub

End Class
