' Responds to events raised by the CAD engine control: mouse-downs, tool-state messages and tool
' completions. It also opens and closes the floating docker panel used to type values for a tool.
' Module-level globals drive all of it: glCurrUserTool picks the behaviour, glClickCount steps a
' multi-click tool through its points, and gdpP0, gdpP1 and the align points carry picked
' coordinates to later code. CADMouseDown gathers points and calls ShowDocker once a tool has
' enough input, and CADNewMessage keeps the command label in step with the engine's tool state.
' CADToolComplete and CloseDocker end the tool, save the docker position and reset the globals,
' while gbSelectFlag lets either event handler skip a single event.
Imports CADEngineCameo
Imports RenroRen.modFunctionCalls
Imports RenroRen.modUtilties
Imports System.Drawing
Imports System.Windows.Forms

Friend Module CADMouseEvents

    ''' <summary>
    ''' Message text and reply for the warning dialog raised by the mirror tool when a group is in
    ''' the selection.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Called for each mouse-down and fed the clicked coordinates. Most tool cases advance
    ''' glClickCount one step per click, and their last step sets both glClickCount and glToolID
    ''' back to 0, so the next click starts that tool afresh.
    ''' </summary>
    Friend Sub CADMouseDown(ByVal X As Double, ByRef Y As Double)
        Dim lRetStatus As Boolean = False
        Dim lCurrZoomState As Long = -1
        Dim pt1, pt2, ptIntrs As Point2d
        Dim sngRadius, sngAngle, sngScale, sngStartAng, sngEndAng, ang1, ang2, objAngle As Double
        Dim lObjKind As Long = -1
        Dim lSelHandle As Long = -1
        Dim lEHandle As Long = -1
        Dim ax, ay As Double
        Dim lSourceHandle As Long = -1
        Dim lDestHandle As Long = -1
        Dim source0, dest0, source1, dest1, ptFromBP, ptToBP As Point2d
        Dim pntScreen As Point
        Dim response As Integer
        Dim iCount As Integer
        Dim dblXPos, dblYPos As Double
        Dim wid, hgt, XOffset, YOffset As Integer
        Dim skinToUse As String

        ptIntrs = Nothing
        ptFromBP = Nothing
        ptToBP = Nothing
        pt1 = Nothing

        XOffset = 35        ' Width of left color bar
        YOffset = 25        ' Height of top color bar

        'Need to get extra room if in Windows 10 and using Metropolis Theme
        skinToUse = udtGlobal.SkinName

        Select Case skinToUse

            Case = "Metropolis"
                XOffset = XOffset + 35 + 5
                YOffset = YOffset + 15
        End Select

        pntScreen.X = 4
        pntScreen.Y = 4

        Try

            ' glCurrUserTool is set elsewhere when a tool starts; a tool ID with no case here
            ' ignores the click.
            Select Case glCurrUserTool
                ' One click is enough: the point is kept in gdpP0 and the docker is shown straight
                ' away.
                Case 1056
                    gdpP0.X = X
                    gdpP0.Y = Y
                    ShowDocker()
                ' Two-click cycle. The first click keeps the point and stores the first selected
                ' entity's handle in glEHandle0, then opens the docker on its fraSQ panel. The
                ' second click only resets the cycle.
                Case 2230
                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        lRetStatus = gActiveCAD.FirstSelected(glEHandle0)
                        glClickCount = 1
                        lblCmd.Text = My.Resources.str1301
                        ShowDocker()
                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Four clicks collect two pairs of points and a fifth resets. For example, clicks
                ' at (0,0), (10,0), (5,5) and (5,15) fill gdpAlignPt0 to gdpAlignPt3 in that
                ' order. The fourth click passes all four to AlignSelectedBP and redraws, so the
                ' work happens on that click, not the fifth.
                Case 2001
                    If glClickCount = 0 Then
                        gdpAlignPt0.X = X
                        gdpAlignPt0.Y = Y
                        glClickCount = 1
                        lblCmd.Text = My.Resources.str102
                    ElseIf glClickCount = 1 Then
                        gdpAlignPt1.X = X
                        gdpAlignPt1.Y = Y
                        glClickCount = 2
                        lblCmd.Text = My.Resources.str103
                    ElseIf glClickCount = 2 Then
                        gdpAlignPt2.X = X
                        gdpAlignPt2.Y = Y
                        glClickCount = 3
                        lblCmd.Text = My.Resources.str104
                    ElseIf glClickCount = 3 Then
                        gdpAlignPt3.X = X
                        gdpAlignPt3.Y = Y
                        glClickCount = 4
                        modFunctionCalls.AlignSelectedBP(gdpAlignPt0, gdpAlignPt1, gdpAlignPt2, gdpAlignPt3)
                        gActiveCAD.RedrawTool()
                    ElseIf glClickCount = 4 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Same two-click pattern as 2230. Here ShowDocker shows the fraLP panel and fills
                ' its text box with gdPrevLocateDist.
                Case 2121

                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        lRetStatus = gActiveCAD.FirstSelected(glEHandle0)
                        glClickCount = 1
                        lblCmd.Text = My.Resources.str712
                        ShowDocker()
                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Mirror tool: the click must land on the entity that serves as the axis.
                ' FindEntityBP returns its handle, and that entity's points 0 and 1 become the
                ' axis ends.
                Case 2133

                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)
                        lRetStatus = gActiveCAD.FirstSelected(lSelHandle)
                        ' Walks the selection until a kind 14 entity turns up. GetKind runs before
                        ' NextSelected, so the last selected handle is also checked. With kinds 1,
                        ' 14, 1 selected, the loop stops after the second entity with lObjKind =
                        ' 14. With nothing selected, lObjKind stays -1 and the mirror goes ahead.
                        Do While lRetStatus AndAlso lObjKind <> 14
                            lObjKind = gActiveCAD.GetKind(lSelHandle)
                            lRetStatus = gActiveCAD.NextSelected(lSelHandle)
                        Loop

                        ' A group blocks the mirror: the user is warned, the tool is reset and the
                        ' handler returns before the drawing is touched.
                        If lObjKind = 14 Then 'A Group has been selected
                            sMsg = "Please ungroup selected objects before mirroring."
                            iResponse = CustomBox(sMsg, 1)
                            glClickCount = 0
                            glToolID = 0
                            Exit Sub
                        End If

                        'GET From & To Ponts for mirror axis
                        GetPointBP(glEHandle0, 0, pt1)
                        GetPointBP(glEHandle0, 1, pt2)

                        ' The axis entity is erased before the mirror and the selection is cleared
                        ' after it. The next click only resets the tool.
                        lRetStatus = gActiveCAD.SetErased(glEHandle0, True)
                        MirrorSelectedBP(pt1, pt2, True)
                        glClickCount = 1
                        lRetStatus = gActiveCAD.DeSelectAll
                        gActiveCAD.RedrawTool()

                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Two-click pattern that opens the docker on its fraRA panel at the first click.
                Case 2190
                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        glClickCount = 1
                        lblCmd.Text = My.Resources.str1110
                        ShowDocker()
                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Three clicks: the first two give gdpP0 and gdpP1, and the docker opens on its
                ' fraRU panel once both are set. The third click resets.
                Case 2198
                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        glClickCount = 1
                        lblCmd.Text = My.Resources.str1113
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X
                        gdpP1.Y = Y
                        glClickCount = 2
                        lblCmd.Text = My.Resources.str1114
                        ShowDocker()
                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                Case 2218

                    Select Case lCurrZoomState
                        Case 1
                            lblCmd.Text = My.Resources.str1236
                        Case 2
                            lblCmd.Text = My.Resources.str1237
                    End Select

                ' Only the first click acts: the point is stored and the text editor form opens.
                ' glClickCount stays at 1 and no branch here sets it back to 0, so later clicks do
                ' nothing until other code clears it.
                Case 2241
                    If glClickCount = 0 Then

                        gdpP0.X = X
                        gdpP0.Y = Y

                        frmTextEditor.Show()

                        glClickCount = 1
                        lblCmd.Text = ""
                    End If
            End Select

        Catch ex As Exception
            ' Any error is passed to GeneralErrorNoDialog under this method's name, and the click
            ' is dropped without a dialog.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the floating docker with only the input panel for the current tool. Every panel is
    ''' hidden first, so a panel left visible by an earlier tool cannot stay on screen. The matching
    ''' panel is then placed at (4,4) and the form is sized from it plus padding. A tool ID with no
    ''' case gets a docker with no panel visible.
    ''' </summary>
    Friend Sub ShowDocker()
        Dim pntScreen As Point
        Dim iXOffset, iYOffset As Integer
        Dim skinToUse As String

        iXOffset = 35        ' Width of left color bar
        iYOffset = 25        ' Height of top color bar

        'Need to get extra room if in Windows 10 and using Metropolis Theme
        skinToUse = udtGlobal.SkinName

        ' The Metropolis skin needs more room, so the padding values grow from 35 and 25 to 75 and
        ' 40.
        Select Case skinToUse

            Case = "Metropolis"
                iXOffset = iXOffset + 35 + 5
                iYOffset = iYOffset + 15
        End Select


        pntScreen.X = 4
        pntScreen.Y = 4

        ' Hide every panel; at most one is turned back on below.
        frmDocker.fraCH.Visible = False
        frmDocker.fraCO.Visible = False
        frmDocker.fraLP.Visible = False
        frmDocker.fraOF.Visible = False
        frmDocker.fraPR.Visible = False
        frmDocker.fraRA.Visible = False
        frmDocker.fraRC.Visible = False
        frmDocker.fraRU.Visible = False
        frmDocker.fraSE.Visible = False
        frmDocker.fraSF.Visible = False
        frmDocker.fraSG.Visible = False
        frmDocker.fraSK.Visible = False
        frmDocker.fraSQ.Visible = False
        frmDocker.fraSymSelect.Visible = False
        frmDocker.fraSZ.Visible = False
        frmDocker.fraTEChange.Visible = False
        ' The caption is the same for every tool.
        frmDocker.Text = "Line for Line"

        ' Each case follows the same pattern: the form's height and width come from the panel's
        ' size plus the two padding values, and the panel is moved to the top-left corner.
        Select Case glCurrUserTool
            Case 2032
                frmDocker.Height = frmDocker.fraCH.Height + iXOffset
                frmDocker.Width = frmDocker.fraCH.Width + iYOffset
                frmDocker.fraCH.Location = pntScreen
                frmDocker.fraCH.Visible = True
            Case 2035
                frmDocker.Height = frmDocker.fraCO.Height + iXOffset
                frmDocker.Width = frmDocker.fraCO.Width + iYOffset
                frmDocker.fraCO.Location = pntScreen
                frmDocker.fraCO.Visible = True
            Case 2121
                frmDocker.Height = frmDocker.fraLP.Height + iXOffset
                frmDocker.Width = frmDocker.fraLP.Width + iYOffset
                frmDocker.fraLP.Location = pntScreen
                frmDocker.fraLP.Visible = True
                ' Prefill the distance box with the value remembered from the last use of this
                ' tool.
                frmDocker.txtLP0.Text = gdPrevLocateDist
            Case 2160
                frmDocker.Height = frmDocker.fraOF.Height + iXOffset
                frmDocker.Width = frmDocker.fraOF.Width + iYOffset
                frmDocker.fraOF.Location = pntScreen
                frmDocker.fraOF.Visible = True
                ' Prefill the offset box with the last offset distance used.
                frmDocker.txtOF.Text = gdPrevOffsetDist
            Case 2164
                frmDocker.Height = frmDocker.fraPR.Height + iXOffset
                frmDocker.Width = frmDocker.fraPR.Width + iYOffset
                frmDocker.fraPR.Location = pntScreen
                frmDocker.fraPR.Visible = True
            Case 2190
                frmDocker.Height = frmDocker.fraRA.Height + iXOffset
                frmDocker.Width = frmDocker.fraRA.Width + iYOffset
                frmDocker.fraRA.Location = pntScreen
                frmDocker.fraRA.Visible = True
            Case 2041
                frmDocker.Height = frmDocker.fraRC.Height + iXOffset
                frmDocker.Width = frmDocker.fraRC.Width + iYOffset
                frmDocker.fraRC.Location = pntScreen
                frmDocker.fraRC.Visible = True

            Case 2198
                frmDocker.Height = frmDocker.fraRU.Height + iXOffset
                frmDocker.Width = frmDocker.fraRU.Width + iYOffset
                frmDocker.fraRU.Location = pntScreen
                frmDocker.fraRU.Visible = True
            Case 2214
                frmDocker.Height = frmDocker.fraSF.Height + iXOffset
                frmDocker.Width = frmDocker.fraSF.Width + iYOffset
                frmDocker.fraSF.Location = pntScreen
                frmDocker.fraSF.Visible = True
            Case 2215

                frmDocker.Height = frmDocker.fraSG.Height + iXOffset
                frmDocker.Width = frmDocker.fraSG.Width + iYOffset
                frmDocker.fraSG.Location = pntScreen
                frmDocker.fraSG.Visible = True
            Case 2218
                frmDocker.Height = frmDocker.fraSK.Height + iXOffset
                frmDocker.Width = frmDocker.fraSK.Width + iYOffset
                frmDocker.fraSK.Location = pntScreen
                frmDocker.fraSK.Visible = True
            Case 2230
                frmDocker.Height = frmDocker.fraSQ.Height + iXOffset
                frmDocker.Width = frmDocker.fraSQ.Width + iYOffset
                frmDocker.fraSQ.Location = pntScreen
                frmDocker.fraSQ.Visible = True

            Case 2229
                frmDocker.Height = frmDocker.fraSZ.Height + iXOffset
                frmDocker.Width = frmDocker.fraSZ.Width + iYOffset
                frmDocker.fraSZ.Location = pntScreen
                frmDocker.fraSZ.Visible = True
            Case 1048
                frmDocker.Height = frmDocker.fraTEChange.Height + iXOffset
                frmDocker.Width = frmDocker.fraTEChange.Width + iYOffset
                frmDocker.fraTEChange.Location = pntScreen
                frmDocker.fraTEChange.Visible = True

        End Select

        ' Show is reached for every tool, matched or not.
        frmDocker.Show()

    End Sub

    ''' <summary>
    ''' Ends a docker-driven tool. It cancels the engine's command and tool, clears the command line
    ''' and label, and switches the selection filter off. It then stores the docker's position and
    ''' disposes the form.
    ''' </summary>
    Friend Sub CloseDocker()

        Try

            gbShowDocker = False
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()
            gActiveCAD.RedrawTool()
            gsCmdLine = ""
            lblCmd.Text = ""
            ' Every filter field is set to -1 and the colour to Nothing before the filter is
            ' switched off, so earlier criteria do not carry into the next filtered selection.
            SelFilter.Width = -1
            SelFilter.Style = -1
            SelFilter.Color = Nothing
            SelFilter.Layer = -1
            SelFilter.Kind = -1
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.RedrawTool()
            ' Tools 2121 and 2241 also abort the engine's operation and are remembered in
            ' glPrevUserTool. Tool 2182 keeps glCurrUserTool unchanged and only restores layer and
            ' colour from Obj. Every other tool is simply cleared.
            Select Case glCurrUserTool
                Case 2121, 2241
                    gActiveCAD.AbortOperation()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0
                Case 2182    ' After zoomrectangle, restore layer and color to current attribute settings
                    gActiveCAD.SetLayer(-1, Obj.Layer)
                    gActiveCAD.SetColor(-1, Obj.Color)
                Case Else
                    glCurrUserTool = 0
            End Select

            ' The location must be read before Dispose. It is kept in udtGlobal and handed on
            ' through UpdateConfigSettings.
            udtGlobal.formDockerPt = frmDocker.Location
            UpdateConfigSettings()

            gbShowDocker = False

            frmDocker.Dispose()

            Exit Sub

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Raised as the engine's tool advances. It puts the hint for the active tool and its current
    ''' state into the command label; states not listed leave the label as it was.
    ''' </summary>
    Friend Sub CADNewMessage()
        Dim lCurrToolState As Long = -1
        Dim lCurrToolID As Long = -1

        ' gbSelectFlag swallows exactly one event: it is cleared and this message is ignored.
        If gbSelectFlag = True Then
            gbSelectFlag = False
            Exit Sub
        End If

        Try
            lCurrToolID = gActiveCAD.GetCurrentToolId
            lCurrToolState = gActiveCAD.GetCurrentToolState

            ' An active zoom tool (2273) in state 1 takes priority: its hint is shown and the user
            ' tool is not consulted.
            Select Case glCurrZoomTool

                Case 2273
                    lCurrToolState = gActiveCAD.GetCurrentToolState
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str1601
                        Exit Sub
                    End If
            End Select

            ' Each case maps the engine's tool state to a resource string. The state is usually 1
            ' or 2, and for some tools 0.
            Select Case glCurrUserTool
                'Tool undetermined
                Case 2004
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str121
                        Case 2
                            lblCmd.Text = My.Resources.str122
                    End Select
                Case 2020
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str201
                        Case 2
                            lblCmd.Text = My.Resources.str202
                    End Select
                Case 2033
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str311
                    End If
                Case 2040
                    Select Case lCurrToolState
                        Case 0
                            lblCmd.Text = My.Resources.str315
                        Case 1
                            lblCmd.Text = My.Resources.str316
                    End Select
                Case 2035
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str321
                    End If
                Case 2031
                    Select Case lCurrToolState
                        Case 0
                            lblCmd.Text = My.Resources.str3151
                        Case 1
                            lblCmd.Text = My.Resources.str3161
                    End Select
                Case 2039
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str332
                        Case 2
                            lblCmd.Text = My.Resources.str331
                    End Select

                Case 2110
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str501
                    End If

                Case 2120
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str701
                    End If
                Case 2130
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str825
                        Case 2
                            lblCmd.Text = My.Resources.str827
                    End Select

                Case 2133
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str811
                    End If
                Case 2135
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str751
                        Case 2
                            lblCmd.Text = My.Resources.str752
                    End Select
                Case 2181    'Backspace
                    If lCurrToolState = 0 Then
                        lblCmd.Text = My.Resources.str11149
                    End If
                Case 2192
                    ' This tool also records the engine's current tool ID in glToolID.
                    ' CADToolComplete compares glToolID with the finished command to decide when
                    ' to close the docker.
                    glToolID = gActiveCAD.GetCurrentToolId
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str1101
                    End If
                Case 2194
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str1117
                    End If
                Case 2212
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str1221
                    End If

                Case 2218
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str1236
                        Case 2
                            lblCmd.Text = My.Resources.str1237
                    End Select

                Case 2222
                    Select Case lCurrToolState
                        Case 1
                            lblCmd.Text = My.Resources.str1291
                        Case 2
                            lblCmd.Text = My.Resources.str1292
                    End Select

                Case 2273
                    If lCurrToolState = 1 Then
                        lblCmd.Text = My.Resources.str1601
                    End If

            End Select
        Catch ex As Exception
            ' Errors are reported under this method's name; the label keeps whatever it held
            ' before the failure.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Raised when the engine finishes a command identified by CmdID. It decides whether the zoom,
    ''' snap and user tool globals are cleared, and for tools in the default branch it closes the
    ''' docker.
    ''' </summary>
    Friend Sub CADToolComplete(ByRef CmdID As Integer)
        Dim lRetStatus As Boolean = False
        Dim skinToUse As String
        Dim strScale As String

        Try

            ' While gbDockerSelect is set, completions are ignored entirely.
            If gbDockerSelect = True Then

            Else
                ' Same one-shot skip as in CADNewMessage; whichever handler sees gbSelectFlag
                ' first consumes it.
                If gbSelectFlag = True Then
                    gbSelectFlag = False
                    Exit Sub
                End If

                ' A zoom or snap tool is cleared only when the finished command is that same tool,
                ' so finishing any other command leaves it active.
                Select Case glCurrZoomTool
                    Case 2273
                        If CmdID = glCurrZoomTool Then
                            lblCmd.Text = ""
                            glCurrZoomTool = 0
                        End If

                End Select
                Select Case glCurrSnapTool
                    Case 2220, 2221, 2222
                        If CmdID = glCurrSnapTool Then
                            lblCmd.Text = ""
                            glCurrSnapTool = 0
                        End If
                End Select

                Select Case glCurrUserTool
                    Case 2001
                        glPrevUserTool = glCurrUserTool
                        glCurrUserTool = 0
                    ' These tools stay active after completion; they end through their own click
                    ' handling or through CloseDocker.
                    Case 1056, 2121, 2130, 2136, 2182, 2190, 2198, 2229, 2230
                    ' These tools are cleared at once and recorded in glPrevUserTool, without
                    ' touching the docker.
                    Case 2053, 2131, 2223, 2226, 2240, 2243
                        glPrevUserTool = glCurrUserTool
                        glCurrUserTool = 0
                    Case Else


                        ' The docker closes only when the finished command equals glToolID. While
                        ' glToolID is 0, as the click handlers leave it, only a CmdID of 0
                        ' matches.
                        If CmdID = glToolID Then

                            ' The position is read before Dispose, as in CloseDocker. Then the
                            ' selection is cleared, the view redrawn and the tool ended.
                            udtGlobal.formDockerPt = frmDocker.Location

                            frmDocker.Dispose()
                            UpdateConfigSettings()
                            gbShowDocker = False
                            lblCmd.Text = ""
                            lRetStatus = gActiveCAD.DeSelectAll
                            gActiveCAD.RedrawTool()

                            glCurrUserTool = 0
                        End If
                End Select
            End If

        Catch ex As Exception
            ' Errors go to GeneralErrorNoDialog under this method's name, and globals changed
            ' before the failure stay changed.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

End Module
