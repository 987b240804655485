' Places point entities at measured distances along lines and arcs, and splits them into equal
' pieces. It works on entity handles held in shared globals, glEHandle0 and gTempEHandles, and on
' the stored picks gdpP0 and gdpP1. LocatePointTool is the entry point for placing points: a
' single entity goes to LocatePt, a chain goes to LocatePointOnMultipleObjects, and tick-mark
' requests go to LocateMultiplePoints. Kind 1 is handled as a line read through two stored points,
' and kind 8 as an arc read through three, with indexes 0 and 2 as its ends. Several routines end
' by clearing the selection, redrawing, moving the current tool number into glPrevUserTool and
' clearing the command label.
Imports CADEngineCameo.NET
Imports RenroRen.modGlobals
Imports RenroRen.modCameoInterop
Imports RenroRen.modErrorCodes
Imports RenroRen.modEditorDimensionTools
Imports RenroRen.modFunctionCalls
Imports RenroRen.modEditorCommands
Imports RenroRen.modColorConstants
Imports RenroRen.modEditorHatchTools
Imports RenroRen.modEditorCalculations

Module modEditorLocateTools
    ''' <summary>
    ''' Case 0 places one point dDistance from gdpP0: on glEHandle0 when the sorted counter reports
    ''' one entity, or along the chain in gTempEHandles when it reports more. Case 1 reuses
    ''' dDistance as a tick-mark count, and the Double-to-Integer assignment rounds, so 2.6 becomes
    ''' 3.
    ''' </summary>
    Friend Sub LocatePointTool(ByVal dDistance As Double, ByVal iLocatePointType As Integer)
        Dim dp0 As Point2d
        Dim iTickMarks As Integer = 0
        Dim numObjects As Integer = 0
        Dim bReturn As Boolean = False

        Try
            gdpP0.X = CDbl(gdpP0.X)
            gdpP0.Y = CDbl(gdpP0.Y)

            Select Case iLocatePointType
                Case 0
                    numObjects = modEditorCommands.GetSortedEntityCounter()

                    If (numObjects = 1) Then
                        LocatePt(glEHandle0, gdpP0, dDistance, dp0)
                    ElseIf (numObjects > 1) Then
                        LocatePointOnMultipleObjects(numObjects, dDistance, dp0)
                    End If

                    AddPointBP(dp0)
                    gActiveCAD.DeSelectAll()

                Case 1
                    iTickMarks = dDistance
                    LocateMultiplePoints(iTickMarks)
            End Select

            bReturn = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            ' Moving the current tool into glPrevUserTool and setting it to 0 ends the command;
            ' the label is cleared to match.
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            lblCmd.Text = ""
        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Places iNumPoints points that cut glEHandle0 into iNumPoints + 1 equal pieces, with no
    ''' points on the entity's ends.
    ''' </summary>
    Friend Sub LocateMultiplePoints(ByVal iNumPoints As Integer)
        Dim p0, p1, dpReturn As Point2d
        Dim dLength, dcsize As Double
        Dim i As Integer = 0
        Dim bReturn As Boolean = False
        Dim dp, dpStart As Point2d
        Dim dRadius, dIncAngle, dArcLength, dDiv As Double
        Dim dpMid As Point2d
        Dim iKind As Long = 0
        Dim iKind0 As Long = 0

        Try
            ' From here on, iNumPoints counts pieces rather than points, so 3 requested points
            ' give 4 pieces.
            iNumPoints = iNumPoints + 1


            iKind0 = gActiveCAD.GetKind(glEHandle0)

            If (iKind0 = 1) Then
                GetPointBP(glEHandle0, 0, p0)
                GetPointBP(glEHandle0, 1, p1)
                dLength = LINELENGTH(p0, p1)

                dcsize = dLength / iNumPoints

                dp = p0

                For i = 1 To (iNumPoints - 1)

                    ' Each step moves dcsize along the unit direction (p1 - p0) / dLength from the
                    ' previous point. Example: a line from (0,0) to (8,0) with 3 requested points
                    ' has step 2 and gets points at x = 2, 4 and 6.
                    dp.X = dp.X + (dcsize / dLength) * (p1.X - p0.X)
                    dp.Y = dp.Y + (dcsize / dLength) * (p1.Y - p0.Y)

                    AddPointBP(dp)
                    iKind = gActiveCAD.GetLastHandle()

                Next i

            ElseIf (iKind0 = 8) Then

                ' dpStart is used below as a centre: the first dpMid is placed dRadius away from
                ' it at angle dIncAngle.
                GetArcDataBP(dpStart, dRadius, dIncAngle, dArcLength)

                dDiv = dArcLength / iNumPoints

                dcsize = dDiv / 2

                ' This loop runs once per piece, one more time than the line loop. Each new point
                ' comes from LinePt working from the previous one, which then becomes the next
                ' dpMid.
                For i = 1 To iNumPoints

                    If (i = 1) Then
                        dpMid.X = dpStart.X + (dRadius * Math.Cos(dIncAngle))
                        dpMid.Y = dpStart.Y + (dRadius * Math.Sin(dIncAngle))
                    End If

                    LinePt(dpStart, dpMid, dRadius, dDiv, dp)
                    LinePt(dpStart, dpMid, dRadius, dcsize, dpReturn)

                    AddPointBP(dp)

                    dpMid = dp

                Next i

                ' The last point added is erased and redrawn, so the number of visible points
                ' equals the number requested, as on a line.
                iKind = gActiveCAD.GetLastHandle()

                gActiveCAD.SetCurrentEntity(iKind)
                gActiveCAD.SetErased(iKind, True)
                gActiveCAD.Draw(iKind)
            End If

            bReturn = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the first selected line or arc with iNumPoints pieces of equal length. The original
    ''' is marked erased, break points are found by LocatePt from its start, and new entities join
    ''' each pair of consecutive break points.
    ''' </summary>
    Friend Sub SegmentObjects(ByVal iNumPoints As Integer)
        Dim p0, p1, p2 As Point2d
        Dim iEHandle As Long = -1
        Dim iKind As Long = 0
        Dim NumTic As Integer = 0
        Dim dLength, dcsize As Double
        Dim bReturn As Boolean = False
        Dim iEHandle2 As Long = -1
        ' An upper bound of iNumPoints gives iNumPoints + 1 slots: index 0 holds the start, index
        ' iNumPoints holds the end, and the rest hold interior break points.
        Dim dLine0(iNumPoints) As Point2d
        Dim dLine1(iNumPoints) As Point2d
        Dim dLine2(iNumPoints) As Point2d
        Dim dlen As Double

        ' Any failure jumps to ErrorHandler, which reports it through GeneralError; the Exit Sub
        ' keeps the success path from falling into that handler.
        On Error GoTo ErrorHandler

        bReturn = gActiveCAD.FirstSelected(iEHandle)

        iKind = gActiveCAD.GetKind(iEHandle)

        If (iKind = 1) Then
            GetPointBP(iEHandle, 0, p0)
            GetPointBP(iEHandle, 1, p1)

            bReturn = gActiveCAD.SetErased(iEHandle, True)

            dLength = LINELENGTH(p0, p1)

            dcsize = dLength / iNumPoints

            dLine0(0).X = p0.X
            dLine0(0).Y = p0.Y

            dLine0(iNumPoints).X = p1.X
            dLine0(iNumPoints).Y = p1.Y

            dlen = dcsize

            ' Interior points lie at dcsize, 2·dcsize and so on from p0. Example: length 10 in 4
            ' pieces gives break points at 2.5, 5 and 7.5, and then four lines.
            For i = 1 To iNumPoints - 1
                LocatePt(iEHandle, p0, dlen, dLine0(i))
                dlen = dlen + dcsize
            Next i

            For i = 0 To (iNumPoints - 1)
                gActiveCAD.AddLine(dLine0(i).X, dLine0(i).Y, dLine0(i + 1).X, dLine0(i + 1).Y)
            Next i

        ElseIf (iKind = 8) Then
            GetPointBP(iEHandle, 0, p0)
            GetPointBP(iEHandle, 1, p1)
            GetPointBP(iEHandle, 2, p2)

            bReturn = gActiveCAD.SetErased(iEHandle, True)

            dLength = LENGTHOFARC(p0, p1, p2)

            dcsize = dLength / iNumPoints

            dLine0(0).X = p0.X
            dLine0(0).Y = p0.Y

            dLine0(iNumPoints).X = p2.X
            dLine0(iNumPoints).Y = p2.Y

            ' dLine2 holds each new arc's middle point, half a piece before the end of its piece;
            ' the last one is measured from p2. That point always falls inside its piece.
            ' Example: arc length 3 in 3 pieces gives break points at 1 and 2 and
            ' middle points at 0.5 and 1.5.
            LocatePt(iEHandle, p2, dcsize / 2, dLine2(iNumPoints))

            dlen = dcsize

            For i = 1 To iNumPoints - 1
                LocatePt(iEHandle, p0, dlen, dLine0(i))
                LocatePt(iEHandle, p0, dlen - (dcsize / 2), dLine2(i))

                dlen = dlen + dcsize
            Next i

            ' Each new arc runs from break point i, through middle point i + 1, to break point i +
            ' 1, so dLine2(0) is never read.
            For i = 0 To (iNumPoints - 1)
                gActiveCAD.AddArc(dLine0(i).X, dLine0(i).Y, dLine2(i + 1).X, dLine2(i + 1).Y, dLine0(i + 1).X, dLine0(i + 1).Y)
            Next i

        End If

        bReturn = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        glPrevUserTool = glCurrUserTool
        ' Unlike the other routines here, this one sets the tool to glU0 instead of 0.
        glCurrUserTool = glU0
        lblCmd.Text = ""

        Exit Sub

ErrorHandler:
        Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
        Call GeneralError(sProcedure, Err.GetException())
    End Sub
    ''' <summary>
    ''' Finds the point dDistance along a chain of iCount lines and arcs in gTempEHandles, measured
    ''' from gdpP0, and returns it in dpReturn. The walk starts from whichever end of the chain
    ''' gdpP0 matches.
    ''' </summary>
    Friend Sub LocatePointOnMultipleObjects(ByVal iCount As Integer, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim iEHandle As Long = -1
        Dim pLAstOnLine As Point2d
        Dim p0 As Point2d
        Dim pStart, pEnd, p1 As Point2d
        Dim dTicDistance As Double
        Dim dLength As Double = 0
        Dim dTRemain As Double = 0
        Dim dpTarget As Point2d
        Dim iKind As Long = 0
        Dim i As Integer = 0
        Dim dLeft As Double = 0
        Dim iTestPts As Integer = 0

        dTicDistance = dDistance
        ' pLAstOnLine is the point where the walk currently stands; it starts at the picked point.
        pLAstOnLine.X = gdpP0.X
        pLAstOnLine.Y = gdpP0.Y

        Try

            iKind = gActiveCAD.GetKind(gTempEHandles(0))

            If (iKind = 1) Then
                GetPointBP(gTempEHandles(0), 0, pStart)
                GetPointBP(gTempEHandles(0), 1, pEnd)
            ElseIf (iKind = 8) Then
                GetPointBP(gTempEHandles(0), 0, pStart)
                GetPointBP(gTempEHandles(0), 1, p1)
                GetPointBP(gTempEHandles(0), 2, pEnd)
            End If

            ' Two points match when both coordinates agree after rounding to 3 decimals, so 1.0004
            ' and 1.0001 match, while 1.0004 and 1.0006 don't.
            If Math.Round(pStart.X, 3) = Math.Round(gdpP0.X, 3) And Math.Round(pStart.Y, 3) = Math.Round(gdpP0.Y, 3) Then
                iTestPts = 1
            ElseIf Math.Round(pEnd.X, 3) = Math.Round(gdpP0.X, 3) And Math.Round(pEnd.Y, 3) = Math.Round(gdpP0.Y, 3) Then
                iTestPts = 1

            Else
                ' The last entity is tested only when gdpP0 is not an end of the first one. If
                ' neither matches, iTestPts stays 0, no loop runs, i stays 0, and the whole
                ' distance is measured on the first entity from gdpP0.
                iKind = gActiveCAD.GetKind(gTempEHandles(iCount - 1))

                If (iKind = 1) Then
                    GetPointBP(gTempEHandles(iCount - 1), 0, pStart)
                    GetPointBP(gTempEHandles(iCount - 1), 1, pEnd)
                ElseIf (iKind = 8) Then
                    GetPointBP(gTempEHandles(iCount - 1), 0, pStart)
                    GetPointBP(gTempEHandles(iCount - 1), 1, p1)
                    GetPointBP(gTempEHandles(iCount - 1), 2, pEnd)
                End If

                If Math.Round(pStart.X, 3) = Math.Round(gdpP0.X, 3) And Math.Round(pStart.Y, 3) = Math.Round(gdpP0.Y, 3) Then
                    iTestPts = 2
                ElseIf Math.Round(pEnd.X, 3) = Math.Round(gdpP0.X, 3) And Math.Round(pEnd.Y, 3) = Math.Round(gdpP0.Y, 3) Then
                    iTestPts = 2
                End If
            End If

            Select Case iTestPts
                Case 1

                    For i = 0 To iCount - 1

                        iKind = gActiveCAD.GetKind(gTempEHandles(i))

                        If (iKind = 1) Then
                            GetPointBP(gTempEHandles(i), 0, pStart)
                            GetPointBP(gTempEHandles(i), 1, pEnd)
                            dLength = LINELENGTH(pStart, pEnd)
                        ElseIf (iKind = 8) Then
                            GetPointBP(gTempEHandles(i), 0, pStart)
                            GetPointBP(gTempEHandles(i), 2, pEnd)
                            GetPointBP(gTempEHandles(i), 1, p1)
                            dLength = LENGTHOFARC(pStart, p1, pEnd)
                        End If

                        dTRemain = dLength

                        ' An entity is skipped only when the remaining distance is strictly
                        ' greater than its length and it is not the last entity, so an equal
                        ' distance stops on this entity at its far end. Example: lengths 4, 3 and
                        ' 5 with distance 9 skip the first two and place the point 2 along the third.
                        If dTicDistance > dTRemain And i < iCount - 1 Then
                            ' Entities may be stored in either direction, so the walk moves to
                            ' whichever end it is not already standing on.
                            If Math.Round(pStart.X, 3) = Math.Round(pLAstOnLine.X, 3) And Math.Round(pStart.Y, 3) = Math.Round(pLAstOnLine.Y, 3) Then
                                pLAstOnLine.X = pEnd.X
                                pLAstOnLine.Y = pEnd.Y
                            Else
                                pLAstOnLine.X = pStart.X
                                pLAstOnLine.Y = pStart.Y
                            End If
                            dTicDistance = dTicDistance - dLength
                        Else
                            Exit For
                        End If

                    Next i
                Case 2

                    ' This is the same walk, run from the last entity toward the first; line and
                    ' arc ends are read in reverse, and skipping stops at entity 0 at the latest.
                    For i = (iCount - 1) To 0 Step -1

                        iKind = gActiveCAD.GetKind(gTempEHandles(i))


                        If (iKind = 1) Then
                            GetPointBP(gTempEHandles(i), 1, pStart)
                            GetPointBP(gTempEHandles(i), 0, pEnd)
                            dLength = LINELENGTH(pStart, pEnd)
                        ElseIf (iKind = 8) Then
                            GetPointBP(gTempEHandles(i), 2, pStart)
                            GetPointBP(gTempEHandles(i), 0, pEnd)
                            GetPointBP(gTempEHandles(i), 1, p1)
                            dLength = LENGTHOFARC(pStart, p1, pEnd)
                        End If

                        dTRemain = dLength

                        If dTicDistance > dTRemain And i > 0 Then
                            If Math.Round(pStart.X, 3) = Math.Round(pLAstOnLine.X, 3) And Math.Round(pStart.Y, 3) = Math.Round(pLAstOnLine.Y, 3) Then
                                pLAstOnLine.X = pEnd.X
                                pLAstOnLine.Y = pEnd.Y
                            Else
                                pLAstOnLine.X = pStart.X
                                pLAstOnLine.Y = pStart.Y
                            End If
                            dTicDistance = dTicDistance - dLength
                        Else
                            Exit For
                        End If

                    Next i
            End Select

            ' Both loops leave by Exit For, at the latest on their final entity, so for any iCount
            ' of at least 1, i names a valid entity here. dTicDistance is then what remains to
            ' measure on that entity from pLAstOnLine.
            LocatePt(gTempEHandles(i), pLAstOnLine, dTicDistance, dpReturn)

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

        ' These lines run after the Try block, so the tool is reset even when an error has been
        ' reported.
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = 0
        lblCmd.Text = ""
    End Sub
    ''' <summary>
    ''' Adds a point halfway along the first selected entity, measured from its stored point 0 by
    ''' half of EntityLength; a length of 6 puts it 3 from that point. There is no handler here, so
    ''' a failure reaches the caller.
    ''' </summary>
    Friend Sub LocateMidPoint()

        Dim iLength As Double = 0
        Dim iEHandle As Long = -1
        Dim dp, dp2 As Point2d
        Dim bReturn As Boolean = False

        bReturn = gActiveCAD.FirstSelected(iEHandle)

        GetPointBP(iEHandle, 0, dp)

        bReturn = gActiveCAD.EntityLength(iEHandle, iLength)

        LocatePt(iEHandle, dp, iLength / 2, dp2)

        AddPointBP(dp2)

        bReturn = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = glU0
        lblCmd.Text = ""

    End Sub

    ''' <summary>
    ''' Adds a point at the result of LocateMid for the two stored picks gdpP0 and gdpP1.
    ''' </summary>
    Friend Sub SnapMidTwoPts()

        Dim dMidPt As Point2d

        ' The layer and colour are switched for this point only and restored from Obj afterward,
        ' so later entities keep the usual settings.
        gActiveCAD.SetLayer(-1, 8)
        gActiveCAD.SetColor(-1, colInternalLine)

        LocateMid(gdpP0, gdpP1, dMidPt)

        AddPointBP(dMidPt)

        gActiveCAD.SetLayer(-1, Obj.Layer)
        gActiveCAD.SetColor(-1, Obj.Color)

        gActiveCAD.RedrawTool()
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = 0
        lblCmd.Text = ""

    End Sub
End Module
