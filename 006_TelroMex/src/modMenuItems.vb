Imports System.Reflection

Module modMenuItems

    Private iResponse As Integer = 0
    Private sMsg As String = ""
    Private sMsg1 As String = ""

    ''' <summary>
    ''' Handles a toolbar button by its name. A name with no matching Case does nothing.
    ''' </summary>
    Friend Sub GarmentToolbars(sButton As String)

        Select Case sButton

                ' Show the welcome screen
            Case "tbHome"

                Try

                    ' Clear the previous form flag
                    gsPrevFormLoadedFlag = gsFormFlag

                    ' Unload the previous form loaded
                    UnloadPrevFormLoaded()

                    ' gsPrevFormLoadedFlag must be taken from gsFormFlag before this line
                    ' overwrites it, or the previous form can no longer be found.
                    gsFormFlag = "frmWelcome"
                    ShowForm()

                Catch ex As Exception

                    Dim str As String = MethodInfo.GetCurrentMethod().Name
                    GeneralError(str, ex)

                End Try

                ' Show the measurement charts screen
            Case "tbCharts"

                ' Set the previous form name
                gsPrevFormLoadedFlag = gsFormFlag

                ' Unload the previous form loaded
                UnloadPrevFormLoaded()
                gsFormFlag = "frmMeasure"
                ShowForm()

            Case "tbDefaults"

                ' Allows all the toolbar buttons to reset
                Application.DoEvents()

                gsPrevFormLoadedFlag = gsFormFlag

                ' Unload the previous form loaded
                UnloadPrevFormLoaded()
                gsFormFlag = "frmDefaults"
                ShowForm()

                ' Save the pattern file
            Case "tbSave"

                Dim sStyleName As String = "" ' Store the style name
                Dim ID As Long = 0
                Dim lPtFromID As Long = 0

                ' In evaluation mode it returns before any form is hidden or switched.
                If Not gbRetailMode Then
                    sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                Try

                    ' Hide the active form
                    HideForm()

                    ' HideForm keeps the current form loaded instead of unloading it, unlike the
                    ' screen switches above.
                    gsPrevFormLoadedFlag = gsFormFlag

                    ' Open the save style form
                    gbSaveStyle = True
                    ' Exactly one of the save, open and print flags is left True, which tells the
                    ' shared form which mode to run in.
                    gbOpenStyle = False
                    gbPrintStyle = False

                    gsFormFlag = "frmSave"
                    ShowForm()

                Catch ex As Exception
                    Dim str As String = MethodInfo.GetCurrentMethod().Name
                    GeneralError(str, ex)
                End Try

                ' Print worksheet
            Case "tbPrint"

                Dim mX As Long = 0
                Dim mY As Long = 0

                Dim strImageFilePath As String = ""

                Try

                    ' Allows all the toolbar buttons to reset
                    Application.DoEvents()

                    ' Save a temp image for the printing routine
                    strImageFilePath = udtImagePath.Temp & "Temp_Front.png"
                    ' Each temporary image is written only when its file is not in use. Otherwise
                    ' any earlier Temp_Front.png or Temp_Back.png is left as it is.
                    If Not FileInUse(strImageFilePath) Then CAD2.SaveBitmap(strImageFilePath, mX, mY)
                    strImageFilePath = udtImagePath.Temp & "Temp_Back.png"
                    If Not FileInUse(strImageFilePath) Then CAD3.SaveBitmap(strImageFilePath, mX, mY)

                    ' Hide the active form
                    HideForm()

                    ' Open the print style form
                    gsPrevFormLoadedFlag = gsFormFlag
                    gbPrintStyle = True
                    gbSaveStyle = False
                    gbOpenStyle = False
                    gsFormFlag = "frmPrint"
                    ShowForm()

                Catch ex As Exception
                    Dim str As String = MethodInfo.GetCurrentMethod().Name
                    GeneralError(str, ex)
                End Try

            Case "tbZoomAll"

                ' Zooms the active drawing as well as both the front and back drawings.
                gActiveCAD.ZoomAllTool()
                gsDrawFrontCAD.ZoomAllTool()
                gsDrawBackCAD.ZoomAllTool()

            Case "tbZoomWin"

                gActiveCAD.ZoomWindowTool()
                ' The front and back drawings follow the window zoom only outside release mode.
                If Not gbReleaseMode Then
                    gsDrawFrontCAD.ZoomWindowTool()
                    gsDrawBackCAD.ZoomWindowTool()
                End If

            Case "tbFullScreen"

                Dim tmpStyle As String

                tmpStyle = gsSystemPath & "\Contents\Temp.pat"
                Dim blnResult As Boolean = False

                ' Hide the active form
                HideForm()

                ' The active drawing is saved to Temp.pat before the full-screen form is shown.
                ' The result is not checked, so the switch goes ahead even if the save fails.
                blnResult = gActiveCAD.SaveLAS(tmpStyle)

                ' Open the full screen form
                gsPrevFormLoadedFlag = gsFormFlag
                gsFormFlag = "frmFullScreen"
                ShowForm()

                gbFullScreenFlag = True
                ' Later tools act on the full-screen drawing, because gActiveCAD now points at it.
                gActiveCAD = frmFullScreen.CADAll

            Case "tbDecimal"

                ' Modal: the toolbar handler waits here until the dialog closes.
                frmDecimal.ShowDialog()

            Case "tbEase"

                frmEase.ShowDialog()

                ' Show the help screen
            Case "tbHelp"

                ' Modeless, unlike the decimal and ease dialogs, so the handler returns at once.
                frmHelp.Show()

        End Select

    End Sub
End Module
