' Turns the user's tool choice into CAD actions on the shared gActiveCAD drawing, and reports on
' or cleans up the drawing's entities. TrackUndo is the entry point for a picked tool: it may
' snapshot the drawing to a numbered undo file and then hands off to ProcessCameoCommands.
' ProcessCameoCommands starts the engine tool, prompts on lblCmdLine and sets the globals
' glToolID, glEHandle0, gdpP0 and giClickCount. Undo reloads the snapshot saved one level below
' giUndoLevel, so both methods must agree on the file name pattern and on the counter. Zoom
' requests go through ProcessZoomCommands and glCurrZoomTool instead. The remaining routines walk
' the selection or the whole drawing by handle to build property text, sort handles into
' gTempEHandles, or erase short, NaN-positioned or zero-size entities.
Imports CameoGRD7.modStandardWindowsAPI
Imports CADEngineCameo
Imports CameoGRD7.My
Imports System.IO
Module modCameoCommands
    ''' <summary>
    ''' Message text and reply code for the CustomBox shown by DeleteEmptySymbolDefinitions.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Friend gsCmdLine As String = ""
    ''' <summary>
    ''' Only TrackUndo writes this field; the other routines that use the same name declare a local
    ''' that hides it.
    ''' </summary>
    Private bReturnVal As Boolean = False

    '****************************************************************
    '** Keeps track of what tool the user picked up and saves the current
    '** stage before operation changed.
    '****************************************************************
    Friend Sub TrackUndo()
        ' The tool lists below decide whether the drawing is snapshotted. Dimension and zoom tools
        ' do nothing here, and viewing and setting tools only close the docker. Text edit does
        ' neither, Apply saves without closing the docker, and any other tool closes the docker
        ' and saves. The snapshot is taken before the tool acts, so an undo returns the drawing to
        ' its state before that tool.
        Dim sFileName As String = ""
        Try
            ' A tool value of zero means nothing was picked, so there is neither a snapshot nor
            ' any command processing.
            If glCurrUserTool = 0 Then Exit Sub
            Select Case glCurrUserTool
                Case udtToolTypes.DIMENSION,
                    udtToolTypes.DIMENSION_ANGULAR,
                    udtCAMEOCustomTools.UTL_DIMENSION,
                    udtCAMEOCustomTools.UTL_DIMENSION_HORZ,
                    udtCAMEOCustomTools.UTL_DIMENSION_VERT,
                    udtToolTypes.ZOOM_ALL,
                    udtToolTypes.ZOOM_IN,
                    udtToolTypes.ZOOM_OUT,
                    udtToolTypes.ZOOM_WINDOW,
                    udtToolTypes.ZOOM_PREVIOUS,
                    udtToolTypes.ZOOM_SELECTED
                Case udtToolTypes.XTD_DISTANCE,
                    udtToolTypes.XTD_CONSTRUCTION_POINTS,
                    udtToolTypes.XTD_GRID,
                    udtToolTypes.XTD_SNAP,
                    udtCAMEOCustomTools.UTL_PROPERTIES,
                    udtCAMEOCustomTools.UTL_LAYERS,
                    udtCAMEOCustomTools.UTL_PRINT,
                    udtCAMEOCustomTools.UTL_PRINT_PREVIEW,
                    udtCAMEOCustomTools.UTL_PLOT,
                    udtToolTypes.XTD_MEASURE,
                    udtToolTypes.XTD_ORTHO,
                    udtToolTypes.REDO,
                    udtToolTypes.UNDO,
                    udtToolTypes.UNDO_CLEAR,
                    udtCAMEOCustomTools.UTL_SELECT_ALL,
                    udtCAMEOCustomTools.UTL_DESELECT_ALL,
                    udtToolTypes.XTD_NOTCHES
                    If gbShowDocker = True Then CloseDocker()
                Case udtCAMEOCustomTools.UTL_TEXT_EDIT
                Case udtCAMEOCustomTools.UTL_APPLY
                    ' The file is named from the level before it is raised. For example, at
                    ' giUndoLevel 3 the drawing goes to TempUndo3.las, the level becomes 4 and
                    ' glPrevUndoTool(4) records the tool; UNDO later steps back to 3 and reloads
                    ' that same file.
                    sFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
                    bReturnVal = gActiveCAD.SaveLAS(sFileName)
                    ' Levels run from 0 to 25. A save taken at level 25 resets the counter to 0
                    ' and calls KillTempFiles, so the undo chain starts over instead of growing
                    ' past 25.
                    If giUndoLevel < 25 Then
                        giUndoLevel += 1
                        glPrevUndoTool(giUndoLevel) = glCurrUserTool
                    ElseIf giUndoLevel = 25 Then
                        giUndoLevel = 0
                        KillTempFiles()
                    End If
                Case Else
                    If gbShowDocker = True Then CloseDocker()
                    ' Same file naming and 0 to 25 level wrap as the Apply case, but the docker is
                    ' closed first.
                    sFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
                    bReturnVal = gActiveCAD.SaveLAS(sFileName)
                    If giUndoLevel < 25 Then
                        giUndoLevel += 1
                        glPrevUndoTool(giUndoLevel) = glCurrUserTool
                    ElseIf giUndoLevel = 25 Then
                        giUndoLevel = 0
                        KillTempFiles()
                    End If
            End Select

            ' Recorded before the edit tools below are reset, so glPrevUserTool keeps the tool the
            ' user actually picked.
            glPrevUserTool = glCurrUserTool

            Select Case glCurrUserTool
                ' Notch edit and text edit are reset to USER_TOOL_0 here and never reach
                ' ProcessCameoCommands; every other tool is processed straight away.
                Case udtCAMEOCustomTools.UTL_NOTCH_EDIT,
                    udtCAMEOCustomTools.UTL_TEXT_EDIT
                    glCurrUserTool = udtToolTypes.USER_TOOL_0
                Case Else
                    ProcessCameoCommands()
            End Select

        Catch ex As Exception
            ' Errors are passed to GeneralError with this method's name taken from reflection; the
            ' same pattern closes each routine below that has a Try block.
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    '****************************************************************
    '** Processes tool requests by the user
    '****************************************************************
    Friend Sub ProcessCameoCommands()
        Dim bReturnVal As Boolean
        Dim sTextToChange As String = ""
        Try

            ' The engine's current command is cleared before any case below starts a new tool.
            gActiveCAD.ClearCommand()

            ' Cases that finish in one step set glCurrUserTool back to USER_TOOL_0. Cases that
            ' start an interactive engine tool leave it set, store the engine's tool id in
            ' glToolID and show their prompt on lblCmdLine.
            Select Case glCurrUserTool
                Case udtCAMEOCustomTools.UTL_OPEN_DOCUMENT
                    gActiveCAD.AutoPanTool()
                Case udtToolTypes.UNDO
                    ' At level 0 there is nothing to undo. Otherwise the level drops first, so the
                    ' file read is the one TrackUndo saved before the last tool; for example,
                    ' level 4 loads TempUndo3.las.
                    If giUndoLevel > 0 Then
                        giUndoLevel -= 1
                        Dim sUndoFileName As String = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
                        ' The level stays lowered even when the file is missing. The drawing is
                        ' only cleared, purged and reloaded when the file exists, so a missing
                        ' file leaves the current drawing as it is.
                        If IO.File.Exists(sUndoFileName) = True Then
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            bReturnVal = gActiveCAD.LoadLAS(sUndoFileName)
                            gActiveCAD.DeSelectAll()
                            gActiveCAD.ZoomPreviousTool()
                        End If
                    End If
                    glCurrUserTool = udtToolTypes.USER_TOOL_0
                    lblCmdLine.Text = ""
                Case udtCAMEOCustomTools.UTL_ERASE_SELECTED
                    If gActiveCAD.IsAnythingSelected = True Then
                        gActiveCAD.EraseTool()
                        gActiveCAD.RedrawTool()
                    End If
                    glCurrUserTool = udtToolTypes.USER_TOOL_0
                    lblCmdLine.Text = ""
                Case udtCAMEOCustomTools.UTL_SELECT_ALL
                    bReturnVal = gActiveCAD.SelectAll()
                    glCurrUserTool = udtToolTypes.USER_TOOL_0
                Case udtToolTypes.XTD_LINE
                    gActiveCAD.LineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str700
                Case udtToolTypes.XTD_ARC
                    gActiveCAD.ArcTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str120
                Case udtCAMEOCustomTools.UTL_TEXT
                    ' CheckForSelectedText returns False when nothing, or no text, is selected. In
                    ' that case the user places new text, starting from a point input with the
                    ' click count at zero.
                    If CheckForSelectedText(sTextToChange) = False Then
                        gActiveCAD.BeginOperation()
                        giClickCount = 0
                        gActiveCAD.UserTool(udtToolTypes.INPUT_POINT)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = My.Resources.str1405
                    Else
                        'If a text entity is selected, then pass
                        If CheckForSelectedText(sTextToChange) = True Then
                            If sTextToChange <> "" Then
                                glCurrUserTool = udtToolTypes.XTD_TEXT
                                frmTextEditor.Show()
                                frmTextEditor.txtText.Text = sTextToChange
                            Else
                                glCurrUserTool = udtToolTypes.XTD_TEXT
                                ShowDocker()
                            End If
                        End If
                    End If
                Case udtCAMEOCustomTools.UTL_DART_LEG
                    ' Dart leg input begins with no clicks counted and no stored handle, and its
                    ' values are taken in the docker.
                    giClickCount = 0
                    glEHandle0 = 0
                    ShowDocker()
                Case udtCAMEOCustomTools.NOTCHES
                    ' Notches, flip, scale, mirror, copy and the rotate tools run only when
                    ' CheckForSelected passes; otherwise it has already cleared the tool and shown
                    ' a prompt.
                    If CheckForSelected() = True Then
                        gActiveCAD.BeginOperation()
                        giClickCount = 0
                        gActiveCAD.UserTool(udtToolTypes.INPUT_POINT)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Notches: Snap to the end point to measure from."
                    End If

                Case udtCAMEOCustomTools.UTL_FLIP_Y
                    ' Both flip tools call the same routine the same way; glCurrUserTool still
                    ' holds which one was picked.
                    If CheckForSelected() = True Then FlipSelected()
                Case udtCAMEOCustomTools.UTL_FLIP_X
                    If CheckForSelected() = True Then FlipSelected()
                Case udtCAMEOCustomTools.UTL_SCALE
                    If CheckForSelected() = True Then
                        ' The first selected entity's handle and its point 0 are stored in
                        ' glEHandle0 and gdpP0 before the docker opens to take the scale factors.
                        bReturnVal = gActiveCAD.FirstSelected(glEHandle0)
                        GetPointBP(glEHandle0, 0, gdpP0)
                        gdpP0.X = gdpP0.X
                        gdpP0.Y = gdpP0.Y
                        ShowDocker()
                        lblCmdLine.Text = "Scale: Enter Horz. and Vert. scale factors and press Apply."
                    End If
                Case udtToolTypes.XTD_AUTO_DIMENSION
                    gActiveCAD.BreakEntityTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case udtToolTypes.XTD_MIRROR
                    If CheckForSelected() = True Then
                        giClickCount = 0
                        gActiveCAD.UserTool(udtToolTypes.INPUT_POINT)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Mirror: CLICK on the mirror line."
                    End If
                Case udtToolTypes.XTD_MOVE_RELATIVE
                    gActiveCAD.MovePointTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case udtToolTypes.XTD_COPY
                    If CheckForSelected() = True Then
                        ShowDocker()
                        lblCmdLine.Text = "Copy Objects: Enter the number of copies and press Apply."
                    End If
                Case udtToolTypes.XTD_ROTATE
                    If CheckForSelected() = True Then
                        gActiveCAD.RotateTool()
                        glToolID = gActiveCAD.GetCurrentToolId()
                        gActiveCAD.SetUseToolDialogs(False)
                    End If
                Case udtToolTypes.XTD_ROTATE_BY_ANGLE
                    If CheckForSelected() = True Then
                        giClickCount = 0
                        gActiveCAD.UserTool(udtToolTypes.INPUT_POINT)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Rotate by Angle: SNAP to the pivot point."
                    End If
                Case udtToolTypes.TRIM
                    gActiveCAD.TrimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str500
                Case udtToolTypes.XTD_NOTCHES
                    glCurrUserTool = udtToolTypes.XTD_NOTCHES
                    ShowDocker()
                Case udtToolTypes.XTD_CONSTRUCTION_POINTS
                    ' gbConstPoints holds the state before the toggle. Construction points and
                    ' handle points are both switched to the opposite of it, then the view is
                    ' redrawn and the tool is finished.
                    gbConstPoints = gActiveCAD.GetConstructionPoint()
                    If gbConstPoints = False Then
                        gActiveCAD.SetConstructionPoint(True)
                        gActiveCAD.SetHandlePoint(True)
                    Else
                        gActiveCAD.SetConstructionPoint(False)
                        gActiveCAD.SetHandlePoint(False)
                    End If
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = udtToolTypes.USER_TOOL_0
                Case udtCAMEOCustomTools.UTL_PATTERN_LAYOUT
                    CreateLayoutBlocks()
                Case udtToolTypes.XTD_EXPLODE_BLOCK
                    ' Exploding is skipped while gsFormFlag is "frmEdit", but the tool is still
                    ' reset so it does not stay active.
                    If gsFormFlag <> "frmEdit" Then
                        gActiveCAD.ExplodeTool()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()
                    End If
                    glCurrUserTool = udtToolTypes.USER_TOOL_0

            End Select
            ' The view is redrawn after every case, including those that changed nothing.
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Scans the selection in two passes. The first counts text entities. The second runs only when
    ''' that count is exactly one: it copies the text's string into sTextToChange, its font, height,
    ''' angle and colour into udtText, its point 0 into gdpP0 and its handle into glEHandle0. With
    ''' nothing selected it returns False and leaves sTextToChange as passed in. With no text
    ''' selected it returns False with an empty string, and with two or more texts it returns True
    ''' with an empty string. There is no Try block, so engine errors reach the caller.
    ''' </summary>
    Friend Function CheckForSelectedText(ByRef sTextToChange As String) As Boolean
        Dim bReturnVal As Boolean
        Dim bSuccess As Boolean = False
        Dim lELayer As Long = 0
        Dim lEHandle As Long = 0
        Dim iTextCounter As Integer = 0
        Dim lRed As Long = 0
        Dim lGreen As Long = 0
        Dim lBlue As Long = 0

        If gActiveCAD.IsAnythingSelected = True Then 'Something is currently selected
            bSuccess = gActiveCAD.First(lEHandle)

            bSuccess = gActiveCAD.FirstSelected(lEHandle)

            Do While bSuccess
                lELayer = gActiveCAD.GetKind(lEHandle)
                If lELayer = udtToolTypes.TEXT Then iTextCounter += 1
                bSuccess = gActiveCAD.NextSelected(lEHandle)
            Loop

            If iTextCounter = 0 Then 'No text entity is selected
                bReturnVal = False
                sTextToChange = ""

            ElseIf iTextCounter = 1 Then 'One text entity is selected
                bSuccess = gActiveCAD.FirstSelected(lEHandle)
                Do While bSuccess
                    lELayer = gActiveCAD.GetKind(lEHandle)
                    If lELayer = udtToolTypes.TEXT Then
                        sTextToChange = gActiveCAD.GetTextString(lEHandle)
                        udtText.FontName = gActiveCAD.GetTextFont(lEHandle)
                        udtText.TextHeight = gActiveCAD.GetTextHeight(lEHandle)
                        udtText.TextAngle = gActiveCAD.GetTextAngle(lEHandle)
                        ' The colour comes back as three Long parts; CInt and Color.FromArgb need
                        ' each part to lie in 0 to 255, otherwise an exception is thrown.
                        gActiveCAD.GetColorRGB(lEHandle, lRed, lGreen, lBlue)
                        udtText.TextColor = Color.FromArgb(CInt(lRed), CInt(lGreen), CInt(lBlue))
                        GetPointBP(lEHandle, 0, gdpP0)
                        glEHandle0 = lEHandle
                        Exit Do
                    End If
                    bSuccess = gActiveCAD.NextSelected(lEHandle)
                Loop
                bReturnVal = True

            ElseIf iTextCounter > 0 Then
                bReturnVal = True
                sTextToChange = ""
            End If
        End If

        Return bReturnVal

    End Function


    '****************************************************************
    '** Processes zoom requests by the user
    '****************************************************************
    Friend Sub ProcessZoomCommands()

        ' Zoom window stays in glCurrZoomTool because the user still has to drag the window. The
        ' single-step zooms run at once, reset glCurrZoomTool to 0, and clear the prompt only when
        ' no user tool is active, so an active tool's prompt survives a zoom. Any other value only
        ' redraws.
        Select Case glCurrZoomTool
            Case udtToolTypes.ZOOM_ALL
                gActiveCAD.ZoomAllTool()
                glCurrZoomTool = 0
                If glCurrUserTool = udtToolTypes.USER_TOOL_0 Then lblCmdLine.Text = ""

            Case udtToolTypes.ZOOM_WINDOW
                gActiveCAD.ZoomWindowTool()
                lblCmdLine.Text = "Zoom Window (ZW): CLICK and drag the mouse to place first corner of zoom window."

            Case udtToolTypes.ZOOM_IN
                gActiveCAD.ZoomInTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = udtToolTypes.USER_TOOL_0 Then lblCmdLine.Text = ""

            Case udtToolTypes.ZOOM_OUT
                gActiveCAD.ZoomOutTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = udtToolTypes.USER_TOOL_0 Then lblCmdLine.Text = ""

            Case udtToolTypes.ZOOM_PREVIOUS
                gActiveCAD.ZoomPreviousTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = udtToolTypes.USER_TOOL_0 Then lblCmdLine.Text = ""

            Case udtToolTypes.ZOOM_SELECTED
                gActiveCAD.ZoomSelectedTool()
                gActiveCAD.RedrawTool()
                glCurrZoomTool = 0
                If glCurrUserTool = udtToolTypes.USER_TOOL_0 Then lblCmdLine.Text = ""

        End Select

        gActiveCAD.RedrawTool()
    End Sub


    ''' <summary>
    ''' Returns True when anything is selected. Otherwise it prompts on lblCmdLine, sets
    ''' glCurrUserTool to 0 and returns False, so callers skip starting their tool.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean

        CheckForSelected = True

        ''** Check for selected object(s) and then do what is necessary
        If gActiveCAD.IsAnythingSelected = False Then
            lblCmdLine.Text = "Please select object(s) first and then choose the tool."
            glCurrUserTool = 0
            CheckForSelected = False
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Builds the status text for lblCmdLine from the selection. One entity gives its kind with its
    ''' length or circumference, or a symbol's name; several entities give the summed length of
    ''' lines, arcs and cubic splines; an empty selection clears the line.
    ''' </summary>
    Friend Sub GetSelectedObjectProperties()
        Dim bReturnVal As Boolean = False
        Dim lELayer As Long = -1
        ' Nothing for a Double is 0, so the sum starts at zero.
        Dim dTotalArea As Double = Nothing
        Dim lGraphicIndex As Long = -1
        Dim lEHandle As Long = -1
        Dim lSelectionCount As Long = 0
        Dim iCounter As Integer = 0
        Dim dLength As Double = 0
        Dim dArea As Double = 0
        Dim sTotalLength As String = ""
        Dim sHandle As String = ""
        Dim sGraphicIndex As String = ""

        Dim sObjectType As String = ""
        Dim sText As String = ""
        Dim seText As String = ""
        Dim sSymbolName As String = ""

        Dim lPageInfo As Long = -1

        Try
            'Check if there is a current selection
            lSelectionCount = gActiveCAD.GetSelectionCount

            'If a single item is selected
            If lSelectionCount = 1 Then
                ' With exactly one entity selected the loop runs once. Its text is appended to
                ' sTotalLength, except for a text entity, which replaces it.
                bReturnVal = gActiveCAD.First(lEHandle)
                bReturnVal = gActiveCAD.FirstSelected(lEHandle)
                While bReturnVal
                    lELayer = gActiveCAD.GetKind(lEHandle)
                    lGraphicIndex = gActiveCAD.GetLayer(lEHandle)

                    lPageInfo = gActiveCAD.GetXData(lEHandle, 0)

                    Select Case lELayer
                        Case udtToolTypes.LINE
                            sObjectType = "Line"
                            sGraphicIndex = GetObjectType(lGraphicIndex)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dLength)
                            ' In metric mode the length is multiplied by udtGlobal.dUnits, then
                            ' rounded to udtGlobal.RoundUnits decimals and shown without sign. For
                            ' example, 3.14159 with RoundUnits 2 shows "Length: 3.14".
                            If udtGlobal.iUnits = udtUnitTypes.METRIC Then
                                dLength *= udtGlobal.dUnits
                            End If
                            seText = "Object: " & sObjectType & ", "
                            sText = "Length: " & Math.Abs(Math.Round(dLength, udtGlobal.RoundUnits))
                            sTotalLength &= seText & sText
                            lblCmdLine.Text = sTotalLength
                        Case udtToolTypes.ARC
                            sObjectType = "Arc"
                            sGraphicIndex = GetObjectType(lGraphicIndex)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dLength)
                            If udtGlobal.iUnits = udtUnitTypes.METRIC Then
                                dLength *= udtGlobal.dUnits
                            End If
                            seText = "Object: " & sObjectType & ", "
                            sText = "Length: " & Math.Abs(Math.Round(dLength, udtGlobal.RoundUnits))
                            sTotalLength &= seText & sText
                            lblCmdLine.Text = sTotalLength
                        Case udtToolTypes.CIRCLE
                            sObjectType = "Circle"
                            sGraphicIndex = GetObjectType(lGraphicIndex)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dLength)
                            If udtGlobal.iUnits = udtUnitTypes.METRIC Then
                                dLength *= udtGlobal.dUnits
                            End If
                            seText = "Object: " & sObjectType & ", "
                            sText = "Circumference: " & Math.Abs(Math.Round(dLength, udtGlobal.RoundUnits))
                            sTotalLength &= seText & sText
                            lblCmdLine.Text = sTotalLength
                        Case udtToolTypes.POINT
                            sObjectType = "Point"
                            seText = "Object: " & sObjectType
                            sTotalLength &= seText
                            lblCmdLine.Text = sTotalLength

                        Case udtToolTypes.TEXT
                            sObjectType = "Text"
                            seText = "Object: " & sObjectType
                            sTotalLength = seText
                            lblCmdLine.Text = sTotalLength

                        Case udtToolTypes.SYMBOL_REFERENCE
                            sObjectType = "Symbol"
                            ' Symbol references show only their name, with no kind or length.
                            sSymbolName = gActiveCAD.GetSymbolName(lEHandle)
                            sTotalLength &= "Pattern Name: " & sSymbolName
                            lblCmdLine.Text = sTotalLength
                    End Select

                    bReturnVal = gActiveCAD.NextSelected(lEHandle)
                End While

                'If more than one item is selected
            ElseIf lSelectionCount > 0 Then
                ' The loop steps through exactly lSelectionCount selected handles. An arc's length
                ' is read into dArea, and each branch zeroes the other variable, so each line, arc
                ' or spline adds only its own length. Other kinds add nothing.
                bReturnVal = gActiveCAD.FirstSelected(lEHandle)
                For iCounter = 0 To CInt(lSelectionCount - 1)
                    lELayer = gActiveCAD.GetKind(lEHandle)
                    If lELayer = udtToolTypes.LINE Then
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dLength)
                        dArea = 0
                    ElseIf lELayer = udtToolTypes.ARC Then
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dArea)
                        dLength = 0
                    ElseIf lELayer = udtToolTypes.SPLINE_CUBIC Then
                        dLength = 0
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dLength)
                        dArea = 0
                    End If
                    If lELayer = udtToolTypes.LINE OrElse lELayer = udtToolTypes.ARC OrElse lELayer = udtToolTypes.SPLINE_CUBIC Then
                        dTotalArea = dTotalArea + dLength + dArea
                    End If

                    bReturnVal = gActiveCAD.NextSelected(lEHandle)
                Next

                ' Metric conversion is applied once to the sum, which is then rounded to three
                ' decimals whatever RoundUnits says. For example, lines of 1.0 and 2.25 and an arc
                ' of 0.5 give "Length of selected objects = 3.75".
                If udtGlobal.iUnits = udtUnitTypes.METRIC Then
                    dTotalArea *= udtGlobal.dUnits
                End If
                lblCmdLine.Text = "Length of selected objects = " & Math.Round(dTotalArea, 3)
            ElseIf lSelectionCount = 0 Then
                lblCmdLine.Text = ""
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Maps a layer number, as returned by GetLayer, to a display name. A layer not listed returns
    ''' Nothing, since no value is assigned.
    ''' </summary>
    Friend Function GetObjectType(ByVal lELayer As Long) As String
        Select Case lELayer
            Case udtToolTypes.CUT_LINE
                GetObjectType = "Cut Line"

            Case udtToolTypes.SEW_LINE
                GetObjectType = "Sew Line"

            Case udtToolTypes.INTERNAL_LINE
                GetObjectType = "Internal Line"

            Case udtToolTypes.CUT_OUT
                GetObjectType = "Cut Out"

            Case udtToolTypes.GRAIN
                GetObjectType = "Grainline"

            Case udtToolTypes.GRADE_LINE
                GetObjectType = "Grade Line"

            Case udtToolTypes.DRILL_HOLE
                GetObjectType = "Drill Hole"

            Case udtToolTypes.TEXT_LABEL
                GetObjectType = "Text"

            Case udtToolTypes.DART
                GetObjectType = "Dart Leg"

            Case udtToolTypes.FOLD_LINE
                GetObjectType = "Foldline"

            Case udtToolTypes.NOTCH
                GetObjectType = "Notch"

            Case udtToolTypes.MIRROR_LINE
                GetObjectType = "Mirror Line"

            Case udtToolTypes.CHECK_NOTCH
                GetObjectType = "Check Notch"

            Case udtToolTypes.CASTLE_NOTCH
                GetObjectType = "Castle Notch"

            Case udtToolTypes.T_NOTCH
                GetObjectType = "T Notch"

            Case udtToolTypes.U_NOTCH
                GetObjectType = "U Notch"

        End Select
    End Function

    ''' <summary>
    ''' Fills gTempEHandles with the selected handles in the order SortSelected gives, stores the
    ''' count in giEntityCount and returns it. If an error occurs before the count is taken, the
    ''' return value is 0.
    ''' </summary>
    Friend Function GetSortedEntityCounter() As Integer
        Dim iTemp As Integer
        Dim lTotalSelected As Long = 0
        Dim lCounter As Long
        Dim lSortedCount As Long
        Dim lSortedArr As ArrayList

        Try
            lTotalSelected = gActiveCAD.GetSelectionCount()
            ' ReDim with the selection count gives indexes 0 to lTotalSelected, one more slot than
            ' the count, and discards earlier contents.
            ReDim gTempEHandles(CInt(lTotalSelected))

            ' lSortedCount is read back after the call as the number of sorted handles. When it is
            ' zero or less nothing is copied, and that value is what gets stored and returned.
            lSortedArr = gActiveCAD.SortSelected(lSortedCount)

            If lSortedCount > 0 Then
                For lCounter = 0 To lSortedCount - 1
                    gTempEHandles(CInt(lCounter)) = CLng(lSortedArr.Item(CInt(lCounter)))
                Next
            End If
            giEntityCount = CInt(lSortedCount)
            iTemp = CInt(lSortedCount)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

        Return iTemp
    End Function

    ''' <summary>
    ''' Walks every entity in the drawing. It selects lines, circles and arcs shorter than 0.15, and
    ''' points, texts, symbol references and cubic splines whose point 0 has a NaN X, then erases
    ''' and purges whatever was selected. Starting with DeSelectAll means only the entities chosen
    ''' here are erased.
    ''' </summary>
    Friend Sub DeleteInvalidObjects()
        Dim bSuccess As Boolean
        Dim lEHandle As Long
        Dim lELayer As Long
        Dim dLength As Double
        Dim iCount As Integer = 0
        Dim lXDataType As Long = 0
        Dim bReturnVal As Boolean
        Dim pdNewPt As New Point2d

        Try

            bSuccess = gActiveCAD.DeSelectAll()
            bSuccess = gActiveCAD.First(lEHandle)

            Do While bSuccess

                lELayer = gActiveCAD.GetKind(lEHandle)
                ' While udtPatterns.TagsDone is below 1, each entity visited gets XData slots 1 to
                ' 4 set to lXDataType, which is 0.
                If udtPatterns.TagsDone < 1 Then
                    bReturnVal = gActiveCAD.SetXData(lEHandle, 1, lXDataType)
                    bReturnVal = gActiveCAD.SetXData(lEHandle, 2, lXDataType)
                    bReturnVal = gActiveCAD.SetXData(lEHandle, 3, lXDataType)
                    bReturnVal = gActiveCAD.SetXData(lEHandle, 4, lXDataType)
                End If

                Select Case lELayer

                    Case udtToolTypes.LINE, udtToolTypes.CIRCLE, udtToolTypes.ARC
                        gActiveCAD.EntityLength(lEHandle, dLength)
                        ' For example, a line of length 0.1 is erased, while one of exactly 0.15
                        ' is kept.
                        If dLength < 0.15 Then
                            bSuccess = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If

                    Case udtToolTypes.POINT, udtToolTypes.TEXT, udtToolTypes.SYMBOL_REFERENCE, udtToolTypes.SPLINE_CUBIC
                        GetPointBP(lEHandle, 0, pdNewPt)
                        If Double.IsNaN(pdNewPt.X) Then
                            bSuccess = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If
                End Select
                ' Next moves lEHandle on and returns False after the last entity, which ends the
                ' loop; the bSuccess value set by SetSelected above is overwritten here.
                bSuccess = gActiveCAD.Next(lEHandle)
            Loop

            ' Erasing, purging and then deselecting leaves the drawing without the chosen entities
            ' and with no selection.
            If gActiveCAD.IsAnythingSelected = True Then
                bSuccess = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased()
                bSuccess = gActiveCAD.DeSelectAll
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Erases symbol references whose extents have no width and no height, and reports the count in
    ''' a message box.
    ''' </summary>
    Friend Sub DeleteEmptySymbolDefinitions()
        Dim bOK As Boolean
        Dim lEHandle As Long
        Dim lEKind As Long
        Dim iCount As Integer = 0
        Dim pdP0 As Point2d
        Dim pdP1 As Point2d
        Dim bReturnVal As Boolean = False
        Dim lXDataType As Long = 1

        Try
            bOK = gActiveCAD.DeSelectAll()
            bOK = gActiveCAD.First(lEHandle)

            Do While bOK
                lEKind = gActiveCAD.GetKind(lEHandle)
                Select Case lEKind
                    Case udtToolTypes.SYMBOL_REFERENCE
                        bReturnVal = gActiveCAD.GetEntityExtents(lEHandle, pdP0.X, pdP0.Y, pdP1.X, pdP1.Y)
                        ' Both axes must be empty. Extents (2,2)-(2,2) qualify, while (0,0)-(0,5)
                        ' is kept because its Y range is not empty.
                        If pdP0.X >= pdP1.X And pdP0.Y >= pdP1.Y Then
                            bOK = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If
                End Select
                bOK = gActiveCAD.Next(lEHandle)
            Loop

            If gActiveCAD.IsAnythingSelected = True Then
                bOK = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased()
                bOK = gActiveCAD.DeSelectAll
                ' The message appears only when something was erased and DeSelectAll reports
                ' success.
                If bOK = True Then
                    sMsg = CStr(iCount) & " empty symbols were erased."
                    iResponse = CustomBox(sMsg, udtMessageFlags.MB_OK)
                End If
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True if the drawing holds any entity kind other than line, point, circle, text, arc
    ''' or symbol reference, for example a cubic spline. The walk runs to the end rather than
    ''' stopping at the first match. On error it returns whatever was found before the failure.
    ''' </summary>
    Friend Function CheckForInvalidObjects() As Boolean
        Dim bOK As Boolean
        Dim lEHandle As Long
        Dim lELayer As Long
        Dim bReturnVal As Boolean = False

        Try
            bOK = gActiveCAD.First(lEHandle)

            Do While bOK
                lELayer = gActiveCAD.GetKind(lEHandle)
                Select Case lELayer
                    Case udtToolTypes.LINE, udtToolTypes.POINT, udtToolTypes.CIRCLE, udtToolTypes.TEXT, udtToolTypes.ARC, udtToolTypes.SYMBOL_REFERENCE
                    Case Else
                        bReturnVal = True
                End Select
                bOK = gActiveCAD.Next(lEHandle)
            Loop

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

        Return bReturnVal
    End Function


End Module
