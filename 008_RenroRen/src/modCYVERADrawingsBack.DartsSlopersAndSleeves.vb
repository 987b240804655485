' Builds the back view of a garment by placing named drawing symbols through
' PlaceBackDrawingSymbolBP, always at the shared point dpP0. The symbols are chosen from the coded
' fields of udtStyle and from the style name in udtStyleText.UStyle. Each routine writes the
' module-level SymbolName just before each placement, so the name passed is the one set on the
' line above. The sloper routine hides and clears gsDrawBackCAD, draws, then fits and shows it;
' the darts and sleeve routines only add symbols to whatever the canvas already holds. The sleeve
' routine stores the sleeve length in the shared iLength, which the darts routine reads later, and
' it always ends by calling the cuff drawing.
Partial Module modCYVERADrawingsBack

#Region "Body Back Darts"

    ''' <summary>
    ''' Adds the back body's dart and seam symbols in three separate passes over udtStyle.BDarts.
    ''' The first places the dart, princess, vent or pleat symbol for the chosen option. The second
    ''' adds upper-waist and waist darts for the options that allow them, and the third adds empire
    ''' and princess seam lines for the seamed options. Because the passes are independent, one
    ''' BDarts value can place symbols from more than one pass; for example, 1 reaches both the
    ''' first and the second.
    ''' </summary>
    Private Sub CYVERAGetBackDartsDrawing()

        ' Only the values 1 to 6, 8 and 10 place anything in this pass. 0, 7, 9 and any other
        ' value fall through without a symbol, although 0 and 9 still get waist darts in the next
        ' pass.
        Select Case udtStyle.BDarts
            ' Shoulder, neckline and center darts are all suppressed when CollarStyle is 19 or 20,
            ' but armscye darts (case 3) are not. So a sailor collar with BDarts 1 draws no
            ' first-pass dart, while BDarts 3 still draws one.
            Case 1
                'Shoulder Darts
                If udtStyle.CollarStyle <> 19 And udtStyle.CollarStyle <> 20 Then
                    'Shoulder Darts
                    SymbolName = "BShoulderDarts"
                    ' Every placement in this module passes the same anchor dpP0; the branches
                    ' differ only in the symbol name they pass.
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 2
                'Neckline Darts
                If udtStyle.CollarStyle <> 19 And udtStyle.CollarStyle <> 20 Then
                    SymbolName = "BNeckDarts"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 3
                'Armscye Darts
                SymbolName = "BArmscyeDarts"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 4
                'Center Darts
                If udtStyle.CollarStyle <> 19 And udtStyle.CollarStyle <> 20 Then
                    SymbolName = "BCenterDarts"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Princess styles are never skipped for collar 19 or 20. Instead those collars swap in
            ' the sailor-back variant of the same seam, so exactly one shoulder princess symbol is
            ' placed either way.
            Case 5
                'Shoulder Princess
                Select Case udtStyle.CollarStyle
                    Case 19, 20 'Sailor Collar
                        SymbolName = "ShoulderPrincessSailorBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "ShoulderPrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' The armhole is tested before the collar, so ArmholeType 4 uses
            ' SleevelessArmscyePrincess even with a sailor collar. Only for other armholes does
            ' CollarStyle 19 or 20 pick the sailor-back variant.
            Case 6
                'Armscye Princess
                Select Case udtStyle.ArmholeType
                    Case 4 'Sleeveless
                        SymbolName = "SleevelessArmscyePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        Select Case udtStyle.CollarStyle
                            Case 19, 20 'Sailor Collar
                                SymbolName = "ArmscyePrincessSailorBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "ArmscyePrincess"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' The action pleat runs three independent selects in turn, so it can place up to three
            ' symbols. These are a casual armhole piece (ArmholeType 2 only), always one action
            ' pleat symbol, and EmpirePrincess when ULength is 0 or 1. Example: ArmholeType 2,
            ' CollarStyle 19 and ULength 1 place CasualActionBack, then BackActionPleatSailorBack,
            ' then EmpirePrincess.
            Case 10
                'Action Pleat
                Select Case udtStyle.ArmholeType
                    Case 2 'Casual Armhole
                        SymbolName = "CasualActionBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case udtStyle.CollarStyle
                    Case 19, 20 'Sailor Collar
                        SymbolName = "BackActionPleatSailorBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "BackActionPleat"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' A ULength other than 0 or 1 places no empire line in this pass. The third pass
                ' below can still add EmpirePrincess for this BDarts value, depending on
                ' BeltedBack.
                Select Case udtStyle.ULength
                    Case 0 'Waist
                        SymbolName = "EmpirePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1 'Hip
                        SymbolName = "EmpirePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Case 8 comes after case 10 in the code, but Select Case matches by value, so the
            ' order makes no difference. The hemline is checked first, and a flared hem (2)
            ' overrides every waist fit. Otherwise WaistFit 2 and 3 pick the unfitted and
            ' semi-fitted vents, and any other WaistFit, including 0 or an unknown code, falls to
            ' the fitted vent.
            Case 8
                'Back Vent
                Select Case udtStyle.HemlineSweep
                    Case 2 'Flared
                        SymbolName = "FlaredBackVent"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 2 'Unfitted
                                SymbolName = "UnfittedBackVent"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 'Semi-Fitted
                                SymbolName = "SemiFittedBackVent"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "FittedBackVent"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

        End Select

        'If Waist darts, then place them on back
        Select Case udtStyle.BDarts
            ' The options listed here are those without a princess seam, vent or pleat; 5, 6, 8
            ' and 10 are left out, so seamed backs never also get torso darts. Option 9 appears
            ' here although the first pass places nothing for it, so it produces waist darts
            ' alone.
            Case 0, 1, 2, 3, 4, 9
                ' Only the counts 1 and 2 are handled; 0, 3 or any other NumBTorsoDarts places no
                ' torso darts. Upper waist darts are placed for every handled count, while the
                ' matching lower waist darts depend on the style name test below.
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        'Upper Waist Darts
                        SymbolName = "UpperWaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' For Peplum and Tail Coat styles only the upper dart is drawn, and the
                        ' lower WaistDart symbol is left off. Every other style name draws both.
                        If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                            'Waist Dart
                            SymbolName = "WaistDart1"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End If

                    ' Two darts place both numbered symbols of each kind, 1 and 2, instead of one
                    ' symbol picked by the count. Compare the pants sloper, where the count picks
                    ' a single WaistDart symbol.
                    Case 2
                        'Upper Waist Darts
                        SymbolName = "UpperWaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "UpperWaistDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                            'Waist Dart
                            SymbolName = "WaistDart1"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "WaistDart2"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End If

                End Select

        End Select

        'If PrincessSeam, Empire, Shoulder Princess, or Action Pleat then must be Bodice style
        Select Case udtStyle.BDarts
            ' Empire and princess lines apply only to the seamed options 5, 6, 8 and 10, which the
            ' waist dart pass excludes. So no BDarts value gets both torso darts and these seam
            ' lines, and 7 gets neither.
            Case 5, 6, 8, 10

                'Check Belting for Empire Princess
                If udtStyle.BeltedBack = False Then

                    'Empire Princess
                    SymbolName = "EmpirePrincess"
                    ' Only an unbelted back draws the empire line here. For BDarts 10 with ULength
                    ' 0 or 1, this placement follows the EmpirePrincess already placed in the
                    ' first pass.
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End If

                'Check Belting for other Princess
                If giGarmentType <> 5 And udtStyle.BeltedFront = False And udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then

                    'Princess Short
                    SymbolName = "PrincessShort"
                    ' The princess short seam needs all three conditions: a garment type other
                    ' than 5, an unbelted front, and a style other than Peplum or Tail Coat. The
                    ' knee and long pieces below are placed only after it and inside the same
                    ' condition.
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' iLength is a module field, not a parameter. In this file it is only assigned
                    ' at the top of CYVERAGetSleeveBackDrawing, from udtStyle.SleeveLenOption, so the
                    ' princess length below follows the current sleeve length only if the sleeve
                    ' drawing ran first for the same style. Until then it holds whatever was last
                    ' stored, which is 0 before any assignment.
                    Select Case iLength
                        ' The longer pieces add up: iLength 2 adds only the knee piece and 3 adds
                        ' knee and long. 1, 4 or any other value adds nothing beyond
                        ' PrincessShort.
                        Case 2 'Elbow
                            'Princess Knee
                            SymbolName = "PrincessKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'Med
                            'Princess Knee
                            SymbolName = "PrincessKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            'Princess Long
                            SymbolName = "PrincessLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

        End Select

    End Sub

#End Region

#Region "Slopers"

    ''' <summary>
    ''' Replaces the back canvas with a fitting sloper. The canvas is hidden and cleared first, then
    ''' one base pattern is chosen by style name, its darts are added, and the view is fitted and
    ''' shown. Unlike the other routines here, it does not read iLength and does not call the darts,
    ''' sleeve or cuff drawings. A style name matching none of the three cases leaves a cleared,
    ''' empty canvas that is still zoomed and made visible.
    ''' </summary>
    Friend Sub CYVERAGetSloperBackDrawing()

        'Make DrawBackCAD invisible
        gsDrawBackCAD.Visible = False

        'Clear DrawBackCAD& reset controls
        gsDrawBackCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                'Draw Sloper Back
                SymbolName = "ShirtBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                'Draw Waist Dart
                SymbolName = "SheathWaistDart1"
                ' The shirt sloper always draws one sheath waist dart, whatever NumBTorsoDarts or
                ' NumBWaistDarts holds, and it does so before any bodice dart.
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                'Draw Bodice Darts
                Select Case udtStyle.BDarts
                    Case 1 'Shoulder
                        SymbolName = "BShoulderDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2 'Neckline
                        SymbolName = "BNecklineDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3 'Armscye
                        SymbolName = "BArmscyeDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4 'Center (Allowed for backs)
                        SymbolName = "BCenterDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Fitting Pants"
                'Draw Sloper Back
                SymbolName = "PantsBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                'Draw Waist Darts
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Fitting Leotard"
                'Draw Sloper Back
                SymbolName = "LeotardBack"
                ' The leotard sloper is the base shape only; no dart or collar field is read for
                ' it.
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        'Deselect All
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        'Zoom to fit
        gsDrawBackCAD.ZoomAllTool()

        'Make DrawBackCAD visible
        gsDrawBackCAD.Visible = True

        gsDrawBackCAD.ZoomAllTool()

    End Sub

#End Region

#Region "Sleeve Drawing"

    ''' <summary>
    ''' Adds the back sleeve for udtStyle.SleeveStyle on top of whatever the canvas already holds,
    ''' since nothing here clears it. Most styles pick a symbol from the length codes 1 to 4 in
    ''' iLength (short, elbow, medium and long symbols). Some add a second overlay, such as a slash,
    ''' pleat or placket label. Every path, including styles that draw nothing, ends in the cuff
    ''' drawing call.
    ''' </summary>
    Friend Sub CYVERAGetSleeveBackDrawing()

        ' Also read later by CYVERAGetBackDartsDrawing for princess seam length, so this assignment
        ' affects the body drawing too.
        iLength = udtStyle.SleeveLenOption

        Select Case udtStyle.SleeveStyle
            'SET-IN SLEEVE STYLES
            Case 2, 17, 20, 21
                ' Detachable set-in sleeves are drawn only at lengths 3 and 4, as convertible
                ' symbols. A detachable sleeve with iLength 1, 2 or any other value draws no
                ' sleeve shape.
                If udtStyle.SleeveDetachable = True Then
                    Select Case iLength
                        Case 3
                            'Draw Convertible Locking Med
                            SymbolName = "SetInConvertibleMedBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            'Draw Convertible Locking Long
                            SymbolName = "SetInConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Else

                    Select Case iLength
                        Case 1
                            ' SleeveSeam 6 swaps the plain set-in shape for the flared one of the
                            ' same length, and every other seam value uses the set-in symbol. The
                            ' same seam test repeats at each length, and again in the later set-in
                            ' and pleated branches.
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    'Draw Short Flared Sleeve
                                    SymbolName = "FlaredSleeveShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    'Draw Short Set-In
                                    SymbolName = "SetInShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    'Draw Short Flared Sleeve
                                    SymbolName = "FlaredSleeveElbow"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    'Draw Short Set-In
                                    SymbolName = "SetInElbow"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    'Draw Short Flared Sleeve
                                    SymbolName = "FlaredSleeveMed"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    'Draw Short Set-In
                                    SymbolName = "SetInMed"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    'Draw Short Flared Sleeve
                                    SymbolName = "FlaredSleeveLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    'Draw Short Set-In
                                    SymbolName = "SetInLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                End If

            ' Bell and bishop sleeves depend only on iLength; seam and armhole fields are not
            ' read, and a length outside 1 to 4 draws nothing.
            Case 5
                Select Case iLength
                    Case 1
                        'Draw Bell Sleeve
                        SymbolName = "BellShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        'Draw Bell Sleeve
                        SymbolName = "BellElbow"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        'Draw Bell Sleeve
                        SymbolName = "BellMed"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        'Draw Bell Sleeve
                        SymbolName = "BellLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 26
                Select Case iLength
                    Case 1
                        'Draw Bishop Sleeve
                        SymbolName = "BishopShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        'Draw Bishop Sleeve
                        SymbolName = "BishopElbow"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        'Draw Bishop Sleeve
                        SymbolName = "BishopMed"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        'Draw Bishop Sleeve
                        SymbolName = "BishopLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' These styles draw the same set-in or flared shapes as the set-in group above, but
            ' SleeveDetachable is not read, and each length adds a sleeve slash overlay.
            ' ArmholeType 1 gives the classic slash, 2 or 3 the casual slash, and any other
            ' armhole, such as 4, no slash.
            Case 6, 9, 16
                'SET-IN SLEEVE STYLES
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                'Draw Short Flared Sleeve
                                SymbolName = "FlaredSleeveShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                'Draw Short Set-In
                                SymbolName = "SetInShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' Example: SleeveStyle 9, iLength 1, SleeveSeam 0 and ArmholeType 2 place
                        ' SetInShort and then CasualSplitShort.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                'PST Classic Sleeve Slash
                                SymbolName = "ClassicSplitShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2, 3
                                'PST Casual Sleeve Slash
                                SymbolName = "CasualSplitShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                'Draw Short Flared Sleeve
                                SymbolName = "FlaredSleeveElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                'Draw Short Set-In
                                SymbolName = "SetInElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                'PST Classic Sleeve Slash
                                SymbolName = "ClassicSplitElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2, 3
                                'PST Casual Sleeve Slash
                                SymbolName = "CasualSplitElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                'Draw Short Flared Sleeve
                                SymbolName = "FlaredSleeveMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                'Draw Short Set-In
                                SymbolName = "SetInMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                'PST Classic Sleeve Slash
                                SymbolName = "ClassicSplitMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2, 3
                                'PST Casual Sleeve Slash
                                SymbolName = "CasualSplitMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                'Draw Short Flared Sleeve
                                SymbolName = "FlaredSleeveLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                'Draw Short Set-In
                                SymbolName = "SetInLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                'PST Classic Sleeve Slash
                                SymbolName = "ClassicSplitLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2, 3
                                'PST Casual Sleeve Slash
                                SymbolName = "CasualSplitLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Short cap and cap sleeves ignore iLength, seam and armhole, and place one fixed
            ' symbol each.
            Case 31
                'Short Cap
                SymbolName = "ShortCap"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7 'Cap
                SymbolName = "Cap"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Pleated sleeves branch on the armhole before the length. ArmholeType 1 uses classic
            ' pleat overlays and 2 or 3 casual ones; any other armhole draws nothing, not even the
            ' sleeve body. Within each, the sleeve body is placed first and the pleat overlay for
            ' the same length after it.
            Case 11, 44 'Classic or Casual Pleated
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2, 3
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedElbow"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedMed"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        'Draw Short Flared Sleeve
                                        SymbolName = "FlaredSleeveLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        'Draw Short Set-In
                                        SymbolName = "SetInLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Shrug is matched by style name before any kimono handling, so a shrug with a kimono
            ' sleeve style is drawn with set-in symbols, not kimono ones.
            Case 22, 23 'Kimono
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug sleeve uses one convertible symbol for every length.
                        ' The other detachable branches draw only at lengths 3 and 4.
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConv"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Else
                            ' Shrug set-in lengths never use the flared variant, because
                            ' SleeveSeam is not read in this branch; a length outside 1 to 4
                            ' places nothing.
                            Select Case iLength
                                Case 1
                                    'Draw Short Set-In
                                    SymbolName = "SetInShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    'Draw Short Set-In
                                    SymbolName = "SetInElbow"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    'Draw Short Set-In
                                    SymbolName = "SetInMed"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    'Draw Short Set-In
                                    SymbolName = "SetInLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        End If

                    Case Else
                        ' Detachable kimono sleeves are drawn only at lengths 3 and 4, each with
                        ' its own shoulder placket label when ShoulderPlacket is set. Lengths 1
                        ' and 2 place nothing, not even a label.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3
                                    'Kimono Convertible Sleeve
                                    SymbolName = "KimonoConvertibleMedBack"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    'Labels
                                    If udtStyle.ShoulderPlacket = True Then
                                        'Show Shoulder Placket Labels
                                        SymbolName = "SpKimonoConvMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End If

                                Case 4
                                    'Kimono Convertible Sleeve
                                    SymbolName = "KimonoConvertibleBack"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    'Labels
                                    If udtStyle.ShoulderPlacket = True Then
                                        'Show Shoulder Placket Labels
                                        SymbolName = "SpKimonoConvBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End If

                            End Select

                        Else

                            Select Case iLength
                                Case 1
                                    'Draw Kimono Short
                                    SymbolName = "KimonoShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    'Draw 3/4 sleeve
                                    SymbolName = "KimonoElbow"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    'Draw 5/8 sleeve
                                    SymbolName = "KimonoMed"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    'Draw Kimono Long
                                    SymbolName = "KimonoLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            ' Placket labels come in left and right pairs for each length. This
                            ' select reads udtStyle.SleeveLenOption directly, the field iLength
                            ' was copied from at the top; for length 3 it places SpLeftMed and
                            ' SpRightMed after KimonoMed. A length outside 1 to 4 places neither a
                            ' kimono shape nor labels.
                            If udtStyle.ShoulderPlacket = True Then

                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLeftLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "SpRightLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "SpLeftMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "SpRightMed"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "SpLeftElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "SpRightElbow"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SpLeftShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "SpRightShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            End If

                        End If

                End Select

            ' These sleeve style codes are matched by empty cases. Like any code not listed at
            ' all, they place no sleeve symbol and go straight on to the cuff call.
            Case 3
            Case 4
            Case 8
            Case 10
            Case 12
            Case 13
            Case 14
            Case 15
            Case 18
            Case 19
            Case 24
            Case 25

        End Select

        'See if Sleeve Cuff
        Call CYVERAGetSleeveCuffBackDrawing()

    End Sub

#End Region

End Module
