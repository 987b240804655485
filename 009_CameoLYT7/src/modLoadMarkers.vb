' Loads a style's DXF pattern definitions into the patterns canvas and the active canvas, renames
' each chosen piece to a style-specific symbol name, and can lay the pieces on the active canvas
' to build a marker. There are base, client and graded variants, and the names they produce end up
' in gsPieceArray. The Edit variants reload only the patterns canvas, and for an upgraded layout
' they read every definition from the layout's own file. RotatePatternsOnYardage then turns pieces
' by grain line and passes to ExplodeGradedNest, which uses GetAllPatternList to collect symbol
' names and lines the pieces up in a row. Renaming must come before SetDoNotExplodeDef and
' GetSymbolDefBasePoint because both look up the new name.
Imports CameoLYT7.modCalculations
Imports CameoLYT7.modConstants
Imports CameoLYT7.modCopyPatterns
Imports CameoLYT7.modErrorCode
Imports CameoLYT7.modFilePaths
Imports CameoLYT7.modFunctionCalls
Imports CameoLYT7.modGlobals
Imports CameoLYT7.modStructures
Imports CameoLYT7.modControlArrays
Imports CameoLYT7.modYardage
Imports System.Reflection

Module modLoadMarkers

    ''' <summary>
    ''' These scratch values are overwritten by every method here, and bReturnVal simply takes each
    ''' CAD call's result in turn.
    ''' </summary>
    Dim sPatternFile As String = ""
    Dim bReturnVal As Boolean = False
    Dim sPieceName As String = ""
    ''' <summary>
    ''' The Load methods fill this with a symbol's base point before placing it, and
    ''' RotatePatternsOnYardage resets it to the origin to use as its pivot, so any caller must set
    ''' it before use.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim lLastEntity As Long = -1

    'Marker Pattern Functions
    Friend Sub LoadNewBasePatternsMarker(ByVal iStyleNum As Integer)

        Dim i As Integer = 0
        ' The file name comes from udtStyle.StyleNum, while iStyleNum only picks the row of
        ' gbPatternList and gsPieceArray and the numeric suffix; the file is loaded into both
        ' canvases so each holds the same definitions.
        sPatternFile = gsFilePath & udtStyle.StyleNum & gsFileExt
        bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
        bReturnVal = gActiveCAD.LoadDXFDefs(sPatternFile)
        For i = 0 To udtPatterns.NumPieces - 1
            If gbPatternList(iStyleNum, i) = True Then
                ' For example, piece "FRONT" with iStyleNum 0 becomes "FRONT_1".
                sPieceName = udtPatterns.PieceNames(i) & "_" & CStr(iStyleNum + 1)
                bReturnVal = gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                bReturnVal = gActiveCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                ' The definition stays explodable on the patterns canvas and is marked
                ' do-not-explode only on the active canvas.
                bReturnVal = gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                bReturnVal = gActiveCAD.SetDoNotExplodeDef(sPieceName, True)
                ' The base point is read under the new name and then used by SymbolPlaceBP as the
                ' insertion point.
                bReturnVal = gActiveCAD.GetSymbolDefBasePoint(sPieceName, dpP0.X, dpP0.Y)
                bReturnVal = gActiveCAD.SetLayer(-1, 16)

                If gbLayAllPatterns = True Then
                    SymbolPlaceBP(sPieceName, dpP0)
                    ' In this variant the name is recorded only when the pieces are actually laid.
                    gsPieceArray(iStyleNum, i) = sPieceName
                End If
            End If
        Next i

    End Sub

    Friend Sub LoadNewClientPatternsMarker(ByVal iStyleNum As Integer)

        Dim h As Integer = 0
        Dim i As Integer = 0

        ' The client count is read at giClientCount(iStyleNum, iStyleNum), and each client's file
        ' is loaded and renamed in turn.
        For h = 0 To giClientCount(iStyleNum, iStyleNum) - 1
            sPatternFile = gsFilePath & gsClientList(iStyleNum, h) & gsFileExt
            bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
            bReturnVal = gActiveCAD.LoadDXFDefs(sPatternFile)
            For i = 0 To udtPatterns.NumPieces - 1
                If gbPatternList(iStyleNum, i) = True Then
                    ' For example, "FRONT" for client "ABC" with iStyleNum 0 becomes "FRONT_ABC1",
                    ' with no underscore before the suffix, unlike the base names.
                    sPieceName = udtPatterns.PieceNames(i) & "_" & gsClientList(iStyleNum, h) & CStr(iStyleNum + 1)
                    bReturnVal = gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                    bReturnVal = gActiveCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                    bReturnVal = gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                    bReturnVal = gActiveCAD.SetDoNotExplodeDef(sPieceName, True)
                    bReturnVal = gActiveCAD.GetSymbolDefBasePoint(sPieceName, dpP0.X, dpP0.Y)
                    bReturnVal = gActiveCAD.SetLayer(-1, 16)

                    If gbLayAllPatterns = True Then
                        SymbolPlaceBP(sPieceName, dpP0)
                    End If
                    ' The name is recorded whether or not the piece was laid, so with several
                    ' clients the slot ends up holding the last client's name.
                    gsPieceArray(iStyleNum, i) = sPieceName
                End If
            Next i

        Next h

    End Sub

    Friend Sub LoadNewGradedPatternsMarker(ByVal iStyleNum As Integer)

        Dim lKind As Long = -1
        Dim lEntity As Long = -1
        Dim h As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        sPatternFile = gsFilePath & udtStyle.StyleNum & gsFileExt
        bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
        bReturnVal = gActiveCAD.LoadDXFDefs(sPatternFile)
        For i = 0 To udtPatterns.NumPieces - 1
            If gbPatternList(iStyleNum, i) = True Then
                For h = 0 To udtSizeRange.SizeCount - 1
                    If giSizesQty(iStyleNum, h) > 0 Then
                        ' The file holds one definition per piece and size, named by joining the
                        ' two, so "FRONT" with size "M" is found as "FRONTM" and renamed
                        ' "FRONT_M_1"; sizes with a quantity of zero or less are skipped.
                        sPieceName = udtPatterns.PieceNames(i) & "_" & udtSizeRange.Sizes(h) & "_" & CStr(iStyleNum + 1)
                        bReturnVal = gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(i) & udtSizeRange.Sizes(h), sPieceName)
                        bReturnVal = gActiveCAD.RenameSymbolDef(udtPatterns.PieceNames(i) & udtSizeRange.Sizes(h), sPieceName)
                        bReturnVal = gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                        bReturnVal = gActiveCAD.SetDoNotExplodeDef(sPieceName, True)
                        bReturnVal = gActiveCAD.GetSymbolDefBasePoint(sPieceName, dpP0.X, dpP0.Y)
                        bReturnVal = gActiveCAD.SetLayer(-1, 16)
                        ' Each unit of quantity gets its own placement and tag, so a quantity of 3
                        ' gives three copies.
                        For j = 0 To giSizesQty(iStyleNum, h) - 1
                            If gbLayAllPatterns = True Then
                                SymbolPlaceBP(sPieceName, dpP0)
                            End If
                            ' The newest entity is made current and tagged with XData key 4
                            ' holding the size index h, which is 0 for the first size in
                            ' udtSizeRange.
                            bReturnVal = gActiveCAD.Last(lEntity)
                            bReturnVal = gActiveCAD.SetCurrentEntity(lEntity)
                            lKind = h
                            bReturnVal = gActiveCAD.SetXData(lEntity, 4, lKind)
                        Next j
                        ' The slot keeps the name of the last size processed for this piece.
                        gsPieceArray(iStyleNum, i) = sPieceName
                    End If
                Next h
            End If
        Next i

    End Sub

    Friend Sub EditBasePatternsMarker(ByVal iStyleNum As Integer)

        Dim h As Integer = 0
        Dim i As Integer = 0

        sPatternFile = gsFilePath & udtStyle.StyleNum & gsFileExt
        ' The Edit variants load only into gPatternsCAD and leave the active canvas untouched.
        bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)

        ' An upgraded layout takes every definition in the loaded file under its existing name and
        ' does no renaming.
        Select Case udtLayout.Upgraded
            Case True

                Dim symbolDefinitionCount As Long = gPatternsCAD.GetSymbolDefinitionCount()

                For i = 0 To symbolDefinitionCount - 1
                    Dim name As String = gPatternsCAD.GetSymbolDefName(i)
                    gsPieceArray(iStyleNum, h) = name
                    gPatternsCAD.SetDoNotExplodeDef(name, False)
                Next i

            Case Else

                For i = 0 To udtPatterns.NumPieces - 1
                    If gbPatternList(iStyleNum, i) = True Then
                        sPieceName = udtPatterns.PieceNames(i) & "_" & CStr(iStyleNum + 1)
                        ' This builds the same "_N" suffixed name as LoadNewBasePatternsMarker,
                        ' and the rename happens on the patterns canvas only.
                        gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                        gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                        gsPieceArray(iStyleNum, i) = sPieceName
                    End If
                Next i

        End Select

    End Sub

    Friend Sub EditClientPatternsMarker(ByVal iStyleNum As Integer)

        Dim h As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        For h = 0 To giClientCount(iStyleNum, iStyleNum) - 1

            Select Case udtLayout.Upgraded

                Case True

                    ' Setting ModuleType to GRD comes before GetPatternFilePath and the path built
                    ' from gsFilePath; the file is named after the layout, not the client, and is
                    ' reloaded on each client pass.
                    udtGlobal.ModuleType = ModuleOption.GRD
                    GetPatternFilePath()
                    sPatternFile = gsFilePath & udtLayout.Name & gsFileExt
                    bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
                    Dim symbolDefinitionCount As Long = gPatternsCAD.GetSymbolDefinitionCount()

                    For j = 0 To symbolDefinitionCount - 1
                        Dim name As String = gPatternsCAD.GetSymbolDefName(j)
                        gsPieceArray(iStyleNum, i) = name
                        gPatternsCAD.SetDoNotExplodeDef(name, False)
                    Next j

                Case Else

                    sPatternFile = gsFilePath & gsClientList(iStyleNum, h) & gsFileExt
                    bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
                    For i = 0 To udtPatterns.NumPieces - 1
                        If gbPatternList(iStyleNum, i) = True Then
                            ' This uses the same client naming as LoadNewClientPatternsMarker,
                            ' without placing anything.
                            sPieceName = udtPatterns.PieceNames(i) & "_" & gsClientList(iStyleNum, h) & CStr(iStyleNum + 1)
                            bReturnVal = gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(i), sPieceName)
                            gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                            gsPieceArray(iStyleNum, i) = sPieceName
                        End If
                    Next i

            End Select

        Next h

    End Sub

    Friend Sub EditGradedPatternsMarker(ByVal iStyleNum As Integer)

        Dim i As Integer = 0
        Dim j As Integer = 0

        i = 0
        j = 0

        Select Case udtLayout.Upgraded

            Case True

                ' As in the client edit, the upgraded branch switches ModuleType to GRD before the
                ' path lookup and loads the file named after the layout.
                udtGlobal.ModuleType = ModuleOption.GRD
                GetPatternFilePath()
                sPatternFile = gsFilePath & udtLayout.Name & gsFileExt
                bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
                Dim symbolDefinitionCount As Long = gPatternsCAD.GetSymbolDefinitionCount()

                For i = 0 To symbolDefinitionCount - 1
                    Dim name As String = gPatternsCAD.GetSymbolDefName(i)
                    gsPieceArray(iStyleNum, j) = name
                    gPatternsCAD.SetDoNotExplodeDef(name, False)
                Next i

            Case Else

                sPatternFile = gsFilePath & udtStyle.StyleNum & gsFileExt
                bReturnVal = gPatternsCAD.LoadDXFDefs(sPatternFile)
                For j = 0 To udtPatterns.NumPieces - 1
                    If gbPatternList(iStyleNum, j) = True Then
                        For i = 0 To udtSizeRange.SizeCount - 1
                            If giSizesQty(iStyleNum, i) > 0 Then
                                ' This uses the same size naming as LoadNewGradedPatternsMarker,
                                ' with the rename applied only on the patterns canvas.
                                sPieceName = udtPatterns.PieceNames(j) & "_" & udtSizeRange.Sizes(i) & "_" & CStr(iStyleNum + 1)
                                bReturnVal = gPatternsCAD.RenameSymbolDef(udtPatterns.PieceNames(j) & udtSizeRange.Sizes(i), sPieceName)
                                gPatternsCAD.SetDoNotExplodeDef(sPieceName, False)
                                gsPieceArray(iStyleNum, j) = sPieceName
                            End If
                        Next i
                    End If
                Next j

        End Select

    End Sub

    Friend Sub RotatePatternsOnYardage()

        Dim g As Integer = 0

        ' 45 Rotate   

        If gActiveCAD.IsDrawingEmpty() = False Then
            ' Rotation runs only when layer 46 holds no data and gbRotateAllPatterns is set, while
            ' the explode step further down runs for any drawing that is not empty.
            Select Case gActiveCAD.GetLayerHasData(46)
                Case False
                    If gbRotateAllPatterns = True Then
                        bReturnVal = gActiveCAD.SelectAll()
                        dpP0.X = 0
                        dpP0.Y = 0
                        ' SelectAll is used here only to count the entities; clearing the
                        ' selection afterwards lets each entity be selected on its own by index.
                        Dim lCount As Long = gActiveCAD.GetSelectionCount()
                        bReturnVal = gActiveCAD.DeSelectAll()
                        For g = 0 To lCount - 1
                            ' A piece with a grain line turns 90 degrees about the origin,
                            ' otherwise a bias grain line gives 45 degrees, and a piece with
                            ' neither stays as it is; clearing the selection after each entity
                            ' means every rotation moves one piece only.
                            Select Case CheckForGrainLine(g)
                                Case True
                                    bReturnVal = gActiveCAD.SetSelected(g, True)
                                    RotateSelectedBP(dpP0, DEG2RAD(90.0#))
                                Case Else
                                    Select Case CheckForBiasGrainLine(g)
                                        Case True
                                            bReturnVal = gActiveCAD.SetSelected(g, True)
                                            RotateSelectedBP(dpP0, DEG2RAD(45.0#))
                                    End Select
                            End Select
                            bReturnVal = gActiveCAD.DeSelectAll()
                        Next g
                        bReturnVal = gActiveCAD.DeSelectAll()

                        gActiveCAD.ZoomAllTool()
                    End If
            End Select

            bReturnVal = gActiveCAD.SelectAll()

            ' New explode graded code, must go thru all patterns one by one

            ExplodeGradedNest()

            bReturnVal = gActiveCAD.DeSelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Moves every listed pattern, one name at a time, so it sits just to the right of everything
    ''' currently drawn.
    ''' </summary>
    Private Sub ExplodeGradedNest()
        Dim lret As Boolean = False
        Dim lEntity As Long = 0
        Dim dpS0 As Point2d
        Dim sName As String = ""
        Dim k As Integer = 0
        Dim j As Integer = 0
        Dim dpEntMin As Point2d
        Dim dpEntMax As Point2d
        Dim dlSorted As Double
        Dim i As Integer = 0
        Dim iTotalCount As Integer = 0
        Dim iCount As Integer = 0

        Try
            ' create pattern list for all patterns exploded
            GetAllPatternList(iTotalCount)

            ' The extents are recomputed on each pass and include pieces already moved, so each
            ' pattern lands to the right of the one before it.
            For j = 0 To iTotalCount - 1
                ' select all the patterns and zoom selected
                lret = gActiveCAD.SelectAll()
                gActiveCAD.ZoomSelectedTool()

                ' For example, if the zoomed window's right edge is at X 120, the target point
                ' becomes (121, 0).
                GetCurrentZoomBP(dpEntMin, dpEntMax)
                dpEntMax.X = dpEntMax.X + 1
                dlSorted = dpEntMax.X
                dpEntMax.Y = 0

                lret = gActiveCAD.DeSelectAll()
                ' get all of the next pattern
                iCount = gActiveCAD.SelectSymbolsByName(gsAllPatternList(j))

                ' The first selected entity's point 0 is the source, so the move puts that point
                ' on the target and shifts every entity selected by the name by the same offset.
                lret = gActiveCAD.FirstSelected(lEntity)
                gActiveCAD.GetPoint(lEntity, 0, dpS0.X, dpS0.Y)
                ' The move is skipped when the name matched nothing.
                If gActiveCAD.IsAnythingSelected() Then
                    gActiveCAD.MoveSelected(dpS0.X, dpS0.Y, dpEntMax.X, dpEntMax.Y)
                End If
                lret = gActiveCAD.DeSelectAll()
            Next j

            gActiveCAD.ZoomAllTool()
        Catch Exception As Exception
            ' Any failure is reported under this method's name, and the remaining names are not
            ' processed.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Exception)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the symbol name of each entity to gsAllPatternList, starting at the caller's count,
    ''' which ExplodeGradedNest passes in as 0.
    ''' </summary>
    Private Sub GetAllPatternList(ByRef iTotalCount As Integer)
        Dim lRet As Boolean = False
        Dim lEntity As Long = -1
        Dim lKind As Long = -1
        Dim sPatName As String = ""
        Dim k As Integer = 0

        Try
            lRet = gActiveCAD.SelectAll()
            lRet = gActiveCAD.FirstSelected(lEntity)
            ' The loop walks the selection until NextSelected returns False.
            Do While lRet
                lKind = gActiveCAD.GetKind(lEntity)
                Select Case lKind
                    ' Only entities of kind 14 are listed, one entry per entity, so a name used by
                    ' several copies appears several times and ExplodeGradedNest processes it that
                    ' many times.
                    Case 14
                        sPatName = gActiveCAD.GetSymbolName(lEntity)
                        gsAllPatternList(iTotalCount) = sPatName
                        iTotalCount = iTotalCount + 1
                End Select
                lRet = gActiveCAD.NextSelected(lEntity)
            Loop
            lRet = gActiveCAD.DeSelectAll()
        Catch exception As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, exception)
        End Try
    End Sub

    Private Sub ExplodedGradedNestGRD()

    End Sub

End Module
