''' <summary>
''' Routes mouse clicks, tool-state messages and tool-completion events from the CAD control to the
''' active user tool, chosen by the numeric id in glCurrUserTool. CADMouseDown handles the
''' click-driven tools, using giClickCount as a two-step counter, and opens the docker form for
''' notch and rotate through ShowDocker. ShowDocker sizes that form around at most one option panel.
''' CADNewMessage rewrites the command-line prompt as a tool's state advances. CADToolComplete tags
''' new arcs and lines with XData and closes the docker once the matching command finishes, while
''' CloseDocker tears it down, stores its position and clears the tool. The shared flags
''' gbSelectFlag and gbDockerSelect let one event be skipped or the cleanup be held back.
''' </summary>
Module modCADMouseEvents
    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' Only read and cleared in CADToolComplete, where it is compared with the completed command id
    ''' to end a zoom window.
    ''' </summary>
    Private glCurrZoomTool As Long
    ''' <summary>
    ''' Each case stores the click in gdpP0 on the first click (giClickCount = 0). On the next click
    ''' the count is reset, and for mirror, notch and rotate glToolID is reset as well, so the tool
    ''' waits for a fresh start.
    ''' </summary>
    Friend Sub CADMouseDown(X As Double, Y As Double)
        Select Case glCurrUserTool
            Case 2133 'Mirror
                If giClickCount = 0 Then 'Set base point
                    gdpP0.X = X
                    gdpP0.Y = Y
                    ' The entity found at the click becomes the mirror line; its points 0 and 1
                    ' are read further down, once the group check has passed.
                    glEHandle0 = FindEntityBP(gdpP0)
                    ' A selection holding a kind 14 entity is refused with the ungroup message.
                    ' Count and tool id are reset so the next click starts the tool over.
                    Dim lSelHandle As Long, lKind As Long
                    Dim bSel As Boolean = gActiveCAD.FirstSelected(lSelHandle)
                    ' Walks the selection until a kind 14 entity turns up or the selection ends.
                    ' Because lKind starts at 0, an empty selection passes the check.
                    Do While bSel AndAlso lKind <> 14
                        lKind = gActiveCAD.GetKind(lSelHandle)
                        bSel = gActiveCAD.NextSelected(lSelHandle)
                    Loop
                    If lKind = 14 Then
                        sMsg = "Please ungroup selected objects before mirroring."
                        iResponse = CustomBox(sMsg, 1)
                        giClickCount = 0
                        glToolID = 0
                        Exit Sub
                    End If
                    Dim bp0, bp1 As Point2d
                    GetPointBP(glEHandle0, 0, bp0)
                    GetPointBP(glEHandle0, 1, bp1)
                    ' The picked line is erased, then the selection is mirrored about the axis
                    ' from bp0 to bp1.
                    gActiveCAD.SetErased(glEHandle0, True)
                    MirrorSelectedBP(bp0, bp1, True)
                    giClickCount = 1 'Wait for another mirror
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.RedrawTool()
                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                    glToolID = 0
                End If
                Exit Sub
            Case 2150 'Notch
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    ' Takes the first selected entity as the notch target; depth and width are
                    ' then entered on the docker's NT panel.
                    gActiveCAD.FirstSelected(glEHandle0)
                    giClickCount = 1
                    lblCmdLine.Text = "Notches (NT): Select the object on which to place the notch."
                    ShowDocker()
                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                    glToolID = 0
                End If
                Exit Sub
            Case 2190 'Rotate
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    giClickCount = 1
                    lblCmdLine.Text = "Rotate by Angle (RA): Enter degrees to rotate and press Apply"
                    ShowDocker()
                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                    glToolID = 0
                End If
                Exit Sub
            ' This case has no reset branch, so giClickCount stays 1 after the editor opens and
            ' later clicks do nothing here.
            Case 2241 'Text Edit
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    frmTextEditor.Show()
                    giClickCount = 1
                    lblCmdLine.Text = ""
                End If
            ' Clicks alternate: the first draws the symbols at gdpP0 and the next only resets the
            ' count, leaving glToolID unchanged.
            Case 2182 'Draw Point
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    DrawSymbols()
                    giClickCount = 1
                    lblCmdLine.Text = ""
                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Hides every option panel, then sizes the docker around the panel matching glCurrUserTool and
    ''' pins that panel at (4, 4). A tool id with no case shows the form with every panel hidden, at
    ''' its current size.
    ''' </summary>
    Friend Sub ShowDocker()
        ' LX pads the height and LY the width: 35 and 15 by default, or 75 and 40 under the
        ' Metropolis skin.
        Dim LX As Integer = 35
        Dim LY As Integer = 15
        Dim pos As Drawing.Point
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                LX += 40
                LY += 25
        End Select
        'Force form to upper left location
        pos.X = 4
        pos.Y = 4
        frmDocker.fraCO.Visible = False
        frmDocker.fraNT.Visible = False
        frmDocker.fraOF.Visible = False
        frmDocker.fraPS.Visible = False
        frmDocker.fraRA.Visible = False
        frmDocker.fraSE.Visible = False
        frmDocker.fraSZ.Visible = False
        frmDocker.fraTEChange.Visible = False
        frmDocker.fraTM.Visible = False
        frmDocker.Text = "Made to Fit"
        Select Case glCurrUserTool
            Case 2035
                frmDocker.Height = frmDocker.fraCO.Height + LX
                frmDocker.Width = frmDocker.fraCO.Width + LY
                frmDocker.fraCO.Location = pos
                frmDocker.fraCO.Visible = True
            Case 2150
                frmDocker.Height = frmDocker.fraNT.Height + LX
                frmDocker.Width = frmDocker.fraNT.Width + LY
                frmDocker.fraNT.Location = pos
                ' Notch depth and width start at 0.25 scaled by dUnits, so when dUnits is 4 both
                ' boxes show 1.
                frmDocker.txtNTDepth.Text = (0.25 * udtGlobal.dUnits).ToString
                frmDocker.txtNTWidth.Text = (0.25 * udtGlobal.dUnits).ToString
                frmDocker.fraNT.Visible = True
            Case 2160
                frmDocker.Height = frmDocker.fraOF.Height + LX
                frmDocker.Width = frmDocker.fraOF.Width + LY
                frmDocker.fraOF.Location = pos
                frmDocker.fraOF.Visible = True
            Case 2182
                frmDocker.Height = frmDocker.fraPS.Height + LX
                frmDocker.Width = frmDocker.fraPS.Width + LY
                frmDocker.fraPS.Location = pos
                frmDocker.fraPS.Visible = True
                LoadSymbols()
            Case 2190
                frmDocker.Height = frmDocker.fraRA.Height + LX
                frmDocker.Width = frmDocker.fraRA.Width + LY
                frmDocker.fraRA.Location = pos
                frmDocker.fraRA.Visible = True
            Case 2229
                frmDocker.Height = frmDocker.fraSZ.Height + LX
                frmDocker.Width = frmDocker.fraSZ.Width + LY
                frmDocker.fraSZ.Location = pos
                frmDocker.fraSZ.Visible = True
            Case 1048
                frmDocker.Height = frmDocker.fraTEChange.Height + LX
                frmDocker.Width = frmDocker.fraTEChange.Width + LY
                frmDocker.fraTEChange.Location = pos
                frmDocker.fraTEChange.Visible = True
            Case 2242
                frmDocker.Height = frmDocker.fraTM.Height + LX
                frmDocker.Width = frmDocker.fraTM.Width + LY
                frmDocker.fraTM.Location = pos
                frmDocker.fraTM.Visible = True
        End Select
        frmDocker.Show()
    End Sub
    ''' <summary>
    ''' Clears the docker flag and the selection filter, resets the tool and saves the docker
    ''' position before disposing the form. Any exception is logged without a dialog.
    ''' </summary>
    Friend Sub CloseDocker()
        Try
            gbShowDocker = False
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.RedrawTool()
            Select Case glCurrUserTool
                ' For these tools the running CAD operation is aborted and the id kept in
                ' glPrevUserTool; any other tool is only cleared.
                Case 2053, 2082, 2121, 2131, 2150,
                     2223, 2226, 2240, 2241, 2243
                    gActiveCAD.AbortOperation()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0
                Case Else
                    glCurrUserTool = 0
            End Select
            'Save location in settings file
            udtGlobal.formDockerPt = frmDocker.Location
            UpdateMTFSettings()
            gbShowDocker = False
            frmDocker.Dispose()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub
    Friend Sub CADNewMessage()
        'This function is called whenever the cadTool.NewMessage is called
        'use it to effect actions
        Dim lState As Long = -1
        Dim lToolID As Long = -1
        ' gbSelectFlag acts as a one-shot: when set, this message is swallowed and the flag
        ' cleared, so the next message updates the prompt.
        If gbSelectFlag = True Then
            gbSelectFlag = False
            Exit Sub
        Else
            lToolID = gActiveCAD.GetCurrentToolId
            lState = gActiveCAD.GetCurrentToolState
            Select Case glCurrUserTool
                Case 2004
                    ' The prompt follows the control's tool state: for the arc tool, state 1 asks
                    ' for the end point and state 2 for the mid point.
                    Select Case lState
                        Case 1
                            lblCmdLine.Text = "Arc (AR): CLICK or SNAP to place the end point of the arc."
                        Case 2
                            lblCmdLine.Text = "Arc (AR): CLICK or SNAP to place the mid point of the arc."
                    End Select
                Case 2035
                    If lState = 1 Then
                        lblCmdLine.Text = "Copy Objects (CO): CLICK or SNAP to place the end point for offset of copy."
                    End If
                Case 2110
                    If lState = 1 Then
                        lblCmdLine.Text = "Intersect (IN): CLICK or SNAP to a point on target object."
                    End If
                Case 2120
                    If lState = 1 Then
                        lblCmdLine.Text = "Line: CLICK, SNAP, OR ENTER distance to place second point."
                    End If
                Case 2133
                    If lState = 1 Then
                        lblCmdLine.Text = "Mirror: CLICK or SNAP to the second point of the mirror line."
                    End If
                Case 2135
                    Select Case lState
                        Case 1
                            lblCmdLine.Text = "Move Point (MP): CLICK on the object containing the point to be moved."
                        Case 2
                            lblCmdLine.Text = "Move Point (MP): CLICK or SNAP to set the new location for the point."
                    End Select
                Case 2273
                    If lState = 1 Then
                        lblCmdLine.Text = "Zoom Window (ZW): CLICK to place opposite corner of zoom window."
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Runs after the CAD control finishes a command. The XData step comes first for arcs and
    ''' lines, before gbDockerSelect or gbSelectFlag can end the method early.
    ''' </summary>
    Friend Sub CADToolComplete(ByRef CmdID As Long)
        Dim lEntHandle As Long = -1
        Dim lXData As Long = -1
        Select Case glCurrUserTool
            Case 2004, 2120
                Dim bSuccess As Boolean = False
                'Retrieve pipe entity and set XDATA for pipe.
                gActiveCAD.Last(lEntHandle)
                gActiveCAD.SetCurrentEntity(lEntHandle)
                ' Builds the value by joining digits as text: a giEditPieceNum of 5 gives "15"
                ' joined with "43", i.e. "1543", which is then converted to Long.
                lXData = CLng(CStr(giEditPieceNum + 10) + CStr(43))
                bSuccess = gActiveCAD.SetXData(lEntHandle, 0, lXData)
        End Select
        ' While gbDockerSelect is set, the docker and the current tool are left as they are.
        If gbDockerSelect = True Then
            Exit Sub
        Else
            If gbSelectFlag = True Then
                gbSelectFlag = False
                Exit Sub
            Else
                ' A zoom window (2273) clears the prompt and the zoom tool only when the completed
                ' command is that same tool.
                Select Case glCurrZoomTool
                    Case 2273
                        If CmdID = glCurrZoomTool Then
                            lblCmdLine.Text = ""
                            glCurrZoomTool = 0
                        End If
                End Select

                Select Case glCurrUserTool
                    ' Tools 2150, 2182, 2190 and 2229 each show a docker panel, so they keep it
                    ' open here. Every other tool disposes the docker and clears the prompt and
                    ' tool, but only when the completed command matches glToolID.
                    Case 2150, 2182, 2190, 2229
                        Exit Sub
                    Case Else
                        If CmdID = glToolID Then
                            frmDocker.Dispose()
                            frmDocker = Nothing
                            gbShowDocker = False
                            lblCmdLine.Text = ""
                            gActiveCAD.RedrawTool()
                            glCurrUserTool = 0
                        End If
                End Select
            End If
        End If
    End Sub
End Module
