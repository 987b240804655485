''' <summary>
''' The message box behind CustomBox. The pressed button's Tag goes to intMsgReturn: 0 OK, 1 NO,
''' 2 YES, 3 CANCEL.
''' </summary>
Public Class frmDialog

    Private Sub frmDialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Me.TopMost = True
    End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click
        Dim intIndex As Integer

        intIndex = CType(sender, DevExpress.XtraEditors.SimpleButton).Tag
        intMsgReturn = intIndex
        ' Close ends ShowDialog and gives the focus back to the screen behind; disposing the form
        ' from its own button would leave that screen disabled.
        Me.Close()

    End Sub
End Class
