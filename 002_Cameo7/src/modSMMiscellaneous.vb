Module modSMMiscellaneous

    'UPGRADE_WARNING: Dim statement was modified to have an initial value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B4BFF9E0-8631-45CF-910E-62AB3970F27B"'
    Private sMsg As String = ""
    'UPGRADE_WARNING: Dim statement was modified to have an initial value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B4BFF9E0-8631-45CF-910E-62AB3970F27B"'
    Private iResponse As Integer = 0

    Friend Sub DeleteInvalidObjects()

        Dim bResult As Boolean = False
        Dim lEntityID As Long = -1
        Dim lObjType As Long = -1
        Dim dLength As Double = 0.0#
        Dim iNumDelete As Integer = 0
        Dim dEnd As modStructures.Point2d = New modStructures.Point2d

        Try

            'get rid of any objects shorter than 0.15 or longer than 10000 and other invalid objects
            'such as Slab blocks that we do not graph or items without geometry (such as parabolas)

            ' The selection is cleared first so that only objects marked in this pass are erased
            ' below.
            bResult = gActiveCAD.DeSelectAll()
            bResult = gActiveCAD.First(lEntityID)

            Do While bResult = True

                lObjType = gActiveCAD.GetKind(lEntityID)

                Select Case lObjType
                    Case myEntityType.cmeLine, myEntityType.cmeCircleArc, myEntityType.cmeSpline
                        gActiveCAD.EntityLength(lEntityID, dLength)

                        ' Both limits are exclusive: a length of exactly 0.15 or exactly 10000 is
                        ' kept.
                        If dLength < 0.15 Or dLength > 10000 Then
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelected(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bResult = gActiveCAD.SetSelected(lEntityID, True)
                            iNumDelete = iNumDelete + 1
                        End If

                    Case myEntityType.cmeEllipse, myEntityType.cmeBlock, myEntityType.cmeSymbol, myEntityType.cmePolyline
                        'check the bp, this will catch slab blocks (BP is set to nan)
                        'UPGRADE_WARNING: Couldn't resolve default property of object GetPointBP(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        GetPointBP(lEntityID, 0, dEnd)

                        ' Only X is tested; a NaN base point is taken as the sign of an object
                        ' with no usable position.
                        If Double.IsNaN(dEnd.X) = True Then
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelected(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bResult = gActiveCAD.SetSelected(lEntityID, True)
                            iNumDelete = iNumDelete + 1
                        End If

                End Select

                ' Next overwrites bResult, so a failed SetSelected never ends the walk.
                bResult = gActiveCAD.Next(lEntityID)

            Loop

            'delete the invalid objects
            If gActiveCAD.IsAnythingSelected() Then
                bResult = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
                bResult = gActiveCAD.DeSelectAll()
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub CheckForInvalidObjects()

        'check for invalid objects - alert user that these objects will make it so this file
        'cannot be used in grading or MTF

        Dim bGood As Boolean = False
        Dim lEntityID As Long = -1
        Dim bBad As Boolean = False
        Dim lObjType As Long = -1

        Try

            bGood = gActiveCAD.First(lEntityID)

            Do While bGood = True

                lObjType = gActiveCAD.GetKind(lEntityID)

                ' Polylines are reported here even though DeleteInvalidObjects keeps them when
                ' their base point is valid.
                If lObjType <> myEntityType.cmeLine And lObjType <> myEntityType.cmeCircleArc And lObjType <> myEntityType.cmeEllipse _
                    And lObjType <> myEntityType.cmeBlock And lObjType <> myEntityType.cmeSpline And lObjType <> myEntityType.cmeSymbol Then

                    bBad = True
                    ' One offending object is enough, so the message is shown at most once per
                    ' call.
                    Exit Do

                End If

                bGood = gActiveCAD.Next(lEntityID)
            Loop

            If bBad = True Then
                sMsg = "This file contains objects such as parabola that cannot be graded or altered.  You will not be able to use this file in Cameo Grading or Made to Fit."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub SetUIDS()
        'sets UIDS on any ungrouped non-symbol objects on layer 0
        'used mainly for "recovery" purposes when user has a file where better objects somehow become no grouped

        Dim bGood As Boolean = False
        Dim bSet As Boolean = False
        Dim iUID As Integer = 0
        Dim lCount As Long = 0
        Dim lCtr As Long = 0
        Dim lEntityID As Long = 0
        Dim lLayer As Long = 0
        Dim lNewKind As Long = 0
        Dim lDefault As Long = 0

        Try

            lCount = 0

            ' The count is taken before the loop. An empty selection gives 0 To -1, so nothing is
            ' written.
            lCount = gActiveCAD.GetSelectionCount

            bGood = gActiveCAD.FirstSelected(lEntityID)

            For lCtr = 0 To lCount - 1

                ' Every selected object gets the same piece code from giPieceCounter; only the
                ' layer part of the UID differs.
                lNewKind = giPieceCounter + 10
                lLayer = gActiveCAD.GetLayerIndex(lEntityID)

                ' The UID is the two-digit piece code followed by the layer index as text, e.g.
                ' piece counter 2 gives code 12, and layer 3 gives "123", stored as 123. Adding 10
                ' keeps the code at two digits for piece numbers 0 to 89, which is what Mid(...,
                ' 1, 2) relies on when the UID is read back.
                iUID = CInt(CStr(lNewKind) & CStr(lLayer))

                bSet = gActiveCAD.SetXData(lEntityID, 0, iUID)
                ' XData slots 1 to 4 are reset to 0 on every selected object.
                bSet = gActiveCAD.SetXData(lEntityID, 1, lDefault)
                bSet = gActiveCAD.SetXData(lEntityID, 2, lDefault)
                bSet = gActiveCAD.SetXData(lEntityID, 3, lDefault)
                bSet = gActiveCAD.SetXData(lEntityID, 4, lDefault)

                bGood = gActiveCAD.NextSelected(lEntityID)
            Next


        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Function CheckForSymbols() As Boolean

        'checks for the presence of symbols

        Dim bGood As Boolean = False
        Dim lEntityID As Long = -1
        Dim lObjType As Long = -1
        Dim lObjLayer As Long = -1


        Try

            CheckForSymbols = False
            bGood = gActiveCAD.First(lEntityID)

            Do While bGood = True

                lObjType = gActiveCAD.GetKind(lEntityID)

                ' This returns True as soon as a non-symbol object sits on a displayed layer. It
                ' returns False for an empty file, a file of symbols only, or objects only on
                ' hidden layers.
                If lObjType <> myEntityType.cmeSymbol Then
                    lObjLayer = gActiveCAD.GetLayerIndex(lEntityID)

                    If gActiveCAD.GetLayerDisplay(lObjLayer) = True Then
                        'at least 1 object, no need to check others
                        CheckForSymbols = True
                        Exit Do
                    End If
                End If

                bGood = gActiveCAD.Next(lEntityID)

            Loop

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Function

    ''' <summary>
    ''' On an exception the function returns 0, the Long default, the same value as an empty file.
    ''' </summary>
    Friend Function CheckForGroupedPatterns() As Long

        Dim bGood As Boolean
        Dim lNumSelectedObjects As Long = 0

        Try

            'NOTE: we have to use SelectAll to make this algorithm work
            'GetSelectionCount returns a count of all the objects
            'plus the groups themselves (i.e. counts the original stuff PLUS and extra for each group)
            'an empty file will be 0

            'select everything
            bGood = gActiveCAD.SelectAll()

            'lNumSelectedObjects will tell us: no grouped objects (0), grouped (>1), and how many objects (>0)
            lNumSelectedObjects = gActiveCAD.GetSelectionCount()

            'de-select everything
            bGood = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

            'return a value that tells what we have
            CheckForGroupedPatterns = lNumSelectedObjects

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Function

    Friend Sub GetSymbolSelected(ByRef SymName As String)

        Dim bResult As Boolean
        Dim lEntityID As Long

        Try

            bResult = gActiveCAD.FirstSelected(lEntityID)

            Select Case gActiveCAD.GetKind(lEntityID)
                Case myEntityType.cmeSymbol
                    SymName = gActiveCAD.GetSymbolName(lEntityID)
            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub CreateCustomBlocks()
        'create a block/actor (autoreferencepoint) to make piece movement smother in board mode
        'CameoCanvas Boards is will respond to a fixed basepoint (so the items are represented in the
        'proper place on screen) that remains constant, regardless of how far the object is moved
        'Controls OnDragOver/OnDragDrop only respond to change in coordinates of basepoint (i.e.how far it
        'is moved); items not moved are left where they are

        Dim bReturn As Boolean
        Dim lCtr As Integer
        Dim sSN As String
        Dim lUID As Long
        Dim iPieceNum As Integer
        Dim lEntityID As Long

        Try

            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()


            bReturn = gActiveCAD.First(lEntityID)
            ' Layer 0 is made the active layer before any block is created.
            gActiveCAD.SetLayer(-1, 0)

            'for each piece
            For lCtr = 0 To udtPatterns.NumPieces - 1

                ' Each piece starts from an empty selection so that its block holds only that
                ' piece's objects.
                gActiveCAD.DeSelectAll()

                'select all the objects we have for this piece
                bReturn = gActiveCAD.First(lEntityID)

                Do While bReturn = True

                    lUID = gActiveCAD.GetXData(lEntityID, 0)

                    ' Objects without a positive UID are never selected, so they stay outside
                    ' every block.
                    If lUID > 0 Then

                        'get the piece number
                        iPieceNum = Mid(lUID, 1, 2)

                        'if it is a match, select it
                        If iPieceNum = lCtr + 10 Then
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelected(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bReturn = gActiveCAD.SetSelected(lEntityID, True)
                        End If

                    End If

                    bReturn = gActiveCAD.Next(lEntityID)

                Loop

                sSN = udtPatterns.PieceNames(lCtr)

                'UPGRADE_WARNING: Couldn't resolve default property of object SymbolCreateAutoRefPoint(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                bReturn = gActiveCAD.SymbolCreateAutoRefPoint(sSN)
                ' The new definition is marked as explodable again, so ResetUIDS can break it back
                ' into objects.
                gActiveCAD.SetDoNotExplodeDef(sSN, False)

            Next


            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors here are reported without a dialog.
            Call GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub

    Friend Sub ResetUIDS()
        'reset the UIDS for all the pieces in the pattern
        'use this to get rid of junk numbers set when board is founc in error or
        'to set numbers when the user starts to create his own pattern using the AddPattern button

        'UID = pattern & layer number (avoids ambiguity that occurs when several
        'objects overlap

        Dim bReturn As Boolean = False
        Dim lID As Integer = 0
        Dim lCriteria As Long = 0
        Dim lEntityID As Long = -1
        Dim lC As Integer = 0
        Dim lTargetUID As Long = -1
        Dim lTargetCtr As Long = 0
        Dim lSelCtr As Long = 0
        Dim lNewKind As Long = 0


        Try

            'get rid of groups - ungroup everything
            bReturn = gActiveCAD.SelectAll()
            ' Everything is exploded first so the walk below reads and rewrites the UID on each
            ' object instead of on a block.
            gActiveCAD.ExplodeTool()
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.DeSelectAll()

            'for each piece
            For lC = giPieceIndexDeleted To giPrevPieceNum

                bReturn = gActiveCAD.First(lEntityID)

                'search for those objects we need to select
                Do While bReturn = True

                    lTargetUID = gActiveCAD.GetXData(lEntityID, 0)

                    If lTargetUID > 0 Then

                        'get the piece number
                        lID = CInt(Mid(lTargetUID, 1, 2))

                        'if it is a match, select it
                        If lID = lC + 10 Then
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelected(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bReturn = gActiveCAD.SetSelected(lEntityID, True)
                        End If
                    End If

                    bReturn = gActiveCAD.Next(lEntityID)

                Loop

                ' A piece with no matching objects is skipped without any change.
                If gActiveCAD.IsAnythingSelected() Then

                    'for the selected objects, set the UID = to the piece number & layer
                    lTargetCtr = gActiveCAD.GetSelectionCount()

                    bReturn = gActiveCAD.First(lEntityID)
                    bReturn = gActiveCAD.FirstSelected(lEntityID)

                    For lSelCtr = 0 To lTargetCtr - 1

                        ' Matched objects are renumbered one code lower, e.g. lC = 3 matches code
                        ' 13 and rewrites it as 12 followed by the layer, such as 125. Because lC
                        ' rises each pass, a code rewritten here is never matched again by a later
                        ' pass.
                        lNewKind = (lC - 1) + 10
                        lCriteria = gActiveCAD.GetLayerIndex(lEntityID)
                        lTargetUID = CLng(CStr(lNewKind) & CStr(lCriteria))

                        bReturn = gActiveCAD.SetXData(lEntityID, 0, lTargetUID)

                        'get next object
                        bReturn = gActiveCAD.NextSelected(lEntityID)

                    Next
                End If

                'DeSelectAll
                bReturn = gActiveCAD.DeSelectAll()

            Next

            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub

    Friend Sub EraseRulesLayer()

        'erases the layer used to store photos and movie files
        'done so these elements are not saved as part of the drawing
        Dim bReturn As Boolean = False

        ' Nothing is touched when layer 47 has no data. There is no Try block, so errors go to the
        ' caller.
        If gActiveCAD.GetLayerHasData(47) Then
            'set the active layer to layer 47
            gActiveCAD.SetLayer(-1, 47)

            'clear the current selection filter
            gActiveCAD.ClearSelectionFilter()

            'deselect everything
            bReturn = gActiveCAD.DeSelectAll()

            'set the selection filter for layer 47
            gActiveCAD.SetSelectionFilter(-1, 47, -1, -1, -1)
            ' The filter limits the SelectAll below to layer 47. Clearing it at the end keeps
            ' later SelectAll calls from being limited to that layer. Layer 47 stays the active
            ' layer after this returns.
            gActiveCAD.SetSelectionFilterActive(True)

            'select all the layer 47 objects
            bReturn = gActiveCAD.SelectAll()

            'erase all the objects on layer 47
            If gActiveCAD.IsAnythingSelected() Then
                bReturn = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
            End If

            'deselect
            bReturn = gActiveCAD.DeSelectAll()

            'reset the selection filter to All objects
            gActiveCAD.ClearSelectionFilter()

            'eliminate the photos
            gActiveCAD.UnloadUnusedSymbolDefinitions()

        End If

    End Sub

    Friend Sub GetTotalPieceArea()

        'called by button in: board picture - calibrate color

        'finds the area of each piece of a flat board
        'this area is used when AutoNest tries to create unlimited SpecMaterial
        'material -> the program tries to nest until all pieces have been placed.

        'note: I didn't put this in the macro because these values would be user dependent.
        'A technician might disable some pieces to satisfy customer request, so we have
        'this button as a convenience for the technician...

        'I think that each supplier (Mill) enters the areas of their boards so the
        'area fields would vary...

        Dim bGood As Boolean = False
        Dim bGood2 As Boolean = False
        Dim lEntityID As Long = 0
        Dim lObjType As Long = 0
        Dim lLayer As Long = 0
        Dim strSymbolName As String = ""
        Dim dArea As Double = 0.0#

        Try

            bGood = gActiveCAD.SelectAll()

            'select everything so that area calculation is accurate
            bGood2 = gActiveCAD.FirstSelected(lEntityID)
            Do While bGood2 = True

                lObjType = gActiveCAD.GetKind(lEntityID)
                lLayer = gActiveCAD.GetLayer(lEntityID)

                If lObjType = myEntityType.cmeSymbol Then

                    strSymbolName = gActiveCAD.GetSymbolName(lEntityID)

                    'define a selection set with the first symbol found -> the symbol should have boundary data
                    'this should allow us to select everything within the perimeter
                    bGood = gActiveCAD.SetDefSection(strSymbolName)
                    ' Inside the symbol definition, only objects on layer 14 are selected for the
                    ' area.
                    bGood = gActiveCAD.SetSelectionFilter(-1, 14, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    bGood = gActiveCAD.SelectAll()

                    'if anything is selected; get area
                    If gActiveCAD.IsAnythingSelected() = True Then
                        dArea = gActiveCAD.ComputeAreaFromSelected()
                    End If


                    bGood = gActiveCAD.DeSelectAll()

                    'set the filters back
                    bGood = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
                    ' The filter, the section and the selection are all restored before the next
                    ' symbol is looked at.
                    gActiveCAD.SetSelectionFilterActive(False)

                    'set the definition section back to entities
                    bGood = gActiveCAD.SetEntitySection()

                    'deselect
                    bGood = gActiveCAD.DeSelectAll()

                End If

                bGood2 = gActiveCAD.NextSelected(lEntityID)

            Loop

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
