Public Class frmDialog

    Private Sub frmDialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Me.TopMost = True
    End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click
        Me.Hide()

        ' Tag strings "0" to "3" mean OK, NO, YES, CANCEL; CustomBox returns that index from
        ' intMsgReturn.
        intMsgReturn = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)
        Me.Dispose()

    End Sub
End Class
