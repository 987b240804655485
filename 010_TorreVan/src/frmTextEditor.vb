''' <summary>
''' Takes the text for the text tool (2241: new text at gdpP0) or for the selected text (1048:
''' the selected text is replaced by the new one at its place).
''' </summary>
Public Class frmTextEditor

    Private Sub frmTextEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            If txtText.Text <> "" Then
                If glCurrUserTool = 1048 Then
                    gActiveCAD.SetErased(glEHandle0, True)
                End If
                gActiveCAD.SetLayer(-1, 15)
                AddTextBP(gdpP0, txtText.Text)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
        CloseEditor()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        CloseEditor()
    End Sub

    Private Sub CloseEditor()
        giClickCount = 0
        glCurrUserTool = 0
        gActiveCAD.RedrawTool()
        gActiveCAD.SelectionTool()
        Me.Dispose()
    End Sub

End Class
