' Draws, erases, groups and ungroups the company and style text block on layer 21 of the shared
' gActiveCAD drawing. It also tags pattern-piece entities with a numeric piece ID in XData slot 0
' and later reads that ID back to collect each piece, or each piece in each size, into a named
' symbol. The same select-by-filter pattern repeats throughout: deselect all, set a layer filter,
' select all, act on the selection, then deselect and clear the filter so later selections are not
' limited to that layer. Text settings (font, color, height, angle, justification) are read from
' the shared udtText, udtPrintInfo, udtCompany and udtStyle records, which must be filled before
' the text routines run.
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraBars

Module modGRDMiscellaneous

    Friend Sub AddStyleText()

        Dim ptStart As Point2d = Nothing
        Dim sString As String = ""
        Dim sCatalogName As String = ""
        Dim sCatalogDesc As String = ""
        Dim bRetVal As Boolean = False
        ' Asc("L") is 76, so the default is left justification, in the same form the justification
        ' calls expect.
        Dim iAlign As Integer = 76 'L

        Try

            ' Every setting here uses handle -1, so it applies to the current drawing defaults
            ' used by the AddTextBP calls below rather than to any existing entity.
            gActiveCAD.SetLayer(-1, 21) 'text layer
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            ' The block is anchored at X = -10 and grows downward from Y = 0; each later line
            ' subtracts from ptStart.Y before it is drawn.
            ptStart.X = -10
            ptStart.Y = 0

            'Company Info, if present
            If udtPrintInfo.CompanyInfo = True Then
                ' Company lines are always centered, whatever udtText.Justify says; style
                ' justification is applied further down.
                iAlign = Asc("C")
                gActiveCAD.SetTextJustification(-1, iAlign)
                LoadCompanyInfo()

                If Not udtCompany.Name = "" Then
                    sString = udtCompany.Name
                    AddTextBP(ptStart, sString)
                End If

                If Not udtCompany.Address1 = "" Then
                    ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address1
                    AddTextBP(ptStart, sString)
                End If
                If Not udtCompany.Address2 = "" Then
                    ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Address2

                    AddTextBP(ptStart, sString)
                End If

                If Not udtCompany.City = "" Then
                    ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                    ' City, state and zip share one line, and the line is written only when City
                    ' is non-empty, even if State or ZipCode hold values.
                    sString = udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode

                    AddTextBP(ptStart, sString)
                End If

                If Not udtCompany.Phone = "" Then
                    ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Phone & " " & udtCompany.Fax

                    AddTextBP(ptStart, sString)
                End If

                If Not udtCompany.Email = "" Then
                    ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                    sString = udtCompany.Email & " " & udtCompany.Website

                    AddTextBP(ptStart, sString)
                End If

                If Not udtCompany.Logo = "" Then
                    ' The logo file is looked up under the system path's Styles\Reports folder; if
                    ' it is missing, nothing is added and no message is shown.
                    Dim sImage As String = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
                    If File.Exists(sImage) Then
                        gActiveCAD.SetBitmapPixelsPerInch(10)
                        Dim bImage As Boolean = gActiveCAD.AddBitmapEntity(sImage)

                    End If
                End If

            End If

            'Style Info
            Select Case udtText.Justify
                Case 0 'left justify it
                    iAlign = Asc("L")
                Case 1 'right justify it
                    iAlign = Asc("R")
                Case 2 'center
                    iAlign = Asc("C")
            End Select
            ' If Justify is not 0, 1 or 2, iAlign keeps its earlier value: 76 (left), or the "C"
            ' code if the company block was drawn.
            gActiveCAD.SetTextJustification(-1, iAlign)

            If udtPrintInfo.StyleNum = True Then
                ' The style block begins after a wider gap (text height + 1) to separate it from
                ' the company lines, e.g. 1.25 for a 0.25 height.
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 1)
                sString = "Style Number: " & udtStyle.StyleNum
                AddTextBP(ptStart, sString)
            End If

            If udtPrintInfo.StyleName = True Then
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                sString = "Style Name: " & udtStyle.StyleName
                AddTextBP(ptStart, sString)
            End If

            If udtPrintInfo.StyleDate = True Then
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                ' If DateCreated cannot be converted, CDate throws and control jumps to the
                ' handler. The remaining lines are then skipped, and so is the reset of angle,
                ' justification and layer.
                sString = "Date Created: " & CDate(udtStyle.DateCreated)
                AddTextBP(ptStart, sString)
            End If

            If udtPrintInfo.Season = True Then
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                sString = "Season: " & udtStyle.Season
                AddTextBP(ptStart, sString)
            End If

            If udtPrintInfo.SizeRange = True Then
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                sString = "Size Range: " & udtStyle.SizeRange
                AddTextBP(ptStart, sString)
            End If

            If udtPrintInfo.BaseSize = True Then
                ' The base size is not stored on the style, so the size-range record is loaded by
                ' name before its BaseSizeName is read.
                udtSizeRange.SizeRangeName = udtStyle.SizeRange
                LoadSizeRangeRecord()

                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                sString = "Base Size: " & udtSizeRange.BaseSizeName
                AddTextBP(ptStart, sString)
            End If

            ' Notes are printed only when the flag is set and the notes text is non-empty; both
            ' sides of And are evaluated.
            If udtPrintInfo.Notes = True And udtStyle.Notes <> "" Then
                ptStart.Y = ptStart.Y - (udtText.TextHeight + 0.15)
                sString = "Notes: " & udtStyle.Notes
                AddTextBP(ptStart, sString)
            End If


            ' The defaults are restored so later drawing does not inherit the rotated, justified
            ' text style or stay on the text layer.
            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76) 'left justification
            gActiveCAD.SetLayer(-1, 46) 'set to default layer
        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws one "Notes:" line at X = -10 and the caller-given Y, using the same text settings and
    ''' cleanup as AddStyleText, then redraws the view.
    ''' </summary>
    Friend Sub PrintStyleNotes(dLocation As Double)

        Dim ptStart As Point2d = Nothing
        Dim sString As String = ""
        Dim sCatalogName As String = ""
        Dim sCatalogDesc As String = ""
        Dim bRetVal As Boolean = False
        Dim iAlign As Integer = 76 'L

        Try
            gActiveCAD.SetLayer(-1, 21)
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            Select Case udtText.Justify
                Case 0 'left justify it
                    iAlign = Asc("L")
                Case 1 'right justify it
                    iAlign = Asc("R")
                Case 2 'center
                    iAlign = Asc("C")
            End Select
            gActiveCAD.SetTextJustification(-1, iAlign)

            ptStart.X = -10
            ptStart.Y = dLocation

            sString = "Notes: " & udtStyle.Notes
            AddTextBP(ptStart, sString)

            gActiveCAD.SetTextAngle(-1, 0)
            gActiveCAD.SetTextJustification(-1, 76) 'left justification
            gActiveCAD.SetLayer(-1, 46) 'set to default layer
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every entity on layer 21. The layer check avoids a select-all when the layer is
    ''' empty, and the filter is always cleared afterwards.
    ''' </summary>
    Friend Sub EraseStyleText()

        Dim bRetVal As Boolean = False

        bRetVal = gActiveCAD.DeSelectAll

        bRetVal = gActiveCAD.GetLayerHasData(21)
        If bRetVal Then
            ' Only the second argument is set, so only the layer criterion is active; the other -1
            ' arguments leave the remaining criteria unset.
            bRetVal = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRetVal = gActiveCAD.SelectAll
            If gActiveCAD.IsAnythingSelected Then
                bRetVal = gActiveCAD.EraseSelected
            End If
        End If

        ' The cleanup runs whether or not anything was erased, so the selection filter is never
        ' left active on layer 21.
        bRetVal = gActiveCAD.DeSelectAll
        bRetVal = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.RedrawTool()

    End Sub

    ''' <summary>
    ''' Collects everything on layer 21 into one symbol with the fixed name "StyleText", so the text
    ''' block moves as a unit. UnGroupStyleText reverses this.
    ''' </summary>
    Friend Sub GroupStyleText()

        Dim bRetVal As Boolean = False
        Dim sSymbolName As String = ""

        sSymbolName = "StyleText" 'this is delibarately not localized **************

        bRetVal = gActiveCAD.DeSelectAll

        bRetVal = gActiveCAD.GetLayerHasData(21)
        If bRetVal Then
            bRetVal = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)

            bRetVal = gActiveCAD.SelectAll
            ' Setting the current layer before symbol creation is what places the new symbol on
            ' layer 21, so it stays reachable by the layer-21 filter used by the erase and ungroup
            ' routines.
            gActiveCAD.SetLayer(-1, 21) 'for completely selected symbols, set them to this layer

            If gActiveCAD.IsAnythingSelected Then
                bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sSymbolName)
            End If

            gActiveCAD.SetDoNotExplodeDef(sSymbolName, False) 'this changes all the defs to not explode
        End If

        bRetVal = gActiveCAD.DeSelectAll
        bRetVal = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.RedrawTool()
        lblCmdLine.Text = ""

    End Sub

    ''' <summary>
    ''' Explodes everything on layer 21 back into separate entities, then purges erased items and
    ''' unloads symbol definitions no longer in use.
    ''' </summary>
    Friend Sub UnGroupStyleText()

        Dim bRetVal As Boolean = False
        Dim sSymbolName As String = ""
        Dim sNewName As String = ""
        Dim iNum As Integer = 0

        sSymbolName = "StyleText" 'this is delibarately not localized **************

        bRetVal = gActiveCAD.DeSelectAll

        bRetVal = gActiveCAD.GetLayerHasData(21)
        If bRetVal Then
            bRetVal = gActiveCAD.SetSelectionFilter(-1, 21, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)

            bRetVal = gActiveCAD.SelectAll
            If gActiveCAD.IsAnythingSelected Then
                ' The explode runs only when the layer-21 selection is non-empty, so an empty text
                ' layer leaves the symbol table untouched.
                gActiveCAD.ExplodeTool()
                gActiveCAD.PurgeErased()
                gActiveCAD.UnloadUnusedSymbolDefinitions()
            End If
        End If

        bRetVal = gActiveCAD.DeSelectAll
        bRetVal = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        lblCmdLine.Text = ""

    End Sub

    ''' <summary>
    ''' Stamps each selected entity with a piece ID built from giPieceCounter and its layer;
    ''' CreateCustomBlocks and ResetUIDS later match on the first two digits of that ID.
    ''' </summary>
    Friend Sub SetUIDS()

        Dim bRetVal As Boolean = False
        Dim bDone As Boolean = False
        Dim iXDataValue As Integer = 0
        Dim iNumPieces As Integer = 0
        Dim iCounter As Integer = 0
        Dim lRetVal As Long = -1
        Dim iNewNum As Integer = 0
        Dim lLayerNum As Long = -1

        Try
            iNumPieces = 0
            iNumPieces = gActiveCAD.GetSelectionCount
            bRetVal = gActiveCAD.FirstSelected(lRetVal)

            For iCounter = 0 To iNumPieces - 1
                ' The offset of 10 keeps the piece part at two digits for counters 0 to 89, which
                ' the later Mid(...,1,2) reads depend on.
                iNewNum = giPieceCounter + 10
                lLayerNum = gActiveCAD.GetLayerIndex(lRetVal)
                ' Entities on layer 49 are moved to layer 1 first, so their ID carries layer 1
                ' instead of 49.
                If lLayerNum = 49 Then 'user unit piece
                    gActiveCAD.SetLayer(lRetVal, 1)
                    lLayerNum = 1
                End If
                ' The ID is a digit concatenation, not a sum: counter 3 on layer 1 gives "13" &
                ' "1" = 131.
                iXDataValue = CInt(CStr(iNewNum) & CStr(lLayerNum))

                ' Traversal follows the selection order from FirstSelected/NextSelected, and the
                ' loop count is fixed from GetSelectionCount before it starts.
                bDone = gActiveCAD.SetXData(lRetVal, 0, iXDataValue)
                bRetVal = gActiveCAD.NextSelected(lRetVal)
            Next iCounter

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Walks every entity and returns True at the first one whose kind is not 14 and whose layer is
    ''' displayed. It returns False for an empty drawing, when every entity is of kind 14, or when
    ''' the rest are on hidden layers.
    ''' </summary>
    Friend Function CheckForSymbols() As Boolean

        Dim bNoSymsFound As Boolean
        Dim bRetVal As Boolean = False
        Dim lRetVal As Long = -1
        Dim lKind As Long = -1
        Dim lLayer As Long = -1

        Try
            bNoSymsFound = False
            bRetVal = gActiveCAD.First(lRetVal)
            Do While bRetVal
                lKind = gActiveCAD.GetKind(lRetVal)
                ' Kind 14 is the kind GetSymbolSelected reads a symbol name from; such entities
                ' are skipped here.
                If Not lKind = 14 Then
                    lLayer = gActiveCAD.GetLayerIndex(lRetVal)
                    If gActiveCAD.GetLayerDisplay(lLayer) = True Then
                        bNoSymsFound = True
                        Exit Do
                    End If
                End If
                bRetVal = gActiveCAD.Next(lRetVal)
            Loop

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

        Return bNoSymsFound

    End Function


    ''' <summary>
    ''' Only the first selected entity is examined. SymName is set only when its kind is 14;
    ''' otherwise the caller's value is left unchanged.
    ''' </summary>
    Friend Sub GetSymbolSelected(ByRef SymName As String)

        Dim bRetVal As Boolean = False
        Dim lRetVal As Long = -1
        Dim lKind As Long = -1

        Try
            bRetVal = gActiveCAD.FirstSelected(lRetVal)
            lKind = gActiveCAD.GetKind(lRetVal)

            If lKind = 14 Then
                SymName = gActiveCAD.GetSymbolName(lRetVal)
            End If

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the current selection into a symbol with a generated unique name, moves it to layer 88
    ''' and makes that layer visible. The tool state is reset in both outcomes.
    ''' </summary>
    Friend Sub CreateLayoutBlocks()

        Dim bRetVal As Boolean = False
        Dim sSymName As String = ""
        Dim sMsg As String = ""
        Dim iRetVal As Integer = 0
        Dim lRetVal As Long = -1

        Try
            ' The name is requested before the selection check, so a name is obtained even when
            ' nothing is selected and no symbol is made.
            sSymName = gActiveCAD.GetNewUniqueSymbolName

            'if stuff is selected, add it to symbol and set it to current layer
            If gActiveCAD.IsAnythingSelected Then
                bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
                If Not bRetVal Then
                    sMsg = "Objects were not grouped.  Please try again."
                    iRetVal = CustomBox(sMsg, 1)
                    glCurrUserTool = 0
                Else
                    'place inserted symbol at end of list and turn on its layer
                    bRetVal = gActiveCAD.Last(lRetVal)
                    ' After symbol creation the last entity is taken to be the new symbol
                    ' instance, so Last is used to find it for the layer change.
                    bRetVal = gActiveCAD.SetSelected(lRetVal, True)

                    gActiveCAD.SetLayer(lRetVal, 88)
                    gActiveCAD.SetLayerDisplay(88, True)

                    gActiveCAD.RedrawTool()

                End If
            End If

            ' The deselect, command clear, tool abort and tool reset run on success, on failure
            ' and when nothing was selected.
            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()
            glCurrUserTool = 0

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one symbol per pattern piece, named from udtPatterns.PieceNames, by selecting every
    ''' entity whose XData ID begins with that piece's index + 10. Drawing is hidden meanwhile and
    ''' restored at the end.
    ''' </summary>
    Friend Sub CreateCustomBlocks()

        Dim bRetVal As Boolean = False
        Dim iCounter1 As Integer = 0
        Dim sSymName As String = ""
        Dim iXDataValue As Integer = 0
        Dim iSelected As Integer = -1

        Try
            'get rid of any erased pieces, display pieces, and insert pieces
            gActiveCAD.Visible = False
            ' Purging erased entities and unused definitions first keeps deleted entities from
            ' being matched by ID and grouped.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()

            bRetVal = gActiveCAD.First(glEHandle)
            'get pieces that are to make a symbol
            gActiveCAD.SetLayer(-1, 0) 'all on this layer
            ' Setting layer 0 as current before the loop puts every new piece symbol on layer 0.
            For iCounter1 = 0 To udtPatterns.NumPieces - 1
                gActiveCAD.DeSelectAll()
                bRetVal = gActiveCAD.First(glEHandle)
                Do While bRetVal = True
                    iXDataValue = CInt(gActiveCAD.GetXData(glEHandle, 0))
                    If iXDataValue > 0 Then
                        ' Mid on the integer reads its text form, so ID 131 yields "13" and piece
                        ' index 3. Entities with XData 0 or below are never matched.
                        iSelected = CInt(Mid(iXDataValue, 1, 2))
                        If iSelected = iCounter1 + 10 Then
                            bRetVal = gActiveCAD.SetSelected(glEHandle, True)
                        End If
                    End If
                    bRetVal = gActiveCAD.Next(glEHandle)
                Loop
                ' Symbol creation and the no-explode setting run for every piece index, using the
                ' piece's name as the symbol name.
                sSymName = udtPatterns.PieceNames(iCounter1)
                bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
                gActiveCAD.SetDoNotExplodeDef(sSymName, False) 'this changes all the defs to not explode
            Next iCounter1
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.Visible = True

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Renumbers piece IDs after a deletion: for each index n from giPieceIndexDeleted to
    ''' giPrevPieceNum, entities tagged n + 10 are retagged n - 1 + 10, keeping their layer digits.
    ''' </summary>
    Friend Sub ResetUIDS()

        'get all pieces numbers entered above the current one, re-enumerate them by one
        'if pieces exist and are found between piece selected and last piece
        Dim bRetVal As Boolean = False
        Dim iNumPieces As Integer = 0
        Dim iXDataValue As Integer = 0
        Dim iSelected As Integer = -1
        Dim lRetVal As Long = -1
        Dim iNumSelected As Integer = 0
        Dim iCounter2 As Integer = 0
        Dim iNewNum As Integer = 0
        Dim lLayerNum As Long = -1

        Try
            'get rid of all symbols, display pieces, and insert pieces, non graphic pieces

            gActiveCAD.Visible = False

            ' Everything is exploded first so each entity inside a piece symbol exposes its own
            ' XData for matching and retagging.
            bRetVal = gActiveCAD.SelectAll
            gActiveCAD.ExplodeTool()
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.DeSelectAll()

            ' The ascending order keeps renumbered entities from being matched again: after index
            ' 4 becomes 3, the next pass looks for 15, not 14.
            For iNumPieces = giPieceIndexDeleted To giPrevPieceNum
                'find all pieces that have been entered below the total count
                bRetVal = gActiveCAD.First(lRetVal)
                Do While bRetVal = True
                    iXDataValue = CInt(gActiveCAD.GetXData(lRetVal, 0))
                    If iXDataValue > 0 Then
                        ' An ID of 141 on piece index 4 matches "14" and is rewritten below as
                        ' "13" & layer, giving 131 for layer 1.
                        iSelected = CInt(Mid(iXDataValue, 1, 2))
                        If iSelected = iNumPieces + 10 Then
                            bRetVal = gActiveCAD.SetSelected(lRetVal, True)
                        End If
                    End If
                    bRetVal = gActiveCAD.Next(lRetVal)
                Loop
                'count selected= redo their xdata with bumped value.
                If gActiveCAD.IsAnythingSelected Then
                    iNumSelected = CInt(gActiveCAD.GetSelectionCount)
                    bRetVal = gActiveCAD.First(lRetVal)

                    bRetVal = gActiveCAD.FirstSelected(lRetVal)
                    For iCounter2 = 0 To iNumSelected - 1
                        ' The layer part is reread from each entity, so an entity retains its
                        ' layer digits even if its layer differs from others in the same piece.
                        iNewNum = iNumPieces - 1 + 10
                        lLayerNum = gActiveCAD.GetLayerIndex(lRetVal)
                        iXDataValue = CInt(CStr(iNewNum) & CStr(lLayerNum))

                        bRetVal = gActiveCAD.SetXData(lRetVal, 0, iXDataValue)
                        bRetVal = gActiveCAD.NextSelected(lRetVal)
                    Next iCounter2
                End If
                ' The deselect at the end of each pass stops the next index's matches from mixing
                ' with this one's.
                bRetVal = gActiveCAD.DeSelectAll
            Next iNumPieces

            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.Visible = True
        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the text height of every kind-7 entity on layer 47, leaving other kinds on that layer
    ''' as they are. Nothing happens when layer 47 is empty.
    ''' </summary>
    Friend Sub ChangeRuleTextHeight(dTextHeight As Double)

        Dim bRetVal As Boolean = False
        Dim lRetVal As Long = -1
        Dim lKind As Long = -1

        If gActiveCAD.GetLayerHasData(47) Then
            gActiveCAD.SetLayer(-1, 47)
            gActiveCAD.ClearSelectionFilter()
            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.SetSelectionFilter(-1, 47, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRetVal = gActiveCAD.SelectAll

            If gActiveCAD.IsAnythingSelected Then
                bRetVal = gActiveCAD.FirstSelected(lRetVal)
                ' The loop is driven by NextSelected returning False, unlike SetUIDS, which counts
                ' the selection in advance.
                Do While bRetVal
                    lKind = gActiveCAD.GetKind(lRetVal)
                    If lKind = 7 Then 'rule text
                        gActiveCAD.SetTextHeight(lRetVal, dTextHeight)
                    End If
                    bRetVal = gActiveCAD.NextSelected(lRetVal)
                Loop
            End If

            ' The cleanup clears the filter but leaves layer 47 as the current layer set at the
            ' start.
            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.ClearSelectionFilter()

            gActiveCAD.UnloadUnusedSymbolDefinitions()
        End If

    End Sub

    ''' <summary>
    ''' Erases and purges every entity on layer 47. The current layer is left at 47 afterwards, as
    ''' in ChangeRuleTextHeight.
    ''' </summary>
    Friend Sub EraseRulesLayer()

        Dim bRetVal As Boolean = False

        If gActiveCAD.GetLayerHasData(47) Then
            gActiveCAD.SetLayer(-1, 47)
            gActiveCAD.ClearSelectionFilter()
            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.SetSelectionFilter(-1, 47, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRetVal = gActiveCAD.SelectAll

            If gActiveCAD.IsAnythingSelected Then
                ' Purging right after the erase removes the entities permanently rather than just
                ' marking them erased.
                bRetVal = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
            End If

            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
        End If

    End Sub

    ''' <summary>
    ''' Erases every entity whose XData slot 4 is outside 50 to 69, so only entities carrying a
    ''' value in that range survive.
    ''' </summary>
    Friend Sub EraseLayers()

        Dim bRetVal As Boolean = False
        Dim lRetVal As Long = 0
        Dim lHandle As Long = 0
        Dim lKind As Long = 0

        Try
            bRetVal = gActiveCAD.First(lHandle)
            lKind = gActiveCAD.GetKind(lHandle)
            Do While bRetVal
                lRetVal = gActiveCAD.GetXData(lHandle, 4)
                ' An entity with no value in slot 4 is selected and erased if GetXData returns a
                ' number below 50 for it.
                If lRetVal < 50 Or lRetVal > 69 Then
                    bRetVal = gActiveCAD.SetSelected(lHandle, True)
                End If
                bRetVal = gActiveCAD.Next(lHandle)
            Loop
            If gActiveCAD.IsAnythingSelected Then
                gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
            End If
        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sums the lengths of the selected entities of kind 1 and kind 8 and shows the total, rounded
    ''' to three decimals, on the grading form's measure label.
    ''' </summary>
    Friend Sub GetSelectedLengths()

        Dim bRetVal As Boolean = False
        Dim lHandle As Long = -1
        Dim ptStart As Point2d = Nothing
        Dim ptEnd As Point2d = Nothing
        Dim dLineLength As Double = 0
        Dim dArcLength As Double = 0
        Dim lKind As Long = -1
        Dim ptCtr As Point2d = Nothing
        Dim dLength As Double = 0
        Dim iNumSelected As Integer = 0
        Dim iCtr As Integer = 0
        Dim sDesc As String = ""

        iNumSelected = gActiveCAD.GetSelectionCount()

        bRetVal = gActiveCAD.FirstSelected(lHandle)
        For iCtr = 0 To iNumSelected - 1
            lKind = gActiveCAD.GetKind(lHandle)
            ' Points 0 and 1 are read for every entity; for kind 1 they are the two ends passed to
            ' LINELENGTH.
            bRetVal = gActiveCAD.GetPoint(lHandle, 0, ptStart.X, ptStart.Y)
            bRetVal = gActiveCAD.GetPoint(lHandle, 1, ptEnd.X, ptEnd.Y)
            If lKind = 1 Then
                dLineLength = LINELENGTH(ptStart, ptEnd)
                dArcLength = 0
                sDesc = "Line"
            ElseIf lKind = 8 Then
                ' Kind 8 also needs point 2, which is passed to LENGTHOFARC as the center together
                ' with the two end points.
                bRetVal = gActiveCAD.GetPoint(lHandle, 2, ptCtr.X, ptCtr.Y)
                dArcLength = LENGTHOFARC(ptStart, ptEnd, ptCtr)
                dLineLength = 0
                sDesc = "Arc"
            Else
                dLineLength = 0
                dArcLength = 0
            End If
            ' Entities of any other kind add zero, so mixed selections sum only their lines and
            ' arcs.
            dLength = dLength + dLineLength + dArcLength
            bRetVal = gActiveCAD.NextSelected(lHandle)
        Next iCtr

        ' The label word comes from the last line or arc visited, e.g. a line and an arc summing
        ' to 3.14159 show "Arc   3.142". An empty selection shows an empty word and 0.
        frmGradeStyle.lblMeasure.Caption = sDesc & "   " & Math.Round(dLength, 3).ToString

    End Sub

    ''' <summary>
    ''' Builds one symbol per piece per size, named piece name followed by size name, then names
    ''' each used size layer "Size_" plus the size.
    ''' </summary>
    Friend Sub CreateGradedBlocks()

        Dim bRetVal As Boolean = False
        Dim bSelected As Boolean = False
        Dim iCounter1 As Integer = 0
        Dim iCounter2 As Integer = 0
        Dim sSymName As String = ""
        Dim lData As Long = 0
        Dim lFirstPiece As Integer = 0
        Dim lHandle As Long = -1
        Dim lRetVal As Long = -1

        Try
            gActiveCAD.Visible = False

            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            For iCounter1 = 0 To udtRuleTable.SizeCount - 1 'all sizes
                For iCounter2 = 0 To udtPatterns.NumPieces - 1 'all pieces
                    bRetVal = gActiveCAD.First(lHandle)
                    Do While bRetVal = True
                        lData = CInt(gActiveCAD.GetXData(lHandle, 0))
                        ' Only IDs longer than three digits carry a size part, so plain piece IDs
                        ' such as 131 are skipped.
                        If Len(CStr(lData)) > 3 Then 'if piece num & sze
                            lFirstPiece = CInt(Mid(lData, 1, 4))
                            ' The first four digits must equal piece index + 10 followed by size
                            ' index + 50: piece 2 in size 1 requires "12" & 51 = 1251.
                            If lFirstPiece = CDbl(CStr(iCounter2 + 10) & (50 + iCounter1)) Then
                                bSelected = gActiveCAD.SetSelected(lHandle, True)
                            End If
                        End If
                        ' Resetting the current layer inside the scan makes it 50 + size index by
                        ' the time the symbol is created, so each sized symbol lands on its size
                        ' layer.
                        gActiveCAD.SetLayer(-1, 50 + iCounter1) 'set the current layer the same as piece size
                        bRetVal = gActiveCAD.Next(lHandle)
                    Loop
                    ' Symbol creation is skipped when no entity matched, but the no-explode
                    ' setting is still applied to that name.
                    sSymName = udtPatterns.PieceNames(iCounter2) & udtRuleTable.Sizes(iCounter1)
                    If gActiveCAD.IsAnythingSelected Then
                        bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
                    End If
                    bRetVal = gActiveCAD.Last(lRetVal) 'sets focus back to last line, (new symbol instance)
                    gActiveCAD.SetDoNotExplodeDef(sSymName, False) 'this changes all the defs to not explode
                Next iCounter2
            Next iCounter1
            ' Only size layers that received data are renamed, e.g. layer 51 becomes "Size_"
            ' followed by the second size name.
            For iCounter1 = 0 To udtRuleTable.SizeCount - 1
                If gActiveCAD.GetLayerHasData(50 + iCounter1) Then
                    bRetVal = gActiveCAD.SetLayerName(50 + iCounter1, "Size_" & udtRuleTable.Sizes(iCounter1))
                End If
            Next iCounter1

            bRetVal = gActiveCAD.DeSelectAll
            gActiveCAD.Visible = True
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim ThisMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ThisMethod, ex)
        End Try

    End Sub

End Module
