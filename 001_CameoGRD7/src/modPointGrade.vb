''' <summary>
''' Point grading runs in three steps. StartPointGrade marks vertex 0 of the selected entity,
''' ApplyPoints previews one vertex per call for every size, and GradePoints draws the graded
''' copies. The PointX/PointY pairs hold each vertex's graded coordinates by size index.
''' </summary>
Module modPointGrade
    ''' <summary>
    ''' Shared prompt text for CustomBox. Each routine overwrites it just before it shows a box, so
    ''' it never carries a message from one call to the next.
    ''' </summary>
    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the latest CustomBox result. Only ClearPointGradeGrid reads it, and it compares it
    ''' with 2.
    ''' </summary>
    Private iResponse As Integer = 0
    '
    Friend PointX0() As Double
    ''' <summary>
    ''' ApplyPoints groups the pairs by the source entity's kind. Kind 1 uses pairs 0 and 1, kind 8
    ''' uses pairs 2 to 4, kind 3 uses 5 and 6, kind 14 uses 7, kind 7 uses 8 and kind 2 uses 9.
    ''' GradePoints reads the same pairs back for the same kinds.
    ''' </summary>
    Friend PointY0() As Double
    Friend PointX1() As Double
    Friend PointY1() As Double
    Friend PointX2() As Double
    Friend PointY2() As Double
    Friend PointX3() As Double
    Friend PointY3() As Double
    Friend PointX4() As Double
    Friend PointY4() As Double
    Friend PointX5() As Double
    Friend PointY5() As Double
    Friend PointX6() As Double
    Friend PointY6() As Double
    Friend PointX7() As Double
    Friend PointY7() As Double
    Friend PointX8() As Double
    Friend PointY8() As Double
    Friend PointX9() As Double
    ''' <summary>
    ''' The arrays stay unallocated until ApplyPoints ReDims them to SizeCount+1 slots. The size
    ''' loops only run to SizeCount-1, so the top slot is never filled.
    ''' </summary>
    Friend PointY9() As Double
    '
    Dim dpP0 As Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are module-wide working points that every routine reuses. Each routine
    ''' overwrites them before use, so nothing is passed between routines through them.
    ''' </summary>
    Dim dpP1 As Point2d
    ''' <summary>
    ''' Only the arc branch of GradePoints uses this point, as the third arc point.
    ''' </summary>
    Dim dpP2 As Point2d
    '
    Friend Sub FillPointGradeChart()
        '   **********************************************************
        '   * DESCRIPTION: Point Grading Chart form initialization routine.
        '   **********************************************************
        LoadCALRAFENRuleTable()
        '
        For i = 0 To udtRuleTable.SizeCount - 1
            ' SizeCount must not exceed the number of lblSize, txtXCoor and txtYCoor entries.
            lblSize(i).Text = udtRuleTable.Sizes(i).ToString
        Next i
        '
        If udtGlobal.iUnits = 1 Then udtRuleTable.GradeUnits = 3
        '
        txtXCoor(udtRuleTable.iBaseSize).Text = "0"
        ' The base size is the reference, so its offset is pinned to zero. ApplyPoints then places
        ' the base size's preview point exactly on the source vertex.
        txtYCoor(udtRuleTable.iBaseSize).Text = "0"
        ' Disabling both base boxes keeps the zero offset from being edited. The focus scan at the
        ' end of ApplyPoints skips disabled boxes, so it never lands on the base row.
        txtXCoor(udtRuleTable.iBaseSize).Enabled = False
        txtYCoor(udtRuleTable.iBaseSize).Enabled = False
    End Sub
    '
    Friend Sub StartPointGrade()
        '   **********************************************************
        '   * DESCRIPTION: Start the point grading routine.
        '   **********************************************************
        Dim bStatus As Boolean = False
        Dim lType As Long = -1
        Dim lPointID As Long = -1
        Dim dXCoor As Double = 0
        Dim dYCoor As Double = 0
        '
        Try
            '   Ask user to select anything.
            If gActiveCAD.IsAnythingSelected = False Then
                ' With nothing selected, only this prompt appears. The counter, the marker and the
                ' button states are left unchanged.
                sMsg = "Please select an object to grade."
                iResponse = CustomBox(sMsg, 1)
                ' The filter is cleared before returning, so the user's next pick is not
                ' restricted by any filter still set.
                gActiveCAD.ClearSelectionFilter()
                Exit Sub
            End If
            '
            gActiveCAD.SetLayerDisplay(44, True)
            ' Layer 44 receives ApplyPoints' preview points and layer 45 the red vertex marker.
            ' Both are made visible before anything is drawn on them.
            gActiveCAD.SetLayerDisplay(45, True)
            '
            '   Point counter reset.
            giPointCounter = 0
            '
            bStatus = gActiveCAD.First(lPointID)
            ' Only the handle from FirstSelected is kept, so just the first selected entity is
            ' graded.
            bStatus = gActiveCAD.FirstSelected(lPointID)
            '
            giSelectedHandle = lPointID
            lType = gActiveCAD.GetKind(giSelectedHandle)
            '
            GetPointBP(giSelectedHandle, 0, dpP0)
            '
            gActiveCAD.SetLayer(-1, 45)
            ' Layer 45 and red are set before AddCircleBP draws the marker. Layer 1 is set again
            ' right after, so later additions do not land on the marker layer.
            gActiveCAD.SetColor(-1, Color.Red)
            ' The marker circle is built from the vertex and a point 0.25 up and to the right of
            ' it.
            dpP1.X = dpP0.X + 0.25
            ' Example: vertex 0 at (10, 4) gives a second circle point at (10.25, 4.25), so the
            ' marker's size does not depend on the entity.
            dpP1.Y = dpP0.Y + 0.25
            AddCircleBP(dpP0, dpP1)
            gActiveCAD.SetLayer(-1, 1)
            '
            giStartFlag = 1
            '
            frmPointGrade.btnStart.Enabled = False
            ' Attach now drives ApplyPoints for each vertex, and Start is locked until a clear or
            ' a finished grade. The gb flags mirror the button states.
            frmPointGrade.btnAttach.Enabled = True
            gbStart = False
            gbAttach = True
            gActiveCAD.RedrawTool()
            '
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    Friend Sub ApplyPoints()
        '   **********************************************************
        '   * DESCRIPTION: Refresh the grading routine.
        '   **********************************************************
        Dim bStatus As Boolean = False
        Dim iPoint As Integer = 0
        Dim zColor As Color = Nothing
        Dim lType As Long = -1
        '
        ReDim Preserve PointX0(udtRuleTable.SizeCount)
        ' Preserve keeps coordinates that earlier calls stored for other vertices of the same
        ' entity, so each refresh can add one vertex without losing the rest. This runs before the
        ' Try, so each call resizes to the current SizeCount.
        ReDim Preserve PointY0(udtRuleTable.SizeCount)
        ReDim Preserve PointX1(udtRuleTable.SizeCount)
        ReDim Preserve PointY1(udtRuleTable.SizeCount)
        ReDim Preserve PointX2(udtRuleTable.SizeCount)
        ReDim Preserve PointY2(udtRuleTable.SizeCount)
        ReDim Preserve PointX3(udtRuleTable.SizeCount)
        ReDim Preserve PointY3(udtRuleTable.SizeCount)
        ReDim Preserve PointX4(udtRuleTable.SizeCount)
        ReDim Preserve PointY4(udtRuleTable.SizeCount)
        ReDim Preserve PointX5(udtRuleTable.SizeCount)
        ReDim Preserve PointY5(udtRuleTable.SizeCount)
        ReDim Preserve PointX6(udtRuleTable.SizeCount)
        ReDim Preserve PointY6(udtRuleTable.SizeCount)
        ReDim Preserve PointX7(udtRuleTable.SizeCount)
        ReDim Preserve PointY7(udtRuleTable.SizeCount)
        ReDim Preserve PointX8(udtRuleTable.SizeCount)
        ReDim Preserve PointY8(udtRuleTable.SizeCount)
        ReDim Preserve PointX9(udtRuleTable.SizeCount)
        ReDim Preserve PointY9(udtRuleTable.SizeCount)
        '
        Try
            '
            frmPointGrade.btnClear.Enabled = True
            '
            '   Grading.
            For iPoint = 0 To udtRuleTable.SizeCount - 1
                '
                If txtXCoor(iPoint).Text = "" Or txtYCoor(iPoint).Text = "" Then
                    ' One blank box in rows 0 to SizeCount-1 stops the whole call. Rows parsed
                    ' before it keep their new gdXCoor/gdYCoor values, but nothing is drawn and
                    ' giPointCounter does not move.
                    sMsg = "Please enter grade rules."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                '
                gdXCoor(iPoint) = CDbl(txtXCoor(iPoint).Text)
                ' CDbl throws on text that is not numeric. That jumps to the Catch, so this vertex
                ' gets no preview and the counter stays put.
                gdYCoor(iPoint) = CDbl(txtYCoor(iPoint).Text)
            Next iPoint
            '
            If udtGlobal.iUnits = 1 Then udtRuleTable.GradeUnits = 3
            '
            gActiveCAD.SetLayer(-1, 44)
            '
            GetPointBP(giSelectedHandle, giPointCounter, dpP0)
            '
            '   Second point.
            For iPoint = 0 To udtRuleTable.SizeCount - 1
                '
                '   Calculate the points.
                dpP1.X = dpP0.X + gdXCoor(iPoint) / udtRuleTable.GradeUnits
                ' The box values are divided by GradeUnits. Example: vertex (10, 4), boxes 6 and
                ' -3, GradeUnits 3 give (12, 3). The base row, pinned to 0, lands on the vertex
                ' itself.
                dpP1.Y = dpP0.Y + gdYCoor(iPoint) / udtRuleTable.GradeUnits
                '
                '   Assign a color to the point.
                zColor = udtSizeRange.Colors(iPoint)
                ' Colors must hold at least SizeCount entries. The same index later colours that
                ' size's graded copy in GradePoints.
                gActiveCAD.SetColor(-1, zColor)
                '
                '   Add the grade point.
                AddPointBP(dpP1)
                '
                lType = gActiveCAD.GetKind(giSelectedHandle)
                '
                Select Case lType
                    ' Kind 1 has two vertices. Vertex 0 fills pair 0, and vertex 1 fills pair 1.
                    ' Vertex 1 is the last, so it enables Grade, disables Attach and sets gbGrade,
                    ' which ends the attach cycle below.
                    Case 1
                        Select Case giPointCounter
                            Case 0
                                PointX0(iPoint) = dpP1.X
                                PointY0(iPoint) = dpP1.Y
                            Case 1
                                PointX1(iPoint) = dpP1.X
                                PointY1(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                    ' Kind 8 has three vertices, 0, 1 and 2, stored in pairs 2, 3 and 4. Vertex 2
                    ' completes the set and unlocks Grade.
                    Case 8
                        Select Case giPointCounter
                            Case 0
                                PointX2(iPoint) = dpP1.X
                                PointY2(iPoint) = dpP1.Y
                            Case 1
                                PointX3(iPoint) = dpP1.X
                                PointY3(iPoint) = dpP1.Y
                            Case 2
                                PointX4(iPoint) = dpP1.X
                                PointY4(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                    ' Kind 3 takes two vertices into pairs 5 and 6. Vertex 1 unlocks Grade, as for
                    ' kind 1.
                    Case 3
                        Select Case giPointCounter
                            Case 0
                                PointX5(iPoint) = dpP1.X
                                PointY5(iPoint) = dpP1.Y
                            Case 1
                                PointX6(iPoint) = dpP1.X
                                PointY6(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                    ' Kinds 14, 7 and 2 need only vertex 0, so a single Attach fills their pair
                    ' and unlocks Grade at once.
                    Case 14
                        Select Case giPointCounter
                            Case 0
                                PointX7(iPoint) = dpP1.X
                                PointY7(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                    ' Kind 7 is stored in pair 8. Any kind not listed here stores nothing and
                    ' never sets gbGrade, so each Attach just moves the counter on.
                    Case 7
                        Select Case giPointCounter
                            Case 0
                                PointX8(iPoint) = dpP1.X
                                PointY8(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                    ' Kind 2 is stored in pair 9.
                    Case 2
                        Select Case giPointCounter
                            Case 0
                                PointX9(iPoint) = dpP1.X
                                PointY9(iPoint) = dpP1.Y
                                '
                                frmPointGrade.btnGrade.Enabled = True
                                frmPointGrade.btnAttach.Enabled = False
                                gbGrade = True
                                gbAttach = False
                        End Select
                End Select
            Next iPoint
            '
            '   Erase circle.
            EraseCircle()
            '
            gActiveCAD.RedrawTool()
            '
            If lType = 14 Or lType = 2 Then
                ' Kinds 14 and 2 reset the counter right after their only vertex. gbGrade is
                ' already True for them, so the Select below exits without marking again.
                giPointCounter = 0
            End If
            '
            '   Set up for next command.
            Select Case gbGrade
                Case True
                    ' The last vertex has been previewed, so no new marker is drawn and the user
                    ' goes on to Grade.
                    Exit Sub
                Case False
                    ' Otherwise the counter moves to the next vertex. The source entity is made
                    ' current and selected again, and the red marker is drawn on that vertex on
                    ' layer 45, the same way StartPointGrade marks vertex 0.
                    giPointCounter = giPointCounter + 1
                    bStatus = gActiveCAD.SetCurrentEntity(giSelectedHandle)
                    gActiveCAD.SetSelected(giSelectedHandle, True)
                    '
                    GetPointBP(giSelectedHandle, giPointCounter, dpP0)
                    '
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y + 0.25
                    gActiveCAD.SetColor(-1, Color.Red)
                    gActiveCAD.SetLayer(-1, 45)
                    AddCircleBP(dpP0, dpP1)
                    gActiveCAD.SetLayer(-1, 1)
                    gActiveCAD.RedrawTool()
                    '
                    For iPoint = 0 To 19
                        ' The scan covers indices 0 to 19 whatever SizeCount is, so txtXCoor needs
                        ' 20 entries unless an enabled box is found sooner. Exit Sub ends the
                        ' routine once focus is set.
                        If txtXCoor(iPoint).Enabled = True Then
                            txtXCoor(iPoint).Focus()
                            Exit Sub
                        End If
                    Next iPoint
            End Select
            '
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    Friend Sub AddPointGradeRule()
        '   ******************************************************************
        '   * DESCRIPTION: Add a point grade rule routine to the database.
        '   ******************************************************************
        Dim iRecord As Integer = 0
        Dim iRuleNum As Integer = 0
        Dim sRuleDesc As String = ""
        '
        gsInputBoxLabel = "Enter a description for this grade rule."
        ' The dialog is modal, so gsInputBox is read only after it closes. An empty description
        ' cancels without saving.
        frmInput.ShowDialog()
        sRuleDesc = gsInputBox
        '
        If Len(sRuleDesc) = 0 Then Exit Sub
        '
        iRuleNum = GetLastRuleNum()
        ' The new rule takes the number one past the last stored rule. Example: a last rule of 7
        ' gives 8.
        iRuleNum = iRuleNum + 1
        '
        SaveNewPGRGradeRule(sRuleDesc, iRuleNum)
        '
        sMsg = "Rule number " & iRuleNum & " " & UCase(sRuleDesc) & " has been added to the table."
        ' The description is shown in upper case only in this message. It is passed to
        ' SaveNewPGRGradeRule as the user typed it.
        iResponse = CustomBox(sMsg, 1)
        '
        txtXCoor(0).Focus()
        ' The combo position is used as the rule number here and in UpdatePointGradeRule, so item
        ' N of cboPGRRules must be rule N.
        cboPGRRules.SelectedIndex = iRuleNum
    End Sub
    '
    Friend Sub UpdatePointGradeRule()
        '   ******************************************************************
        '   * DESCRIPTION: Update a point grade rule routine to the database.
        '   ******************************************************************
        Dim iRuleNum As Integer = 0
        Dim sRuleDesc As String = ""
        '
        iRuleNum = cboPGRRules.SelectedIndex
        ' The combo's text is used only in the confirmation message, so the message shows the
        ' rule's description rather than its number. With nothing selected, SelectedIndex is -1
        ' and that value is passed on as the rule number.
        sRuleDesc = cboPGRRules.Text
        '
        UpdatePGRGradeRule(iRuleNum)
        '
        sMsg = "Rule number " & sRuleDesc & " updated."
        iResponse = CustomBox(sMsg, 1)
        '
        txtXCoor(0).Focus()
    End Sub
    '
    Friend Sub ClearPointGradeGrid()
        '   **********************************************************
        '   * DESCRIPTION: Erase points from the drawing.
        '   **********************************************************
        Try
            sMsg = "Clear all points and reset to start?"
            ' Style 2 asks for confirmation, and the answer decides whether anything below runs.
            iResponse = CustomBox(sMsg, 2)
            ' Only response 2 clears. Any other answer leaves the points, marker and buttons
            ' untouched.
            If iResponse = 2 Then
                ' The marker circle goes first, then the layer 44 previews. Graded copies from
                ' GradePoints sit on the source layer and stay.
                EraseCircle()
                ErasePoints()
                '
                frmPointGrade.CAD1.SetLayer(-1, 1)
                frmPointGrade.btnGrade.Enabled = False
                frmPointGrade.btnAttach.Enabled = False
                frmPointGrade.btnStart.Enabled = True
                frmPointGrade.CAD1.RedrawTool()
                gbStart = True
                gbGrade = False
                gbAttach = False
                ' Buttons, flags and counter return to the state before StartPointGrade, so the
                ' next Start begins again at vertex 0.
                giPointCounter = 0
            Else
                Exit Sub
            End If
            '
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    Friend Sub GradePoints()
        '   ******************************************************************
        '   * DESCRIPTION: Create the grade points routine.
        '   ******************************************************************
        Dim lType As Long = -1
        Dim iPoint As Integer = 0
        Dim zColor As Color = Nothing
        Dim lHandle As Long = -1
        Dim bStatus As Boolean = False
        Dim iStyle As Integer = 0
        Dim sSymbolName As String = ""
        Dim dSymAngle As Double = 0.0
        Dim lPointLayer As Long = -1
        Dim lPointEntityType As Integer = 0
        Dim iSizeMultiplier As Integer = 0
        Dim iGradeXData As Integer = 0
        Dim iVersionLeft As Integer = 0
        Dim iVersionRight As Integer = 0
        Dim iVersion As Integer = 0
        Dim sTextString As String = ""
        Dim dTextHeight As Double = 0.0
        Dim sTextFont As String = ""
        Dim dTextAngle As Double = 0.0
        Dim iTextJust As Integer = 0
        '
        Try
            ' The line width is set once before any copy is added, so it applies to every graded
            ' copy of this entity.
            gActiveCAD.SetLineWidth(-1, glEWidth)
            lType = gActiveCAD.GetKind(giSelectedHandle)
            '
            gActiveCAD.SetCurrentEntity(giSelectedHandle)
            ' XData 0 of the source must be numeric, or CInt throws and the Catch stops before any
            ' copy is drawn.
            lPointEntityType = CInt(gActiveCAD.GetXData(giSelectedHandle, 0))
            ' Only the first two characters of XData 0's decimal text are kept. For example, 1234
            ' gives 12, and a one-digit value stays as it is.
            iSizeMultiplier = CInt(Mid(CStr(lPointEntityType), 1, 2))
            ' The source layer is read once and reused for every size's copy.
            lPointLayer = gActiveCAD.GetLayer(giSelectedHandle)
            ' XData 5 of the source is copied to the new line and symbol copies when it is
            ' positive. The other kinds never receive it.
            iGradeXData = CInt(gActiveCAD.GetXData(giSelectedHandle, 5))
            '
            For iPoint = 0 To udtRuleTable.SizeCount - 1
                ' The kind decides which array pairs are read back. They must have been filled by
                ' ApplyPoints for this same entity. For any other kind, the loop adds nothing.
                Select Case lType
                    Case 1
                        '   Add line.
                        dpP0.X = PointX0(iPoint)
                        ' Pair 0 is vertex 0 and pair 1 is vertex 1, each already offset for this
                        ' size.
                        dpP0.Y = PointY0(iPoint)
                        dpP1.X = PointX1(iPoint)
                        dpP1.Y = PointY1(iPoint)
                        '
                        zColor = udtSizeRange.Colors(iPoint)
                        ' Copies go on the source entity's layer rather than the preview layer 44.
                        ' ErasePoints after the loop therefore leaves them in place, unless the
                        ' source itself sits on layer 44.
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        gActiveCAD.SetColor(-1, zColor)
                        '
                        iStyle = SetLineType(iPoint)
                        ' Each size also gets its own line type from SetLineType, alongside its
                        ' colour.
                        gActiveCAD.SetLineType(-1, iStyle)
                        AddLineBP(dpP0, dpP1)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        '
                        iVersionLeft = iSizeMultiplier
                        ' The tag is the two leading digits of the source's XData 0 followed by 50
                        ' plus the size index. Example: source XData 0 of 1234 and size index 3
                        ' give "12" & "53" = 1253; size index 0 gives 50. A size index of 50 or
                        ' more adds a third digit to the suffix.
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        ' XData 4 holds 50 plus the size index on its own.
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                        '
                        If iGradeXData > 0 Then
                            bStatus = gActiveCAD.SetXData(lHandle, 5, iGradeXData)
                        End If

                    ' The arc is rebuilt from vertices 0, 1 and 2 in the same order ApplyPoints
                    ' stored them in pairs 2, 3 and 4.
                    Case 8
                        '   Add arc.
                        dpP0.X = PointX2(iPoint)
                        dpP0.Y = PointY2(iPoint)
                        dpP1.X = PointX3(iPoint)
                        dpP1.Y = PointY3(iPoint)
                        dpP2.X = PointX4(iPoint)
                        dpP2.Y = PointY4(iPoint)
                        '
                        zColor = udtSizeRange.Colors(iPoint)
                        gActiveCAD.SetColor(-1, zColor)
                        ' Colour and layer are set in the reverse order from the line branch. Both
                        ' come before AddArcBP, so the result is the same.
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        '
                        iStyle = SetLineType(iPoint)
                        gActiveCAD.SetLineType(-1, iStyle)
                        AddArcBP(dpP0, dpP1, dpP2)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        '
                        iVersionLeft = iSizeMultiplier
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                    ' The circle is rebuilt from the two vertices stored in pairs 5 and 6, taken
                    ' in the order GetPointBP returned them.
                    Case 3
                        '   Add circle.
                        dpP0.X = PointX5(iPoint)
                        dpP0.Y = PointY5(iPoint)
                        dpP1.X = PointX6(iPoint)
                        dpP1.Y = PointY6(iPoint)
                        '
                        zColor = udtSizeRange.Colors(iPoint)
                        gActiveCAD.SetColor(-1, zColor)
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        '
                        iStyle = SetLineType(iPoint)
                        gActiveCAD.SetLineType(-1, iStyle)
                        AddCircleBP(dpP0, dpP1)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        '
                        iVersionLeft = iSizeMultiplier
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                    ' No size colour is set for symbol copies. Only position, name, rotation and
                    ' XData are taken over.
                    Case 14
                        '   Add symbol.
                        dpP0.X = PointX7(iPoint)
                        dpP0.Y = PointY7(iPoint)
                        '
                        sSymbolName = gActiveCAD.GetSymbolName(giSelectedHandle)
                        dSymAngle = gActiveCAD.GetSymAngle(giSelectedHandle)
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        AddSymbolBP(sSymbolName, dpP0)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        ' The angle can only be applied to the new handle after insertion; this
                        ' copies the source's rotation.
                        bStatus = gActiveCAD.SetSymAngle(lHandle, dSymAngle)
                        '
                        iVersionLeft = iSizeMultiplier
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                        '
                        If iGradeXData > 0 Then
                            bStatus = gActiveCAD.SetXData(lHandle, 5, iGradeXData)
                        End If
                    Case 7
                        '   Add text.
                        dpP0.X = PointX8(iPoint)
                        dpP0.Y = PointY8(iPoint)
                        '
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        ' Angle, font, height, justification and string all come from the source,
                        ' so copies differ only in position and colour.
                        dTextAngle = gActiveCAD.GetTextAngle(giSelectedHandle)
                        sTextFont = gActiveCAD.GetTextFont(giSelectedHandle)
                        dTextHeight = gActiveCAD.GetTextHeight(giSelectedHandle)
                        iTextJust = gActiveCAD.GetTextJustification(giSelectedHandle)
                        sTextString = gActiveCAD.GetTextString(giSelectedHandle)
                        '
                        gActiveCAD.SetTextAngle(-1, dTextAngle)
                        gActiveCAD.SetTextFont(-1, sTextFont)
                        gActiveCAD.SetTextHeight(-1, dTextHeight)
                        gActiveCAD.SetTextJustification(-1, iTextJust)
                        '
                        zColor = udtSizeRange.Colors(iPoint)
                        gActiveCAD.SetColor(-1, zColor)
                        AddTextBP(dpP0, sTextString)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        '
                        iVersionLeft = iSizeMultiplier
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                        '
                    Case 2
                        '   Add point.
                        dpP0.X = PointX9(iPoint)
                        dpP0.Y = PointY9(iPoint)
                        zColor = udtSizeRange.Colors(iPoint)
                        gActiveCAD.SetLayer(-1, lPointLayer)
                        gActiveCAD.SetColor(-1, zColor)
                        AddPointBP(dpP0)
                        '
                        gActiveCAD.Last(lHandle)
                        gActiveCAD.SetCurrentEntity(lHandle)
                        '
                        iVersionLeft = iSizeMultiplier
                        iVersionRight = CInt(CStr(iVersionLeft) & CStr(50 + iPoint))
                        '
                        bStatus = gActiveCAD.SetXData(lHandle, 0, iVersionRight)
                        bStatus = gActiveCAD.SetXData(lHandle, 4, 50 + iPoint)
                End Select
            Next iPoint
            '
            EraseCircle()
            ErasePoints()
            gActiveCAD.SetLayer(-1, 1)
            frmPointGrade.btnStart.Enabled = True
            frmPointGrade.btnGrade.Enabled = False
            frmPointGrade.btnAttach.Enabled = False
            gbStart = True
            gbGrade = False
            gbAttach = False
            ' When the loop completes, iPoint is one past the last index, which equals SizeCount,
            ' so Labels is enabled.
            If iPoint = udtRuleTable.SizeCount Then
                frmPointGrade.btnLabels.Enabled = True
            End If
            gbLabels = True
            gActiveCAD.RedrawTool()
            '
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    Friend Sub ErasePoints()
        '   **********************************************************
        '   * DESCRIPTION: Erase points from the drawing.
        '   **********************************************************
        Dim bStatus As Boolean = False
        '
        If gActiveCAD.GetLayerHasData(44) Then
            ' Nothing is done when layer 44 holds no data, so the selection and the filter are
            ' left as they were.
            gActiveCAD.SetLayer(-1, 44)
            gActiveCAD.ClearSelectionFilter()
            ' Prior selections, such as the source entity, are dropped first, so EraseTool removes
            ' only what the filtered SelectAll picks.
            bStatus = gActiveCAD.DeSelectAll()
            ' The filter limits SelectAll to layer 44, so only preview points are erased.
            gActiveCAD.SetSelectionFilter(-1, 44, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bStatus = gActiveCAD.SelectAll()
            ' If layer 44 matched nothing, no erase runs, but the filter is still cleared below.
            If gActiveCAD.IsAnythingSelected = True Then
                ' EraseTool acts on the current selection, which at this point is the layer 44
                ' content only.
                gActiveCAD.EraseTool()
            End If
            ' The selection and filter are cleared again so that later picks are not limited to
            ' layer 44.
            bStatus = gActiveCAD.DeSelectAll()
            gActiveCAD.ClearSelectionFilter()
        End If
    End Sub

End Module
