' Picks named drawing symbols for a garment or accessory sketch from the current style settings in
' udtStyle and udtStyleText. The three garment routines each refresh the shared iLength from
' modDrawingsBack.GetDrawingLength before branching, so they do not depend on one another for it.
' Each one walks nested Select Case blocks on fields such as FDarts, WaistFit, HemlineSweep,
' HemShape and ULength. For every choice it writes the name into the shared SymbolName and passes
' it with dpP0 to modFunctionCalls.PlaceDrawingSymbolBP. None of the garment routines clears
' gsDrawFrontCAD, so their symbols add to whatever is already there; GetAccessoriesDrawing instead
' hides and clears gsDrawFrontCAD first, adds one symbol, then deselects, shows and zooms. Setting
' values that match no Case fall through and add nothing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modDrawings

    '++ Variables
    '-- Return from functions always should be checked

    Friend Sub GetFrontDartsDrawing()
        'used to set front dart position for wraps and FITTED front and back;
        'set dart text to above wrap drawing

        iLength = modDrawingsBack.GetDrawingLength


        ' Scarf Wrap takes its own path, where only FDarts and iLength decide the symbols, so the
        ' gored Empire check, the hip-depth continuation and the hem-shape choices of the Else
        ' branch are never reached for it.
        If udtStyleText.UStyle = "Scarf Wrap" Then
            ' Shoulder, armscye and neck positions each request a dart symbol and then a matching
            ' panel symbol of the same length, while side darts (4) request one short symbol
            ' whatever the length; an FDarts value outside 1 to 4 adds nothing.
            Select Case udtStyle.FDarts
                Case 4 'Side Darts
                    SymbolName = "SideDartShort"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 1 'Shoulder
                    ' iLength 2 maps to the Knee pair, 3 to the Long pair, and any other value,
                    ' including 1 or 0, to the Short pair; for example iLength 3 requests
                    ' ScarfWrapShoulderPrincessLong followed by ScarfWrapPrincessLong.
                    Select Case iLength
                        Case 2 'below broom
                            'dart
                            SymbolName = "ScarfWrapShoulderPrincessKnee"
                            ' SymbolName is a shared field that is overwritten before every call,
                            ' so each PlaceDrawingSymbolBP call sees only the name assigned just
                            ' above it; the dart is always requested before its panel.
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'panel
                            SymbolName = "ScarfWrapPrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'ankle
                            SymbolName = "ScarfWrapShoulderPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapShoulderPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Same length mapping as the shoulder case, with only the dart symbol prefix
                ' changed to Armscye; the panel symbols are shared with the shoulder and neck
                ' cases.
                Case 2  'Armscye
                    Select Case iLength
                        Case 2 'below broom
                            SymbolName = "ScarfWrapArmscyePrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'ankle
                            SymbolName = "ScarfWrapArmscyePrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapArmscyePrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Neck darts follow the same length mapping again, using the Neck dart symbols
                ' with the shared ScarfWrapPrincess panels.
                Case 3 'Neck
                    Select Case iLength 'shouldn't happen until we allow skirts
                        Case 2 'below broom
                            SymbolName = "ScarfWrapNeckPrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'ankle
                            SymbolName = "ScarfWrapNeckPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapNeckPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else
            ' A gored skirt at ULength 2 gets EmpirePrincess here whatever the dart position. The
            ' FDarts 1 to 3 cases below add EmpirePrincess only for ULength 0 or 1, so each call
            ' requests it at most once. VB And evaluates both comparisons, which is harmless here.
            If udtStyle.ULength = 2 And udtStyleText.LStyle = "Gored" Then 'skirt
                SymbolName = "EmpirePrincess"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If

            ' Only one dart position is drawn per call. An FDarts value outside 1 to 4 adds no
            ' dart here, and the hip continuation further down is also skipped, because it
            ' requires FDarts 1, 2 or 3.
            Select Case udtStyle.FDarts 'add shoulder darts
                Case 4  'Side Darts
                    ' FNeckline 22 and 23 suppress side darts completely; this neckline test
                    ' exists only on the side-dart path, so shoulder, armscye and neck darts
                    ' ignore FNeckline.
                    If udtStyle.FNeckline <> 22 And udtStyle.FNeckline <> 23 Then  'don't do any darts for these necklines
                        ' WaistFit 1 and 2 share the plain side-dart pair, 3 chooses by
                        ' HemlineSweep, and any other WaistFit adds no side dart at all.
                        Select Case udtStyle.WaistFit
                            Case 1, 2 'add side darts
                                SymbolName = "SideDartR"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SideDartL"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'flared
                                ' HemlineSweep 2 selects the flared pair; any other sweep,
                                ' including 1, selects the straight pair. The flared pair is
                                ' requested right then left, the straight pair left then right.
                                Select Case udtStyle.HemlineSweep
                                    Case 2
                                        SymbolName = "SideDartUnfittedFlaredR"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SideDartUnfittedFlaredL"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SideDartUnfittedStraightL"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SideDartUnfittedStraightR"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                Case 1 'Shoulder
                    Select Case udtStyle.ULength
                        ' ULength 0 or 1 adds EmpirePrincess alongside the shoulder dart; ULength
                        ' 2 gets it only through the gored-skirt check above, and other lengths
                        ' not at all.
                        Case 0, 1 'add shoulder dart
                            SymbolName = "EmpirePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' BodiceStyle is matched as an exact string: "Bandeau" gets its own dart
                    ' symbol, and every other bodice, including an empty string, gets
                    ' ShoulderPrincess.
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau"
                            SymbolName = "BandeauPrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ShoulderPrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2  'Armscye
                    ' Same ULength 0 or 1 rule as the shoulder case, so the Empire symbol is added
                    ' before the armscye dart variant is chosen.
                    Select Case udtStyle.ULength 'add armscye dart
                        Case 0, 1
                            SymbolName = "EmpirePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' ArmholeType 1, 2, 4 and 0 each map to one armscye dart symbol; ArmholeType 3
                    ' or any unlisted value adds no armscye dart, though EmpirePrincess may
                    ' already have been requested above.
                    Select Case udtStyle.ArmholeType
                        Case 1 '   'set Armscye dart (princess) on Fitted/Semi Styles 1; jumper 0
                            SymbolName = "ArmscyePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 '     Semi set 2 AH darts -Casual
                            SymbolName = "CasualArmscyePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'kimono unfitted jumper or sleeveless, different drawings
                            SymbolName = "SleevelessArmscyePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 0
                            ' For ArmholeType 0 the bodice decides: "Spaghetti Strap" gets
                            ' SpaghettiPrincess, and any other BodiceStyle falls back to
                            ' JumperArmscyePrincess.
                            Select Case udtStyleText.BodiceStyle
                                Case "Spaghetti Strap"
                                    SymbolName = "SpaghettiPrincess"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "JumperArmscyePrincess" 'figure out jumper front dart on selectedstyles form
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 3 'Neck

                    ' Neck darts use the same ULength 0 or 1 rule for EmpirePrincess as the other
                    ' two princess positions.
                    Select Case udtStyle.ULength 'add neck dart
                        Case 0, 1
                            SymbolName = "EmpirePrincess"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' NecklinePrincess is requested for every neck-dart style, with no length,
                    ' bodice or armhole test.
                    SymbolName = "NecklinePrincess"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
            ' The hip-depth continuation is added only for princess darts (FDarts 1 to 3) and only
            ' when ULength is 0 or the lower style is "Gored"; side darts never get it. For
            ' example FDarts 2, ULength 0, HemlineSweep 1, HemShape 1, a UStyle other than Leotard
            ' or Bodysuit, and iLength 3 request PrincessShort, PrincessKnee and PrincessLong in
            ' that order.
            If udtStyle.FDarts = 1 Or udtStyle.FDarts = 2 Or udtStyle.FDarts = 3 Then 'add hip deep shape
                If udtStyle.ULength = 0 Or udtStyleText.LStyle = "Gored" Then
                    ' Only HemlineSweep 1 and 2 are handled; any other sweep adds no continuation.
                    Select Case udtStyle.HemlineSweep
                        Case 1 'straight
                            ' Leotard and Bodysuit skip only this short segment. The iLength block
                            ' after it still runs for them, so at knee or long length they get the
                            ' knee and long segments without the short one.
                            If udtStyleText.UStyle <> "Leotard" And udtStyleText.UStyle <> "Bodysuit" Then
                                ' HemShape 2 swaps in the shirt-tail variant of the short segment;
                                ' every other hem shape uses PrincessShort.
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailFrontShort"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "PrincessShort" 'always add below dart deepest point
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                            ' Only iLength 2 and 3 extend the line further; at iLength 1 or any
                            ' other value nothing is added beyond the short segment above.
                            Select Case iLength
                                Case 2
                                    ' HemShape 2 selects the shirt-tail variant of the knee
                                    ' segment; every other hem shape uses PrincessKnee.
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailKnee"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    ' At long length a shirt tail requests only
                                    ' PrincessShirtTailLong, while any other hem shape requests
                                    ' both PrincessKnee and PrincessLong.
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailLong"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            SymbolName = "PrincessLong"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The flared path ignores HemShape and the Leotard and Bodysuit test, and
                        ' it adds PrincessShort only when iLength is 1. iLength 0 or any value
                        ' above 3 adds nothing on this path.
                        Case 2 'flared
                            Select Case iLength
                                Case 1 'short
                                    SymbolName = "PrincessShort" 'always add below dart deepest point
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Knee
                                    'Principle: Do NOT add short, when not needed, blocks grid for wrap
                                    'add below dart deepest point
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Long flared requests FlaredKnee, FlaredLong and then
                                ' FlaredPrincessLong, whereas knee flared requests only FlaredKnee
                                ' and FlaredPrincessKnee.
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "FlaredPrincessLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requests the front and back hem outline for the current length. Shirt-tail hems are chosen
    ''' by HemShape alone, and all other hems by HemlineSweep.
    ''' </summary>
    Friend Sub GetHemShapeDrawing()
        'used to set hem shape with front/back darts/waist,FvsB horizontal lines
        '++ Misc. Code
        iLength = modDrawingsBack.GetDrawingLength

        ' HemShape 2 takes priority, so a shirt tail is drawn whatever HemlineSweep holds; every
        ' other HemShape value falls to the sweep-based outline.
        Select Case udtStyle.HemShape 'add hem shape
            Case 2  'shirt tail
                ' Both front and back shirt-tail symbols are requested for each length, and the
                ' front always comes first.
                Select Case iLength
                    Case 3 'long
                        SymbolName = "ShirtTailFrontLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "ShirtTailFrontKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The Else arm covers iLength 1 and any other unmatched value, including 0, so
                    ' an unexpected length still gets the short shirt tail.
                    Case Else '"short"
                        SymbolName = "ShirtTailFrontShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Else
                ' Only sweep 1 (straight) and 2 (flared) produce a hem; any other HemlineSweep
                ' leaves the non-shirt-tail hem undrawn.
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        Select Case iLength
                            Case 3 'long
                                SymbolName = "StraightLongHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'knee
                                SymbolName = "StraightKneeHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' As with the shirt tail, any iLength other than 2 or 3 gets the short
                            ' straight hem.
                            Case Else '"short"
                                SymbolName = "StraightShortHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'flared
                        Select Case iLength
                            Case 3 'long
                                SymbolName = "FlaredLongHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'knee
                                SymbolName = "FlaredKneeHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Any iLength other than 2 or 3 gets the short flared hem.
                            Case Else '"short"
                                SymbolName = "FlaredShortHem"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Builds the side-view outline from an upper-side symbol, a lower-side symbol and length
    ''' segments, all chosen by WaistFit, then sleeve style, ULength, lower style, sweep and
    ''' iLength.
    ''' </summary>
    Friend Sub GetSideShapeDrawing()
        'used to set side shape texts,side shape,hem shape, hem description to SS window drawing
        '++ Misc. Code
        iLength = modDrawingsBack.GetDrawingLength
        ' WaistFit 1 (fitted), 2 (semi) and 3 (unfitted) are handled; any other value adds no side
        ' shape at all.
        Select Case udtStyle.WaistFit
            Case 1 'fitted
                ' SleeveStyle 33 and 34 get a kimono upper side whatever ULength is; every other
                ' sleeve chooses its upper side by ULength.
                Select Case udtStyle.SleeveStyle
                    Case 33, 34 'kimono, kimono hoodie
                        SymbolName = "KimonoFittedUpperSide"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.ULength
                            ' ULength 2 with a "Gathered" lower style gets EmpireFittedUpperSide.
                            ' Every other ULength 2 style, and every other ULength, ends at the
                            ' same FittedUpperSide symbol.
                            Case 2 'Skirt Gathered Empire
                                If udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "EmpireFittedUpperSide"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FittedUpperSide"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "FittedUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' For fitted waists, only HemlineSweep 1 and 2 add a lower side and length
                ' segments; other sweeps add just the upper side chosen above.
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        Select Case udtStyle.ULength
                            Case 1, 2
                                ' For ULength 1 and 2, "Gathered" and "Scarf Hem" lower styles
                                ' leave out FittedLowerSide, while any other ULength always gets
                                ' it. The length segments below are added either way.
                                If Not udtStyleText.LStyle = "Gathered" And Not udtStyleText.LStyle = "Scarf Hem" Then
                                    SymbolName = "FittedLowerSide"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                        ' Fitted straight length segments: iLength 3 requests StraightKnee then
                        ' StraightLong, 2 requests StraightKnee, and anything else requests
                        ' StraightHemShort, a different name from the StraightShort used on the
                        ' semi-fitted path.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightHemShort"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2 'flared
                        ' Fitted flared knee and long reuse FittedLowerSide with flared segments
                        ' and do not check the lower style. Short length uses FlaredLowerSide
                        ' instead of FittedLowerSide.
                        Select Case iLength
                            Case 3
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' At long length FlaredLong is requested before FlaredKnee, the
                                ' reverse of the straight order above.
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Semi-fitted chooses its upper side from the sleeve only; ULength and the lower style
            ' play no part anywhere on this path.
            Case 2 'semi
                Select Case udtStyle.SleeveStyle
                    Case 33, 34 'Kimono, Kimono Hoodies
                        SymbolName = "KimonoSemiFittedUpperSide"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SemiFittedUpperSide"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Straight semi-fitted always gets SemiFittedLowerSide before its length segments;
                ' flared gets it only at knee or long length.
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        SymbolName = "SemiFittedLowerSide"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Any iLength other than 2 or 3 falls here, including 0.
                                SymbolName = "StraightShort"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2 'flared
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Short flared semi-fitted uses the single SemiFittedFlaredLowerSide
                            ' symbol in place of SemiFittedLowerSide plus segments.
                            Case Else
                                SymbolName = "SemiFittedFlaredLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Unfitted waists choose by sweep first. Only the straight path looks at SleeveStyle,
            ' so a flared unfitted kimono still gets UnfittedUpperSide or UnfittedFlaredUpperSide.
            Case 3 'unfitted
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        ' Both sleeve branches share UnfittedLowerSide; only the upper-side symbol
                        ' differs for kimono sleeves.
                        Select Case udtStyle.SleeveStyle
                            Case 33, 34 'kimono,kimono hoodie
                                SymbolName = "KimonoUnfittedUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' There is no Else arm here, so a short or unmatched iLength on the
                        ' unfitted straight path adds no length segment, unlike the fitted and
                        ' semi-fitted paths.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'flared
                        Select Case iLength
                            ' Knee and long flared request their flared segments before the plain
                            ' unfitted upper and lower sides.
                            Case 3 'long
                                SymbolName = "FlaredLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'knee
                                SymbolName = "FlaredKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Any iLength other than 2 or 3 uses the dedicated UnfittedFlared
                            ' upper and lower pair with no separate segment.
                            Case Else '"short"
                                SymbolName = "UnfittedFlaredUpperSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedFlaredLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Redraws gsDrawFrontCAD for a non-garment item. The canvas is hidden and cleared, then
    ''' exactly one symbol is chosen from the UStyle text, and the canvas is deselected, shown and
    ''' zoomed.
    ''' </summary>
    Friend Sub GetAccessoriesDrawing()
        'sets Accessories drawing
        'REF GetUserControlXY for sSizeStr and iSkirtSizeLoc
        gsDrawFrontCAD.Visible = False
        ' Clearing here means the accessory symbol replaces any earlier sketch rather than adding
        ' to it, unlike the garment routines above; the canvas stays hidden until all work is
        ' done.
        gsDrawFrontCAD.ClearDrawing()
        ' UStyle is matched against exact strings; a value matching none of them leaves the canvas
        ' empty, but it is still deselected, made visible and zoomed below.
        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                SymbolName = "SpaWrap"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Roll"
                SymbolName = "NeckRoll"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Pillow"
                SymbolName = "NeckPillow"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Eye Mask"
                SymbolName = "EyeMask"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bath Mitt"
                SymbolName = "BathMitt"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Turban"
                SymbolName = "Turban"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Thumbed Mitts"
                SymbolName = "ThumbedMitts"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Sun Hat"
                SymbolName = "SunHat"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Some accessories use a symbol whose name differs from the style text, as here and
            ' for "Hand Warmer" and "Yoga Mat Bag", so the mapping cannot be derived from UStyle
            ' alone.
            Case "Rain Hat"
                SymbolName = "RoundHood"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Winter Hat"
                SymbolName = "WinterHat"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Hand Warmer"
                ' "Hand Warmer" maps to the MuffReticule symbol.
                SymbolName = "MuffReticule"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Armband Case"
                SymbolName = "ArmbandCase"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Wrist Wallet"
                SymbolName = "WristWallet"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Garment Bag"
                SymbolName = "GarmentBag"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bottle Carrier"
                SymbolName = "BottleCarrier"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Locker Caddy"
                SymbolName = "LockerCaddy"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Yoga Mat Bag"
                ' "Yoga Mat Bag" maps to the shorter YogaBag symbol name.
                SymbolName = "YogaBag"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Laundry Bag"
                SymbolName = "LaundryBag"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Deselection runs while the canvas is still hidden, and its result is stored in the
        ' shared ReturnVal.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.Visible = True
        ' ZoomAllTool is called after the canvas is made visible again, once the new symbol has
        ' been added.
        gsDrawFrontCAD.ZoomAllTool()
    End Sub

End Module
