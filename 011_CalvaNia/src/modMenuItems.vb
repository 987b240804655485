' Routes each design-screen toolbar click, identified by its tag string, to a screen change, a
' drawing action or a dialog. Each screen change saves the current gsFormFlag in
' gsPrevFormLoadedFlag before overwriting it. The Home, Charts and Defaults buttons then unload
' the previous form, while the Full Screen, Save and Print buttons only hide it. Any exception
' goes to GeneralError and is not rethrown.
Option Strict Off
Option Explicit On

Module modMenuItems
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ' The garment types the Ease Chart lists.
    Friend ReadOnly giEaseChartGarments As Integer() = {Garment.eSlopers, Garment.eBlouses, Garment.eDresses, Garment.eJackets, Garment.eJumpsuits, Garment.ePants, Garment.eSheaths, Garment.eSkirts, Garment.eHistoric}

    ''' <summary>
    ''' The design screens' toolbar buttons, by the Tag each carries.
    ''' </summary>
    Friend Sub GarmentToolbars(ByVal sButton As String)

        Try
            ' A tag that matches no case does nothing.
            Select Case sButton
                Case "tbHome"
                    ' This must run before gsFormFlag is overwritten, or the name of the screen
                    ' being left is lost.
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmWelcome"
                    ShowForm(gsFormFlag)

                Case "tbCharts"
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmMeasure"
                    ShowForm(gsFormFlag)

                Case "tbDefaults"
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmDefaults"
                    ShowForm(gsFormFlag)

                Case "tbSloper"
                    ' The flag is flipped before DrawWomen runs, so the redraw uses the new
                    ' overlay state.
                    udtGlobal.ShowSloper = Not udtGlobal.ShowSloper
                    DrawWomen()
                    ' The button names what the next click does, as the screens set it on load.
                    If tbSloper IsNot Nothing Then
                        tbSloper.Caption = If(udtGlobal.ShowSloper, "Hide Overlay", "Show Overlay")
                        tbSloper.Glyph = If(udtGlobal.ShowSloper, My.Resources.HideSloper, My.Resources.ShowSloper)
                    End If
                    ' Style options are rebuilt after the toggle, using the historic variant only
                    ' for historic garments.
                    If giGarmentType = modGlobals.Garment.eHistoric Then
                        SetHistoricStyleOptions("")
                    Else
                        SetStyleOptions("")
                    End If

                Case "tbZoomAll"
                    ' Zooms the active drawing as well as both the front and back drawings.
                    gActiveCAD.ZoomAllTool()
                    gsDrawFrontCAD.ZoomAllTool()
                    gsDrawBackCAD.ZoomAllTool()

                Case "tbZoomWin"
                    gActiveCAD.ZoomWindowTool()

                Case "tbFullScreen"
                    HideForm()
                    gsPrevFormLoadedFlag = gsFormFlag
                    gsFormFlag = "frmFullScreen"
                    ShowForm(gsFormFlag)

                Case "tbSave"
                    HideForm()
                    gsPrevFormLoadedFlag = gsFormFlag
                    gsFormFlag = "frmSave"
                    ShowForm(gsFormFlag)

                Case "tbPrint"
                    ' Pending UI messages are processed before the current form is hidden and the
                    ' print form opens.
                    Application.DoEvents()
                    HideForm()
                    gsPrevFormLoadedFlag = gsFormFlag
                    gsFormFlag = "frmPrint"
                    ShowForm(gsFormFlag)

                Case "tbDecimal"
                    ' Modal: the toolbar handler waits here until the dialog closes.
                    frmDecimal.ShowDialog()

                Case "tbEase"
                    frmEase.ShowDialog()

                Case "tbHelp"
                    frmHelp.Show()

                Case "tbGuideSheet"
                    ' Unlike the other screen changes, gsFormFlag is left unchanged and nothing is
                    ' hidden, so the current screen stays the one that is flagged.
                    gsPrevFormLoadedFlag = gsFormFlag
                    ShowForm("frmGuideSheet")

            End Select
        Catch ex As Exception
            ' The exception is not rethrown, so any flags set before the failure stay set.
            Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sMethod, ex)
        End Try

    End Sub

End Module
