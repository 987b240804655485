''' <summary>
''' Applies the shared skin when loaded and, when any of its four buttons is clicked, stores that
''' button's Tag in intMsgReturn, then hides and disposes itself.
''' </summary>
Public Class frmDialog


	Private Sub frmDialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                ' Only the Metropolis skin enlarges the form; every other skin keeps the designed
                ' size.
                Me.Height = Me.Height + 40
                Me.Width = Me.Width + 25

            Case Else
        End Select

        Me.Text = "Cameo v6 Upgrade Wizard"
        Me.TopMost = True
	End Sub

    Private Sub cmdButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click
        Dim intIndex As Integer
        Me.Hide()

        ' Each button's Tag must convert to an integer, or this cast throws.
        intIndex = CType(sender, DevExpress.XtraEditors.SimpleButton).Tag
        intMsgReturn = intIndex
        Me.Dispose()

    End Sub
End Class
