' Handlers for the docker tools: each reads its inputs from frmDocker controls and shows a
' CustomBox message when a required value is empty. It then drives gActiveCAD to copy, rotate,
' scale, measure, restyle text, place symbols or draw notches on the current selection. The
' handlers share state through module globals such as gdpP0, glEHandle0, glToolID and
' glCurrUserTool. Copy and symbol placement leave a CAD tool running and store its id in glToolID,
' while rotate and text change clear glCurrUserTool when done. NotchesEvent uses
' LocatePointOnMultipleObjects to walk a chain of lines and arcs, which also fills gdNTDist when
' glCurrUserTool is 2150.
Option Strict Off
Option Explicit On

Imports CADEngineCameo
Module modDockerEvents
    ''' <summary>
    ''' Message text shared by every handler in the module; it is rebuilt just before each CustomBox
    ''' call.
    ''' </summary>
    Private sMsg As String
    ''' <summary>
    ''' Receives the CustomBox return value; the handlers here stop after an OK-only box whatever it
    ''' returns.
    ''' </summary>
    Private iResponse As Integer

    Friend Sub CopyObjectsEvent()
        'Process COPY OBJECTS Docker Tool
        Dim lCopies As Integer

        ' An empty count stops the tool before anything is started in the CAD engine; non-numeric
        ' text reaches CInt and raises, since this handler has no Try block.
        If frmDocker.txtCO.Text = "" Then
            sMsg = "Copy Objects (CO):  Please enter the number of copies."
            iResponse = CustomBox(sMsg, vbOK)
            Exit Sub
        Else
            lCopies = CInt(frmDocker.txtCO.Text)
        End If

        ' The copy tool is started first so that the dialog setting and copy count apply to it,
        ' and only then is its id read into glToolID.
        gActiveCAD.CopyTool()
        gActiveCAD.SetUseToolDialogs(False)
        gActiveCAD.SetToolNumCopies(lCopies)
        ' GET LAUNCH ID
        glToolID = gActiveCAD.GetCurrentToolId()
        ' The docker is hidden rather than closed because the copy tool is still waiting for the
        ' user's clicks.
        frmDocker.Hide()
        lblCmdLine.Text = "Copy Objects (CO): CLICK or SNAP to place start point for offset of copy."
    End Sub

    Friend Sub RotateByAngleEvent(ByVal iRotateDirection As Integer)
        'Process Rotate Object tool
        Dim dRotate As Double

        Try

            ' A typed angle takes priority; an empty box or a literal "0" falls back to the preset
            ' direction buttons.
            If frmDocker.txtRA.Text <> "" And frmDocker.txtRA.Text <> "0" Then
                dRotate = CDbl(frmDocker.txtRA.Text)
            Else
                ' -1 means no preset button was chosen, so there is no angle to use.
                If iRotateDirection = -1 Then
                    sMsg = "Please enter the direction to rotate."
                    iResponse = CustomBox(sMsg, vbOK)
                    Exit Sub
                Else
                    ' Presets map index n to (n + 1) * 45 degrees, for example index 3 gives 180;
                    ' an index outside 0 to 6 leaves the angle at 0.
                    Select Case iRotateDirection
                        Case 0
                            dRotate = 45
                        Case 1
                            dRotate = 90
                        Case 2
                            dRotate = 135
                        Case 3
                            dRotate = 180
                        Case 4
                            dRotate = 225
                        Case 5
                            dRotate = 270
                        Case 6
                            dRotate = 315
                    End Select
                End If
            End If
            ' The degree value is passed through DEG2RAD before rotating; the rotation is about
            ' gdpP0.
            dRotate = DEG2RAD(dRotate)

            ' With nothing selected the rotation is skipped, but the docker is still closed and
            ' the tool cleared.
            If gActiveCAD.IsAnythingSelected() Then
                Call RotateSelectedBP(gdpP0, dRotate)
            End If
            gActiveCAD.RedrawTool()
            Call CloseDocker()
            lblCmdLine.Text = ""
            glCurrUserTool = 0
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps only selected entities that sit on layer 14 and warns once if any others were dropped
    ''' from the selection.
    ''' </summary>
    Friend Sub DeselectInvalidObjects()
        'deslect objects if not valid.  Seam allowance tool
        Dim bResult As Boolean
        Dim lHandle As Long
        Dim lLayer As Long
        Dim bAllSel As Boolean = False
        Dim bFirst As Boolean

        bAllSel = False
        bFirst = gActiveCAD.First(lHandle)
        ' Iteration starts at the first selected entity; the First call's result is overwritten
        ' here.
        bFirst = gActiveCAD.FirstSelected(lHandle)

        Do While bFirst
            lLayer = gActiveCAD.GetLayer(lHandle)
            If lLayer <> 14 Then
                bResult = gActiveCAD.SetSelected(lHandle, False)
                ' Despite its name, bAllSel becomes True when at least one entity was deselected,
                ' not when all were.
                bAllSel = True
            End If
            bFirst = gActiveCAD.NextSelected(lHandle)
        Loop
        If bAllSel Then
            sMsg = "Seam allowances can only be added to sew lines.  Some objects were deselected."
            iResponse = CustomBox(sMsg, vbOK)
        End If
    End Sub

    ''' <summary>
    ''' Returns control to whichever user tool was active before the docker took over, then lets
    ''' ProcessCameoCommands act on it.
    ''' </summary>
    Friend Sub SelectionEvent()
        gbDockerSelect = False
        frmDocker.Hide()
        glCurrUserTool = glPrevUserTool
        Call ProcessCameoCommands()
    End Sub

    ''' <summary>
    ''' Index 1 to 4 picks the result box txtTM0 to txtTM3; a box that already holds a value is left
    ''' untouched, so a second press on the same button does not remeasure.
    ''' </summary>
    Friend Sub TapeMeasureEvent(ByRef Index As Integer)
        'Process TAPE MEASURE Docker Tool
        Try
            If Not gActiveCAD.IsAnythingSelected() Then
                sMsg = "Please select objects to measure."
                iResponse = CustomBox(sMsg, vbOK)
                Exit Sub
            Else
                Dim dDistance As Double
                Dim iSegment As Integer

                Select Case Index
                    Case 1
                        If frmDocker.txtTM0.Text = "" Then
                            dDistance = GetEntityLength()
                            ' Rounds through a format string to three decimals, for example
                            ' 12.34567 becomes "12.346" and then 12.346.
                            dDistance = CDbl(Format(dDistance, "##.###"))
                            frmDocker.txtTM0.Text = CStr(dDistance)
                            iSegment = 0
                        End If
                    Case 2
                        If frmDocker.txtTM1.Text = "" Then
                            dDistance = GetEntityLength()
                            dDistance = CDbl(Format(dDistance, "##.###"))
                            frmDocker.txtTM1.Text = CStr(dDistance)
                            iSegment = 0
                        End If
                    Case 3
                        If frmDocker.txtTM2.Text = "" Then
                            dDistance = GetEntityLength()
                            dDistance = CDbl(Format(dDistance, "##.###"))
                            frmDocker.txtTM2.Text = CStr(dDistance)
                            iSegment = 1
                        End If
                    Case 4
                        If frmDocker.txtTM3.Text = "" Then
                            dDistance = GetEntityLength()
                            dDistance = CDbl(Format(dDistance, "##.###"))
                            frmDocker.txtTM3.Text = CStr(dDistance)
                            iSegment = 1
                        End If
                End Select
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub TextChangeEvent()
        'Process TEXT CHANGE Docker Tool
        Dim lHandle As Long
        Dim bFirst As Boolean

        Try
            ' Height is divided by udtGlobal.dUnits, the reverse of the multiplication in
            ' GetEntityLength; an empty height keeps the previous udtText height.
            udtText.TextColor = frmDocker.cboTEColorEdit.Color
            If frmDocker.cboTEChangeHeight.Text <> "" Then udtText.TextHeight = CDbl(frmDocker.cboTEChangeHeight.Text) / udtGlobal.dUnits
            ' The rotation box must hold a number; empty text makes CDbl raise and the handler
            ' reports through GeneralError without changing any entity.
            udtText.TextAngle = CDbl(frmDocker.txtTEChangeRotation.Text)
            udtText.TextAngle = gActiveCAD.ToRadians(udtText.TextAngle)

            bFirst = gActiveCAD.First(lHandle)
            bFirst = gActiveCAD.FirstSelected(lHandle)

            Do While bFirst
                ' Only entities of kind 7 are restyled; every other selected kind is passed over.
                Select Case gActiveCAD.GetKind(lHandle)
                    Case 7
                        gActiveCAD.SetTextFont(lHandle, udtText.FontName)
                        gActiveCAD.SetTextHeight(lHandle, udtText.TextHeight)
                        gActiveCAD.SetTextAngle(lHandle, udtText.TextAngle)
                        gActiveCAD.SetColor(lHandle, udtText.TextColor)
                        ' Restyled text is also moved to layer 15.
                        gActiveCAD.SetLayer(lHandle, 15L)
                End Select
                bFirst = gActiveCAD.NextSelected(lHandle)
            Loop
            glToolID = 0
            glCurrUserTool = 0
            Call CloseDocker()
            lblCmdLine.Text = ""
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub SymbolPlaceEvent(ByVal iSymPlaceDirection As Integer)
        'Process Place Symbol tool
        Try
            Dim sFileName As String
            Dim bResult As Boolean

            ' An offset is demanded only when more than one copy is requested; empty or
            ' non-numeric copy text makes CInt raise into the Catch block.
            If CInt(frmDocker.txtYPCopies.Text) > 1 Then
                If frmDocker.txtYPOffset.Text = "" Then
                    sMsg = "Please enter an offset distance."
                    iResponse = CustomBox(sMsg, vbOK)
                    frmDocker.txtYPOffset.Select()
                    Exit Sub
                End If
            End If

            ' The direction choice is required only while both direction options are enabled.
            If (frmDocker.optYPDirection0.Enabled And frmDocker.optYPDirection1.Enabled) And iSymPlaceDirection = -1 Then
                sMsg = "Please select vertical or horizontal direction for the symbol placement."
                iResponse = CustomBox(sMsg, vbOK)
                Exit Sub
            End If

            sFileName = frmDocker.cboYP.Text
            ' Symbol definitions are loaded from gsSystemPath\Patterns\Symbols\<combo text>.sym.
            bResult = gActiveCAD.LoadDXFDefs(gsSystemPath & "\Patterns\Symbols\" & sFileName & ".sym")
            bResult = gActiveCAD.DeSelectAll()
            ' User tool 2182 marks symbol placement; the click count is cleared so the placement
            ' clicks are counted from the start.
            glCurrUserTool = 2182
            ' Setting click count to zero to resetting the tool
            giClickCount = 0
            gActiveCAD.UserTool(1)

            glToolID = gActiveCAD.GetCurrentToolId
            lblCmdLine.Text = "Place Symbols (PS):  CLICK or SNAP to place the symbol."
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub NotchesEvent(ByVal iNTType As Integer)
        Dim dDepth, dWidth, dDistance As Double
        Dim bResult As Boolean
        Dim iObjectCount As Integer
        Dim dpReturn As Point2d

        ' -1 means no notch type was chosen.
        If iNTType = -1 Then
            sMsg = "Please select the notch type."
            iResponse = CustomBox(sMsg, vbOK)
            Exit Sub
        End If

        If frmDocker.txtNTDepth.Text = "" Then
            sMsg = "Please enter a notch depth."
            iResponse = CustomBox(sMsg, vbOK)
            Exit Sub
        Else
            dDepth = CDbl(frmDocker.txtNTDepth.Text)
        End If

        ' Type 0, the slit notch, needs only depth and distance; every other type also needs a
        ' width.
        If iNTType <> 0 Then
            If frmDocker.txtNTWidth.Text = "" Then
                sMsg = "Please enter a notch width."
                iResponse = CustomBox(sMsg, vbOK)
                Exit Sub
            Else
                dWidth = CDbl(frmDocker.txtNTWidth.Text)
            End If
        End If
        If frmDocker.txtNTDist.Text = "" Then
            sMsg = "Please enter the distance."
            iResponse = CustomBox(sMsg, vbOK)
            Exit Sub
        Else
            ' The distance entered is divided by udtGlobal.dUnits before it is used along the
            ' entity.
            dDistance = CDbl(frmDocker.txtNTDist.Text) / udtGlobal.dUnits
        End If
        ' Assign Distance to Locatept
        iObjectCount = GetSortedEntityCounter()
        If iObjectCount = 1 Then
            Call LocatePt(glEHandle0, gdpP0, dDistance, dpReturn)
        ElseIf iObjectCount > 1 Then
            Call LocatePointOnMultipleObjects(iObjectCount, dDistance, dpReturn)
            dDistance = gdNTDist
        End If
        ' Selection is cleared before drawing the notch.
        bResult = gActiveCAD.DeSelectAll()
        ' Types 0 to 4 map to slit, T, U, V and castle notches; any other value draws nothing.
        Select Case iNTType
            Case 0
                Call DrawSlitNotch(dDepth, dDistance)
            Case 1
                Call DrawTNotch(dDepth, dWidth, dDistance)
            Case 2
                Call DrawUNotch(dDepth, dWidth, dDistance)
            Case 3
                Call DrawVNotch(dDepth, dWidth, dDistance)
            Case 4
                Call DrawCastleNotch(dDepth, dWidth, dDistance)
        End Select
        gActiveCAD.RedrawTool()
        ' Apply is disabled after each notch is drawn.
        frmDocker.cmdNTApply.Enabled = False
        lblCmdLine.Text = ""
    End Sub

    ''' <summary>
    ''' Walks the ordered handles in gTempEHandles, lines of kind 1 and arcs of kind 8, to the
    ''' entity on which the point dDistance away from gdpP0 lies, then passes the leftover distance
    ''' to LocatePt.
    ''' </summary>
    Friend Sub LocatePointOnMultipleObjects(ByVal iCount As Integer, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        ' STARTING GLOBAL - P0
        Dim dStPoint, dEdPoint, dCntPoint As Point2d, lKind As Long
        Dim itr As Integer, dLength As Double
        Dim dSumofLength As Double = dDistance
        Dim dGlobalPoint As Point2d
        Dim dlCalc As Double, iFlag As Integer
        ' ASSIGNING THE GLOBAL VALUE
        dGlobalPoint.X = gdpP0.X
        dGlobalPoint.Y = gdpP0.Y

        ' Arc points are read as index 0 start, 1 centre and 2 end; line points as 0 start and 1
        ' end.
        lKind = gActiveCAD.GetKind(gTempEHandles(0))
        If lKind = 1 Then
            Call GetPointBP(gTempEHandles(0), 0, dStPoint)
            Call GetPointBP(gTempEHandles(0), 1, dEdPoint)
        ElseIf lKind = 8 Then
            Call GetPointBP(gTempEHandles(0), 0, dStPoint)
            Call GetPointBP(gTempEHandles(0), 1, dCntPoint)
            Call GetPointBP(gTempEHandles(0), 2, dEdPoint)
        End If

        ' gdpP0 is matched to the chain's first entity (flag 1) or last entity (flag 2) by
        ' comparing coordinates rounded to three decimals.
        If (Math.Round(dStPoint.X, 3) = Math.Round(gdpP0.X, 3)) And (Math.Round(dStPoint.Y, 3) = Math.Round(gdpP0.Y, 3)) Then
            iFlag = 1
        ElseIf (Math.Round(dEdPoint.X, 3) = Math.Round(gdpP0.X, 3)) And (Math.Round(dEdPoint.Y, 3) = Math.Round(gdpP0.Y, 3)) Then
            iFlag = 1
        Else
            lKind = gActiveCAD.GetKind(gTempEHandles(iCount - 1))
            If lKind = 1 Then
                Call GetPointBP(gTempEHandles(iCount - 1), 0, dStPoint)
                Call GetPointBP(gTempEHandles(iCount - 1), 1, dEdPoint)
            ElseIf lKind = 8 Then
                Call GetPointBP(gTempEHandles(iCount - 1), 0, dStPoint)
                Call GetPointBP(gTempEHandles(iCount - 1), 1, dCntPoint)
                Call GetPointBP(gTempEHandles(iCount - 1), 2, dEdPoint)
            End If

            If (Math.Round(dStPoint.X, 3) = Math.Round(gdpP0.X, 3)) And (Math.Round(dStPoint.Y, 3) = Math.Round(gdpP0.Y, 3)) Then
                iFlag = 2
            ElseIf (Math.Round(dEdPoint.X, 3) = Math.Round(gdpP0.X, 3)) And (Math.Round(dEdPoint.Y, 3) = Math.Round(gdpP0.Y, 3)) Then
                iFlag = 2
            End If
        End If

        ' Flag 0, where gdpP0 touches neither end, skips both loops, so itr stays 0 and LocatePt
        ' works on the first entity with the full distance.
        Select Case iFlag
            Case 1
                For itr = 0 To iCount - 1
                    lKind = gActiveCAD.GetKind(gTempEHandles(itr))
                    If lKind = 1 Then
                        Call GetPointBP(gTempEHandles(itr), 0, dStPoint)
                        Call GetPointBP(gTempEHandles(itr), 1, dEdPoint)
                        dLength = LINELENGTH(dStPoint, dEdPoint)
                    ElseIf lKind = 8 Then
                        Call GetPointBP(gTempEHandles(itr), 0, dStPoint)
                        Call GetPointBP(gTempEHandles(itr), 2, dEdPoint)
                        Call GetPointBP(gTempEHandles(itr), 1, dCntPoint)
                        dLength = LENGTHOFARC(dStPoint, dCntPoint, dEdPoint)
                    End If

                    dlCalc = dLength
                    ' An entity is consumed only while the distance left exceeds its length and it
                    ' is not the last; for lengths 3, 4, 5 and distance 8, the first leaves 5, the
                    ' second leaves 1, and the third gets 1.
                    If dSumofLength > dlCalc And itr < iCount - 1 Then
                        ' The running point moves to whichever end of the entity it is not already
                        ' on, so the walk follows the chain whatever way each entity is drawn.
                        If (Math.Round(dStPoint.X, 3) = Math.Round(dGlobalPoint.X, 3)) And (Math.Round(dStPoint.Y, 3) = Math.Round(dGlobalPoint.Y, 3)) Then
                            dGlobalPoint.X = dEdPoint.X
                            dGlobalPoint.Y = dEdPoint.Y
                        Else
                            dGlobalPoint.X = dStPoint.X
                            dGlobalPoint.Y = dStPoint.Y
                        End If
                        dSumofLength -= dLength
                    Else
                        ' The last entity always exits here, so itr remains a valid index after
                        ' the loop and any excess distance is measured along it.
                        Exit For
                    End If
                Next itr
            Case 2
                ' The backward walk reads start and end swapped so each entity is taken from the
                ' end that points back toward gdpP0.
                For itr = iCount - 1 To 0 Step -1
                    lKind = gActiveCAD.GetKind(gTempEHandles(itr))
                    If lKind = 1 Then
                        Call GetPointBP(gTempEHandles(itr), 1, dStPoint)
                        Call GetPointBP(gTempEHandles(itr), 0, dEdPoint)
                        dLength = LINELENGTH(dStPoint, dEdPoint)
                    ElseIf lKind = 8 Then
                        Call GetPointBP(gTempEHandles(itr), 2, dStPoint)
                        Call GetPointBP(gTempEHandles(itr), 0, dEdPoint)
                        Call GetPointBP(gTempEHandles(itr), 1, dCntPoint)
                        dLength = LENGTHOFARC(dStPoint, dCntPoint, dEdPoint)
                    End If
                    dlCalc = dLength
                    If dSumofLength > dlCalc And itr > 0 Then

                        If (Math.Round(dStPoint.X, 3) = Math.Round(dGlobalPoint.X, 3)) And (Math.Round(dStPoint.Y, 3) = Math.Round(dGlobalPoint.Y, 3)) Then
                            dGlobalPoint.X = dEdPoint.X
                            dGlobalPoint.Y = dEdPoint.Y
                        Else
                            dGlobalPoint.X = dStPoint.X
                            dGlobalPoint.Y = dStPoint.Y
                        End If
                        dSumofLength -= dLength
                    Else
                        Exit For
                    End If
                Next itr
        End Select

        ' dGlobalPoint is now the start of the entity holding the point and dSumofLength the
        ' distance still to travel along it.
        Call LocatePt(gTempEHandles(itr), dGlobalPoint, dSumofLength, dpReturn)

        ' Only tool 2150 stores the entity start, handle and leftover distance in globals;
        ' NotchesEvent reads gdNTDist after this call.
        If glCurrUserTool = 2150 Then
            gdpP1.X = dGlobalPoint.X
            gdpP1.Y = dGlobalPoint.Y
            glEHandle0 = gTempEHandles(itr)
            gdNTDist = dSumofLength
        End If

        ' The tool in use is saved to glPrevUserTool before being cleared.
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = 0
        lblCmdLine.Text = ""
    End Sub

    ''' <summary>
    ''' Adds EntityLength for every selected entity and multiplies the sum by udtGlobal.dUnits; with
    ''' nothing selected it returns 0, and after an exception the unassigned function value is also
    ''' 0.
    ''' </summary>
    Friend Function GetEntityLength() As Double
        'take the array of selected objects and compute the length
        Static dTotalLength As Double
        Dim bResult, bFirst As Boolean
        Dim lHandle As Long
        Dim dLength As Double

        Try
            ' The Static total is cleared on every call, so one measurement never carries into the
            ' next.
            dTotalLength = 0
            bFirst = gActiveCAD.First(lHandle)
            bFirst = gActiveCAD.FirstSelected(lHandle)
            Do While bFirst
                bResult = gActiveCAD.EntityLength(lHandle, dLength)
                dTotalLength += dLength
                bFirst = gActiveCAD.NextSelected(lHandle)
            Loop
            GetEntityLength = dTotalLength * udtGlobal.dUnits
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Function

    Friend Sub ScaleEvent(ByVal iScaleDirection As Integer)
        'Process Scale Object tool
        Dim dpScalePt As Point2d
        Dim bResult As Boolean
        Dim lKind As Long

        Try

            ' Percentages become scale factors: shrinking by 20 gives 0.8, enlarging by 20 gives
            ' 1.2; a direction other than 1 or 2 leaves both factors at 0.
            Select Case iScaleDirection
                Case 1  'Shrink object
                    dpScalePt.X = (100 - CDbl(frmDocker.txtSZ0.Text)) / 100
                    dpScalePt.Y = (100 - CDbl(frmDocker.txtSZ1.Text)) / 100
                Case 2  'Enlarge object
                    dpScalePt.X = (100 + CDbl(frmDocker.txtSZ0.Text)) / 100
                    dpScalePt.Y = (100 + CDbl(frmDocker.txtSZ1.Text)) / 100
            End Select

            If gActiveCAD.IsAnythingSelected Then
                ' The centre of the first selected entity is written into gdpP0 and used as the
                ' scaling origin for the whole selection.
                bResult = gActiveCAD.FirstSelected(glEHandle0)
                lKind = gActiveCAD.GetKind(glEHandle0)
                bResult = gActiveCAD.ComputeCenter(glEHandle0, gdpP0.X, gdpP0.Y)
                Call ScaleSelectedBP(gdpP0, dpScalePt)
                gActiveCAD.RedrawTool()
            End If
            ' The docker closes whether or not anything was selected.
            Call CloseDocker()
            lblCmdLine.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
