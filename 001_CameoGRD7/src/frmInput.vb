''' <summary>
''' Asks for a table name and hands it back through the shared gsInputBox. Loading clears it and
''' shows gsInputBoxLabel as the prompt. A valid, non-empty name is stored and the form closes,
''' while Cancel leaves it empty. A name that fails either check shows a message and keeps the
''' dialog open.
''' </summary>
Public Class frmInput
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""

    Dim iResponse As Integer = 0
    Dim sInputText As String = ""

    Private Sub frmInput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        bIsLoading = True

        ' Cleared on every load, so an answer from an earlier use is not read back if this dialog
        ' closes without accepting.
        gsInputBox = ""

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Me.lblName.Text = gsInputBoxLabel

        bIsLoading = False
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Dispose()

        gsInputBox = ""
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        If CheckForInvalidText(txtInput.Text) = True Then
            sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        If CheckFirstLetterInTableName(txtInput.Text) = True Then
            sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If


        ' Empty text is not stored; it drops to the message below and the dialog stays open.
        If txtInput.Text <> "" Then
            gsInputBox = txtInput.Text
            Me.Dispose()
            Exit Sub
        End If

        sMsg = sInputText
        iResponse = CustomBox(sMsg, 1)
        Exit Sub

    End Sub
End Class
