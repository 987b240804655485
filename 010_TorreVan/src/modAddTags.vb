Option Strict Off
Option Explicit On

''' <summary>
''' Tag state is shared through module globals. glTempHandle holds the piece's entities in X-Y
''' sorted order. giPointsDone has one row per such entity, with columns 0 to 2 for its points, and
''' 1 means done.
''' </summary>
Module modAddTags

    '=================================================================
    '   CREATED..............APRIL 12, 2018
    '   MODULE NAME..........modAddTags
    '   COMMENTS.............Functions and Subroutines for modifying
    '                        cAddTags class
    '=================================================================

    Friend Sub StartTags()
        '================================================================
        '   CREATED..........APRIL 9, 2018
        '   SUBROUTINE NAME..StartTags
        '   COMMENTS.........Find all Entities, Set Tag Indexes and draw the
        '                    first Circle
        '================================================================
        Try

            'Get Count of Entities Selected
            giEntityCount = GetMGRCounter()

            'Re dimension array varables
            ReDim giPointsDone(0 To giEntityCount, 0 To 3)

            ' DrawCircle circles point giPointCounter, so the first circle goes on point 0 of the
            ' first sorted entity.
            giPointCounter = 0

            'Add Tag Indexes to Entities
            AddTagIndexes()
            ' Removes any earlier circle so that only the new one is left on layer 45.
            EraseCircle()
            DrawCircle(glTempHandle(0))
        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the selected handles into glTempHandle, then overwrites them in X-Y sorted order.
    ''' That order sets the rows of giPointsDone and the order in which points are offered for
    ''' tagging.
    ''' </summary>
    Friend Function GetMGRCounter() As Integer
        '================================================================
        '   CREATED..........APRIL 9, 2018
        '   FUNCTION NAME..GetMGRCounter
        '   COMMENTS.........Find Number of Entities Selected
        '                    Collect all Entity Handles
        '                    Sort Entities selected in X-Y Direction
        '                    Return the total Count of Entities
        '================================================================
        Try

            'Dimension variables
            Dim TempEHandle As Long ' temp variable for entity handle
            Dim lTotalHandles As Long
            Dim i As Integer, iTotalCount As Integer
            Dim bFlag As Boolean
            Dim alSortedSelected As ArrayList

            'Reset data   
            iTotalCount = 0

            With gActiveCAD

                'Get Total Count of Entities selected
                iTotalCount = .GetSelectionCount()

                'ReDim variable to the number of Entities selected
                ReDim glTempHandle(iTotalCount)

                'Jump to first entity in drawing
                bFlag = .First(TempEHandle)

                'Jump to the first entity that is selected
                bFlag = .FirstSelected(TempEHandle)
                ' glTempHandle has slots 0 to iTotalCount, but only the first iTotalCount are
                ' filled.
                For i = 0 To iTotalCount - 1

                    'Get the entity under the cursor, returns long handle
                    .GetCurrentEntity(TempEHandle)

                    'Store the entity handle for the currently selected entity in Array
                    glTempHandle(i) = TempEHandle

                    'Jump to next selected entity
                    bFlag = .NextSelected(TempEHandle)
                Next i

                'ReDim TEHandles Array to the number of Entities selected
                ReDim glTempEHandles(iTotalCount)

                'Sort selected Entities X-Y
                alSortedSelected = .SortSelected(lTotalHandles)

                ' When SortSelected returns no handles, the unsorted selection order from the loop
                ' above is kept.
                If lTotalHandles > 0 Then

                    For i = 0 To lTotalHandles - 1

                        'Store sorted selected handles in an Array for future function calls
                        glTempHandle(i) = CType(alSortedSelected.Item(i), Long)

                    Next i
                End If

                'Store the total number of Entities selected
                GetMGRCounter = iTotalCount
            End With

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
            ' Leaving before GetMGRCounter is assigned returns 0, so StartTags then loops over no
            ' entities.
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Marks as done the points that need no tag, by entity kind. Lines (kinds 1 and 3) keep two
    ''' points open, notches and arcs one, and patterns none. Kinds 8 and 5, and any unlisted kind,
    ''' keep all three open. For kinds 1, 3, 14 and 2 the open points match those LoadPointArrays
    ''' reads.
    ''' </summary>
    Friend Sub AddTagIndexes()
        '================================================================
        '   CREATED..........APRIL 9, 2018
        '   SUBROUTINE NAME..AddTagIndexes
        '   COMMENTS.........Loop though Entities Selected, Set bdone is checked
        '                    if the Point is not to be Tagged
        '                    i.e.. Points that do not need a Tag or are
        '                    already Tagged
        '================================================================
        'Dimension variables
        Dim lEntityType As Long
        Dim lTempHandle As Long 'temp variable for handles of entities
        Dim i As Integer

        lEntityType = -1
        lTempHandle = -1

        With gActiveCAD
            ' Row i refers to glTempHandle(i) in X-Y sorted order, so this runs after
            ' GetMGRCounter has filled it.
            For i = 0 To giEntityCount - 1

                'Get handle for the current entity
                lTempHandle = glTempHandle(i)

                'NOTE:  Cameo Object Types
                '       1      -     Line
                '       2      -     Arc
                '       4      -     Polygon
                '       5      -     Curve
                '       7      -     Pattern
                '       9      -     Polygon and Vertex
                '       11     -     Curve and Vertex
                '       12     -     Curve and Knots
                '       14     -     Notch

                'Get the Kind for current Entity
                lEntityType = .GetKind(lTempHandle)

                Select Case lEntityType

                    Case 1
                        'Exterior Lines for Pattern
                        giPointsDone(i, 2) = 1
                    ' Kind 8 marks nothing, leaving all three of its points to be tagged.
                    Case 8
                    Case 3
                        giPointsDone(i, 2) = 1
                    Case 14
                        'Notch
                        giPointsDone(i, 1) = 1
                        giPointsDone(i, 2) = 1
                    Case 2
                        'Arc
                        giPointsDone(i, 1) = 1
                        giPointsDone(i, 2) = 1
                    Case 5
                        'Interior Lines for Pattern
                    Case 7
                        'Pattern
                        giPointsDone(i, 0) = 1
                        giPointsDone(i, 1) = 1
                        giPointsDone(i, 2) = 1
                End Select

            Next i
        End With

    End Sub

    ''' <summary>
    ''' Tags every selected entity whose point coincides with gdpFirstPoint, the point DrawCircle
    ''' last circled, so the rule number goes on that point of each entity that shares it.
    ''' </summary>
    Friend Sub AddNewTag(ByVal bSideClickedFlag As Boolean)
        '================================================================
        '   CREATED..........APRIL 9, 2018
        '   SUBROUTINE NAME..AddNewTag
        '   COMMENTS.........First Erase any current tag circle
        '                    Check if Point Coordinates are the same as any selected
        '                    Point.  If so, set XData and char string will return
        '                    the associated rule number. Add the number text
        '                    using the rule number and associated point to a temporary
        '                    buffer Block.  Move the buffer to the object point
        '                    Set the giPointsDone array up non Tagged and none Bodyside
        '                    points for the current pattern piece
        '                    if giChangeTagFlag = 1 or 2 do not check if all points
        '                    have been tagged
        ' MODIFIED..........August 31, 2023
        ' COMMENTS..........Run as:  x86 configuration
        '================================================================
        Try
            'Dimension variables
            Dim iSelectedCount As Integer
            Dim lSelectedHandle As Long
            Dim iEntityLoop As Integer
            Dim iPointLoop As Integer
            Dim bFlag As Boolean
            Dim i As Integer
            Dim iEntityHandle As Integer

            'Reset Data
            iSelectedCount = 0
            lSelectedHandle = 0
            iEntityHandle = 0

            'Get total count of entities selected
            iSelectedCount = GetSelectedCount()

            'Load Point Arrays
            LoadPointArrays(iSelectedCount)

            ' GetSelectedCount has already deselected patterns, so the selection LoadPointArrays
            ' walked matches iSelectedCount. EraseCircle clears the selection, so it runs only
            ' after LoadPointArrays has captured it.
            With gActiveCAD
                'Loop through selected entities and find the matching Entity Handle
                For i = 0 To iSelectedCount - 1
                    iEntityHandle = -1
                    For iEntityLoop = 0 To giEntityCount - 1
                        ' glSelectedHandles is in current selection order and glTempHandle is in
                        ' X-Y sorted order, so the sorted row is looked up here for giPointsDone.
                        ' An entity with no row, such as one of another piece, is not tagged.
                        If (glSelectedHandles(i) = glTempHandle(iEntityLoop)) Then
                            iEntityHandle = iEntityLoop
                            Exit For
                        End If
                    Next iEntityLoop
                    If iEntityHandle < 0 Then Continue For

                    ' Point 0 is tested before 1 and 2, and the chain stops at the first hit, so
                    ' one entity gets at most one tag per call. Every selected entity sharing the
                    ' circled point gets its own tag and text. The XData slot is the point index
                    ' plus one.
                    If PtIntersect(gdPointXArray(i, 0), gdPointYArray(i, 0), gdpFirstPoint) Then
                        'Add the Notch Text to storage
                        AddTextBP(gdpFirstPoint, CStr(giRuleNum))

                        'Store the rule number in the entity XData
                        bFlag = .SetXData(glSelectedHandles(i), 1, giRuleNum)

                        'NOTE:  MUST USE ENTITY HANDLE THAT CORRESPONDS TO POINT ARRAY THAT WAS CREATED WHEN ORIGINAL SELECTION SET WAS BUILT
                        giPointsDone(iEntityHandle, 0) = 1

                    'Do Interior Line Point
                    ElseIf PtIntersect(gdPointXArray(i, 1), gdPointYArray(i, 1), gdpFirstPoint) Then
                        'Add the Notch Text to storage
                        AddTextBP(gdpFirstPoint, CStr(giRuleNum))

                        'Store the rule number in the entity XData
                        bFlag = .SetXData(glSelectedHandles(i), 2, giRuleNum)

                        'NOTE:  MUST USE ENTITY HANDLE THAT CORRESPONDS TO POINT ARRAY THAT WAS CREATED WHEN ORIGINAL SELECTION SET WAS BUILT
                        giPointsDone(iEntityHandle, 1) = 1

                    'Do Bodyside Exterior Line Point
                    ElseIf PtIntersect(gdPointXArray(i, 2), gdPointYArray(i, 2), gdpFirstPoint) Then
                        'Add the Notch Text to storage
                        AddTextBP(gdpFirstPoint, CStr(giRuleNum))

                        'Store the rule number in the entity XData
                        bFlag = .SetXData(glSelectedHandles(i), 3, giRuleNum)

                        'NOTE:  MUST USE ENTITY HANDLE THAT CORRESPONDS TO POINT ARRAY THAT WAS CREATED WHEN ORIGINAL SELECTION SET WAS BUILT
                        giPointsDone(iEntityHandle, 2) = 1
                    End If
                Next i

                'Check if giChangeTagFlag is 0 if it is not then do not check if all
                'points have been tagged
                If giChangeTagFlag = 0 Then
                    'Erase the last circle that was drawn
                    EraseCircle()

                    giPointCountFlag = 0
                    'Loop through all Points and draw new circle at the first untagged point

                    For iEntityLoop = 0 To giEntityCount - 1

                        For iPointLoop = 0 To 2

                            ' Only columns 0 to 2 are checked, and a 1 means tagged or never to be
                            ' tagged. The scan finds the first open point in X-Y sorted entity
                            ' order.
                            If (giPointsDone(iEntityLoop, iPointLoop) = 0) Then

                                ' DrawCircle reads giPointCounter to choose which point to circle,
                                ' so it must be set before the call.
                                giPointCounter = iPointLoop

                                'DrawCircle function called to draw a circle at any point that has not been selected and Tagged
                                DrawCircle(glTempHandle(iEntityLoop))

                                giPointCountFlag = 1

                                Exit For
                            End If
                        Next iPointLoop

                        ' The Exit For above only leaves the point loop. This flag ends the entity
                        ' loop too, and it stays 0 when no open point remains.
                        If giPointCountFlag = 1 Then
                            Exit For
                        End If

                    Next iEntityLoop

10:                 .RedrawTool()

                    'Check if all Points have been set if so then zoom all, set
                    'preview mode and check if last piece in garment
                    If (giPointCountFlag = 0) Then

                        ' All points of this piece are done, so attaching is turned off, saving is
                        ' turned on and the tree returns to its first node.
                        gbAttach = False
                        gbChange = True
                        gbSave = True
                        frmTags.btnAttach.Enabled = False
                        frmTags.btnSave.Enabled = True
                        frmTags.CAD1.SetPreviewMode(False)
                        tvTags.SelectedNode = tvTags.Nodes(0)

                        ' giPieceCounter is zero-based, so with NumPieces 5 the last piece is
                        ' counter 4. Only the last piece ends the garment; any other piece moves
                        ' straight on to the next one.
                        If giPieceCounter = udtPatterns.NumPieces - 1 Then

                            gbNext = False
                            gbSkip = False
                            gbChange = False
                            gbSave = True
                            frmTags.btnNext.Enabled = False
                            frmTags.btnSkip.Enabled = False
                            frmTags.btnSave.Enabled = True

                            ' The last piece ends in preview mode, zoomed to the whole drawing,
                            ' with Next and Skip disabled.
                            gActiveCAD.SetPreviewMode(True)
                            gActiveCAD.ZoomAllTool()

                        Else
                            gbNext = True
                            frmTags.btnNext.Enabled = True
                            ' This branch keeps giPieceCounter below NumPieces - 1.
                            ' NextTagsPattern relies on that when it increments and indexes the
                            ' piece arrays.
                            NextTagsPattern(bSideClickedFlag)
                        End If


                    End If

                Else

                    'If Change Tag is set then do not process checking if all points are tagged
                    'giChangeTagFlag will be 1 if currently looping through all points that do not
                    'have attached Tags and 2 if it is just processing Changes
                End If

            End With

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try
    End Sub

    Friend Sub NextTagsPattern(bSideClickedFlag As Boolean)
        '================================================================
        '   CREATED..........September 13, 2023
        '   SUBROUTINE NAME..NextTagsPattern
        '   COMMENTS.........Increment the giPieceCounter and retrieve the new piece information
        '                    from udtPattern structure.  Retrieve the BodySide Button and set
        '                    the check property to True and the giSideFlag to the corresponding value
        '                    from udtPatterns PieceType and set up objects for next piece.
        '                    Select and zoom to the new selected piece and redraw Cameo Object
        '                    Manager.
        ' MODIFIED.........September 13, 2023
        ' COMMENTS.........Run as:  x86 configuration
        '================================================================
        Try

            'Dimension variables
            Dim iFlag As Boolean
            Dim lObjectType As Long
            Dim iPieceHandle As Integer
            Dim iPieceNumber As Integer
            Dim iTotalSelectedCount As Integer

            'Reset variables
            iFlag = False
            lObjectType = -1
            iPieceHandle = 0
            iPieceNumber = 0
            iTotalSelectedCount = 0

            'Increment giPieceCounter and set the next pattern piece
            bSideClickedFlag = False
            ' Both buttons are cleared first, so at most one stays checked for the new piece.
            BodySideBtns(0).Checked = False
            BodySideBtns(1).Checked = False

            'Increment piece counter
            giPieceCounter = giPieceCounter + 1
            ' BodySide 2 means no body side and gives giSideFlag -1. Values 0 and 1 check the
            ' matching entry of BodySideBtns, so BodySide must stay within 0 to 2.
            giSideFlag = udtPatterns.BodySide(giPieceCounter)

            'Set ribbon bar status window names
            sbPatternName.Caption = udtPatterns.PieceNames(giPieceCounter)
            sbPatternType.Caption = udtPatterns.PieceTypes(giPieceCounter)

            'Check if the piece has a bodyside
            If udtPatterns.BodySide(giPieceCounter) = 2 Then
                bSideClickedFlag = False

                'No Body side then set giSideFlag to -1
                giSideFlag = -1
            Else

                'Set appropriate shoulder seam
                BodySideBtns(udtPatterns.BodySide(giPieceCounter)).Checked = True
                giSideFlag = udtPatterns.BodySide(giPieceCounter)
                bSideClickedFlag = True

            End If

            'Set gb values
            gbAttach = True
            gbChange = False
            gbNext = False
            gbSave = False

            'Set button status
            btnAttach.Enabled = True
            btnNext.Enabled = False
            btnSave.Enabled = False

            gActiveCAD.SetPreviewMode(False)
            ' LoadTags reads PieceTypes(giPieceCounter), so it runs after the increment above.
            udtPatterns.TagsDone = udtPatterns.TagsDone + 1

            'Get the tag rules for the selected pattern piece
            LoadTags()

            'Deselect anything that is selected
            iFlag = gActiveCAD.DeSelectAll

            'Select all of the entities that belong to the pattern
            iFlag = gActiveCAD.First(lObjectType)
            ' Every entity in the drawing is visited, not only the selected ones. The loop ends
            ' when Next returns False.
            While iFlag

                'Get Pattern Piece zindex property set while using Bartack to identify and set tags
                iPieceHandle = gActiveCAD.GetXData(lObjectType, 0)
                ' The first two decimal digits of XData slot 0 give the piece number plus 10. For
                ' giPieceCounter 3 the target is 13, and XData 1305 gives "13". One-digit values
                ' never match, and only pieces 0 to 89 fit in two digits.
                iPieceNumber = CInt(Mid(CStr(iPieceHandle), 1, 2))
                If iPieceNumber = giPieceCounter + 10 Then
                    ' StartTags reads this selection through GetMGRCounter, so the selection must
                    ' be complete before StartTags runs below.
                    gActiveCAD.SetSelected(lObjectType, True)
                    iTotalSelectedCount = iTotalSelectedCount + 1
                End If

                iFlag = gActiveCAD.Next(lObjectType)
            End While

            'Update the Total Selected Count
            iTotalSelectedCount = CInt(gActiveCAD.GetSelectionCount())

            'Zoom to the currently selected piece and redraw CAD window
            gActiveCAD.ZoomSelectedTool()
            gActiveCAD.ZoomOutTool()

            'Store points for color change and for setting up the points that the BarTack tool
            'will attach
            StartTags()

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Picks the tag rules for the piece at giPieceCounter by garment type and piece type. Garment
    ''' types 1 to 7 and 10 have no Case Else, so an unlisted piece type loads nothing there, and an
    ''' unlisted garment type loads nothing at all.
    ''' </summary>
    Friend Sub LoadTags()
        '================================================================
        '   CREATED..........APRIL 12, 2018
        '   SUBROUTINE NAME..LoadTags
        '   COMMENTS.........This function will load the different pattern
        '                    types depending on the current giGarmentType property.
        '                    Currently over 80 different pattern piece types
        '                    and growing
        ' MODIFIED.........August 28, 2023
        '================================================================

        'Select Garment Type
        Select Case udtStyle.iGarmentType

            Case 1, 2, 3, 4, 5

                'Select Pattern Piece Type
                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Front", _
                        "Back", _
                        "Side Front", _
                        "Side Back", _
                        "Side Panel"

                        'Load the Tops Tags Interfce
                        LoadTopsTags()

                        'This is done in the LoadTopsUpdateUI Function
                    Case "Kimono Front",
                         "Kimono Back",
                         "Kimono Side Front",
                         "Kimono Side Back"

                        'Load the Kimono Tags Interfce
                        LoadKimonoTags()

                        'This is done in the LoadKimonoUpdateUI Function

                    Case "Raglan Front", _
                        "Raglan Side Panel", _
                        "Raglan Back", _
                        "Raglan Side Front", _
                        "Raglan Side Back"

                        'Load the Raglan Tags Interfce
                        LoadRaglanTags()

                        'This is done in the LoadRaglanUpdateUI Function

                    Case "One Piece Sleeve",
                        "Placket",
                        "Cuff"

                        'Load the Sleeve Tags Interfce
                        LoadSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Two Piece Sleeve"

                        'Load the Sleeve Tags Interfce
                        LoadTwoPcSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Raglan Sleeve"

                        'Load the Sleeve Tags Interfce
                        LoadRaglanSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Straight Collar",
                        "Flat Collar"

                        'Load the Collar Tags Interfce
                        LoadCollarTags()

                        'This is done in the LoadCollarUpdateUI Function

                    Case "Hood"

                        'Load the Hood Tags Interfce
                        LoadHoodTags()

                        'This is done in the LoadHoodUpdateUI Function

                    Case "Front Neck Facing",
                         "Back Neck Facing",
                         "Front Arm Facing",
                         "Back Arm Facing"

                        'Load the Facings Tags Interfce
                        LoadTopsTags()

                        'This is done in the LoadTopsUpdateUI Function

                    Case "Yoke Front",
                         "Yoke Back"

                        'Load the Yoke Tags Interfce
                        LoadTopsTags()

                        'This is done in the LoadTopsUpdateUI Function

                    Case "Skirt Front", _
                         "Skirt Side Front", _
                         "Skirt Back", _
                         "Skirt Side Back", _
                         "Peplum Front", _
                         "Peplum Back"

                        'Load the Skirt Tags Interfce
                        LoadSkirtTags()

                        'This is done in the LoadSkirtUpdateUI Function

                    Case "Pant Front", _
                         "Pant Side Front", _
                         "Pant Back", _
                         "Pant Side Back"

                        LoadPantTags()

                        'This is done in the LoadPantsUpdateUI Function

                    Case "Waistband"

                        LoadWaistbandTags()

                        'This is done in the LoadWaistbandUpdateUI Function

                    Case "Shoulder Strap"

                        LoadShoulderStrapTags()

                        'This is done in the LoadShoulderStrapUpdateUI Function
                    Case "Circle Skirt"

                        LoadCircleSkirtTags()

                        'This is done in the LoadCircleSkrtUpdateUI Function

                    Case "Upper Applied Pocket", _
                        "Lower Applied Pocket"

                        LoadPocketTags()

                        'This is done in the LoadPocketUpdateUI Function

                    Case "Upper Inset Pocket", _
                         "Under Inset Pocket"

                        LoadInsetPocketTags()

                        'This is done in the LoadInsetPocketUpdateUI Function

                End Select

            ' Body pieces, pant pieces, facings and yokes all use the jumpsuit rules here. Circle
            ' Skirt is not listed, so it loads nothing for these garment types.
            Case 6, 7, 10

                'Select Pattern Piece Type
                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Front", _
                         "Back", _
                         "Side Front", _
                         "Side Back", _
                         "Side Panel", _
                         "Pant Front", _
                         "Pant Side Front", _
                         "Pant Back", _
                         "Pant Side Back"

                        LoadJumpsuitTags()

                        'This is done in the LoadJumpsuitUpdateUI Function

                    Case "Kimono Front",
                         "Kimono Back",
                         "Kimono Side Front",
                         "Kimono Side Back"

                        'Load the Kimono Tags Interfce
                        LoadKimonoTags()

                        'This is done in the LoadKimonoUpdateUI Function

                    Case "Raglan Front", _
                         "Raglan Side Panel", _
                         "Raglan Side Front", _
                         "Raglan Back", _
                         "Raglan Side Back"

                        'Load the Raglan Tags Interfce
                        LoadRaglanTags()

                        'This is done in the LoadRaglanUpdateUI Function

                    Case "One Piece Sleeve",
                         "Placket",
                         "Cuff"

                        'Load the Sleeve Tags Interfce
                        LoadSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Two Piece Sleeve"

                        'Load the Sleeve Tags Interfce
                        LoadTwoPcSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Raglan Sleeve"

                        'Load the Sleeve Tags Interfce
                        LoadRaglanSleeveTags()

                        'This is done in the LoadSleeveUpdateUI Function

                    Case "Straight Collar",
                         "Flat Collar"

                        'Load the Collar Tags Interfce
                        LoadCollarTags()

                        'This is done in the LoadCollarUpdateUI Function

                    Case "Hood"

                        'Load the Hood Tags Interfce
                        LoadHoodTags()

                        'This is done in the LoadHoodUpdateUI Function

                    Case "Front Neck Facing",
                        "Back Neck Facing",
                        "Front Arm Facing",
                        "Back Arm Facing"

                        'Load the Facings Tags Interfce
                        LoadJumpsuitTags()


                    Case "Yoke Front",
                         "Yoke Back"

                        'Load the Yoke Tags Interfce
                        LoadJumpsuitTags()

                    Case "Skirt Front", _
                        "Skirt Side Front", _
                        "Skirt Back", _
                        "Skirt Side Back", _
                        "Peplum Front", _
                        "Peplum Back"

                        'Load the Skirt Tags Interfce
                        LoadSkirtTags()

                        'This is done in the LoadSkirtUpdateUI Function

                    Case "Waistband"

                        LoadWaistbandTags()

                        'This is done in the LoadWaistbandUpdateUI Function

                    Case "Upper Applied Pocket", _
                        "Lower Applied Pocket"

                        LoadPocketTags()

                        'This is done in the LoadPocketUpdateUI Function

                    Case "Upper Inset Pocket", _
                        "Under Inset Pocket"

                        LoadInsetPocketTags()

                        'This is done in the LoadInsetPocketUpdateUI Function

                    Case "Shoulder Strap"

                        LoadShoulderStrapTags()

                        'This is done in the LoadShoulderStrapUpdateUI Function

                End Select

            ' Any piece type not listed falls back to the skirt rules.
            Case 8
                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Waistband"

                        LoadWaistbandTags()

                    ' A plain "Applied Pocket" is recognised only for garment types 8 and 9.
                    Case "Applied Pocket",
                         "Upper Applied Pocket",
                         "Lower Applied Pocket"

                        LoadPocketTags()

                        'This is done in the LoadPocketUpdateUI Function

                    Case "Upper Inset Pocket", _
                        "Under Inset Pocket"
                        LoadInsetPocketTags()

                    Case "Shoulder Strap"

                        LoadShoulderStrapTags()

                    Case "Circle Skirt"

                        LoadCircleSkirtTags()

                    Case Else

                        LoadSkirtTags()
                End Select

            ' Any piece type not listed falls back to the pant rules.
            Case 9

                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Applied Pocket"

                        LoadPocketTags()

                        'This is done in the LoadPocketUpdateUI Function

                    Case "Upper Applied Pocket",
                         "Lower Applied Pocket"

                        LoadPocketTags()
                        'This is done in the LoadPocketUpdateUI Function

                    Case "Upper Inset Pocket", _
                         "Under Inset Pocket"

                        LoadInsetPocketTags()

                    Case "Waistband"

                        LoadWaistbandTags()

                    Case "Shoulder Strap"

                        LoadShoulderStrapTags()

                    Case Else

                        LoadPantTags()

                End Select

            ' Any piece type not listed falls back to the leotard rules. Crotch Panel is
            ' recognised only for this garment type.
            Case 11

                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Two Piece Sleeve"

                        LoadTwoPcSleeveTags()

                    Case "One Piece Sleeve"

                        LoadSleeveTags()

                    Case "Upper Applied Pocket", _
                         "Lower Applied Pocket"

                        LoadPocketTags()

                    Case "Upper Inset Pocket", _
                         "Under Inset Pocket"

                        LoadInsetPocketTags()

                    Case "Shoulder Strap"

                        LoadShoulderStrapTags()

                    Case "Crotch Panel"

                        LoadCrotchPanelTags()

                    Case Else

                        'Default
                        LoadLeotardTags()
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Counts the selected entities that are not patterns. It deselects every pattern it meets, so
    ''' later walks of the selection skip them. An exception returns 0.
    ''' </summary>
    Friend Function GetSelectedCount() As Integer
        '================================================================
        '   CREATED..........April 9, 2018
        '   FUNCTION NAME..GetSelectedCount
        '   COMMENTS.........Return a count of all of Entities Selected
        '                    All layers active
        '                    Line and Arc Line Type Entities
        ' MODIFIED..........April 16, 2018
        ' COMMENTS..........Add Kind types:  Pattern Notch and Buttonhole
        '                   November 20, 2023
        '================================================================
        Try

            'Dimension variables
            Dim bFlag As Boolean
            Dim lTempHandle As Long
            Dim iCount As Integer
            Dim lEntityType As Long

            'Reset variables
            bFlag = False
            lTempHandle = -1
            iCount = 0
            lEntityType = -1

            With gActiveCAD
                'Jump to First entity
                bFlag = .First(lTempHandle)
                'Jump to First entity that is selected
                bFlag = .FirstSelected(lTempHandle)

                'Loop through all selected entities to count total number
                'all layers active
                'Line and Arc Line Type Entities
                Do While bFlag
                    'Get kind of entity object
                    lEntityType = .GetKind(lTempHandle)

                    'Check if the Object is a Pattern Piece
                    'NOTE:  Cameo Object Types
                    '       1      -     Line
                    '       2      -     Arc
                    '       4      -     Polygon
                    '       5      -     Curve
                    '       7      -     Pattern
                    '       9      -     Polygon and Vertex
                    '       11     -     Curve and Vertex
                    '       12     -     Curve and Knots
                    '       14     -     Notch

                    If lEntityType = 7 Then

                        'Found a Pattern, Deselect Entity handle
                        .SetSelected(lTempHandle, False)
                    Else

                        'Not a Pattern so increment counter
                        iCount = iCount + 1

                    End If
                    'Jump to next selected entity
                    bFlag = .NextSelected(lTempHandle)
                Loop

                'Return Count
                GetSelectedCount = iCount
            End With

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try
    End Function

    ''' <summary>
    ''' Selects the entities near the point and draws the circle on layer 45. EntityHandle is
    ''' Integer while handles are stored as Long, so under Option Strict Off a handle above
    ''' Integer.MaxValue raises OverflowException at the call.
    ''' </summary>
    Friend Sub DrawCircle(ByVal EntityHandle As Integer)
        '================================================================
        '   CREATED..........April 9, 2018
        '   SUBROUTINE NAME..DrawCircle
        '   COMMENTS.........Loop through all entity handles.  Draw
        '                    circles for the currently selected point
        ' MODIFIED..........August 29, 2023
        ' COMMENTS..........Run as:  x86 configuration
        '================================================================

        'Dimension variables
        Dim pLowerLeftCorner As Point2d
        Dim pUpperRightCorner As Point2d
        Dim bFlag As Boolean

        'Reset variables
        bFlag = gActiveCAD.DeSelectAll


        ' GetPointBP stores the circled point in gdpFirstPoint, which AddNewTag later compares
        ' against every selected point.
        With gActiveCAD

            'Get Point handle
            GetPointBP(EntityHandle, giPointCounter, gdpFirstPoint)

            'Set color and the Circle Layer
            .SetColor(-1, Color.Black)
            .SetLayer(-1, 45)

            'Select all Entities near current point, keeps them from being Changes
            pLowerLeftCorner.X = gdpFirstPoint.X - 0.15
            ' The box is 0.3 on a side and centred on the point. For the point (10, 5) it spans
            ' (9.85, 4.85) to (10.15, 5.15).
            pLowerLeftCorner.Y = gdpFirstPoint.Y - 0.15
            pUpperRightCorner.X = gdpFirstPoint.X + 0.15
            pUpperRightCorner.Y = gdpFirstPoint.Y + 0.15
            SelectCrossingBP(pLowerLeftCorner, pUpperRightCorner)

            ' Only the upper corner is reused. The second circle point is 0.25 from the centre in
            ' both X and Y.
            pUpperRightCorner.X = gdpFirstPoint.X + 0.25
            pUpperRightCorner.Y = gdpFirstPoint.Y + 0.25
            AddCircleBP(gdpFirstPoint, pUpperRightCorner)

            'Set Active Layer back to the Rule Text Layer
            .SetLayer(-1, 47)
            ' Layer 47 is restored because EraseCircle erases everything on layer 45, so anything
            ' added there afterwards would be lost at the next erase.
            .RedrawTool()

        End With
    End Sub

    ''' <summary>
    ''' Clears the current selection, so callers must capture the selection before calling it. When
    ''' layer 45 has data, the active layer is left at 45.
    ''' </summary>
    Friend Sub EraseCircle()
        '================================================================
        '   CREATED..........April 9, 2018
        '   SUBROUTINE NAME..EraseCircle
        '   COMMENTS.........Erase any circles currently in the data file
        ' MODIFIED..........August 29, 2023
        ' COMMENTS..........Run as:  x86 configuration
        '================================================================
        With gActiveCAD
            'Check if Layer has Data
            'First check if any circles are there and erase them
            If (.GetLayerHasData(45) = True) Then
                'Set the active Layer to Circle Layer
                .SetLayer(-1, 45)
                .ClearSelectionFilter()
                .DeSelectAll()
                ' The filter limits SelectAll to layer 45, so the erase touches no other layer.
                .SetSelectionFilter(-1, 45, -1, -1, -1)
                .SetSelectionFilterActive(True)

                'Select all Circles on Circle Layer
                .SelectAll()

                If .IsAnythingSelected = True Then

                    'Erase all Circles
                    .EraseTool()
                End If

                .DeSelectAll()
                ' Clearing the filter keeps later selections from being limited to layer 45.
                .ClearSelectionFilter()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Walks the selection in the same order and with the same count as GetSelectedCount, so it
    ''' must follow that call. Rows here follow selection order, not the sorted order of
    ''' glTempHandle.
    ''' </summary>
    Friend Sub LoadPointArrays(ByVal SelectedCount As Integer)
        '================================================================
        '   COMMENTS.........Resize the SelectedHandles Array as well as
        '                    the BPSelect array. Use the BPSelect array
        '                    to set the SelectedHandles array to the 
        '                    selected Entities
        '                    Resize the PointXArray and PointYArray array
        '                    and store all of the Entity's Points based
        '                    on the Entity Type
        ' MODIFIED..........August 31, 2023
        ' COMMENTS.........Run as:  x86 configuration
        '================================================================

        Try
            'Dimension Variables
            Dim pPointP1 As Point2d
            Dim pPointP2 As Point2d
            Dim pPointP3 As Point2d
            Dim bFlag As Boolean
            Dim lObjectType As Long
            Dim lTempHandle As Long
            Dim iArrayIndex As Integer

            'Initialize Arrays
            ReDim glSelectedHandles(0 To SelectedCount)
            ' Columns 0 to 2 hold P1 to P3. Column 3 and the last row are allocated but not filled
            ' here.
            ReDim gdPointXArray(0 To SelectedCount, 0 To 3)
            ReDim gdPointYArray(0 To SelectedCount, 0 To 3)

            With gActiveCAD

                'Jump to first entity in drawing
                bFlag = .First(lTempHandle)

                'Jump to the first entity that is selected
                bFlag = .FirstSelected(lTempHandle)

                For iArrayIndex = 0 To SelectedCount - 1

                    'Get lObjectType of Current Selected Entity
                    lObjectType = .GetKind(lTempHandle)
                    'Store Selected Entities in a Array
                    glSelectedHandles(iArrayIndex) = lTempHandle
                    pPointP1 = New Point2d
                    pPointP2 = New Point2d
                    pPointP3 = New Point2d

                    'Get the Entity Points and store them in 3 Point Arrays
                    'NOTE:  Cameo Object Types
                    '       1      -     Line
                    '       2      -     Arc
                    '       4      -     Polygon
                    '       5      -     Curve
                    '       7      -     Pattern
                    '       9      -     Polygon and Vertex
                    '       11     -     Curve and Vertex
                    '       12     -     Curve and Knots
                    '       14     -     Notch

                    Select Case lObjectType

                        Case 1

                            'Exterior Lines for Pattern
                            GetPointBP(lTempHandle, 0, pPointP1)
                            GetPointBP(lTempHandle, 1, pPointP2)

                        ' Kind 8 is the only kind with three points; kinds 1 and 3 have two, and
                        ' kinds 14 and 2 have one.
                        Case 8

                            'Exterior Lines for Pattern like a Rectangle
                            GetPointBP(lTempHandle, 0, pPointP1)
                            GetPointBP(lTempHandle, 1, pPointP2)
                            GetPointBP(lTempHandle, 2, pPointP3)

                        Case 3

                            GetPointBP(lTempHandle, 0, pPointP1)
                            GetPointBP(lTempHandle, 1, pPointP2)

                        Case 14

                            'Notch
                            GetPointBP(lTempHandle, 0, pPointP1)

                        Case 2

                            'Arc
                            GetPointBP(lTempHandle, 0, pPointP1)

                        Case Else

                    End Select

                    'Get the P1 X and Y point coordinates
                    gdPointXArray(iArrayIndex, 0) = pPointP1.X
                    gdPointYArray(iArrayIndex, 0) = pPointP1.Y

                    'Get the P2 X and Y point coordinates
                    gdPointXArray(iArrayIndex, 1) = pPointP2.X
                    gdPointYArray(iArrayIndex, 1) = pPointP2.Y

                    'Get the P3 X and Y point coordinates
                    gdPointXArray(iArrayIndex, 2) = pPointP3.X
                    gdPointYArray(iArrayIndex, 2) = pPointP3.Y


                    'Jump to next selected entity
                    bFlag = .NextSelected(lTempHandle)
                Next iArrayIndex

            End With

        Catch ex As Exception
            'Call general error function
            Dim strModName As String
            strModName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strModName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' dTextHeight is left unchanged when layer 47 has no data or nothing passes the filter. The
    ''' height comes from the first selected entity only, and the user's selection is cleared.
    ''' </summary>
    Friend Sub RuleTextHeight(ByRef dTextHeight As Double)
        '================================================================
        '   CREATED..........August 29, 2023
        '   SUBROUTINE NAME..RuleTextHeight
        '   COMMENTS.........Retrieve the text height and set it to the
        '                    dTextHeight variable to be passed by ByRef
        '                    to the code calling it.
        ' MODIFIED..........August 29, 2023
        ' COMMENTS..........Run as:  x86 configurations
        '================================================================
        Dim bFlag As Boolean
        Dim lTempHandle As Long

        'Reset variables
        bFlag = False
        lTempHandle = -1

        With gActiveCAD
            'Check if Layer has Data of Rule Text
            If (.GetLayerHasData(47) = True) Then

                'Set the active Layer to Layer Rule Text and get text height
                'of an entity.  Text height for all entities should be the same
                .SetLayer(-1, 47)
                .ClearSelectionFilter()
                bFlag = .DeSelectAll
                .SetSelectionFilter(7, 47, -1, -1, -1)
                .SetSelectionFilterActive(True)

                bFlag = .SelectAll

                If .IsAnythingSelected = True Then
                    'Jump to first entity that is selected
                    bFlag = .FirstSelected(lTempHandle)
                    dTextHeight = .GetTextHeight(lTempHandle)
                End If

                bFlag = .DeSelectAll
                .ClearSelectionFilter()
            End If
        End With
    End Sub

End Module
