Module modCADMouseEvents
    Private sMsg As String
    Private iResponse As Integer
    Private glCurrZoomTool As Long

    ''' <summary>
    ''' Each tool case works as a two-click cycle on giClickCount: click 0 does the tool's work and
    ''' sets it to 1, and the next click resets it to 0. Setting glToolID to 0 ends the tool.
    ''' </summary>
    Friend Sub CADMouseDown(ByVal X As Double, ByVal Y As Double)

        Dim bRetVal As Boolean
        Dim p0Rec As Point2d
        Dim p1Rec As Point2d
        Dim lTempKind As Long
        Dim lSelHandle As Long

        Select Case glCurrUserTool
            Case 2133: 'MIRROR TOOL PART TWO
                'MIRROR SELECTED ENTITES USING OPTION FLAGS
                'END THE TOOL

                'EXIT TOOL IF GROUPED OBJECT IS SELECTED
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    ' The entity under the click point is the mirror axis; the kind check applies
                    ' to every selected entity.
                    glEHandle0 = FindEntityBP(gdpP0)
                    bRetVal = gActiveCAD.FirstSelected(lSelHandle)
                    Do While bRetVal AndAlso lTempKind <> 14
                        lTempKind = gActiveCAD.GetKind(lSelHandle)
                        bRetVal = gActiveCAD.NextSelected(lSelHandle)
                    Loop
                    If lTempKind = 14 Then 'GROUPED OBJECT SELECTED
                        sMsg = "Please ungroup selected objects before mirroring."
                        iResponse = CustomBox(sMsg, 1)
                        giClickCount = 0
                        glToolID = 0
                    Else
                        'MIRROR THE OBJECT RETAINING THE ORIGINAL
                        Call GetPointBP(glEHandle0, 0, p0Rec)
                        Call GetPointBP(glEHandle0, 1, p1Rec)
                        bRetVal = gActiveCAD.SetErased(glEHandle0, True)
                        Call MirrorSelectedBP(p0Rec, p1Rec, True)
                        giClickCount = 1
                        ' Clearing the selection after the mirror stops the next click from acting
                        ' on the same entities again.
                        bRetVal = gActiveCAD.DeSelectAll()
                        gActiveCAD.RedrawTool()
                    End If

                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                    glToolID = 0
                End If

            Case 2150: 'NOTCH TOOL
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    bRetVal = gActiveCAD.FirstSelected(glEHandle0)
                    giClickCount = 1
                    lblCmdLine.Text = "Notches (NT): Select the object on which to place the notch."
                    ShowDocker()

                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                    glToolID = 0

                End If

            Case 2190: 'ROTATE BY ANGLE TOOL
                'GO TO DOCKER TO SET ROTATION ANGLE
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    giClickCount = 1
                    lblCmdLine.Text = "Rotate by Angle (RA): Enter degrees to rotate and press Apply"
                    ShowDocker()
                ElseIf giClickCount = 1 Then
                    'ONE SELECTION AND CLICK CLOSES TOOL AND OPENS DOCKER.
                    giClickCount = 0
                    glToolID = 0
                End If

            Case 2241: 'TEXT EDITOR
                If giClickCount = 0 Then

                    gdpP0.X = X
                    gdpP0.Y = Y
                    Call frmTextEditor.Show()
                    giClickCount = 1
                    lblCmdLine.Text = ""


                End If
            ' Unlike notch and rotate, the second click here resets the click count but leaves
            ' glToolID set, so the tool stays active.
            Case 2182: 'SYMBOL TOOL
                If giClickCount = 0 Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    Call DrawSymbols()
                    giClickCount = 1
                    lblCmdLine.Text = ""
                ElseIf giClickCount = 1 Then
                    giClickCount = 0
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Shows only the options panel for glCurrUserTool and sizes the docker to fit it. A tool with
    ''' no matching case still shows the docker, with every panel hidden.
    ''' </summary>
    Friend Sub ShowDocker()

        Dim UsePoint As System.Drawing.Point
        ' These margins pad the panel size for the window frame. A panel 200 high gives a docker
        ' 235 high, or 275 with the Metropolis skin.
        Dim lExtraVert As Integer = 35
        Dim lExtraHorz As Integer = 15
        UsePoint.X = 4
        UsePoint.Y = 4

        Select Case udtGlobal.SkinName
            Case "Metropolis"

                lExtraVert += 40
                lExtraHorz += 25
            Case Else

        End Select
        ' Every panel is hidden first so that only the one chosen below is visible, whatever the
        ' previous tool left shown.
        With frmDocker
            .fraCO.Visible = False
            .fraNT.Visible = False
            .fraOF.Visible = False
            .fraPS.Visible = False
            .fraRA.Visible = False
            .fraSE.Visible = False
            .fraSZ.Visible = False
            .fraTEChange.Visible = False
            .fraTM.Visible = False
            .Text = "Made to Fit"
            Select Case glCurrUserTool
                Case 2035 ' COMPOSITE SIZE TOOL
                    frmDocker.Height = frmDocker.fraCO.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraCO.Width + lExtraHorz
                    frmDocker.fraCO.Location = UsePoint
                    frmDocker.fraCO.Visible = True
                Case 2150 'NOTCH TOOL
                    frmDocker.Height = frmDocker.fraNT.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraNT.Width + lExtraHorz
                    frmDocker.fraNT.Location = UsePoint
                    ' The notch defaults are 0.25 times dUnits; with dUnits of 4 both boxes show
                    ' 1.
                    .txtNTDepth.Text = (0.25 * udtGlobal.dUnits).ToString
                    .txtNTWidth.Text = (0.25 * udtGlobal.dUnits).ToString
                    frmDocker.fraNT.Visible = True
                Case 2160
                    frmDocker.Height = frmDocker.fraOF.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraOF.Width + lExtraHorz
                    frmDocker.fraOF.Location = UsePoint
                    frmDocker.fraOF.Visible = True
                Case 2182 'SYMBOL TOOL
                    frmDocker.Height = frmDocker.fraPS.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraPS.Width + lExtraHorz
                    frmDocker.fraPS.Location = UsePoint
                    frmDocker.fraPS.Visible = True
                    LoadSymbols()
                Case 2190 'ROTATE BY ANGLE TOOL
                    frmDocker.Height = frmDocker.fraRA.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraRA.Width + lExtraHorz
                    frmDocker.fraRA.Location = UsePoint
                    frmDocker.fraRA.Visible = True
                Case 2229
                    frmDocker.Height = frmDocker.fraSZ.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraSZ.Width + lExtraHorz
                    frmDocker.fraSZ.Location = UsePoint
                    frmDocker.fraSZ.Visible = True
                Case 1048 'TEMPLATE > EDIT TEMPLATE TEXT
                    frmDocker.Height = frmDocker.fraTEChange.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraTEChange.Width + lExtraHorz
                    frmDocker.fraTEChange.Location = UsePoint
                    frmDocker.fraTEChange.Visible = True
                Case 2242  'TEXT MOVE
                    frmDocker.Height = frmDocker.fraTM.Height + lExtraVert
                    frmDocker.Width = frmDocker.fraTM.Width + lExtraHorz
                    frmDocker.fraTM.Location = UsePoint
                    frmDocker.fraTM.Visible = True
            End Select
            frmDocker.Show()
        End With
    End Sub

    Friend Sub CloseDocker()
        gbShowDocker = False
        ' The docker position is stored before the form is disposed, because it cannot be read
        ' afterwards.
        udtGlobal.formDockerPt = frmDocker.Location
        lblCmdLine.Text = ""
        ' A value of -1, or Color.Empty, in each filter field clears the filter settings chosen
        ' for the closing tool.
        SelFilter.Width = -1
        SelFilter.Style = -1
        SelFilter.Color = Color.Empty
        SelFilter.Layer = -1
        SelFilter.Kind = -1
        'DESELECT ALL AND
        'TURN OFF SELECTION FILTER
        Dim bRetVal As Boolean = gActiveCAD.DeSelectAll()
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        Select Case glCurrUserTool
            ' Only the notch and text editor tools abort the running CAD operation and are
            ' remembered in glPrevUserTool.
            Case 2150, 2241 'NOTCH OR TEXT EDITOR TOOL
                gActiveCAD.AbortOperation()
                glPrevUserTool = glCurrUserTool
                glCurrUserTool = 0
            Case Else
                glCurrUserTool = 0
        End Select
        UpdateSettings()
        gbShowDocker = False
        frmDocker.Dispose()
    End Sub

    Friend Sub CADNewMessage()

        Dim lCADTool As Long
        Dim lCADState As Long

        'SKIP MESSAGES IF TOOLS STARTED FROM DOCKER
        If gbSelectFlag Then
            gbSelectFlag = False
            Exit Sub
        End If
        'GET CURRENT TOOL AND STATE
        lCADTool = gActiveCAD.GetCurrentToolId()
        lCADState = gActiveCAD.GetCurrentToolState()

        'DON'T CHANGE THE DOCKER WHILE  QUICK ZOOM IS OPERATING
        If glCurrZoomTool = 2273 Then
            Select Case lCADState
                Case 1
                    lblCmdLine.Text = My.Resources.str1601
                    Exit Sub
            End Select
        End If

        Select Case glCurrUserTool
            Case 2004 'ARC TOOL
                Select Case lCADState
                    Case 1 'ENTER END POINTOF ARC
                        lblCmdLine.Text = "Arc (AR): CLICK or SNAP to place the end point of the arc."
                    Case 2 'ENTER MID POINT OF ARC
                        lblCmdLine.Text = "Arc (AR): CLICK or SNAP to place the mid point of the arc."
                End Select
            Case 2035 'COPY OBJECTS BY DISTANCE
                Select Case lCADState
                    Case 1 'CLICK TO PLACE END POINT FOR OFFSET
                        lblCmdLine.Text = "Copy Objects (CO): CLICK or SNAP to place the end point for offset of copy."
                End Select
            Case 2110 'INTERSECT
                Select Case lCADState
                    Case 1 'CLICK ON TARGET OBJECT
                        lblCmdLine.Text = "Intersect (IN): CLICK or SNAP to a point on target object."
                End Select
            Case 2120 'LINE TOOL
                Select Case lCADState
                    Case 1 'CLICK  TO PLACE END POINT WITH RUBBERBAND LINE
                        lblCmdLine.Text = "Line: CLICK, SNAP, OR ENTER distance to place second point."
                End Select
            Case 2133 ' MIRROR TOOL 
                Select Case lCADState

                    Case 1
                        lblCmdLine.Text = "Mirror: CLICK or SNAP to the second point of the mirror line."
                End Select

            Case 2135 'MOVE POINT TOOL
                Select Case lCADState
                    Case 1 'POINT MOVE FIRST POINT
                        lblCmdLine.Text = "Move Point (MP): CLICK on the object containing the point to be moved."
                    Case 2 'POINT MOVE SECOND POINT
                        lblCmdLine.Text = "Move Point (MP): CLICK or SNAP to set the new location for the point."
                End Select
            Case Else

        End Select
    End Sub

    '   Subroutine: CADToolComplete
    '   Purpose:    Executes whenever a tool finishes an operation and sends back an event to 
    '               runs code that may be of interest that triggered by completed tool.
    '   Input(s):   CmdID As Long - Event ID Code of the completed tool 
    '   Output(s):  
    ''***************************************************************************************
    Friend Sub CADToolComplete(ByVal CmdID As Long)

        Dim glECur As Long
        Dim lRetVal As Long
        Dim bRetVal As Boolean

        lRetVal = -1
        glECur = -1
        bRetVal = False
        ' Tagging runs before the skip checks below, so new lines and arcs are tagged even when
        ' the tool was started from the docker.
        Select Case glCurrUserTool
            Case 2004, 2120 'ARC OR LINE TOOL
                'ADD EXTENDED DATA WITH PIECE NUMBER CODE & SIZE LAYER TO 
                'NEW OBJECT PER GERBER STANDARDS
                gActiveCAD.Last(lRetVal)
                gActiveCAD.SetCurrentEntity(lRetVal)
                ' This joins two numbers as text; it does not add them. Piece 3 on size layer 2
                ' gives "13" & "52", which is 1352.
                glECur = CLng(CStr(giEditPieceNum + 10) & CStr(50 + giEditSizeLayer))
                bRetVal = gActiveCAD.SetXData(lRetVal, 0, glECur)
                ' Slot 4 holds only the size layer code, so size layer 2 stores 52.
                bRetVal = gActiveCAD.SetXData(lRetVal, 4, CLng(50 + giEditSizeLayer))
        End Select
        'SKIP MESSAGES IF TOOLS STARTED FROM DOCKER
        If gbDockerSelect Then
            Exit Sub
        End If

        If gbSelectFlag Then
            gbSelectFlag = False
            Exit Sub
        End If
        Select Case glCurrZoomTool
            Case 2273
                ' The zoom state is reset only when the completed command is the zoom tool itself.
                If CmdID = glCurrZoomTool Then
                    lblCmdLine.Text = ""
                    glCurrZoomTool = 0
                End If
        End Select
        Select Case glCurrUserTool
            ' These tools keep their docker open after each operation; it is closed only through
            ' CloseDocker.
            Case 2150, 2182, 2190, 2229 'NOTCH, SYMBOL, ROTATE, SIZING TOOL

            Case Else
                'CLOSE OPEN DOCKER IF DIFFERENT TOOL IS STARTED
                If CmdID = glToolID Then
                    frmDocker.Dispose()
                    frmDocker = Nothing
                    gbShowDocker = False
                    lblCmdLine.Text = ""
                    gActiveCAD.RedrawTool()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0
                End If
        End Select
    End Sub
End Module
