' Picks one trouser hem drawing from the current style and places it at dpP0 through
' PlaceDrawingSymbolBP. Control runs top-down. The LStyle text separates culottes, sweat pants and
' convertibles from all other trousers, and that last group splits again on SkortPanel. Inside
' each branch the PantsHemline code picks a finish, and then a length value, the leg style, or
' both pick the symbol name. Every input comes from state outside the method (udtStyleText,
' udtStyle, iLength, dpP0), and SymbolName is written just before each placement call; nothing is
' returned.
Imports RenroRen.modFunctionCalls
Imports RenroRen.modGlobals
Imports RenroRen.modContours
Imports RenroRen.modStructures
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Module modVELROVEXDrawings
    ''' <summary>
    ''' Picks one trouser hem symbol from the global style state and places it with
    ''' PlaceDrawingSymbolBP. The style text picks the branch first, then the hemline code, then
    ''' length, leg style or both. At most one symbol is placed per call. Any combination not listed
    ''' places nothing and raises no error. SymbolName then keeps whatever it held before, so after
    ''' the call it does not show that a hem was drawn.
    ''' </summary>
    Friend Sub VELROVEXGetPantsHemlineDrawing()
        ' LStyle is compared as whole text against fixed strings. Any other value, including an
        ' empty one, drops through to the regular trousers branch at the end. There the skort flag
        ' and the full hemline table decide the symbol.
        If udtStyleText.LStyle = "Culottes" Then
            'Culottes
            Select Case udtStyle.PantsHemline
                ' Culottes draw only godets (3), ruffles (6), scallops (7) and points (8). Plain
                ' or any other hemline code places no symbol. Leg style is never read for
                ' culottes.
                Case 3
                    ' PantLenOption runs from 1 to 5 as shorts, Bermuda, knee, capri and ankle,
                    ' matching the symbol suffixes. Zero or a value above 5 places nothing.
                    Select Case udtStyle.PantLenOption
                        ' Culottes names are built as Culottes, then the finish word, then the
                        ' length word, so hemline 3 with PantLenOption 1 gives
                        ' CulottesGodetsShorts. Every culottes name starts with Culottes, so no
                        ' other garment branch shares a symbol with culottes, and each culottes
                        ' drawing must exist under its own name.
                        Case 1
                            SymbolName = "CulottesGodetsShorts"
                            ' dpP0 is read but never set in this method, so it must hold the
                            ' placement point before the call. Every branch uses this same point,
                            ' so changing the anchor for one garment means editing each call in
                            ' that branch.
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Length 2 is the Bermuda length. For example, LStyle Culottes,
                        ' PantsHemline 3 and PantLenOption 2 place CulottesGodetsBermuda.
                        ' PantLegStyle and SkortPanel play no part, so a culottes style with a
                        ' skort panel set still takes this branch, because the LStyle test runs
                        ' first.
                        Case 2
                            SymbolName = "CulottesGodetsBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesGodetsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesGodetsCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesGodetsAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Culottes ruffles use the singular Ruffle in the name, as in CulottesRuffleKnee,
                ' while the skort and regular branches use RufflesKnee for the same code at the
                ' same length. The word for one finish is therefore not the same across garments,
                ' and a symbol cannot be found by swapping only the garment prefix.
                Case 6  'Ruffles
                    ' This length switch has the same shape as the godets one above: five cases
                    ' with one symbol each and no default, so an unmatched length places no
                    ' ruffle.
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesRuffleShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesRuffleBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesRuffleKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesRuffleCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesRuffleAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Points come before scallops here, but the order has no effect because each
                ' hemline code appears only once in this Select.
                Case 8
                    ' For example, PantsHemline 8 with PantLenOption 5 places CulottesPointsAnkle.
                    ' Code 8 with PantLenOption 0 matches no case and places nothing. The same
                    ' holds for any hemline code other than 3, 6, 7 and 8, such as band (2) or
                    ' handkerchief (9).
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesPointsShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesPointsBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesPointsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesPointsCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesPointsAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Scallops keep the plural Scallops here, the same word the skort and regular
                ' branches use. This differs from godets and ruffles above, whose wording changes
                ' between garments.
                Case 7
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesScallopsShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesScallopsBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesScallopsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesScallopsCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesScallopsAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select
        ElseIf udtStyleText.LStyle = "Sweat Pants" Then
            ' Sweat pants never read the leg style; only the hemline and a length value decide the
            ' symbol.
            Select Case udtStyle.PantsHemline
                ' Ribbing (10) and band (2) are the only sweat-pants finishes with their own
                ' SweatPants-prefixed names. Every other code, godets and ruffles included, falls
                ' to the plain hem set at the end of this branch.
                Case 10
                    ' This finish picks its length from iLength, not from udtStyle.PantLenOption
                    ' as the other sweat-pants finishes and the other garment branches do. The
                    ' symbol names assume 1 is shorts through 5 is ankle, so iLength must follow
                    ' that same scale. Zero or any value above 5 places nothing.
                    Select Case iLength
                        ' For example, iLength 3 places SweatPantsRibbingKnee whatever
                        ' PantLenOption holds. A sweat-pants style whose PantLenOption says ankle
                        ' can therefore still draw knee ribbing when iLength is 3.
                        Case 1
                            SymbolName = "SweatPantsRibbingShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SweatPantsRibbingBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SweatPantsRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SweatPantsRibbingCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "SweatPantsRibbingAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' A skort panel has no case for code 2, and culottes have none either. Band
                ' drawings therefore come only from this branch, the convertible branch and the
                ' regular non-skort branch.
                Case 2
                    ' Like ribbing above, band reads iLength rather than udtStyle.PantLenOption. A
                    ' sweat-pants band and a regular-trousers band with the same PantLenOption can
                    ' therefore reach different lengths when the two values differ.
                    Select Case iLength
                        ' For example, iLength 1 places SweatPantsBandShorts and iLength 5 places
                        ' SweatPantsBandAnkle. The leg style is not read at either length.
                        Case 1
                            SymbolName = "SweatPantsBandShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SweatPantsBandBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SweatPantsBandKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SweatPantsBandCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "SweatPantsBandAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Every hemline other than ribbing (10) and band (2) gets the plain hem set, plain
                ' (0) included. These are the same names the skort plain branch uses, and partly
                ' the regular plain branch. Renaming one of these symbols therefore affects
                ' several garments at once.
                Case Else
                    ' Unlike ribbing and band just above, the plain set reads PantLenOption.
                    ' Within one sweat-pants style, the length therefore comes from iLength or
                    ' from PantLenOption depending only on which hemline code is chosen.
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "ShortsHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BermudaHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Because the leg style is not read, a flared or boot-cut sweat pant
                            ' with a plain hem at capri length still places StraightHemCapri.
                            ' Regular trousers with those leg styles pick FlaredHemCapri or
                            ' BootCutHemCapri instead.
                            SymbolName = "StraightHemCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            ' In the same way, every sweat-pants plain hem at ankle length places
                            ' StraightHemAnkle, the name regular trousers use only for a straight
                            ' leg.
                            SymbolName = "StraightHemAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        ElseIf udtStyleText.LStyle = "Convertible" Then
            'Convertible 
            Select Case udtStyle.PantsHemline
                ' For example, LStyle Convertible, PantsHemline 2 and PantLegStyle 2 place
                ' TaperedBandAnkleR. PantLenOption and iLength are both ignored, so the same
                ' symbol is placed at every length setting.
                Case 2  'Band
                    ' Convertible symbols depend only on hemline and leg style; length is never
                    ' read and every name ends in AnkleR. Only slim (1), tapered (2) and straight
                    ' (4) are matched. Flared (3) and boot-cut (5) therefore place nothing for any
                    ' convertible finish, including the generic hem below.
                    Select Case udtStyle.PantLegStyle
                        ' Leg style 1 is slim, and every convertible finish uses the Slim prefix
                        ' for it.
                        Case 1
                            SymbolName = "SlimBandAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedBandAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightBandAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The convertible godet word is Godets, as in culottes, while the skort and
                ' regular branches use Godet. TaperedGodetsAnkleR and TaperedGodetAnkle are
                ' therefore separate symbols.
                Case 3  'Godet
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimGodetsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedGodetsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightGodetsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Flounce (4) is handled here and in both the skort and regular branches. Culottes
                ' have no flounce case, so they place nothing, and sweat pants send it to their
                ' plain hem set.
                Case 4  'Flounce
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimFlounceAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedFlounceAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightFlounceAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Convertible ruffles use the singular Ruffle, like culottes, giving names such as
                ' SlimRuffleAnkleR. The regular branch uses Ruffles for the same code.
                Case 6  'Ruffle
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimRuffleAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedRuffleAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightRuffleAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Handkerchief (9) under culottes places nothing, since culottes list only codes
                ' 3, 6, 7 and 8. Under sweat pants it falls to the plain hem set.
                Case 9  'Handkerchief
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimHandkerchiefAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedHandkerchiefAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightHandkerchiefAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Convertible ribbing reads neither PantLenOption nor iLength, the two length
                ' sources that regular and sweat-pants ribbing use. Only the leg style changes the
                ' symbol here.
                Case 10  'Ribbing
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimRibbingAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedRibbingAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightRibbingAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' For example, hemline 8 with leg style 1 places SlimPointsAnkleR, and leg style 3
                ' or 5 places nothing.
                Case 8  'Points
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimPointsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedPointsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightPointsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' For example, hemline 7 with leg style 4 places StraightScallopsAnkleR, whatever
                ' length is set.
                Case 7  'Scallops
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimScallopsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedScallopsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightScallopsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Pleats (11) is the highest code any branch matches. A code of 12 or more falls
                ' to Case Else here and draws the generic convertible hem. The same code goes to
                ' the plain hem set in sweat pants and places nothing for culottes, skort panels
                ' or regular trousers.
                Case 11  'Pleats
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimPleatsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedPleatsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightPleatsAnkleR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Plain (0), stirrups (1), cuffs (5) and any code not listed above all get the
                ' generic convertible hem for the leg style.
                Case Else
                    ' For example, hemline 1 (stirrups) with leg style 4 places
                    ' StraightConvertibleHem, while the same hemline with leg style 3 places
                    ' nothing. The generic hem has no flared or boot-cut name either.
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimConvertibleHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedConvertibleHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightConvertibleHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select
        Else
            'Regular Trousers and Slacks
            Select Case udtStyle.SkortPanel
                ' SkortPanel is switched on as a Boolean: True takes this branch, anything else
                ' takes regular trousers. With a skort panel, leg style is ignored and each finish
                ' has one symbol per length.
                Case True
                    ' Stirrups (1) and cuffs (5) have no entry under a skort panel, so either
                    ' places nothing.
                    Select Case udtStyle.PantsHemline
                        ' Band (2) is also missing from this skort list, so a skort panel with a
                        ' band hem places nothing, while the same hemline without a skort panel
                        ' draws a Band symbol. Codes 12 and above also place nothing here.
                        Case 0  'Plain
                            Select Case udtStyle.PantLenOption
                                ' At lengths 1 to 3 the skort plain hem uses the same names as the
                                ' regular plain hem, so the two branches differ only at capri and
                                ' ankle.
                                Case 1
                                    SymbolName = "ShortsHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BermudaHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' At capri the skort always places StraightHemCapri, so a flared
                                ' or tapered leg with a skort panel still gets the straight capri
                                ' drawing.
                                Case 4
                                    SymbolName = "StraightHemCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' At ankle length the skort uses the straight-leg ankle symbol
                                ' whatever the leg style. Regular trousers use that same name only
                                ' for a straight leg (4).
                                Case 5
                                    SymbolName = "StraightHemAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        ' For example, a skort panel with hemline 3 and PantLenOption 2 places
                        ' GodetBermuda, the same name regular trousers use at that length. The two
                        ' branches differ only at capri and ankle.
                        Case 3  'Godet
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "GodetShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GodetBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GodetKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    ' GodetCapri is placed only here. Regular trousers choose
                                    ' TaperedGodetCapri, SlimGodetCapri or StraightGodetCapri by
                                    ' leg style instead.
                                    SymbolName = "GodetCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    ' Godet at ankle length uses SlimGodet. The other skort
                                    ' finishes use a name that starts with Straight at this
                                    ' length.
                                    SymbolName = "SlimGodet"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The flounce shorts, Bermuda and knee names are shared with the regular
                        ' branch. FlounceCapri is used only in this branch, because regular
                        ' trousers split capri flounce by leg style.
                        Case 4  'Flounce
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "FlounceShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlounceBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlounceKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "FlounceCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' StraightFlounce is also the regular straight-leg flounce symbol
                                ' at ankle length, so both branches draw the same shape.
                                Case 5
                                    SymbolName = "StraightFlounce"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' RufflesShorts, RufflesBermuda and RufflesKnee are shared with regular
                        ' ruffles at the same lengths. The culottes and convertible ruffle names
                        ' are separate symbols.
                        Case 6  'Ruffle
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "RufflesShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RufflesBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RufflesKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    ' StraightRufflesCapri is shared with the regular straight-leg
                                    ' ruffle capri further down.
                                    SymbolName = "StraightRufflesCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    ' StraightRuffles is shared with the regular straight-leg
                                    ' ruffle at ankle length.
                                    SymbolName = "StraightRuffles"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Scallops at lengths 1 to 3 share names with the regular branch.
                        ' ScallopsCapri is used only under a skort panel, because regular trousers
                        ' choose a scallops capri name by leg style.
                        Case 7  'Scallops
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "ScallopsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ScallopsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ScallopsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "ScallopsCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    ' StraightScallops exists only in the skort branch. Regular
                                    ' scallops at ankle length use names ending in ScallopsAnkle
                                    ' instead.
                                    SymbolName = "StraightScallops"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' For example, a skort panel with hemline 8 and PantLenOption 5 places
                        ' StraightPoints, a name no other branch uses. Regular straight-leg points
                        ' at ankle length place StraightPointsAnkle.
                        Case 8  'Points
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "PointsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PointsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PointsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PointsCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightPoints"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Skort handkerchief shares HandkerchiefShorts, HandkerchiefBermuda and
                        ' HandkerchiefKnee with regular trousers.
                        Case 9  'Handkerchief
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "HandkerchiefShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    ' The skort capri name puts Straight in the middle, as
                                    ' HandkerchiefStraightCapri, while regular straight-leg capri
                                    ' uses StraightHandkerchiefCapri. The two differ only in word
                                    ' order and are separate symbols.
                                    SymbolName = "HandkerchiefStraightCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightHandkerchief"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Skort pleats share the first three length names with regular pleats. At
                        ' ankle length this branch places StraightPleats, where regular trousers
                        ' place StraightPleatsAnkle.
                        Case 11  'Pleats
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "PleatsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PleatsCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightPleats"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' For example, a skort panel with hemline 10 and PantLenOption 3 places
                        ' RibbingKnee, the same symbol regular ribbing uses at knee length.
                        ' Sweat-pants ribbing would place SweatPantsRibbingKnee only if iLength is
                        ' 3.
                        Case 10  'Ribbing
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "RibbingShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RibbingBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RibbingCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    'Regular Pants and Slacks
                Case Else
                    ' Without a skort panel, shorts, Bermuda and knee never depend on leg style.
                    ' Capri (4) and ankle (5) do for most finishes.
                    Select Case udtStyle.PantsHemline
                        ' For example, hemline 0 with PantLenOption 5 and leg style 5 places
                        ' BootCutHemAnkle. The same values with leg style 0 match no case and
                        ' place nothing.
                        Case 0  'Plain
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "ShortsHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BermudaHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    ' Only the plain hem covers all five leg styles, including
                                    ' flared (3) and boot-cut (5). The decorative finishes below
                                    ' match only slim, tapered and straight wherever they split by
                                    ' leg style. So flared or boot-cut with such a finish places
                                    ' nothing at that length.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedHemCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim
                                            SymbolName = "SlimHemCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'Flared
                                            SymbolName = "FlaredHemCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5  'Boot-cut
                                            SymbolName = "BootCutHemCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            ' StraightHemCapri is also the capri symbol for every
                                            ' skort plain hem and for sweat-pants plain hems.
                                            ' Changes to this symbol show on all three garments.
                                            SymbolName = "StraightHemCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Ankle length mirrors capri for the plain hem, with one name per
                                ' leg style ending in HemAnkle instead of HemCapri.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedHemAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim
                                            SymbolName = "SlimHemAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3  'Flared
                                            SymbolName = "FlaredHemAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5  'Boot-cut
                                            SymbolName = "BootCutHemAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightHemAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Stirrups never read length, and they exist only for slim (1) and tapered
                        ' (2) legs. Straight, flared and boot-cut legs with stirrups place
                        ' nothing.
                        Case 1  'Stirrups
                            ' For example, hemline 1 with leg style 2 places TaperedStirrups
                            ' whatever PantLenOption holds, including zero or a value above 5.
                            Select Case udtStyle.PantLegStyle
                                Case 2  'Tapered
                                    SymbolName = "TaperedStirrups"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1  'Slim
                                    SymbolName = "SlimStirrups"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Cuffs names appear only in this branch. Culottes and skort panels have
                        ' no code 5, sweat pants send it to the plain hem set, and convertibles
                        ' send it to the generic convertible hem.
                        Case 5  'Cuffs
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "CuffsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "CuffsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CuffsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Cuffs at capri length use one symbol for every leg style, flared
                                ' and boot-cut included. Only the ankle length splits by leg
                                ' style.
                                Case 4
                                    ' For example, hemline 5 at length 4 with leg style 3 places
                                    ' CuffsCapri, while length 5 with the same leg style places
                                    ' nothing.
                                    SymbolName = "CuffsCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5  'Ankle
                                    ' Cuffs at ankle length have no flared (3) or boot-cut (5)
                                    ' symbol, so those leg styles place nothing here.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedCuffsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim
                                            SymbolName = "SlimCuffsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightCuffsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Regular ruffles follow the common layout, but their ankle names carry no
                        ' length word, as with flounce below. The ankle name is TaperedRuffles,
                        ' for example, rather than a name ending in Ankle.
                        Case 6  'Ruffle
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "RufflesShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RufflesBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RufflesKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Ruffles at capri length are split by leg style for regular
                                ' trousers. The skort branch uses only the straight name for every
                                ' leg style.
                                Case 4  'Capri
                                    ' For example, hemline 6 at length 4 with leg style 4 places
                                    ' StraightRufflesCapri. A skort panel places that same symbol
                                    ' at capri length for every leg style.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedRufflesCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim
                                            SymbolName = "SlimRufflesCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightRufflesCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For example, hemline 6 at length 5 with leg style 1 places
                                ' SlimRuffles, and leg style 3 or 5 places nothing.
                                Case 5  'Ankle
                                    Select Case udtStyle.PantLegStyle
                                        Case 2  'Tapered
                                            SymbolName = "TaperedRuffles"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1  'Slim
                                            SymbolName = "SlimRuffles"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4  'Straight
                                            SymbolName = "StraightRuffles"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Flounce follows the common layout: one symbol each for shorts, Bermuda
                        ' and knee, and a slim, tapered or straight choice at capri and at ankle
                        ' length.
                        Case 4  'Flounce
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "FlounceShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlounceBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlounceKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' For example, hemline 4 at length 4 with leg style 3 (flared)
                                ' matches none of 1, 2 and 4, so nothing is placed. Leg style 1
                                ' places SlimFlounceCapri.
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedFlounceCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimFlounceCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightFlounceCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Flounce ankle names carry no Ankle word: they are
                                ' TaperedFlounce, SlimFlounce and StraightFlounce.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedFlounce"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimFlounce"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightFlounce"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' A regular band reads PantLenOption, unlike the sweat-pants band, which
                        ' reads iLength. The same band code can therefore follow different length
                        ' values depending on the garment.
                        Case 2  'Band
                            ' Band names are Band plus the length word up to knee length. For
                            ' example, hemline 2 with PantLenOption 4 and leg style 4 places
                            ' StraightBandCapri.
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "BandShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BandBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "BandKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedBandCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimBandCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightBandCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Regular band ankle names end in Ankle, while convertible band
                                ' names end in AnkleR. StraightBandAnkle and StraightBandAnkleR
                                ' are therefore separate symbols for the same hemline code and leg
                                ' style.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedBandAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimBandAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightBandAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Godet here splits capri and ankle by leg style. The skort branch instead
                        ' uses GodetCapri and SlimGodet for every leg style.
                        Case 3  'Godet
                            ' For example, hemline 3 with PantLenOption 1 places GodetShorts
                            ' whatever the leg style.
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "GodetShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GodetBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GodetKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedGodetCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimGodetCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightGodetCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Godet ankle names here end in GodetAnkle. For the same code the
                                ' skort places SlimGodet, culottes place CulottesGodetsAnkle and
                                ' convertibles place names ending in GodetsAnkleR, all separate
                                ' symbols.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedGodetAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimGodetAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightGodetAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Scallops at shorts, Bermuda and knee lengths share names with the skort
                        ' branch, and capri and ankle split by leg style.
                        Case 7  'Scallops
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "ScallopsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ScallopsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ScallopsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedScallopsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimScallopsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightScallopsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For example, hemline 7 at length 5 with leg style 2 places
                                ' TaperedScallopsAnkle.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedScallopsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimScallopsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightScallopsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' PointsShorts, PointsBermuda and PointsKnee are shared with the skort
                        ' branch. The capri and ankle names here are separate from the skort's
                        ' PointsCapri and StraightPoints.
                        Case 8  'Points
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "PointsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PointsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PointsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedPointsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimPointsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightPointsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedPointsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimPointsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightPointsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Handkerchief at shorts, Bermuda and knee lengths shares names with the
                        ' skort branch, and capri and ankle each pick one of three leg-style
                        ' names.
                        Case 9  'Handkerchief
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "HandkerchiefShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedHandkerchiefCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimHandkerchiefCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightHandkerchiefCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedHandkerchiefAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimHandkerchiefAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightHandkerchiefAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Pleats share PleatsShorts, PleatsBermuda and PleatsKnee with the skort
                        ' branch. Culottes have no pleats case, and sweat pants send code 11 to
                        ' their plain hem set.
                        Case 11  'Pleats
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "PleatsShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatsBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedPleatsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimPleatsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightPleatsCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For example, hemline 11 at length 5 with leg style 4 places
                                ' StraightPleatsAnkle, while a skort panel with the same values
                                ' places StraightPleats.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedPleatsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimPleatsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightPleatsAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Ribbing is hemline code 10 in every garment branch. Sweat pants pick
                        ' their ribbing length from iLength, while this branch and the skort
                        ' branch use PantLenOption.
                        Case 10  'Ribbing
                            ' For example, hemline 10 with PantLenOption 2 places RibbingBermuda
                            ' for any leg style, since the leg style is read only at capri and
                            ' ankle lengths.
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "RibbingShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RibbingBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedRibbingCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimRibbingCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightRibbingCapri"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For example, hemline 10 at length 5 with leg style 1 places
                                ' SlimRibbingAnkle, and flared or boot-cut legs place nothing.
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            SymbolName = "TaperedRibbingAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "SlimRibbingAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightRibbingAnkle"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
            End Select
        End If
    End Sub

End Module
