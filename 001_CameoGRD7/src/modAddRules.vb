''' <summary>
''' Walks the user through tagging the points of each pattern piece's entities with numbered rules,
''' circling one free point at a time in the active CAD drawing. NextRulesPattern selects the next
''' piece's entities and calls StartRules. StartRules records the selected handles via
''' GetCALRAFENCounter, marks slots that take no rule via AddTagIndexes, then circles the first free
''' slot with DrawCircle. AddNewRule loads the current selection's points, labels and tags the
''' entity point that coincides with the circle, and moves the circle on to the next free slot. When
''' no free slot is left it either ends the run or moves to the next piece. The methods share module
''' state (giPointsDone, glTempHandle, giPointCounter, gdpFirstPoint), so StartRules and DrawCircle
''' must run before AddNewRule.
''' </summary>
Module modAddRules

    Friend Sub StartRules()
        Try
            ' GetCALRAFENCounter also refills glTempHandle and giNumPoints, so it must run before
            ' the arrays below are sized and before AddTagIndexes reads glTempHandle.
            giEntityCount = GetCALRAFENCounter()
            ' With VB upper bounds this gives rows 0 to giEntityCount and columns 0 to 3. A zero
            ' means the slot still needs a rule; a one means it is done or takes none. The loops
            ' here only read columns 0 to 2.
            ReDim giPointsDone(giEntityCount, 3)
            ReDim giPieceRules(giNumPoints)

            AddTagIndexes()
            EraseCircle()

            Dim iEntity As Integer
            Dim jPoint As Integer
            For iEntity = 0 To giEntityCount - 1
                For jPoint = 0 To 2
                    ' Scans entity by entity for the first free slot: if entity 0 has slots 0 and
                    ' 1 free, slot 0 is circled first. Exit Sub leaves exactly one point circled,
                    ' and AddNewRule advances from there. If every slot is marked, nothing is
                    ' drawn.
                    If giPointsDone(iEntity, jPoint) = 0 Then
                        giPointCounter = jPoint
                        DrawCircle(CInt(glTempHandle(iEntity)))
                        Exit Sub
                    End If
                Next jPoint
            Next iEntity
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub AddNewRule()
        Dim iCounter As Integer
        Dim iEntityCounter As Integer = 0
        Dim jCounter As Integer = 0
        Dim bVal As Boolean = False
        Dim iSelectedCount As Integer = 0
        Dim iTempHandleEntityCounter As Integer = 0

        Try
            iSelectedCount = GetSelectedCount()
            'these are just a holder to add the rules into cgrs
            If iSelectedCount > 0 Then
                ' Fills SelectedHandles and the coordinate arrays for iSelectedCount entities;
                ' with an empty selection the loop below does not run.
                LoadCALRAFENPointArrays(iSelectedCount)
            End If

            For iCounter = 0 To iSelectedCount - 1
                'check for entities in selected array to put into handle array
                iTempHandleEntityCounter = -1
                For iEntityCounter = 0 To giEntityCount - 1
                    ' Only entities in the piece's original handle list can take a rule; anything
                    ' else keeps the -1 sentinel and is skipped.
                    If SelectedHandles(iCounter) = glTempHandle(iEntityCounter) Then 'glTempHandle contains original list of valid entities
                        iTempHandleEntityCounter = iEntityCounter
                        Exit For
                    End If
                Next iEntityCounter
                If iTempHandleEntityCounter < 0 Then Continue For

                gActiveCAD.SetLayer(-1, eCadLayers._calrafenLayerRuleModifies)

                ' The first of the three stored points to coincide with the circled point
                ' gdpFirstPoint wins, so each entity gets at most one tag per call. The xdata slot
                ' is the point index plus one and holds giRuleNum. The matching giPointsDone cell
                ' is set so that slot is never circled again.
                If PtIntersect(gdPointXArray(iCounter, 0), gdPointYArray(iCounter, 0), gdpFirstPoint) Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    bVal = gActiveCAD.SetXData(SelectedHandles(iCounter), 1, giRuleNum)
                    giPointsDone(iTempHandleEntityCounter, 0) = 1
                ElseIf PtIntersect(gdPointXArray(iCounter, 1), gdPointYArray(iCounter, 1), gdpFirstPoint) Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    bVal = gActiveCAD.SetXData(SelectedHandles(iCounter), 2, giRuleNum)
                    giPointsDone(iTempHandleEntityCounter, 1) = 1
                ElseIf PtIntersect(gdPointXArray(iCounter, 2), gdPointYArray(iCounter, 2), gdpFirstPoint) Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    bVal = gActiveCAD.SetXData(SelectedHandles(iCounter), 3, giRuleNum)
                    giPointsDone(iTempHandleEntityCounter, 2) = 1
                End If
            Next iCounter
            'next look for next point
            If giChangeRuleFlag = 0 Then
                EraseCircle()
                giPointCountFlag = 0
                ' Uses the same entity-major scan as StartRules. giPointCountFlag records whether
                ' a free slot was found, and GoTo 10 leaves both loops at once.
                For iEntityCounter = 0 To giEntityCount - 1
                    For jCounter = 0 To 2
                        If giPointsDone(iEntityCounter, jCounter) = 0 Then
                            giPointCounter = jCounter
                            'here we plot the point
                            DrawCircle(glTempHandle(iEntityCounter))
                            giPointCountFlag = 1
                            GoTo 10
                        End If
                    Next jCounter
                Next iEntityCounter
10:
                'done so far set up for next points
                gActiveCAD.RedrawTool()
                ' Zero means every slot of this piece is done.
                If giPointCountFlag = 0 Then
                    'this was the last point
                    gbAttach = False
                    gbChange = True
                    gbSave = True
                    frmRules.btnAttach.Enabled = False
                    btnSave.Enabled = True

                    gActiveCAD.SetPreviewMode(False)
                    'check if last pattern and enable completion steps
                    If giPieceCounter = udtPatterns.NumPieces - 1 Then
                        gbNext = False        'no need to use next counter since at end
                        gbSkip = False
                        gbChange = False
                        gbSave = True
                        btnNext.Enabled = False
                        btnSkip.Enabled = False
                        btnSave.Enabled = True

                        gActiveCAD.SetPreviewMode(True)
                        gActiveCAD.ZoomAllTool()
                    Else
                        'no need for skip to check for duplicates
                        gbNext = True        'next step to set up next peice
                        btnNext.Enabled = True
                        NextRulesPattern()
                    End If
                End If

            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub NextRulesPattern()
        Dim bOk As Boolean = False
        Dim lRefNum As Long = -1
        Dim lRefHandle1 As Long = -1
        Dim Tempinteger As Integer = 0
        Dim iSelectIsOk As Integer = 0
        Try
            ' The caption is set only while the counter is within NumPieces; PieceNames is indexed
            ' by the same counter.
            giPieceCounter = giPieceCounter + 1
            If giPieceCounter <= udtPatterns.NumPieces Then
                sbPatternName.Caption = udtPatterns.PieceNames(giPieceCounter)
            End If

            gbAttach = True
            gbChange = False
            gbNext = False
            gbSave = False
            btnAttach.Enabled = True
            btnNext.Enabled = False
            btnSave.Enabled = False

            gActiveCAD.SetPreviewMode(False)
            udtPatterns.RulesDone = udtPatterns.RulesDone + 1
            'only give us the peice we want to add rules to

            bOk = gActiveCAD.DeSelectAll()
            ' Walks every entity, not just the selection. It selects those whose xdata slot 0,
            ' written in decimal, starts with the digits of giPieceCounter+10. For piece 2 the
            ' prefix is 12, so a value such as 1203 is selected. A single-digit value yields one
            ' character and cannot reach 10.
            bOk = gActiveCAD.First(lRefHandle1)
            Do While bOk = True
                'must use actual x record in first slot this is a multiple file
                lRefNum = gActiveCAD.GetXData(lRefHandle1, 0)
                'If the Entity Point is tied to the peicename array bit
                'this us used to stop last point or line from affecting other peices
                Tempinteger = CInt(Mid(CStr(lRefNum), 1, 2))
                If Tempinteger = giPieceCounter + 10 Then
                    gActiveCAD.SetSelected(lRefHandle1, True)
                    iSelectIsOk = iSelectIsOk + 1
                End If
                bOk = gActiveCAD.Next(lRefHandle1)
            Loop
            ' Replaces the running tally with the CAD's own selection count; the value is not used
            ' afterwards.
            iSelectIsOk = gActiveCAD.GetSelectionCount()

            ' Zooming uses the new selection. StartRules then rebuilds all per-piece arrays from
            ' that same selection, so it must come after the selection loop.
            gActiveCAD.ZoomSelectedTool()
            gActiveCAD.ZoomOutTool()
            StartRules()
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Function GetCALRAFENCounter() As Integer
        'this function is used to flag the last point that had a calrafen attached to allow addnewrule
        'need to return a count otherwise we crash, been doing this for years just never caused a problem before
        Dim bOk As Boolean = False
        Dim lCurHandle As Long = -1
        Dim iCount As Integer = 0
        Dim iTempCount As Integer = 0
        Dim lKind As Long = -1
        Dim arrSelectionList As ArrayList = Nothing
        Dim lSelectedCount As Long = -1
        Try
            iCount = 0
            giNumPoints = 0
            giNumTextObjects = 0

            ' The handle actually used is the one FirstSelected returns, not the one from First.
            bOk = gActiveCAD.First(lCurHandle)
            bOk = gActiveCAD.FirstSelected(lCurHandle)
            iCount = gActiveCAD.GetSelectionCount()

            ' giNumPoints sums a per-kind point count; for example, a line and a text give 2+1=3.
            ' StartRules sizes giPieceRules with it, and unlisted kinds add nothing.
            Do While bOk
                lKind = gActiveCAD.GetKind(lCurHandle)
                If lKind = eCadEntityType.BAAPOINT Then giNumPoints = giNumPoints + 2
                If lKind = eCadEntityType.BAAPOINTS Then giNumPoints = giNumPoints + 3
                If lKind = eCadEntityType.BAALINE Then giNumPoints = giNumPoints + 2
                If lKind = eCadEntityType.BAAPOINTE Then giNumPoints = giNumPoints + 1
                If lKind = eCadEntityType.BAANOTE Then giNumPoints = giNumPoints + 1
                If lKind = eCadEntityType.BAATEXT Then giNumPoints = giNumPoints + 1
                bOk = gActiveCAD.NextSelected(lCurHandle)
            Loop
            'put the entity handle in a temp handle
            ReDim glTempHandle(iCount)
            bOk = gActiveCAD.First(lCurHandle)
            bOk = gActiveCAD.FirstSelected(lCurHandle)
            ' Stores handles in selection order. The SortSelected step below then overwrites the
            ' first lSelectedCount entries, so glTempHandle ends in sorted order whenever sorting
            ' returns items.
            For iTempCount = 0 To iCount - 1
                gActiveCAD.GetCurrentEntity(lCurHandle)
                glTempHandle(iTempCount) = lCurHandle
                bOk = gActiveCAD.NextSelected(lCurHandle)
            Next iTempCount
            ReDim glTempEHandles(iCount)
            arrSelectionList = gActiveCAD.SortSelected(lSelectedCount)
            If lSelectedCount > 0 Then
                For iTempCount = 0 To lSelectedCount - 1
                    glTempHandle(iTempCount) = arrSelectionList.Item(iTempCount)
                Next iTempCount
            End If
            ' If an exception is raised before this assignment, the function returns VB's default
            ' of 0, which gives StartRules an empty entity loop.
            GetCALRAFENCounter = iCount

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
        Return GetCALRAFENCounter
    End Function

    Friend Sub AddTagIndexes()
        'this is the first routine to be called it will define the points already taken as cgrs
        'that way the rules can be added and there is no conflict of points.
        'pointdone(entity,index)
        '0 = point1
        '1 = point2
        '2 = point3
        '3 = sampling point 0,0
        Dim lKind As Long = -1
        ' Pre-marks the slots no rule goes on. Point and line keep slots 0 and 1 free, points keep
        ' all three, pointe and note keep only slot 0, and text keeps none. A text is therefore
        ' never circled, although LoadCALRAFENPointArrays still loads its first point. Unmatched
        ' kinds keep all three slots free.
        Dim iCount As Integer = 0
        Dim lEntityHandle As Long = -1
        'Loop through every entity here we are only looking for the first to set the points already taken by cgrs
        For iCount = 0 To giEntityCount - 1
            lEntityHandle = glTempHandle(iCount)
            lKind = gActiveCAD.GetKind(lEntityHandle)
            Select Case lKind
                Case eCadEntityType.BAAPOINT
                    giPointsDone(iCount, 2) = 1
                Case eCadEntityType.BAAPOINTS
                Case eCadEntityType.BAALINE
                    giPointsDone(iCount, 2) = 1
                Case eCadEntityType.BAAPOINTE
                    giPointsDone(iCount, 1) = 1
                    giPointsDone(iCount, 2) = 1
                Case eCadEntityType.BAANOTE
                    giPointsDone(iCount, 1) = 1
                    giPointsDone(iCount, 2) = 1
                Case eCadEntityType.BAATEXT
                    giPointsDone(iCount, 0) = 1
                    giPointsDone(iCount, 1) = 1
                    giPointsDone(iCount, 2) = 1
            End Select
        Next

    End Sub
    Friend Sub DrawCircle(EntityHandle As Long)
        Dim sbottompoint As New Point2d
        Dim stoppoint As New Point2d
        Dim bPlotOK As Boolean = False
        bPlotOK = gActiveCAD.DeSelectAll()
        ' Reads point giPointCounter of the entity into the shared gdpFirstPoint, which AddNewRule
        ' later compares against the selection's points.
        GetPointBP(EntityHandle, giPointCounter, gdpFirstPoint)
        gActiveCAD.SetColor(-1, Color.Black)
        gActiveCAD.SetLayer(-1, eCadLayers._calrafenLayerPointRules)
        ' Makes a crossing selection over a 0.3-unit square centred on the point. For a point at
        ' (10,5) the box runs from (9.85,4.85) to (10.15,5.15), and whatever crosses it becomes
        ' the new selection.
        sbottompoint.X = gdpFirstPoint.X - 0.15
        sbottompoint.Y = gdpFirstPoint.Y - 0.15
        stoppoint.X = gdpFirstPoint.X + 0.15
        stoppoint.Y = gdpFirstPoint.Y + 0.15
        SelectCrossingBP(sbottompoint, stoppoint)
        ' Draws the circle on the point-rules layer from the point and a second point offset 0.25
        ' on each axis. The layer is then set back to rule-modifies, where AddNewRule adds its
        ' text.
        stoppoint.X = gdpFirstPoint.X + 0.25
        stoppoint.Y = gdpFirstPoint.Y + 0.25
        AddCircleBP(gdpFirstPoint, stoppoint)
        gActiveCAD.SetLayer(-1, eCadLayers._calrafenLayerRuleModifies)
        gActiveCAD.RedrawTool()
    End Sub

    Friend Sub LoadCALRAFENPointArrays(SelectedCount As Integer)
        Dim bOk As Boolean = False
        Dim lKind As Long = -1
        Dim iCount As Integer = 0
        Dim CpPoint1 As New Point2d
        Dim CpPoint2 As New Point2d
        Dim CpPoint3 As New Point2d
        Dim lCurHandle As Long = -1
        Try
            ' Sizes the arrays to SelectedCount+1 rows. Row iCount always pairs the handle with
            ' that entity's points, in CAD selection order.
            ReDim SelectedHandles(SelectedCount)
            ReDim gdPointXArray(SelectedCount, 3)
            ReDim gdPointYArray(SelectedCount, 3)
            bOk = gActiveCAD.First(lCurHandle)
            bOk = gActiveCAD.FirstSelected(lCurHandle)
            For iCount = 0 To SelectedCount - 1
                lKind = gActiveCAD.GetKind(lCurHandle)
                SelectedHandles(iCount) = lCurHandle
                ' A fresh Point2d for each entity means points that a kind does not read never
                ' carry coordinates over from the previous entity.
                CpPoint1 = New Point2d
                CpPoint2 = New Point2d
                CpPoint3 = New Point2d
                Select Case lKind
                    Case eCadEntityType.BAAPOINT
                        GetPointBP(lCurHandle, 0, CpPoint1)
                        GetPointBP(lCurHandle, 1, CpPoint2)
                    Case eCadEntityType.BAAPOINTS
                        GetPointBP(lCurHandle, 0, CpPoint1)
                        GetPointBP(lCurHandle, 1, CpPoint2)
                        GetPointBP(lCurHandle, 2, CpPoint3)
                    Case eCadEntityType.BAALINE
                        GetPointBP(lCurHandle, 0, CpPoint1)
                        GetPointBP(lCurHandle, 1, CpPoint2)
                    Case eCadEntityType.BAAPOINTE
                        GetPointBP(lCurHandle, 0, CpPoint1)
                    Case eCadEntityType.BAANOTE
                        GetPointBP(lCurHandle, 0, CpPoint1)
                    Case eCadEntityType.BAATEXT
                        GetPointBP(lCurHandle, 0, CpPoint1)
                    Case Else
                End Select
                gdPointXArray(iCount, 0) = CpPoint1.X
                gdPointYArray(iCount, 0) = CpPoint1.Y
                gdPointXArray(iCount, 1) = CpPoint2.X
                gdPointYArray(iCount, 1) = CpPoint2.Y
                gdPointXArray(iCount, 2) = CpPoint3.X
                gdPointYArray(iCount, 2) = CpPoint3.Y
                bOk = gActiveCAD.NextSelected(lCurHandle)
            Next iCount
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
