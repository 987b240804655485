' Chooses and places the right-sleeve drawing symbols for the current garment style. It reads the
' sleeve style code, length option, seam, armhole, hem and detachable settings from the shared
' style record, then hands each chosen symbol name to PlaceDrawingSymbolBP at the common point
' dpP0. Control runs through one large Select Case on the sleeve style, and most branches split
' again on the length option 1 to 4 (short, elbow, mid, long), so one call can place anything from
' zero to three sleeve symbols. A gusset symbol may be placed before the sleeve, and afterwards
' the left-side drawing is requested conditionally and the cuff drawing always, in that order. The
' method takes no parameters and returns nothing; it works through SymbolName, iLength, udtStyle,
' udtStyleText and dpP0, which it shares with the rest of the module.
Partial Module modVELSANIADrawings

#Region "==================================== Sleeve Drawings"
    ''' <summary>
    ''' Every effect of this method is either a symbol placement or one of the two calls at the end.
    ''' An unlisted style code, or a length option outside 1 to 4 inside a length-dependent branch,
    ''' places no sleeve symbol but still reaches those final calls. Example: style 3, length 2, not
    ''' detachable, seam 0 and no gusset places DartedCapR and then SetInElbowR, followed by the
    ''' left drawing and the cuff drawing.
    ''' </summary>
    Friend Sub VELSANIAGetSleeveDrawing()

        ' iLength is not declared in this method, so this assignment also changes the module-level
        ' value used elsewhere; the existing branch comments read 1 as short, 2 as elbow, 3 as mid
        ' and 4 as long.
        iLength = udtStyle.SleeveLenOption

        ' The gusset is decided apart from the sleeve style and placed before any sleeve symbol;
        ' either the gusset flag or a kimono style of 2 is enough, and the sleeve Select below
        ' still runs afterwards.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetR"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Each style code appears in exactly one Case here, so only one branch runs; a code that
        ' is not listed, such as 0, places nothing and goes straight on to the left and cuff
        ' calls.
        Select Case udtStyle.SleeveStyle
            Case 100
                ' Style 100 ignores the length option and places a single shaped two-piece symbol.
                SymbolName = "ShapedTwoPcR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 15 and 1 match empty branches, so they place no sleeve symbol; only the
            ' gusset step and the two final calls can draw anything for them.
            Case 15
            Case 1
            ' This group shares the set-in sleeve drawings; style 3 first adds a darted cap
            ' symbol, and the other codes go straight to the detachable check.
            Case 2, 3, 6, 9, 30, 35, 40, 41, 45
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' A detachable sleeve has convertible symbols only for mid (3) and long (4);
                ' detachable short and elbow sleeves place no body symbol in this branch. A
                ' detachable sleeve also suppresses the left-side call at the end of the method.
                If udtStyle.SleeveDetachable Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SetInConvertibleMed"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' For fixed sleeves, seam code 6 swaps each set-in symbol for the flared
                    ' symbol of the same length, and any other seam value keeps the set-in symbol.
                    ' Each length sets SymbolName in its inner Select and places it once
                    ' afterwards, so a new seam variant only needs another Case inside that inner
                    ' Select.
                    Select Case iLength
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortR"
                                Case Else
                                    SymbolName = "SetInShortR"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowR"
                                Case Else
                                    SymbolName = "SetInElbowR"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedR"
                                Case Else
                                    SymbolName = "SetInMedR"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongR"
                                Case Else
                                    SymbolName = "SetInLongR"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Set-in puff sleeves place two symbols of the same length: the plain set-in body
            ' first, then the flange. SleeveSeam is not checked here, so seam 6 still gets the
            ' set-in body rather than the flared one.
            Case 29 '  SET-IN PUFF SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "SetInShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "SetInElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "SetInMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Ruched sleeves, like bell, bishop, semi-circle, slit, offset, lantern and
            ' overarm-seam sleeves below, map each length option straight to one symbol; a length
            ' outside 1 to 4 places nothing.
            Case 23 '  RUCHED SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "RuchedShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "RuchedElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "RuchedMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "RuchedLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Petal, short cap, cap, puffed cap, Juliet, pointed Juliet, leg-of-mutton, ruffle and
            ' short flange styles each use one symbol regardless of iLength.
            Case 4  '   PETAL SLEEVE
                SymbolName = "PetalR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 5  '   BELL SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "BellShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "BellElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "BellMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "BellLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 12 '  BISHOP SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "BishopShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "BishopElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "BishopMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "BishopLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 21 '  SHORT CAP
                SymbolName = "ShortCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 7  '  CAP SLEEVE
                SymbolName = "CapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 34 '  PUFFED CAP SLEEVE
                SymbolName = "PuffedCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The cut-on cap places the ordinary cap symbol and then the cut-on overlay, both at
            ' dpP0.
            Case 16 '  CUT-ON CAP SLEEVE
                SymbolName = "CapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 20 ignores iLength and always uses the short half-circle symbol after the
            ' cut-on cap, whereas style 28 below picks its half-circle symbol by length.
            Case 20 '  HALF CIRCLE SHORT CUT-ON SLEEVE
                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 8  '   PUFF SLEEVE
                ' Plain puff sleeves use their own puff symbol for each length, without the set-in
                ' body that style 29 adds.
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "PuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "PuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "PuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "PuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 10 '  COWL SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "CowlShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "CowlElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "CowlMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        ' Only the long cowl checks the seam: seam 6 replaces CowlLongR with the
                        ' flared long symbol rather than adding it. Exit Select leaves only this
                        ' inner seam Select, so control continues exactly as it would without it.
                        Select Case udtStyle.SleeveSeam
                            Case 6  '   FLARED SEAM
                                SymbolName = "FlaredSleeveLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Exit Select
                            Case Else
                                SymbolName = "CowlLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Pleated sleeves branch on ArmholeType before length: 1 gives the classic pleat
            ' overlay, 2 or 3 gives the casual one, and any other armhole value places nothing for
            ' this style.
            Case 11 '  PLEATED SLEEVE
                Select Case udtStyle.ArmholeType
                    Case 1  '   CLASSIC PLEAT
                        ' Each length first places a base body (flared when the seam is 6, set-in
                        ' otherwise) and then the pleat overlay of the same length. Example:
                        ' armhole 1, length 4 and seam 0 place SetInLongR and then
                        ' ClassicPleatedLongR.
                        Select Case iLength
                            Case 1  '   SHORT SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                    Case Else
                                        SymbolName = "SetInShortR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  '   ELBOW SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  '   MID SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                    Case Else
                                        SymbolName = "SetInMedR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4  '   LONG SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                    Case Else
                                        SymbolName = "SetInLongR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3  '   CASUAL PLEAT
                        ' This branch repeats the two-step pattern of the classic branch with
                        ' casual overlays. Example: armhole 2, length 3 and seam 6 place
                        ' FlaredSleeveMedR and then CasualPleatedMedR.
                        Select Case iLength
                            Case 1  '   SHORT SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                    Case Else
                                        SymbolName = "SetInShortR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  '   ELBOW SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  '   MID SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                    Case Else
                                        SymbolName = "SetInMedR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4  '   LONG SLEEVE
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                    Case Else
                                        SymbolName = "SetInLongR"
                                End Select
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 28 '  SEMI-CIRCLE SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "HalfCircleShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "HalfCircleElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "HalfCircleMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "HalfCircleLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 22 '  SLIT SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "SlitShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "SlitElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "SlitMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "SlitLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13 '  OFFSET SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "OffsetSlvShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "OffsetSlvElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "OffsetSlvMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "OffsetSlvLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 14 '  JULIET SLEEVE
                SymbolName = "JulietR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 44 '  JULIE POINTED SLEEVE
                SymbolName = "JulietPointedR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 18 '  LEG-OF-MUTTON SLEEVE
                SymbolName = "LegOMuttonR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 19 '  LANTERN SLEEVE
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "LanternShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "LanternElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "LanternMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "LanternLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 17 '  OVERARM SEAM SLEEVE 
                Select Case iLength
                    Case 1  '   SHORT SLEEVE
                        SymbolName = "OverarmSeamShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '   ELBOW SLEEVE
                        SymbolName = "OverarmSeamElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '   MID SLEEVE
                        SymbolName = "OverarmSeamMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '   LONG SLEEVE
                        SymbolName = "OverarmSeamLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 25 ' RUFFLE SLEEVE
                SymbolName = "RuffleR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 27                 '   SHORT FLANGE SLEEVE
                SymbolName = "ShortFlangeR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 31 and 32 branch on the style text rather than on a number: a UStyle of
            ' "Shrug" uses set-in symbols, and any other text uses kimono symbols.
            Case 31, 32
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug places the long convertible symbol for any length,
                        ' even 1 or 2. The detachable kimono branch below instead places nothing
                        ' for short and elbow.
                        If udtStyle.SleeveDetachable Then
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' A fixed shrug reuses the set-in symbol for each length without
                            ' checking SleeveSeam, so seam 6 does not produce a flared shrug here.
                            Select Case iLength
                                Case 1  '  SHORT
                                    SymbolName = "SetInShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  '  ELBOW
                                    SymbolName = "SetInElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  '  MID
                                    SymbolName = "SetInMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  '  LONG
                                    SymbolName = "SetInLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case Else
                        ' Detachable kimono sleeves follow the set-in convertible rule: only
                        ' lengths 3 and 4 have a symbol.
                        If udtStyle.SleeveDetachable Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoConvertibleMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Non-detachable kimono sleeves pick one symbol per length, and styles
                            ' 31 and 32 behave the same way here.
                            Select Case iLength
                                Case 1  '  SHORT
                                    SymbolName = "KimonoShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  '  ELBOW
                                    SymbolName = "KimonoElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  '  MID
                                    SymbolName = "KimonoMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  '  LONG
                                    SymbolName = "KimonoLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            ' Peasant symbols are chosen by length like the others. Separately, a UStyle text of
            ' "Peasant" stops the left-side call at the end, and that check does not depend on
            ' this numeric style.
            Case 33  '  PEASANT SLEEVE
                Select Case iLength
                    Case 1  '  SHORT
                        SymbolName = "PeasantShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '  ELBOW
                        SymbolName = "PeasantElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '  MID
                        SymbolName = "PeasantMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  '  LONG
                        SymbolName = "PeasantLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Complex sleeves always start from the flared body. Short and elbow stop there, while
            ' mid and long add a fit-and-flare overlay and, when SleeveHemShape is 3, a gathers
            ' overlay as a third symbol.
            Case 24 '  COMPLEX SLEEVE
                Select Case iLength
                    Case 1  '  SHORT
                        SymbolName = "FlaredSleeveShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  '  ELBOW
                        SymbolName = "FlaredSleeveElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  '  MID
                        SymbolName = "FlaredSleeveMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Example: length 3 with hem shape 3 places FlaredSleeveMedR, FitFlareMedR
                        ' and FitGathersMedR in that order; any other hem shape stops after the
                        ' second symbol.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4  '  LONG
                        SymbolName = "FlaredSleeveLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Two-piece sleeves ignore iLength and always place the long set-in body followed by
            ' the long two-piece front.
            Case 42     '  TWO-PIECE SLEEVE
                SymbolName = "SetInLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "TwoPcFrontLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Three-piece sleeves also ignore iLength and use long symbols. The armhole type picks
            ' the classic overlay (1) or the casual one (2 or 3); any other armhole type places
            ' nothing, not even the set-in body.
            Case 43     '  THREE-PIECE SLEEVE
                Select Case udtStyle.ArmholeType
                    Case 1      '   CLASSIC_PLEAT
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2, 3   '   CASUAL_PLEAT
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CasualThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Flared, gored sleeves need both an armhole type of 1, 2 or 3 and a length of 1 to 4;
            ' each such pair maps to exactly one symbol, with no separate base body placed first.
            Case 26     '  FLARED, GORED SLEEVE
                Select Case udtStyle.ArmholeType
                    Case 1      '   CLASSIC_PLEAT
                        Select Case iLength
                            Case 1      '   SHORT
                                SymbolName = "ClassicFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2      '   ELBOW
                                SymbolName = "ClassicFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3      '   MID
                                SymbolName = "ClassicFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4      '   LONG
                                SymbolName = "ClassicFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3  '   CASUAL_PLEAT
                        Select Case iLength
                            Case 1      '   SHORT
                                SymbolName = "CasualFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2      '   ELBOW
                                SymbolName = "CasualFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3      '   MID
                                SymbolName = "CasualFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4      '   LONG
                                SymbolName = "CasualFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 36 to 39 are matched but place no sleeve symbol, so, as with styles 1 and 15,
            ' only the gusset step and the final calls can draw for them.
            Case 36
            Case 37
            Case 38
            Case 39
        End Select

        ' The left-side drawing is skipped for the "One Shoulder" and "Peasant" style texts and
        ' for any detachable sleeve. VB's And evaluates all three parts, and this call comes after
        ' every right-side placement above.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyleText.UStyle <> "Peasant" And Not udtStyle.SleeveDetachable Then
            VELSANIAGetSleeveLeftDrawing()
        End If

        ' The cuff drawing is requested for every sleeve style, including detachable, one-shoulder
        ' and unmatched codes, and always after the optional left-side call.
        VELSANIAGetSleeveCuffDrawing()

    End Sub

#End Region

End Module
