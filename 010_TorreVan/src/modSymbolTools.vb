' Fills the docking panel's symbol picker with built-in pattern marks and saved symbol files,
' draws the picked mark at the shared point gdpP0, and edits symbol instances already in the
' drawing. DrawSymbols reads the panel's length, offset, copies, diameter and direction fields,
' converts the measurements to drawing units and dispatches on the picker text to DrawGrainline,
' DrawButtonhole, DrawCircleSymbols or DrawPlaceOnFold, or places a file symbol by name. Each of
' those four routines adds lines or circles, selects them, and turns the selection into a new
' symbol definition named from the mark's label plus a count of existing definitions containing
' that label, then clears the selection. The flip, rotate, scale and tilt routines walk the
' current selection and change only entities whose kind is 14. The labels LoadSymbols adds are the
' same strings DrawSymbols and DrawButtonhole test, so they must stay identical.
Option Strict Off
Option Explicit On

Module modSymbolTools
    ''' <summary>
    ''' Message text shared by every prompt in this module; each guard fills it and passes it to
    ''' CustomBox with 1 before leaving its routine.
    ''' </summary>
    Private sMsg As String = ""
    ''' <summary>
    ''' Receives what CustomBox returns for those prompts.
    ''' </summary>
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Rebuilds the picker from scratch. The seven built-in labels come first, so they always hold
    ''' indexes 0 to 6, followed by one entry for each name in lstSymbolFiles. Those file entries
    ''' are the bare names that DrawSymbols' Case Else later passes to SymbolPlace.
    ''' </summary>
    Friend Sub LoadSymbols()

        Dim iSymbolCount As Integer = 0
        Dim i As Integer = 0
        Dim sTempString As String = ""
        Dim iPos As Integer = 0
        Dim iLen As Integer = 0

        ' Clearing first keeps repeated calls from doubling the list.
        frmDocker.cboYP.Properties.Items.Clear()
        frmDocker.cboYP.Properties.Items.Add("Vertical Buttonhole")
        frmDocker.cboYP.Properties.Items.Add("Horizontal Buttonhole")
        frmDocker.cboYP.Properties.Items.Add("Circle")
        frmDocker.cboYP.Properties.Items.Add("Drill Hole")
        frmDocker.cboYP.Properties.Items.Add("One-way Grain")
        frmDocker.cboYP.Properties.Items.Add("Two-way Grain")
        frmDocker.cboYP.Properties.Items.Add("Place on Fold")

        'load symbols from folder
        getSymbolFiles()
        'Function for loading all saved symbols into an array
        iSymbolCount = frmDocker.lstSymbolFiles.Items.Count

        ' With an empty file list, only the built-in labels remain in the picker.
        If iSymbolCount > 0 Then
            Dim myArray(iSymbolCount) As String

            For i = 0 To iSymbolCount - 1
                ' The list is walked by moving its selection. It ends with its last entry
                ' selected.
                frmDocker.lstSymbolFiles.SelectedIndex = i
                sTempString = frmDocker.lstSymbolFiles.SelectedItem.ToString
                ' The name is cut at its first dot. For "Arrow.sym", InStr gives 6, the length
                ' becomes 5, and Mid keeps "Arrow". A name such as "a.b.sym" becomes just "a".
                iPos = InStr(1, sTempString, ".")
                iLen = iPos - 1
                sTempString = Mid(sTempString, 1, iLen)
                frmDocker.cboYP.Properties.Items.Add(Trim(sTempString))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Fills lstSymbolFiles with the bare file names, without folder, from the Symbols folder under
    ''' gsSystemPath that pass IsFileExtensionValid, in the order Directory.GetFiles returns them.
    ''' The list is cleared only when the folder exists, so a missing folder leaves its earlier
    ''' contents for LoadSymbols to read.
    ''' </summary>
    Friend Sub getSymbolFiles()
        Dim dPath As String

        dPath = gsSystemPath & "\Patterns\Symbols"
        Try
            If IO.Directory.Exists(dPath) Then
                Dim aStrings() As String
                Dim sRow As String
                Dim FI As System.IO.FileInfo
                Dim sfile As String

                ' GetFiles with only a path lists the top folder alone, so files in subfolders are
                ' not offered.
                aStrings = IO.Directory.GetFiles(dPath)
                sRow = ""
                frmDocker.lstSymbolFiles.Items.Clear()

                For Each sRow In aStrings
                    FI = New System.IO.FileInfo(sRow)
                    sfile = FI.Name

                    'Val Routine to check Extension
                    If IsFileExtensionValid(FI.Name) = True Then
                        frmDocker.lstSymbolFiles.Items.Add(sfile)
                        sRow = Nothing
                    End If
                Next
            End If
        Catch ex As Exception
            ' A failure while reading the folder is reported through GeneralError with this
            ' routine's name. The list may then be left partly filled.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the panel fields and hands them to the routine for the picked label. Copies are a
    ''' plain count. Direction is 0 when optYPDirection0 is checked, 1 for optYPDirection1, and
    ''' stays 0 if neither is. A non-numeric field makes CDbl or CInt throw before any drawing call,
    ''' so the Catch reports it through GeneralError and nothing is drawn.
    ''' </summary>
    Friend Sub DrawSymbols()
        Dim iGeometry As Integer = 0
        Dim iCount As Integer = 0
        Dim dSymDiameter As Double = 0

        Dim dSymLength As Double = 0
        Dim dSymOffset As Double = 0
        Dim iSymCopies As Integer = 0
        Dim iSymDirection As Integer = 0
        Dim sSymbolPicked As String = ""
        Dim bRet As Boolean = False
        Dim dpSympt As New Point2d

        Try

            ' This matches on the exact display text, so these labels must stay in step with the
            ' items LoadSymbols adds. Lengths are divided by udtGlobal.dUnits to get drawing
            ' units: with dUnits 10, a typed 50 becomes 5.
            ' The copies are spaced by the typed offset.
            If frmDocker.txtYPOffset.Text <> "" Then dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
            ' A label not listed below falls to Case Else, and that is how file-based symbols from
            ' LoadSymbols arrive.
            Select Case (frmDocker.cboYP.Text)
                ' Geometry 1 tells DrawGrainline to put barbs at the start only. The value 2 in
                ' the next case adds them at the far end too.
                Case ("One-way Grain")
                    iGeometry = 1
                    ' Length is required for grains. An empty box shows the prompt and returns
                    ' before anything is drawn.
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    Call DrawGrainline("One-way Grain", iGeometry, dSymLength, iSymDirection)
                Case ("Two-way Grain")
                    iGeometry = 2
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    Call DrawGrainline("Two-way Grain", iGeometry, dSymLength, iSymDirection)
                ' DrawButtonhole reads cboYP.Text again to choose the orientation, so only the
                ' measurements and counts go through its arguments.
                Case ("Vertical Buttonhole")
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If iSymCopies > 1 And frmDocker.txtYPOffset.Text = "" Then
                        sMsg = "Please enter an offset distance."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    ' An empty copies box leaves the count at 0. DrawButtonhole's copy loop then
                    ' runs no times.
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    DrawButtonhole(dSymLength, dSymOffset, iSymCopies, iSymDirection)
                Case ("Horizontal Buttonhole")
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If iSymCopies > 1 And frmDocker.txtYPOffset.Text = "" Then
                        sMsg = "Please enter an offset distance."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    Call DrawButtonhole(dSymLength, dSymOffset, iSymCopies, iSymDirection)
                ' Circle and drill hole require no field. An empty diameter stays 0 and is passed
                ' as it is.
                Case ("Circle")
                    If iSymCopies > 1 And frmDocker.txtYPOffset.Text = "" Then
                        sMsg = "Please enter an offset distance."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If frmDocker.txtYPDiam.Text <> "" Then
                        dSymDiameter = CDbl(frmDocker.txtYPDiam.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If

                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If

                    ' The label passed here decides both the layer and the prefix of the new
                    ' definition names in DrawCircleSymbols.
                    Call DrawCircleSymbols("Circle", dSymDiameter, dSymOffset, iSymCopies, iSymDirection)
                ' Both spellings are accepted, but "Drill Holes" is what gets passed on, because
                ' that is the text DrawCircleSymbols tests to choose its layer.
                Case "Drill Holes", "Drill Hole"
                    If iSymCopies > 1 And frmDocker.txtYPOffset.Text = "" Then
                        sMsg = "Please enter an offset distance."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                    If frmDocker.txtYPDiam.Text <> "" Then
                        dSymDiameter = CDbl(frmDocker.txtYPDiam.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If

                    Call DrawCircleSymbols("Drill Holes", dSymDiameter, dSymOffset, iSymCopies, iSymDirection)
                ' Place on Fold uses only length and direction. The copies and offset fields play
                ' no part.
                Case ("Place on Fold")
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If
                    Call DrawPlaceOnFold(dSymLength, iSymDirection)
                ' File symbols: each copy is placed by name with SymbolPlace, starting at gdpP0
                ' and stepping by the offset. Direction 0 steps down and direction 1 steps right.
                Case Else
                    sSymbolPicked = (frmDocker.cboYP.Text)
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If frmDocker.txtYPLength.Text <> "" Then
                        dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked = True Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked = True Then
                        iSymDirection = 1
                    End If

                    ' Working on a separate point keeps gdpP0 itself unchanged for later calls.
                    dpSympt.X = gdpP0.X
                    dpSympt.Y = gdpP0.Y
                    ' Example: with gdpP0 at (10, 20), an offset of 5 after conversion, 3 copies
                    ' and direction 0, symbols go at (10, 20), (10, 15) and (10, 10). An empty
                    ' copies box places none.
                    For iCount = 0 To iSymCopies - 1
                        bRet = gActiveCAD.SymbolPlace(sSymbolPicked, dpSympt.X, dpSympt.Y)
                        Select Case iSymDirection
                            Case 0 'Vertical
                                dpSympt.Y = dpSympt.Y - dSymOffset
                            Case 1 'Horizontal
                                dpSympt.X = dpSympt.X + dSymOffset
                        End Select
                    Next iCount
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws iSymCopies circles starting at gdpP0 and turns each into its own symbol definition.
    ''' Layer and colour are set once for the run. Each pass then adds a circle, selects only it,
    ''' names and creates the definition, and deselects so the next pass starts with an empty
    ''' selection.
    ''' </summary>
    Friend Sub DrawCircleSymbols(ByRef sSymbolPicked As String, ByRef dSymDiameter As Double, ByRef dSymOffset As Double, ByRef iSymCopies As Integer, ByRef iSymDirection As Integer)
        Dim lCEHandle As Long = -1
        Dim dSymDef As String = ""
        Dim bRet As Boolean = False
        Dim symdefcount As Long = -1
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim iSymCount As Integer = 0
        Dim iSymPos As Integer = 0

        Dim dpSymPt As New Point2d
        Dim dpSymPt2 As New Point2d

        Try
            dpSymPt.X = gdpP0.X
            dpSymPt.Y = gdpP0.Y

            dpSymPt2.X = gdpP0.X
            dpSymPt2.Y = gdpP0.Y

            ' Circles go on layer 16, and drill holes on layer 13, the same layer ChangeDrillHoles
            ' uses. Any other label leaves the layer and colour as they were.
            Select Case sSymbolPicked
                Case "Circles", "Circle"
                    gActiveCAD.SetLayer(-1, 16)
                    gActiveCAD.SetColor(-1, Color.Black)
                Case ("Drill Holes")
                    gActiveCAD.SetLayer(-1, 13)
                    gActiveCAD.SetColor(-1, Color.Black)
            End Select

            ' In direction 0 the second point sits half the diameter to the right of the first,
            ' and both move down by the offset after each circle. Example: gdpP0 (0, 0), diameter
            ' 0.5 and offset 2 give pairs (0, 0)-(0.25, 0), then (0, -2)-(0.25, -2). Direction 1
            ' puts the second point above instead and moves right.
            For k = 0 To iSymCopies - 1
                Select Case iSymDirection
                    Case 0

                        dpSymPt2.X = gdpP0.X + (dSymDiameter / 2)
                        Call AddCircleBP(dpSymPt, dpSymPt2)
                        dpSymPt.Y = dpSymPt.Y - (dSymOffset)
                        dpSymPt2.Y = dpSymPt2.Y - (dSymOffset)
                    Case 1
                        dpSymPt2.Y = gdpP0.Y + (dSymDiameter / 2)
                        Call AddCircleBP(dpSymPt, dpSymPt2)
                        dpSymPt.X = dpSymPt.X + dSymOffset
                        dpSymPt2.X = dpSymPt2.X + dSymOffset
                End Select
                ' Last returns the newest entity, the circle just added. It must be the only
                ' selected entity when the definition is created.
                gActiveCAD.Last(lCEHandle)
                gActiveCAD.SetCurrentEntity(lCEHandle)
                bRet = gActiveCAD.SetSelected(lCEHandle, True)
                ' Definitions whose names contain the label, in any letter case, are counted to
                ' number the new one. With Circle0 and Circle1 present, the next name is Circle2.
                ' iSymCount is not reset inside the copy loop, so each pass adds its matches to
                ' the total from earlier passes.
                symdefcount = gActiveCAD.GetSymbolDefinitionCount()
                dSymDef = gActiveCAD.GetFirstSymbolDefName
                For i = 0 To symdefcount - 1
                    iSymPos = InStr(1, dSymDef, sSymbolPicked, vbTextCompare)
                    If iSymPos > 0 Then
                        iSymCount = iSymCount + 1
                    End If
                    dSymDef = gActiveCAD.GetNextSymbolDefName
                Next i

                dSymDef = sSymbolPicked & iSymCount
                ' The definition is built while only the new circle is selected.
                ' SetDoNotExplodeDef is then applied to it by the same name.
                bRet = gActiveCAD.SymbolCreateAutoRefPoint(dSymDef)
                gActiveCAD.SetDoNotExplodeDef(dSymDef, True)
                bRet = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            Next k
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Marks an existing entity as a drill hole: layer 13, colour colDrillHole, made current and
    ''' selected, with extended data slot 5 set to 10. The values this module writes to slot 5 are
    ''' 10 here, 11 on buttonhole main lines and 12 on place-on-fold main lines.
    ''' </summary>
    Friend Sub ChangeDrillHoles(ByRef EHandle As Long, ByRef dpP0 As Point2d)
        Dim bRet As Boolean = False
        Dim bID As Integer = 0

        gActiveCAD.SetLayer(EHandle, 13)
        gActiveCAD.SetColor(EHandle, colDrillHole)
        gActiveCAD.SetCurrentEntity(EHandle)
        bRet = gActiveCAD.SetSelected(EHandle, True)
        bID = 10
        bRet = gActiveCAD.SetXData(EHandle, 5, bID)
    End Sub
    ''' <summary>
    ''' Draws iSymCopies buttonholes and makes each one its own definition. Each is a main line of
    ''' the given length with a 0.25-long crossbar at each end. A vertical buttonhole runs down from
    ''' gdpP0 with horizontal bars, and a horizontal one runs left from gdpP0 with vertical bars.
    ''' iSymDirection picks the direction the copies repeat in, separately from the orientation.
    ''' </summary>
    Friend Sub DrawButtonhole(ByRef dSymLength As Double, ByRef dSymOffset As Double, ByRef iSymCopies As Integer, ByRef iSymDirection As Integer)
        Dim lCEHandle As Long = -1
        Dim dSymDef As String = ""
        Dim bRet As Boolean = False
        Dim symdefcount As Long = -1
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim iSymCount As Integer = 0
        Dim iSymPos As Integer = 0
        Dim dpSymPt As New Point2d
        Dim dpSymPt2 As New Point2d
        Dim dpSymStartPt As New Point2d
        Dim dpSymEndPt As New Point2d
        Dim bID As Integer = 0

        Try
            gActiveCAD.SetLayer(-1, 16)
            gActiveCAD.SetColor(-1, Color.Black)
            ' The orientation comes from the picker text rather than from an argument.
            Select Case frmDocker.cboYP.Text
                Case ("Vertical Buttonhole")
                    dpSymPt.X = gdpP0.X
                    dpSymPt.Y = gdpP0.Y

                    dpSymPt2.X = gdpP0.X
                    dpSymPt2.Y = gdpP0.Y - dSymLength

                Case ("Horizontal Buttonhole")
                    dpSymPt.X = gdpP0.X
                    dpSymPt.Y = gdpP0.Y

                    dpSymPt2.X = gdpP0.X - dSymLength
                    dpSymPt2.Y = gdpP0.Y

            End Select

            For k = 0 To iSymCopies - 1
                Select Case iSymDirection
                    Case 0
                        Call AddLineBP(dpSymPt, dpSymPt2)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)
                        ' Only the main line gets 11 in slot 5. The crossbars carry no tag.
                        bID = 11
                        bRet = gActiveCAD.SetXData(lCEHandle, 5, bID)
                        Select Case (frmDocker.cboYP.Text)
                            Case ("Vertical Buttonhole")
                                ' Each bar is centred on its end point, 0.125 to either side,
                                ' giving a length of 0.25 in drawing units whatever dUnits is.
                                dpSymStartPt.X = dpSymPt.X - 0.125
                                dpSymStartPt.Y = dpSymPt.Y
                                dpSymEndPt.X = dpSymPt.X + 0.125
                                dpSymEndPt.Y = dpSymPt.Y
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                dpSymStartPt.X = dpSymPt2.X - 0.125
                                dpSymStartPt.Y = dpSymPt2.Y
                                dpSymEndPt.X = dpSymPt2.X + 0.125
                                dpSymEndPt.Y = dpSymPt2.Y
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                ' Vertical copies going down: the next start is the offset below
                                ' this end, and the next end a further length below, so the gap
                                ' between buttonholes equals the offset. Example: gdpP0 (0, 10),
                                ' length 2 and offset 1 give (0, 10)-(0, 8), then (0, 7)-(0, 5).
                                dpSymPt.Y = dpSymPt2.Y - (dSymOffset)
                                dpSymPt2.Y = dpSymPt2.Y - (dSymLength + dSymOffset)

                            Case ("Horizontal Buttonhole")
                                dpSymStartPt.X = dpSymPt.X
                                dpSymStartPt.Y = dpSymPt.Y - 0.125
                                dpSymEndPt.X = dpSymPt.X
                                dpSymEndPt.Y = dpSymPt.Y + 0.125
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                dpSymStartPt.X = dpSymPt2.X
                                dpSymStartPt.Y = dpSymPt2.Y - 0.125
                                dpSymEndPt.X = dpSymPt2.X
                                dpSymEndPt.Y = dpSymPt2.Y + 0.125
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                ' Horizontal copies going down keep the same X span and move both
                                ' ends down by the offset. With offset 1, (0, 10)-(-2, 10) becomes
                                ' (0, 9)-(-2, 9).
                                dpSymPt.Y = dpSymPt2.Y - (dSymOffset)
                                dpSymPt2.Y = dpSymPt2.Y - dSymOffset
                        End Select
                        gActiveCAD.RedrawTool()
                    Case 1
                        Call AddLineBP(dpSymPt, dpSymPt2)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)
                        bID = 11
                        bRet = gActiveCAD.SetXData(lCEHandle, 5, bID)

                        Select Case (frmDocker.cboYP.Text)
                            Case ("Vertical Buttonhole")
                                dpSymStartPt.X = dpSymPt.X - 0.125
                                dpSymStartPt.Y = dpSymPt.Y
                                dpSymEndPt.X = dpSymPt.X + 0.125
                                dpSymEndPt.Y = dpSymPt.Y
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                dpSymStartPt.X = dpSymPt2.X - 0.125
                                dpSymStartPt.Y = dpSymPt2.Y
                                dpSymEndPt.X = dpSymPt2.X + 0.125
                                dpSymEndPt.Y = dpSymPt2.Y
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)
                                ' Vertical copies going right: both ends share one X, so taking
                                ' the start from the end only shifts the line right by the offset.
                                ' With offset 1, (0, 10)-(0, 8) becomes (1, 10)-(1, 8).
                                dpSymPt.X = dpSymPt2.X + dSymOffset
                                dpSymPt2.X = dpSymPt2.X + (dSymOffset)
                            Case ("Horizontal Buttonhole")
                                dpSymStartPt.X = dpSymPt.X
                                dpSymStartPt.Y = dpSymPt.Y - 0.125
                                dpSymEndPt.X = dpSymPt.X
                                dpSymEndPt.Y = dpSymPt.Y + 0.125
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)

                                dpSymStartPt.X = dpSymPt2.X
                                dpSymStartPt.Y = dpSymPt2.Y - 0.125
                                dpSymEndPt.X = dpSymPt2.X
                                dpSymEndPt.Y = dpSymPt2.Y + 0.125
                                Call AddLineBP(dpSymStartPt, dpSymEndPt)
                                gActiveCAD.Last(lCEHandle)
                                gActiveCAD.SetCurrentEntity(lCEHandle)
                                bRet = gActiveCAD.SetSelected(lCEHandle, True)
                                ' Horizontal copies going right step by length plus offset so they
                                ' do not overlap. With length 2 and offset 1, (0, 10)-(-2, 10)
                                ' becomes (3, 10)-(1, 10), leaving a gap of 1.
                                dpSymPt.X = dpSymPt.X + (dSymLength + dSymOffset)
                                dpSymPt2.X = dpSymPt2.X + (dSymLength + dSymOffset)
                        End Select
                End Select

                ' Vertical and horizontal buttonholes share one count, because any definition
                ' containing "Buttonhole" matches. As in DrawCircleSymbols, the count carries over
                ' from earlier copies.
                symdefcount = gActiveCAD.GetSymbolDefinitionCount()
                dSymDef = gActiveCAD.GetFirstSymbolDefName
                For i = 0 To symdefcount - 1
                    iSymPos = InStr(1, dSymDef, "Buttonhole", vbTextCompare)
                    If iSymPos > 0 Then
                        iSymCount = iSymCount + 1
                    End If
                    dSymDef = gActiveCAD.GetNextSymbolDefName
                Next i

                ' The V or H prefix records the orientation, and the number is the shared count.
                Select Case (frmDocker.cboYP.Text)
                    Case ("Vertical Buttonhole")
                        dSymDef = "VButtonhole" & iSymCount
                    Case ("Horizontal Buttonhole")
                        dSymDef = "HButtonhole" & iSymCount
                End Select
                bRet = gActiveCAD.SymbolCreateAutoRefPoint(dSymDef)
                gActiveCAD.SetDoNotExplodeDef(dSymDef, True)
                bRet = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            Next k
            ' This final DeSelectAll also runs when the copy count is 0 and the loop never
            ' started.
            bRet = gActiveCAD.DeSelectAll()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a bracket and turns its three lines into one definition. The main line runs the given
    ''' length from gdpP0, down for direction 0 or right for 1, and is tagged 12 in slot 5, with a
    ''' 0.25 leg at each end. Example: direction 0, gdpP0 (0, 0) and length 4 give (0, 0)-(0, -4),
    ''' with legs to (0.25, 0) and (0.25, -4).
    ''' </summary>
    Friend Sub DrawPlaceOnFold(ByRef dSymLength As Double, ByRef iSymDirection As Integer)
        Dim lCEHandle As Long = -1
        Dim dSymDef As String = ""
        Dim bRet As Boolean = False
        Dim bID As Integer = 0
        Dim iGeomCount As Integer = 0
        Dim iSymPos As Integer = 0
        Dim iSymCount As Integer = 0
        Dim i As Integer = 0
        Dim dpSymPt As New Point2d
        Dim dpSymPt2 As New Point2d

        Try
            gActiveCAD.SetLayer(-1, 16)
            gActiveCAD.SetColor(-1, colSymbols)
            Select Case iSymDirection
                Case 0
                    dpSymPt2.X = gdpP0.X
                    dpSymPt2.Y = gdpP0.Y - dSymLength
                Case 1
                    dpSymPt2.X = gdpP0.X + dSymLength
                    dpSymPt2.Y = gdpP0.Y
            End Select

            Call AddLineBP(gdpP0, dpSymPt2)
            gActiveCAD.Last(lCEHandle)
            gActiveCAD.SetCurrentEntity(lCEHandle)
            bRet = gActiveCAD.SetSelected(lCEHandle, True)
            bID = 12
            bRet = gActiveCAD.SetXData(lCEHandle, 5, bID)

            ' Both legs point the same way: right for a vertical main line and down for a
            ' horizontal one.
            Select Case iSymDirection
                Case 0
                    dpSymPt.X = gdpP0.X + 0.25
                    dpSymPt.Y = gdpP0.Y
                Case 1
                    dpSymPt.X = gdpP0.X
                    dpSymPt.Y = gdpP0.Y - 0.25
            End Select
            Call AddLineBP(gdpP0, dpSymPt)
            gActiveCAD.Last(lCEHandle)
            gActiveCAD.SetCurrentEntity(lCEHandle)
            bRet = gActiveCAD.SetSelected(lCEHandle, True)

            Select Case iSymDirection
                Case 0
                    dpSymPt.X = dpSymPt2.X + 0.25
                    dpSymPt.Y = dpSymPt2.Y
                Case 1
                    dpSymPt.X = dpSymPt2.X
                    dpSymPt.Y = dpSymPt2.Y - 0.25
            End Select
            Call AddLineBP(dpSymPt, dpSymPt2)
            gActiveCAD.Last(lCEHandle)
            gActiveCAD.SetCurrentEntity(lCEHandle)
            bRet = gActiveCAD.SetSelected(lCEHandle, True)

            ' Every definition with "Place on Fold" anywhere in its name is counted. With two
            ' already present, the new one is named Place on Fold2.
            iGeomCount = gActiveCAD.GetSymbolDefinitionCount()
            Dim myDefs(iGeomCount) As String
            dSymDef = gActiveCAD.GetFirstSymbolDefName

            For i = 0 To iGeomCount - 1
                iSymPos = InStr(1, dSymDef, "Place on Fold", vbTextCompare)
                If iSymPos > 0 Then
                    iSymCount = iSymCount + 1
                End If
                dSymDef = gActiveCAD.GetNextSymbolDefName
            Next i

            dSymDef = "Place on Fold" & iSymCount
            bRet = gActiveCAD.SymbolCreateAutoRefPoint(dSymDef)
            gActiveCAD.SetDoNotExplodeDef(dSymDef, True)
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a grain arrow as one definition. The main line runs the given length from gdpP0, down
    ''' for direction 0 or right for 1, with two barbs at gdpP0 and, when iGrainType is 2, two more
    ''' at the far end. sSymbolPicked is both the count key and the name prefix, so One-way Grain
    ''' and Two-way Grain are numbered separately.
    ''' </summary>
    Friend Sub DrawGrainline(ByRef sSymbolPicked As String, ByRef iGrainType As Integer, ByRef dSymLength As Double, ByRef iSymDirection As Integer)
        Dim lCEHandle As Long = -1
        Dim dSymDef As String = ""
        Dim bRet As Boolean = False
        Dim iGeomCount As Integer = 0
        Dim iSymPos As Integer = 0
        Dim iSymCount As Integer = 0
        Dim i As Integer = 0
        Dim dpSymStartPt As New Point2d
        Dim dpSymEndPt As New Point2d
        Dim dpTempEndPt As New Point2d
        Dim dpTempStartPt As New Point2d

        Try
            gActiveCAD.SetLayer(-1, 16)
            gActiveCAD.SetColor(-1, colSymbols)
            Select Case iSymDirection
                Case 0
                    dpSymStartPt.X = gdpP0.X
                    dpSymStartPt.Y = gdpP0.Y

                    dpSymEndPt.X = gdpP0.X
                    dpSymEndPt.Y = gdpP0.Y - dSymLength
                    Call AddLineBP(dpSymStartPt, dpSymEndPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    dpTempEndPt.X = dpSymStartPt.X - 0.25
                    dpTempEndPt.Y = dpSymStartPt.Y
                    dpTempStartPt.X = dpSymStartPt.X
                    dpTempStartPt.Y = dpSymStartPt.Y
                    ' For each barb, LinePt gets a base point, a reference point 0.25 away across
                    ' the main line, a length of 0.25 and an angle of 45 or -45 degrees converted
                    ' to radians. Its last argument is the variable that AddLineBP then draws from
                    ' to the base.
                    Call LinePt(dpTempStartPt, dpTempEndPt, 0.25, DEG2RAD(45), dpTempEndPt)
                    Call AddLineBP(dpTempEndPt, dpTempStartPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    dpTempEndPt.X = dpSymStartPt.X
                    dpTempEndPt.Y = dpSymStartPt.Y
                    dpTempStartPt.X = dpSymStartPt.X + 0.25
                    dpTempStartPt.Y = dpSymStartPt.Y
                    ' The second barb at the start uses the reference on the opposite side and the
                    ' opposite angle sign.
                    Call LinePt(dpTempEndPt, dpTempStartPt, 0.25, DEG2RAD(-45), dpTempStartPt)
                    Call AddLineBP(dpTempEndPt, dpTempStartPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    ' Two-way grains repeat the pair at the far end, with the angle signs swapped
                    ' compared with the start.
                    If iGrainType = 2 Then
                        dpTempEndPt.X = dpSymEndPt.X - 0.25
                        dpTempEndPt.Y = dpSymEndPt.Y
                        dpTempStartPt.X = dpSymEndPt.X
                        dpTempStartPt.Y = dpSymEndPt.Y
                        Call LinePt(dpTempStartPt, dpTempEndPt, 0.25, DEG2RAD(-45), dpTempEndPt)
                        Call AddLineBP(dpTempEndPt, dpTempStartPt)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)

                        dpTempEndPt.X = dpSymEndPt.X
                        dpTempEndPt.Y = dpSymEndPt.Y
                        dpTempStartPt.X = dpSymEndPt.X + 0.25
                        dpTempStartPt.Y = dpSymEndPt.Y
                        Call LinePt(dpTempEndPt, dpTempStartPt, 0.25, DEG2RAD(45), dpTempStartPt)
                        Call AddLineBP(dpTempEndPt, dpTempStartPt)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)
                    End If
                    gActiveCAD.RedrawTool()
                Case 1
                    dpSymStartPt.X = gdpP0.X
                    dpSymStartPt.Y = gdpP0.Y

                    dpSymEndPt.X = gdpP0.X + dSymLength
                    dpSymEndPt.Y = gdpP0.Y
                    Call AddLineBP(dpSymStartPt, dpSymEndPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    dpTempEndPt.X = dpSymStartPt.X
                    dpTempEndPt.Y = dpSymStartPt.Y
                    dpTempStartPt.X = dpSymStartPt.X
                    dpTempStartPt.Y = dpSymStartPt.Y + 0.25
                    ' Direction 1 places the reference points above and below the start instead of
                    ' to the left and right.
                    Call LinePt(dpTempEndPt, dpTempStartPt, 0.25, DEG2RAD(-45), dpTempStartPt)
                    Call AddLineBP(dpTempEndPt, dpTempStartPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    dpTempEndPt.X = dpSymStartPt.X
                    dpTempEndPt.Y = dpSymStartPt.Y - 0.25
                    dpTempStartPt.X = dpSymStartPt.X
                    dpTempStartPt.Y = dpSymStartPt.Y
                    Call LinePt(dpTempStartPt, dpTempEndPt, 0.25, DEG2RAD(45), dpTempEndPt)
                    Call AddLineBP(dpTempEndPt, dpTempStartPt)
                    gActiveCAD.Last(lCEHandle)
                    gActiveCAD.SetCurrentEntity(lCEHandle)
                    bRet = gActiveCAD.SetSelected(lCEHandle, True)

                    If iGrainType = 2 Then
                        dpTempEndPt.X = dpSymEndPt.X
                        dpTempEndPt.Y = dpSymEndPt.Y + 0.25
                        dpTempStartPt.X = dpSymEndPt.X
                        dpTempStartPt.Y = dpSymEndPt.Y
                        Call LinePt(dpTempStartPt, dpTempEndPt, 0.25, DEG2RAD(45), dpTempEndPt)
                        Call AddLineBP(dpTempEndPt, dpTempStartPt)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)

                        dpTempEndPt.X = dpSymEndPt.X
                        dpTempEndPt.Y = dpSymEndPt.Y
                        dpTempStartPt.X = dpSymEndPt.X
                        dpTempStartPt.Y = dpSymEndPt.Y - 0.25
                        Call LinePt(dpTempEndPt, dpTempStartPt, 0.25, DEG2RAD(-45), dpTempStartPt)
                        Call AddLineBP(dpTempEndPt, dpTempStartPt)
                        gActiveCAD.Last(lCEHandle)
                        gActiveCAD.SetCurrentEntity(lCEHandle)
                        bRet = gActiveCAD.SetSelected(lCEHandle, True)
                    End If
            End Select

            iGeomCount = gActiveCAD.GetSymbolDefinitionCount()
            Dim myDefs(iGeomCount) As String
            dSymDef = gActiveCAD.GetFirstSymbolDefName

            For i = 0 To iGeomCount - 1
                iSymPos = InStr(1, dSymDef, sSymbolPicked, vbTextCompare)
                If iSymPos > 0 Then
                    iSymCount = iSymCount + 1
                End If
                dSymDef = gActiveCAD.GetNextSymbolDefName
            Next i

            ' With One-way Grain0 and One-way Grain1 present, the new definition is One-way
            ' Grain2.
            dSymDef = sSymbolPicked & iSymCount
            bRet = gActiveCAD.SymbolCreateAutoRefPoint(dSymDef)
            gActiveCAD.SetDoNotExplodeDef(dSymDef, True)
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks for a selection, then walks every selected entity with FirstSelected and
    ''' NextSelected, testing each for kind 14, and redraws.
    ''' </summary>
    Friend Sub AlignSymbols()
        Dim bRet As Boolean = False
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1

        ' With nothing selected, the prompt is shown and the routine returns before the drawing is
        ' touched.
        If gActiveCAD.IsAnythingSelected() = False Then
            sMsg = "Please select a symbol to align."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' The loop is driven by FirstSelected's result. It starts at the first selected entity and
        ' stops when NextSelected returns False.
        bRet = gActiveCAD.First(lEHandle)
        bRet = gActiveCAD.FirstSelected(lEHandle)

        Do While bRet
            lKind = gActiveCAD.GetKind(lEHandle)
            If lKind = 14 Then
            End If
            bRet = gActiveCAD.NextSelected(lEHandle)
        Loop
        gActiveCAD.RedrawTool()
    End Sub
    ''' <summary>
    ''' Mirrors each selected symbol instance of kind 14 by changing the sign of its X scale in
    ''' place. Other kinds in the selection are skipped, and position and angle are not touched.
    ''' </summary>
    Friend Sub FlipHorizontal()
        Dim lCurrType As Long = -1
        Dim dpScale As New Point2d
        Dim bRet As Boolean = False
        Dim glCEHandle As Long = -1

        Try
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bRet = gActiveCAD.First(glCEHandle)
            bRet = gActiveCAD.FirstSelected(glCEHandle)
            Do While bRet
                lCurrType = gActiveCAD.GetKind(glCEHandle)
                If lCurrType = 14 Then
                    ' GetSymScale fills both components of dpScale for this instance before either
                    ' one is changed.
                    bRet = gActiveCAD.GetSymScale(glCEHandle, dpScale.X, dpScale.Y)
                    ' The X scale changes sign and keeps its magnitude, so one set by ScaleSymbols
                    ' such as 1.1 becomes -1.1. The Y scale is written back as it was read.
                    If dpScale.X = -1 Then
                        dpScale.X = 1
                    Else
                        dpScale.X = -dpScale.X
                    End If
                    Call SetSymbolScaleBP(glCEHandle, dpScale)
                End If
                bRet = gActiveCAD.NextSelected(glCEHandle)
            Loop
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same walk as FlipHorizontal, but the Y scale changes sign. A symbol at 0.9 vertically
    ''' becomes -0.9, and a second call returns it to 0.9. X is written back as it was read.
    ''' </summary>
    Friend Sub FlipVertical()
        Dim lCurrType As Long = -1
        Dim dpScale As New Point2d
        Dim bRet As Boolean = False
        Dim glCEHandle As Long = -1

        Try
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bRet = gActiveCAD.First(glCEHandle)
            bRet = gActiveCAD.FirstSelected(glCEHandle)
            Do While bRet
                lCurrType = gActiveCAD.GetKind(glCEHandle)
                If lCurrType = 14 Then
                    bRet = gActiveCAD.GetSymScale(glCEHandle, dpScale.X, dpScale.Y)
                    If dpScale.Y = -1 Then
                        dpScale.Y = 1
                    Else
                        dpScale.Y = -dpScale.Y
                    End If
                    Call SetSymbolScaleBP(glCEHandle, dpScale)
                End If
                bRet = gActiveCAD.NextSelected(glCEHandle)
            Loop
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds 45 degrees, converted with DEG2RAD, to the angle of every selected kind-14 entity, so
    ''' eight calls add a full turn. Each angle is read and written separately, so symbols at
    ''' different angles keep their differences.
    ''' </summary>
    Friend Sub RotateSymbols()
        Dim lCurrType As Long = -1
        Dim dRot As Double = 0
        Dim lCEHandle As Long = -1
        Dim bRet As Boolean = False

        Try
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to rotate."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bRet = gActiveCAD.First(lCEHandle)
            bRet = gActiveCAD.FirstSelected(lCEHandle)

            Do While bRet
                lCurrType = gActiveCAD.GetKind(lCEHandle)
                If lCurrType = 14 Then
                    dRot = gActiveCAD.GetSymAngle(lCEHandle)
                    dRot = dRot + DEG2RAD(45)
                    bRet = gActiveCAD.SetSymAngle(lCEHandle, dRot)
                End If

                bRet = gActiveCAD.NextSelected(lCEHandle)

            Loop
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the X and Y scale of every selected kind-14 symbol from the percentages in txtYP0 for X
    ''' and txtYP1 for Y. Direction 1 shrinks and direction 2 enlarges. Example: 10 and 20 give 0.9
    ''' and 0.8 when shrinking, and 1.1 and 1.2 when enlarging.
    ''' </summary>
    Friend Sub ScaleSymbols(ByVal iScaleDirection As Integer)
        'Bug was here - code was scaling symbol LENGTH instead of height/width???        
        'Re-worked logic.
        Dim lCurrType As Long = -1
        Dim dpScale As New Point2d    'File type Point2d
        Dim bRet As Boolean = False
        Dim lCEHandle As Long = -1

        Try
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to scale."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bRet = gActiveCAD.First(lCEHandle)
            bRet = gActiveCAD.FirstSelected(lCEHandle)
            Do While bRet
                lCurrType = gActiveCAD.GetKind(lCEHandle)
                If lCurrType = 14 Then

                    ' The factors are set outright rather than multiplied into the current scale.
                    ' Shrinking twice with 10 still leaves 0.9, and a negative scale from a flip
                    ' comes back positive. Only 1 and 2 set the factors. The boxes are read again
                    ' for each symbol, and an empty or non-numeric box makes CDbl throw into the
                    ' Catch.
                    Select Case iScaleDirection
                        Case 1
                            dpScale.X = (100 - CDbl(frmDocker.txtYP0.Text)) / 100
                            dpScale.Y = (100 - CDbl(frmDocker.txtYP1.Text)) / 100
                        Case 2
                            dpScale.X = (100 + CDbl(frmDocker.txtYP0.Text)) / 100
                            dpScale.Y = (100 + CDbl(frmDocker.txtYP1.Text)) / 100
                    End Select

                    Call SetSymbolScaleBP(lCEHandle, dpScale)

                End If
                bRet = gActiveCAD.NextSelected(lCEHandle)
            Loop
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Changes the angle of every selected kind-14 symbol by the fixed step below. Index 0 adds it,
    ''' index 1 subtracts it, and any other index writes the angle back unchanged. This routine and
    ''' RotateSymbols both use GetSymAngle and SetSymAngle, so tilts and 45-degree turns add
    ''' together.
    ''' </summary>
    Friend Sub TiltSymbols(ByRef TiltIndex As Integer)
        Dim lCurrType As Long = -1
        Dim lCEHandle As Long = -1
        Dim dAngle As Double = 0
        Dim bRet As Boolean = False

        Try
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to tilt."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bRet = gActiveCAD.First(lCEHandle)
            bRet = gActiveCAD.FirstSelected(lCEHandle)

            Do While bRet
                lCurrType = gActiveCAD.GetKind(lCEHandle)
                If lCurrType = 14 Then
                    dAngle = gActiveCAD.GetSymAngle(lCEHandle)
                    Select Case TiltIndex
                        Case 0
                            dAngle = dAngle + 0.017453292519943278
                        Case 1
                            dAngle = dAngle + (-0.017453292519943278)
                    End Select
                    bRet = gActiveCAD.SetSymAngle(lCEHandle, dAngle)
                End If

                bRet = gActiveCAD.NextSelected(lCEHandle)

            Loop
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Acts on the first selected entity only. If it is of kind 14, SetFillDisplay(True) is called,
    ''' its fill flag is set, its colour becomes FillColor, and the whole selection is then cleared,
    ''' so further selected entities are deselected without being filled. If the first entity is of
    ''' another kind, the prompt is shown and the selection is kept.
    ''' </summary>
    Friend Sub FillSymbol(ByVal FillColor As Color)
        Dim lCEHandle As Long = -1
        Dim bRet As Boolean = False
        Dim lCurrType As Long = -1

        bRet = gActiveCAD.FirstSelected(lCEHandle)
        lCurrType = gActiveCAD.GetKind(lCEHandle)
        If lCurrType = 14 Then
            gActiveCAD.SetFillDisplay(True)
            gActiveCAD.SetEntityFillFlag(lCEHandle, True)
            gActiveCAD.SetColor(lCEHandle, FillColor)
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
        Else
            sMsg = "Please select a symbol to fill."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the whole current selection about a line through the centre of its zoom window, with
    ''' the axis chosen by the active user tool. It then restores the view and ends the tool. Unlike
    ''' the flip routines above, it checks no entity kind and calls MirrorSelectedBP instead of
    ''' changing a symbol scale.
    ''' </summary>
    Friend Sub FlipSelected()
        Dim dpTStart As New Point2d
        Dim dpTEnd As New Point2d
        Dim dpTCenter As New Point2d
        Dim dpTStart2 As New Point2d
        Dim bRet As Boolean = False

        Try

            ' Zooming to the selection first frames the window that GetCurrentZoomBP reads next.
            ' ZoomPreviousTool below undoes this zoom.
            gActiveCAD.ZoomSelectedTool()

            Call GetCurrentZoomBP(dpTStart, dpTEnd)
            ' The centre is the midpoint of the window corners, so corners (2, 4) and (6, 10) give
            ' (4, 7).
            dpTCenter.X = dpTStart.X + ((dpTEnd.X - dpTStart.X) / 2)
            dpTCenter.Y = dpTStart.Y + ((dpTEnd.Y - dpTStart.Y) / 2)

            ' Tool 2083 sets the second point 1 unit to the right, giving a horizontal mirror line
            ' through the centre. Tool 2089 sets it 1 unit above, giving a vertical line. Any
            ' other tool leaves the second point as it was created.
            Select Case glCurrUserTool
                Case 2083
                    dpTStart2.X = dpTCenter.X + 1
                    dpTStart2.Y = dpTCenter.Y
                Case 2089
                    dpTStart2.X = dpTCenter.X
                    dpTStart2.Y = dpTCenter.Y + 1
                Case Else
            End Select


            Call MirrorSelectedBP(dpTCenter, dpTStart2, False)
            gActiveCAD.ZoomPreviousTool()
            bRet = gActiveCAD.DeSelectAll()
            ' Aborting the operation, moving the current tool into glPrevUserTool and setting the
            ' current tool to 0 ends the tool, and the command line is cleared to match.
            gActiveCAD.AbortOperation()
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            lblCmdLine.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
