' Chooses which front-bodice dart, princess-seam, panel and hem drawing symbols to place for the
' current style, using the shared udtStyle and udtStyleText records and the garment length from
' VELROVEXGetDrawingLength. Every choice writes the shared SymbolName and passes it, with the same
' anchor dpP0, to PlaceDrawingSymbolBP, so all symbols share one origin and are placed in the
' order the branches reach them. Scarf Wrap styles use their own symbol set and stop there. All
' other styles go through three passes in order: the dart-type symbols, hem-length princess lines
' for dart codes 8, 9 and 12, and finally the torso-dart drawing. iLength must be set before any
' branch runs, because length codes 2 and 3 select the knee and long variants.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from module-level state, and the
    ''' only output is the sequence of PlaceDrawingSymbolBP calls plus the torso-dart call at the
    ''' end. A style code value that no Case lists places nothing, so a new code needs a Case in
    ''' every pass that should react to it.
    ''' </summary>
    Friend Sub VELROVEXGetFrontDartsDrawing()

        ' The length code goes into the shared iLength, not a local, so it is read once and reused
        ' by every length switch below. Here 2 selects knee-length pieces and 3 selects long
        ' pieces. Any other value falls to Case Else, which gives the short variant where one
        ' exists, or places no length piece at all.
        iLength = modVELROVEXDrawingsBack.VELROVEXGetDrawingLength()

        ' Scarf Wrap is tested first and is exclusive. Neither the princess hem pass nor the
        ' torso-dart call runs for it, so any hem or torso detail a scarf wrap needs must come
        ' from the symbols chosen in this branch.
        If udtStyleText.UStyle = "Scarf Wrap" Then
            ' FDarts is a numeric dart-type code whose meaning is given by the trailing comment on
            ' each Case. Codes not listed here, such as 7 or 11, place nothing for a scarf wrap.
            Select Case udtStyle.FDarts
                Case 1 'SIDE DART
                    ' Only WaistFit 1 counts as fitted. Every other value, including 0 or an
                    ' unexpected code, gets the unfitted symbol, whereas the non-scarf branch
                    ' handles only 1 and 2.
                    Select Case udtStyle.WaistFit
                        Case 1 'FITTED
                            SymbolName = "SideDartShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else  'UNFITTED
                            SymbolName = "SideDartUnfittedShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Combines the side-dart choice of code 1 with a short scarf-wrap princess line.
                ' Unlike the non-scarf version of code 16, no neckline check suppresses the side
                ' dart here.
                Case 16 'LIC/SIDE DART
                    Select Case udtStyle.WaistFit
                        Case 1 'FITTED
                            SymbolName = "SideDartShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else  'UNFITTED
                            SymbolName = "SideDartUnfittedShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Placed after the side dart whatever the WaistFit, so code 16 always yields
                    ' exactly two symbols.
                    SymbolName = "ScarfWrapPrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The LIC dart alone reuses the princess-line symbol that code 16 adds, without
                ' any side dart.
                Case 3  'LIC DART
                    SymbolName = "ScarfWrapPrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2  'WIC/FRENCH DART
                    Select Case udtStyle.WaistFit
                        Case 1 'FITTED
                            SymbolName = "FrenchDartShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else  'UNFITTED
                            SymbolName = "FrenchDartUnfittedShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Armscye, neckline and shoulder darts ignore length and fit for a scarf wrap;
                ' each is a single fixed symbol.
                Case 5  'ARMSCYE DART
                    SymbolName = "ArmscyeDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 6  'NECKLINE DART
                    SymbolName = "NecklineDartShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4  'SHOULDER DART/GATHERS
                    SymbolName = "ShoulderDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 8  'PRINCESS DARTS
                    ' Each princess variant places an upper seam symbol and then the matching
                    ' lower scarf-wrap princess symbol of the same length, so exactly two symbols
                    ' are placed. For example, iLength 3 gives ScarfWrapShoulderPrincessLong then
                    ' ScarfWrapPrincessLong, while iLength 1 or 0 falls to the Short pair.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapShoulderPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapShoulderPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapShoulderPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 9 'ARMSCYE PRINCESS DARTS
                    ' Same two-symbol pattern as code 8, but the upper seam starts at the armscye.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapArmscyePrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapArmscyePrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapArmscyePrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 10 'PARTIAL PRINCESS DARTS -- ????? DO NOT USE
                    ' Places exactly the same symbols as code 9 for every length.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapArmscyePrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapArmscyePrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapArmscyePrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 12 'NECK PRINCESS DARTS
                    ' Same two-symbol pattern, with a neckline-start upper seam.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapNeckPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapNeckPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapNeckPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Starts like code 8, with a shoulder princess and the lower princess line, then
                ' adds panel pieces. The total is three to six symbols depending on ArmholeType
                ' and iLength.
                Case 13 'LIC/Princess
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapShoulderPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapShoulderPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapShoulderPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                     End Select
                     ' ArmholeType picks the panel outline, with variants for 1, 2, 4 and 0. Any
                     ' other value places no outline, but the panel length pieces below are still
                     ' placed.
                     Select Case udtStyle.ArmholeType
                        Case 1
                            SymbolName = "PrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CasualPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleevelessPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 0
                            SymbolName = "JumperPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' PrincessPanelShort is always placed, and longer lengths add pieces on top of
                    ' it rather than replacing it. iLength 3 therefore places the Short, Knee and
                    ' Long panel pieces.
                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        Else
            ' In this first pass for non-scarf styles, each FDarts code draws the dart or seam
            ' that defines it. Hem extensions for princess codes 8, 9 and 12 are left to the
            ' second pass below.
            Select Case udtStyle.FDarts
                Case 1  'SIDE DART
                    ' FNeckline 20 or 21 suppresses the side dart for every fit and style.
                    If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 21 Then
                        ' Only WaistFit 1 and 2 are handled here; any other value places no side
                        ' dart.
                        Select Case udtStyle.WaistFit
                            Case 1  'FITTED
                                Select Case udtStyleText.UStyle
                                    ' Yoked and Criss Cross match an empty Case, so no fitted side
                                    ' dart is placed for them.
                                    Case "Yoked", "Criss Cross"
                                    Case Else
                                        ' FDartShape 2 draws gathers instead of a dart. Any other
                                        ' shape draws the dart as a right and a left symbol.
                                        Select Case udtStyle.FDartShape
                                            Case 2
                                                SymbolName = "SideGathers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "SideDartR"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "SideDartL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 2  'UNFITTED
                                Select Case udtStyleText.UStyle
                                    ' Crop Top uses a single side-dart symbol. Other unfitted
                                    ' styles get a left/right pair chosen by HemlineSweep: 2 gives
                                    ' the flared pair, and every other sweep value gives the
                                    ' straight pair.
                                    Case "Crop Top"
                                        SymbolName = "CropTopSideDart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case udtStyle.HemlineSweep
                                            Case 2
                                                SymbolName = "SideDartUnfittedFlaredR"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "SideDartUnfittedFlaredL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "SideDartUnfittedStraightL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "SideDartUnfittedStraightR"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    End If
                Case 2  'WIC/FRENCH DART
                    Select Case udtStyle.WaistFit
                        Case 1 'FITTED
                            ' The fitted French dart ignores HemlineSweep.
                            SymbolName = "FrenchDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'UNFITTED
                            ' Only sweeps 1, 2 and 3 are listed, so any other HemlineSweep value
                            ' leaves an unfitted French dart undrawn. A WaistFit other than 1 or 2
                            ' also draws nothing for this code.
                            Select Case udtStyle.HemlineSweep
                                Case 1, 3
                                    SymbolName = "FrenchDartUnfitted"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FrenchDartUnfittedFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Repeats the side-dart logic of code 1 with three differences. Only Yoked
                ' suppresses the fitted dart, so Criss Cross still gets it. Single SideDart and
                ' SideDartStraight symbols replace the left/right pairs. There is no Crop Top or
                ' sweep check.
                Case 16 'LIC/SIDE DART
                    If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 21 Then
                        Select Case udtStyle.WaistFit
                            Case 1  'FITTED
                                Select Case udtStyleText.UStyle
                                    Case "Yoked"
                                    Case Else
                                        Select Case udtStyle.FDartShape
                                            Case 2
                                                SymbolName = "SideGathers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "SideDart"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 2  'UNFITTED
                                SymbolName = "SideDartStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                    ' The princess line is placed outside the neckline guard, so FNeckline 20 or
                    ' 21 removes only the side dart. Knee and long pieces accumulate: iLength 2
                    ' adds PrincessKnee, and iLength 3 adds PrincessKnee and PrincessLong.
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The LIC dart draws only the princess line, with the same cumulative length
                ' pieces as code 16.
                Case 3  'LIC DART
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4  'SHOULDER DART/GATHERS
                    ' Gathers (FDartShape 2) are checked before the One Shoulder variant, so a
                    ' one-shoulder style with gathers gets ShoulderGathers.
                    Select Case udtStyle.FDartShape
                        Case 2
                            SymbolName = "ShoulderGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    SymbolName = "ShoulderDartR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ShoulderDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 5  'ARMSCYE DART
                    ' Only ArmholeType 1 and 4 get an armscye dart. Other values, such as 2 or 0,
                    ' place nothing for this code.
                    Select Case udtStyle.ArmholeType
                        Case 1  'SET-IN
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    SymbolName = "ArmscyeDartR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ArmscyeDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4  'Sleeveless
                            SymbolName = "SleevelessArmscyeDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6  'NECKLINE DART
                    ' Necklines 24 and 25 replace the dart with their own symbol. Of the remaining
                    ' necklines, only 2 has a special dart symbol, and all others get
                    ' NecklineDart.
                    If udtStyle.FNeckline = 24 Then
                        SymbolName = "PleatedNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf udtStyle.FNeckline = 25 Then
                        SymbolName = "ShirredNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        Select Case udtStyle.FNeckline
                            Case 2
                                SymbolName = "ScoopNeckDarts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "NecklineDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Case 7  'C. FRONT DART
                    ' A Twist style gets neither a centre-front dart nor gathers.
                    If udtStyleText.UStyle <> "Twist" Then
                        Select Case udtStyle.FDartShape
                            Case 2
                                SymbolName = "CenterGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CenterDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                ' EmpirePrincess is placed for every style under code 8, before the style-specific
                ' upper seam. The knee or long continuation comes from the second pass.
                Case 8 'PRINCESS DARTS
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.UStyle
                        ' Off Shoulder and Sundress get an upper seam only for the listed
                        ' necklines (2 or 3, and 3 or 22). Any other neckline leaves just
                        ' EmpirePrincess.
                        Case "Off Shoulder"
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "OffShoulderScoopShoulder"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderVShoulder"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Sundress"
                            Select Case udtStyle.FNeckline
                                Case 3
                                    SymbolName = "SunVNeckPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 22
                                    SymbolName = "SunSqNeckPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            ' Strapless gets no upper seam. A Yoked style uses the yoke variant
                            ' only when FYoke is True; otherwise it falls through to the collar
                            ' check like any other style.
                            If udtStyleText.UStyle <> "Strapless" Then
                                If udtStyleText.UStyle = "Yoked" And udtStyle.FYoke = True Then
                                    SymbolName = "YokeShoulderPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    ' Collar styles 19 and 20 switch to the sailor variant of the
                                    ' shoulder princess.
                                    If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                                        SymbolName = "ShoulderPrincessSailor"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "ShoulderPrincess"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If
                            End If
                    End Select
                Case 9 'ARMSCYE PRINCESS DARTS
                    ' Wrap Dress is the only style under code 9 that omits EmpirePrincess. It also
                    ' has no variant for ArmholeType 0, so a wrap dress with that armhole places
                    ' nothing in this pass.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            Select Case udtStyle.ArmholeType
                                Case 1  'SET-IN
                                    SymbolName = "ArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'FITTED
                                    SymbolName = "CasualArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'SLEEVELESS
                                    SymbolName = "SleevelessArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Off Shoulder ignores ArmholeType and picks the armscye seam by neckline
                        ' alone.
                        Case "Off Shoulder"
                            SymbolName = "EmpirePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "OffShoulderScoopArmscye"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderVArmscye"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "EmpirePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.ArmholeType
                                Case 1  'SET-IN
                                    SymbolName = "ArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'FITTED
                                    SymbolName = "CasualArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'SLEEVELESS
                                    SymbolName = "SleevelessArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0  'JUMPER WITH ARMHOLES
                                    SymbolName = "JumperArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The neckline princess is two fixed symbols; its hem pieces come from the second
                ' pass.
                Case 12  'NECK.PRINCESS DARTS
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "NecklinePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Code 10 is drawn completely here. It is not in the second pass's 8, 9, 12 list,
                ' and the torso-dart call at the end skips it. The panel pieces accumulate by
                ' length.
                Case 10  'ARMSCYE PANEL PRINCESS
                    SymbolName = "EmpirePrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelArmscyeDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Unlike most length switches, Case Else here still places a hem, so short lengths
                ' get FlaredShortHem. For example, iLength 3 places the two side symbols, then
                ' UnfittedFlaredKnee, UnfittedFlaredLong and FlaredLongHem, five symbols in all.
                Case 11  'UNFITTED FLARED
                    SymbolName = "UnfittedFlaredUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedFlaredLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedFlaredLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredShortHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Code 13 handles its own hem lengths here because it is not in the second pass.
                ' It places both EmpirePrincess and EmpirePrincessPanel before the
                ' armhole-dependent panel outline.
                Case 13 'LIC/Princess
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "EmpirePrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.ArmholeType
                        Case 1
                            SymbolName = "PrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CasualPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleevelessPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 0
                            SymbolName = "JumperPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Applies the same collar test as code 8, but with no style-specific upper
                    ' seam. Off Shoulder, Sundress, Strapless and yoked styles still get a
                    ' shoulder princess here.
                    If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                        SymbolName = "ShoulderPrincessSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "ShoulderPrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' For sweeps 1 or 3, both the princess and the panel lines are built up from
                    ' Short, each with its own cumulative length switch. A HemlineSweep other than
                    ' 1, 2 or 3 places no lower seam for this code.
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            SymbolName = "PrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                             End Select
                             Select Case iLength
                                Case 2
                                    SymbolName = "PrincessPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' On the flared path, the first switch adds FlaredKnee and FlaredLong, and
                        ' the second adds the flared princess and panel pair for the length. Its
                        ' Case Else places the plain Short pair instead. For example, iLength 2
                        ' places FlaredKnee, FlaredPrincessKnee and FlaredPrincessPanelKnee.
                        Case 2  'FLARED
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' The second pass runs after the dart pass and extends the princess seams of codes 8,
            ' 9 and 12 down to the hem. Codes 10 and 13 are not listed because they drew their own
            ' lengths above.
            Select Case udtStyle.FDarts
                'PRINCESS
                Case 8, 9, 12
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            ' Dress Shirt always gets the shirt-tail short front. Other styles get
                            ' it only when HemShape is 2.
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt"
                                    SymbolName = "PrincessShirtTailFrontShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailFrontShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                            ' The knee and long pieces are chosen by HemShape alone, with no Dress
                            ' Shirt test. On the plain path, iLength 3 adds both PrincessKnee and
                            ' PrincessLong, while the shirt-tail path places a single long symbol.
                            Select Case iLength
                                Case 2
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailFrontKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailFrontLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2  'FLARED
                            ' Flared princess lengths are not cumulative. iLength 1 gives
                            ' PrincessShort, 2 gives only FlaredPrincessKnee, 3 gives only
                            ' FlaredPrincessLong, and any other value places nothing. For example,
                            ' code 9 with ArmholeType 1, sweep 2 and iLength 2 places
                            ' EmpirePrincess, ArmscyePrincess, then FlaredPrincessKnee.
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
            End Select

            ' Torso darts are drawn last, after every seam symbol.
            Select Case udtStyleText.UStyle
                Case "Strapless"
                    ' A strapless style gets the torso-dart drawing only when exactly two front
                    ' torso darts are set. A count of 1, or more than 2, draws none.
                    If udtStyle.NumFTorsoDarts = 2 Then
                        VELROVEXGetFrontTorsoDartsDrawing(True, True)
                    End If
                Case Else
                    ' For every other style, code 10 is excluded, and any positive NumFTorsoDarts
                    ' triggers the call; a count of zero skips it. Both arguments are passed as
                    ' True, as in the strapless case.
                    Select Case udtStyle.FDarts
                        'PRINCESS
                        Case 10
                        Case Else
                            If udtStyle.NumFTorsoDarts > 0 Then
                                VELROVEXGetFrontTorsoDartsDrawing(True, True)
                            End If
                    End Select
            End Select

        End If
    End Sub


End Module
