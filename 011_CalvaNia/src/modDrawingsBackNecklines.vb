' Chooses and places the named symbols that make up the back view of a garment drawing, building
' each name from the style settings in udtStyle, udtStyleText and giGarmentType.
' GetBackNeckClosure turns the closure, neckline and collar codes into name fragments held in
' module fields. Most other routines call it first and then join those fragments with fixed
' suffixes such as "Empire", "Long" or "Knee". GetNecklineBackDrawing is the main path: it draws
' the neck or collar, the openings and the shoulder placket, then hands off to the empire or
' neckline extension routine by garment type. Every symbol is placed through
' PlaceBackDrawingSymbolBP with dpP0, so the order of calls sets the order of placement.
Option Strict Off
Option Explicit On

Module modDrawingsBackNecklines

    ''' <summary>
    ''' Placement point passed with every symbol; no statement in this module assigns it directly.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Holds the name of the symbol about to be placed; each placement sets it just before the
    ''' call, so its value between calls carries no meaning.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Closure prefix such as "Zip", "Sng", "BOverlap" or "Back", filled by GetBackNeckClosure and
    ''' emptied for collars 9 and 42.
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' Neck fragment mapped from BNeckline; for example, BNeckline 3 gives "VNeck".
    ''' </summary>
    Dim sNeck As String = ""
    ''' <summary>
    ''' Back collar fragment; it stays empty when CollarStyle is 0 or 38.
    ''' </summary>
    Dim sCollar As String = ""
    ''' <summary>
    ''' Length code from GetDrawingLength; the length Selects map 3 to the Long symbols, 2 to Knee
    ''' and any other value to the short forms.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' Opening symbol name such as "FOpenBFlat"; it stays empty for collars 9, 40 and 42, and for
    ''' collar 1 when CollarStyleLine is outside 1 to 3.
    ''' </summary>
    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Places the full back neckline set: neck or collar, box pleat, opening extension and shoulder
    ''' placket, then the empire or neckline extension chosen by giGarmentType. GetBackNeckClosure
    ''' must run before GetRaglanBackDrawing, because that call rewrites BNeckline; for example,
    ''' FNeckline 33 becomes BNeckline 17, giving "RaglanCrewNeck".
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()

        ' Set here because GetCollarBackDrawing reads iLength without fetching it.
        iLength = GetDrawingLength()
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' The style prefixes below only reach symbols placed before GetCollarBackDrawing or the
        ' extension routines run, since each of those calls GetBackNeckClosure again and resets
        ' all four fragments. Example: a Sundress with BClosure 0 and no collar gives
        ' "SundressBack" & "Straight" = "SundressBackStraight".
        If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"

        If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
        If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt

        If udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
        If udtStyleText.UStyle = "Off Shoulder" Then sOpenExt = "OffShoulder" & sOpenExt

        If udtStyleText.UStyle = "Strapped" Then sClosure = "Strapped" & sClosure

        If udtStyleText.UStyle = "Bib Top" Then sClosure = "BibTop" & sClosure
        If udtStyleText.UStyle = "Bib Top" Then sNeck = "Straight"
        ' Bib Top and Tie Top replace the opening name outright instead of prefixing it.
        If udtStyleText.UStyle = "Bib Top" Then sOpenExt = "BibTopFOpenStraight"

        If udtStyleText.UStyle = "Tie Top" Then sClosure = "TieTop" & sClosure
        If udtStyleText.UStyle = "Tie Top" Then sNeck = "Scoop"
        If udtStyleText.UStyle = "Tie Top" Then sOpenExt = "TieTopFOpenScoop"

        ' Raglan sleeves place their own neck symbol ahead of the neck or collar symbol below.
        If udtStyle.SleeveStyle = 21 Then Call GetRaglanBackDrawing()

        ' Codes 0 and 38 are handled as the plain, collarless case; every other collar code goes
        ' to GetCollarBackDrawing.
        Select Case udtStyle.CollarStyle
            Case 0, 38
                If udtStyle.BClosure = 0 Then 'Neck
                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then 'Back Plain
                        ' BClosure 0 gives sClosure "Back", so BNeckline 1 yields "BackBJewel".
                        SymbolName = sClosure & sNeck

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else 'Collar at back neck
                        SymbolName = sClosure & sCollar

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ElseIf udtStyle.BClosure = 4 Then 'Back Overlap
                    ' The overlap closure places the closure and the neck as two separate symbols
                    ' rather than one joined name, for example "BOverlap" then "VNeck" for
                    ' BNeckline 3.
                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                        SymbolName = sClosure
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = sNeck
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "BOverlapCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    ' Closures 1, 2 and 3 join prefix and neck; for example, BClosure 1 with
                    ' BNeckline 5 gives "ZipCurvedVee", and BClosure 2 uses the "Back" prefix as 0
                    ' does.
                    SymbolName = sClosure & sNeck
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Yoked styles place no pleat symbol and cropped styles use the waist pleat; the
                ' others add "CfPleatForJeweled" only when FNeckline is 28.
                If udtStyle.CbBoxPleat Then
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
                Call GetCollarBackDrawing()

        End Select

        ' If GetCollarBackDrawing ran, sOpenExt was rebuilt without any style prefix. Garment type
        ' 5 places it for closures 0 and 2.
        If giGarmentType = 5 Then
            Select Case udtStyle.BClosure
                Case 0, 2
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        Else

            ' Necklines 7 and 14 take the opening only with BClosure 0. Other necklines take it
            ' when any listed back feature is set or the closure is 2, or when TrainStyle is 1
            ' with closure 0.
            Select Case udtStyle.BNeckline

                Case 7, 14

                    Select Case udtStyle.BClosure

                        Case 0
                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else

                    If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 4 Or udtStyle.CbBoxPleat Or udtStyle.BClosure = 2 Then

                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ElseIf udtStyle.TrainStyle = 1 And udtStyle.BClosure = 0 Then

                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If

            End Select

        End If

        ' A shoulder placket always places two symbols, one chosen by ArmholeType and one by
        ' BNeckline; for example, ArmholeType 3 with BNeckline 6 gives "SpCasual" and "SpSquare".
        If udtStyle.ShoulderPlacket Then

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
                Case 2, 3, 5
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

        ' Garment types 2, 4 and 7 use the empire extension for the listed styles and for a
        ' waistband peplum, and the neckline extension otherwise. Types 3 and 5 always use the
        ' neckline extension, and any other type places no extension.
        Select Case giGarmentType

            Case 2, 4, 7
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Classic Vest", "Crop Top", "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet"
                        Call GetEmpireExtensionBackDrawing()
                    Case "Peplum"
                        If udtStyleText.PeplumStyle = "Waistband" Then
                            Call GetEmpireExtensionBackDrawing()
                        Else
                            Call GetNecklineExtensionBackDrawing()
                        End If
                    Case Else
                        Call GetNecklineExtensionBackDrawing()
                End Select

            Case 3, 5

                Call GetNecklineExtensionBackDrawing()

        End Select

    End Sub

    ''' <summary>
    ''' Places the back collar symbol and, for box pleats, the pleat length and front opening
    ''' symbols. It relies on iLength already being set by GetNecklineBackDrawing.
    ''' </summary>
    Private Sub GetCollarBackDrawing()

        ' Rebuilds the fragments, which drops any style prefix the caller added.
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Back necklines 7 and 14 use the "Back" prefix unless the collar symbol carries its own
        ' closure. Example: BClosure 1 with collar 4 gives "ZipBStand", but "BackBStand" for
        ' neckline 7.
        Select Case udtStyle.BNeckline
            Case 7, 14
                If sClosure = "" Then
                    SymbolName = sCollar
                Else
                    SymbolName = "Back" & sCollar
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Else
                SymbolName = sClosure & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Collars 16, 17 and 41, which GetBackNeckClosure maps to hood symbols, also place
        ' "BJewel" after the collar symbol.
        Select Case udtStyle.CollarStyle
            Case 16, 17, 41
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        If udtStyle.CbBoxPleat Then
            ' Only iLength 1, 2 or 3 places a pleat; any other value places none.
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
                    ' Uses the front neckline's text name after "FOpen", not the code mapping that
                    ' GetBackNeckClosure applies to back necklines.
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Places the empire-level back symbols for the current closure as sClosure &amp; "Empire", for
    ''' example "ZipEmpire" for BClosure 1, or bare "Empire" when collar 9 or 42 emptied the prefix.
    ''' Example: garment type 5 with BClosure 2 places "PantCrotch" here, then "BackEmpire" in the
    ''' closure block below.
    ''' </summary>
    Friend Sub GetEmpireExtensionBackDrawing()
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Garment type 5 places the empire symbol only for closure 0 and adds "PantCrotch" for
        ' closures 0 and 2. Other types need a back feature: CbBackStyle 2, a kick pleat or BDarts
        ' 4.
        If giGarmentType = 5 Then
            If udtStyle.BClosure = 0 Then
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

            If udtStyle.BClosure = 0 Or udtStyle.BClosure = 2 Then
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        ElseIf udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 4 Then
            SymbolName = sClosure & "Empire"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Closures 1 to 4 place the empire symbol at every ULength, except ULength 3 combined with
        ' TrainStyle 2.
        Select Case udtStyle.BClosure
            Case 1, 3, 2, 4
                Select Case udtStyle.ULength
                    Case 1, 2, 4
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If udtStyle.TrainStyle <> 2 Then
                            SymbolName = sClosure & "Empire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Necklines 7 and 14 with closure 0 also place it, giving "BackEmpire", or "Empire" when
        ' collar 9 or 42 cleared the prefix.
        Select Case udtStyle.BNeckline
            Case 7, 14
                If udtStyle.BClosure = 0 Then
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Fills the four name fragments from the style codes; callers pass the module fields, so the
    ''' ByRef parameters write straight back into them. All four are emptied first, so a fragment
    ''' that no branch sets stays empty rather than keeping an earlier value. It also changes
    ''' udtStyle.BNeckline, so every later read sees the adjusted code.
    ''' </summary>
    Friend Sub GetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, _
            ByRef sCollar As String, ByRef sOpenExt As String)

        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""


        ' These overrides run before the neck mapping, and the Sundress override runs last, so it
        ' wins. Example: FNeckline 33 yields sNeck "Crew" and, with no collar, sOpenExt
        ' "FOpenCrew".
        If udtStyle.FNeckline = 4 Then udtStyle.BNeckline = 4
        If udtStyle.FNeckline = 33 Then udtStyle.BNeckline = 17
        If udtStyleText.UStyle = "Sundress" Then udtStyle.BNeckline = 16

        ' BClosure 0, 2 and any other unlisted value share the "Back" prefix.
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

        ' Codes not listed fall back to the text name of the back neckline.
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
            Case 13
                sNeck = "Sabrina"
            Case Else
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

        ' Any collar other than 0 or 38 sets sCollar and usually sOpenExt, and leaves sNeck as
        ' mapped above.
        If udtStyle.CollarStyle <> 0 And udtStyle.CollarStyle <> 38 Then
            Select Case udtStyle.CollarStyle
                Case 1
                    ' CollarStyleLine values outside 1 to 3 set neither fragment here.
                    Select Case udtStyle.CollarStyleLine
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select
                Case 2, 3, 7, 13, 14, 15, 18, 21, 25, 26, 27, 32, 36
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"

                Case 4, 5, 6, 10, 23, 37, 43
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"

                ' Collar 42 picks its back symbol from the front neckline and clears both sClosure
                ' and sOpenExt, so later joins use the bare suffix, such as "Empire" or "Long".
                Case 42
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
                Case 8, 11, 29, 50
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"

                ' Collar 9 clears the closure but sets no opening name.
                Case 9
                    sCollar = "BTurtleNeck"
                    sClosure = ""

                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"

                ' Shares the fitted hood's opening symbol.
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

                ' Criss Cross styles take the jewel back instead of the ruffle.
                Case 12
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BRuffle"
                            sOpenExt = "FOpenBRuffle"
                    End Select

                Case 22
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
                    sCollar = "BJewel"
                    sOpenExt = "FOpenBJewel"

            End Select
        End If

        ' Collarless cases take the opening name from BNeckline; unlisted codes use "FOpen"
        ' followed by the neckline text.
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
    ''' Places the length-dependent back symbols below the empire line: closure extension, gusset,
    ''' train seams and open hem marks. It sets iLength itself, so it can run without
    ''' GetNecklineBackDrawing.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()

        iLength = GetDrawingLength() 'full dress limit

        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        ' GetEmpireExtensionBackDrawing calls GetBackNeckClosure again, so the fragments read
        ' below come from that fresh build.
        Call GetEmpireExtensionBackDrawing()

        ' TrainStyle 2 skips the closure extension and places "OpenShort" only when ULength is 4.
        Select Case udtStyle.TrainStyle

            Case 2

                If udtStyle.ULength = 4 Then
                    SymbolName = "OpenShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case Else

                ' Example: BClosure 3 with iLength 2 gives "SngKnee", and iLength 1 on a garment
                ' other than type 5 gives "SngShort". For garment type 5, short lengths place the
                ' jumpsuit extension only for BClosure 1 or 3.
                Select Case iLength

                    Case 3
                        SymbolName = sClosure & "Long"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = sClosure & "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case giGarmentType
                            Case 5
                                Select Case udtStyle.BClosure
                                    Case 1, 3
                                        SymbolName = sClosure & "Jumpsuit"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                SymbolName = sClosure & "Short"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        Select Case udtStyle.BClosure

            Case 2

                ' The crew gusset is chosen for a crew back neck, including BNeckline 17 forced
                ' from FNeckline 33, or for collar 29.
                If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                    SymbolName = "CrewBackGusset"
                Else
                    SymbolName = "BackGusset"
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        Select Case udtStyle.TrainStyle

            ' Unless the closure is 1, TrainStyle 1 adds the empire symbol and an open hem mark.
            ' It then places a train seam chosen by TrainHemline, using the "Drop" variants when
            ' ULength is 4; other TrainHemline values place no seam.
            Case 1

                Select Case udtStyle.BClosure

                    Case 1
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Example: iLength 2 gives "OpenKnee", 3 gives "OpenLong", and 1 or any
                        ' other value gives "OpenShort".
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                            Case 3
                                SymbolName = "OpenLong"
                            Case Else
                                SymbolName = "OpenShort"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.TrainHemline

                    Case 1
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        ' Necklines 7 and 14 get the open hem mark unless the closure is 1 or 3. Other necklines
        ' get it only with a listed back feature, and with TrainStyle 2 only when ULength is 4.
        Select Case udtStyle.BNeckline

            Case 14, 7
                Select Case udtStyle.BClosure

                    Case 1, 3
                    Case Else
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenKnee"
                            Case 3
                                SymbolName = "OpenLong"
                            Case Else
                                SymbolName = "OpenShort"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Else

                If udtStyle.BKickPleat Or udtStyle.CbBackStyle = 2 Or udtStyle.BClosure = 2 Or udtStyle.BDarts = 4 Or udtStyle.CbBoxPleat Then

                    Select Case udtStyle.TrainStyle
                        Case 2
                            If udtStyle.ULength = 4 Then
                                SymbolName = "OpenShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            Select Case iLength
                                Case 2
                                    SymbolName = "OpenKnee"
                                Case 3
                                    SymbolName = "OpenLong"
                                Case Else
                                    SymbolName = "OpenShort"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Places the raglan back neck symbol straight from the style codes, without the name
    ''' fragments. GetNecklineBackDrawing calls it after GetBackNeckClosure, so BNeckline has
    ''' already been adjusted.
    ''' </summary>
    Friend Sub GetRaglanBackDrawing()

        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then  ' No Style

            Select Case udtStyle.BNeckline

                Case 17
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3
                    ' Only closure 3 has its own raglan V-neck symbol.
                    Select Case udtStyle.BClosure
                        Case 3
                            SymbolName = "SngRaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 2
                    SymbolName = "RaglanScoopNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 6
                    SymbolName = "RaglanSquareNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "RaglanBJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        Else

            ' Collar codes map onto a few shared raglan symbols; unlisted collars fall back to the
            ' flat collar symbol, as does collar 1 unless its CollarStyleLine is 3.
            Select Case udtStyle.CollarStyle

                Case 42
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Collar 12 uses "RaglanBRuffle" when FNeckline is 1, the same symbol as collar
                ' 22.
                Case 12
                    Select Case udtStyle.FNeckline
                        Case 1
                            SymbolName = "RaglanBRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanRuffleCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 29
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 24, 40
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 22
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4, 5, 6, 8, 10, 16, 17, 23, 31, 33, 37, 41, 43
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

                Case 19, 20  ' BSailor
                    SymbolName = "RaglanBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "RaglanBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Places the back halter symbol for the closure, a collar seam for some front necklines, an
    ''' extra opening for garment type 5, and then the neckline extension symbols. Front necklines
    ''' 11, 12, 34 and 35 take the collar form, but only 12, 34 and 35 add "HalterCollarSeam";
    ''' BClosure 1 with FNeckline 11 places "ZipHalterCollar" alone.
    ''' </summary>
    Friend Sub GetHalterNecklineBackDrawing()

        Select Case udtStyle.BClosure

            Case 3
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "SngHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SngHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 1
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "ZipHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ZipHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Any closure other than 1 or 3 uses the "Back" halter names.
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

        If giGarmentType = 5 Then
            SymbolName = "HalterFOpenBack"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Runs last, so the extension symbols follow the halter symbols; it sets iLength and
        ' rebuilds the fragments itself.
        Call GetNecklineExtensionBackDrawing()

    End Sub

End Module
