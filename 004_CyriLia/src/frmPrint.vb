''' <summary>
''' Print: the style's pieces laid out in CADAll for the print run, the sketch views CAD2 and
''' CAD3; Print runs PrintStyle, Done goes back to the design screen.
''' </summary>
Public Class frmPrint

    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            gbPrintStyle = True

            LoadFormPrintArrays()
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3
            LoadDrawingSymbolFiles()

            ' Each component is drafted into its own view and written to Contents, then merged.
            CreatePatternFiles()
            OpenStyle()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintStyle()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Back to the design screen, which was only hidden.
        gbPrintStyle = False
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

End Class
