''' <summary>
''' Picks and places the back-view neckline symbols of a garment drawing, based on the shared style
''' records udtStyle and udtStyleText. GetBackNeckClosure turns the closure, back neckline, collar
''' and bodice settings into name fragments held in module fields. The drawing subs join those
''' fragments into symbol names and pass each one to PlaceBackDrawingSymbolBP with dpP0.
''' GetNecklineBackDrawing is the main path: it adds raglan, collar, box pleat, opening-extension
''' and shoulder-placket symbols, then finishes with GetNecklineExtensionBackDrawing, which calls
''' GetEmpireExtensionBackDrawing. Because the fragments are shared state, each sub rebuilds them
''' before use, and the rebuild can also overwrite udtStyle.BNeckline.
''' </summary>
Module modDrawingsBackNecklines
    '*
    '*     The codes below are for Figuring the Likely Default neckline Combination
    '*         based the front and back neckline option


    Dim dpP0 As Point2d

    ''' <summary>
    ''' Name of the next symbol to place. Each branch sets it just before placing, so its value
    ''' between calls means nothing.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' "Zip" when the back is fastened and "Back" otherwise, or empty for collar styles 9 and 40.
    ''' GetNecklineBackDrawing may prefix it with "Sundress" or "OffShoulder"; the prefix stays
    ''' until GetBackNeckClosure runs again.
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' Back neckline fragment, such as "VNeck", or the neckline's display text for necklines
    ''' without a fixed name.
    ''' </summary>
    Dim sNeck As String = ""
    ''' <summary>
    ''' Back collar fragment; it stays empty for collarless styles 0 and 38.
    ''' </summary>
    Dim sCollar As String = ""
    ''' <summary>
    ''' Drawing-length code, compared against ALolong, ALoknee and ALoshort. GetCollarBackDrawing
    ''' reads it without setting it, so it depends on the value set earlier by
    ''' GetNecklineBackDrawing.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' Name of the front-opening extension symbol. A bodice style of Halter, Bandeau or Spaghetti
    ''' Strap overrides it last.
    ''' </summary>
    Dim sOpenExt As String = ""


    ''' <summary>
    ''' Main entry for back neckline drawings. The order of steps matters: length, then fragments,
    ''' then optional raglan, then neckline or collar, then opening extension, then placket, and
    ''' finally the length extension for every style except Sports Top.
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()
        ' Set first because GetCollarBackDrawing, reached further down, reads iLength.
        iLength = GetDrawingLength()

        'Get Style, Collar and Closure Drawings of Combined Style for Neckline Drawings
        GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Runs after GetBackNeckClosure, so the raglan choice sees any BNeckline value that call
        ' forced, for example Boat when FNeckline is 6.
        If udtStyle.SleeveStyle = 32 Then
            GetRaglanBackDrawing()
        End If

        Select Case udtStyle.CollarStyle
            Case 0, 38
                Select Case udtStyleText.UStyle
                    Case "Sundress", "Off Shoulder"

                        ' Sundress forces a straight neck and prefixes the closure. For a fastened
                        ' back, the name becomes "SundressZip" & "Straight" =
                        ' "SundressZipStraight".
                        If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"
                        If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
                        If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt
                        ' For an unfastened Off Shoulder back with sNeck "Crew", the name becomes
                        ' "OffShoulderBackCrew". The prefixed sOpenExt is reused by the open-back
                        ' check further down.
                        If udtStyleText.UStyle = "Off Shoulder" Then sClosure = "OffShoulder" & sClosure
                        If udtStyleText.UStyle = "Off Shoulder" Then sOpenExt = "OffShoulder" & sOpenExt
                        SymbolName = sClosure & sNeck
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyleText.BodiceStyle
                            Case "Spaghetti Strap"
                                ' Only a fastened spaghetti back gets a symbol. When unfastened,
                                ' nothing is placed here.
                                If udtStyle.BClosure = Afastened Then
                                    SymbolName = "ZipSpaghettiBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' Sports Top gets its length extension here, because the final
                                    ' extension call at the end of this sub is skipped for that
                                    ' style.
                                    If udtStyleText.UStyle = "Sports Top" Then GetNecklineExtensionBackDrawing()
                                End If
                            Case "Bandeau"
                                Select Case udtStyle.BClosure
                                    ' Only a fastened bandeau back is drawn, as "ZipBandeau".
                                    Case Afastened
                                        SymbolName = "ZipBandeau"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case Else ' Not Spag Strap or Bandeau 
                                ' Both outcomes join closure and neck. A fastened V neck gives
                                ' "ZipVNeck"; an unfastened one gives "BackVNeck".
                                If udtStyle.BClosure = Aunfastened Then
                                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                                        SymbolName = sClosure & sNeck
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else   'Collared Top
                                        SymbolName = sClosure & sCollar
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Else
                                    SymbolName = sClosure & sNeck
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

                'ADD BOX PLEATS

                If udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.UStyle
                        ' Yoked tops get no box pleat symbol. SymbolName is just cleared.
                        Case "Yoked"
                            SymbolName = ""
                        Case "Crop Top", "Cropped", "Box"
                            SymbolName = "JewelBoxPleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' For other styles, a box pleat is drawn only with the FNTuxedoBC
                            ' front neckline.
                            Select Case udtStyle.FNeckline
                                Case FNTuxedoBC
                                    SymbolName = "CfPleatForJeweled"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            Case Else 'Collared tops
                ' Collared tops take their collar, hood and box pleat symbols from
                ' GetCollarBackDrawing, which rebuilds the fragments itself.
                GetCollarBackDrawing()
        End Select
        'END COLLARED TOPS

        Select Case udtStyleText.UStyle
            ' A bodysuit shows its opening extension only when the back is unfastened.
            Case "Bodysuit"
                Select Case udtStyle.BClosure
                    Case Aunfastened
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select
            ' A full-length leotard gets the opening extension plus a back crotch. Other lengths
            ' get neither.
            Case "Leotard"
                Select Case udtStyle.ULength
                    Case AFullLength
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "LeotardBackCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select


            Case Else
                ' Any open-back feature (kick pleat, open-back darts, back style 2 or box pleat)
                ' adds the opening extension. For a Sundress this uses the prefixed sOpenExt.
                If udtStyle.BKickPleat = True Or udtStyle.BDarts = BZopenback Or udtStyle.CbBackStyle = 2 Or udtStyle.CbBoxPleat = True Then
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select



        'GET SHOULDER PLACKET IF SPECIFIED
        If (udtStyle.ShoulderPlacket) Then
            'SELECT PLACKET BASE ON ARMHOLE
            Select Case udtStyle.ArmholeType
                ' Armhole type picks the placket base: 4 gives the sleeveless placket, 2, 3 and 5
                ' give the casual one, and all others give the classic one.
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

            'SELECT TYPE OF PLACKET BY BACK NECKLINE STYLE
            Select Case udtStyle.BNeckline
                ' A second placket symbol follows the back neckline: V, scoop and curved vee share
                ' "SpVNeck", square gets its own, and everything else gets the jewel version.
                Case BNvee, BNscoop, BNcurvedvee
                    SymbolName = "SpVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNsquare
                    SymbolName = "SpSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        ' Sports Top stops here because its extension, if any, was already placed in the spaghetti
        ' strap branch.
        Select Case udtStyleText.UStyle
            Case "Sports Top"
                Exit Sub
        End Select
        GetNecklineExtensionBackDrawing()
    End Sub

    ''' <summary>
    ''' Draws a collared back. It rebuilds the fragments first, so any Sundress or Off Shoulder
    ''' prefix is dropped.
    ''' </summary>
    Private Sub GetCollarBackDrawing()
        GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
        'Add CF Closures to BackBPlace Closure
        Select Case udtStyle.BNeckline
            ' Back necklines 14 and 15 always use the "Back" prefix, whatever the closure. A
            ' fastened stand collar therefore gives "BackBStand" here instead of "ZipBStand".
            Case 14, 15
                SymbolName = "Back" & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                SymbolName = sClosure & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Collar styles 16, 17 and 39, which GetBackNeckClosure maps to hoods, also get a jewel
        ' back neckline under the hood.
        Select Case udtStyle.CollarStyle
            Case 16, 17, 39
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'Select Fastened and BoxPleat
        If udtStyle.CbBoxPleat Then
            ' The pleat symbol follows the drawing length. A length outside these three codes
            ' places no pleat here, but the front-opening symbol below is still placed.
            Select Case iLength
                Case ALolong
                    SymbolName = "JewelBoxPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case ALoknee
                    SymbolName = "JewelBoxPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case ALoshort
                    SymbolName = "JewelBoxPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            Select Case udtStyle.FNeckline
                Case FNTuxedoBC
                    SymbolName = "CfPleatForJeweled"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' The name is built from the front neckline's display text, for example
                    ' "FOpen" & that text.
                    SymbolName = "FOpen" & udtStyleText.FNeckline
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Fills the four ByRef fragments. Callers pass the module fields of the same names, so the
    ''' shared state is what changes. Every fragment is cleared first, which also removes any
    ''' earlier prefix, so repeated calls give the same result for the same style.
    ''' </summary>
    Friend Sub GetBackNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""
        'For THese Only

        If udtStyle.FNeckline = 6 Then udtStyle.BNeckline = BNboat
        ' Along with the line above, this writes into the shared udtStyle.BNeckline. Every later
        ' reader in this module sees the forced neckline, and because it runs before the neckline
        ' switch, sNeck agrees with it.
        If udtStyle.FNeckline = 15 Then udtStyle.BNeckline = BNcrew
        If udtStyleText.UStyle = "Sundress" Then udtStyle.BNeckline = BNstraight
        ' Only Afastened gives "Zip". Every other closure value, including unset, gives "Back".
        Select Case udtStyle.BClosure

            Case Afastened
                sClosure = "Zip"
            Case Else
                sClosure = "Back"
        End Select

        'Get Neckline
        Select Case udtStyle.BNeckline
            ' Named necklines get fixed fragments. For example, BNvee gives "VNeck", so a fastened
            ' back later forms "ZipVNeck".
            Case BNjewel
                sNeck = "BJewel"
            Case BNboat
                sNeck = "Boat"
            Case BNcrew
                sNeck = "Crew"
            Case BNvee
                sNeck = "VNeck"
            Case BNcurvedvee
                sNeck = "CurvedVee"
            Case BNstraight
                sNeck = "Straight"
            Case BNsabrina
                sNeck = "Sabrina"
            Case BNracingback
                sNeck = "RacingBack"
            Case Else
                ' Any other neckline uses its display text directly as the symbol fragment.
                sNeck = udtStyleText.BNeckline

        End Select

        '*** CollarStyle
        If udtStyle.CollarStyle <> 0 And Not (udtStyle.CollarStyle = 38) Then
            ' Skipped for collarless styles 0 and 38, so sCollar stays empty for them.
            Select Case udtStyle.CollarStyle

                ' For collar style 1, the collar line picks flat or scalloped. Any other line
                ' value leaves both sCollar and sOpenExt empty.
                Case = 1
                    Select Case udtStyle.CollarStyleLine
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select

                Case 2, 7, 13, 14, 18, 21, 25, 26, 27, 32, 36, 42, 49
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"
                Case 3, 4, 5, 6, 10, 37, 41
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"
                ' For a Henley collar (40), the front neckline picks the variant, and closure and
                ' extension are cleared. The collar drawing then places just "BackHenleyVee",
                ' "BackHenleyScoop" or "BackHenleyJewel".
                Case 40
                    Select Case udtStyle.FNeckline
                        Case 4
                            sCollar = "BackHenleyVee"
                        Case 3
                            sCollar = "BackHenleyScoop"
                        Case Else
                            sCollar = "BackHenleyJewel"
                    End Select
                    sClosure = ""
                    sOpenExt = ""

                Case 8, 11, 23, 29
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                ' The turtleneck clears the closure and sets no extension, so sOpenExt stays
                ' empty.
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
                ' Style 50 sets only the collar, and sOpenExt stays empty.
                Case 50
                    sCollar = "BScoop"
                ' For a Criss Cross style, the ruffle and flounce collars (12 and 22 below) fall
                ' back to the jewel fragments.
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

        'It has both Front OPening Extension and BNeckline 
        If (udtStyle.CollarStyle = 0) Or (udtStyle.CollarStyle = 38) Then
            ' For collarless tops, the extension follows the back neckline code. Unlisted codes
            ' build "FOpen" & the neckline text, so "Square" text gives "FOpenSquare".
            Select Case udtStyle.BNeckline
                Case 1
                    sOpenExt = "FOpenBJewel"
                Case 8
                    sOpenExt = "FOpenCrew"
                Case 2
                    sOpenExt = "FOpenScoop"
                Case 3
                    sOpenExt = "FOpenVNeck"
                Case 5
                    sOpenExt = "FOpenCurvedVee"
                Case 16
                    sOpenExt = "FOpenStraight"
                Case 7
                    sOpenExt = "FOpenRacingBack"
                Case Else
                    sOpenExt = "FOpen" & udtStyleText.BNeckline
            End Select
        End If

        ' Runs last, so these bodice styles replace whatever extension the collar or neckline
        ' chose above.
        Select Case udtStyleText.BodiceStyle
            Case "Halter"
                sOpenExt = "HalterFOpenBack"
            Case "Bandeau"
                sOpenExt = "FOpenBandeau"
            Case "Spaghetti Strap"
                sOpenExt = "SpaghettiFOpenBack"
        End Select
    End Sub
    ''' <summary>
    ''' Adds the empire-level back closure symbols. It rebuilds the fragments, so it can be called
    ''' on its own or from GetNecklineExtensionBackDrawing.
    ''' </summary>
    Friend Sub GetEmpireExtensionBackDrawing()
        GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt) '*DO NOT PAN BACK

        Select Case udtStyleText.UStyle
            ' An unfastened bodysuit gets its opening extension plus the empire closure, normally
            ' "BackEmpire". It becomes just "Empire" when the collar cleared sClosure.
            Case "Bodysuit"
                If udtStyle.BClosure <> Afastened Then
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Leotard"
                ' A leotard qualifies only if it is maillot-legged or full length, and then only
                ' at full or ALombeach length with an unfastened back.
                If udtStyle.LeotardLegStyle = LLSmaillot Or udtStyle.ULength = AFullLength Then
                    Select Case udtStyle.ULength
                        Case AFullLength, ALombeach
                            If udtStyle.BClosure <> Afastened Then
                                SymbolName = sOpenExt
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = sClosure & "Empire"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                End If
            Case Else
                ' Other styles need an open-back feature to get the empire closure. Unlike in
                ' GetNecklineBackDrawing, the box pleat and kick pleat are not part of this test.
                If (udtStyle.BDarts = BZopenback Or udtStyle.CbBackStyle = 2) Then
                    SymbolName = sClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
        ' Every length branch places the same name, so any fastened back gets "ZipEmpire" here,
        ' whatever its length.
        Select Case udtStyle.BClosure
            Case Afastened
                Select Case udtStyle.ULength
                    Case 1, 3, 4
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Places the length-dependent back closure extension and any back slit. It recomputes iLength
    ''' and the fragments, so it does not depend on what its callers left in the module fields.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()

        iLength = GetDrawingLength()

        GetBackNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' The empire symbols are placed before the length extension.
        GetEmpireExtensionBackDrawing()


        'EMpireExt
        Select Case iLength
            ' Long and knee lengths form names such as "ZipLong" or "BackKnee". Any other length,
            ' including ALoshort, goes to the Else branch.
            Case ALolong
                SymbolName = sClosure & "Long"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case ALoknee
                SymbolName = sClosure & "Knee"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                Select Case udtStyleText.UStyle
                    ' At any other length, a bodysuit uses the jumpsuit extension, for example
                    ' "BackJumpsuit", and every other style uses the short one.
                    Case "Bodysuit"
                        SymbolName = sClosure & "Jumpsuit"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = sClosure & "Short"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select


        'Select Slits is Symbol Name is added
        If udtStyle.BKickPleat = True Or udtStyle.CbBackStyle = 2 Or udtStyle.BDarts = BZopenback Then
            '*PLACE BACK SLIT
            Select Case iLength
                ' The slit matches the same length split as above. Knee and long get their own
                ' symbols, and all other lengths get "OpenShort".
                Case ALoknee
                    SymbolName = "OpenKnee"
                Case ALolong
                    SymbolName = "OpenLong"
                Case Else
                    SymbolName = "OpenShort"
            End Select
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
    End Sub

    ''' <summary>
    ''' Draws the raglan back neckline. Collarless tops choose by back neckline and collared tops by
    ''' collar style; the fallbacks are the jewel neck and the flat collar.
    ''' </summary>
    Friend Sub GetRaglanBackDrawing()
        If (udtStyle.CollarStyle = 0) Or (udtStyle.CollarStyle = 38) Then
            Select Case udtStyle.BNeckline
                Case BNcrew
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNvee
                    Select Case udtStyle.BClosure
                        ' Closure value 3 with a V neck uses the "Sng" variant. Every other
                        ' closure uses the plain raglan V neck.
                        Case 3
                            SymbolName = "SngRaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case BNscoop
                    SymbolName = "RaglanScoopNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNsquare
                    SymbolName = "RaglanSquareNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "RaglanBJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            ' Collar codes are grouped by the raglan symbol they share. For example, all
            ' stand-type and hood codes in the long list map to "RaglanBackCollar".
            Select Case udtStyle.CollarStyle
                Case 40
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 12
                    ' Ruffle collar 12 uses the back-ruffle symbol only when the front neckline is
                    ' 1, and the ruffle-collar symbol otherwise.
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
                Case 24, 50
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 22
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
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
    ''' Draws a halter back. The closure picks the Zip or Back family, and front necklines 17, 24
    ''' and 100 select the collar variant plus an extra collar seam symbol.
    ''' </summary>
    Friend Sub GetHalterNecklineBackDrawing()
        Select Case udtStyle.BClosure
            Case Afastened
                Select Case udtStyle.FNeckline
                    Case 17, 24, 100
                        SymbolName = "ZipHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ZipHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The seam is added in both closure branches for the same three front necklines.
                Select Case udtStyle.FNeckline
                    Case 17, 24, 100
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                Select Case udtStyle.FNeckline
                    Case 17, 24, 100
                        SymbolName = "BackHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BackHalter"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.FNeckline
                    Case 17, 24, 100
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Ends with the length extension, which also rebuilds the fragments this sub did not use.
        GetNecklineExtensionBackDrawing()
    End Sub
    ''' <summary>
    ''' Draws a swimwear back neckline, then an optional maillot front opening. Unlike the other
    ''' subs, it catches any exception and reports it through GeneralError, together with this
    ''' method's name.
    ''' </summary>
    Friend Sub GetSwimwearNecklineBackDrawing()
        Try
            Select Case udtStyle.BNeckline
                Case BNscoop
                    SymbolName = "BackScoop"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNvee
                    SymbolName = "BackVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNcurvedvee
                    SymbolName = "BackCurvedVee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNboat
                    SymbolName = "BackBoat"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNsquare
                    SymbolName = "BackSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case BNracingback
                    SymbolName = "BackRacingBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' Necklines not listed above, including BNjewel, get "BackJewel".
                    Select Case udtStyle.BNeckline
                        Case BNracingback
                        Case Else
                            SymbolName = "BackJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The maillot extra symbols apply either when the leg style is maillot or when the
            ' style is named Maillot. Only full length draws them.
            If (udtStyle.LeotardLegStyle = LLSmaillot) Or udtStyleText.UStyle = "Maillot" Then
                Select Case udtStyle.ULength
                    Case AFullLength
                        ' Necklines outside these seven get no opening symbol, but the empire
                        ' symbol below is still placed.
                        Select Case udtStyle.BNeckline
                            Case BNjewel
                                SymbolName = "FOpenJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNscoop
                                SymbolName = "FOpenScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNvee
                                SymbolName = "FOpenVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNcurvedvee
                                SymbolName = "FOpenCurvedVee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNboat
                                SymbolName = "FOpenBoat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNsquare
                                SymbolName = "FOpenSquare"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case BNracingback
                                SymbolName = "FOpenRacingBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Always uses the fixed "BackEmpire" name rather than sClosure, so the
                        ' closure setting has no effect here.
                        SymbolName = "BackEmpire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The crotch is added only when the match came from the Maillot style name
                        ' rather than the maillot leg style.
                        If (udtStyle.LeotardLegStyle <> LLSmaillot) Then
                            SymbolName = "LeotardBackCrotch"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' The ALombeach length is matched on purpose and places nothing.
                    Case ALombeach
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String
            ' Gets this sub's name at run time for the error report, so the report names the
            ' failing sub.
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

End Module
