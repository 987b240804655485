''' <summary>
''' Edits the string of the one selected text entity (glEHandle0, read by CheckForSelectedText).
''' </summary>
Public Class frmTextEditor

    Private Sub frmTextEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Try
            ' A selected text being changed (XTD_TEXT) is replaced by the new one at the same base
            ' point with the settings read from it; a new text (UTL_TEXT) erases nothing.
            If glCurrUserTool = udtToolTypes.XTD_TEXT Then
                gActiveCAD.SetErased(glEHandle0, True)
            End If
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            AddTextBP(gdpP0, txtText.Text)
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
        glCurrUserTool = 0
        gActiveCAD.SelectionTool()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        glCurrUserTool = 0
        gActiveCAD.SelectionTool()
        Me.Dispose()
    End Sub

End Class
