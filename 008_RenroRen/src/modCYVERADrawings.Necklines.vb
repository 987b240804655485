' Picks the neckline, collar and closure symbols for one garment sketch. It reads the shared
' record udtStyle, the style text udtStyleText.UStyle and giGarmentType, and places each chosen
' name at dpP0 through PlaceDrawingSymbolBP. Control runs straight down the routine with no early
' exit, so every pass whose test holds adds its symbols, and the extension routines are called
' last of all. The open-front test groups as (garment type 5 with UClosure 0) or UClosure 15,
' because And binds tighter than Or in Visual Basic, so closure 15 opens the front for any garment
' type. Apart from the placement calls, the routine directly assigns only iLength, filled once
' from CYVERAGetDrawingLength before any pass reads it, and SymbolName.
Partial Module modCYVERADrawings

    ''' <summary>
    ''' Builds the neckline part of the sketch from the global style record in up to four passes
    ''' that do not exclude one another: an open-front pass, a raglan pass, the main closure pass,
    ''' then an extension pass chosen by garment type. Every symbol goes to the same point dpP0, so
    ''' one style can stack several symbols, and moving a pass changes the order they are placed in.
    ''' SymbolName is overwritten before each placement, so after a call it only holds the last name
    ''' assigned.
    ''' </summary>
    Friend Sub CYVERAGetNecklineDrawing()

        ' Read once for the whole routine. Only the back-closure diagonal branches use it, and a
        ' value other than 1, 2 or 3 places no diagonal there.
        iLength = CYVERAGetDrawingLength()

        ' This pass only adds the open-front symbols. It does not stop the raglan and closure
        ' passes below from placing theirs for the same style.
        If giGarmentType = 5 And udtStyle.UClosure = 0 Or udtStyle.UClosure = 15 Then

            ' cwlNone and 38 are both treated as collarless. The same pair is tested at the start
            ' of the raglan and closure passes, so a new collarless value has to be added to all
            ' three tests.
            If udtStyle.CollarStyle = cwlNone Or udtStyle.CollarStyle = 38 Then

                ' Only the necklines listed below draw here. Any other value, 11 and 12 included,
                ' adds nothing in this pass.
                Select Case udtStyle.FNeckline

                    ' Jeweled vee is the only neckline in this collarless open-front list that can
                    ' add a back symbol. Its front name also takes the FOpen prefix, while every
                    ' other neckline here uses Open, so a search for the open-front names has to
                    ' cover both prefixes. Example: jeweled vee with BNeckline 1 places
                    ' FOpenJeweledVee and then JewelForJewel, and with BNeckline 0 it places only
                    ' FOpenJeweledVee.
                    Case cwlDblJeweledVeeNeckLine
                        SymbolName = "FOpenJeweledVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The extra back symbol needs BNeckline to be exactly 1, and any other
                        ' value leaves only the front symbol. The closure pass repeats this rule
                        ' for the jeweled-vee, jewel, 33, scoop, vee, curved vee and square
                        ' necklines. Boat, vee-boat, Shelley, 11 and 12 never get the extra
                        ' symbol.
                        If udtStyle.BNeckline = 1 Then
                            ' With BNeckline 1, every collarless closure branch except 13 places
                            ' JewelForJewel again for a jeweled vee, and the back closure places
                            ' it for any neckline. A collarless open-front style that passes both
                            ' tests therefore sends the same name to dpP0 twice in one call, once
                            ' from each pass.
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Neckline 33 draws OpenCrew and no back symbol here, even with BNeckline 1.
                    ' In the closure pass 33 is paired with CrewForCrew, not JewelForJewel, so
                    ' crew necklines keep a back symbol of their own, while the raglan pass gives
                    ' 33 RaglanCrewNeck.
                    Case 33
                        SymbolName = "OpenCrew"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The jewel neckline places only OpenJewel in this pass, whatever BNeckline
                    ' holds. Its JewelForJewel, when BNeckline is 1, comes from the closure pass,
                    ' so moving that pass also moves the jewel back symbol.
                    Case cwlJewelNeckLine
                        SymbolName = "OpenJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Scoop draws OpenScoop alone. With BNeckline 1 the closure pass adds
                    ' JewelForScoop rather than JewelForJewel, so the back symbol follows the
                    ' front neckline's shape.
                    Case cwlScoopNeckLine
                        SymbolName = "OpenScoop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Shelley necklines reuse the plain vee symbol in this pass. The closure pass
                    ' has its own Shelley symbols.
                    Case cwlVeeNeckLine, cwlShelleyNeckLine
                        ' Example: cwlShelleyNeckLine draws OpenVNeck here. In the collarless
                        ' closure pass it then draws BackShelley, SngShelley, ZipShelley or
                        ' BpShelley under the back-view, single-breasted, zip and closure 8
                        ' branches. Double breasted and hidden zipper add nothing for it, and the
                        ' back closure and closure 13 ignore FNeckline.
                        SymbolName = "OpenVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlCurvedVeeNeckLine
                        ' Curved vee has its own open symbol only among collarless styles. In the
                        ' convertible, 2, mandarin, Nehru, wing-tip and stand-fall collar cases
                        ' below, it is grouped with the plain vee and draws OpenVNeck.
                        SymbolName = "OpenCurvedVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        ' Neckline 4 is tested as a bare literal among named constants. It draws
                        ' OpenBoat here, and in no pass does it add an extra back symbol. The
                        ' raglan pass has no case for it and gives it RaglanJewelNeck.
                        SymbolName = "OpenBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlVeeBoatNeckLine
                        ' Vee boat never reads BNeckline in any pass. In the raglan pass it has no
                        ' case and falls to RaglanJewelNeck, just like neckline 4.
                        SymbolName = "OpenVeeBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlSquareNeckLine
                        ' Square draws OpenSquare alone. The closure pass pairs it with
                        ' JewelForSquare when BNeckline is 1, under every collarless closure
                        ' branch that lists square: 8, single breasted, double breasted, zip,
                        ' hidden zipper and the back-view fallback.
                        SymbolName = "OpenSquare"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Else

                ' Collared open-front styles choose by collar first, and only some collars then
                ' read FNeckline. This Select has no Case Else, so a collar value that matches no
                ' case places nothing in this pass, but the raglan and closure passes still run
                ' for it.
                Select Case udtStyle.CollarStyle

                    ' Vee and curved-vee necklines override the collar line. Otherwise the collar
                    ' line decides, and a CollarStyleLine that is neither peaked nor squared
                    ' places nothing.
                    Case cwlConvertible
                        ' Example: a convertible collar with FNeckline cwlCurvedVeeNeckLine draws
                        ' OpenVNeck and never reads CollarStyleLine. A jewel neckline with a
                        ' peaked line draws OpenConvertible, and the same jewel neckline with a
                        ' squared line draws OpenWingTip.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                Select Case udtStyle.CollarStyleLine

                                    Case cwlPeakedCollarLine
                                        ' OpenConvertible is also the result for collar 2 with any
                                        ' non-vee neckline. Two collar values can therefore
                                        ' produce the same open-front drawing, and changing this
                                        ' symbol changes both.
                                        SymbolName = "OpenConvertible"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case cwlSquaredCollarLine
                                        ' A squared convertible borrows the wing-tip symbol, the
                                        ' same one cwlWingTip places below for non-vee necklines.
                                        ' Editing OpenWingTip therefore changes the drawing of
                                        ' both collars.
                                        SymbolName = "OpenWingTip"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Unlike cwlConvertible, collar 2 ignores CollarStyleLine here.
                    Case 2
                        ' Collar 2 always places a symbol here: the two vee necklines get
                        ' OpenVNeck, and every other value, jeweled vee, 11 and 12 included, gets
                        ' OpenConvertible.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 3
                        ' Collar 3 places OpenDressShirt whatever FNeckline and CollarStyleLine
                        ' hold, so here even a vee neckline keeps the dress-shirt symbol. In the
                        ' raglan and closure passes, 3 is grouped with cwlConvertible and 2 and
                        ' does react to vee necklines.
                        SymbolName = "OpenDressShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlMandarin

                        ' Mandarin splits the same way as convertible and collar 2: vee and curved
                        ' vee draw OpenVNeck, and every other neckline draws OpenMandarin.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case cwlBand
                        ' Band places OpenBand without reading FNeckline, so a vee neckline does
                        ' not switch it to OpenVNeck here, unlike mandarin and Nehru.
                        SymbolName = "OpenBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlNehru
                        ' Nehru splits two ways like mandarin: vee and curved vee give OpenVNeck,
                        ' and any other neckline gives OpenNehru.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenNehru"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' 37 and 43 share one symbol in this pass, but the closure pass gives 43 its
                    ' own mock-turtleneck symbols under some closures.
                    Case 37, 43
                        ' 37 and 43 skip the neckline check here, so a vee or jeweled-vee neckline
                        ' still draws OpenSport.
                        SymbolName = "OpenSport"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlWingTip '7 Wingtip
                        ' Wing tip with a vee neckline draws OpenVNeck. Any other neckline draws
                        ' OpenWingTip, which a squared convertible collar also reaches above.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlKnitBand
                        ' Knit band places OpenKnitBand for every neckline in this pass. The
                        ' closure pass gives it separate vee and jeweled-vee symbols, and the
                        ' raglan pass folds it into the convertible symbols.
                        SymbolName = "OpenKnitBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' This pass uses the back turtleneck symbol, while the closure pass uses
                    ' TurtleNeck.
                    Case cwlTurtleneck
                        ' BackTurtleNeck is the only Back-prefixed name among the collar cases of
                        ' this pass. In the closure pass the back closure has no turtleneck case
                        ' and gives it the jewel pair, and closure 8 places nothing for it.
                        SymbolName = "BackTurtleNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlTabCollar
                        ' TabCollar is also the name the collared single-breasted,
                        ' double-breasted, zip, hidden-zipper and back-view branches place. A tab
                        ' collar that reaches one of those closures sends TabCollar to dpP0 twice
                        ' in one call.
                        SymbolName = "TabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Henley places a symbol only for jewel, 33, scoop and the two vee necklines.
                    ' Any other neckline leaves it without a symbol, and the same holds in every
                    ' Henley branch below.
                    Case cwlHenley
                        Select Case udtStyle.FNeckline

                            Case cwlJewelNeckLine, 33
                                ' Neckline 33 shares HenleyJewel with the jewel neckline. None of
                                ' the Henley cases in any pass tells crew apart from jewel, and
                                ' the raglan pass does the same with RaglanJewelHenley.
                                SymbolName = "HenleyJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case cwlScoopNeckLine
                                ' HenleyScoop and the other Henley names carry no closure prefix,
                                ' so the closure pass places these same names again for a Henley
                                ' under single breasted, double breasted, zip, hidden zipper and
                                ' the back-view fallback.
                                SymbolName = "HenleyScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                ' Curved vee joins the plain vee here. Jeweled vee, 4, vee boat,
                                ' square, Shelley, 11 and 12 all leave a Henley without a symbol
                                ' in this pass.
                                SymbolName = "HenleyVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Both hood types share one symbol here. The closure pass draws them
                    ' separately.
                    Case cwlFittedHood, cwlSportHood
                        SymbolName = "OpenFittedHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Collar 29 gives every neckline a symbol. Scoop and vee have their own
                    ' symbols and all other necklines fall back to the jewel form.
                    Case 29
                        ' Collar 29 uses the FOpen prefix for all three of its results, as the
                        ' jeweled-vee neckline does above, while the other collar cases of this
                        ' pass use Open. Example: 29 with a curved vee draws FOpenVNeck, and with
                        ' 4 it draws FOpenJewel.
                        Select Case udtStyle.FNeckline

                            Case cwlScoopNeckLine
                                SymbolName = "FOpenScoopCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "FOpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FOpenJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlVeeRibbing '**** NEU 45
                        ' Vee ribbing places one symbol for every neckline here. Collar 29, by
                        ' contrast, splits on scoop and vee necklines in this pass.
                        SymbolName = "OpenVeeRibbing"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlVNeckCollar
                        ' cwlVNeckCollar is a collar value and is separate from the vee neckline
                        ' tests. It draws OpenVNeckCollar even when FNeckline is not a vee.
                        SymbolName = "OpenVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlSailor
                        ' Sailor and inset sailor each get one open symbol and read no neckline.
                        ' In the closure pass, sailor takes a closure prefix, while inset sailor
                        ' uses InsetSailor under every closure that lists it.
                        SymbolName = "OpenSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlInsetSailor
                        ' The word order here is OpenSailorInset, the reverse of the InsetSailor
                        ' name the closure pass uses, so a search for inset-sailor symbols needs
                        ' both forms.
                        SymbolName = "OpenSailorInset"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlItalian
                        ' Italian draws OpenItalian here, RaglanItalian in the raglan pass and a
                        ' closure-prefixed name in the closure pass. Under the collared back
                        ' closure it has no case and gets the jewel pair.
                        SymbolName = "OpenItalian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlShelley
                        ' cwlShelley is named only in this pass and in no raglan or closure
                        ' branch. OpenMockFlat is the only symbol this routine names for it
                        ' directly.
                        SymbolName = "OpenMockFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlStandFall
                        ' Stand fall splits like mandarin: a vee or curved vee gives OpenVNeck,
                        ' and any other neckline gives OpenStandFall.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenStandFall"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' 26, 27 and 28 each get one symbol here, with no split by lapel style, lapel
                    ' shape or shawl type as in the closure pass.
                    Case 26
                        SymbolName = "OpenLapel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 27
                        ' The shawl collar ignores ShawlType and NotchShape in this pass. The
                        ' closure pass reads both and can place nothing when they fall outside 1
                        ' to 3.
                        SymbolName = "OpenShawl"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 28
                        ' Revere ignores LapelStyle and LapelShape here, so a peaked clover revere
                        ' and a plain revere look the same in the open front.
                        SymbolName = "OpenRevere"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            End If

        End If

        ' The raglan pass runs for every garment type and closure, in addition to whatever the
        ' open-front pass placed.
        If udtStyle.SleeveStyle = cwlRaglanSleeve Then

            ' Same collarless test as the open-front and closure passes.
            If udtStyle.CollarStyle = cwlNone Or udtStyle.CollarStyle = 38 Then

                ' Case Else gives every collarless raglan a symbol, so an unlisted neckline still
                ' draws the jewel form.
                Select Case udtStyle.FNeckline

                    ' Each collarless raglan neckline maps to exactly one symbol, and none of them
                    ' adds a back symbol, so BNeckline is never read in this pass.
                    Case cwlVeeNeckLine
                        SymbolName = "RaglanVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case cwlScoopNeckLine
                        ' Scoop gets RaglanScoopNeck here. With a collar, the scoop neckline
                        ' instead picks RaglanScoopCollar or RaglanScoopHenley below.
                        SymbolName = "RaglanScoopNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case cwlCurvedVeeNeckLine
                        SymbolName = "RaglanCurvedVeeNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case cwlSquareNeckLine
                        SymbolName = "RaglanSquareNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Neckline 11 here and the default of collar 26 below share the
                    ' RaglanLapelNeck symbol.
                    Case 11
                        SymbolName = "RaglanLapelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 33
                        ' Neckline 33 has its own raglan crew symbol. Collar 29 and vee ribbing
                        ' reuse RaglanCrewNeck below for any neckline that is neither scoop nor
                        ' vee.
                        SymbolName = "RaglanCrewNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Example: a collarless raglan with cwlDblJeweledVeeNeckLine, 4, vee boat,
                        ' Shelley, 12 or cwlBandNeckline reaches this Case Else and draws
                        ' RaglanJewelNeck.
                        SymbolName = "RaglanJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Else

                ' Collars not listed, such as the hoods and the turtleneck, reach Case Else and
                ' draw the raglan jewel neck. Henley is listed, so a Henley with a neckline it
                ' does not list draws nothing.
                Select Case udtStyle.CollarStyle

                    Case cwlMandarin, 37, 43
                        ' Mandarin, 37 and 43 share one split: vee or curved vee gives
                        ' RaglanMandarinVNeck, and anything else gives RaglanMandarin. Only the
                        ' closure pass gives 37 and 43 their own sport and mock-turtleneck
                        ' symbols.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanMandarinVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlBand
                        ' Band reads no neckline in the raglan pass, the same as in the open-front
                        ' pass.
                        SymbolName = "RaglanBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlNehru
                        ' Nehru gets a raglan vee symbol of its own but borrows RaglanMandarin for
                        ' every other neckline, so editing that symbol changes mandarin, 37, 43
                        ' and Nehru raglans together.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanNehruVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Nehru without a vee neckline reuses the mandarin symbol.
                                SymbolName = "RaglanMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Knit band is grouped with the convertible collars only in this pass. The
                    ' closure pass gives it its own symbols.
                    Case cwlConvertible, 2, 3, cwlKnitBand
                        ' Example: cwlKnitBand with a curved vee draws RaglanConvertibleVNeck, and
                        ' with a jewel neckline RaglanConvertible. Collar 3 follows the same split
                        ' here, though in the open-front pass it ignores the neckline.
                        Select Case udtStyle.FNeckline
                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanConvertibleVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlVeeCollar
                        ' cwlVeeCollar draws RaglanCrossoverCollar for every neckline. In the
                        ' open-front pass it matches no case.
                        SymbolName = "RaglanCrossoverCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlScoopCollar
                        ' cwlScoopCollar places RaglanScoopCollar whatever FNeckline holds, the
                        ' same symbol that 29 and vee ribbing reach below with a scoop neckline.
                        SymbolName = "RaglanScoopCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlHenley

                        Select Case udtStyle.FNeckline

                            Case cwlJewelNeckLine, 33
                                ' RaglanJewelHenley covers both the jewel neckline and 33, the
                                ' same grouping the Henley cases use in every pass.
                                SymbolName = "RaglanJewelHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case cwlScoopNeckLine
                                SymbolName = "RaglanScoopHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanVeeHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case cwlItalian
                        ' Italian reads no neckline in the raglan pass. A jeweled-vee Italian
                        ' raglan draws only RaglanItalian.
                        SymbolName = "RaglanItalian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' 29 and cwlVeeRibbing share this branch. With a scoop neckline they draw the
                    ' same symbol as cwlScoopCollar.
                    Case 29, cwlVeeRibbing '**** NEU45
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                ' Vee necklines under 29 and vee ribbing borrow RaglanVNeckCollar,
                                ' the symbol cwlVNeckCollar places for every neckline further
                                ' down.
                                SymbolName = "RaglanVNeckCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case cwlScoopNeckLine
                                SymbolName = "RaglanScoopCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Every other neckline under 29 or vee ribbing, jewel included,
                                ' draws RaglanCrewNeck and not RaglanJewelNeck.
                                SymbolName = "RaglanCrewNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlSailor
                        ' Sailor and inset sailor each have a raglan symbol that does not depend
                        ' on the neckline.
                        SymbolName = "RaglanSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case cwlInsetSailor
                        SymbolName = "RaglanInsetSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case cwlStandFall
                        ' Stand fall follows the usual two-way vee split, with
                        ' RaglanStandFallVNeck for vee and curved vee.
                        Select Case udtStyle.FNeckline

                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanStandFallVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanStandFall"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case cwlTabCollar
                        ' Tab collar gets RaglanTabCollar here. The closure pass may still add the
                        ' unprefixed TabCollar at the same point.
                        SymbolName = "RaglanTabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlVNeckCollar
                        SymbolName = "RaglanVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case cwlWingTip '7
                        ' Wing tip splits like stand fall: vee necklines give RaglanWingTipVNeck,
                        ' and anything else gives RaglanWingTip.
                        Select Case udtStyle.FNeckline
                            Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                SymbolName = "RaglanWingTipVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Select Case stops at the first matching value, so LapelStyle 1 is tested
                    ' before the named lapel styles. Only LapelStyle 1 looks at NotchShape. Lapel
                    ' styles not listed place nothing.
                    Case 26
                        Select Case udtStyle.LapelStyle

                            Case 1
                                ' In the raglan lapel branch, NotchShape is compared only with
                                ' cwlCloverLapelShape, and LapelShape is never read. Example:
                                ' LapelStyle 1 with a clover NotchShape draws RaglanLapelClover,
                                ' and with any other NotchShape RaglanLapelNeck.
                                Select Case udtStyle.NotchShape
                                    Case cwlCloverLapelShape
                                        SymbolName = "RaglanLapelClover"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "RaglanLapelNeck"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case cwlPeakedLapel
                                ' Peaked and notched lapels read neither LapelShape nor NotchShape
                                ' here, so each draws one fixed raglan symbol.
                                SymbolName = "RaglanLapelPeaked"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case cwlNotchedLapel
                                ' A notched lapel draws a name ending in Squared, matching the
                                ' notched names of the closure pass, such as
                                ' SngLapelStraightSquared.
                                SymbolName = "RaglanLapelSquared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        ' This Case Else also catches 27 and 28, so shawl and revere raglans draw
                        ' RaglanJewelNeck here, while the closure pass still draws their own
                        ' symbols.
                        SymbolName = "RaglanJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            End If

        End If

        ' Main pass. Collarless styles choose by closure and then by neckline, and collared styles
        ' by closure and then by collar. It runs after the open-front and raglan passes, so its
        ' symbols are placed after theirs.
        If udtStyle.CollarStyle = cwlNone Or udtStyle.CollarStyle = 38 Then

            ' Collarless styles choose by closure first. Closures 8, single breasted, double
            ' breasted, zip, hidden zipper and the back-view fallback then choose by FNeckline,
            ' while the back closure and 13 place fixed symbols.
            Select Case udtStyle.UClosure

                Case 8
                    ' Closure 8 uses the Bp prefix and lists neither 11, 12 nor cwlBandNeckline,
                    ' so those three necklines draw nothing under this closure.
                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            ' Jeweled vee, jewel, 33, scoop, vee, curved vee and square place the
                            ' front symbol first and the BNeckline-gated back symbol second. Boat,
                            ' vee boat and Shelley place one symbol only, and the other collarless
                            ' closures follow the same pattern.
                            SymbolName = "BpJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            ' Example: closure 8, jewel neckline, BNeckline 1 places BpJewel and
                            ' then JewelForJewel. With BNeckline 2, only BpJewel is placed.
                            SymbolName = "BpJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "BpCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "BpScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "BpVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "BpCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlSquareNeckLine
                            SymbolName = "BpSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            ' Boat under closure 8 places BpBoat alone, whatever BNeckline holds.
                            SymbolName = "BpBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "BpVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlShelleyNeckLine
                            ' Shelley is the last neckline closure 8 lists, and it adds no back
                            ' symbol.
                            SymbolName = "BpShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                ' A collarless back closure ignores FNeckline. It always places the jewel and the
                ' extra jewel symbol, even when BNeckline is not 1, and then adds one diagonal.
                Case cwlBackClosure
                    ' BackJewel is the same name the back-view fallback places for a collarless
                    ' jewel neckline. A collarless back-closure style therefore looks like a
                    ' back-view jewel neck with BNeckline 1, plus DiagonalJewel and a length
                    ' diagonal.
                    SymbolName = "BackJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "JewelForJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' DiagonalJewel is always the third symbol of this branch. The length or waist
                    ' diagonal, when there is one, comes fourth.
                    SymbolName = "DiagonalJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Only garment type 4 checks the style text. "Peplum" must match the text
                    ' exactly and gets the waist diagonal whatever iLength is.
                    Select Case giGarmentType
                        Case 4

                            ' Example: garment type 4 with UStyle "Peplum" places BackJewel,
                            ' JewelForJewel, DiagonalJewel and DiagonalWaist. With any other style
                            ' text and iLength 2, the fourth symbol is DiagonalKnee instead.
                            Select Case udtStyleText.UStyle

                                Case "Peplum"
                                    SymbolName = "DiagonalWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    ' iLength 1, 2 and 3 map to DiagonalShort, DiagonalKnee and
                                    ' DiagonalLong. Example: iLength 3 gives DiagonalLong as the
                                    ' fourth symbol.
                                    Select Case iLength

                                        Case 1
                                            SymbolName = "DiagonalShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DiagonalKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DiagonalLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select


                        ' Every other garment type, jumpsuits included, takes the diagonal from
                        ' iLength here. The collared back-closure branch below gives jumpsuits the
                        ' waist diagonal instead.
                        Case Else

                            ' This length map repeats the one used for garment type 4 and the one
                            ' in the collared back closure, so a change to the length symbols has
                            ' to be made in all three places.
                            Select Case iLength

                                Case 1
                                    SymbolName = "DiagonalShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DiagonalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DiagonalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select

                ' In the collarless branches, 11 and 12 come in as neckline values. Collared
                ' styles reach the lapel and shawl symbols through collars 26, 27 and 28 instead.
                Case cwlSngBreastedClosure 'Single breasted body

                    ' Single breasted lists the full collarless set, including Shelley, 11 and 12,
                    ' but not cwlBandNeckline. Only the back-view fallback handles that neckline.
                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            ' Single-breasted names use the Sng prefix, but the back symbols they
                            ' pair with, such as JewelForJewel, carry no closure prefix and are
                            ' shared with every other closure.
                            SymbolName = "SngJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "SngCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "SngScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "SngVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "SngCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            ' Boat under single breasted places SngBoat without reading BNeckline.
                            SymbolName = "SngBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "SngVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSquareNeckLine
                            SymbolName = "SngSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlShelleyNeckLine
                            ' SngShelley is placed alone. Shelley never adds a back symbol under
                            ' any closure.
                            SymbolName = "SngShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 11
                            ' Neckline 11 draws SngLapel with no split on LapelStyle, LapelShape
                            ' or NotchShape, unlike collar 26 in the collared single-breasted
                            ' branch. It never reads BNeckline.
                            SymbolName = "SngLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' ShawlType must be 1, 2 or 3, and type 3 also needs NotchShape 1, 2 or 3.
                        ' Any other value places nothing. Here NotchShape is read as 1 to 3 and is
                        ' not compared with cwlCloverLapelShape as in the lapel branches, and the
                        ' same nesting repeats in every shawl branch below.
                        Case 12
                            Select Case udtStyle.ShawlType
                                ' Example: ShawlType 3 with NotchShape 2 draws
                                ' SngSquareNotchShawl. ShawlType 3 with NotchShape 0 draws
                                ' nothing, and ShawlType 2 draws SngWingShawl without reading
                                ' NotchShape.
                                Case 1
                                    SymbolName = "SngShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SngWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "SngVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "SngSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                    End Select

                ' Double breasted collarless has no Shelley case, so a Shelley neckline places
                ' nothing here.
                Case cwlDblBreastedClosure 'Double breasted body

                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            ' Double-breasted names use the Dbl prefix. Their back-symbol pairings
                            ' are the same as in single breasted, so the same BNeckline rule
                            ' applies.
                            SymbolName = "DblJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            SymbolName = "DblJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "DblCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "DblScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "DblVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "DblCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "DblBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "DblVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSquareNeckLine
                            SymbolName = "DblSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 11
                            ' DblLapel, like SngLapel, ignores the lapel style and shape fields.
                            SymbolName = "DblLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 12
                            ' The double-breasted shawl nesting matches single breasted exactly,
                            ' with only the prefix changed. Example: ShawlType 1 gives DblShawl.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "DblShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DblWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "DblVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DblSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DblRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 5, 7 To 10, 13 To 15

                    End Select

                Case cwlZipClosure
                    ' Zip lists the same necklines as single breasted, Shelley included, with
                    ' Zip-prefixed names. Shelley sits between 11 and 12 here.
                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            SymbolName = "ZipJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            SymbolName = "ZipJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "ZipCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "ZipScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "ZipVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "ZipCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "ZipBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "ZipVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSquareNeckLine
                            SymbolName = "ZipSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 11
                            ' ZipLapel ignores LapelStyle, the same as the other collarless lapel
                            ' necklines.
                            SymbolName = "ZipLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case cwlShelleyNeckLine
                            ' ZipShelley is placed alone, without a back symbol.
                            SymbolName = "ZipShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 12

                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "ZipShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ZipWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "ZipVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "ZipSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "ZipRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select


                ' Hidden zipper collarless has no Shelley case, so a Shelley neckline places
                ' nothing here.
                Case cwlHiddenZipperClosure 'hidden zipper
                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            ' Hidden-zipper names use the Hid prefix. The back-symbol pairings are
                            ' the same as in the other closures.
                            SymbolName = "HidJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            SymbolName = "HidJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "HidCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "HidScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "HidVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "HidCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "HidBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "HidVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSquareNeckLine
                            SymbolName = "HidSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 11
                            ' HidLapel, like the other collarless lapel names, reads no lapel
                            ' field.
                            SymbolName = "HidLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 12
                            ' Example: ShawlType 3 with NotchShape 3 gives HidRoundNotchShawl, and
                            ' ShawlType 4 gives nothing.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "HidShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HidWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "HidVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "HidSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "HidRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 5, 7 To 10, 13 To 15

                    End Select

                ' Closure 13 places SurpliceNeck whatever the neckline, and never the extra back
                ' symbol.
                Case 13
                    SymbolName = "SurpliceNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    ' Any collarless closure value not named above lands here and uses
                    ' Back-prefixed names. Its neckline list is the single-breasted set plus
                    ' cwlBandNeckline.
                    Select Case udtStyle.FNeckline

                        Case cwlDblJeweledVeeNeckLine
                            ' Example: an unnamed closure with jeweled vee and BNeckline 1 places
                            ' BackJeweledVee and then JewelForJewel.
                            SymbolName = "BackJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlJewelNeckLine
                            SymbolName = "BackJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 33
                            SymbolName = "BackCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlScoopNeckLine
                            SymbolName = "BackScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlVeeNeckLine
                            SymbolName = "BackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case cwlShelleyNeckLine
                            ' Shelley here sits between vee and curved vee and, as in every
                            ' closure, adds no back symbol.
                            SymbolName = "BackShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlCurvedVeeNeckLine
                            SymbolName = "BackCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            ' Boat in the back view places BackBoat alone.
                            SymbolName = "BackBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeBoatNeckLine
                            SymbolName = "BackVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSquareNeckLine
                            SymbolName = "BackSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 11
                            ' BackLapel ignores the lapel fields, the same as the other collarless
                            ' lapel necklines.
                            SymbolName = "BackLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 12
                            ' The shawl nesting repeats here with Back names. Example: ShawlType 2
                            ' gives BackWingShawl.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "BackShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BackWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "BackVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BackSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BackRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' This back-view branch is the only collarless branch that handles
                        ' cwlBandNeckline. Jumpsuits get their own band symbol and all other
                        ' garment types get the wrap neck.
                        Case cwlBandNeckline
                            Select Case giGarmentType
                                ' cwlJumpsuit is the same garment value the extension pass tests
                                ' at the end. A jumpsuit with a band neckline draws
                                ' BandNeckForJumpsuit here and then still goes through the
                                ' jumpsuit extension check.
                                Case cwlJumpsuit
                                    SymbolName = "BandNeckForJumpsuit"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Every garment type other than cwlJumpsuit, vests and garment
                                    ' type 4 included, draws WrapNeck for this neckline.
                                    SymbolName = "WrapNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select


            End Select

        Else

            ' For collared styles the closure picks the symbol family and the collar picks the
            ' symbol. Single breasted, double breasted, back closure and the back-view fallback
            ' end in a jewel fallback. Zip, hidden zipper and closure 8 have no Case Else, so an
            ' unlisted collar places nothing under them.
            Select Case udtStyle.UClosure

                ' The diagonal is placed before the collar symbol and does not depend on the
                ' collar. Jumpsuits always get the waist diagonal here and the style text is not
                ' checked, unlike the collarless back-closure branch.
                Case cwlBackClosure
                    ' Example: a jumpsuit gets DiagonalWaist even when iLength is 3, and a garment
                    ' that is not a jumpsuit with iLength 3 gets DiagonalLong. With iLength 0 a
                    ' non-jumpsuit gets no diagonal at all.
                    Select Case giGarmentType
                        Case cwlJumpsuit
                            SymbolName = "DiagonalWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' This is the third copy of the iLength map in this routine, and it is
                            ' the only one in the collared back closure.
                            Select Case iLength

                                Case 1
                                    SymbolName = "DiagonalShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DiagonalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DiagonalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' A convertible collar whose line is neither peaked nor squared gets no collar
                    ' symbol, only the diagonal placed above.
                    Select Case udtStyle.CollarStyle

                        Case cwlConvertible
                            Select Case udtStyle.CollarStyleLine
                                Case cwlPeakedCollarLine
                                    ' DiaConvertible is also the result for collars 2 and 3 below,
                                    ' so under back closure a peaked convertible looks the same as
                                    ' collar 2 or 3.
                                    SymbolName = "DiaConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case cwlSquaredCollarLine
                                    ' A squared convertible borrows DiaWingTip. The wing-tip
                                    ' collar itself has no case in this branch and gets the jewel
                                    ' pair, so DiaWingTip is reached only through a convertible
                                    ' collar.
                                    SymbolName = "DiaWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Collars 2 and 3 ignore CollarStyleLine here and always draw the
                        ' convertible diagonal symbol.
                        Case 2, 3
                            SymbolName = "DiaConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlMandarin
                            ' Mandarin, band, Nehru, knit band and stand fall each place one Dia
                            ' symbol without reading FNeckline. A jeweled-vee neckline therefore
                            ' gets no ForJeweledVee symbol under back closure.
                            SymbolName = "DiaMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlBand
                            ' DiaBand is placed for every neckline, the same as DiaMandarin above.
                            SymbolName = "DiaBand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlNehru
                            SymbolName = "DiaNehru"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlKnitBand
                            ' Knit band under back closure draws DiaKnitBand for every neckline,
                            ' while the other collared closures split it by vee and jeweled vee.
                            SymbolName = "DiaKnitBand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' The hoods use the back hood symbols here, shared with the back-view
                        ' fallback.
                        Case cwlFittedHood
                            SymbolName = "BackFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "BackSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            ' Stand fall under back closure ignores vee necklines, which the other
                            ' closures that list stand fall, except hidden zipper and closure 8,
                            ' give a VNeck symbol.
                            SymbolName = "DiaStandFall"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Unlisted collars draw the single-breasted jewel pair, not the back jewel
                        ' used by the collarless back closure.
                        Case Else
                            ' Collars that reach this point include 37, 43, 26, 27, 28, 29, wing
                            ' tip, turtleneck, tab collar, Henley, sailor and Italian. Each of
                            ' them places the diagonal first, then SngJewel and JewelForJewel.
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case cwlSngBreastedClosure 'Single breasted body

                    ' Single breasted names every collar the zip branch names and adds a Case Else
                    ' jewel pair, so every collar value that reaches it places at least one
                    ' symbol, except Henley with an unlisted neckline or a convertible-group
                    ' collar whose line is neither peaked nor squared.
                    Select Case udtStyle.CollarStyle

                        ' Neckline is checked before CollarStyleLine, so a vee neckline draws the
                        ' vee symbol whatever the collar line.
                        Case cwlConvertible, 2, 3

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    ' Vee and curved vee under convertible, 2 and 3 draw
                                    ' SngConvertibleVNeck, the same symbol wing tip uses for vee
                                    ' necklines. In the closure pass, collar 3 therefore does
                                    ' react to a vee neckline.
                                    SymbolName = "SngConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' The jeweled-vee overlay depends on CollarStyleLine, but the
                                ' closure's ForJeweledVee symbol is placed even when the collar
                                ' line matches neither case, leaving that symbol without an
                                ' overlay. Every closure below follows the same order.
                                Case cwlDblJeweledVeeNeckLine
                                    ' Example: cwlConvertible with a jeweled vee and a peaked line
                                    ' gives ShirtJeweledVee and then SngForJeweledVee. A squared
                                    ' line gives WingTipJeweledVee and then SngForJeweledVee.
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' CollarBand picks the dress-shirt symbol only with a peaked
                                ' collar line. A squared line ignores it.
                                Case Else
                                    ' Example: a peaked convertible with CollarBand True draws
                                    ' SngDressShirt, and with CollarBand False SngConvertible. A
                                    ' squared line draws SngWingTip whatever CollarBand holds.
                                    Select Case udtStyle.CollarStyleLine

                                        Case cwlPeakedCollarLine
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "SngDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "SngConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case cwlSquaredCollarLine
                                            SymbolName = "SngWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                        ' Collar 37 gets a sport symbol under every collared closure except the
                        ' back closure, where it falls to the jewel fallback. Collar 43 has its
                        ' own symbol only under single breasted, zip and the back-view fallback.
                        Case 37
                            ' 37 splits only on jeweled vee. Vee necklines get SngSport like any
                            ' other neckline.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    ' SngSport is the result for every neckline except jeweled
                                    ' vee, so 37 never places a VNeck symbol.
                                    SymbolName = "SngSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 43
                            ' 43 places SngMockTurtleneck for every neckline, jeweled vee
                            ' included, so it never adds SngForJeweledVee.
                            SymbolName = "SngMockTurtleneck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)


                        Case cwlVeeRibbing
                            ' Vee ribbing also places one symbol and no ForJeweledVee symbol,
                            ' whatever FNeckline holds.
                            SymbolName = "SngVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlMandarin
                            ' Mandarin has three outcomes here: SngMandarinVNeck for vee
                            ' necklines, MandarinJeweledVee followed by SngForJeweledVee for
                            ' jeweled vee, or SngMandarin.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Band has no vee-neckline case, unlike mandarin, so a vee neckline draws
                        ' the plain band symbol.
                        Case cwlBand
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    ' Band borrows MandarinJeweledVee as its jeweled-vee overlay,
                                    ' and only the following SngForJeweledVee carries the closure
                                    ' prefix.
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlNehru

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    ' Nehru's jeweled-vee overlay is its own NehruJeweledVee,
                                    ' unlike band, which borrows the mandarin overlay.
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                            End Select

                        ' Wing tip with a vee neckline reuses the convertible vee symbol.
                        Case cwlWingTip 'Wing tip

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    ' WingTipJeweledVee is the same overlay that a squared
                                    ' convertible collar places for a jeweled vee.
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlKnitBand 'Knit Band
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    ' Knit band tests jeweled vee before the vee necklines and has
                                    ' its own SngKnitBandVNeck, while the raglan pass folds knit
                                    ' band into the convertible symbols.
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Turtleneck and tab collar symbols carry no closure prefix, so the same
                        ' symbol is placed under every closure that lists them.
                        Case cwlTurtleneck
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlTabCollar
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlHenley
                            ' The Henley names here are the same unprefixed names the open-front
                            ' pass uses, so a Henley in an open front can place the same name
                            ' twice.
                            Select Case udtStyle.FNeckline

                                Case cwlJewelNeckLine, 33
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlScoopNeckLine
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlFittedHood
                            ' Fitted and sport hoods get separate closure-prefixed symbols under
                            ' single breasted, double breasted, zip, hidden zipper and closure 8,
                            ' and the shared Back hood names under back closure and the back-view
                            ' fallback.
                            SymbolName = "SngFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "SngSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 29
                            ' Collar 29 uses ribbing names here, while the open-front pass uses
                            ' FOpen collar names for it. Example: 29 with a curved vee draws
                            ' SngVNeckRibbing, and with 33 it draws SngRibbing.
                            Select Case udtStyle.FNeckline

                                Case cwlScoopNeckLine
                                    SymbolName = "SngScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlVNeckCollar
                            ' cwlVNeckCollar reads no neckline in the closure pass either.
                            SymbolName = "SngVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            ' Sailor has one closure-prefixed symbol per closure that lists it,
                            ' and none under back closure, where it gets the jewel pair.
                            SymbolName = "SngSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Inset sailor uses one shared symbol under every closure.
                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            ' SngItalian is placed for every neckline.
                            SymbolName = "SngItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            ' cwlScoopCollar places SngScoopCollar for every neckline. The
                            ' open-front pass has no case for it.
                            SymbolName = "SngScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            ' Stand fall has the full three-way split here: VNeck for vee
                            ' necklines, StandFallJeweledVee followed by SngForJeweledVee, or the
                            ' plain symbol.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "SngStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' LapelStyle chooses the peaked, notched or default set. LapelShape and
                        ' NotchShape, each compared with cwlCloverLapelShape, then choose the
                        ' clover or straight variant. A notched lapel ignores NotchShape, and any
                        ' LapelStyle other than peaked or notched takes the default set.
                        Case 26
                            Select Case udtStyle.LapelStyle

                                Case cwlPeakedLapel
                                    ' Example: cwlPeakedLapel with a clover LapelShape and a
                                    ' NotchShape that is not clover draws SngPeakedCloverStraight.
                                    ' Clover for both gives SngPeakedCloverClover, and neither
                                    ' gives SngLapelPeaked.
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "SngPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "SngPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                Case cwlNotchedLapel
                                    ' A notched lapel's name ends in Squared, and LapelShape alone
                                    ' picks Clover or Straight.
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "SngLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select


                                Case Else
                                    ' Example: an unnamed LapelStyle with a clover LapelShape and
                                    ' a non-clover NotchShape gives SngLapelCloverStraight.
                                    ' Neither clover gives SngLapel, the same name neckline 11
                                    ' places in the collarless single-breasted branch.
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "SngLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "SngLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        ' Collar 27 uses the same ShawlType and NotchShape 1 to 3 nesting as
                        ' neckline 12.
                        Case 27

                            Select Case udtStyle.ShawlType
                                ' Example: ShawlType 2 draws SngWingShawl without reading
                                ' NotchShape. ShawlType 0 draws nothing.
                                Case 1
                                    SymbolName = "SngShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SngWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "SngVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "SngSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Revere splits only peaked against every other lapel style, so notched
                        ' lapels take the plain revere symbols.
                        Case 28
                            Select Case udtStyle.LapelStyle
                                Case cwlPeakedLapel
                                    ' Example: a peaked revere with a clover LapelShape draws
                                    ' SngReverePeakedClover. NotchShape is never read for revere
                                    ' collars.
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "SngReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    ' Every non-peaked revere, notched included, splits only on
                                    ' LapelShape, into SngRevereClover or SngRevere.
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "SngRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Collars not listed here, such as cwlVeeCollar, draw the single-breasted
                        ' jewel pair.
                        Case Else
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)


                    End Select

                ' Double breasted lists neither 43, 29 nor cwlVeeRibbing, so these collars fall to
                ' the jewel pair in Case Else and not to a collar symbol.
                Case cwlDblBreastedClosure 'Double breasted body

                    Select Case udtStyle.CollarStyle

                        Case cwlConvertible, 2, 3
                            ' Unlike hidden zipper and closure 8, double breasted keeps the
                            ' vee-neckline case and draws DblConvertibleVNeck for vee and curved
                            ' vee.
                            Select Case udtStyle.FNeckline
                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' The jeweled-vee overlays here are the same unprefixed
                                ' ShirtJeweledVee and WingTipJeweledVee used under every closure.
                                ' Only the ForJeweledVee name that follows changes with the
                                ' closure.
                                Case cwlDblJeweledVeeNeckLine
                                    Select Case udtStyle.CollarStyleLine

                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    ' Example: peaked line with CollarBand True gives
                                    ' DblDressShirt, and a squared line gives DblWingTip whatever
                                    ' CollarBand holds.
                                    Select Case udtStyle.CollarStyleLine

                                        Case cwlPeakedCollarLine
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "DblDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "DblConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case cwlSquaredCollarLine
                                            SymbolName = "DblWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 37

                            ' 37 under double breasted pairs SportJeweledVee with DblForJeweledVee
                            ' for a jeweled vee and otherwise places DblSport.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlMandarin

                            ' Double-breasted mandarin keeps all three outcomes, DblMandarinVNeck,
                            ' the jeweled-vee pair or DblMandarin.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Band, as in single breasted, has no vee case, so vee necklines draw
                        ' DblBand.
                        Case cwlBand

                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlNehru

                            ' Nehru under double breasted keeps its vee and jeweled-vee cases with
                            ' Dbl names.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlWingTip

                            ' A double-breasted wing tip with a vee neckline reuses
                            ' DblConvertibleVNeck.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlKnitBand
                            ' Knit band keeps its own DblKnitBandVNeck here.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        Case cwlTurtleneck
                            ' TurtleNeck is the same name under every collared closure that lists
                            ' the turtleneck.
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlTabCollar
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlHenley
                            ' Henley under double breasted uses the same three unprefixed names as
                            ' everywhere else.
                            Select Case udtStyle.FNeckline

                                Case cwlJewelNeckLine, 33
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlScoopNeckLine
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlFittedHood
                            ' DblFittedHood and DblSportHood read no neckline.
                            SymbolName = "DblFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "DblSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVNeckCollar
                            ' Vee-neck collar, sailor, Italian and scoop collar each place one Dbl
                            ' symbol without reading FNeckline.
                            SymbolName = "DblVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            SymbolName = "DblSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            SymbolName = "DblItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            SymbolName = "DblScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "DblStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "DblStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 26
                            ' The double-breasted lapel tree matches single breasted with Dbl
                            ' names. Example: a notched lapel with a clover LapelShape gives
                            ' DblLapelCloverSquared.
                            Select Case udtStyle.LapelStyle

                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "DblPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "DblPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                Case cwlNotchedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "DblLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select


                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "DblLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "DblLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        Case 27
                            ' Example: ShawlType 3 with NotchShape 1 gives DblVNotchShawl.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "DblShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DblWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "DblVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DblSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DblRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 28
                            ' The revere split matches single breasted. Example: a non-peaked
                            ' revere with a straight shape gives DblRevere.
                            Select Case udtStyle.LapelStyle
                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "DblReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "DblRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            ' Unlisted collars under double breasted, such as 43, 29 and vee
                            ' ribbing, place DblJewel and JewelForJewel without reading BNeckline.
                            SymbolName = "DblJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Zip has no Case Else, so collars not listed here, such as cwlVeeCollar, place
                ' nothing.
                Case cwlZipClosure
                    Select Case udtStyle.CollarStyle

                        ' Zip's convertible group keeps vee, jeweled-vee and collar-line handling,
                        ' the same as single breasted with Zip names.
                        Case cwlConvertible, 2, 3
                            Select Case udtStyle.FNeckline
                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' Example: a jeweled vee with a squared line places
                                ' WingTipJeweledVee and then ZipForJeweledVee.
                                Case cwlDblJeweledVeeNeckLine
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "ZipDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "ZipConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If

                                        Case cwlSquaredCollarLine
                                            SymbolName = "ZipWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                        Case 37
                            ' 37 under zip pairs SportJeweledVee with ZipForJeweledVee, and
                            ' otherwise places ZipSport.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 43
                            ' ZipMockTurtleneck and SngMockTurtleneck are the only
                            ' closure-prefixed mock-turtleneck names. Double breasted, hidden
                            ' zipper and closure 8 have no case for 43.
                            SymbolName = "ZipMockTurtleneck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case cwlVeeRibbing
                            ' Vee ribbing has a case under single breasted, zip, closure 8 and the
                            ' back-view fallback, but not under back closure, double breasted or
                            ' hidden zipper.
                            SymbolName = "ZipVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlMandarin
                            ' Zip mandarin has the full three-way split with Zip names.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlBand
                            ' Zip band borrows the mandarin jeweled-vee overlay and otherwise
                            ' places ZipBand, vee necklines included.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlNehru

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlWingTip

                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlKnitBand
                            ' Zip knit band tests jeweled vee first, then the vee necklines, then
                            ' the plain symbol.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        Case cwlTurtleneck
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlTabCollar
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlHenley
                            Select Case udtStyle.FNeckline

                                Case cwlJewelNeckLine, 33
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlScoopNeckLine
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlFittedHood
                            ' Zip hoods are placed without a neckline check.
                            SymbolName = "ZipFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "ZipSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 29
                            ' Example: 29 under zip with a scoop neckline gives ZipScoopRibbing,
                            ' and with a jewel neckline ZipRibbing.
                            Select Case udtStyle.FNeckline

                                Case cwlScoopNeckLine
                                    SymbolName = "ZipScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlVNeckCollar
                            ' Vee-neck collar, sailor, Italian and scoop collar each have one Zip
                            ' symbol, and inset sailor keeps its shared name.
                            SymbolName = "ZipVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            SymbolName = "ZipSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            SymbolName = "ZipItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            SymbolName = "ZipScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "ZipStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "ZipStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 26 'Lapel
                            ' Example: a zip lapel with cwlNotchedLapel and a straight shape draws
                            ' ZipLapelStraightSquared. An unnamed style with clover for both
                            ' shapes draws ZipLapelClover.
                            Select Case udtStyle.LapelStyle

                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "ZipPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "ZipPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                Case cwlNotchedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "ZipLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "ZipLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "ZipLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        Case 27
                            ' The zip shawl nesting matches the other closures. Example: ShawlType
                            ' 1 gives ZipShawl.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "ZipShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ZipWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "ZipVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "ZipSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "ZipRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 28
                            ' Example: a peaked zip revere with a straight LapelShape gives
                            ' ZipReverePeaked.
                            Select Case udtStyle.LapelStyle
                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "ZipReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "ZipRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                ' Hidden zipper has no vee-neckline cases, so vee necklines draw the plain collar
                ' symbols. It also has no case for 26, 27, 28 and no Case Else, so those collars
                ' place nothing.
                Case cwlHiddenZipperClosure 'Hidden zipper
                    Select Case udtStyle.CollarStyle

                        Case cwlConvertible, 2, 3
                            ' Hidden zipper's convertible split has only jeweled vee and Case
                            ' Else, so a vee neckline goes through CollarStyleLine and CollarBand
                            ' like a jewel neckline. Example: peaked line, CollarBand False and a
                            ' vee neckline draw HidConvertible.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "HidDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "HidConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If

                                        Case cwlSquaredCollarLine
                                            SymbolName = "HidWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 37
                            ' Hidden zipper names 37 but not 43, vee ribbing or 29, so those three
                            ' collars place nothing under this closure.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlMandarin
                            ' HidMandarin also covers vee necklines, since mandarin has no vee
                            ' case here.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    ' Only jeweled vee changes the mandarin result under hidden
                                    ' zipper, by adding HidForJeweledVee after the overlay.
                                    SymbolName = "HidMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlBand
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlNehru
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlWingTip '7
                            ' A hidden-zipper wing tip with a vee neckline draws HidWingTip, not a
                            ' ConvertibleVNeck symbol.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlKnitBand
                            ' Knit band under hidden zipper has no vee case and draws HidKnitBand
                            ' for vee necklines.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlTurtleneck
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlTabCollar
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlHenley
                            ' Henley under hidden zipper keeps the same unprefixed names and the
                            ' same three neckline groups.
                            Select Case udtStyle.FNeckline

                                Case cwlJewelNeckLine, 33
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlScoopNeckLine
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlFittedHood
                            ' Hidden-zipper hoods read no neckline.
                            SymbolName = "HidFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "HidSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVNeckCollar
                            ' Vee-neck collar, sailor, Italian and scoop collar each have one Hid
                            ' symbol.
                            SymbolName = "HidVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            SymbolName = "HidSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            SymbolName = "HidItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            SymbolName = "HidScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "HidStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 10, 12 To 15, 17, 22, 23, 38 To 40

                    End Select

                ' Closure 8 has no case for 29, 43, 26, 27, 28, turtleneck, tab collar or Henley,
                ' and no Case Else. Those collars place nothing under this closure.
                Case 8
                    Select Case udtStyle.CollarStyle

                        Case cwlConvertible, 2, 3

                            ' Closure 8 also has no vee-neckline case in any collar split, so vee
                            ' necklines take the plain Bp collar symbols, as under hidden zipper.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            ' Example: a peaked line with CollarBand True gives
                                            ' BpDressShirt, and a squared line gives BpWingTip.
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "BpDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "BpConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If

                                        Case cwlSquaredCollarLine
                                            SymbolName = "BpWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select


                        Case 37
                            ' 37 under closure 8 pairs SportJeweledVee with BpForJeweledVee, and
                            ' otherwise places BpSport.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlVeeRibbing
                            ' Closure 8 names vee ribbing even though it skips 29 and 43.
                            SymbolName = "BpVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlMandarin
                            ' Mandarin under closure 8 has no vee case, so vee necklines draw
                            ' BpMandarin.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlBand
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlNehru
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlWingTip '7
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlKnitBand
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlFittedHood
                            ' Closure 8 hoods read no neckline.
                            SymbolName = "BpFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "BpSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVNeckCollar
                            SymbolName = "BpVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            ' Sailor, inset sailor, Italian and scoop collar place one symbol
                            ' each, the last group closure 8 lists before stand fall.
                            SymbolName = "BpSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            SymbolName = "BpItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            SymbolName = "BpScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BpStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                    End Select

                ' Back-view fallback for every closure value not listed above. When UClosure is
                ' cwlUnivClosure, collars 37 and 43 get front symbols here instead of back ones.
                Case Else
                    Select Case udtStyle.CollarStyle
                        Case cwlConvertible, 2, 3
                            ' The back-view fallback covers the full single-breasted collar set
                            ' plus cwlVeeCollar, with Back-prefixed names.
                            Select Case udtStyle.FNeckline
                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case cwlSquaredCollarLine
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case cwlPeakedCollarLine
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "BackDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "BackConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If

                                        Case cwlSquaredCollarLine
                                            SymbolName = "BackWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                        Case 37
                            ' Example: 37 under an unnamed closure with a jeweled vee places
                            ' SportJeweledVee and then BackForJeweledVee, even when UClosure is
                            ' cwlUnivClosure.
                            Select Case udtStyle.FNeckline
                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' The universal closure draws the front sport symbol in place
                                    ' of the back one. Any other closure reaching this fallback
                                    ' draws the back symbol.
                                    Select Case udtStyle.UClosure
                                        Case cwlUnivClosure
                                            SymbolName = "FOpenSport"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "BackSport"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select

                        Case 43
                            ' Example: cwlUnivClosure with collar 43 places MockTurtleneckFront,
                            ' and any other unnamed closure places BackMockTurtleneck. 43 reads no
                            ' neckline here.
                            Select Case udtStyle.UClosure
                                Case cwlUnivClosure
                                    SymbolName = "MockTurtleneckFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackMockTurtleneck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The crossover collar is drawn only here and in the raglan pass. Under
                        ' the named closures it places nothing, or the jewel pair where a Case
                        ' Else exists.
                        Case cwlVeeCollar 'Cross over collar
                            SymbolName = "CrossoverCol"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlVeeRibbing
                            ' Vee ribbing in the back view reads no neckline.
                            SymbolName = "BackVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlMandarin
                            ' Back-view mandarin keeps the three-way split with Back names.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlBand
                            ' Back-view band borrows the mandarin jeweled-vee overlay and has no
                            ' vee case.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case cwlNehru
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case cwlWingTip '7 Wing tip
                            ' A back-view wing tip with a vee neckline reuses
                            ' BackConvertibleVNeck.
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlKnitBand '8 Knit band
                            ' Back-view knit band has its own BackKnitBandVNeck.
                            Select Case udtStyle.FNeckline

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlTurtleneck
                            ' TurtleNeck here is the same name single breasted, double breasted,
                            ' zip and hidden zipper place.
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlTabCollar
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlHenley
                            ' Henley in the back view leaves unlisted necklines without a symbol,
                            ' even though this branch otherwise ends in a jewel fallback.
                            Select Case udtStyle.FNeckline

                                Case cwlJewelNeckLine, 33
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlScoopNeckLine
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case cwlFittedHood
                            ' BackFittedHood and BackSportHood are the same names the collared
                            ' back closure places.
                            SymbolName = "BackFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSportHood
                            SymbolName = "BackSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 29 'Ribbing
                            ' Example: 29 in the back view with a scoop neckline gives
                            ' BackScoopRibbing, and with 4 it gives BackRibbing.
                            Select Case udtStyle.FNeckline

                                Case cwlScoopNeckLine
                                    SymbolName = "BackScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "BackRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case cwlVNeckCollar
                            ' Vee-neck collar, sailor, inset sailor, Italian and scoop collar each
                            ' place one symbol without a neckline check.
                            SymbolName = "BackVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlSailor
                            SymbolName = "BackSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case cwlInsetSailor
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlItalian
                            SymbolName = "BackItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlScoopCollar
                            SymbolName = "BackScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case cwlStandFall
                            Select Case udtStyle.FNeckline

                                Case cwlVeeNeckLine, cwlCurvedVeeNeckLine
                                    SymbolName = "BackStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case cwlDblJeweledVeeNeckLine
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                        Case 26
                            ' Example: a back-view lapel with cwlPeakedLapel and a straight
                            ' LapelShape, with NotchShape also not clover, gives BackLapelPeaked.
                            Select Case udtStyle.LapelStyle

                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "BackPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "BackPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                    End Select

                                Case cwlNotchedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "BackLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select


                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "BackLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case cwlCloverLapelShape
                                                    SymbolName = "BackLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                    End Select

                            End Select

                        Case 27
                            ' Example: ShawlType 3 with NotchShape 3 gives BackRoundNotchShawl.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "BackShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BackWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "BackVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BackSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BackRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 28
                            ' Example: a non-peaked back-view revere with a clover shape gives
                            ' BackRevereClover.
                            Select Case udtStyle.LapelStyle
                                Case cwlPeakedLapel
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "BackReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case cwlCloverLapelShape
                                            SymbolName = "BackRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                        Case Else
                            ' BackJewel and JewelForJewel match what a collarless back-view jewel
                            ' neckline with BNeckline 1 places, but here neither FNeckline nor
                            ' BNeckline is read.
                            SymbolName = "BackJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        End If


        ' Extension pass by garment type. Garment types other than vest, jumpsuit and 4 get no
        ' extension drawing.
        Select Case giGarmentType

            Case cwlVest

                ' Example: a vest whose UStyle is "Bolero Vest" skips the extension. A vest with
                ' any other style text calls CYVERAGetNecklineExtensionDrawing once.
                Select Case udtStyleText.UStyle

                    ' These vest styles get no extension drawing. The style names must match the
                    ' text exactly.
                    Case "Classic Vest", "Bolero Vest", "Formal Vest"

                    Case Else
                        ' The extension routine is called only after every neckline symbol above
                        ' has been placed.
                        Call CYVERAGetNecklineExtensionDrawing()

                End Select


            Case cwlJumpsuit 'jumpsuit, leotard
                ' Only a leotard with LeotardLegStyle 5 takes the jumpsuit neckline drawing
                ' instead of the extension. Every other jumpsuit style, and a leotard with any
                ' other leg style, gets the extension.
                If udtStyleText.UStyle = "Leotard" And udtStyle.LeotardLegStyle = 5 Then
                    ' Example: UStyle "Leotard" with LeotardLegStyle 5 calls
                    ' CYVERAGetJumpsuitNecklineDrawing only. With LeotardLegStyle 4 it calls
                    ' CYVERAGetNecklineExtensionDrawing instead, so the two calls never both run.
                    Call CYVERAGetJumpsuitNecklineDrawing()
                Else
                    ' Every other jumpsuit style text, and a leotard with any other leg style,
                    ' reaches this extension call.
                    Call CYVERAGetNecklineExtensionDrawing()
                End If

            Case 4
                ' Garment type 4 reads the style text only to skip the extension for the two
                ' listed styles.
                Select Case udtStyleText.UStyle

                    ' "Jeans" and "Tail Coat" get no extension drawing, and every other style of
                    ' garment type 4 does.
                    Case "Jeans", "Tail Coat"

                    Case Else
                        ' Example: garment type 4 with UStyle "Peplum" calls the extension, and
                        ' "Jeans" does not.
                        Call CYVERAGetNecklineExtensionDrawing()
                End Select

        End Select

    End Sub

End Module
