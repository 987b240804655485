' Dispatches editor commands keyed by the numeric tool ID in glCurrUserTool and glCurrZoomTool,
' and keeps a ring of undo snapshot files in the Contents\Undo folder. A tool pick normally enters
' through TrackUndo, which may save a TempUndo snapshot and close the docker, and then calls
' ProcessCommands. ProcessCommands drives gActiveCAD and updates the lblCmd status text. The
' selection helpers (CheckForSelected, CheckForSelectedText, GetCounter, GetSortedEntityCounter)
' report on the current selection and fill shared globals such as gTempEHandles, giEntityCount,
' glEHandle0, gdpP0 and udtText for the tools that follow. The cleanup routines select the
' entities they reject, then erase and purge them.
Option Strict Off
Option Explicit On


Imports System.IO

Module modEditorCommands

    ''' <summary>
    ''' sMsg and iResponse are module-wide scratch for the text handed to CustomBox and the value it
    ''' returns; each method that shows a box overwrites them.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Set to -1 when case 2198 starts its two-step user tool; the other code here does not change
    ''' it.
    ''' </summary>
    Dim iRotateDirection As Integer = 0
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Path of the snapshot that the undo case 2163 reloads; TrackUndo builds its save path in a
    ''' local variable instead.
    ''' </summary>
    Dim sUndoFileName As String = ""

    ''' <summary>
    ''' Runs before ProcessCommands for a newly chosen tool. Depending on the tool ID it may close
    ''' the docker, save the drawing to TempUndo&lt;giUndoLevel&gt;.pat and advance the undo ring,
    ''' and then it records the tool in glPrevUserTool and dispatches it. The snapshot is taken
    ''' before the command runs, so reloading that file later returns the drawing to how it was just
    ''' before this tool acted.
    ''' </summary>
    Friend Sub TrackUndo()

        Dim sUndoFileNameLocal As String = ""
        ' CloseDocker ends the docker's tool (glCurrUserTool = 0); the tool just picked is kept.
        Dim lNewTool As Long = glCurrUserTool

        Try

            ' A tool ID of zero means no tool is active, so nothing is saved and nothing is
            ' dispatched.
            If glCurrUserTool = 0 Then Exit Sub

            Select Case glCurrUserTool
                ' These IDs skip the snapshot and the docker handling, but they still fall through
                ' to glPrevUserTool and the dispatch below.
                Case 1066, 2139, 2220 To 2222, 2270 To 2274, 2277

                ' These IDs only close an open docker and take no snapshot. In this single-line
                ' If, both the CloseDocker call and the restore of glCurrUserTool depend on
                ' gbShowDocker.
                Case 2030, 2034, 2050, 2054, 2080, 2081, 2086 To 2088, 2130, 2136, 2161, 2163, 2164, 2210, 2212, 2242
                    If gbShowDocker Then CADMouseEvents.CloseDocker() : glCurrUserTool = lNewTool

                ' 2160 saves a snapshot but leaves the docker open and does not autosave;
                ' ProcessCommands then clicks the docker's Apply button when the docker is shown.
                Case 2160
                    ' With giUndoLevel = 3 and a system path of C:\App, the file is
                    ' C:\App\Contents\Undo\TempUndo3.pat.
                    sUndoFileNameLocal = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".pat"
                    bReturnVal = gActiveCAD.SaveLAS(sUndoFileNameLocal)

                    ' The level is raised only after the save, so the file just written carries
                    ' the old number. Example: at level 3, TempUndo3.pat is written, the level
                    ' becomes 4 and glPrevUndoTool(4) records the tool. This needs glPrevUndoTool
                    ' to accept index 25.
                    If giUndoLevel < 25 Then
                        giUndoLevel = giUndoLevel + 1
                        glPrevUndoTool(giUndoLevel) = glCurrUserTool
                    ElseIf giUndoLevel = 25 Then
                        giUndoLevel = 0
                        KillTempFiles()
                    End If

                Case Else
                    If gbShowDocker Then CADMouseEvents.CloseDocker() : glCurrUserTool = lNewTool

                    ' The snapshot is saved whether or not the drawing is empty; only the autosave
                    ' below depends on content.
                    sUndoFileNameLocal = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".pat"
                    bReturnVal = gActiveCAD.SaveLAS(sUndoFileNameLocal)

                    ' AutoSaveTDR is skipped for an empty drawing.
                    If Not gActiveCAD.IsDrawingEmpty() Then
                        AutoSaveTDR()
                    End If

                    If giUndoLevel < 25 Then
                        giUndoLevel = giUndoLevel + 1
                        glPrevUndoTool(giUndoLevel) = glCurrUserTool
                    ElseIf giUndoLevel = 25 Then
                        giUndoLevel = 0
                        KillTempFiles()
                    End If

            End Select

            ' glPrevUserTool is updated for every non-zero tool, including the ones that took no
            ' snapshot.
            glPrevUserTool = glCurrUserTool

            Select Case glCurrUserTool
                ' 2139 is never dispatched: the tool is cleared here and ProcessCommands is not
                ' called.
                Case 2139
                    glCurrUserTool = 0
                Case Else
                    ProcessCommands()
            End Select
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' TrackUndo reports failures through GeneralError, while the other handlers here use
            ' GeneralErrorNoDialog.
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carries out the action for glCurrUserTool. One-shot commands act at once and usually set
    ''' glCurrUserTool back to 0 and blank lblCmd. Interactive ones start a gActiveCAD tool, store
    ''' its ID in glToolID and put a prompt in lblCmd, leaving glCurrUserTool set for the mouse
    ''' handlers. Many cases first pass through CheckForSelected, which may itself clear the tool
    ''' and set the prompt.
    ''' </summary>
    Friend Sub ProcessCommands()
        Dim bUseKey As Boolean = True
        Dim iReturnCode As Boolean = False
        Dim sHelpStr As String = ""
        Dim lEHandle As Long = -1
        Dim lRed As Long = -1
        Dim lBlue As Long = -1
        Dim lGreen As Long = -1
        Dim lColor As Long = -1
        Dim udtColor As Color
        Dim sFileName As String = ""

        Dim lNumber As Long = -1
        Dim lLineWidth As Long = -1
        Dim lLineType As Long = -1
        Dim sSymName As String = ""

        Try

            ' Any gActiveCAD command still running is cleared before the new one starts.
            gActiveCAD.ClearCommand()

            Select Case glCurrUserTool
                Case 1071
                    ' Invalid geometry is removed before empty symbols are; DeleteInvalidObjects
                    ' shows its result message only while the tool is 1071.
                    DeleteInvalidObjects()
                    DeleteEmptySymbolDefinitions()

                Case 2134
                    MatchObjects()

                Case 1089
                    If CheckForSelected() Then
                        ' The selection's properties change to the current Obj settings, with the
                        ' width passed as Obj.Width - 1.
                        ChangePropertiesEvent(Obj.Width - 1, Obj.Style, Obj.Layer, Obj.Color, True, True, True, True)
                    End If

                Case 2005
                    gActiveCAD.AutoPanTool()

                Case 1078
                    ' Restores the property set that MatchObjects saved into TempObj and applies
                    ' it to the toolbar and, through handle -1, to gActiveCAD. gbMatchObject is
                    ' True only while these writes happen.
                    gbMatchObject = True
                    Obj.Color = TempObj.Color
                    Obj.Width = TempObj.Width
                    Obj.Style = TempObj.Style
                    Obj.Type = TempObj.Type
                    Obj.Layer = TempObj.Layer
                    modMenuItems.sbColorEdit.EditValue = Obj.Color
                    modMenuItems.sbcboWidth.EditValue = Obj.Width
                    modMenuItems.sbcboStyle.EditValue = modMenuItems.ricboStyle.Items.Item(GetLineStyle())

                    gActiveCAD.SetColor(-1, Obj.Color)
                    ' The width given to gActiveCAD is one more than Obj.Width, so a toolbar width
                    ' of 2 sets 3.
                    gActiveCAD.SetLineWidth(-1, Obj.Width + 1)
                    gActiveCAD.SetLineType(-1, Obj.Style)
                    gActiveCAD.SetLayer(-1, Obj.Layer)
                    gbMatchObject = False

                Case 1056
                    If CheckForSelected() Then
                        ' User tool 1 starts with the click counter and glEHandle0 reset, so the
                        ' mouse handlers begin from the first click.
                        modMenuItems.lblCmd.Text = "Snap to handle point for symbol."
                        glClickCount = 0
                        glEHandle0 = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                    End If

                Case 2070
                    ' Erases only when something is selected, but the tool is cleared either way.
                    If gActiveCAD.IsAnythingSelected() Then
                        gActiveCAD.EraseTool()
                        gActiveCAD.RedrawTool()
                    End If
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 2086
                    OpenDrawing()

                Case 2084
                    OpenDrawing()

                Case 2054
                    ClearCurrentDrawing()

                Case 2088
                    ' In evaluation mode the save is refused. In retail mode, erased entities and
                    ' unused symbol definitions are purged before the drawing is written.
                    If gbRetailMode = True Then
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()

                        If Not gActiveCAD.IsDrawingEmpty Then
                            ' The name "Drawing 1" sends the user to Save As instead of saving a
                            ' file by that name in CurrPath.
                            If gsDrawingName = "Drawing 1" Then
                                SaveEditorFileAs()
                            Else
                                sFileName = udtGlobal.CurrPath & gsDrawingName
                                iReturnCode = gActiveCAD.SaveLAS(sFileName)
                                ' After a direct save the undo ring restarts at level 0 and
                                ' KillTempFiles is called, so undo cannot reach past the save.
                                giUndoLevel = 0
                                KillTempFiles()
                                ' gbDrawingHasChanged is cleared only when SaveLAS reports
                                ' success.
                                If iReturnCode Then gbDrawingHasChanged = False
                            End If
                        End If
                    Else
                        sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        ' Exit Sub here skips the final RedrawTool and leaves glCurrUserTool
                        ' unchanged.
                        Exit Sub
                    End If


                Case 2080
                    ' Save As follows the same purge and evaluation-mode rules as 2088, but always
                    ' asks for a name and leaves the undo ring as it is.
                    If gbRetailMode = True Then
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()
                        If Not gActiveCAD.IsDrawingEmpty Then
                            SaveEditorFileAs()
                        End If
                    Else
                        sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                Case 2087
                    ' Printing is allowed only in retail mode, and the docker is shown before
                    ' PrintDrawing runs.
                    If gbRetailMode = True Then
                        CADMouseEvents.ShowDocker()
                        PrintDrawing()
                    Else
                        sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                Case 2090
                    ExitCameo()


                Case 2163
                    ' The level is lowered first because TrackUndo increments after saving.
                    ' Example: level 4 reloads TempUndo3.pat, which TrackUndo wrote at level 3. At
                    ' level 0 nothing happens.
                    If giUndoLevel > 0 Then
                        giUndoLevel = giUndoLevel - 1
                        ' The drawing is cleared only when the snapshot file is there; if it is
                        ' missing the drawing stays and the level is still lowered.
                        sUndoFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".pat"
                        If File.Exists(sUndoFileName) Then
                            ' The drawing is cleared and purged before LoadLAS so the snapshot
                            ' replaces the current content rather than adding to it; the selection
                            ' is then dropped and the previous zoom restored.
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            iReturnCode = gActiveCAD.LoadLAS(sUndoFileName)
                            gActiveCAD.DeSelectAll()
                            gActiveCAD.ZoomPreviousTool()
                        End If
                    End If
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 2210
                    iReturnCode = gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 2212
                    gActiveCAD.SelectCrossingTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str1220

                Case 2217
                    gActiveCAD.SelectAdjoiningTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str1215

                Case 1069
                    ' The handle from First is overwritten by FirstSelected, so the color comes
                    ' from the first selected entity.
                    iReturnCode = gActiveCAD.First(lEHandle)
                    iReturnCode = gActiveCAD.FirstSelected(lEHandle)
                    gActiveCAD.GetColorRGB(lEHandle, lRed, lGreen, lBlue)
                    ' Selects every entity whose RGB matches the first selected entity's color.
                    ' The filter must be active before SelectAll and cleared and deactivated
                    ' afterwards, or later selections would stay filtered.
                    iReturnCode = gActiveCAD.SetSelectionFilterByRGB(-1, -1, lRed, lGreen, lBlue, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)

                    gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.SetSelectionFilterActive(False)

                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 4004
                    ' Object selection filter: every object of the first selected object's kind.
                    iReturnCode = gActiveCAD.FirstSelected(lEHandle)
                    iReturnCode = gActiveCAD.SetSelectionFilter(gActiveCAD.GetKind(lEHandle), -1, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.SetSelectionFilterActive(False)
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 1066
                    ' Inverts the selection in one step; TrackUndo lists 1066 among the IDs that
                    ' take no snapshot.
                    iReturnCode = gActiveCAD.ReverseSelection()
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 2214
                    CADMouseEvents.ShowDocker()

                Case 2120
                    gActiveCAD.LineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str700

                Case 2040
                    gActiveCAD.ContinuousLineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()

                Case 2031
                    gActiveCAD.CurveTool()
                    glToolID = gActiveCAD.GetCurrentToolId()

                Case 2039
                    gActiveCAD.ParabolaTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str330

                Case 2004
                    gActiveCAD.ArcTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str120

                Case 2033
                    gActiveCAD.CircleTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str310

                Case 2192
                    gActiveCAD.RectangleTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str1100

                Case 2218
                    gActiveCAD.LinDimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str1235

                Case 2181
                    ' Before the point tool starts, the layer is switched to 8 and the color to
                    ' colInternalLine; both are set back to Obj's values right after the tool
                    ' starts.
                    gActiveCAD.SetLayer(-1, 8)
                    gActiveCAD.SetColor(-1, colInternalLine)
                    gActiveCAD.PointTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    gActiveCAD.SetLayer(-1, Obj.Layer)
                    gActiveCAD.SetColor(-1, Obj.Color)

                Case 2241
                    ' With no selected text, user tool 1 starts and waits for clicks. Otherwise
                    ' CheckForSelectedText is called again, which repeats the scan and refills
                    ' sHelpStr and the udtText globals.
                    If Not CheckForSelectedText(sHelpStr) Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str1405
                    Else
                        If CheckForSelectedText(sHelpStr) Then
                            ' One selected text gives a non-empty string and opens the text
                            ' editor. Several texts, or one whose string is empty, leave sHelpStr
                            ' empty and open the docker instead. Both paths switch the tool to
                            ' 1048.
                            If sHelpStr <> "" Then
                                glCurrUserTool = 1048
                                frmTextEditor.Show()
                                frmTextEditor.txtText.Text = sHelpStr
                            Else
                                glCurrUserTool = 1048
                                CADMouseEvents.ShowDocker()
                            End If
                        End If
                    End If

                Case 2020
                    gActiveCAD.BreakEntityTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str200

                Case 2035
                    If CheckForSelected() Then
                        CADMouseEvents.ShowDocker()
                        modMenuItems.lblCmd.Text = My.Resources.str322
                    End If


                Case 2041
                    If CheckForSelected() Then
                        CADMouseEvents.ShowDocker()
                        modMenuItems.lblCmd.Text = My.Resources.str950
                    End If

                Case 2083
                    ' 2083 and 2089 both run FlipSelected here; any difference between them is up
                    ' to FlipSelected.
                    If CheckForSelected() Then
                        FlipSelected()
                    End If

                Case 2089
                    If CheckForSelected() Then
                        FlipSelected()
                    End If

                Case 2121
                    ' The same pattern as 1056: check the selection, reset the click counter,
                    ' start user tool 1 and record its ID.
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str710
                    End If

                Case 2124
                    If CheckForSelected() Then
                        LocateMidPoint()
                    End If

                Case 2133
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str810
                    End If

                Case 2135
                    ' The selection is dropped before the move-point tool starts.
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.MovePointTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str750

                Case 2190
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str1109
                    End If

                Case 2194
                    If CheckForSelected() Then
                        gActiveCAD.RotateTool()
                        glToolID = gActiveCAD.GetCurrentToolId()
                        ' Tool dialogs are turned off after RotateTool starts, so the rotation
                        ' proceeds without the tool's own dialog.
                        gActiveCAD.SetUseToolDialogs(False)
                        modMenuItems.lblCmd.Text = My.Resources.str1116
                    End If

                Case 2198
                    If CheckForSelected() Then
                        glClickCount = 0
                        ' User tool 2 starts here, and iRotateDirection is set to -1 for this
                        ' case.
                        gActiveCAD.UserTool(2)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        iRotateDirection = -1
                        modMenuItems.lblCmd.Text = My.Resources.str1112
                    End If


                Case 2215
                    If CheckForSelected() Then
                        glClickCount = 0
                        CADMouseEvents.ShowDocker()
                        modMenuItems.lblCmd.Text = My.Resources.str1205
                    End If

                Case 2230
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str1300
                    End If
                Case 2224
                    gActiveCAD.StretchTool()
                    glToolID = gActiveCAD.GetCurrentToolId()

                Case 2229
                    If CheckForSelected() Then
                        ' The first selected handle goes into glEHandle0 and its base point into
                        ' gdpP0 before the docker opens.
                        iReturnCode = gActiveCAD.FirstSelected(glEHandle0)
                        Call GetPointBP(glEHandle0, 0, gdpP0)
                        gdpP0.X = gdpP0.X
                        gdpP0.Y = gdpP0.Y
                        CADMouseEvents.ShowDocker()
                        modMenuItems.lblCmd.Text = My.Resources.str1201

                    End If

                Case 2110
                    gActiveCAD.TrimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    modMenuItems.lblCmd.Text = My.Resources.str500

                Case 2160
                    ' The first pick of 2160 opens the docker; picking it again while the docker
                    ' is shown clicks the docker's Apply button. TrackUndo saves a snapshot on
                    ' each pick.
                    If gbShowDocker Then
                        frmDocker.cmdOFApply.PerformClick()
                    Else
                        CADMouseEvents.ShowDocker()
                        modMenuItems.lblCmd.Text = My.Resources.str900
                    End If

                Case 2001
                    If CheckForSelected() Then
                        ' GetCounter fills gTempEHandles and giEntityCount with the selected
                        ' handles before user tool 4 starts.
                        GetCounter()


                        glClickCount = 0
                        gActiveCAD.UserTool(4)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        modMenuItems.lblCmd.Text = My.Resources.str101
                    End If

                Case 2034
                    ' The construction-point and handle-point displays switch together, and the
                    ' current construction-point state decides the direction. If it is off, both
                    ' turn on.
                    gbConstPoints = gActiveCAD.GetConstructionPoint
                    If gbConstPoints = False Then
                        gActiveCAD.SetConstructionPoint(True)
                        gActiveCAD.SetHandlePoint(True)
                    Else
                        gActiveCAD.SetConstructionPoint(False)
                        gActiveCAD.SetHandlePoint(False)
                    End If
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 2050
                    CADMouseEvents.ShowDocker()
                Case 2164
                    CADMouseEvents.ShowDocker()
                Case 2032
                    If CheckForSelected() Then CADMouseEvents.ShowDocker()
                Case 2161
                    If CheckForSelected() Then
                        frmObjectInfo.ShowDialog()
                        modMenuItems.lblCmd.Text = ""
                    End If

                Case 2100
                    CreateLayoutBlocks()

                Case 2101
                    ' Exploding can leave erased entities and unused symbol definitions behind, so
                    ' both are purged right away.
                    gActiveCAD.ExplodeTool()
                    gActiveCAD.PurgeErased()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    glCurrUserTool = 0
                    modMenuItems.lblCmd.Text = ""

                Case 1075
                    If CheckForSelected() Then
                        sMsg = "This command will explode all selected objects and symbols placed on the pattern.  " & _
                                "Continue with Ungroup Override?"
                        ' The explode runs only when CustomBox returns 2 for the confirmation.
                        iResponse = CustomBox(sMsg, 2)
                        If iResponse = 2 Then
                            iReturnCode = gActiveCAD.FirstSelected(lEHandle)


                            ' Only the first selected entity's symbol name has SetDoNotExplodeDef
                            ' cleared before ExplodeTool runs on the selection.
                            sSymName = gActiveCAD.GetSymbolName(lEHandle)
                            gActiveCAD.SetDoNotExplodeDef(sSymName, False)

                            gActiveCAD.ExplodeTool()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                        End If
                        modMenuItems.lblCmd.Text = ""
                    End If

            End Select

            ' Every case that reaches the end of the Select gets one redraw; the evaluation-mode
            ' exits above skip it.
            gActiveCAD.RedrawTool()

            Exit Sub

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when anything is selected. Otherwise it returns False and sets lblCmd. For the
    ''' IDs listed in the first two cases the tool stays active with a resource prompt; any other ID
    ''' gets the plain-text prompt and glCurrUserTool is reset to 0.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean
        Dim Retval As Boolean = True

        Try
            If Not gActiveCAD.IsAnythingSelected Then
                Select Case glCurrUserTool
                    Case 2121, 2124, 2215, 2230
                        modMenuItems.lblCmd.Text = My.Resources.str2000
                        Retval = False

                    Case 2032, 2035, 2161
                        modMenuItems.lblCmd.Text = My.Resources.str2000
                        Retval = False

                    Case Else
                        Retval = False
                        modMenuItems.lblCmd.Text = "Please select object(s) first and then choose the tool."
                        glCurrUserTool = 0
                End Select
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
        End Try
        Return Retval
    End Function


    ''' <summary>
    ''' Takes line properties from the first selected entity and makes them current. The previous
    ''' Obj values are stashed in TempObj first so that case 1078 can restore them. Kind 14 entities
    ''' are refused with a message, and the selection is dropped at the end.
    ''' </summary>
    Private Sub MatchObjects()
        Dim bReturnCode As Boolean = False
        Dim lEHandle As Long = -1
        Dim lTempType As Long = -1
        Dim lRed As Long = -1
        Dim lBlue As Long = -1
        Dim lGreen As Long = -1
        Dim lLayer As Long = -1
        Dim lWidth As Long = -1
        Dim lStyle As Long = -1
        Dim sSymName As String = ""

        If CheckForSelected() Then
            bReturnCode = gActiveCAD.First(lEHandle)
            bReturnCode = gActiveCAD.FirstSelected(lEHandle)
            lTempType = gActiveCAD.GetKind(lEHandle)

            ' Kind 14 is refused before anything is changed, so TempObj keeps the values from the
            ' last successful match.
            If lTempType = 14 Then
                sMsg = "Please select an object that is not grouped."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            gbMatchObject = True
            ' TempObj must be filled before Obj is overwritten below, or the values that case 1078
            ' restores would be lost.
            TempObj.Color = Obj.Color
            TempObj.Width = Obj.Width
            TempObj.Style = Obj.Style
            TempObj.Layer = Obj.Layer
            TempObj.Type = Obj.Type
            lLayer = gActiveCAD.GetLayer(lEHandle)
            lWidth = gActiveCAD.GetLineWidth(lEHandle)
            lStyle = gActiveCAD.GetLineType(lEHandle)

            gActiveCAD.GetColorRGB(lEHandle, lRed, lGreen, lBlue)
            ' The RGB triple read from the entity becomes an opaque Color; for example, 255, 0, 0
            ' gives red.
            Obj.Color = System.Drawing.Color.FromArgb(lRed, lGreen, lBlue)
            Obj.Width = CInt(lWidth)
            Obj.Style = CInt(lStyle)
            Obj.Layer = CInt(lLayer)

            ' Unlike case 1078, the width is applied exactly as read from the entity, without the
            ' +1.
            gActiveCAD.SetLayer(-1, lLayer)
            gActiveCAD.SetColor(-1, Obj.Color)
            gActiveCAD.SetLineWidth(-1, lWidth)
            gActiveCAD.SetLineType(-1, lStyle)

            modMenuItems.sbcboWidth.EditValue = Obj.Width
            modMenuItems.sbColorEdit.EditValue = Obj.Color
            modMenuItems.sbcboStyle.EditValue = modMenuItems.ricboStyle.Items.Item(GetLineStyle())

            ' The selection is cleared so the next pick starts fresh.
            bReturnCode = gActiveCAD.DeSelectAll

            gbMatchObject = False

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected handles, in gActiveCAD's selection order, into gTempEHandles and returns
    ''' how many there are, which is also stored in giEntityCount. If an exception occurs, the
    ''' function returns 0.
    ''' </summary>
    Friend Function GetCounter() As Integer
        Dim i As Integer = 0
        Dim lEHandle As Long = Nothing
        Dim lCount As Integer = 0

        Try

            lCount = CInt(gActiveCAD.GetSelectionCount)
            ' ReDim with the count as upper bound makes count + 1 slots. With 3 selected, indexes
            ' 0 to 3 exist and 0 to 2 are filled.
            ReDim gTempEHandles(lCount)
            If gActiveCAD.FirstSelected(lEHandle) Then
                Dim bIsItem As Boolean
                For i = 0 To lCount - 1
                    gTempEHandles(i) = lEHandle
                    ' The loop runs by count rather than by the NextSelected result, so exactly
                    ' lCount handles are stored.
                    bIsItem = gActiveCAD.NextSelected(lEHandle)
                Next i
            End If
            ' Nothing is stored when FirstSelected fails, but giEntityCount still takes the count.
            giEntityCount = lCount

            GetCounter = lCount

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Like GetCounter, but the handles come from SortSelected in its order. The returned count,
    ''' also stored in giEntityCount, is the lPtr value set by that call rather than the selection
    ''' count.
    ''' </summary>
    Friend Function GetSortedEntityCounter() As Integer
        Dim retval As Integer = 0
        Dim lCount As Long = 0
        Dim lCnt As Long = 0
        Dim alSortedEHandles As ArrayList
        Dim lPtr As Long = 0
        retval = 0

        lCount = 0

        Try

            lCount = gActiveCAD.GetSelectionCount
            ReDim gTempEHandles(CInt(lCount))

            ' SortSelected returns the handle list and sets lPtr, which bounds the copy below.
            alSortedEHandles = gActiveCAD.SortSelected(lPtr)

            ' When lPtr is 0 nothing is copied, and both the result and giEntityCount are 0.
            If lPtr > 0 Then
                For lCnt = 0 To lPtr - 1
                    gTempEHandles(CInt(lCnt)) = alSortedEHandles.Item(CInt(lCnt))
                Next lCnt
            End If

            giEntityCount = CInt(lPtr)

            retval = CInt(lPtr)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Function
        End Try
        Return retval

    End Function
    ''' <summary>
    ''' Writes a summary of the selection to lblCmd. With one entity selected, it describes that
    ''' entity by kind. With several, it shows the total length of the kind 1, 8 and 102 entities.
    ''' With none, it clears the label.
    ''' </summary>
    Friend Sub GetSelectedObjectProperties()
        Dim B As Boolean
        Dim udtP1, udtP0 As Point2d
        Dim lType As Long = -1
        Dim dLen As Double = 0
        Dim lLayer As Long = -1
        Dim lEHandle As Long = -1
        Dim iSelCnt As Integer = 0
        Dim i As Integer = 0
        Dim dLineLen As Double = 0
        Dim dArcLen As Double = 0
        Dim dCircLen As Double = 0
        Dim sObjType As String = ""
        Dim ssObjType As String = ""
        Dim sLayer As String = ""
        Dim ssInfo As String = ""
        Dim sLine As String = ""
        Dim sArc As String = ""
        Dim sCirc As String = ""
        Dim sPointInfo As String = ""
        Dim sStartPt As String = ""
        Dim sEndPt As String = ""
        Dim sLength As String = ""
        Dim dAngle As Double = 0
        Dim sSymName As String = ""
        Dim sPath As String = ""
        Dim sFile As String = ""
        Dim sText As String = ""
        Dim sFont As String = ""
        Dim sInfo As String = ""
        Dim dWidth As Double = 0
        Dim dHeight As Double = 0
        Dim dObjLen As Double = 0
        Try


            iSelCnt = CInt(gActiveCAD.GetSelectionCount)
            ' The single-entity branch loops until NextSelected fails, but the selection count of
            ' 1 means one pass.
            If iSelCnt = 1 Then
                B = gActiveCAD.First(lEHandle)
                B = gActiveCAD.FirstSelected(lEHandle)
                While B <> 0
                    lType = gActiveCAD.GetKind(lEHandle)
                    lLayer = gActiveCAD.GetLayer(lEHandle)
                    Select Case lType
                        Case 1
                            sObjType = "Line"
                            B = gActiveCAD.EntityLength(lEHandle, dLineLen)
                            ' When iUnits is 1, lengths are multiplied by dUnits before rounding
                            ' to RoundUnits places. Example: 2 with dUnits 2.54 and RoundUnits 2
                            ' shows 5.08.
                            If udtGlobal.iUnits = 1 Then
                                dLineLen = dLineLen * udtGlobal.dUnits
                            End If
                            sLine = "Object: " & sObjType & ", Type: " & ssObjType & ", "
                            sLength = "Length: " & System.Math.Abs(System.Math.Round(dLineLen, udtGlobal.RoundUnits))
                            ssInfo = ssInfo & sLine & sLength
                            modMenuItems.lblCmd.Text = ssInfo
                        Case 8
                            sObjType = "Arc"
                            B = gActiveCAD.EntityLength(lEHandle, dArcLen)
                            If udtGlobal.iUnits = 1 Then
                                dArcLen = dArcLen * udtGlobal.dUnits
                            End If
                            sArc = "Object: " & sObjType & ", Type: " & ssObjType & ", "
                            sLength = "Length: " & System.Math.Abs(System.Math.Round(dArcLen, udtGlobal.RoundUnits))
                            ssInfo = ssInfo & sArc & sLength
                            modMenuItems.lblCmd.Text = ssInfo
                        Case 3
                            sObjType = "Circle"
                            B = gActiveCAD.EntityLength(lEHandle, dCircLen)
                            If udtGlobal.iUnits = 1 Then
                                dCircLen = dCircLen * udtGlobal.dUnits
                            End If
                            sCirc = "Object: " & sObjType & ", Type: " & ssObjType & ", "
                            sLength = "Circumference: " & System.Math.Abs(System.Math.Round(dCircLen, udtGlobal.RoundUnits))
                            ssInfo = ssInfo & sCirc & sLength
                            modMenuItems.lblCmd.Text = ssInfo
                        Case 2
                            sObjType = "Point"
                            sPointInfo = "Object: " & sObjType & ", Type: " & ssObjType
                            ssInfo = ssInfo & sPointInfo
                            modMenuItems.lblCmd.Text = ssInfo
                        Case 7
                            dAngle = gActiveCAD.GetTextAngle(lEHandle)
                            ' The text angle is passed through RAD2DEG and rounded to one decimal;
                            ' the height is shown unrounded.
                            dAngle = RAD2DEG(dAngle)
                            dAngle = System.Math.Round(dAngle, 1)
                            dHeight = gActiveCAD.GetTextHeight(lEHandle)
                            sFont = gActiveCAD.GetTextFont(lEHandle)
                            sObjType = "Text"
                            sInfo = "Object: " & sObjType & ", Font: " & sFont & _
                            ", Angle: " & dAngle & ", Height: " & dHeight

                            ' Text replaces ssInfo instead of appending to it as the other kinds
                            ' do.
                            ssInfo = sInfo
                            modMenuItems.lblCmd.Text = ssInfo

                        Case 102
                            sObjType = "Parabola"
                            B = gActiveCAD.EntityLength(lEHandle, dObjLen)
                            If udtGlobal.iUnits = 1 Then
                                dObjLen = dObjLen * udtGlobal.dUnits
                            End If
                            sLine = "Object: " & sObjType & ", "
                            sLength = "Length: " & System.Math.Abs(System.Math.Round(dObjLen, udtGlobal.RoundUnits))
                            ssInfo = ssInfo & sLine & sLength
                            modMenuItems.lblCmd.Text = ssInfo

                        Case 14
                            ' Kind 14 entities on layers below 99 show their symbol name and
                            ' angle; on layer 99 or above a fixed label is shown instead.
                            If lLayer < 99 Then
                                sObjType = "Symbols"
                                Call GetPointBP(lEHandle, 0, udtP0)
                                dAngle = gActiveCAD.GetSymAngle(lEHandle)
                                sSymName = gActiveCAD.GetSymbolName(lEHandle)
                                ssInfo = ssInfo & "Symbol Name: " & sSymName & _
                                ", Angle: " & RAD2DEG(dAngle)
                            Else
                                ssInfo = "Digital Fabrics Pattern"
                            End If
                            modMenuItems.lblCmd.Text = ssInfo
                    End Select
                    B = gActiveCAD.NextSelected(lEHandle)
                End While
            ElseIf iSelCnt > 0 Then
                ' In the multi-entity branch the loop runs once per counted entity, advancing with
                ' NextSelected.
                B = gActiveCAD.FirstSelected(lEHandle)

                For i = 0 To iSelCnt - 1
                    lType = gActiveCAD.GetKind(lEHandle)
                    ' Only one of the three length variables holds a value in each pass, so the
                    ' sum below adds the current entity's length alone.
                    Select Case lType
                        Case 1
                            B = gActiveCAD.EntityLength(lEHandle, dLineLen)
                            dArcLen = 0
                            dCircLen = 0
                        Case 8
                            B = gActiveCAD.EntityLength(lEHandle, dArcLen)
                            dLineLen = 0
                            dCircLen = 0
                        Case 102
                            B = gActiveCAD.EntityLength(lEHandle, dCircLen)
                            dArcLen = 0
                            dLineLen = 0
                        Case Else
                            dLineLen = 0
                            dArcLen = 0
                            dCircLen = 0
                    End Select

                    ' Kinds 1, 8 and 102 add to the total; others add nothing. Example: a line of
                    ' 2 and an arc of 3 give 5, which with dUnits 2.54 becomes 12.7.
                    Select Case lType
                        Case 1, 8, 102
                            dLen = dLen + dLineLen + dArcLen + dCircLen
                    End Select

                    B = gActiveCAD.NextSelected(lEHandle)

                Next i
                ' Unit conversion is applied once to the total, and the result is rounded to 3
                ' places rather than RoundUnits.
                If udtGlobal.iUnits = 1 Then
                    dLen = dLen * udtGlobal.dUnits
                End If
                modMenuItems.lblCmd.Text = "Length of selected objects = " & System.Math.Round(dLen, 3)
            ElseIf iSelCnt = 0 Then
                modMenuItems.lblCmd.Text = ""
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs the zoom tool in glCurrZoomTool, kept apart from glCurrUserTool so that zooming does
    ''' not end an active editing tool. The one-shot zooms clear glCurrZoomTool right away. Zoom
    ''' window 2273 stays active and shows its prompt.
    ''' </summary>
    Friend Sub ProcessZoomCommands()
        Select Case glCurrZoomTool
            Case 2270
                gActiveCAD.ZoomAllTool()
                glCurrZoomTool = 0
                ' lblCmd is blanked only when no user tool is active, so a running tool keeps its
                ' prompt after the zoom.
                If glCurrUserTool = 0 Then
                    modMenuItems.lblCmd.Text = ""
                End If

            Case 2277
                gActiveCAD.ZoomSelectedTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = 0 Then
                    modMenuItems.lblCmd.Text = ""
                End If

            Case 2273
                gActiveCAD.ZoomWindowTool()
                modMenuItems.lblCmd.Text = My.Resources.str1600

            Case 2271
                gActiveCAD.ZoomInTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = 0 Then
                    modMenuItems.lblCmd.Text = ""
                End If

            Case 2272
                gActiveCAD.ZoomOutTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = 0 Then
                    modMenuItems.lblCmd.Text = ""
                End If

            Case 2274
                gActiveCAD.ZoomPreviousTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = 0 Then
                    modMenuItems.lblCmd.Text = ""
                End If

        End Select

        ' A redraw happens after every call, including unknown zoom IDs.
        gActiveCAD.RedrawTool()

    End Sub
    ''' <summary>
    ''' Walks every entity in the drawing and selects the ones it rejects. Kinds 1, 8 and 3 are
    ''' rejected when their length is below 0.15 or above 10000; kinds 14, 2 and 7 when their base
    ''' point has a NaN X. The rejected entities are then erased and purged.
    ''' </summary>
    Friend Sub DeleteInvalidObjects()
        Dim bIsItem As Boolean = False
        Dim lEHandle As Long = -1
        Dim lType As Long = -1
        Dim dLength As Double = 0
        Dim iDelCount As Integer = 0
        Dim udtBasePt As New Point2d

        Try

            ' The selection is cleared first so that only rejected entities end up selected and
            ' erased.
            bIsItem = gActiveCAD.DeSelectAll()
            bIsItem = gActiveCAD.First(lEHandle)

            While bIsItem
                lType = gActiveCAD.GetKind(lEHandle)
                Select Case lType
                    Case 1, 8, 3
                        gActiveCAD.EntityLength(lEHandle, dLength)

                        ' The bounds are strict: 0.1 is erased, while 0.15 and 10000 are kept.
                        If dLength < 0.15 Or dLength > 10000 Then
                            bIsItem = gActiveCAD.SetSelected(lEHandle, True)
                            iDelCount = iDelCount + 1
                        End If
                    Case 14, 2, 7
                        Call GetPointBP(lEHandle, 0, udtBasePt)

                        ' GetPointBP fills udtBasePt, and only its X is checked for NaN.
                        If Double.IsNaN(udtBasePt.X) Then
                            bIsItem = gActiveCAD.SetSelected(lEHandle, True)
                            iDelCount = iDelCount + 1
                        End If
                End Select

                bIsItem = gActiveCAD.Next(lEHandle)
            End While

            If gActiveCAD.IsAnythingSelected Then
                bIsItem = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased()
                ' Result messages appear only when the tool is 1071; other callers get a silent
                ' cleanup.
                If glCurrUserTool = 1071 Then
                    If bIsItem Then
                        sMsg = CStr(iDelCount) & " invalid objects erased."
                        iResponse = CustomBox(sMsg, 1)
                    End If
                End If
                bIsItem = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            Else
                If glCurrUserTool = 1071 Then
                    sMsg = "No invalid objects were found."
                    iResponse = CustomBox(sMsg, 1)
                End If
            End If

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this erases kind 14 entities in the drawing rather than definitions. A
    ''' kind 14 entity is selected when its extents are empty, and the selection is then erased and
    ''' purged. Unlike DeleteInvalidObjects, its count message does not depend on the active tool.
    ''' </summary>
    Friend Sub DeleteEmptySymbolDefinitions()
        Dim bIsitem As Boolean = False
        Dim lEHandle As Long = -1
        Dim lType As Long = -1
        Dim iDelCount As Integer = 0
        Dim udtBasePt, udtP0, udtP1 As Point2d
        Dim bReturnCode As Boolean = False

        Try

            ' The selection is cleared before the scan so only empty symbols are erased.
            bIsitem = gActiveCAD.DeSelectAll()
            bIsitem = gActiveCAD.First(lEHandle)

            While bIsitem
                lType = gActiveCAD.GetKind(lEHandle)
                Select Case lType
                    Case 14
                        bReturnCode = gActiveCAD.GetEntityExtents(lEHandle, udtP0.X, udtP0.Y, udtP1.X, udtP1.Y)
                        ' A symbol counts as empty when its extents have no size, as with
                        ' (5, 5) to (5, 5).
                        If udtP0.X >= udtP1.X And udtP0.Y >= udtP1.Y Then

                            bIsitem = gActiveCAD.SetSelected(lEHandle, True)
                            iDelCount = iDelCount + 1
                        End If
                End Select
                bIsitem = gActiveCAD.Next(lEHandle)
            End While

            If gActiveCAD.IsAnythingSelected Then
                bIsitem = gActiveCAD.EraseSelected
                ' The message reports iDelCount only when EraseSelected returns True; the purge
                ' and deselect run in either case.
                If bIsitem Then
                    sMsg = CStr(iDelCount) & " empty symbols were erased."
                    iResponse = CustomBox(sMsg, 1)
                End If
                gActiveCAD.PurgeErased()
                bIsitem = gActiveCAD.DeSelectAll()
            End If
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(st, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Counts the selected kind 7 entities. It returns False when nothing is selected (leaving the
    ''' argument unchanged) or when none are kind 7 (setting it to ""). For exactly one, it returns
    ''' True with that entity's string and fills udtText, gdpP0 and glEHandle0 from it. For several,
    ''' it returns True with "".
    ''' </summary>
    Friend Function CheckForSelectedText(ByRef sTextToChange As String) As Boolean
        Dim bIsitem As Boolean = False
        Dim lType As Long = 0
        Dim lEHandle As Long = 0
        Dim lTextCnt As Integer = 0
        Dim lRed As Long = 0
        Dim lBlue As Long = 0
        Dim lGreen As Long = 0
        ' The function value starts as False, which is the result when nothing is selected.
        CheckForSelectedText = False

        If gActiveCAD.IsAnythingSelected() Then
            bIsitem = gActiveCAD.First(lEHandle)
            bIsitem = gActiveCAD.FirstSelected(lEHandle)
            ' The first pass only counts, so it can tell one kind 7 entity from several before any
            ' globals are filled.
            Do While bIsitem
                lType = gActiveCAD.GetKind(lEHandle)
                If lType = 7 Then
                    lTextCnt = lTextCnt + 1
                End If
                bIsitem = gActiveCAD.NextSelected(lEHandle)
            Loop
            If lTextCnt = 0 Then
                CheckForSelectedText = False
                sTextToChange = ""
            ElseIf lTextCnt = 1 Then
                ' The second pass restarts from the first selected entity and stops at the first
                ' kind 7 match.
                bIsitem = gActiveCAD.FirstSelected(lEHandle)
                Do While bIsitem
                    lType = gActiveCAD.GetKind(lEHandle)
                    If lType = 7 Then
                        sTextToChange = gActiveCAD.GetTextString(lEHandle)
                        udtText.FontName = gActiveCAD.GetTextFont(lEHandle)
                        udtText.TextHeight = gActiveCAD.GetTextHeight(lEHandle)
                        ' The text angle is stored as gActiveCAD returns it, without the RAD2DEG
                        ' conversion used for the status text.
                        udtText.TextAngle = gActiveCAD.GetTextAngle(lEHandle)
                        Call gActiveCAD.GetColorRGB(lEHandle, lRed, lGreen, lBlue)
                        udtText.TextColor = System.Drawing.Color.FromArgb(CInt(lRed), CInt(lGreen), CInt(lBlue))

                        ' The text's base point goes into gdpP0 and its handle into glEHandle0 for
                        ' the editing code that runs afterwards.
                        Call GetPointBP(lEHandle, 0, gdpP0)

                        glEHandle0 = lEHandle
                        Exit Do
                    End If
                    bIsitem = gActiveCAD.NextSelected(lEHandle)
                Loop
                CheckForSelectedText = True
            ElseIf lTextCnt > 0 Then
                'Its more than one text object selected.
                CheckForSelectedText = True
                sTextToChange = ""
            End If

        End If
    End Function

End Module
