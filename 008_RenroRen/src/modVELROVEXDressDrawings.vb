' Picks the named drawing symbols for the front of a dress from the shared udtStyle and
' udtStyleText settings, and calls PlaceDrawingSymbolBP once per symbol.
' VELROVEXGetDressFrontDartsDrawing is the entry point. It places the symbols for the chosen front
' dart type. Then, when front torso darts are requested, it hands off to
' VELROVEXGetFrontTorsoDartsDrawing for wrap dresses, or to VELROVEXGetDressFrontTorsoDartsDrawing
' for other dresses. That routine picks empire and skirt symbols by length and lower style, and
' calls the private VELROVEXGetFrontTorsoDartsDrawingForDresses, which builds numbered upper and
' waist dart or pleat names. All three share the module-level SymbolName and dpP0, and none
' returns a value.
Option Explicit On

Module modVELROVEXDressDrawings

    ''' <summary>
    ''' Point passed to every PlaceDrawingSymbolBP call in this module; no routine here assigns it,
    ''' so every symbol is placed with the same point value.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Name of the symbol about to be placed. Each branch sets it just before its placement call,
    ''' so after a routine returns it only holds the last name used and means nothing to the next
    ''' call.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Set from VELROVEXGetDrawingLength at the start of each VELROVEXGetDressFrontDartsDrawing
    ''' call; only the flared French dart branch reads it.
    ''' </summary>
    Dim iLength As Integer = 0

    ''' <summary>
    ''' Entry point for the front of a dress. It branches on udtStyle.FDarts and places the symbols
    ''' for that dart type; FDarts values with no Case here, such as 0, 10 or 11, place nothing in
    ''' this first step. Whatever FDarts is, the torso dart step at the end still runs when
    ''' NumFTorsoDarts is above zero, so one call can place both dart-type symbols and torso dart
    ''' symbols.
    ''' </summary>
    Friend Sub VELROVEXGetDressFrontDartsDrawing()

        ' Read before the Select so the French dart branch can choose a flared variant by length.
        iLength = VELROVEXGetDrawingLength()

        Select Case udtStyle.FDarts

            Case 1 'Vertical

                ' Neckline values 20 and 21 suppress vertical darts entirely. For other necklines,
                ' WaistFit 1 gives side darts or gathers and WaistFit 2 gives the unfitted pair
                ' chosen by hemline sweep; any other WaistFit places nothing.
                If Not udtStyle.FNeckline = 20 And Not udtStyle.FNeckline = 21 Then

                    Select Case udtStyle.WaistFit

                        Case 1

                            ' Criss Cross gets no vertical darts when WaistFit is 1. FDartShape 2
                            ' replaces the dart pair with a single gathers symbol; every other
                            ' shape places the right dart and then the left.
                            If udtStyleText.UStyle <> "Criss Cross" Then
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
                            End If
                        Case 2
                            ' HemlineSweep 2 selects the flared pair; any other sweep value,
                            ' including 0, falls to the straight pair.
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "SideDartUnfittedFlaredR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SideDartUnfittedFlaredL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SideDartUnfittedStraightR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SideDartUnfittedStraightL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                End If

            Case 2 'French Dart

                ' WaistFit 1 uses one French dart symbol whatever the hemline. WaistFit 2 branches
                ' on sweep: 1 is straight, and 2 is flared with the variant chosen by iLength. For
                ' example, WaistFit 2, HemlineSweep 2 and iLength 2 place FrenchDartStFlaredKnee.
                ' Sweep values other than 1 or 2, and lengths outside 1 to 3, place nothing, as
                ' does any other WaistFit.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FrenchDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        Select Case udtStyle.HemlineSweep

                            Case 1

                                SymbolName = "FrenchDartStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                Select Case iLength

                                    Case 3
                                        SymbolName = "FrenchDartStFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FrenchDartStFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "FrenchDartStFlaredShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            Case 3 'Armhole

                ' Sleeve styles 22 and 23 route to the shared torso dart routine with upper darts
                ' only, skipped when ULength is 2. All other sleeve styles place PrincessShort,
                ' but only for ULength 4 and not for the Yoked style. If NumFTorsoDarts is above
                ' zero, the torso dart step at the end also runs.
                Select Case udtStyle.SleeveStyle

                    Case 22, 23
                        If Not udtStyle.ULength = 2 Then
                            VELROVEXGetFrontTorsoDartsDrawing(True, False)
                        End If

                    Case Else

                        Select Case udtStyle.ULength

                            Case 4
                                If udtStyleText.UStyle <> "Yoked" Then
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                        End Select

                End Select

            Case 4 'Shoulder

                ' FDartShape 2 places gathers. Otherwise the One Shoulder style takes the
                ' right-only dart symbol, and every other style takes the standard shoulder dart.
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

            Case 5 'Armscye

                ' Only ArmholeType 1 and 4 place a dart here; other armhole types place nothing
                ' for this dart choice.
                Select Case udtStyle.ArmholeType

                    Case 1
                        Select Case udtStyleText.UStyle
                            Case "One Shoulder"
                                SymbolName = "ArmscyeDartR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyeDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 4
                        SymbolName = "SleevelessArmscyeDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 6 'Neckline Line
                ' Necklines 24 and 25 replace the dart with pleats or shirring; every other
                ' neckline value gets the plain neckline dart.
                If udtStyle.FNeckline = 24 Then
                    SymbolName = "PleatedNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ElseIf udtStyle.FNeckline = 25 Then
                    SymbolName = "ShirredNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "NecklineDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 7 'Center

                ' The Twist style places nothing for a center dart.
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

            Case 8 'Empire
                ' Empire darts are built in three passes. First comes an EmpirePrincess seam for
                ' ULength 1 or 4, then a shoulder-side symbol chosen by upper style and neckline,
                ' then PrincessShort for ULength 4. So ULength 4 with a plain style places
                ' EmpirePrincess, ShoulderPrincess and PrincessShort, in that order.
                Select Case udtStyle.ULength
                    Case 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"

                        ' Off Shoulder and Sundress place a middle symbol only for the neckline
                        ' values listed; any other neckline leaves only the length-based symbols.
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
                        ' Strapless gets no shoulder-side seam. The yoke variant needs both the
                        ' Yoked style name and FYoke set; Yoked without FYoke falls to
                        ' ShoulderPrincess.
                        If udtStyleText.UStyle <> "Strapless" Then
                            If udtStyleText.UStyle = "Yoked" And udtStyle.FYoke = True Then
                                SymbolName = "YokeShoulderPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "ShoulderPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If

                End Select

                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 9 'Princess

                ' Princess follows the same three-pass pattern as Empire, but the middle symbol
                ' depends on ArmholeType. Wrap Dress picks a wrap armscye variant and never places
                ' EmpirePrincess, and Off Shoulder picks by neckline. Only the remaining styles
                ' handle ArmholeType 0.
                Select Case udtStyleText.UStyle

                    Case "Wrap Dress"
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ArmscyePrincessWrap"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualArmscyePrincessWrap"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessArmscyePrincessWrap"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Off Shoulder"

                        Select Case udtStyle.ULength
                            Case 1, 4
                                SymbolName = "EmpirePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.FNeckline
                            Case 2
                                SymbolName = "OffShoulderScoopArmscye"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderVArmscye"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        Select Case udtStyle.ULength
                            Case 1, 4
                                SymbolName = "EmpirePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ArmscyePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualArmscyePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessArmscyePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0
                                SymbolName = "JumperArmscyePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

                ' ULength 4 adds PrincessShort after the style-specific symbols, for every upper
                ' style including Wrap Dress.
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If


            Case 12 'Built In Neckline

                ' Built In Neckline uses the same length bracketing as Empire around a single
                ' NecklinePrincess symbol that is always placed.
                Select Case udtStyle.ULength
                    Case 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "NecklinePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 14 'Asymmetric
                ' ArmholeType 4 selects the sleeveless variant; all other types share the plain
                ' asymmetric symbol.
                Select Case udtStyle.ArmholeType
                    Case 4
                        SymbolName = "SleevelessAsymmetric"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Asymmetric"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 15 'Intersecting Shoulder
                SymbolName = "Intersecting"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Panel layout. For ULength 1 or 4, the empire seam is paired with its panel symbol.
            ' Next comes an armhole-specific panel, then ShoulderPrincess unconditionally, and for
            ' ULength 4 the short princess pair. ArmholeType values other than 0, 1, 2 and 4 skip
            ' only the armhole panel.
            Case 13

                Select Case udtStyle.ULength
                    Case 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincessPanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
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
                SymbolName = "ShoulderPrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

        'Front Torso Darts
        If udtStyle.NumFTorsoDarts > 0 Then
            ' Wrap Dress delegates to the general routine with both upper and lower darts. Other
            ' styles use the dress-specific rules, which read FDarts and ULength again.
            Select Case udtStyleText.UStyle

                Case "Wrap Dress"
                    Call VELROVEXGetFrontTorsoDartsDrawing(True, True)

                Case Else
                    Call VELROVEXGetDressFrontTorsoDartsDrawing()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Chooses torso dart symbols for non-wrap dresses by grouping FDarts values, then branching on
    ''' ULength and the lower style text. Most paths end in
    ''' VELROVEXGetFrontTorsoDartsDrawingForDresses, with flags saying whether the upper row, the
    ''' waist row or both are drawn. ULength 0 and 4 in the numbered groups delegate to
    ''' VELROVEXGetFrontTorsoDartsDrawing instead. FDarts values outside 0 to 9 and 11 to 13 place
    ''' nothing.
    ''' </summary>
    Friend Sub VELROVEXGetDressFrontTorsoDartsDrawing()

        ' A constant True used as a Case label, so Select Case FWaistPleats with Case bAbove is
        ' the same as testing FWaistPleats = True.
        Dim bAbove As Boolean = True

        Select Case udtStyle.FDarts

            Case 0
                ' With no dart type, ULength 3 adds the empire bodice and skirt darts before both
                ' torso rows, ULength 2 draws only the waist row, and any other length draws both
                ' rows.
                Select Case udtStyle.ULength
                    Case 3
                        SymbolName = "EmpireBodiceDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireSkirtDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                    Case 2
                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(False, True)
                    Case Else
                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                End Select

            Case 11

                ' Only ULength 1 to 3 with the listed lower styles place anything here, and
                ' ULength 3 also needs exactly one front torso dart. For ULength 3 the skirt dart
                ' is placed before the upper and waist rows.
                Select Case udtStyle.ULength

                    Case 1, 2

                        Select Case udtStyleText.LStyle

                            Case "A-Line", "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Culottes"

                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(False, True)

                        End Select

                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Classic", "Gored", "Pleated", "Yoked", "Inset Hem", "Scarf Hem", "Flounced"
                                Select Case udtStyle.NumFTorsoDarts
                                    Case 1
                                        SymbolName = "EmpireSkirtDart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                                End Select
                        End Select
                End Select

            Case 1, 2, 3, 4, 5, 6, 7

                ' ULength 1 with the first style group drops the waist row when HemlineSweep is 2,
                ' Yoked always keeps both rows, and the third group draws the upper row only.
                ' Lower styles in none of the lists place nothing.
                Select Case udtStyle.ULength

                    Case 1

                        Select Case udtStyleText.LStyle
                            Case "Wrap", "A-Line", "Classic", "Inset Hem", "Scarf Hem", "Flounced", "Culottes"

                                If udtStyle.HemlineSweep = 2 Then
                                    Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, False)
                                Else
                                    Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                                End If

                            Case "Yoked"

                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)

                            Case "Princess", "Knife Pleats", "Box Pleats", "Gathered", "Gored", "Slinky", _
                                "Pleated", "Draped", "Eight Panel", "Asymmetrical", "Circle", "Handkerchief", _
                                "Chevron", "Tiered"

                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, False)

                        End Select

                    Case 2

                        ' With one torso dart, FWaistPleats True places the empire pleats symbol
                        ' and False places the bodice dart. After that only the waist row is
                        ' drawn: the first style group skips it for HemlineSweep 2, and Yoked
                        ' always draws it.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            Select Case udtStyle.FWaistPleats
                                Case bAbove
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                        Select Case udtStyleText.LStyle

                            Case "Wrap", "A-Line", "Classic", "Inset Hem", "Scarf Hem", "Flounced", "Culottes"

                                If Not udtStyle.HemlineSweep = 2 Then
                                    Call VELROVEXGetFrontTorsoDartsDrawingForDresses(False, True)
                                End If

                            Case "Yoked"

                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(False, True)

                        End Select

                    ' ULength 0 and 4 bypass the dress rules and use the general routine with both
                    ' rows.
                    Case 0, 4

                        Call VELROVEXGetFrontTorsoDartsDrawing(True, True)

                    Case 3

                        ' The one-dart case again chooses between pleats and bodice dart. The
                        ' skirt dart is added only on the dart side, and for Gathered only when
                        ' FWaistStyle is 3. The style Select after this block runs for any torso
                        ' dart count.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            Select Case udtStyle.FWaistPleats
                                Case bAbove
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyleText.LStyle
                                        Case "Gathered"
                                            If udtStyle.FWaistStyle = 3 Then
                                                SymbolName = "EmpireSkirtDart"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Gored", _
                                            "Wrap", "Pleated", "Culottes"
                                            SymbolName = "EmpireSkirtDart"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If

                        ' The Pleated and Gored names are fixed and do not follow FWaistPleats the
                        ' way the generated names do. The straight styles draw both numbered rows
                        ' only when there is exactly one front waist dart; any other waist dart
                        ' count adds nothing here.
                        Select Case udtStyleText.LStyle
                            Case "Pleated"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WaistPleat1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WaistPleat1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Gored"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Classic", "Yoked", "Inset Hem", "Scarf Hem", "Flounced", "Wrap"
                                Select Case udtStyle.NumFWaistDarts
                                    Case 1
                                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                                End Select
                        End Select

                End Select

            Case 8, 9, 12, 13

                ' Differs from the group above in three ways. ULength 1 or 2 never drops the waist
                ' row for a flared hem, A-Line gets the upper row only, and the ULength 3 branch
                ' has no empire bodice dart or pleat.
                Select Case udtStyle.ULength

                    Case 1, 2

                        Select Case udtStyleText.LStyle
                            Case "A-Line"
                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, False)
                            Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Culottes"
                                Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                        End Select

                    Case 0, 4

                        Call VELROVEXGetFrontTorsoDartsDrawing(True, True)

                    Case 3

                        ' The skirt dart rules match the group above, but there is no bodice
                        ' choice, so FWaistPleats does not affect this step.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            Select Case udtStyleText.LStyle
                                Case "Gathered"
                                    If udtStyle.FWaistStyle = 3 Then
                                        SymbolName = "EmpireSkirtDart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Gored", _
                                    "Wrap", "Pleated", "Culottes"
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                        Select Case udtStyleText.LStyle
                            Case "Pleated"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WaistPleat1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WaistPleat1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Gored"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Classic", "Yoked", "Inset Hem", "Scarf Hem", "Flounced", "Wrap"
                                ' Example: FDarts 9, ULength 3, Classic, one torso dart and one
                                ' waist dart. This places EmpireSkirtDart, then in the called
                                ' routine UpperWaistDart1R and 1L, allowed because ULength is 3,
                                ' and WaistDart1R and 1L only when the upper style is Strapless.
                                Select Case udtStyle.NumFWaistDarts
                                    Case 1
                                        Call VELROVEXGetFrontTorsoDartsDrawingForDresses(True, True)
                                End Select
                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Places the numbered upper torso and waist symbols for dresses. Names are built from a
    ''' prefix, Dart or Pleat, an index and R or L. In each row, all right-side symbols are placed
    ''' before the left-side ones, and the upper row is placed before the waist row. bUpperDarts and
    ''' bLowerDarts switch each row on or off independently, and a count outside 1 to 4 places
    ''' nothing for that row.
    ''' </summary>
    Private Sub VELROVEXGetFrontTorsoDartsDrawingForDresses(ByVal bUpperDarts As Boolean, _
                                                    ByVal bLowerDarts As Boolean)

        Dim SDartPleat As String = "Dart"
        ' FWaistPleats switches every generated name from Dart to Pleat; for example,
        ' UpperWaistDart2R becomes UpperWaistPleat2R.
        If udtStyle.FWaistPleats = True Then SDartPleat = "Pleat"

        'Front Upper Torso Darts
        If bUpperDarts = True Then

            ' For dart types 8, 9, 10, 12 and 13, the first upper dart is left out, except with a
            ' single dart at ULength 3, and type 13 also drops the second of two darts. Example:
            ' NumFTorsoDarts 3 and FDarts 9 place 2R and 3R here, then 2L and 3L below. FDarts 13
            ' with two darts places no upper symbol.
            Select Case udtStyle.NumFTorsoDarts

                Case 1

                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13
                            Select Case udtStyle.ULength
                                Case 3
                                    SymbolName = "UpperWaist" & SDartPleat & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 2

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If udtStyle.FDarts <> 13 Then
                        SymbolName = "UpperWaist" & SDartPleat & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 3

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else

                            SymbolName = "UpperWaist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "UpperWaist" & SDartPleat & "2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 4
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "UpperWaist" & SDartPleat & "2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "4R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select


            ' The left side mirrors the right-side Select above, case for case; both must change
            ' together when counts or dart types change.
            Select Case udtStyle.NumFTorsoDarts

                Case 1

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                            Select Case udtStyle.ULength
                                Case 3
                                    SymbolName = "UpperWaist" & SDartPleat & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                Case 2

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    If udtStyle.FDarts <> 13 Then
                        SymbolName = "UpperWaist" & SDartPleat & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 3

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "UpperWaist" & SDartPleat & "2L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "3L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & SDartPleat & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "UpperWaist" & SDartPleat & "2L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "3L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & SDartPleat & "4L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

        If bLowerDarts Then

            ' With one waist dart, types 8, 9, 10, 12 and 13 draw it only for the Strapless style.
            ' With two to four, only type 13 suppresses the row, and every other type draws all of
            ' its waist darts.
            Select Case udtStyle.NumFWaistDarts
                Case 1

                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13
                            If udtStyleText.UStyle = "Strapless" Then
                                SymbolName = "Waist" & SDartPleat & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else

                            SymbolName = "Waist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2

                    Select Case udtStyle.FDarts
                        Case 13

                        Case Else
                            SymbolName = "Waist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.FDarts
                        Case 13

                        Case Else
                            SymbolName = "Waist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 4
                    Select Case udtStyle.FDarts
                        Case 13

                        Case Else
                            SymbolName = "Waist" & SDartPleat & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & SDartPleat & "4R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

            ' The left waist darts follow the right-side rules plus one more: Wrap Dress never
            ' gets a left waist symbol from this routine, though its right side still does. For
            ' example, two waist darts on a Wrap Dress with FDarts 3 place WaistDart1R and 2R
            ' only.
            Select Case udtStyle.NumFWaistDarts

                Case 1

                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13
                            If udtStyleText.UStyle = "Strapless" Then
                                SymbolName = "Waist" & SDartPleat & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            If udtStyleText.UStyle <> "Wrap Dress" Then
                                SymbolName = "Waist" & SDartPleat & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select

                Case 2

                    Select Case udtStyle.FDarts

                        Case 13

                        Case Else
                            If udtStyleText.UStyle <> "Wrap Dress" Then
                                SymbolName = "Waist" & SDartPleat & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select

                Case 3

                    Select Case udtStyle.FDarts
                        Case 13

                        Case Else
                            If udtStyleText.UStyle <> "Wrap Dress" Then
                                SymbolName = "Waist" & SDartPleat & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "3L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select


                Case 4

                    Select Case udtStyle.FDarts
                        Case 13

                        Case Else
                            If udtStyleText.UStyle <> "Wrap Dress" Then
                                SymbolName = "Waist" & SDartPleat & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "3L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & SDartPleat & "4L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select

            End Select
        End If

    End Sub

End Module
