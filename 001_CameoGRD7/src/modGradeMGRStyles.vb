' Grades pattern pieces by copying each drawn entity of a piece once per size in the rule table,
' shifting its points by per-size offsets and tagging each copy with piece and size codes in its
' extended data. StartMGRGrade drives the work: it loads base measurements once, then for each
' piece selects that piece's entities through SelectPieces and hands them to GradeMGRPattern.
' GradeMGRPattern gathers their handles through GetGradedEntityCounter and reloads the current
' size's measurements through GetSizeData for every copy it makes. The steps share globals such as
' giPieceCounter, giSizeCounter, glTempHandle, BaseValues and ClientValues, so they depend on
' running in that order. The remaining routines turn BaseValues or ClientValues into derived
' drafting measurements for women, men and children.
Imports System.Data.SqlServerCe

Module modGradeMGRStyles

    ''' <summary>
    ''' Single connection shared by GetSizeData and GetBaseSizeData. It is never opened here, so
    ''' each SqlCeDataAdapter.Fill opens it for the query and closes it again afterwards.
    ''' </summary>
    Private ReadOnly Conn As SqlCeConnection = New SqlCeConnection(gsGradingData)

    ''' <summary>
    ''' Runs the whole grade: base measurements are read once, then each piece index from 0 to
    ''' udtPatterns.NumPieces - 1 is graded in turn, with giPieceCounter naming the piece whose
    ''' entities SelectPieces picks. Both global counters are zeroed before and after, so other code
    ''' finds them at rest. With NumPieces = 0 the loop body never runs and only the base data is
    ''' loaded.
    ''' </summary>
    Friend Sub StartMGRGrade()

        Dim lCount As Integer = 0
        Dim bHide As Boolean = False

        'get base size data
        Call GetBaseSizeData()

        ' giPieceCounter must start at 0 because SelectPieces matches the tag prefix
        ' giPieceCounter + 10, so the first piece handled is the one tagged with prefix 10.
        giPieceCounter = 0
        giSizeCounter = 0

        ' lCount only bounds the loop; the piece actually processed is giPieceCounter, which
        ' advances in step with it. The drawing window is hidden while entities are selected and
        ' copies are added, and shown again before the redraw.
        For lCount = 0 To udtPatterns.NumPieces - 1

            'hide active pattern window
            gActiveCAD.Visible = False

            'select pieces on same page and same piece number
            Call SelectPieces()

            'grade pattern 
            Call GradeMGRPattern()

            'assign new piece number
            giPieceCounter = giPieceCounter + 1
            ' giNumPoints was totalled by GetGradedEntityCounter for this piece; clearing it keeps
            ' the next piece's count from adding onto it.
            giNumPoints = 0

            gActiveCAD.Visible = True

            ' Clears the selection left by SelectPieces before the redraw; the returned flag is
            ' not used afterwards.
            bHide = gActiveCAD.DeSelectAll()

            'redraw image
            gActiveCAD.RedrawTool()

        Next

        ' Left at zero so later code starts again from the first piece and the first size.
        giPieceCounter = 0
        giSizeCounter = 0

    End Sub


    ''' <summary>
    ''' Creates the graded copies of every currently selected entity. Handles come from
    ''' GetGradedEntityCounter in the order it leaves in glTempHandle; each handle's kind picks a
    ''' branch, and every branch loops over all sizes, reloading that size's measurements, setting
    ''' colour and layer, offsetting the source points and adding a new entity. Offsets are the
    ''' XCoor and YCoor values at indexes stored in the source entity's extended data. Kinds other
    ''' than 1, 8, 3, 2, 7 and 14 fall through the Select and get no copies. Any exception stops the
    ''' remaining entities and is passed to modErrorCode.GeneralError.
    ''' </summary>
    Friend Sub GradeMGRPattern()

        Dim dAngle As Double = 0
        Dim sFont As String = ""
        Dim dHeight As Double = 0
        Dim lJust As Integer = 0
        Dim sString As String = ""
        Dim Index1 As Integer = 0
        Dim Size As Integer = 0
        Dim Cnt As Integer = 0
        Dim lLayer As Long = 0
        Dim Color As Drawing.Color
        Dim lLineType As Long = 0
        Dim lNewEntity As Long = 0
        Dim bStatus As Boolean = False
        Dim iCurSize As Integer = 0
        Dim iDestSize As Integer = 0
        Dim iTmpAddr As Integer = 0
        Dim Index2 As Integer = 0

        Dim TmpStartPoint As New Point2d
        Dim TmpEndPoint As New Point2d
        Dim TmpMidPoint As New Point2d
        Dim SrcStartPoint As New Point2d
        Dim SrcEndPoint As New Point2d
        Dim SrcMidPoint As New Point2d
        Dim iPieceNum As Integer = 0
        Dim sSymbolName As String = ""
        Dim dSymAngle As Double = 0
        Dim dLineLth As Double = 0
        Dim dArcLth As Double = 0

        Try

            ' Also fills glTempHandle. A return of 0, which includes an error inside the counter
            ' routine, means the loop below grades nothing.
            Index1 = GetGradedEntityCounter()

            ' Line width is set once for the whole run; colour, layer and, for lines, arcs and
            ' circles, line type are set per size inside the branches with the same -1 handle
            ' form, ahead of the Add call that draws each copy.
            Call gActiveCAD.SetLineWidth(-1, glEWidth)

            ' Cnt walks the handles in glTempHandle order, which is the SortSelected order
            ' wherever that routine returned entries.
            For Cnt = 0 To Index1 - 1
                ' ================== get piece parameters
                Call gActiveCAD.SetCurrentEntity(glTempHandle(Cnt))
                ' glEntityType is a global, so the kind of the last entity processed stays visible
                ' to other code after this method returns.
                glEntityType = gActiveCAD.GetKind(glTempHandle(Cnt))

                ' The temporary points are cleared for each source entity; each branch overwrites
                ' the coordinates it uses before reading them.
                TmpStartPoint.X = 0
                TmpStartPoint.Y = 0
                TmpEndPoint.X = 0
                TmpEndPoint.Y = 0
                TmpMidPoint.X = 0
                TmpMidPoint.Y = 0

                ' ================== determine what type of entity it is
                Select Case glEntityType
                    ' Line: extended data slot 1 gives the offset index for the start point and
                    ' slot 2 the index for the end point, so the two ends can move by different
                    ' amounts for the same size.
                    Case 1
                        'line
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)
                        Call GetPointBP(glTempHandle(Cnt), 1, SrcEndPoint)
                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)
                        iDestSize = gActiveCAD.GetXData(glTempHandle(Cnt), 2)

                        ' One copy per size. x is both the colour index into udtSizeRange.Colors
                        ' and the size index that GetSizeData reads through giSizeCounter.
                        For x = 0 To udtRuleTable.SizeCount - 1

                            ' GetSizeData reads giSizeCounter, so it has to be set before that
                            ' call.
                            giSizeCounter = x 'store counter

                            ' Rereads the whole rule table and rebuilds ClientValues for size x;
                            ' this happens once for every entity and every size.
                            Call GetSizeData()

                            Call GetGarmentType()

                            'update entity layer, color, linetype 
                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            ' Each copy goes on the same layer as its source entity.
                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            ' The line type comes from the size index through SetLineType, so each
                            ' size can be drawn in its own style as well as its own colour.
                            lLineType = SetLineType(x)

                            Call gActiveCAD.SetLineType(-1, lLineType)

                            ' Source coordinates are rounded to two places, shifted, and rounded
                            ' again. Example: SrcStartPoint.X = 3.14159 with XCoor(iCurSize) =
                            ' 0.256 gives 3.14 + 0.256 = 3.396, stored as 3.4.
                            TmpStartPoint.X = Math.Round(SrcStartPoint.X, 2) + XCoor(iCurSize)
                            TmpStartPoint.Y = Math.Round(SrcStartPoint.Y, 2) + YCoor(iCurSize)
                            TmpEndPoint.X = Math.Round(SrcEndPoint.X, 2) + XCoor(iDestSize)
                            TmpEndPoint.Y = Math.Round(SrcEndPoint.Y, 2) + YCoor(iDestSize)

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)
                            TmpEndPoint.X = Math.Round(TmpEndPoint.X, 2)
                            TmpEndPoint.Y = Math.Round(TmpEndPoint.Y, 2)

                            ' A copy whose ends coincide after rounding has length 0; Continue For
                            ' then moves to the next size, so no line is added and no extended
                            ' data is written for that size.
                            dLineLth = LINELENGTH(TmpStartPoint, TmpEndPoint)

                            If dLineLth > 0 Then
                                ' The new copy's handle is fetched right after with Last, so the
                                ' tagging below lands on whatever entity Last reports, which has
                                ' to be the one just added.
                                Call AddLineBP(TmpStartPoint, TmpEndPoint)
                            Else
                                Continue For
                            End If

                            ' The source's piece number in slot 5 is copied to the new line only
                            ' when it is positive; no other kind carries slot 5 across.
                            iPieceNum = gActiveCAD.GetXData(glTempHandle(Cnt), 5)

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            ' Slot 0 tag: the digits of giPieceCounter + 10 followed by the digits
                            ' of 50 + x, turned back into an integer. Example: giPieceCounter = 3
                            ' and x = 2 give "13" & "52" = 1352, whose first two digits
                            ' SelectPieces reads as piece 13. Slot 4 holds 50 + x alone, here 52.
                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))
                            If iPieceNum > 0 Then
                                bStatus = gActiveCAD.SetXData(lNewEntity, 5, CInt(iPieceNum))
                            End If
                        Next

                    ' Arc: the start, end and third point (read with index 2) each get their own
                    ' offset, from extended data slots 1, 2 and 3 respectively.
                    Case 8
                        'arc
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)
                        Call GetPointBP(glTempHandle(Cnt), 1, SrcEndPoint)
                        Call GetPointBP(glTempHandle(Cnt), 2, SrcMidPoint)
                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)
                        iDestSize = gActiveCAD.GetXData(glTempHandle(Cnt), 2)
                        ' Size holds the offset index for the arc's third point, taken from slot
                        ' 3.
                        Size = gActiveCAD.GetXData(glTempHandle(Cnt), 3)

                        For x = 0 To udtRuleTable.SizeCount - 1

                            giSizeCounter = x

                            Call GetSizeData()

                            Call GetGarmentType()

                            'update entity layer, color, linetype 
                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            lLineType = SetLineType(x)

                            Call gActiveCAD.SetLineType(-1, lLineType)

                            TmpStartPoint.X = Math.Round(SrcStartPoint.X, 2) + XCoor(iCurSize)
                            TmpStartPoint.Y = Math.Round(SrcStartPoint.Y, 2) + YCoor(iCurSize)
                            TmpEndPoint.X = Math.Round(SrcEndPoint.X, 2) + XCoor(iDestSize)
                            TmpEndPoint.Y = Math.Round(SrcEndPoint.Y, 2) + YCoor(iDestSize)
                            ' The third point is shifted by its own offset, so the curvature of
                            ' the copy can change between sizes, not just its position.
                            TmpMidPoint.X = Math.Round(SrcMidPoint.X, 2) + (XCoor(Size))
                            TmpMidPoint.Y = Math.Round(SrcMidPoint.Y, 2) + (YCoor(Size))

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)
                            TmpEndPoint.X = Math.Round(TmpEndPoint.X, 2)
                            TmpEndPoint.Y = Math.Round(TmpEndPoint.Y, 2)
                            TmpMidPoint.X = Math.Round(TmpMidPoint.X, 2)
                            TmpMidPoint.Y = Math.Round(TmpMidPoint.Y, 2)

                            ' If the shifted arc has no positive length the copy falls back to a
                            ' straight line from the start to the third point, so every size still
                            ' gets an entity and its tags.
                            dArcLth = LENGTHOFARC(TmpStartPoint, TmpEndPoint, TmpMidPoint)

                            If dArcLth > 0 Then
                                Call AddArcBP(TmpStartPoint, TmpEndPoint, TmpMidPoint)
                            Else
                                Call AddLineBP(TmpStartPoint, TmpMidPoint)
                            End If

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            ' Same slot 0 and slot 4 tagging as for lines; arcs do not copy the
                            ' slot 5 piece number.
                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))

                        Next

                    ' Circle: two defining points read with indexes 0 and 1, shifted by the slot 1
                    ' and slot 2 offsets just like a line's ends.
                    Case 3
                        'circle
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)
                        Call GetPointBP(glTempHandle(Cnt), 1, SrcEndPoint)

                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)
                        iDestSize = gActiveCAD.GetXData(glTempHandle(Cnt), 2)

                        For x = 0 To udtRuleTable.SizeCount - 1
                            giSizeCounter = x

                            Call GetSizeData()

                            Call GetGarmentType()

                            'update entity layer, color, linetype 
                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            lLineType = SetLineType(x)

                            Call gActiveCAD.SetLineType(-1, lLineType)

                            ' Unlike the line and arc branches, the source coordinates are not
                            ' rounded before the offset is added; only the sum is rounded to two
                            ' places.
                            TmpStartPoint.X = (SrcStartPoint.X) + XCoor(iCurSize)
                            TmpStartPoint.Y = (SrcStartPoint.Y) + YCoor(iCurSize)
                            TmpEndPoint.X = (SrcEndPoint.X) + XCoor(iDestSize)
                            TmpEndPoint.Y = (SrcEndPoint.Y) + YCoor(iDestSize)

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)
                            TmpEndPoint.X = Math.Round(TmpEndPoint.X, 2)
                            TmpEndPoint.Y = Math.Round(TmpEndPoint.Y, 2)

                            ' There is no length check in this branch, so a circle is added for
                            ' every size.
                            Call AddCircleBP(TmpStartPoint, TmpEndPoint)

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))

                        Next

                    ' Point: a single location shifted by the slot 1 offset; no line type is set
                    ' for this kind, so the last one set stays in effect.
                    Case 2

                        'point
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)

                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)
                        For x = 0 To udtRuleTable.SizeCount - 1
                            giSizeCounter = x

                            Call GetSizeData()

                            Call GetGarmentType()

                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            TmpStartPoint.X = (SrcStartPoint.X) + XCoor(iCurSize)
                            TmpStartPoint.Y = (SrcStartPoint.Y) + YCoor(iCurSize)

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)


                            ' As in the other branches, the new point is tagged through the handle
                            ' that Last returns next.
                            Call AddPointBP(TmpStartPoint)

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))

                        Next

                    Case 7
                        'text
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)
                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)
                        ' Text attributes are read once here and applied once before the size
                        ' loop, since they do not vary by size; only colour, layer and position
                        ' change from copy to copy.
                        dAngle = gActiveCAD.GetTextAngle(glTempHandle(Cnt))
                        sFont = gActiveCAD.GetTextFont(glTempHandle(Cnt))
                        dHeight = gActiveCAD.GetTextHeight(glTempHandle(Cnt))
                        lJust = gActiveCAD.GetTextJustification(glTempHandle(Cnt))
                        sString = gActiveCAD.GetTextString(glTempHandle(Cnt))

                        ' ================== set text parameters
                        Call gActiveCAD.SetTextAngle(-1, dAngle)
                        Call gActiveCAD.SetTextFont(-1, sFont)
                        Call gActiveCAD.SetTextHeight(-1, dHeight)
                        Call gActiveCAD.SetTextJustification(-1, lJust)

                        For x = 0 To udtRuleTable.SizeCount - 1
                            giSizeCounter = x

                            Call GetSizeData()

                            Call GetGarmentType()

                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            TmpStartPoint.X = (SrcStartPoint.X) + XCoor(iCurSize)
                            TmpStartPoint.Y = (SrcStartPoint.Y) + YCoor(iCurSize)

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)

                            ' Each copy repeats the source string unchanged at the shifted
                            ' position.
                            Call AddTextBP(TmpStartPoint, sString)

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))

                        Next

                    ' Symbol: the insertion point is shifted by the slot 1 offset; the symbol's
                    ' name and angle are re-read from the source on every size pass.
                    Case 14

                        'symbol
                        Call GetPointBP(glTempHandle(Cnt), 0, SrcStartPoint)
                        iCurSize = gActiveCAD.GetXData(glTempHandle(Cnt), 1)

                        For x = 0 To udtRuleTable.SizeCount - 1

                            giSizeCounter = x

                            Call GetSizeData()

                            Call GetGarmentType()

                            Color = udtSizeRange.Colors(x)
                            Call gActiveCAD.SetColor(-1, Color)

                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            TmpStartPoint.X = (SrcStartPoint.X) + XCoor(iCurSize)
                            TmpStartPoint.Y = (SrcStartPoint.Y) + YCoor(iCurSize)

                            TmpStartPoint.X = Math.Round(TmpStartPoint.X, 2)
                            TmpStartPoint.Y = Math.Round(TmpStartPoint.Y, 2)

                            sSymbolName = gActiveCAD.GetSymbolName(glTempHandle(Cnt))
                            dSymAngle = gActiveCAD.GetSymAngle(glTempHandle(Cnt))

                            ' The layer is set a second time here, to the same source layer as
                            ' above.
                            lLayer = gActiveCAD.GetLayer(glTempHandle(Cnt))
                            Call gActiveCAD.SetLayer(-1, lLayer)

                            Call AddSymbolBP(sSymbolName, TmpStartPoint)

                            'get the entity handle of the last anchor
                            Call gActiveCAD.Last(lNewEntity)

                            'set entity as current
                            Call gActiveCAD.SetCurrentEntity(lNewEntity)

                            ' The angle is applied to the new symbol after it is added, through
                            ' its own handle, rather than beforehand through the -1 handle.
                            bStatus = gActiveCAD.SetSymAngle(lNewEntity, dSymAngle)

                            iTmpAddr = (giPieceCounter) + 10
                            Index2 = (CStr(iTmpAddr)) & (50 + x)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 0, Index2)
                            bStatus = gActiveCAD.SetXData(lNewEntity, 4, CInt(50 + x))

                        Next

                End Select

            Next


        Catch ex As Exception
            ' The method name goes with the exception to the shared error reporter; copies already
            ' added before the error stay in the drawing.
            Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Counts the selected entities, copies their handles into glTempHandle and returns that count.
    ''' On the way it totals giNumPoints: 2 per line or circle, 3 per arc, 1 per point, text or
    ''' symbol, and 0 for other kinds; for example two lines and an arc give 2 + 2 + 3 = 7.
    ''' giNumTextObjects is zeroed but not incremented here. If an exception occurs the result stays
    ''' 0.
    ''' </summary>
    Friend Function GetGradedEntityCounter() As Integer

        Dim Status As Boolean = False
        Dim Cnt As Long = -1
        Dim Index2 As Integer = 0
        Dim Cnt1 As Integer = 0
        Dim Index1 As Long = -1
        Dim TmpList As ArrayList
        Dim esize As Long = 0

        GetGradedEntityCounter = 0

        Try

            'get total number of selected entities not size counters
            Index2 = 0
            giNumPoints = 0
            giNumTextObjects = 0
            ' Only the result of FirstSelected decides whether the counting walk starts; it places
            ' Cnt on the first selected entity, and NextSelected moves it on until it returns
            ' False.
            Status = gActiveCAD.First(Cnt)
            Status = gActiveCAD.FirstSelected(Cnt)
            ' Index2 takes the selection count reported by the CAD object; that count, not the
            ' walk, sizes the arrays and the handle loop below.
            Index2 = gActiveCAD.GetSelectionCount()

            While Status
                Index1 = gActiveCAD.GetKind(Cnt)

                'count the number of points
                If Index1 = 1 Then 'line
                    giNumPoints = giNumPoints + 2
                ElseIf Index1 = 8 Then 'arc
                    giNumPoints = giNumPoints + 3
                ElseIf Index1 = 3 Then 'circle
                    giNumPoints = giNumPoints + 2
                ElseIf Index1 = 14 Then
                    'symbol
                    giNumPoints = giNumPoints + 1
                ElseIf Index1 = 2 Then
                    'point
                    giNumPoints = giNumPoints + 1
                ElseIf Index1 = 7 Then
                    'text
                    giNumPoints = giNumPoints + 1
                End If

                ' Advancing here also ends the While once the last selected entity has been
                ' visited.
                Status = gActiveCAD.NextSelected(Cnt)

            End While

            ' ReDim with upper bound Index2 gives Index2 + 1 slots; the loop below fills 0 to
            ' Index2 - 1, so the last slot stays 0, and with an empty selection the array holds a
            ' single unused slot.
            ReDim glTempHandle(Index2)

            Status = gActiveCAD.First(Cnt)
            ' The walk restarts from the first selected entity so the handles are collected in the
            ' same walk order as the count.
            Status = gActiveCAD.FirstSelected(Cnt)

            For Cnt1 = 0 To Index2 - 1
                ' The handle is read with GetCurrentEntity, so this relies on FirstSelected and
                ' NextSelected making the visited entity the current one.
                Call gActiveCAD.GetCurrentEntity(Cnt)
                glTempHandle(Cnt1) = Cnt
                Status = gActiveCAD.NextSelected(Cnt)
            Next

            ' glTempEHandles is resized to the same bound; ReDim without Preserve also drops any
            ' earlier contents.
            ReDim glTempEHandles(Index2)

            ' SortSelected reports through esize how many handles it returned. When that is above
            ' 0 they replace the first esize entries of glTempHandle, so the grading order follows
            ' the sort; entries past esize keep their walk order.
            TmpList = gActiveCAD.SortSelected(esize)

            If esize > 0 Then
                For Cnt1 = 0 To esize - 1
                    glTempHandle(Cnt1) = TmpList(Cnt1)
                Next
            End If


            ' Set only after every step succeeded, so an exception anywhere above leaves the
            ' result at 0.
            GetGradedEntityCounter = Index2

        Catch ex As Exception
            Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(currentMethod, ex)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds ClientValues, recreated with 19 zeroed slots on each call, for the size at index
    ''' giSizeCounter in udtRuleTable.Sizes. Every row of the rule table is read; the row's
    ''' Measurement text picks the slot and the column named "Size_" plus that size name supplies
    ''' the value, divided by udtGlobal.dUnits. Example: Sizes(giSizeCounter) = "12" reads column
    ''' Size_12, and a value of 36 with dUnits = 2 stores 18. Slots 10 to 17 are filled only for
    ''' body type 0, slot 18 is never written, and a measurement with no row stays 0.
    ''' </summary>
    Friend Sub GetSizeData()


        'get sizing information
        ReDim ClientValues(18)

        Dim DataAdapter As SqlCeDataAdapter
        Dim SelectCommand As String = ""
        Dim DTable As DataTable = New DataTable
        Dim lRecord As DataRow
        Dim Cntr As Integer = 0

        Try

            ' SELECT * returns every size column, so whichever size name giSizeCounter points at
            ' can be read from the same result.
            SelectCommand = "SELECT * FROM " & udtRuleTable.TableName
            DataAdapter = New SqlCeDataAdapter(SelectCommand, Conn)
            'convert data from inches to selected units
            DataAdapter.Fill(DTable)

            ' lRecord is reassigned to Rows(Cntr), which is the same row, because Cntr counts up
            ' once per pass. When two rows share a Measurement name, the later row overwrites the
            ' slot.
            For Each lRecord In DTable.Rows
                lRecord = DTable.Rows(Cntr)


                ' Names must match exactly, including case and spacing; a Measurement spelled any
                ' other way is ignored. A null or non-numeric cell makes CDbl throw, which ends
                ' the loop through the error handler and leaves the slots of later rows at 0.
                If CStr(lRecord("Measurement")) = "Chest Circumference" Then
                    ClientValues(0) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Center Back Length" Then
                    ClientValues(1) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Back Shoulder Width" Then
                    ClientValues(2) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Neck Circumference" Then
                    ClientValues(3) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Waist Circumference" Then
                    ClientValues(4) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Hip Circumference" Then
                    ClientValues(5) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Crotch Length" Then
                    ClientValues(6) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Shoulder to Wrist" Then
                    ClientValues(7) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Bicep Circumference" Then
                    ClientValues(8) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Height" Then
                    ClientValues(9) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                End If
                ' Bust rows are read only for body type 0; for other body types slots 10 to 17
                ' keep the zero from the ReDim.
                If udtGlobal.BodyType = 0 Then
                    If CStr(lRecord("Measurement")) = "Bra Cup Size" Then
                        ClientValues(10) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Depth" Then
                        ClientValues(11) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Point" Then
                        ClientValues(12) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bra Bust Circumference" Then
                        ClientValues(13) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bra Bust Point" Then
                        ClientValues(14) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Mound" Then
                        ClientValues(15) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Curve" Then
                        ClientValues(16) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Radius" Then
                        ClientValues(17) = CDbl(lRecord("Size_" & (udtRuleTable.Sizes(giSizeCounter)))) / udtGlobal.dUnits
                    End If
                End If

                ' Keeps Cntr pointing at the row the For Each is on.
                Cntr = Cntr + 1
            Next

        Catch ex As Exception
            Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same table walk as GetSizeData, but it reads the base size column, "Size_" plus
    ''' udtRuleTable.BaseSizeName, into BaseValues. StartMGRGrade calls it once before grading, and
    ''' the base-value routines below read the slots it fills; slot numbering, unit division, the
    ''' body-type rule and the error behaviour all match GetSizeData.
    ''' </summary>
    Friend Sub GetBaseSizeData()


        'get sizing information
        Dim SelectCommand As String = ""
        Dim DTable As DataTable = New DataTable
        Dim lRecord As DataRow
        Dim Cntr As Integer = 0

        ' Cleared before the query, so after a failed read the slots not yet reached hold 0 rather
        ' than values from an earlier run.
        ReDim BaseValues(18)

        Dim DataAdapter As SqlCeDataAdapter

        Try
            SelectCommand = "SELECT * FROM " & udtRuleTable.TableName
            DataAdapter = New SqlCeDataAdapter(SelectCommand, Conn)
            'convert data from inches to selected units
            DataAdapter.Fill(DTable)

            ' Cntr tracks the same row as the For Each, exactly as in GetSizeData.
            For Each lRecord In DTable.Rows
                lRecord = DTable.Rows(Cntr)

                If CStr(lRecord("Measurement")) = "Chest Circumference" Then
                    BaseValues(0) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Center Back Length" Then
                    BaseValues(1) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Back Shoulder Width" Then
                    BaseValues(2) = (CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits)
                End If
                If CStr(lRecord("Measurement")) = "Neck Circumference" Then
                    BaseValues(3) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Waist Circumference" Then
                    BaseValues(4) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Hip Circumference" Then
                    BaseValues(5) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Crotch Length" Then
                    BaseValues(6) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Shoulder to Wrist" Then
                    BaseValues(7) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Bicep Circumference" Then
                    BaseValues(8) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                If CStr(lRecord("Measurement")) = "Height" Then
                    BaseValues(9) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                End If
                ' For body types other than 0 the bust slots 10 to 17 stay 0, which is what
                ' GetWomenBaseValues then hands out for Underbust, BustDepth and BustApex.
                If udtGlobal.BodyType = 0 Then
                    If CStr(lRecord("Measurement")) = "Bra Cup Size" Then
                        BaseValues(10) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Depth" Then
                        BaseValues(11) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Point" Then
                        BaseValues(12) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bra Bust Circumference" Then
                        BaseValues(13) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bra Bust Point" Then
                        BaseValues(14) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Mound" Then
                        BaseValues(15) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Curve" Then
                        BaseValues(16) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                    If CStr(lRecord("Measurement")) = "Bust Radius" Then
                        BaseValues(17) = CDbl(lRecord("Size_" & udtRuleTable.BaseSizeName)) / udtGlobal.dUnits
                    End If
                End If
                Cntr = Cntr + 1
            Next


        Catch ex As Exception
            Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the current selection with every entity whose slot 0 tag begins with the two digits
    ''' of giPieceCounter + 10. Example: with giPieceCounter = 3 it selects tags such as 1350 and
    ''' 1352 and leaves 1052 alone. Copies made for earlier pieces carry smaller prefixes, so they
    ''' are not picked up again once giPieceCounter has moved on, and this piece's own copies do not
    ''' exist yet when the selection is made.
    ''' </summary>
    Friend Sub SelectPieces()

        Dim Status As Boolean = False
        Dim lPiecetStr As Long = -1
        Dim iPieceNum As Integer = 0
        Dim Cnt As Long = -1

        Try

            'deselect all
            Call gActiveCAD.DeSelectAll()

            ' First and Next visit every entity in the drawing, selected or not.
            Status = gActiveCAD.First(Cnt)

            While Status

                'get piece number
                lPiecetStr = gActiveCAD.GetXData(Cnt, 0)

                ' The tag is turned into text and its first two characters are parsed, so the
                ' match only works for two-digit prefixes, that is giPieceCounter from 0 to 89. A
                ' one-digit or negative tag yields a number below 10 and never matches.
                iPieceNum = CInt(Mid(lPiecetStr, 1, 2))

                If iPieceNum = (giPieceCounter + 10) Then
                    'select (Cnt)
                    Call gActiveCAD.SetSelected(Cnt, True)
                End If

                'get next entity
                Status = gActiveCAD.Next(Cnt)

            End While

        Catch ex As Exception
            Dim currentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the base-size measurements from BaseValues into the ByRef outputs and derives the
    ''' remaining drafting values from them; every parameter is overwritten, so callers pass
    ''' variables only to receive results. Underbust, BustDepth and BustApex come straight from
    ''' slots 10 to 12, which GetBaseSizeData fills only for body type 0, so for other body types
    ''' they are 0. It also sets the global gdRAngle to a right angle in radians.
    ''' </summary>
    Friend Sub GetWomenBaseValues(ByRef Cf As Double,
                                  ByRef FWidth As Double,
                                  ByRef FSlope As Double,
                                  ByRef ShLth As Double,
                                  ByRef ChestCir As Double,
                                  ByRef Underbust As Double,
                                  ByRef BustDepth As Double,
                                  ByRef BustApex As Double,
                                  ByRef Cb As Double,
                                  ByRef BWidth As Double,
                                  ByRef BSlope As Double,
                                  ByRef NeckCir As Double,
                                  ByRef WaistCir As Double,
                                  ByRef Outseam As Double,
                                  ByRef HipCir As Double,
                                  ByRef HipDepth As Double,
                                  ByRef KneeDepth As Double,
                                  ByRef Crotch As Double,
                                  ByRef ShWrist As Double,
                                  ByRef BicepCir As Double,
                                  ByRef WristCir As Double,
                                  ByRef FShHt As Double,
                                  ByRef BShHt As Double,
                                  ByRef Ff As Double,
                                  ByRef FSw As Double,
                                  ByRef FShRise As Double,
                                  ByRef Depth As Double,
                                  ByRef CbWaist As Double,
                                  ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = BaseValues(0)
        Cb = BaseValues(1)
        BWidth = BaseValues(2)
        NeckCir = BaseValues(3)
        WaistCir = BaseValues(4)
        HipCir = BaseValues(5)
        CrotchLength = BaseValues(6)
        ShWrist = BaseValues(7)
        BicepCir = BaseValues(8)
        ' Slot 9, read from the Height row, passes through TmpVar3 and becomes Outseam unchanged.
        TmpVar3 = BaseValues(9)
        Underbust = BaseValues(10)
        BustDepth = BaseValues(11)
        BustApex = BaseValues(12)

        ' Worked example with Cb = 16, BWidth = 15 and NeckCir = 14.5: Cf = 14.5, BSlope = 16.5,
        ' FSlope = 17, FWidth = 14.5, and ShLth = ((14.5 - 14.5 / π) / 2) - 0.625, about 4.32.
        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ShLth = (((FWidth - NeckCir / Math.PI) / 2) - 0.625)
        Outseam = TmpVar3
        ' With Outseam = 38, HipDepth = 38 / 3.8 * 0.6 = 6 and KneeDepth = 19. With CrotchLength =
        ' 28 and HipCir = 40, Crotch = (28 - 5) / 1.95, about 11.79.
        HipDepth = Outseam / 3.8 * 0.6
        KneeDepth = Outseam / 2
        Crotch = (CrotchLength - (HipCir * 0.125)) / 1.95
        WristCir = BicepCir / 2
        ' FShHt is the leg of a right triangle with hypotenuse FSlope and base FWidth / 2: √(17² -
        ' 7.25²), about 15.38 in the example. Math.Sqrt returns NaN when FWidth / 2 exceeds
        ' FSlope, and that NaN carries into FShRise.
        FShHt = Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2))
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        ' Front shoulder rise is FSw - √(ShLth² - (Ff - FShHt)²). In the example Ff = 17.25,
        ' TmpVar is about 1.87 and TmpVar2 about 18.64 - 3.51 = 15.13, so FShRise is about 7.25 -
        ' 3.89 = 3.36. If ShLth is shorter than TmpVar, TmpVar2 is negative and FShRise becomes
        ' NaN.
        TmpVar2 = (ShLth ^ 2) - (TmpVar ^ 2)
        FShRise = FSw - (Math.Sqrt(TmpVar2))
        ' Example: Depth = 14.5 / 3 * 2, about 9.67; CbWaist = 9.67 + 1 - 8, about 2.67; BShHt =
        ' 2.67 + √(16.5² - 7.5²), about 2.67 + 14.70 = 17.36. That square root is NaN when BWidth
        ' / 2 exceeds BSlope.
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        BShHt = CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))

        ' Stored globally for later drafting code; the children's routines leave it untouched.
        gdRAngle = DEG2RAD(90.0#)

    End Sub


    ''' <summary>
    ''' Same formulas as GetWomenBaseValues applied to ClientValues, so the results describe the
    ''' size last loaded by GetSizeData, the one giSizeCounter pointed at then, instead of the base
    ''' size.
    ''' </summary>
    Friend Sub GetWomenClientValues(ByRef Cf As Double,
                                  ByRef FWidth As Double,
                                  ByRef FSlope As Double,
                                  ByRef ShLth As Double,
                                  ByRef ChestCir As Double,
                                  ByRef Underbust As Double,
                                  ByRef BustDepth As Double,
                                  ByRef BustApex As Double,
                                  ByRef Cb As Double,
                                  ByRef BWidth As Double,
                                  ByRef BSlope As Double,
                                  ByRef NeckCir As Double,
                                  ByRef WaistCir As Double,
                                  ByRef Outseam As Double,
                                  ByRef HipCir As Double,
                                  ByRef HipDepth As Double,
                                  ByRef KneeDepth As Double,
                                  ByRef Crotch As Double,
                                  ByRef ShWrist As Double,
                                  ByRef BicepCir As Double,
                                  ByRef WristCir As Double,
                                  ByRef FShHt As Double,
                                  ByRef BShHt As Double,
                                  ByRef Ff As Double,
                                  ByRef FSw As Double,
                                  ByRef FShRise As Double,
                                  ByRef Depth As Double,
                                  ByRef CbWaist As Double,
                                  ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = ClientValues(0)
        Cb = ClientValues(1)
        BWidth = ClientValues(2)
        NeckCir = ClientValues(3)
        WaistCir = ClientValues(4)
        HipCir = ClientValues(5)
        CrotchLength = ClientValues(6)
        ShWrist = ClientValues(7)
        BicepCir = ClientValues(8)
        TmpVar3 = ClientValues(9)
        ' Bust values come from slots 10 to 12 as in the base routine; they are 0 unless body type
        ' 0 was in effect when GetSizeData ran.
        Underbust = ClientValues(10)
        BustDepth = ClientValues(11)
        BustApex = ClientValues(12)

        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ShLth = (((FWidth - NeckCir / Math.PI) / 2) - 0.625)
        Outseam = TmpVar3
        HipDepth = Outseam / 3.8 * 0.6
        KneeDepth = Outseam / 2
        Crotch = (CrotchLength - (HipCir * 0.125)) / 1.95
        WristCir = BicepCir / 2
        FShHt = Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2))
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        ' The same NaN case as the base routine arises here when TmpVar2 is negative.
        TmpVar2 = (ShLth ^ 2) - (TmpVar ^ 2)
        FShRise = FSw - (Math.Sqrt(TmpVar2))
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        BShHt = CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))

        gdRAngle = DEG2RAD(90.0#)

    End Sub


    ''' <summary>
    ''' Same inputs and formulas as the women's base routine, except that the bust values are
    ''' derived from chest and front length instead of read from slots 10 to 12. Example: ChestCir =
    ''' 40 and Cf = 14.5 give Underbust = 34, BustApex = 8 and BustDepth = 10.15.
    ''' </summary>
    Friend Sub GetMenBaseValues(ByRef Cf As Double,
                                  ByRef FWidth As Double,
                                  ByRef FSlope As Double,
                                  ByRef ShLth As Double,
                                  ByRef ChestCir As Double,
                                  ByRef Underbust As Double,
                                  ByRef BustDepth As Double,
                                  ByRef BustApex As Double,
                                  ByRef Cb As Double,
                                  ByRef BWidth As Double,
                                  ByRef BSlope As Double,
                                  ByRef NeckCir As Double,
                                  ByRef WaistCir As Double,
                                  ByRef Outseam As Double,
                                  ByRef HipCir As Double,
                                  ByRef HipDepth As Double,
                                  ByRef KneeDepth As Double,
                                  ByRef Crotch As Double,
                                  ByRef ShWrist As Double,
                                  ByRef BicepCir As Double,
                                  ByRef WristCir As Double,
                                  ByRef FShHt As Double,
                                  ByRef BShHt As Double,
                                  ByRef Ff As Double,
                                  ByRef FSw As Double,
                                  ByRef FShRise As Double,
                                  ByRef Depth As Double,
                                  ByRef CbWaist As Double,
                                  ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = BaseValues(0)
        Cb = BaseValues(1)
        BWidth = BaseValues(2)
        NeckCir = BaseValues(3)
        WaistCir = BaseValues(4)
        HipCir = BaseValues(5)
        CrotchLength = BaseValues(6)
        ShWrist = BaseValues(7)
        BicepCir = BaseValues(8)
        TmpVar3 = BaseValues(9)

        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ShLth = (((FWidth - NeckCir / Math.PI) / 2) - 0.625)
        ' These three outputs are computed even though no bust rows are read, so callers get
        ' non-zero bust values for any body type.
        BustDepth = Cf * 0.7
        BustApex = ChestCir * 0.2
        Underbust = ChestCir - 6
        Outseam = TmpVar3
        HipDepth = Outseam / 3.8 * 0.6
        KneeDepth = Outseam / 2
        Crotch = (CrotchLength - (HipCir * 0.125)) / 1.95
        WristCir = BicepCir / 2
        FShHt = Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2))
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        TmpVar2 = (ShLth ^ 2) - (TmpVar ^ 2)
        FShRise = FSw - (Math.Sqrt(TmpVar2))
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        BShHt = CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))

        gdRAngle = DEG2RAD(90.0#)

    End Sub

    ''' <summary>
    ''' The men's formulas applied to ClientValues, for the size last loaded by GetSizeData.
    ''' </summary>
    Friend Sub GetMenClientValues(ByRef Cf As Double,
                                  ByRef FWidth As Double,
                                  ByRef FSlope As Double,
                                  ByRef ShLth As Double,
                                  ByRef ChestCir As Double,
                                  ByRef Underbust As Double,
                                  ByRef BustDepth As Double,
                                  ByRef BustApex As Double,
                                  ByRef Cb As Double,
                                  ByRef BWidth As Double,
                                  ByRef BSlope As Double,
                                  ByRef NeckCir As Double,
                                  ByRef WaistCir As Double,
                                  ByRef Outseam As Double,
                                  ByRef HipCir As Double,
                                  ByRef HipDepth As Double,
                                  ByRef KneeDepth As Double,
                                  ByRef Crotch As Double,
                                  ByRef ShWrist As Double,
                                  ByRef BicepCir As Double,
                                  ByRef WristCir As Double,
                                  ByRef FShHt As Double,
                                  ByRef BShHt As Double,
                                  ByRef Ff As Double,
                                  ByRef FSw As Double,
                                  ByRef FShRise As Double,
                                  ByRef Depth As Double,
                                  ByRef CbWaist As Double,
                                  ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = ClientValues(0)
        Cb = ClientValues(1)
        BWidth = ClientValues(2)
        NeckCir = ClientValues(3)
        WaistCir = ClientValues(4)
        HipCir = ClientValues(5)
        CrotchLength = ClientValues(6)
        ShWrist = ClientValues(7)
        BicepCir = ClientValues(8)
        TmpVar3 = ClientValues(9)

        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ShLth = (((FWidth - NeckCir / Math.PI) / 2) - 0.625)
        ' Derived bust values follow the current size's chest and front length, so they grade with
        ' the size rather than staying fixed.
        BustDepth = Cf * 0.7
        BustApex = ChestCir * 0.2
        Underbust = ChestCir - 6
        Outseam = TmpVar3
        HipDepth = Outseam / 3.8 * 0.6
        KneeDepth = Outseam / 2
        Crotch = (CrotchLength - (HipCir * 0.125)) / 1.95
        WristCir = BicepCir / 2
        FShHt = Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2))
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        TmpVar2 = (ShLth ^ 2) - (TmpVar ^ 2)
        FShRise = FSw - (Math.Sqrt(TmpVar2))
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        BShHt = CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))

        gdRAngle = DEG2RAD(90.0#)

    End Sub


    ''' <summary>
    ''' Uses the men's derivations on BaseValues, but rounds most derived lengths to two decimals
    ''' and keeps the front shoulder rise finite when its square-root term would be negative; unlike
    ''' the adult routines it does not set gdRAngle.
    ''' </summary>
    Friend Sub GetChildrenBaseValues(ByRef Cf As Double,
                                        ByRef FWidth As Double,
                                        ByRef FSlope As Double,
                                        ByRef ShLth As Double,
                                        ByRef ChestCir As Double,
                                        ByRef Underbust As Double,
                                        ByRef BustDepth As Double,
                                        ByRef BustApex As Double,
                                        ByRef Cb As Double,
                                        ByRef BWidth As Double,
                                        ByRef BSlope As Double,
                                        ByRef NeckCir As Double,
                                        ByRef WaistCir As Double,
                                        ByRef Outseam As Double,
                                        ByRef HipCir As Double,
                                        ByRef HipDepth As Double,
                                        ByRef KneeDepth As Double,
                                        ByRef Crotch As Double,
                                        ByRef ShWrist As Double,
                                        ByRef BicepCir As Double,
                                        ByRef WristCir As Double,
                                        ByRef FShHt As Double,
                                        ByRef BShHt As Double,
                                        ByRef Ff As Double,
                                        ByRef FSw As Double,
                                        ByRef FShRise As Double,
                                        ByRef Depth As Double,
                                        ByRef CbWaist As Double,
                                        ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = BaseValues(0)
        Cb = BaseValues(1)
        BWidth = BaseValues(2)
        NeckCir = BaseValues(3)
        WaistCir = BaseValues(4)
        HipCir = BaseValues(5)
        CrotchLength = BaseValues(6)
        ShWrist = BaseValues(7)
        BicepCir = BaseValues(8)
        TmpVar3 = BaseValues(9)

        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ' Rounding happens at each step, so later values build on rounded ones: FShHt is rounded
        ' before TmpVar is taken from it, and TmpVar2 is rounded before its root is taken.
        ShLth = Math.Round((((FWidth - NeckCir / Math.PI) / 2) - 0.625), 2)
        Underbust = ChestCir - 6
        BustDepth = Math.Round((Cf * 0.7), 2)
        BustApex = ChestCir * 0.2

        Outseam = TmpVar3
        HipDepth = Math.Round((Outseam / 3.8 * 0.6), 2)
        KneeDepth = Math.Round((Outseam / 2), 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        FShHt = Math.Round(Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2)), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        TmpVar2 = Math.Round(((ShLth ^ 2) - (TmpVar ^ 2)), 2)

        ' A negative TmpVar2 is replaced by 0.5 so the square root stays real. Example: ShLth = 2
        ' and TmpVar = 3 give 4 - 9 = -5, replaced by 0.5, so FShRise = Round(FSw - 0.7071, 2),
        ' which is 5.29 for FSw = 6. If FShHt is already NaN, TmpVar2 is NaN too, NaN < 0 is
        ' False, and the replacement does not happen.
        If TmpVar2 < 0 Then
            TmpVar2 = 0.5
        End If

        FShRise = Math.Round((FSw - (Math.Sqrt(TmpVar2))), 2)

        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        ' The back shoulder height root has no replacement step, so BWidth / 2 greater than BSlope
        ' still yields NaN here, and rounding keeps it NaN.
        BShHt = Math.Round((CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))), 2)

    End Sub

    ''' <summary>
    ''' The children's rounded formulas applied to ClientValues, for the size last loaded by
    ''' GetSizeData.
    ''' </summary>
    Friend Sub GetChildrenClientValues(ByRef Cf As Double,
                                        ByRef FWidth As Double,
                                        ByRef FSlope As Double,
                                        ByRef ShLth As Double,
                                        ByRef ChestCir As Double,
                                        ByRef Underbust As Double,
                                        ByRef BustDepth As Double,
                                        ByRef BustApex As Double,
                                        ByRef Cb As Double,
                                        ByRef BWidth As Double,
                                        ByRef BSlope As Double,
                                        ByRef NeckCir As Double,
                                        ByRef WaistCir As Double,
                                        ByRef Outseam As Double,
                                        ByRef HipCir As Double,
                                        ByRef HipDepth As Double,
                                        ByRef KneeDepth As Double,
                                        ByRef Crotch As Double,
                                        ByRef ShWrist As Double,
                                        ByRef BicepCir As Double,
                                        ByRef WristCir As Double,
                                        ByRef FShHt As Double,
                                        ByRef BShHt As Double,
                                        ByRef Ff As Double,
                                        ByRef FSw As Double,
                                        ByRef FShRise As Double,
                                        ByRef Depth As Double,
                                        ByRef CbWaist As Double,
                                        ByRef CrotchLength As Double)


        Dim TmpVar As Double = 0
        Dim TmpVar2 As Double = 0
        Dim TmpVar3 As Double = 0

        ChestCir = ClientValues(0)
        Cb = ClientValues(1)
        BWidth = ClientValues(2)
        NeckCir = ClientValues(3)
        WaistCir = ClientValues(4)
        HipCir = ClientValues(5)
        CrotchLength = ClientValues(6)
        ShWrist = ClientValues(7)
        BicepCir = ClientValues(8)
        TmpVar3 = ClientValues(9)

        Cf = Cb - 1.5
        BSlope = Cb + 0.5
        FSlope = BSlope + 0.5
        FWidth = BWidth - 0.5
        ShLth = Math.Round((((FWidth - NeckCir / Math.PI) / 2) - 0.625), 2)
        Underbust = ChestCir - 6
        BustDepth = Math.Round((Cf * 0.7), 2)
        BustApex = ChestCir * 0.2

        Outseam = TmpVar3
        HipDepth = Math.Round((Outseam / 3.8 * 0.6), 2)
        KneeDepth = Math.Round((Outseam / 2), 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        FShHt = Math.Round(Math.Sqrt((FSlope ^ 2) - ((FWidth / 2) ^ 2)), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2

        'front shoulder rise
        TmpVar = Ff - FShHt
        ' Rounded to two places before the sign test, so a tiny negative value such as -0.004
        ' becomes -0 and is not replaced, giving a root of 0.
        TmpVar2 = Math.Round(((ShLth ^ 2) - (TmpVar ^ 2)), 2)

        ' Same 0.5 replacement as the base routine, keeping FShRise finite for small sizes where
        ' the shoulder length is shorter than TmpVar.
        If TmpVar2 < 0 Then
            TmpVar2 = 0.5
        End If

        FShRise = Math.Round((FSw - (Math.Sqrt(TmpVar2))), 2)

        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - (Cb / 2)
        BShHt = Math.Round((CbWaist + Math.Sqrt((BSlope ^ 2) - ((BWidth / 2) ^ 2))), 2)

    End Sub

End Module
