''' <summary>
''' Shows the current garment's front and back in two CAD views and, when printing is allowed,
''' merges both into one combined drawing and prints it. Load sets the shared form, help and
''' drawing-target globals, then calls the loader that matches the body type, and resize re-zooms
''' both views. Back returns to the previously loaded form. Done resets garment state and opens the
''' welcome form; both of these dispose this form and remove temp files.
''' </summary>
Public Class frmPrint
    '* Declarations
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' sMsg and iResponse hold the evaluation-mode message and the value CustomBox returns.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0


    '------------------------------------------------------------------------- 
    'This event initializes variables for the screen.
    '------------------------------------------------------------------------- 
    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sFunctionName As String = ""


        Try
            '* Set globals
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            ' Front drawings target CAD2 and back drawings target CAD3, the same views
            ' CreateBlocks uses when printing.
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3

            bIsLoading = True


            '* Set Skin Style
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            '* Fill array
            LoadFormPrintArrays()

            '* Draw garment - comes from modShowAllPatterns
            Select Case udtGlobal.BodyType
                ' A body type outside 0 to 2 matches no case, so no garment is drawn.
                Case 0
                    VELROVEXLoadDrawingSymbolFiles()
                Case 1
                    CYVERALoadDrawingSymbolFiles()
                Case 2
                    VELSANIALoadDrawingSymbolFiles()
            End Select

            CAD2.DelayZoomAllTool(100)
            CAD3.DelayZoomAllTool(100)

        Catch ex As Exception
            sFunctionName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        Finally
            ' Finally restores both cursors and clears the loading flag whether loading succeeded
            ' or threw.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try

    End Sub

    Private Sub frmPrint_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD2.DelayZoomAllTool(100)
        CAD3.DelayZoomAllTool(100)
    End Sub


    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.ItemClick
        Try

            ' Only retail mode prints; any other mode shows the evaluation message instead.
            If gbRetailMode = True Then

                ' Create blocks so printing does not scale up
                CreateBlocks("Front", CAD2)
                ' Blocks are created before MergeFiles and PrintStyle, so the merged output keeps
                ' its scale.
                CreateBlocks("Back", CAD3)

                ' Merge files together
                MergeFiles()
                PrintStyle()
            Else
                sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)

        End Try
    End Sub

    Private Sub MergeFiles()
        Dim bReturn As Boolean = False
        Dim sFile As String = "", Point1 As Point2d, Point2 As Point2d, PtTemp As Point2d


        ' Garment type 9 merges only the front and does not write TempPrint.pat.
        If giGarmentType = 9 Then
            sFile = gsSystemPath & "\Contents\Front.pat"
            CADAll.MergeDXFWithPoint(sFile, PtTemp.X, PtTemp.Y)

        Else
            ' Merge the front
            sFile = gsSystemPath & "\Contents\Front.pat"
            CADAll.MergeDXFWithPoint(sFile, PtTemp.X, PtTemp.Y)

            ' Get the length of the already opened CAD
            bReturn = CADAll.SelectAll
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(Point1, Point2)
            ' The back is placed one unit right of the front's right edge at the same Y; if
            ' Point2.X is 40, the back merges at X 41.
            Point2.X = Point2.X + 1
            PtTemp.X = Point2.X
            sFile = gsSystemPath & "\Contents\Back.pat"
            CADAll.MergeDXFWithPoint(sFile, PtTemp.X, PtTemp.Y)
            bReturn = CADAll.DeSelectAll()

            'Save DXF then reopen file
            CADAll.ZoomAllTool()
            sFile = gsSystemPath & "\Contents\TempPrint.pat"
            ' The combined drawing is written to TempPrint.pat; bReturn is not checked.
            bReturn = CADAll.SaveLAS(sFile)

        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.ItemClick
        gbPrintStyle = False

        Me.Dispose()

        ' The flag is restored from the previous form so ShowForm reopens it.
        gsFormFlag = gsPrevFormLoadedFlag

        ' Show the form.
        ShowForm(gsFormFlag)

        ' Kill the INF files.
        KillTempFiles()
    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.ItemClick
        'Unload this form.
        Me.Dispose()

        'Unload any previous forms loaded
        UnloadPrevFormLoaded()
        gbPrintStyle = False

        ' Done resets the garment type to 0 and unhides forms, then removes temp files before
        ' showing the welcome form.
        gsFormFlag = "frmWelcome"
        giGarmentType = 0
        gbHideForm = False

        ' Kill the INF files.
        KillTempFiles()

        ' Show the form.
        ShowForm(gsFormFlag)

    End Sub

End Class
