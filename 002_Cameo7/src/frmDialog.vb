Public Class frmDialog

    Private Sub frmDialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Me.TopMost = True
    End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click
        Dim intIndex As Integer

        ' Tag strings "0" to "3" mean OK, NO, YES, CANCEL; callers read that index from
        ' intMsgReturn.
        intIndex = CType(sender, DevExpress.XtraEditors.SimpleButton).Tag
        intMsgReturn = intIndex

        ' Shown with ShowDialog, setting DialogResult closes the dialog and ends the modal loop;
        ' shown with Show, the dialog is just hidden.
        If Me.Modal Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.Hide()
        End If

    End Sub
End Class
