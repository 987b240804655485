' Builds the front sketch of a dress on the front CAD canvas by placing named drawing symbols
' chosen from the current style choices, then moves on to the back view. One routine reads the
' shared style records: udtStyle holds numeric codes and udtStyleText holds text names. It also
' reads the length code iLength, which it sets itself, and it writes the module-level SymbolName
' before each placement. Bodice, arm and collar symbols come first, then waistline pieces, then
' helper routines for the neckline, skirt, hem, pleat, yoke, sleeves, hemline treatment and
' pockets, so the order of the steps decides what is placed later. The canvas is hidden and
' cleared at the start and shown and zoomed only at the end.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports CADEngineCameo
Imports System.Data.SqlServerCe
Imports DevExpress.ClipboardSource.SpreadsheetML

Partial Module modDrawings

    ''' <summary>
    ''' Rebuilds the front canvas in a fixed order. GetDrawingLength sets iLength, which later picks
    ''' the wrap-dress hem pieces. The canvas is then hidden, so the placements below happen off
    ''' screen. ClearDrawing removes the previous sketch, so repeated calls do not stack symbols.
    ''' GetArmholeStyleDrawing runs before any neckline or collar symbol. Every PlaceDrawingSymbolBP
    ''' call in this method passes the same point dpP0, so the pieces combine by the symbols
    ''' themselves and not by offsets computed here. The method ends by calling GetDressBackDrawing,
    ''' so one call refreshes the front and then the back.
    ''' </summary>
    Friend Sub GetDressDrawing()

        '**********************************************  Front Dress Drawing ************************************************
        iLength = GetDrawingLength()

        'Turn off front screen
        gsDrawFrontCAD.Visible = 0

        'Starts with a clean slate
        gsDrawFrontCAD.ClearDrawing()

        'Armholes and Sleeves
        GetArmholeStyleDrawing()

        'Necklines and Collars
        Select Case udtStyleText.UStyle
            ' The upper style text picks the bodice and collar symbols. A style with no case here,
            ' such as Strapless or Peasant, places nothing in this block and depends on the later
            ' neckline step.
            Case Is = "Jumper"
                ' Collar codes 19 and 20 switch to the sailor jumper symbol. Every other collar
                ' code, 0 included, gets the plain jumper.
                Select Case udtStyle.CollarStyle
                    Case 19, 20
                        SymbolName = "JumperSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Halter places the same plain jumper piece that a Jumper with a non-sailor collar
            ' gets, whatever CollarStyle holds.
            Case Is = "Halter"
                'There is only 1 with halter so no use of the collar
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Dolman places the kimono symbol and then a dolman symbol after it. The Kimono case
            ' below places only the first of the two.
            Case Is = "Dolman"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Bib Top"
                SymbolName = "FittedBibTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Strapped always places the lower arm symbol, then adds one strap symbol for
            ' StrapStyle 1, 2 or 3. Any other strap code leaves only the lower arm piece.
            Case Is = "Strapped"
                SymbolName = "ClassicLowerArm"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.StrapStyle
                    Case 1
                        SymbolName = "WideStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WideTieStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "GatheredWideStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "One Shoulder"
                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' SleeveStyle 27 suppresses the right-side upper and lower arm pieces. The Asian
                ' case below uses the same test on 27 for its arm pieces.
                If udtStyle.SleeveStyle <> 27 Then
                    'Standard symbols
                    SymbolName = "ClassicUpperArmR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArmR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case Is = "Wrap Dress"
                ' The wrap neck is chosen by collar code. Codes 1 and 21 share the convertible
                ' piece, codes 2, 4 and 6 each have their own, and every other code, 0 included,
                ' falls back to the plain wrap neck.
                Select Case udtStyle.CollarStyle
                    Case 1, 21
                        SymbolName = "WrapConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "WrapMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        SymbolName = "WrapNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "WrapDressNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The hem is layered by sweep, shape and iLength. With HemlineSweep 2 the flared
                ' set is used: iLength 3 places Straight, FlaredKnee and FlaredLong, and iLength 2
                ' places Straight and FlaredKnee. Any other length places only the single
                ' WrapDressFlared symbol.
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "WrapDressFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        'Use standard front
                        Select Case udtStyle.HemShape
                            ' HemShape 6 uses one rounded symbol per length, with no straight base
                            ' piece: Long for 3, Knee for 2 and Short for any other value.
                            Case 6
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapDressRoundedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "WrapDressRoundedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "WrapDressRoundedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Any other shape starts from the straight piece and adds length
                            ' pieces after it. iLength 3 gives Straight, Knee and Long, iLength 2
                            ' gives Straight and Knee, and every other value leaves Straight
                            ' alone.
                            Case Else
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapDressKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WrapDressLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "WrapDressKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' Asian places the shoulder, and then both arm pieces unless SleeveStyle is 27, before
            ' its neck symbol.
            Case Is = "Asian"
                SymbolName = "ClassicShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                If udtStyle.SleeveStyle <> 27 Then
                    SymbolName = "ClassicUpperArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "ClassicLowerArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' CollarStyle 0 gets the jewel neck. Every nonzero collar code gets the general
                ' Asian neck.
                Select Case udtStyle.CollarStyle
                    Case 0
                        SymbolName = "AsianJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "Asian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Victorian"
                SymbolName = "Victorian"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Criss Cross"
                ' Criss Cross branches on fit first. WaistFit 2 chooses between the unfitted
                ' pieces by HemlineSweep, where 2 gives the flared one. Every other WaistFit
                ' value, not only 1, goes to the darted branch.
                Select Case udtStyle.WaistFit
                    Case 2
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "CrissCrossUnfittedFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "CrissCrossUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' With FDarts 0 the fitted piece is used alone. Any nonzero FDarts places
                        ' the side-dart piece, plus the extra darts piece unless the collar code
                        ' is 12 or 22. For example, FDarts 3 with CollarStyle 12 places only
                        ' CrissCrossSideDart, while FDarts 3 with CollarStyle 5 places
                        ' CrissCrossSideDart and CrissCrossDarts.
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossFitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossSideDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                If udtStyle.CollarStyle <> 12 And udtStyle.CollarStyle <> 22 Then
                                    SymbolName = "CrissCrossDarts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End If
                        End Select
                End Select

            Case Is = "Twist"
                ' Twist picks by upper length: ULength 4 gives the top, 1 gives the dress, and
                ' every other value, including 2 and 3, gives the empire version.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "TwistTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "TwistDress"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TwistEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        'Blouson Front
        Select Case udtStyle.FDarts
            ' FDarts 11 replaces the usual upper side pieces with a blouson piece chosen by
            ' ULength and then still draws the front darts. A ULength outside 1 to 4 places no
            ' blouson piece, but the darts are drawn anyway.
            Case 11
                Select Case udtStyle.ULength
                    Case 1
                        SymbolName = "Blouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "EmpireBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' ULength 3 shares the EmpireBlouson piece with ULength 2 unless LStyle is 4,
                    ' which takes the upper variant.
                    Case 3
                        Select Case udtStyle.LStyle
                            Case 4
                                SymbolName = "EmpireUpperBlouson"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "EmpireBlouson"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        SymbolName = "DropBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Draw in front darts
                GetDressFrontDartsDrawing()

            ' Every FDarts value other than 11 comes here, where darts and an upper side piece
            ' chosen by fit are placed.
            Case Else
                '*********************************** Draw Front Waist Skirt **********************************************

                '***	       Draws top of Front skirt
                Select Case udtStyle.ULength
                    ' For ULength 3 the darts are drawn first and the side piece second, whatever
                    ' the upper style. With WaistFit 1, the listed LStyle codes get the plain
                    ' fitted piece and all others the empire one. With WaistFit 2, only codes 4
                    ' and 7 get the empire piece. WaistFit values other than 1 and 2 place no side
                    ' piece.
                    Case 3
                        'Draw in darts
                        GetDressFrontDartsDrawing()


                        Select Case udtStyle.WaistFit
                            Case 1
                                Select Case udtStyle.LStyle
                                    Case 1, 3, 5, 6, 11, 15, 16, 17, 18, 20, 23
                                        SymbolName = "FittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "EmpireFittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case udtStyle.LStyle
                                    Case 4, 7
                                        SymbolName = "EmpireUnfittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "UnfittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Else
                        ' For every other length the upper style matters. Bib Top gets neither
                        ' darts nor a side piece, Victorian gets a side piece but no darts, and
                        ' every other style gets darts and then a side piece.
                        Select Case udtStyleText.UStyle
                            Case Is = "Bib Top"
                            Case Is = "Victorian"
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "FittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "UnfittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                'Draw in darts
                                GetDressFrontDartsDrawing()

                                ' SleeveStyle 22 and 23 run identical code that switches to the
                                ' kimono side pieces, and other sleeve codes use the plain ones.
                                ' In each branch only WaistFit 1 and 2 place anything.
                                Select Case udtStyle.SleeveStyle
                                    Case 22
                                        Select Case udtStyle.WaistFit
                                            Case 1
                                                SymbolName = "KimonoFittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "KimonoUnFittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 23
                                        Select Case udtStyle.WaistFit
                                            Case 1
                                                SymbolName = "KimonoFittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "KimonoUnFittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Else
                                        Select Case udtStyle.WaistFit
                                            Case 1
                                                SymbolName = "FittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "UnfittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                End Select
        End Select

        '***	        Draws the bottom waistline above the darts
        Select Case udtStyle.ULength
            ' This waistline pass keys on ULength again and runs after the whole bodice block, so
            ' its pieces are placed after the darts and side pieces.
            Case 1
                Select Case udtStyle.FDarts

                    ' For ULength 1, FDarts decides whether a waistline is placed. Codes 0 and 8
                    ' to 15 place it by fit, except 11, the blouson code, which places nothing.
                    ' Any FDarts value outside 0 to 15 also places nothing.
                    Case 0
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 11

                    Case 8, 9, 10, 12, 13, 14, 15
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 1, 2, 3, 4, 5, 6, 7
                        Select Case udtStyle.WaistFit
                            Case 1
                                ' Darts 1 to 7 follow the same rule, except that a fitted Wrap
                                ' Dress gets no waistline here. An unfitted Wrap Dress still gets
                                ' UnfittedWaistline.
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FittedWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 2
                                SymbolName = "UnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' ULength 2 layers up to three pieces. A midriff is chosen by the MidriffStyle text,
            ' then an empire waistline is chosen by fit, and both are skipped when FDarts is 11.
            ' Last comes the ordinary waistline by fit, which is placed even for FDarts 11. For
            ' example, FDarts 3, WaistFit 1 and a Pleated midriff place MidriffPleats, then
            ' EmpireFittedWaistline, then FittedWaistline.
            Case 2
                Select Case udtStyle.FDarts
                    Case 11
                    Case Else
                        ' A midriff style text other than the three listed places no midriff
                        ' piece.
                        Select Case udtStyleText.MidriffStyle
                            Case Is = "Gathered"
                                SymbolName = "MidriffGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = "Pleated"
                                SymbolName = "MidriffPleats"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = "Cummerbund"
                                'Use standard midriff front
                                SymbolName = "MidriffCummerbund"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                Select Case udtStyle.FDarts
                    Case 11
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "EmpireFittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3
                Select Case udtStyle.FDarts 'Skip if darted so it see no darts underneath
                    ' For ULength 3, FDarts 1 to 7 and the Case Else branch below run the same
                    ' FWaistStyle table. Code 1 gives the straight empire line, 2 the pointed-up
                    ' one and 3 the pointed-down one, each in a fitted or unfitted form by
                    ' WaistFit. An FWaistStyle outside 1 to 3 places nothing.
                    Case 1, 2, 3, 4, 5, 6, 7
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpireFittedWaistline"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedWaistline"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedUp"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedUp"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedDown"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedDown"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' FDarts 11 with ULength 3 places no empire waistline and calls the dart
                    ' routine instead. This combination also passed through the dart call in the
                    ' blouson block above, so GetDressFrontDartsDrawing runs for it in both
                    ' places.
                    Case 11
                        'Draw in darts
                        GetDressFrontDartsDrawing()
                    Case Else
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpireFittedWaistline"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedWaistline"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedUp"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedUp"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedDown"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedDown"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' ULength 4 picks the drop-waist piece by FWaistStyle 1, 2 or 3. For FDarts 11 it
            ' places nothing here, so the DropBlouson piece from above stands alone.
            Case 4
                Select Case udtStyle.FDarts
                    Case 11
                    Case Else
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DropPointedUp"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropPointedDown"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        'Now draws neckline incase hide under ride for any collar extensions
        Select Case udtStyleText.UStyle
            ' These five styles get no neckline routine. Victorian, Twist, Wrap Dress and One
            ' Shoulder placed their own symbols in the first block, and Peasant has no case there.
            Case Is = "Victorian", "Twist", "Wrap Dress", "Peasant", "One Shoulder"
                'Do nothing
            Case Is = "Strapless"
                ' Strapless has no case in the first block, so all of its neckline comes from this
                ' call.
                GetStraplessNecklineDrawing()
            ' Ballerina shares the criss-cross routine, although only Criss Cross has symbols in
            ' the first block.
            Case "Criss Cross", "Ballerina"
                GetCrissCrossDrawing()
            ' Every other style, such as Jumper, Halter, Dolman, Kimono, Bib Top, Strapped and
            ' Asian, goes through the general neckline routine after its collar symbols were
            ' placed.
            Case Else
                GetNecklineDrawing()

        End Select

        'Draws in the waistline
        Select Case udtStyle.ULength
            ' ULength 1 and 2 share the waist-length skirt routine, and ULength 3 and 4 use the
            ' full skirt routine. Any other code draws no skirt and no hem shape.
            Case 1
                GetDressWaistLengthSkirtDrawing()
            Case 2
                GetDressWaistLengthSkirtDrawing()

            Case 3
                GetDressSkirtDrawing()
                ' For ULength 3 the hem shape is added for the Classic, Pleated, Gored and Wrap
                ' lower styles, and for Yoked only when LYoke is 1 or 3. Other lower styles get no
                ' hem shape call.
                Select Case udtStyleText.LStyle
                    Case Is = "Classic", "Pleated", "Gored", "Wrap"
                        GetHemShapeDrawing()
                    Case "Yoked"
                        Select Case udtStyle.LYoke
                            Case 1, 3
                                GetHemShapeDrawing()
                        End Select
                End Select
            Case 4
                GetDressSkirtDrawing()
                Select Case udtStyleText.LStyle
                    ' The list here leaves out Pleated, so a pleated lower style gets the hem
                    ' shape at ULength 3 but not at ULength 4.
                    Case "Classic", "Gored", "Wrap"
                        GetHemShapeDrawing()

                End Select
        End Select

        'Draw the front box pleat
        If udtStyle.CFBoxPleat Then GetFrontBoxPleatDrawing()

        '*************************** Draw Front for Waist and Skirt ******************************************
        'Start with Yoke so you can end with the Waistline
        'Draws the yoke
        If udtStyle.FYoke Then GetYokeFrontDrawing()

        '****************************** Sleeve ********************************************************
        '***	     Draws the front Sleeve
        'And finally draw sleeves
        If udtStyle.SleeveStyle > 0 Then GetSleeveDrawing()

        '*************************** Draw Hemline Treatment ******************************************

        If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatment()

        '****************************** Draw Pockets ********************************************************
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or
            udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            ' All eight upper pocket fields are tested with a non-short-circuit Or. Any one above
            ' zero triggers a single call to GetUpperPocketDrawing, however many of them are set.
            GetUpperPocketDrawing()

        End If

        'Draw up pockets
        If udtStyle.LPocket > 0 Then GetLowerPocketDrawing()
        ' DeSelectAll clears any selection the placements left behind. Its return value goes to
        ' the shared bReturnVal and is not tested here.
        bReturnVal = gsDrawFrontCAD.DeSelectAll

        ' The canvas is shown again only after every piece is placed, and then zoomed to fit. The
        ' sketch therefore appears complete and framed to its full extent, whatever its size.
        gsDrawFrontCAD.Visible = 1
        gsDrawFrontCAD.ZoomAllTool()


        ' The back view is built last, after the front is visible again. The back routine
        ' therefore starts only once the front canvas has been deselected, shown and zoomed.
        GetDressBackDrawing()

    End Sub
End Module
