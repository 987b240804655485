''' <summary>
''' Module fields carry state between the subs below. Every sub that calls VELSANIAGetBackNeckClosure
''' resets sClosure, sNeck, sCollar and sOpenExt, so any value changed after that call only lasts
''' until the next sub that calls it.
''' </summary>
Module modVELSANIADrawingsBackNecklines
    ''' <summary>
    ''' Never assigned in this module, so every placement made here passes this same point to
    ''' PlaceBackDrawingSymbolBP.
    ''' </summary>
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Reused by every placement in the module. It is rebuilt right before each
    ''' PlaceBackDrawingSymbolBP call, so it holds only the last name built.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' The four strings are passed ByRef to VELSANIAGetBackNeckClosure, which writes straight into
    ''' these fields. sOpenExt stays empty for collars 9, 40 and 42, and for collar 1 with a
    ''' CollarStyleLine outside 1 to 3. iLength is read as 1 short, 2 knee and 3 long; any other
    ''' value falls into the short branches of VELSANIAGetNecklineExtensionBackDrawing.
    ''' </summary>
    Dim sClosure As String = "", sNeck As String = "", sCollar As String = "", iLength As Integer = 0, sOpenExt As String = ""

    ''' <summary>
    ''' Entry point for the back neckline. It fills the shared strings, optionally adds raglan
    ''' lines, then places the neck or collar symbols, the open extension, any shoulder placket, and
    ''' finally the length extension chosen by garment type.
    ''' </summary>
    Friend Sub VELSANIAGetNecklineBackDrawing()
        iLength = VELSANIAGetDrawingLength()
        ' Besides filling the four strings, this call can rewrite udtStyle.BNeckline (FNeckline 4
        ' forces 4, FNeckline 33 forces 17, Sundress forces 16). Every BNeckline test later in
        ' this sub sees the rewritten value.
        VELSANIAGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Raglan symbols are placed in addition to the neckline or collar symbols below, not
        ' instead of them.
        If udtStyle.SleeveStyle = 21 Then VELSANIAGetRaglanBackDrawing()

        ' Collar styles 0 and 38 are treated as no collar, both here and in
        ' VELSANIAGetBackNeckClosure. Every other collar is drawn by VELSANIAGetCollarBackDrawing.
        Select Case udtStyle.CollarStyle
            Case 0, 38
                Select Case udtStyleText.UStyle
                    ' These styles add a prefix to the closure and open extension after
                    ' VELSANIAGetBackNeckClosure has run. A later call to it drops the prefixes again,
                    ' but the sOpenExt placed below still uses them.
                    Case "Sundress", "Bib Top", "Tie Top" 'Neckline drawing
                        ' Example: a Sundress with BClosure 1 on a non-toddler garment has
                        ' sClosure "Zip", which becomes "SundressZip". The symbol is then
                        ' "SundressZipStraight". Bib Top and Tie Top replace sOpenExt outright
                        ' instead of prefixing it.
                        If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"
                        If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
                        If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt
                        If udtStyleText.UStyle = "Bib Top" Then sClosure = "SemiFittedBibTop" & sClosure
                        If udtStyleText.UStyle = "Bib Top" Then sNeck = "Straight"
                        If udtStyleText.UStyle = "Bib Top" Then sOpenExt = "BibTopFOpenStraight"
                        If udtStyleText.UStyle = "Tie Top" Then sClosure = "TieTop" & sClosure
                        If udtStyleText.UStyle = "Tie Top" Then sNeck = "Scoop"
                        If udtStyleText.UStyle = "Tie Top" Then sOpenExt = "TieTopFOpenScoop"
                        SymbolName = sClosure & sNeck
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' With BClosure 0 on a non-toddler garment, sClosure is "Back", so
                        ' BNeckline 1 gives the single symbol "BackBJewel".
                        If udtStyle.BClosure = 0 Then
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                                SymbolName = sClosure & sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = sClosure & sCollar
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        ElseIf udtStyle.BClosure = 4 Then 'Overlap at cf
                            'Overlap Collar
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                                ' For the overlap closure, sClosure is "BOverlap". The closure and
                                ' the neck are placed as two separate symbols, e.g. "BOverlap"
                                ' then "BJewel", rather than one joined name.
                                SymbolName = sClosure
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "BOverlapCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            ' Example: BClosure 1 with BNeckline 3 gives "ZipVNeck". On garment
                            ' types 13 and 15 the prefix comes from UClosure instead of BClosure.
                            SymbolName = sClosure & sNeck
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                'Box pleat combinations
                If udtStyle.CbBoxPleat = True Then
                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            SymbolName = ""
                        Case "Crop Top", "Cropped", "Box"
                            SymbolName = "JewelBoxPleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyle.FNeckline
                                Case 28
                                    SymbolName = "CfPleatForJeweled"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            Case Else
                ' The collar path refreshes the shared strings itself before building collar
                ' names.
                VELSANIAGetCollarBackDrawing()
        End Select

        ' Leotards get the open extension only for BClosure 0 or 2, whatever the back style or
        ' pleats.
        If giGarmentType = 5 Then 'Leotard
            Select Case udtStyle.BClosure
                Case 0, 2
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case udtStyle.BNeckline
                Case 7, 14 'Straight Diamond and Keyhole - Special necklines that just are fopendiamondback line
                    Select Case udtStyle.BClosure
                        Case 0
                            ' With no collar this is "FOpenBDiamond" or "FOpenBKeyhole". With a
                            ' collar it is the collar's open extension instead.
                            SymbolName = sOpenExt  'FOpenDiamondBack
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    ' Any one of these open-back conditions is enough. If none holds, no open
                    ' extension is placed for non-leotard garments.
                    If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat = True Or udtStyle.CbBoxPleat = True Or _
                        udtStyle.BClosure = 2 Then
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If
        ' A shoulder placket adds two symbols: one picked by armhole type and one picked by back
        ' neckline.
        If udtStyle.ShoulderPlacket = True Then
            'BackShoulderPlacket
            Select Case udtStyle.ArmholeType
                Case 4
                    SymbolName = "SpSleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2, 3, 5
                    SymbolName = "SpCasual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpClassic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            Select Case udtStyle.BNeckline
                Case 2, 3, 5 'Scoop, V-Neck and Curved Vee
                    SymbolName = "SpVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "SpSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Types 2, 4, 13 and 15 choose between the empire and the neckline extension by style.
        ' Types 3 and 5 always take the neckline extension, and any other type gets no extension.
        ' The neckline extension itself also runs the empire sub, so it places empire symbols too.
        Select Case giGarmentType
            Case 2, 4, 13, 15 'Infant, Toddler
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Classic Vest", "Crop Top", "Pinafore", _
                    "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet"
                        VELSANIAGetEmpireExtensionBackDrawing()
                    Case "Peplum"
                        ' A Peplum with a Waistband peplum style gets no extension at all.
                        If Not udtStyleText.PeplumStyle = "Waistband" Then VELSANIAGetNecklineExtensionBackDrawing()
                    Case Else
                        VELSANIAGetNecklineExtensionBackDrawing()
                End Select
            Case 3, 5
                VELSANIAGetNecklineExtensionBackDrawing()
        End Select

    End Sub

    ''' <summary>
    ''' Draws collar symbols for any collar other than 0 and 38, plus hood jewels and box pleat
    ''' lines.
    ''' </summary>
    Private Sub VELSANIAGetCollarBackDrawing()
        VELSANIAGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        Select Case udtStyle.BNeckline
            Case 7, 14
                ' Diamond and keyhole use the "Back" prefix whatever the closure, e.g. collar 2
                ' gives "BackBFlat", unless the collar symbol carries its own closure.
                If sClosure = "" Then
                    SymbolName = sCollar
                Else
                    SymbolName = "Back" & sCollar
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                ' Example: BClosure 1 with collar 4 gives "Zip" & "BStand" = "ZipBStand". Collars
                ' 9 and 42 clear sClosure, so they give the bare "BTurtleNeck" or "BackHenley…"
                ' names.
                SymbolName = sClosure & sCollar 'uses the closure and the collar to get this
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        'Add the jewel if appropriate
        Select Case udtStyle.CollarStyle
            ' The three hood collars (fitted, loose and sport in VELSANIAGetBackNeckClosure) also
            ' get a back jewel neckline under the hood.
            Case 16, 17, 41
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        If udtStyle.CbBoxPleat Then
            ' Pleat length follows iLength. A value outside 1 to 3 adds no pleat line but still
            ' reaches the front-neckline symbol below.
            Select Case iLength
                Case 3
                    SymbolName = "JewelBoxPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "JewelBoxPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    SymbolName = "JewelBoxPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
            Select Case udtStyle.FNeckline
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' Built from the front neckline text, so a text of "Scoop" would give
                    ' "FOpenScoop".
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Places the closure's "Empire" line. The conditions below are independent, so one symbol such
    ''' as "ZipEmpire" can be placed by more than one of them.
    ''' </summary>
    Friend Sub VELSANIAGetEmpireExtensionBackDrawing()
        VELSANIAGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        If giGarmentType = 5 Then 'Leotard
            ' A leotard open at the back (BClosure 0) has sClosure "Back", giving "BackEmpire".
            If udtStyle.BClosure = 0 Then
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
            ' Leotard-type garments other than plain and skirted leotards also get a pant crotch
            ' line when open or BClosure 2.
            If udtStyle.BClosure = 0 Or udtStyle.BClosure = 2 Then
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Skirted Leotard"
                    Case Else
                        SymbolName = "PantCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        Else
            If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat = True Then
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If
        ' Closures 1 to 4 inclusive always get their empire line, e.g. BClosure 4 gives
        ' "BOverlapEmpire". This happens even if the branch above already placed it.
        Select Case udtStyle.BClosure
            Case 1 To 4
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        Select Case udtStyle.BNeckline
            Case 7, 14 'Straight Diamond and Keyhole - Special necklines that just are fopendiamondback line
                Select Case udtStyle.BClosure
                    Case 0 'Open at center back
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' On toddler types, UClosure 3 makes sClosure "Sng", so this places "SngEmpire".
        If giGarmentType = 13 Or giGarmentType = 15 Then
            Select Case udtStyle.UClosure 'Toddler Closure
                Case 3
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The ByRef parameters share their names with the module fields. Callers pass those fields, so
    ''' these assignments land in module state.
    ''' </summary>
    Friend Sub VELSANIAGetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        ' Clearing all four first means nothing from an earlier style survives. Any branch below
        ' that sets nothing leaves an empty string.
        sClosure = "" : sNeck = "" : sCollar = "" : sOpenExt = ""
        ' These writes change the shared udtStyle record, not a local copy. They persist after the
        ' call for every later reader of BNeckline.
        If udtStyle.FNeckline = 4 Then udtStyle.BNeckline = 4 'Boat Neckline
        If udtStyle.FNeckline = 33 Then udtStyle.BNeckline = 17
        If udtStyleText.UStyle = "Sundress" Then udtStyle.BNeckline = 16

        ' Toddler types 13 and 15 read UClosure, where 4 means zip. All other types read BClosure,
        ' where 1 means zip and 4 means overlap. BClosure 0 and 2 both end up as "Back".
        Select Case giGarmentType
            Case 13, 15
                Select Case udtStyle.UClosure
                    Case 3
                        sClosure = "Sng"
                    Case 4
                        sClosure = "Zip"
                    Case Else
                        sClosure = "Back"
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 3
                        sClosure = "Sng"
                    Case 1
                        sClosure = "Zip"
                    Case 4
                        sClosure = "BOverlap"
                    Case Else
                        sClosure = "Back"
                End Select
        End Select
        'Get the Neckline
        Select Case udtStyle.BNeckline
            Case 1
                sNeck = "BJewel"
            Case 4
                sNeck = "Boat"
            Case 17
                sNeck = "Crew"
            Case 7
                sNeck = "BDiamond"
            Case 14
                sNeck = "BKeyhole"
            Case 3
                sNeck = "VNeck"
            Case 5
                sNeck = "CurvedVee"
            Case 16
                sNeck = "Straight"
            Case Else
                ' Numbers without a case here, such as 2 and 6, take the neckline's text name as
                ' the neck string.
                sNeck = udtStyleText.BNeckline
        End Select
        If udtStyle.BClosure = 2 Then
            Select Case udtStyle.CollarStyle
                Case 29
                    sCollar = "BackRibbing"
                Case 0, 38
                    sCollar = ""
                Case Else
                    sCollar = "BShelleyNeck"
            End Select
        End If
        'Collar portions
        If udtStyle.CollarStyle <> 0 And udtStyle.CollarStyle <> 38 Then
            Select Case udtStyle.CollarStyle
                Case 1
                    Select Case udtStyle.CollarStyleLine
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select
                Case 2, 3, _
                        7, _
                        13, 14, 15, _
                        18, 21, _
                        25, 26, 27, 32, 36
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"
                Case 4, 5, 6, 10, 23, 37, 43
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"
                ' The Henley picks its back piece from the front neckline. Clearing sClosure makes
                ' the collar symbol the bare Henley name, and clearing sOpenExt means no open
                ' extension is named.
                Case 42 'special case
                    Select Case udtStyle.FNeckline
                        Case 3
                            sCollar = "BackHenleyVee"
                        Case 2
                            sCollar = "BackHenleyScoop"
                        Case Else
                            sCollar = "BackHenleyJewel"
                    End Select
                    sClosure = ""
                    sOpenExt = ""
                Case 8, 11, _
                        29, 45
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                ' The turtle neck clears the closure prefix and sets no open extension, so
                ' sOpenExt stays empty from the reset.
                Case 9 '    Turtle Neck
                    sCollar = "BTurtleNeck"
                    sClosure = ""
                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 41
                    sCollar = "BSportHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 17
                    sCollar = "BLooseHood"
                    sOpenExt = "FOpenBLooseHood"
                Case 19, 20
                    sCollar = "BSailor"
                    sOpenExt = "FOpenBSailor"
                Case 40
                    sCollar = "BScoop"
                Case 12 'Ruffle
                    Select Case udtStyleText.UStyle
                        ' A Criss Cross style with a ruffle collar draws a plain jewel back; the
                        ' criss-cross pieces come from VELSANIAGetBallerinaBackDrawing.
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BRuffle"
                            sOpenExt = "FOpenBRuffle"
                    End Select
                Case 22 'Flounce
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BFlounce"
                            sOpenExt = "FOpenBFlounce"
                    End Select

                Case 24
                    sCollar = "BScoop"
                    sOpenExt = "FOpenBScoop"
                Case 30
                    sCollar = "BDarted"
                    sOpenExt = "FOpenBDarted"
                Case 39
                    sCollar = "BPleated"
                    sOpenExt = "FOpenBPleated"
                Case 35
                    sCollar = "BGathered"
                    sOpenExt = "FOpenBGathered"
                Case 34
                    sCollar = "Boat"
                    sOpenExt = "FOpenBoat"
                Case Else
                    ' Any collar number without its own case, e.g. 28, falls back to the jewel
                    ' collar and jewel open extension.
                    sCollar = "BJewel"
                    sOpenExt = "FOpenBJewel"
            End Select
        End If
        ' With no collar, the open extension follows the back neckline. Numbers without a case,
        ' such as the boat value 4, use "FOpen" plus the neckline text.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            Select Case udtStyle.BNeckline
                Case 1
                    sOpenExt = "FOpenBJewel"
                Case 17
                    sOpenExt = "FOpenCrew"
                Case 2
                    sOpenExt = "FOpenScoop"
                Case 7
                    sOpenExt = "FOpenBDiamond"
                Case 3
                    sOpenExt = "FOpenVNeck"
                Case 5
                    sOpenExt = "FOpenCurvedVee"
                Case 14
                    sOpenExt = "FOpenBKeyhole"
                Case 16
                    sOpenExt = "FOpenStraight"
                Case Else
                    sOpenExt = "FOpen" & udtStyleText.BNeckline
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Places the length-dependent back lines: closure by length, a gusset for BClosure 2, and an
    ''' open-back line. It also runs the empire extension first.
    ''' </summary>
    Friend Sub VELSANIAGetNecklineExtensionBackDrawing()
        iLength = VELSANIAGetDrawingLength()
        VELSANIAGetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        ' The empire call resets the closure strings through VELSANIAGetBackNeckClosure, so the toddler
        ' override below has to come after it or it would be lost.
        VELSANIAGetEmpireExtensionBackDrawing()

        ' Type 15 gets its own "Toddler" prefixes. Type 13 gets the same values
        ' VELSANIAGetBackNeckClosure already set, so for 13 this only restates them.
        Select Case giGarmentType
            Case 15
                Select Case udtStyle.UClosure 'Toddler Closure need front closure drawing
                    Case 3
                        sClosure = "ToddlerSng"
                    Case 4
                        sClosure = "ToddlerZip"
                    Case Else
                        sClosure = "Back"
                End Select
            Case 13
                Select Case udtStyle.UClosure 'Toddler Closure need front closure drawing
                    Case 3
                        sClosure = "Sng"
                    Case 4
                        sClosure = "Zip"
                    Case Else
                        sClosure = "Back"
                End Select
        End Select
        ' Diamond and keyhole backs get no closure length line here. They are drawn only by the
        ' open-back block at the end.
        Select Case udtStyle.BNeckline
            Case 7, 14 'Straight Diamond and Keyhole - Special necklines that just are fopendiamondback line
            Case Else
                ' Example: iLength 3 with BClosure 0 gives "BackLong", and iLength 2 with BClosure
                ' 1 gives "ZipKnee".
                Select Case iLength
                    Case 3 'Long
                        SymbolName = sClosure & "Long"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Knee
                        SymbolName = sClosure & "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case giGarmentType
                            ' Plain and skirted leotards always get a short line, zip or open.
                            ' Other leotard-type styles get "ZipJumpsuit" or "SngJumpsuit" only
                            ' for BClosure 1 or 3.
                            Case 5 'Leotard
                                Select Case udtStyleText.UStyle
                                    Case "Leotard", "Skirted Leotard" 'Neckline drawing
                                        Select Case udtStyle.BClosure
                                            Case 1
                                                SymbolName = "ZipShort"
                                            Case Else
                                                SymbolName = "OpenShort"
                                        End Select
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case udtStyle.BClosure
                                            Case 1, 3 'sng back and zzip
                                                SymbolName = sClosure & "Jumpsuit"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 13, 15 'Toddler infant
                                Select Case udtStyleText.UStyle
                                    ' Jumpsuit, Sleeper and Playsuit place no short line. Every
                                    ' other toddler style gets e.g. "ToddlerSngShort" on type 15
                                    ' with UClosure 3.
                                    Case "Jumpsuit", "Sleeper", "Playsuit"
                                    Case "Leotard"
                                        SymbolName = sClosure & "Short"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = sClosure & "Short"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                SymbolName = sClosure & "Short"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select


        ' BClosure 2 gets a gusset. The crew variant is used for a crew back neckline (17) or the
        ' ribbing collar 29.
        Select Case udtStyle.BClosure
            Case 2
                If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                    SymbolName = "CrewBackGusset"
                Else
                    SymbolName = "BackGusset"
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        'Open backs are length dependant
        If udtStyle.BKickPleat = True Or udtStyle.CbBackStyle = 2 Or udtStyle.BClosure = 2 Or _
        udtStyle.BNeckline = 14 Or udtStyle.BNeckline = 7 Then
            ' The open-back line follows the same length reading as above: 2 knee, 3 long,
            ' anything else short.
            Select Case iLength
                Case 2
                    SymbolName = "OpenKnee"
                Case 3
                    SymbolName = "OpenLong"
                Case Else
                    SymbolName = "OpenShort"
            End Select
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
    End Sub
    ''' <summary>
    ''' Draws the raglan neckline from BNeckline and CollarStyle only. It does not refresh the
    ''' closure strings, so it relies on the BNeckline overrides already applied by
    ''' VELSANIAGetBackNeckClosure.
    ''' </summary>
    Friend Sub VELSANIAGetRaglanBackDrawing()

        ' With no collar the raglan line follows BNeckline. With a collar it follows CollarStyle.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            Select Case udtStyle.BNeckline
                Case 17 'Crew neck
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' Only the V-neck has a separate snap variant; every other raglan neckline
                    ' ignores the closure.
                    Select Case udtStyle.BClosure
                        Case 3 'SNG
                            SymbolName = "SngRaglanVNeck"
                        Case Else
                            SymbolName = "RaglanVNeck"
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "RaglanScoopNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 6
                    SymbolName = "RaglanSquareNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Any other back neckline, including boat (4), uses the back jewel raglan line.
                Case Else
                    SymbolName = "RaglanBJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case udtStyle.CollarStyle
                Case 42
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 12 'Ruffle
                    ' A ruffle collar over a jewel front neckline uses the same back ruffle line
                    ' as the flounce collar (22).
                    Select Case udtStyle.FNeckline
                        Case 1 'Jewel
                            SymbolName = "RaglanBRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanRuffleCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 29 'Ribbing
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 24, 40 'Scoop
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 22 'Flounce
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The hood collars 16, 17 and 41 share the standing-collar raglan line here.
                Case 4, 5, 6, 8, 10, 16, 17, 23, 31, 33, 37, 41, 43  'Standing collars
                    SymbolName = "RaglanBackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    Select Case udtStyle.CollarStyleLine
                        Case 3
                            SymbolName = "RaglanBScalloped"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanBFlatCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 19, 20
                    SymbolName = "RaglanBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "RaglanBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Picks the halter back by closure and front neckline, then ends with the neckline extension.
    ''' That refreshes the shared strings and adds the empire, length and open-back lines.
    ''' </summary>
    Friend Sub VELSANIAGetHalterNecklineBackDrawing()

        Select Case udtStyle.BClosure
            Case 3 'SNG
                Select Case udtStyle.FNeckline
                    ' Front necklines 11, 12, 34 and 35 take the collar version of the halter
                    ' back. Only 12, 34 and 35 also get the collar seam below, so 11 has a collar
                    ' without a seam line.
                    Case 11, 12, 34, 35
                        SymbolName = "SngHalterCollar"
                    Case Else
                        SymbolName = "SngHalterBack"
                End Select
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 1 'ZIP
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "ZipHalterCollar"
                    Case Else
                        SymbolName = "ZipHalterBack"
                End Select
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "BackHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BackHalter"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Leotards always add the open back line, whatever the closure.
        If giGarmentType = 5 Then
            SymbolName = "HalterFOpenBack"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        VELSANIAGetNecklineExtensionBackDrawing()

    End Sub
    ''' <summary>
    ''' Draws criss-cross back pieces from CollarStyle, WaistFit and FDarts only. It does not read
    ''' or refresh the shared closure strings.
    ''' </summary>
    Friend Sub VELSANIAGetBallerinaBackDrawing()


        Select Case udtStyle.CollarStyle
            Case 12
                ' The unfitted pair is used when WaistFit is 2 or the front has no darts (FDarts
                ' 0); any other dart value gives the fitted pair.
                Select Case udtStyle.WaistFit
                    Case 2
                        SymbolName = "CrissCrossCollarUnfittedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossRuffleBackUnfitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossCollarUnfittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleBackUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "CrissCrossRuffleBackFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select


            Case 22
                Select Case udtStyle.WaistFit
                    Case 2
                        SymbolName = "CrissCrossCollarUnfittedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CrissCrossFlounceBackUnfitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossCollarUnfittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceBackUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossCollarFittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceBackFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            Case Else
                ' Collars other than ruffle and flounce get only the arm line.
                SymbolName = "CrissCrossArmL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
    End Sub
End Module
