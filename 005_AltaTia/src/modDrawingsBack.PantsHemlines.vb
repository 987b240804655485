' Turns the current pants style settings into the name of one back-view hem drawing and places
' that drawing at the point dpP0. The work is a single decision tree. The style text chooses among
' a culottes table, a sweat-pants table, a convertible table and a general table. The hemline code
' then chooses a finish, and length and leg shape choose the final name. Each leaf does the same
' two steps: it writes the name into SymbolName and passes it with dpP0 to
' PlaceBackDrawingSymbolBP, so the tree itself draws nothing. The four tables read different
' fields and spell the same finish differently, so a change to one table does not carry over to
' the others.
Option Strict Off
Option Explicit On

Partial Module modDrawingsBack
	
   ''' <summary>
   ''' Picks one back-view hem symbol for the current style and places it at dpP0. The choice comes
   ''' from module state (udtStyleText.LStyle, udtStyle.PantsHemline, udtStyle.PantLenOption,
   ''' udtStyle.PantLegStyle and iLength), so these must already hold the chosen style before the
   ''' call. At most one symbol is placed per call. Any combination not listed below places nothing
   ''' and leaves SymbolName holding its previous value, because SymbolName is not declared in this
   ''' routine and is not cleared first.
   ''' </summary>
   Friend Sub GetPantsBackHemlineDrawing()
      ' Culottes are tested before, and separately from, the style Select below. The match is on
      ' the exact text "Culottes", so any other spelling falls through to the general bottom
      ' styles branch.
      If udtStyleText.LStyle = "Culottes" Then
         ' Only godets (3), ruffles (6), points (8) and scallops (7) have culottes symbols. Any
         ' other hemline value, including 0, draws no back hem for culottes.
         Select Case udtStyle.PantsHemline
            ' The culottes names spell this finish Godets, while the general table below spells it
            ' Godet, as in CulottesGodetsKnee against GodetKnee, so each table refers to its own
            ' set of symbol names.
            Case 3 'Godets/Cones
               ' Culottes symbols depend only on length, and leg style is never read here. Length
               ' options 1 to 5 map to the Shorts, Bermuda, Knee, Capri and Ankle endings of the
               ' names. A value outside 1 to 5 draws nothing.
               Select Case udtStyle.PantLenOption
                  Case 1
                     ' For example, LStyle Culottes with hemline 3 and PantLenOption 1 reaches
                     ' this line and places CulottesGodetsShorts.
                     SymbolName = "CulottesGodetsShorts"
                     ' Every symbol in this routine goes to the same point, dpP0. Only the symbol
                     ' name changes from one branch to the next.
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "CulottesGodetsBermuda"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 3
                     SymbolName = "CulottesGodetsKnee"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 4
                     SymbolName = "CulottesGodetsCapri"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 5
                     SymbolName = "CulottesGodetsAnkle"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
            ' Culottes use the singular Ruffle in these names, where the general table uses
            ' Ruffles. So hemline 6 at knee length places CulottesRuffleKnee here, but RufflesKnee
            ' for a general bottom style.
            Case 6 'Ruffles
               Select Case udtStyle.PantLenOption
                  Case 1
                     SymbolName = "CulottesRuffleShorts"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "CulottesRuffleBermuda"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 3
                     SymbolName = "CulottesRuffleKnee"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 4
                     SymbolName = "CulottesRuffleCapri"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 5
                     SymbolName = "CulottesRuffleAnkle"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
            ' Points (8) is listed before scallops (7), which has no effect, since each hemline
            ' value matches only one Case.
            Case 8 'Points
               Select Case udtStyle.PantLenOption
                  Case 1
                     SymbolName = "CulottesPointsShorts"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "CulottesPointsBermuda"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 3
                     SymbolName = "CulottesPointsKnee"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 4
                     SymbolName = "CulottesPointsCapri"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  ' Culottes at ankle length use one symbol per finish, CulottesPointsAnkle here,
                  ' while the general table splits ankle points into Slim, Tapered and Straight
                  ' names.
                  Case 5
                     SymbolName = "CulottesPointsAnkle"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
            Case 7 'Scallops
               Select Case udtStyle.PantLenOption
                  Case 1
                     SymbolName = "CulottesScallopsShorts"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 2
                     SymbolName = "CulottesScallopsBermuda"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 3
                     SymbolName = "CulottesScallopsKnee"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  Case 4
                     ' Capri culottes also have one symbol per finish, so CulottesScallopsCapri is
                     ' placed for PantLenOption 4, unlike the general table, which splits capri
                     ' scallops by leg style.
                     SymbolName = "CulottesScallopsCapri"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                  ' With this Case the culottes table holds twenty names, five lengths for each of
                  ' its four finishes.
                  Case 5
                     SymbolName = "CulottesScallopsAnkle"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select
         End Select
      Else
         ' These two Cases compare the whole LStyle text. A value that differs from Sweat Pants or
         ' Convertible by a word or an extra space is drawn from the general table instead.
         Select Case udtStyleText.LStyle
            ' For example, sweat pants with hemline 6 (ruffles) and PantLenOption 3 place KneeHem,
            ' not RufflesKnee, because ruffles have no sweat-pants Case and fall to the plain hem
            ' names.
            Case "Sweat Pants"
               ' For sweat pants only ribbing (10) and band (2) have symbols of their own. Every
               ' other hemline, including 0, uses the plain hem names in Case Else.
               Select Case udtStyle.PantsHemline
                  Case 10 'Ribbing
                     ' Ribbing and band select on iLength, while the Case Else below selects on
                     ' udtStyle.PantLenOption. Both use the 1 = Shorts through 5 = Ankle numbering
                     ' shown in the case comments. If iLength is outside 1 to 5 when this runs, no
                     ' ribbing or band symbol is placed, whatever PantLenOption holds.
                     Select Case iLength
                        ' This Select reads iLength and the plain hems read PantLenOption, so the
                        ' two can disagree. With iLength 3 and PantLenOption 5, ribbing places
                        ' SweatPantsRibbingKnee, while the same style with no hemline would place
                        ' StraightHemAnkle.
                        Case 1 ' Shorts
                           SymbolName = "SweatPantsRibbingShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Bermuda
                           SymbolName = "SweatPantsRibbingBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Knee
                           SymbolName = "SweatPantsRibbingKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' Capri
                           SymbolName = "SweatPantsRibbingCapri"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' Ankle
                           SymbolName = "SweatPantsRibbingAnkle"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Band follows the same iLength table as ribbing, with the SweatPantsBand
                  ' prefix. For example, iLength 2 places SweatPantsBandBermuda whatever
                  ' PantLenOption and PantLegStyle hold.
                  Case 2 ' Band/Elastic
                     Select Case iLength
                        Case 1 ' Shorts
                           SymbolName = "SweatPantsBandShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Bermuda
                           SymbolName = "SweatPantsBandBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Knee
                           SymbolName = "SweatPantsBandKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' Capri
                           SymbolName = "SweatPantsBandCapri"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' Ankle
                           SymbolName = "SweatPantsBandAnkle"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' This Case Else also takes stirrups (1) and footies (12), which have symbols of
                  ' their own in the general table. So sweat pants with footies at PantLenOption 5
                  ' place StraightHemAnkle rather than Footies.
                  Case Else
                     ' Plain sweat-pants hems ignore leg style. Capri and ankle always use the
                     ' straight variants. Shorts, Bermuda and knee share their names with the
                     ' general no-hemline case further down.
                     Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                           SymbolName = "ShortsHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Bermuda
                           SymbolName = "BermudaHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Knee
                           SymbolName = "KneeHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' Capri
                           ' A tapered sweat-pants leg at capri length therefore places
                           ' StraightHemCapri, where the general table with no hemline and leg
                           ' style 2 would place TaperedHemCapri.
                           SymbolName = "StraightHemCapri"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' Ankle
                           SymbolName = "StraightHemAnkle"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
               End Select
            ' Convertible symbols are chosen by hemline and leg style only, and length is never
            ' read in this branch. Every finish uses the AnkleL names, except the Case Else set,
            ' which uses ConvertibleBackHem names.
            Case "Convertible"
               ' For example, a convertible with hemline 4 and leg style 2 places
               ' TaperedFlounceAnkleL, and it places the same symbol with PantLenOption 1 as with
               ' 5.
               Select Case udtStyle.PantsHemline
                  Case 2 ' Band
                     ' Only leg styles 1 (Slim), 2 (Tapered) and 4 (Straight) have convertible
                     ' symbols. Leg styles 3 and 5, which the general branch draws as Flared and
                     ' BootCut, place nothing here for any hemline.
                     Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                           ' The AnkleL ending separates these convertible names from the general
                           ' table's ankle names. SlimBandAnkleL here and SlimBandAnkle for a
                           ' general style at ankle length are different symbols.
                           SymbolName = "SlimBandAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                           SymbolName = "TaperedBandAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                           SymbolName = "StraightBandAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select

                  ' Convertible godets use the plural Godets, like the culottes names and unlike
                  ' the general table's Godet, as in SlimGodetsAnkleL against SlimGodetAnkle.
                  Case 3 'Godets
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimGodetsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedGodetsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightGodetsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Flounce (4) has convertible symbols but no culottes symbol. For example, leg
                  ' style 1 places SlimFlounceAnkleL.
                  Case 4 'Flounce
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimFlounceAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedFlounceAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightFlounceAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Convertible ruffle names use the singular Ruffle, as in SlimRuffleAnkleL,
                  ' while a general style with ankle-length ruffles and leg style 1 places
                  ' SlimRuffles.
                  Case 6 'Ruffle
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimRuffleAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedRuffleAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightRuffleAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Handkerchief (9) has a convertible symbol here, although culottes have none
                  ' for it. For example, leg style 4 places StraightHandkerchiefAnkleL.
                  Case 9 'Handkerchief
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimHandkerchiefAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedHandkerchiefAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightHandkerchiefAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select

                  ' Ribbing, points and scallops appear in the order 10, 8, 7 here. This does not
                  ' change which Case matches, since each hemline value equals exactly one Case
                  ' value.
                  Case 10 'Ribbing
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimRibbingAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedRibbingAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightRibbingAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Case 8 'Points
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimPointsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedPointsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightPointsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Scallops follow the same three-way pattern. For example, leg style 2 places
                  ' TaperedScallopsAnkleL.
                  Case 7 'Scallops
                     Select Case udtStyle.PantLegStyle
                        Case 1
                           SymbolName = "SlimScallopsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "TaperedScallopsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "StraightScallopsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Pleats (11) is the highest hemline code with a convertible symbol of its own,
                  ' and footies (12) goes to the Case Else below. For example, leg style 1 places
                  ' SlimPleatsAnkleL.
                  Case 11 'Pleats
                     Select Case udtStyle.PantLegStyle
                        Case 1 ' slim
                           SymbolName = "SlimPleatsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Tapered
                           SymbolName = "TaperedPleatsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' Straight
                           SymbolName = "StraightPleatsAnkleL"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  ' Hemlines without a convertible symbol of their own fall through to the plain
                  ' convertible back hem. This covers 0 (none), 1 (stirrups), 5 (cuffs), 12
                  ' (footies) and any unknown value. The same three leg styles still apply.
                  Case Else
                     ' For example, a convertible with cuffs (5) and leg style 4 places
                     ' StraightConvertibleBackHem, while the same cuffs with leg style 3 place
                     ' nothing.
                     Select Case udtStyle.PantLegStyle
                        Case 1 ' slim
                           SymbolName = "SlimConvertibleBackHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' Tapered
                           SymbolName = "TaperedConvertibleBackHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' Straight
                           SymbolName = "StraightConvertibleBackHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
               End Select
            ' Every LStyle other than Culottes, Sweat Pants and Convertible is drawn from this
            ' table.
            Case Else ' General Bottom Styles

               ' Hemline codes 0 through 12 all have a Case here, and any other value draws
               ' nothing. Most finishes nest three levels deep: hemline, then length, then leg
               ' style for capri and ankle only. For example, hemline 7, length 4 and leg style 1
               ' place SlimScallopsCapri. Hemline 7, length 2 places ScallopsBermuda for any leg
               ' style.
               Select Case udtStyle.PantsHemline
                  ' For example, hemline 0 with PantLenOption 2 places BermudaHem whatever
                  ' PantLegStyle holds, and PantLenOption 0 or 6 places nothing.
                  Case 0 'None
                     ' Shorts, Bermuda and knee lengths use one symbol for every leg style. Only
                     ' capri (4) and ankle (5) vary by leg shape.
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "ShortsHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "BermudaHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "KneeHem"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           ' With no hem finish, capri and ankle are the only places where all
                           ' five leg styles have symbols, including 3 (Flared) and 5 (BootCut).
                           ' The finishes below cover only 1, 2 and 4 at these lengths, so a
                           ' flared or boot-cut leg with any finish draws no back hem at capri or
                           ' ankle length.
                           Select Case udtStyle.PantLegStyle
                              ' Here leg styles 3 and 5 have Cases of their own. For example,
                              ' PantLenOption 4 with leg style 3 places FlaredHemCapri. The Cases
                              ' are listed 2, 1, 3, 5, 4, and their order does not affect the
                              ' match.
                              Case 2
                                 SymbolName = "TaperedHemCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimHemCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 3
                                 SymbolName = "FlaredHemCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 5
                                 SymbolName = "BootCutHemCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightHemCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           ' Ankle with no hemline mirrors the capri Select with Ankle endings.
                           ' For example, leg style 5 places BootCutHemAnkle.
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedHemAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimHemAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 3
                                 SymbolName = "FlaredHemAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 5
                                 SymbolName = "BootCutHemAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightHemAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' For example, hemline 1 with PantLenOption 1 and leg style 1 places
                  ' SlimStirrups, the same symbol as at ankle length.
                  Case 1  'Stirrups
                     ' Stirrups ignore length and exist only for slim (1) and tapered (2) legs.
                     ' Straight, flared and boot-cut legs with stirrups draw no back hem.
                     Select Case udtStyle.PantLegStyle
                        Case 2
                           SymbolName = "TaperedStirrups"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                           SymbolName = "SlimStirrups"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                  Case 5 'Cuffs
                     ' Cuffs use one symbol per length for shorts through capri. Capri cuffs
                     ' therefore do not vary by leg style, unlike the capri symbols of the other
                     ' finishes.
                     Select Case udtStyle.PantLenOption
                        ' A flared leg (3) with cuffs still gets a symbol at shorts through capri,
                        ' for example CuffsCapri at PantLenOption 4. At PantLenOption 5 the
                        ' leg-style Select below has no Case for it.
                        Case 1
                           SymbolName = "CuffsShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "CuffsBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "CuffsKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           SymbolName = "CuffsCapri"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                           ' Ankle cuffs are split by leg style 1, 2 or 4. Leg styles 3 and 5
                           ' place nothing.
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedCuffsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimCuffsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightCuffsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' For example, ruffles with PantLenOption 4 and leg style 1 place
                  ' SlimRufflesCapri, while leg style 3 or 5 at this length places nothing.
                  Case 6  'Ruffles
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "RufflesShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "RufflesBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "RufflesKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           ' From here on, each finish splits capri and ankle the same way: 2 =
                           ' Tapered, 1 = Slim, 4 = Straight. The cases are listed in that order,
                           ' which has no effect on which one matches.
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedRufflesCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimRufflesCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightRufflesCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           ' Ankle-length ruffles use names without an Ankle ending, such as
                           ' TaperedRuffles rather than TaperedRufflesAnkle, and ankle flounces
                           ' below do the same. The names are passed as written to
                           ' PlaceBackDrawingSymbolBP, so keep them as they are when adding
                           ' entries.
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedRuffles"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimRuffles"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightRuffles"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' For example, flounce at PantLenOption 4 with leg style 1 places
                  ' SlimFlounceCapri, and at PantLenOption 5 it places SlimFlounce.
                  Case 4 'Flounce
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "FlounceShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "FlounceBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "FlounceKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedFlounceCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimFlounceCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightFlounceCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedFlounce"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimFlounce"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightFlounce"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' Band (2) names here carry no prefix, for example StraightBandAnkle for
                  ' PantLenOption 5 and leg style 4. For the same hemline, sweat pants use
                  ' SweatPantsBand names and convertibles use StraightBandAnkleL.
                  Case 2 'Band
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "BandShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "BandBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "BandKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedBandCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimBandCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightBandCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedBandAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimBandAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightBandAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' General godet names use the singular Godet, for example TaperedGodetCapri for
                  ' PantLenOption 4 and leg style 2.
                  Case 3 'Godet/Cone
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "GodetShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "GodetBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "GodetKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedGodetCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimGodetCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightGodetCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedGodetAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimGodetAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightGodetAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  Case 7 'Scallops
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "ScallopsShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "ScallopsBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "ScallopsKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedScallopsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimScallopsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightScallopsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedScallopsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimScallopsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightScallopsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' For example, points at PantLenOption 5 with leg style 2 place
                  ' TaperedPointsAnkle. At PantLenOption 1 to 3 the leg style is not read, and
                  ' PointsShorts, PointsBermuda or PointsKnee is placed.
                  Case 8 'Points
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "PointsShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "PointsBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "PointsKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedPointsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimPointsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightPointsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedPointsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimPointsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightPointsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' Handkerchief (9) has no culottes or sweat-pants symbol, only this general set
                  ' and the convertible AnkleL set. For example, PantLenOption 3 places
                  ' HandkerchiefKnee.
                  Case 9 ' Handkerchief
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "HandkerchiefShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "HandkerchiefBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "HandkerchiefKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedHandkerchiefCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimHandkerchiefCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightHandkerchiefCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedHandkerchiefAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimHandkerchiefAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightHandkerchiefAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' For example, pleats at PantLenOption 5 with leg style 4 place
                  ' StraightPleatsAnkle.
                  Case 11 'Pleats
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "PleatsShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "PleatsBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "PleatsKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedPleatsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimPleatsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightPleatsCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedPleatsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimPleatsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightPleatsAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' Here ribbing length comes from udtStyle.PantLenOption, whereas sweat-pants
                  ' ribbing reads iLength. The same hemline code 10 therefore takes its length
                  ' from a different field depending on LStyle.
                  Case 10 'Ribbing
                     Select Case udtStyle.PantLenOption
                        Case 1
                           SymbolName = "RibbingShorts"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                           SymbolName = "RibbingBermuda"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                           SymbolName = "RibbingKnee"
                           PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedRibbingCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimRibbingCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightRibbingCapri"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                        Case 5
                           Select Case udtStyle.PantLegStyle
                              Case 2
                                 SymbolName = "TaperedRibbingAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 1
                                 SymbolName = "SlimRibbingAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                              Case 4
                                 SymbolName = "StraightRibbingAnkle"
                                 PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                           End Select
                     End Select
                  ' Footies place a single symbol whatever the length and leg style are, so no
                  ' length or leg-style value can stop it being drawn.
                  Case 12 'Footies
                     ' Footies and no hemline (0) are the only general hemlines that place
                     ' anything for a flared (3) or boot-cut (5) leg at PantLenOption 5.
                     SymbolName = "Footies"
                     PlaceBackDrawingSymbolBP(SymbolName, dpP0)
               End Select

         End Select
      End If
   End Sub

End Module
