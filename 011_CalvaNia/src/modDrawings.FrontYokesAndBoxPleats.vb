' Picks named drawing symbols for a garment's front yoke, centre-front box pleat, kick pleat and
' side pleats, and places each one at the shared point dpP0 through PlaceDrawingSymbolBP. Every
' placement first writes the module-level SymbolName and then passes it on, so symbols go down in
' the same order as the calls. The choice is driven by the style fields in udtStyle, udtStyleText
' and udtSetting, the garment type giGarmentType, and the length code iLength.
' GetFrontBoxPleatDrawing is the only code here that assigns iLength, through GetDrawingLength().
' GetYokeFrontDrawing reads iLength but never sets it, so its extension symbols depend on iLength
' already holding the current length code.
Partial Module modDrawings

#Region "Variable Declarations"

#End Region

#Region "Yoke"
    ''' <summary>
    ''' Draws the yoke outline and, when the yoke has gathers, a matching gathers symbol. It then
    ''' adds the centre-front pleat and pleat extension symbols that go with that yoke seam. The
    ''' yoke seam picks the family of symbols, YokeStyle picks straight, curved or vee within it,
    ''' and for seams 1 and 2 ArmholeType picks the casual, sleeveless or default variant.
    ''' </summary>
    Private Sub GetYokeFrontDrawing()
        'Yoke Drawing 
        Select Case udtStyle.YokeSeam
            ' The tux seam never adds a gathers symbol, whatever YokeGathers holds, and a
            ' YokeStyle outside 1 to 3 places nothing for the yoke.
            Case 5
                'Tux Drawing
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "TuxStraightYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "TuxCurvedYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "TuxVeeYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' The neckline seam ignores YokeStyle, so every style draws the same yoke, with
            ' gathers added only when udtSetting.YokeGathers is positive.
            Case 4
                SymbolName = "NecklineYoke"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                'If the yoke gathers is set in Body Change.. use it
                If udtSetting.YokeGathers > 0 Then
                    SymbolName = "NeckYokeGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' On the chest seam, style 1 maps to straight, 2 to curved and 3 to vee, and each
            ' style has its own gathers symbol.
            Case 3
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "ChestYokeStraight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestStraightGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "ChestYokeCurved"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestCurvedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        SymbolName = "ChestYokeVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestVeeGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' On the shoulder seam only styles 1 and 2 are handled: style 2 places the curved
            ' symbols, style 1 the vee symbols, and style 3 places no yoke at all. ArmholeType 2
            ' and 3 share the casual variant, 4 uses the sleeveless variant, and any other value
            ' uses the plain one.
            Case 2
                Select Case udtStyle.YokeStyle
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                SymbolName = "ShoulderCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 1
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderveeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

            ' On the armscye seam, styles 1, 2 and 3 map to straight, curved and vee, and each is
            ' split again by ArmholeType in the same way as the shoulder seam.
            Case 1
                Select Case udtStyle.YokeStyle
                    Case 1
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' For the straight armscye yoke, FDarts = 1 also triggers the
                                ' gathers symbol. For example, YokeSeam 1, YokeStyle 1,
                                ' ArmholeType 4, YokeGathers 0 and FDarts 1 places
                                ' ArmscyeSleevelessStraightYoke and then ArmscyeStraightGathers.
                                If udtSetting.YokeGathers > 0 Or udtStyle.FDarts = 1 Then
                                    SymbolName = "ArmStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Or udtStyle.FDarts = 1 Then
                                    ' The sleeveless and default straight branches add the same
                                    ' gathers symbol, and only the casual branch above uses a
                                    ' different one.
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                SymbolName = "ArmscyeStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Or udtStyle.FDarts = 1 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' The curved and vee armscye branches test YokeGathers alone, so FDarts has no
                    ' effect on their gathers.
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                SymbolName = "ArmscyeCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 3
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                SymbolName = "ArmscyeVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

        End Select  'seam

        ' The pleat symbol is chosen by yoke seam and yoke style, not by pleat shape. FYoke is not
        ' tested here, so this block runs whenever CFBoxPleat is True.
        If udtStyle.CFBoxPleat = True Then
            Select Case udtStyle.YokeSeam
                Case 5
                    'Tux - dinner jacket
                    SymbolName = "YokePleatTuxedoWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' On the chest seam, styles 2 and 3 share the curved pleat, and style 1 or any
                ' other value falls through to the straight one.
                Case 3
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            'Yoke is curved, box pleat is either straight or curved
                            'Pleat drawing symbols correspond to the type of yoke - not the type of pleat
                            SymbolName = "YokePleatChestCurved"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "YokePleatChestStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' The neckline seam is the only one that places an extra neckline opening symbol
                ' alongside its pleat.
                Case 4
                    'yoke is on neckseam - use YokePleatWaist - it's the tapered straight drawing
                    SymbolName = "YokePleatWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 2
                    'yoke is curved and box pleat is curved
                    SymbolName = "YokePleatCurved"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' On the armscye seam, curved and vee yokes get the same curved pleat as the
                ' shoulder seam, and any other style gets the waist pleat used by the neckline
                ' seam.
                Case 1
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatCurved"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "YokePleatWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select  'YokeSeam

            'Draw the drawing for the Box Pleat Extension
            SymbolName = "BoxPleatExtShort"
            PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' iLength is read here but not assigned, so it must hold the current length code
            ' before this method runs.
            Select Case iLength
                Case 3
                    SymbolName = "BoxPleatExtLong"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 2
                    SymbolName = "BoxPleatExtKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If  'udtstyle.CFBoxPleat
    End Sub


#End Region

#Region "Front and Back Box Pleats"
    ''' <summary>
    ''' Draws front pleats for garments without a front yoke, chosen by garment type. The top style
    ''' or collar picks the pleat body and any front opening symbol, and iLength picks the extension
    ''' length. Kick pleats and side pleats are handled for the skirt and dress garment types.
    ''' </summary>
    Friend Sub GetFrontBoxPleatDrawing()

        ' Refreshing iLength comes first because every branch below reads it. Because iLength is
        ' module-level, GetYokeFrontDrawing also sees the value set here.
        iLength = GetDrawingLength()

        ' Garment types other than 2, 3, 4, 7 and 8 place nothing, but iLength has still been
        ' updated.
        Select Case giGarmentType
            Case 3
                If udtStyle.CFBoxPleat Then
                    ' When FYoke is set, nothing is placed here for the centre-front pleat.
                    ' GetYokeFrontDrawing has its own pleat and extension branch keyed to the yoke
                    ' seam.
                    If Not udtStyle.FYoke Then
                        ' The top style text is matched as whole strings. Each named style places
                        ' a neckline or opening symbol first and then the empire or jewel pleat
                        ' body. For example, "Bib Top" places FOpenSunSqNeck and then
                        ' EmpireBoxPleat.
                        Select Case udtStyleText.UStyle
                            Case "Strapless"
                                SymbolName = "StraplessStraightFrontSeam"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                'empire
                                SymbolName = "EmpireBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case "Bib Top", "Sundress"
                                SymbolName = "FOpenSunSqNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                'jewel neck
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case "Strapped", "Off Shoulder"
                                'strapped
                                SymbolName = "OpenStrappedScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                'jewel neck
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Unnamed top styles fall back to the collar. Collar 32 draws the
                            ' empire pleat, and every other collar draws the jewel-neck pleat.
                            Case Else
                                Select Case udtStyle.CollarStyle
                                    Case 32
                                        ' When collar 32 is combined with ULength 3, no pleat body
                                        ' symbol is placed at all, but the extensions below are
                                        ' still drawn.
                                        If udtStyle.ULength <> 3 Then
                                            SymbolName = "BoxPleatEmpire"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If

                                    Case Else
                                        'jewel neck
                                        SymbolName = "JewelBoxPleat"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select  'top
                        ' As in the yoke method, the short extension is always laid down and long
                        ' or knee is added on top. For example, iLength 2 places BoxPleatExtShort
                        ' and then BoxPleatExtKnee.
                        SymbolName = "BoxPleatExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    End If 'fyoke
                End If 'CFBoxPleat

            Case 8
                If udtStyle.CFBoxPleat Then
                    ' This branch does not test FYoke, and the lower style text picks between the
                    ' hip-hugger pleat and the generic pleat.
                    Select Case udtStyleText.LStyle
                        Case "Jeans", "Hip Hugger"
                            'hip hugger box pleat
                            SymbolName = "HipHuggerBoxPleat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            'generic box pleat
                            SymbolName = "BoxPleat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    ' Unlike the other branches, exactly one extension is placed here. For
                    ' example, iLength 2 places only BoxPleatExtKnee, and any value other than 2
                    ' or 3 places only BoxPleatExtShort.
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BoxPleatExtShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If 'udtstyle.CFBoxPleat

                ' The kick pleat is independent of CFBoxPleat. It places one symbol by length,
                ' with any value other than 3 or 2 treated as short.
                If udtStyle.FKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If

                ' Side pleats place one base symbol by length. A "Gored" lower style adds the
                ' princess variant for that length, and two gores add the panel variant as well.
                If udtStyle.SsBoxPleat Then

                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    ' The panel symbol is reached only inside the "Gored" case, so
                                    ' NumGores is ignored for other lower styles.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                End If

            ' For these garment types, the collar-based pleat body is placed before the top-style
            ' opening symbol, which is the reverse of the order used for type 3.
            Case 2, 4, 7
                If udtStyle.CFBoxPleat Then
                    If Not udtStyle.FYoke Then
                        Select Case udtStyle.CollarStyle

                            ' As in type 3, collar 32 with ULength 3 places no pleat body, while
                            ' the opening and extensions below still follow.
                            Case 32
                                If udtStyle.ULength <> 3 Then
                                    SymbolName = "BoxPleatEmpire"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case Else
                                'jewel neck
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Top styles other than the three named here add no opening symbol, and
                        ' their pleat body comes only from the collar choice above.
                        Select Case udtStyleText.UStyle
                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case "Sundress"
                                SymbolName = "StraplessVFrontSeam"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case "Peasant"
                                SymbolName = "FOpenPeasant"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                        ' The extension is layered in the same way as for type 3: the short piece
                        ' is always placed, with long or knee added on top.
                        SymbolName = "BoxPleatExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    End If
                End If

                ' The kick pleat logic matches the type 8 branch and does not depend on CFBoxPleat
                ' or FYoke.
                If udtStyle.FKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' For these garment types, side pleat variants follow the front dart code FDarts
                ' instead of the lower style and gore count.
                If udtStyle.SsBoxPleat Then

                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' FDarts 8, 9, 12 and 13 add the princess side pleat, and the separate
                            ' test below adds the panel pleat only for 13. So FDarts 13 with
                            ' iLength 3 places SidePleatLong, SidePleatPrincessLong and
                            ' SidePleatPanelLong.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)


                            ' The dart codes for the knee length are the same as for the long
                            ' length: the princess variant for 8, 9, 12 and 13.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Only dart code 13 adds the knee panel on top of the princess
                            ' variant.
                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Any length other than 3 or 2 uses the short symbols, with the same
                            ' dart code rules for the princess and panel variants.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                End If

        End Select
    End Sub

#End Region

End Module
