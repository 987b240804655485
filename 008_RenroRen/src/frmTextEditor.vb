Imports System.Reflection

''' <summary>
''' The editor's text entry box. With the text tool (2241) it adds the typed text at the clicked
''' point gdpP0; with one text selected (tool 1048) it opens holding that text and replaces it.
''' The new text takes the udtText font, height, angle and colour.
''' </summary>
Public Class frmTextEditor

    Private Sub frmTextEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Me.Text = udtGlobal.ProgramTitle
        Me.TopMost = True
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim lEHandle As Long = 0
        Dim dp As Point2d

        Try
            If txtText.Text <> "" Then
                dp = gdpP0
                gActiveCAD.SetTextFont(-1, udtText.FontName)
                gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
                ' The selected text found by CheckForSelectedText is replaced at its own point gdpP0
                ' and keeps the angle read from it, in radians; a new text stands at the Settings
                ' rotation, in degrees.
                If glCurrUserTool = 1048 Then
                    gActiveCAD.SetErased(glEHandle0, True)
                    gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
                Else
                    gActiveCAD.SetTextAngle(-1, gActiveCAD.ToRadians(udtText.TextAngle))
                End If
                AddDesignTextBP(dp, txtText.Text)
                gActiveCAD.Last(lEHandle)
                gActiveCAD.SetColor(lEHandle, udtText.TextColor)
                gActiveCAD.RedrawTool()
                gbDrawingHasChanged = True
            End If
            glClickCount = 0
            Me.Dispose()
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        glClickCount = 0
        Me.Dispose()
    End Sub

End Class
