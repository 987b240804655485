' Chooses and places the named drawing symbols that make up the back view of a garment's neckline,
' collar, closure and lower extensions, using the codes in udtStyle, udtStyleText and
' giGarmentType. GetNecklineBackDrawing is the main path. It reads the drawing length and fills
' the shared closure, neck, collar and open-extension strings through GetBackNeckClosure. It then
' branches to the raglan, collar, empire and neckline-extension routines. Symbol names are built
' by joining those strings, such as a closure prefix plus a neckline or length suffix, and each
' name is passed with dpP0 to PlaceBackDrawingSymbolBP. GetBackNeckClosure also rewrites
' udtStyle.BNeckline for some front necklines, so it has to run before that field is read for
' those overrides to take effect.
Imports DevExpress.XtraRichEdit.Model
Imports System.Runtime.InteropServices
Module modDrawingsBackNecklines
    ''' <summary>
    ''' Scratch name for the next placement call; every branch reassigns it before placing, so no
    ''' value carries over between routines.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Insertion point handed to every placement call; no routine in this module assigns it.
    ''' </summary>
    Dim dpP0 As Point2d
    ''' <summary>
    ''' The four fragments here (closure prefix, back neck, collar and open-front extension) are
    ''' cleared and refilled by GetBackNeckClosure through its ByRef arguments. Callers then add
    ''' style-specific prefixes, so any later GetBackNeckClosure call discards those additions.
    ''' </summary>
    Dim sClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    ''' <summary>
    ''' Length code from modDrawingsBack.GetDrawingLength. Where a Select lists them, 3, 2 and 1
    ''' pick the Long, Knee and Short symbol variants; other values fall to each Select's default.
    ''' </summary>
    Dim iLength As Integer = 0
    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Builds the whole back-neck drawing in a fixed order: raglan neckline, neckline or collar,
    ''' open-front extension, shoulder placket, then length extensions for the garment types that
    ''' have them. GetBackNeckClosure runs first because it may rewrite udtStyle.BNeckline, which
    ''' the raglan routine and the later tests read.
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()
        'get garment length
        iLength = modDrawingsBack.GetDrawingLength()
        'get closure/neckline/collar type
        GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        ' Example: front neckline 21 makes GetBackNeckClosure set BNeckline to 17, so a collarless
        ' raglan back places RaglanCrewNeck.
        If udtStyle.SleeveStyle = 30 Then Call GetRaglanBackDrawing()
        'now draw the collar
        Select Case udtStyle.CollarStyle
            ' Collar codes 0 and 38 take the neckline-only path built from sNeck. Every other
            ' collar code goes through GetCollarBackDrawing, which refreshes the strings and
            ' builds its names from sCollar.
            Case 0, 38
                Select Case udtStyleText.UStyle
                    ' These three styles replace the default names. For a Sundress outside garment
                    ' types 13 and 14 with back closure 0, GetBackNeckClosure has already forced
                    ' BNeckline to 16. The symbol is therefore SundressBackStraight, and sOpenExt
                    ' becomes SundressFOpenStraight. Bib Top and Tie Top set their open extension
                    ' outright instead of prefixing it.
                    Case "Sundress", "Bib Top", "Tie Top"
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
                        ' Back closure 0 joins the Back prefix to the neck name. For example,
                        ' outside garment types 13 and 14, back neckline 1 gives BackBJewel.
                        If udtStyle.BClosure = 0 Then
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                                SymbolName = sClosure & sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = sClosure & sCollar
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        ElseIf udtStyle.BClosure = 4 Then
                            ' The overlap closure is drawn as two separate symbols, BOverlap and
                            ' then the neck name on its own, rather than as one joined name.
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
                            ' Other closures join prefix and neck. For example, back closure 1
                            ' with back neckline 3 gives ZipVNeck.
                            SymbolName = sClosure & sNeck
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                ' A box pleat on the collarless path adds a pleat symbol. Yoked gets none, and the
                ' cropped styles get the waist-length one. Other styles get one only when the
                ' front neckline code is 28.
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
                Call GetCollarBackDrawing()
        End Select
        'open front extension
        If giGarmentType = 5 Then
            ' Garment type 5 draws the open-front extension only for back closures 0 and 2.
            ' sOpenExt still carries any Sundress, Bib Top or Tie Top value set above.
            Select Case udtStyle.BClosure
                Case 0, 2
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            ' Other garment types draw it for back necklines 7 and 14 only with closure 0. Any
            ' other neckline gets it when the back style is 2, a kick or box pleat is set, or the
            ' closure is 2.
            Select Case udtStyle.BNeckline
                Case 7, 14
                    Select Case udtStyle.BClosure
                        Case 0
                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat = True Or udtStyle.CbBoxPleat = True Or udtStyle.BClosure = 2 Then
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If
        'back shoulder placket
        If udtStyle.ShoulderPlacket = True Then
            ' A shoulder placket places two symbols, one chosen by armhole type and one by back
            ' neckline, with SpClassic and SpJewel as the defaults.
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
        'any extensions?
        Select Case giGarmentType
            ' Garment types 2, 4, 13 and 14 go on to the style check below. Types 3 and 5 always
            ' get the neckline extension and stop. Every other type gets no length extension.
            Case 2, 4
            Case 3, 5
                Call GetNecklineExtensionBackDrawing()
                Exit Sub
            Case 13, 14
            Case Else
                Exit Sub
        End Select
        'check for special condition
        Select Case udtStyleText.UStyle
            ' These styles get only the empire-level extension instead of the full neckline
            ' extension.
            Case "Classic Vest", "Crop Top", "Pinafore", "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet", "Tie Front"
                Call GetEmpireExtensionBackDrawing() 'I hate it, but it must be done
                Exit Sub
            ' Peplum gets the neckline extension unless its peplum style is Waistband; in that
            ' case nothing more is drawn.
            Case "Peplum"
                If udtStyleText.PeplumStyle <> "Waistband" Then Call GetNecklineExtensionBackDrawing()
                Exit Sub
            Case Else
                Call GetNecklineExtensionBackDrawing()
        End Select
    End Sub
    ''' <summary>
    ''' Draws the back collar for any collar code other than 0 and 38, after refreshing the shared
    ''' strings so names depend only on the current style. Example: back closure 1 with collar 3
    ''' gives ZipBStand. A Henley collar (40) clears sClosure, so on back neckline 7 or 14 the bare
    ''' collar name, such as BackHenleyJewel, is placed.
    ''' </summary>
    Private Sub GetCollarBackDrawing()
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        Select Case udtStyle.BNeckline
            Case 7, 14
                ' Diamond and keyhole back necklines use the "Back" prefix, whatever the
                ' closure, unless the collar symbol carries its own closure.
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

        ' Collar codes 16, 17 and 39, which GetBackNeckClosure maps to hood names, also place the
        ' BJewel neckline symbol.
        Select Case udtStyle.CollarStyle
            Case 16, 17, 39
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' With a box pleat, the pleat length follows iLength (3 Long, 2 Knee, 1 Short, any other
        ' value none). A front symbol follows: CfPleatForJeweled for front neckline 28, otherwise
        ' FOpen joined to the front neckline text.
        If udtStyle.CbBoxPleat = True Then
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
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Places the empire-level extension, named from the closure prefix plus Empire, for example
    ''' ZipEmpire for back closure 1. GetNecklineExtensionBackDrawing calls it before applying its
    ''' toddler prefixes. Empire names for garment type 14 therefore use Sng or Zip rather than
    ''' ToddlerSng or ToddlerZip.
    ''' </summary>
    Friend Sub GetEmpireExtensionBackDrawing()
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        ' For garment type 5, closure 0 adds the empire symbol, and closures 0 and 2 add
        ' PantCrotch except on leotard styles. Other garment types add the empire symbol for back
        ' style 2 or a kick pleat.
        If giGarmentType = 5 Then
            If udtStyle.BClosure = 0 Then
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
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
        ' Back closure codes 1 through 4 each place the empire symbol.
        Select Case udtStyle.BClosure
            Case 1, 2, 3, 4
                SymbolName = sClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' Diamond and keyhole back necklines need it even with closure 0.
        Select Case udtStyle.BNeckline
            Case 7, 14
                If udtStyle.BClosure = 0 Then
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
        ' Garment types 13 and 14 take their closure from UClosure, where 6 maps to the Sng
        ' prefix.
        If giGarmentType = 13 Or giGarmentType = 14 Then
            Select Case udtStyle.UClosure
                Case 6
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills the four name fragments from the style codes. All four are cleared first, so a
    ''' fragment that no branch sets stays empty. Besides its outputs, it writes udtStyle.BNeckline
    ''' for front necklines 4 and 21 and for the Sundress style, which changes what every later
    ''' reader of that field sees.
    ''' </summary>
    Friend Sub GetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""
        If udtStyle.FNeckline = 4 Then udtStyle.BNeckline = 4 'no crew front, so boat
        If udtStyle.FNeckline = 21 Then udtStyle.BNeckline = 17 'off ruff front, so crew back
        If udtStyleText.UStyle = "Sundress" Then udtStyle.BNeckline = 16  'no back yet

        ' Closure codes differ by garment type. UClosure 4 and BClosure 1 both yield Zip, so a
        ' type 13 garment with UClosure 4 and a type 2 garment with BClosure 1 both end up with
        ' ZipShort for a short length.
        Select Case giGarmentType
            Case 13, 14
                Select Case udtStyle.UClosure
                    Case 6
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

        ' Codes without their own mapping fall back to the neckline's display text, so that text
        ' itself becomes part of every symbol name built from sNeck.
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

        ' For any collar code other than 0 and 38, the collar and its open-front extension are
        ' chosen together. Henley (40) and turtleneck (9) clear sClosure, so later names use the
        ' collar alone. Codes 9 and 45 set no open-front extension. Collar 1 with a line code
        ' other than 1 to 3 leaves both strings empty.
        If Not (udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38) Then
            Select Case udtStyle.CollarStyle
                Case 1 'Flat collar
                    Select Case udtStyle.CollarStyleLine
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select
                Case 2, 13, 7, 14, 15, 18, 21, 25, 26, 27, 32, 36, 42
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"
                Case 3, 4, 5, 6, 10, 37, 41
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"
                Case 40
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
                Case 8, 11, 23, 29
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                Case 9
                    sCollar = "BTurtleNeck"
                    sClosure = ""
                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 39
                    sCollar = "BSportHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 17
                    sCollar = "BLooseHood"
                    sOpenExt = "FOpenBLooseHood"
                Case 19, 20
                    sCollar = "BSailor"
                    sOpenExt = "FOpenBSailor"
                Case 45
                    sCollar = "BScoop"
                Case 12
                    ' The Criss Cross style turns ruffle (12) and flounce (22) collars into the
                    ' plain jewel back.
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
                Case 43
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

        ' Collarless garments take their open-front extension from the back neckline instead. For
        ' example, back neckline 2 gives FOpenScoop, while sNeck for code 2 falls back to the
        ' display text.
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
    ''' Places the length extensions below the neckline: empire first, then a closure-plus-length
    ''' symbol, a gusset for closure 2 and an open extension. It recomputes iLength and the shared
    ''' strings itself, so it works when called directly, as from GetHalterNecklineBackDrawing.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()
        'get garment length
        iLength = modDrawingsBack.GetDrawingLength()
        'get closure/neckline/collar type
        Call GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        Call GetEmpireExtensionBackDrawing()
        'now draw any extensions
        Select Case giGarmentType
            ' Garment type 14 swaps in toddler closure prefixes. For example, UClosure 4 with a
            ' short length gives ToddlerZipShort. Type 13 repeats the mapping already made by
            ' GetBackNeckClosure.
            Case 14
                Select Case udtStyle.UClosure
                    Case 6
                        sClosure = "ToddlerSng"
                    Case 4
                        sClosure = "ToddlerZip"
                    Case Else
                        sClosure = "Back"
                End Select
            Case 13
                Select Case udtStyle.UClosure
                    Case 6
                        sClosure = "Sng"
                    Case 4
                        sClosure = "Zip"
                    Case Else
                        sClosure = "Back"
                End Select
        End Select
        '***************shorts & longs*******************
        Select Case udtStyle.BNeckline
            ' Back necklines 7 and 14 skip the closure-length symbol and get the open extension at
            ' the end instead.
            Case 7, 14
            Case Else
                ' Length 3 gives names such as BackLong and 2 gives BackKnee; any other length
                ' picks a short form by garment type.
                Select Case iLength
                    Case 3
                        SymbolName = sClosure & "Long"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = sClosure & "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case giGarmentType
                            ' For garment type 5, leotard styles use ZipShort with back closure 1
                            ' and OpenShort otherwise. Other styles draw SngJumpsuit or
                            ' ZipJumpsuit only for closures 3 or 1, and nothing for any other
                            ' closure.
                            Case 5
                                Select Case udtStyleText.UStyle
                                    Case "Leotard", "Skirted Leotard"
                                        Select Case udtStyle.BClosure
                                            Case 1
                                                SymbolName = "ZipShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "OpenShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Else
                                        Select Case udtStyle.BClosure
                                            Case 1, 3
                                                SymbolName = sClosure & "Jumpsuit"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 13, 14
                                ' Jumpsuit, Sleeper and Playsuit draw no short symbol; Leotard and
                                ' every other style draw the closure prefix plus Short.
                                Select Case udtStyleText.UStyle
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
        'add gusset
        Select Case udtStyle.BClosure
            ' Closure 2 adds a gusset, using the crew variant for back neckline 17 or collar 29.
            Case 2
                If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                    SymbolName = "CrewBackGusset"
                Else
                    SymbolName = "BackGusset"
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        'open extensions
        If udtStyle.BKickPleat Or udtStyle.CbBackStyle = 2 Or udtStyle.BClosure = 2 _
            Or udtStyle.BNeckline = 14 Or udtStyle.BNeckline = 7 Then
            ' A kick pleat, back style 2, closure 2 or a diamond or keyhole neckline adds an open
            ' extension sized by iLength. For example, length 2 gives OpenKnee, and lengths other
            ' than 2 and 3 use OpenShort.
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
    ''' Places the raglan back neckline from udtStyle alone, without the shared strings. Collarless
    ''' garments choose by back neckline and the rest by collar code, with RaglanBJewelNeck and
    ''' RaglanBFlatCollar as the defaults.
    ''' </summary>
    Friend Sub GetRaglanBackDrawing()
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
            Select Case udtStyle.BNeckline
                Case 17
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' Only the Sng closure (3) has its own raglan V-neck symbol.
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
            Select Case udtStyle.CollarStyle
                Case 40
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 12
                    ' A ruffle collar uses RaglanBRuffle only when the front neckline code is 1;
                    ' the flounce collar (22) always uses that symbol.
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
                Case 24, 45
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 22
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' These collar codes, including the hood codes 16, 17 and 39, share one generic
                ' raglan collar symbol.
                Case 3, 4, 5, 6, 8, 10, 16, 17, 31, 33, 37, 39, 41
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
    ''' Places the halter back with a Sng prefix for back closure 3, Zip for 1 and Back otherwise.
    ''' Front necklines 11, 12, 34 and 35 use the collar variant; of those, 12, 34 and 35 also add
    ''' HalterCollarSeam, but 11 does not.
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
        ' Garment type 5 adds HalterFOpenBack. The normal length extensions then follow, and
        ' GetNecklineExtensionBackDrawing refreshes the shared strings itself, so none need
        ' setting here.
        If giGarmentType = 5 Then
            SymbolName = "HalterFOpenBack"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        Call GetNecklineExtensionBackDrawing()
    End Sub

    ''' <summary>
    ''' Places criss-cross back symbols. Ruffle and flounce collars each place a collar piece and a
    ''' back piece. The fitted pair is used only when WaistFit is not 3 and FDarts is non-zero, so a
    ''' waist fit of 3 forces the unfitted pair whatever the darts. Any other collar gets only
    ''' CrissCrossArmL.
    ''' </summary>
    Friend Sub GetBallerinaBackDrawing()
        Select Case udtStyle.CollarStyle
            Case 12 'Ruffle
                Select Case udtStyle.WaistFit
                    Case 3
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
            Case 22 'Flounce
                Select Case udtStyle.WaistFit
                    Case 3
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
                SymbolName = "CrissCrossArmL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
    End Sub

End Module
