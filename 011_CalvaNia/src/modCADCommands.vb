' Dispatches toolbar command numbers held in glCurrUserTool to CAD tools, and handles the clicks
' of the two multi-click custom tools. ProcessCommands runs one command: one-shot actions finish
' at once and reset glCurrUserTool to 0, while drawing and measuring tools stay running in the CAD
' control with an instruction shown in frmFullScreen.lblCmd. For Align (2001) and Add Text (2241)
' it starts a user tool and leaves glCurrUserTool set. CADMouseDown, called with each click's
' coordinates, then collects points through glClickCount and the shared gdpP0 to gdpP3. The flip
' routines mirror the selection about an axis through the middle of the view after zooming to it.
Imports CADEngine.NET

Module modCADCommands

    ''' <summary>
    ''' Shared scratch fields: ReturnVal receives results that are never checked, and sMsg is reused
    ''' both for prompts and, in CADMouseDown, for the typed text.
    ''' </summary>
    Dim ReturnVal As Boolean = False
    Dim sMsg As String = ""
    ''' <summary>
    ''' Counts Align clicks from 0 to 4; ProcessCommands resets it when Align or Add Text starts.
    ''' </summary>
    Friend glClickCount As Integer = 0

    ''' <summary>
    ''' Any pending tool command is cleared before dispatch, and glPrevUserTool records the command
    ''' being run. Cases that set glCurrUserTool to 0 are complete on return, while the others leave
    ''' it set for later clicks. After the Select, the control is redrawn and gActiveCAD gets focus.
    ''' Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub ProcessCommands()

        Try
            CADAll.ClearCommand()


            glPrevUserTool = glCurrUserTool

            Select Case glCurrUserTool
                Case 2084    '"Open Pattern" command
                    ' Shown modally, so ProcessCommands waits here until the dialog closes.
                    frmOpen.ShowDialog()
                Case 2210    'Select all
                    ReturnVal = CADAll.SelectAll()
                    CADAll.RedrawTool()
                    glCurrUserTool = 0
                Case 2070   'Erase
                    CADAll.EraseTool()
                    CADAll.RedrawTool()
                    glCurrUserTool = 0
                Case 2120    'Draw Line
                    sMsg = "Draw Line: CLICK or SNAP to set the first point.  CLICK, SNAP, or ENTER a distance to set the second point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.LineTool()
                Case 2004   'Draw Arc
                    sMsg = "Draw Arc: CLICK or SNAP to set the first point.  CLICK or SNAP to set the second point.  CLICK or SNAP to set the third point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.ArcTool()
                Case 2110   'Intersect
                    sMsg = "Intersect: CLICK on the object to lengthen or shorten.  CLICK on the object to which to lengthen or shorten."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.TrimTool()
                Case 2083    'Flip Horizontal
                    frmFullScreen.lblCmd.Text = ""
                    ' Flips run only on an existing selection; with none, the label is just
                    ' cleared.
                    If CADAll.IsAnythingSelected = True Then
                        FlipHorizontal()
                    End If
                Case 2089   'Flip Vertical
                    frmFullScreen.lblCmd.Text = ""
                    If CADAll.IsAnythingSelected = True Then
                        FlipVertical()
                    End If
                Case 2135   'Move Point
                    sMsg = "Move Point: SNAP to the point to move.  CLICK or SNAP to move the selected point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.DeSelectAll()
                    CADAll.MovePointTool()
                Case 2242   'Measure Length
                    ' With nothing selected only a prompt is shown; GetSelectedLengths runs only
                    ' on an existing selection.
                    If CADAll.IsAnythingSelected() = False Then
                        sMsg = "Measure: Please select objects to measure. Hold the Shift key down to select multiple objects or press the Select button on the left toolbar."
                        frmFullScreen.lblCmd.Text = sMsg
                    Else
                        GetSelectedLengths()
                    End If
                Case 2001   'Align
                    ' Align needs a selection. glClickCount is reset so the next CADMouseDown
                    ' click counts as the first source point, and the running tool id is kept in
                    ' glToolID.
                    If CADAll.IsAnythingSelected = True Then
                        glClickCount = 0
                        gActiveCAD.UserTool(4)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        sMsg = "Align (AL): CLICK or SNAP to the first point on the selected object(s)."
                        frmFullScreen.lblCmd.Text = sMsg
                    End If
                Case 2130   'Measure Angle
                    ReturnVal = CADAll.DeSelectAll
                    CADAll.MeasureAngleTool()
                    glToolID = CADAll.GetCurrentToolId()
                    frmFullScreen.lblCmd.Text = "Measure Angle: SNAP to vertex or dart point.  SNAP to first end point.  SNAP to second end point."
                Case 2241 'Add Text
                    glClickCount = 0
                    gActiveCAD.UserTool(1)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmFullScreen.lblCmd.Text = "Click to place location for text"
                Case 2136 'Measure Distance 
                    glEHandle0 = 0
                    gActiveCAD.MeasureDistanceTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 2221 'Snap Object
                    CADAll.SnapObjectTool()
                Case 2220 ' Snap Mid Point
                    CADAll.SnapMidPointTool()
                Case 2191 'Redraw
                    CADAll.RedrawTool()
                Case 2100  'Group toolstrip
                    GroupPatterns()
                Case 2101  'Ungroup toolstrip
                    CADAll.ExplodeTool()
                    CADAll.UnloadUnusedSymbolDefinitions()
                    glCurrUserTool = 0
                Case 2034    'Show/hide construction points
                    ' Toggle driven by the current construction-point state, with handle points
                    ' always set to match, e.g. construction points off turns both on.
                    gbConstPoints = CADAll.GetConstructionPoint()
                    If gbConstPoints = False Then
                        CADAll.SetConstructionPoint(True)
                        CADAll.SetHandlePoint(True)
                    Else
                        CADAll.SetConstructionPoint(False)
                        CADAll.SetHandlePoint(False)
                    End If
                    CADAll.RedrawTool()
                    glCurrUserTool = 0
                ' The range case catches the four zoom numbers and the inner Select picks the
                ' tool; glCurrUserTool is not reset here.
                Case 2270 To 2273   'Zoom options
                    Select Case glCurrUserTool
                        Case 2270   'Zoom All
                            CADAll.ZoomAllTool()
                        Case 2271 'Zoom In
                            CADAll.ZoomInTool()
                        Case 2272 'Zoom Out
                            CADAll.ZoomOutTool()
                        Case 2273 'Zoom Window
                            CADAll.ZoomWindowTool()
                    End Select
            End Select
            CADAll.RedrawTool()
            gActiveCAD.Focus()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Hides the control, zooms to the selection and takes the middle of the resulting view window
    ''' as the center. The axis runs from that center to a point one unit above it, so it is
    ''' vertical: a view (0,0)-(10,4) gives center (5,2) and axis (5,2)-(5,3), swapping left and
    ''' right. Visibility is restored on both the normal and the error path, and the view returns to
    ''' zoom all.
    ''' </summary>
    Friend Sub FlipVertical()
        Dim p1 As Point2d
        Dim p2 As Point2d
        Dim CP As Point2d
        Dim p2m As Point2d
        Dim bCheck As Boolean = False

        Try
            CADAll.Visible = False
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(p1, p2)
            CP.X = p1.X + (p2.X - p1.X) / 2
            CP.Y = p1.Y + (p2.Y - p1.Y) / 2
            p2m.X = CP.X
            p2m.Y = CP.Y + 1
            'Mirror the selected graphics around a vertical line through the center of the selection.
            bCheck = CADAll.MirrorSelected(CP.X, CP.Y, p2m.X, p2m.Y, False)
            CADAll.Visible = True
            CADAll.ZoomAllTool()
        Catch ex As Exception
            CADAll.Visible = True
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same as FlipVertical, except the second axis point is one unit to the right, so the axis is
    ''' horizontal and the selection is mirrored top to bottom: center (5,2) gives axis (5,2)-(6,2).
    ''' </summary>
    Friend Sub FlipHorizontal()
        Dim p1 As Point2d
        Dim p2 As Point2d

        Try
            CADAll.Visible = False
            CADAll.ZoomSelectedTool()
            GetCurrentZoomBP(p1, p2)
            Dim CP As Point2d
            CP.X = p1.X + (p2.X - p1.X) / 2
            CP.Y = p1.Y + (p2.Y - p1.Y) / 2
            Dim p2m As Point2d
            p2m.X = CP.X + 1
            p2m.Y = CP.Y
            'Mirror the selected graphics around a horizontal line through the center of the selection.
            Dim bCheck As Boolean = CADAll.MirrorSelected(CP.X, CP.Y, p2m.X, p2m.Y, False)
            CADAll.Visible = True
            CADAll.ZoomAllTool()
        Catch ex As Exception
            CADAll.Visible = True
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Groups the selection into a new, uniquely named symbol with an automatic reference point,
    ''' and a failure is reported with CustomBox. Whatever the outcome, including an empty
    ''' selection, the selection and pending command are cleared, the tool is aborted and
    ''' glCurrUserTool is reset, so grouping never stays active.
    ''' </summary>
    Friend Sub GroupPatterns()
        Dim bCheck As Boolean = False
        Dim sNewSymName As String = ""
        Dim sNewInst As String = ""
        Dim iResult As Integer = 0

        sNewSymName = CADAll.GetNewUniqueSymbolName
        If CADAll.IsAnythingSelected = True Then
            bCheck = CADAll.SymbolCreateAutoRefPoint(sNewSymName)

            If bCheck = False Then
                sNewInst = "Objects were not grouped.  Please try again."
                iResult = CustomBox(sNewInst, 1)
                glCurrUserTool = 0
            Else
                CADAll.RedrawTool()
            End If
        End If

        bCheck = CADAll.DeSelectAll
        CADAll.ClearCommand()
        CADAll.AbortTool()
        glCurrUserTool = 0

    End Sub
    ''' <summary>
    ''' Called with each click's drawing coordinates; only glCurrUserTool values 2001 and 2241
    ''' react.
    ''' </summary>
    Friend Sub CADMouseDown(ByVal X As Double, ByVal Y As Double)

        Dim pnt As New System.Drawing.Point
        pnt.X = 4
        pnt.Y = 4

        ' Align and Add Text use clicks here. For Align, clicks 1 and 2 pick the source points, 3
        ' and 4 the target points.
        Select Case glCurrUserTool
            Case 2001 'Align
                ' Each branch stores one point and advances the counter, so the points depend on
                ' click order. The fourth click passes all four to AlignSelectedBP and zooms all,
                ' and a fifth click only resets the counter and glToolID so a new alignment can
                ' start. gdpP0 and gdpP1 are the same globals the CheckFor functions overwrite.
                If glClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    glClickCount = 1
                    frmFullScreen.lblCmd.Text = "Align (AL): Click or snap to the second point on the selected object(s)."
                ElseIf glClickCount = 1 Then
                    gdpP1.X = X
                    gdpP1.Y = Y
                    glClickCount = 2
                    frmFullScreen.lblCmd.Text = "Align  (AL): Click or snap to the first point on the target object."
                ElseIf glClickCount = 2 Then
                    gdpP2.X = X
                    gdpP2.Y = Y
                    glClickCount = 3
                    frmFullScreen.lblCmd.Text = "Align  (AL): Click or snap to the second point on the target object."
                ElseIf glClickCount = 3 Then
                    gdpP3.X = X
                    gdpP3.Y = Y
                    glClickCount = 4
                    AlignSelectedBP(gdpP0, gdpP1, gdpP2, gdpP3)
                    gActiveCAD.ZoomAllTool()
                    gActiveCAD.RedrawTool()
                ElseIf glClickCount = 4 Then
                    glClickCount = 0
                    glToolID = 0
                End If
            Case 2241 'Add Text
                ' Each click places the text typed for it (none when left empty) until Escape.
                gdpP0.X = X
                gdpP0.Y = Y
                ' InputBox returns an empty string when cancelled, so cancelling and empty input
                ' both place nothing; the click point is still stored in gdpP0.
                sMsg = InputBox("Enter the text to place", udtGlobal.ProgramTitle)
                If sMsg <> "" Then AddTextBP(gdpP0, sMsg)
                gActiveCAD.RedrawTool()
                gActiveCAD.Focus()
        End Select

    End Sub

End Module
