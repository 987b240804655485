''' <summary>
''' Print: the style's pieces laid out in CADAll for the print run, the sketch views CAD2 and
''' CAD3; Print runs PrintStyle, Reprint lists earlier runs, Done goes back to the design screen.
''' </summary>
Public Class frmPrint
    Private bIsLoading As Boolean = True

    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.Cursor = Cursors.WaitCursor
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            gbPrintStyle = True

            LoadFormPrintArrays()
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3
            LoadDrawingSymbolFiles()

            ' Each component is drafted into its own view and written to Contents, then merged. The
            ' drafts set giComponentFlag; the design screen gets back its tab's flag for its next draw.
            Dim iComponentFlag As Integer = giComponentFlag
            CreatePatternFiles()
            giComponentFlag = iComponentFlag
            OpenStyle()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CADAll.DelayZoomAllTool(50)
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintStyle()
    End Sub

    ''' <summary>
    ''' The layouts kept from earlier print runs (gsReprintPath); its Done comes back to the
    ''' design screen.
    ''' </summary>
    Private Sub btnReprint_Click(sender As Object, e As EventArgs) Handles btnReprint.Click
        gbPrintStyle = False
        gsPrevFormLoadedFlag = GetFormNameForCreateStyle()
        Me.Dispose()
        gsFormFlag = "frmReprint"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Back to the design screen, which was only hidden.
        gbPrintStyle = False
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

End Class
