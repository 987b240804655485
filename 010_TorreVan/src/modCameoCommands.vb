' Runs the user's drawing commands against the CAD engine in gActiveCAD, keeps an undo history of
' .las snapshot files, and reports on or cleans up drawing entities. For a chosen command,
' TrackUndo runs first. It saves the current drawing as TempUndo<level>.las, advances giUndoLevel
' and then passes control to ProcessCameoCommands, which starts an engine tool or opens the docker
' and writes a prompt to lblCmdLine. Zoom commands go through ProcessZoomCommands on a separate
' code, glCurrZoomTool, so that zooming leaves glCurrUserTool unchanged. The routines share their
' state through globals: glCurrUserTool, giUndoLevel, glToolID, giClickCount, glEHandle0, gdpP0
' and udtText. The helper routines walk entities with First/Next or FirstSelected/NextSelected and
' branch on the engine's GetKind codes.
Option Explicit On

Imports System.IO.File
Imports System.Math
Imports CADEngineCameo.NET
Imports System.Drawing

Module modCameoCommands

    ''' <summary>
    ''' These are module-level, but several routines declare locals with the same names that hide
    ''' them. TrackUndo and ProcessCameoCommands write the module-level bReturnVal, and
    ''' DeleteEmptySymbolDefinitions uses sMsg and iResponse here.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Snapshots the drawing and then dispatches the command in glCurrUserTool; when that is 0 it
    ''' does nothing. The save must come before ProcessCameoCommands changes the drawing, because
    ''' undo reloads the state that was saved here.
    ''' </summary>
    Friend Sub TrackUndo()

        Dim sFileName As String = "'"

        Try

            If glCurrUserTool <> 0 Then

                ' Codes fall into four groups. The first Case neither saves nor closes the docker.
                ' The second closes the docker without saving, so the undo command 2163 never
                ' snapshots itself. 2160 saves without closing the docker. Every other code closes
                ' the docker and saves.
                Select Case glCurrUserTool

                    'Don't save if it's one of these commands
                    Case 1066, 1068, 2220, 2221, 2222, 2270, 2271, 2272, 2273, 2274, 2277

                    Case 2030, 2034, 2050, 2054, 2080, 2081, 2086, 2087, 2088, 2130, 2136, 2161, 2163, 2164, 2210, 2212, 2242

                        If gbShowDocker Then
                            CloseDocker()
                        End If

                    ' 2139 takes no action here, and the second Select below clears it before
                    ' dispatch.
                    Case 2139

                    Case 2160

                        ' Worked example: at giUndoLevel 3 the drawing is written to
                        ' TempUndo3.las, the level becomes 4 and glPrevUndoTool(4) gets the tool
                        ' code. Undo then decrements the level to 3 and loads TempUndo3.las.
                        sFileName = gsSystemPath & "\Contents\Undo\TempUndo" & CStr(giUndoLevel) & ".las"
                        bReturnVal = gActiveCAD.SaveLAS(sFileName)
                        ' The level climbs to at most 25, so glPrevUndoTool must accept index 25.
                        ' A save made at level 25 goes to TempUndo25.las, after which the level
                        ' resets to 0 and KillTempFiles runs, so the history starts over.
                        If giUndoLevel < 25 Then
                            giUndoLevel = giUndoLevel + 1
                            glPrevUndoTool(giUndoLevel) = glCurrUserTool
                        ElseIf giUndoLevel = 25 Then
                            giUndoLevel = 0
                            KillTempFiles()
                        End If

                    Case Else

                        If gbShowDocker Then
                            CloseDocker()
                        End If

                        sFileName = gsSystemPath & "\Contents\Undo\TempUndo" & CStr(giUndoLevel) & ".las"
                        bReturnVal = gActiveCAD.SaveLAS(sFileName)

                        If giUndoLevel < 25 Then
                            giUndoLevel = giUndoLevel + 1
                            glPrevUndoTool(giUndoLevel) = glCurrUserTool
                        ElseIf giUndoLevel = 25 Then
                            giUndoLevel = 0
                            KillTempFiles()
                        End If

                End Select

                ' This is recorded before the early exit below, so glPrevUserTool also holds 2111
                ' and 2139.
                glPrevUserTool = glCurrUserTool

                Select Case glCurrUserTool
                    ' These two codes are cleared to 0 and never reach ProcessCameoCommands.
                    Case 2111, 2139

                        glCurrUserTool = 0
                        Exit Sub

                End Select

                ProcessCameoCommands()

            End If

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Starts the engine action for glCurrUserTool. Engine tools store their id in glToolID.
    ''' One-shot commands set glCurrUserTool back to 0, while click-driven ones keep it and zero
    ''' giClickCount so their clicks are counted from the start. A code with no Case gets only the
    ''' final redraw.
    ''' </summary>
    Friend Sub ProcessCameoCommands()

        Dim sTextToChange As String = ""

        Try

            ' Cancels any engine command still running before a new one starts.
            gActiveCAD.ClearCommand()

            Select Case glCurrUserTool
                Case 2005 : gActiveCAD.AutoPanTool()

                ' The level is decremented first because TrackUndo left it one past the last saved
                ' file. At level 0 nothing is loaded; if the file is missing, the level still
                ' drops. The drawing is cleared, erased entities purged and unused symbols
                ' unloaded before LoadLAS, so that only the snapshot's contents remain afterwards.
                Case 2163
                    If giUndoLevel > 0 Then
                        giUndoLevel = giUndoLevel - 1
                        Dim sUndoFile As String = gsSystemPath & "\Contents\Undo\TempUndo" & CStr(giUndoLevel) & ".las"
                        If Exists(sUndoFile) Then
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            bReturnVal = gActiveCAD.LoadLAS(sUndoFile)
                            gActiveCAD.DeSelectAll()
                            gActiveCAD.ZoomPreviousTool()
                        End If
                    End If
                    glCurrUserTool = 0
                    lblCmdLine.Text = ""

                ' Erasing acts only on an existing selection; without one, this just resets the
                ' command.
                Case 2070
                    If gActiveCAD.IsAnythingSelected() Then
                        gActiveCAD.EraseTool()
                        gActiveCAD.RedrawTool()
                    End If
                    glCurrUserTool = 0
                    lblCmdLine.Text = ""

                Case 2210 : bReturnVal = gActiveCAD.SelectAll() : glCurrUserTool = 0

                Case 2120
                    gActiveCAD.LineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str700

                Case 2004
                    gActiveCAD.ArcTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str120

                ' When no text is selected, user tool 1 starts inside an engine operation. When
                ' exactly one text with a non-empty string is selected, the string goes to
                ' frmTextEditor. When several texts are selected, or the single text is empty, the
                ' docker opens instead. Both of those last two paths switch glCurrUserTool to
                ' 1048.
                Case 2241
                    If Not CheckForSelectedText(sTextToChange) Then
                        gActiveCAD.BeginOperation()
                        giClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = My.Resources.str1405
                    ElseIf CheckForSelectedText(sTextToChange) Then
                        ' CheckForSelectedText returns True for one or more texts, but fills the
                        ' string only when exactly one text is selected.
                        If sTextToChange <> "" Then
                            glCurrUserTool = 1048
                            frmTextEditor.Show()
                            frmTextEditor.txtText.Text = sTextToChange
                        Else
                            glCurrUserTool = 1048
                            ShowDocker()
                        End If
                    End If

                ' Resets the click counter and the first-entity handle so that the docker-driven
                ' step starts with no earlier entity.
                Case 2182
                    giClickCount = 0
                    glEHandle0 = 0
                    ShowDocker()

                ' When nothing is selected, CheckForSelected has already written a prompt and
                ' zeroed glCurrUserTool, so none of these Cases needs an Else.
                Case 2150
                    If CheckForSelected() Then
                        gActiveCAD.BeginOperation()
                        giClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Notches: Snap to the end point to measure from."
                    End If

                Case 2083 : If CheckForSelected() Then FlipSelected()
                Case 2089 : If CheckForSelected() Then FlipSelected()

                ' Before the docker opens, stores the handle of the first selected entity in
                ' glEHandle0 and its base point in gdpP0.
                Case 2229
                    If CheckForSelected() Then
                        bReturnVal = gActiveCAD.FirstSelected(glEHandle0)
                        GetPointBP(glEHandle0, 0, gdpP0)
                        gdpP0.X = gdpP0.X
                        gdpP0.Y = gdpP0.Y
                        ShowDocker()
                        lblCmdLine.Text = "Scale: Enter Horz. and Vert. scale factors and press Apply."
                    End If

                Case 2020 : gActiveCAD.BreakEntityTool() : glToolID = gActiveCAD.GetCurrentToolId()

                Case 2133
                    If CheckForSelected() Then
                        giClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Mirror: CLICK on the mirror line."
                    End If

                Case 2135 : gActiveCAD.MovePointTool() : glToolID = gActiveCAD.GetCurrentToolId()

                Case 2035
                    If CheckForSelected() Then
                        ShowDocker()
                        lblCmdLine.Text = "Copy Objects: Enter the number of copies and press Apply."
                    End If

                ' Uses the engine's rotate tool with its own dialogs turned off. Code 2190 below
                ' rotates through user-tool clicks instead.
                Case 2194
                    If CheckForSelected() Then
                        gActiveCAD.RotateTool()
                        glToolID = gActiveCAD.GetCurrentToolId()
                        gActiveCAD.SetUseToolDialogs(False)
                    End If

                Case 2190
                    If CheckForSelected() Then
                        giClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        lblCmdLine.Text = "Rotate by Angle: SNAP to the pivot point."
                    End If

                Case 2110
                    gActiveCAD.TrimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    lblCmdLine.Text = My.Resources.str500

                Case 2242
                    glCurrUserTool = 2242
                    ShowDocker()

                ' Toggles construction-point and handle-point display together, based on the
                ' construction-point state. gbConstPoints holds the state read before the toggle.
                Case 2034
                    gbConstPoints = gActiveCAD.GetConstructionPoint()
                    If Not gbConstPoints Then
                        gActiveCAD.SetConstructionPoint(True)
                        gActiveCAD.SetHandlePoint(True)
                    Else
                        gActiveCAD.SetConstructionPoint(False)
                        gActiveCAD.SetHandlePoint(False)
                    End If
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0

            End Select

            ' Every path ends with a redraw, including unmatched codes and commands that reset
            ' themselves.
            gActiveCAD.RedrawTool()

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Counts selected kind-7 (text) entities in a first pass and returns True when there are one
    ''' or more. With exactly one, a second pass copies its string to sTextToChange, its font,
    ''' height, angle and color to udtText, its base point to gdpP0 and its handle to glEHandle0.
    ''' With nothing selected, it returns False and leaves sTextToChange untouched. The function has
    ''' no Try, so exceptions reach the caller's handler.
    ''' </summary>
    Friend Function CheckForSelectedText(ByRef sTextToChange As String) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lELayer As Long = 0
        Dim lEHandle As Long = 0
        Dim iTextCount As Integer = 0

        Dim lRed As Long = 0
        Dim lGreen As Long = 0
        Dim lBlue As Long = 0


        If gActiveCAD.IsAnythingSelected() Then

            bReturnVal = gActiveCAD.First(lEHandle)

            bReturnVal = gActiveCAD.FirstSelected(lEHandle)
            While bReturnVal

                lELayer = gActiveCAD.GetKind(lEHandle)

                If lELayer = 7 Then  'Text
                    iTextCount = iTextCount + 1
                End If

                bReturnVal = gActiveCAD.NextSelected(lEHandle)

            End While

            If iTextCount = 0 Then
                CheckForSelectedText = False
                sTextToChange = ""
            ElseIf iTextCount = 1 Then

                ' This second pass stops at the first text found; since the count was 1, that text
                ' is the only one.
                bReturnVal = gActiveCAD.FirstSelected(lEHandle)
                While bReturnVal

                    lELayer = gActiveCAD.GetKind(lEHandle)

                    If lELayer = 7 Then  'Text

                        sTextToChange = gActiveCAD.GetTextString(lEHandle)
                        udtText.FontName = gActiveCAD.GetTextFont(lEHandle)
                        udtText.TextHeight = gActiveCAD.GetTextHeight(lEHandle)
                        udtText.TextAngle = gActiveCAD.GetTextAngle(lEHandle)
                        ' GetColorRGB fills the three ByRef values. Color.FromArgb(r, g, b) builds
                        ' an opaque color and throws if any component is outside 0–255.
                        gActiveCAD.GetColorRGB(lEHandle, lRed, lGreen, lBlue)
                        udtText.TextColor = Color.FromArgb(lRed, lGreen, lBlue)

                        GetPointBP(lEHandle, 0, gdpP0)

                        glEHandle0 = lEHandle
                        Exit While

                    End If

                    bReturnVal = gActiveCAD.NextSelected(lEHandle)

                End While

                CheckForSelectedText = True

            ElseIf iTextCount > 0 Then
                CheckForSelectedText = True
                sTextToChange = ""
            End If

        End If

    End Function

    ''' <summary>
    ''' Dispatches glCurrZoomTool apart from the user tool. One-shot zooms reset glCurrZoomTool to 0
    ''' and clear the prompt only when no user tool is active, so an active tool's prompt survives.
    ''' Zoom window keeps its code set because it still needs mouse input.
    ''' </summary>
    Friend Sub ProcessZoomCommands()

        'zooms don't leave an item selected... so we have to track them using variables

        Try

            Select Case glCurrZoomTool
                Case 2270 : gActiveCAD.ZoomAllTool() : glCurrZoomTool = 0 : If glCurrUserTool = 0 Then lblCmdLine.Text = ""
                Case 2273 : gActiveCAD.ZoomWindowTool() : lblCmdLine.Text = "Zoom Window (ZW): CLICK and drag the mouse to place first corner of zoom window."
                Case 2271 : gActiveCAD.ZoomInTool() : gActiveCAD.RedrawTool() : glCurrZoomTool = 0 : If glCurrUserTool = 0 Then lblCmdLine.Text = ""
                Case 2272 : gActiveCAD.ZoomOutTool() : gActiveCAD.RedrawTool() : glCurrZoomTool = 0 : If glCurrUserTool = 0 Then lblCmdLine.Text = ""
                Case 2274 : gActiveCAD.ZoomPreviousTool() : gActiveCAD.RedrawTool() : glCurrZoomTool = 0 : If glCurrUserTool = 0 Then lblCmdLine.Text = ""
                Case 2277 : gActiveCAD.ZoomSelectedTool() : gActiveCAD.RedrawTool() : glCurrZoomTool = 0 : If glCurrUserTool = 0 Then lblCmdLine.Text = ""
            End Select

            gActiveCAD.RedrawTool()

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Guards the tools that need a selection. On failure, it has the side effects of writing a
    ''' prompt and zeroing glCurrUserTool, which callers rely on instead of handling the failure
    ''' themselves.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean

        CheckForSelected = True
        If gActiveCAD.IsAnythingSelected() = False Then
            CheckForSelected = False
            lblCmdLine.Text = "Please select object(s) first and then choose the tool."
            glCurrUserTool = 0
        End If

    End Function

    ''' <summary>
    ''' Writes selection details to lblCmdLine. One entity shows its kind and length or
    ''' circumference, several show the summed length of lines and arcs, and none clears the line.
    ''' With iUnits = 1, lengths are multiplied by udtGlobal.dUnits. Example: a length of -3.14159
    ''' with RoundUnits 2 displays as 3.14, because Abs is applied after Round.
    ''' </summary>
    Friend Sub GetSelectedObjectProperties()

        Dim dVal As Double
        Dim lELayer As Long
        Dim lLayer As Long
        Dim bReturnVal As Boolean
        Dim lEHandle As Long, lNumSelected As Long
        Dim iIndex As Integer
        Dim sType As String

        Dim sMsg As String, sObj As String, sLength As String
        Dim sTotalLength As String = ""
        Dim dPolyLength As Double, dArcLength As Double, dLineLength As Double, dTotalLength As Double

        Try

            lNumSelected = gActiveCAD.GetSelectionCount()

            If lNumSelected = 1 Then

                bReturnVal = gActiveCAD.First(lEHandle)
                bReturnVal = gActiveCAD.FirstSelected(lEHandle)
                While bReturnVal
                    lELayer = gActiveCAD.GetKind(lEHandle)
                    lLayer = gActiveCAD.GetLayer(lEHandle)
                    Select Case lELayer
                        Case 1
                            'get line parms
                            sObj = "Line"
                            ' GetObjectType is given the layer number here, not the kind code.
                            sType = GetObjectType(lLayer)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dVal)
                            If udtGlobal.iUnits = 1 Then 'Metric
                                'Convert Metric units to inches for the dimension value
                                dVal = dVal * udtGlobal.dUnits
                            End If
                            sMsg = "Object: " & sObj & ", "
                            sLength = "Length: " & CStr(Abs(Round(dVal, udtGlobal.RoundUnits)))
                            sTotalLength = sTotalLength & sMsg & sLength
                            lblCmdLine.Text = sTotalLength
                        Case 8
                            'get arc parms
                            sObj = "Arc"
                            sType = GetObjectType(lLayer)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dVal)
                            If udtGlobal.iUnits = 1 Then 'Metric
                                'Convert Metric units to inches for the dimension value
                                dVal = dVal * udtGlobal.dUnits
                            End If
                            sMsg = "Object: " & sObj & ", "
                            sLength = "Length: " & CStr(Abs(Round(dVal, udtGlobal.RoundUnits)))
                            sTotalLength = sTotalLength & sMsg & sLength
                            lblCmdLine.Text = sTotalLength
                        Case 3
                            'get circle parms
                            sObj = "Circle"
                            sType = GetObjectType(lLayer)
                            bReturnVal = gActiveCAD.EntityLength(lEHandle, dVal)
                            If udtGlobal.iUnits = 1 Then 'Metric
                                'Convert Metric units to inches for the dimension value
                                dVal = dVal * udtGlobal.dUnits
                            End If
                            sMsg = "Object: " & sObj & ", "
                            sLength = "Circumference: " & CStr(Abs(Round(dVal, udtGlobal.RoundUnits)))
                            sTotalLength = sTotalLength & sMsg & sLength
                            lblCmdLine.Text = sTotalLength
                        Case 2
                            sObj = "Point"
                            sMsg = "Object: " & sObj
                            sTotalLength = sTotalLength & sMsg
                            lblCmdLine.Text = sTotalLength
                        Case 7
                            'get text parms
                            sObj = "Text"
                            sMsg = "Object: " & sObj
                            ' Text replaces the message instead of appending to it; with a single
                            ' selection the loop body runs only once anyway.
                            sTotalLength = sMsg
                            lblCmdLine.Text = sTotalLength
                        Case 14
                    End Select

                    bReturnVal = gActiveCAD.NextSelected(lEHandle)

                End While

            ElseIf lNumSelected > 0 Then
                'get total length of linear drafting ents

                bReturnVal = gActiveCAD.FirstSelected(lEHandle)

                ' The loop is bounded by the selection count, not by the result of NextSelected.
                ' Only kinds 1 and 8 add to the total, and the other length variable is zeroed so
                ' an earlier entity's value is not added again. Example: a line of 2.5 and an arc
                ' of 1.2 give 2.5+0, then 0+1.2, for a total of 3.7.
                For iIndex = 0 To lNumSelected - 1
                    lELayer = gActiveCAD.GetKind(lEHandle)
                    If lELayer = 1 Then
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dLineLength)
                        dPolyLength = 0
                    ElseIf lELayer = 8 Then
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dPolyLength)
                        dLineLength = 0
                    End If
                    If lELayer = 1 OrElse lELayer = 8 Then
                        dTotalLength = dTotalLength + dLineLength + dPolyLength
                    End If
                    bReturnVal = gActiveCAD.NextSelected(lEHandle)
                Next

                If udtGlobal.iUnits = 1 Then 'Metric
                    'Convert Metric units to inches for the dimension value
                    dTotalLength = dTotalLength * udtGlobal.dUnits
                End If
                ' Rounds to a fixed three decimals, whereas the single-entity case uses
                ' udtGlobal.RoundUnits.
                lblCmdLine.Text = "Length of selected objects = " & Round(dTotalLength, 3)

            ElseIf lNumSelected = 0 Then
                'i'm assuming they deselected all selected items 
                'therefore, blank the message line
                lblCmdLine.Text = ""
            End If

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Maps a layer number to a display name. Any unlisted number returns Nothing, because the
    ''' function has no final Return. These are layer numbers, separate from GetKind codes even
    ''' where the values match: 7 is the text kind but the Grainline layer.
    ''' </summary>
    Friend Function GetObjectType(ByVal lELayer As Long) As String

        Select Case lELayer
            Case 1 : Return "Cut Line"
            Case 14 : Return "Sew Line"
            Case 8 : Return "Internal Line"
            Case 11 : Return "Cut Out"
            Case 7 : Return "Grainline"
            Case 5 : Return "Grade Line"
            Case 13 : Return "Drill Hole"
            Case 15 : Return "Text"
            Case 40 : Return "Dart Leg"
            Case 49 : Return "Foldline"
            Case 4 : Return "Notch"
            Case 6 : Return "Mirror Line"
            Case 80 : Return "T Notch"
            Case 81 : Return "Castle Notch"
            Case 82 : Return "Check Notch"
            Case 83 : Return "U Notch"
        End Select

    End Function

    ''' <summary>
    ''' The engine sorts the selection into an ArrayList and reports the count through ByRef lCount.
    ''' The handles are copied into gTempEHandles, and the count goes to giEntityCount and is
    ''' returned. If an exception occurs before the final assignment, the function returns 0.
    ''' </summary>
    Friend Function GetSortedEntityCounter() As Integer

        Dim i As Long = 0
        Dim lCount As Long

        Dim lNumSelected As Long
        Dim arrSorted As ArrayList

        Try

            lNumSelected = gActiveCAD.GetSelectionCount()
            'Array for temp storage
            ReDim gTempEHandles(lNumSelected)
            arrSorted = gActiveCAD.SortSelected(lCount)
            If lCount > 0 Then
                For i = 0 To lCount - 1
                    gTempEHandles(i) = CLng(arrSorted(CInt(i)))
                Next
            End If

            giEntityCount = lCount
            GetSortedEntityCounter = lCount

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Function

    Friend Sub DeleteInvalidObjects()

        Dim bReturnVal As Boolean
        Dim lEHandle As Long
        Dim dDeleteDist As Double
        Dim lEType As Long
        Dim iCount As Integer = 0
        Dim lTemp As Long = 0
        Dim bRetVal As Boolean
        Dim ptPoint As Point2d = Nothing

        Try

            bReturnVal = gActiveCAD.DeSelectAll()
            bReturnVal = gActiveCAD.First(lEHandle)

            While bReturnVal

                lEType = gActiveCAD.GetKind(lEHandle)

                If udtPatterns.TagsDone < 1 Then
                    'Clear any tags from previous program version
                    bRetVal = gActiveCAD.SetXData(lEHandle, 1, lTemp)
                    bRetVal = gActiveCAD.SetXData(lEHandle, 2, lTemp)
                    bRetVal = gActiveCAD.SetXData(lEHandle, 3, lTemp)
                    bRetVal = gActiveCAD.SetXData(lEHandle, 4, lTemp)
                End If

                Select Case lEType

                    Case 1, 8, 3

                        gActiveCAD.EntityLength(lEHandle, dDeleteDist)
                        If dDeleteDist < 0.15 Then
                            bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If

                    Case 2, 7, 14, 102

                        GetPointBP(lEHandle, 0, ptPoint)

                        ' A NaN X marks a base point with no valid position. IsNaN is needed
                        ' because NaN never compares equal to anything, itself included.
                        If Double.IsNaN(ptPoint.X) Then
                            bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If

                End Select


                bReturnVal = gActiveCAD.Next(lEHandle)

            End While

            ' Erasing waits until the walk ends. PurgeErased then removes the erased entities, and
            ' DeSelectAll leaves nothing selected.
            If gActiveCAD.IsAnythingSelected Then
                bReturnVal = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
                bReturnVal = gActiveCAD.DeSelectAll()
            End If

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Selects kind-14 entities whose extents have no positive width and no positive height, then
    ''' erases and purges them. Example: extents (1,1)–(1,1) are erased, while (0,0)–(0,5) are kept
    ''' because the Y extent is positive. The count is reported in a message box only when the final
    ''' DeSelectAll returns True.
    ''' </summary>
    Friend Sub DeleteEmptySymbolDefinitions()

        Dim bReturnVal As Boolean
        Dim lEHandle As Long, lId As Long
        Dim iCount As Integer = 0
        Dim ptPoint0 As New Point2d
        Dim ptPoint1 As New Point2d
        Dim bRetVal As Boolean = False
        Dim lSymNum As Long = 1
        Dim bExists As Boolean = False


        Try

            bReturnVal = gActiveCAD.DeSelectAll()
            bReturnVal = gActiveCAD.First(lEHandle)

            While bReturnVal
                lId = gActiveCAD.GetKind(lEHandle)
                If lId = 14 Then

                    'Does the symbol have defined dimensions?
                    bRetVal = gActiveCAD.GetEntityExtents(lEHandle, ptPoint0.X, ptPoint0.Y, ptPoint1.X, ptPoint1.Y)
                    'If the X AND Y extents have no size (equal corners, or the inverted box of an empty symbol)
                    If ptPoint0.X >= ptPoint1.X And ptPoint0.Y >= ptPoint1.Y Then

                        'Erase the symbol definition
                        bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                        iCount = iCount + 1

                    End If
                End If

                bReturnVal = gActiveCAD.Next(lEHandle)

            End While

            If gActiveCAD.IsAnythingSelected Then
                bReturnVal = gActiveCAD.EraseSelected()
                'Purge the erased geometry from the las file
                gActiveCAD.PurgeErased()
                'Clear the selection of geometry
                bReturnVal = gActiveCAD.DeSelectAll()

                If bReturnVal Then

                    'Notify user of any erased geometry
                    sMsg = CStr(iCount) & " empty symbols were erased."
                    iResponse = CustomBox(sMsg, 1)

                End If

            End If

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when any entity's kind falls outside 1, 8, 3, 2, 7 and 14. The whole list is
    ''' scanned without stopping early, and the selection is not touched.
    ''' </summary>
    Friend Function CheckForInvalidObjects() As Boolean

        Dim bReturnVal As Boolean
        Dim lEHandle As Long
        Dim lId As Long
        Dim bRetVal As Boolean = False

        Try

            bReturnVal = gActiveCAD.First(lEHandle)
            Do While bReturnVal = True
                lId = gActiveCAD.GetKind(lEHandle)
                Select Case lId
                    Case 1, 8, 3, 2, 7, 14
                        'ok to proceed
                    Case Else
                        bRetVal = True
                End Select
                bReturnVal = gActiveCAD.Next(lEHandle)
            Loop

        Catch ex As Exception

            'Call the error handling function
            Dim TheError As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(TheError, ex)

        End Try

        ' The assignment follows the Try, so if an exception occurs partway through the scan, the
        ' result reflects the entities checked before it.
        CheckForInvalidObjects = bRetVal

    End Function

End Module
