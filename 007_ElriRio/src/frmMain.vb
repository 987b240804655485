Imports System.Reflection

Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle

            ' The pattern pieces are drafted into CADPattern, the style sketch into CADFront and
            ' CADBack.
            gActiveCAD = CADPattern
            gsDrawFrontCAD = CADFront
            gsDrawBackCAD = CADBack
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

End Class
