' Builds a garment sketch by choosing named drawing symbols from the current style settings and
' placing each one at dpP0 through PlaceDrawingSymbolBP. Every routine reads shared module-level
' state (udtStyle, udtStyleText, udtSetting, giGarmentType and iLength) and sets the shared
' SymbolName just before each placement call. Symbols are added on top of one another rather than
' replaced, so one routine often places several pieces, such as a yoke followed by its gathers, or
' a short pleat extension followed by a longer one. GetFrontBoxPleatDrawing assigns iLength from
' GetDrawingLength, but GetYokeFrontDrawing only reads iLength, so it uses whatever value was last
' assigned. A code that matches no Case places nothing and raises no error.
Imports System.Math
Imports CADEngineCameo.NET
Imports FocusedTextBox.FocusedTextBox
Imports PLMSolution

Partial Module modDrawings

    ''' <summary>
    ''' Places one leotard leg-cut symbol. FDarts = 2 selects the "Princess" variants of leg styles
    ''' 1 to 4, and every other FDarts value selects the plain variants. For example, FDarts 2 with
    ''' LeotardLegStyle 3 places PrincessHighCut, while FDarts 0 with the same leg style places
    ''' HighCut.
    ''' </summary>
    Friend Sub GetLeotardLegStyleDrawing()

        Select Case udtStyle.FDarts

            Case 2
                Select Case udtStyle.LeotardLegStyle
                    Case 1
                        SymbolName = "PrincessHipCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PrincessHighHipCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PrincessHighCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PrincessThighCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Covers every FDarts value except 2, including 0 and 1, so all of those share the
            ' plain leg-cut symbols.
            Case Else
                Select Case udtStyle.LeotardLegStyle
                    Case 1
                        SymbolName = "HipCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighHipCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HighCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ThighCut"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' LittleBoy is reachable only outside the FDarts = 2 branch. A princess
                    ' leotard with leg style 5 places no leg symbol at all.
                    Case 5
                        SymbolName = "LittleBoy"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front yoke in two independent stages. The first stage picks a yoke symbol from
    ''' YokeSeam (the yoke's position family), then YokeStyle (its shape), then usually ArmholeType,
    ''' and adds a matching gathers symbol when YokeGathers is positive. The second stage runs
    ''' whenever CFBoxPleat is set and places a pleat top chosen by YokeSeam, followed by the pleat
    ''' extensions for the current iLength.
    ''' </summary>
    Private Sub GetYokeFrontDrawing()

        ' YokeSeam values outside 1 to 5 place no yoke symbol, but the CFBoxPleat stage below
        ' still runs.
        Select Case udtStyle.YokeSeam
            ' The tuxedo yoke family never places a gathers symbol, whatever YokeGathers holds.
            Case 5
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "TuxStraightYoke"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TuxCurvedYoke"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TuxVeeYoke"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The neckline yoke ignores YokeStyle and ArmholeType completely: it places one yoke
            ' symbol and, at most, one gathers symbol.
            Case 4
                SymbolName = "NecklineYoke"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Only a strictly positive YokeGathers adds gathers, so zero or a negative value
                ' leaves the yoke plain.
                If udtSetting.YokeGathers > 0 Then
                    SymbolName = "NeckYokeGathers"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Chest yokes handle YokeStyle 1 to 3 only. Because each gathers test sits inside its
            ' own YokeStyle case, any other style places neither a yoke nor gathers.
            Case 3
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "ChestYokeStraight"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestStraightGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "ChestYokeCurved"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestCurvedGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        SymbolName = "ChestYokeVee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestVeeGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' Only YokeStyle 2 selects the curved shoulder yoke. Every other value, including 1
            ' and 3, falls through to the vee branch. For example, YokeStyle 1 with ArmholeType 4
            ' places ShoulderSleevelessVeeYoke.
            Case 2
                Select Case udtStyle.YokeStyle
                    Case 2
                        ' ArmholeType 2 and 3 share the casual variant and 4 selects the
                        ' sleeveless variant. Any other value, including 1 and 0, uses the default
                        ' shoulder yoke.
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case Else
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualVeeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessVeeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderveeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

            ' Armscye yokes cover YokeStyle 1 to 4, with the same three-way ArmholeType split as
            ' the shoulder family. A YokeStyle outside that range places nothing in this family.
            Case 1
                Select Case udtStyle.YokeStyle
                    Case 1
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualStraightYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmStraightGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeStraightYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeCurvedYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeCurvedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 3
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualVeeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessVeeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeVeeYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeVeeGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' For the tie-front yoke, the gathers test sits after the armhole choice
                    ' rather than inside it. As a result, a single TieFrontGathers symbol serves
                    ' all three armhole variants.
                    Case 4
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualTieFrontYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessTieFrontYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TieFrontYoke"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "TieFrontGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
        End Select

        ' The pleat stage does not depend on whether a yoke symbol was placed above. It adds a
        ' pleat top chosen by YokeSeam, always adds the short extension, and then adds a longer
        ' extension on top of it when the length calls for one.
        If udtStyle.CFBoxPleat Then
            Select Case udtStyle.YokeSeam
                Case 5
                    SymbolName = "YokePleatTuxedoWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Chest yokes share one curved pleat top between YokeStyle 2 and 3. Every other
                ' YokeStyle gets the straight pleat top.
                Case 3
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatChestCurved"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "YokePleatChestStraight"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The neckline-yoke pleat also places an open jewel neckline symbol after the
                ' pleat top.
                Case 4
                    SymbolName = "YokePleatWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenJewel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "YokePleatCurved"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The armscye family compares the upper-style text against "Dolman" to select
                ' shortened pleat tops. In both the Dolman and non-Dolman branches, YokeStyle 2
                ' and 3 count as curved and all other styles as straight.
                Case 1
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatDolmanCurvedShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatDolmanShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatCurved"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatWaist"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select
            ' This symbol is placed for every YokeSeam value, matched or not, and serves as the
            ' base extension under any longer one.
            SymbolName = "BoxPleatExtShort"
            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' iLength is not assigned in this routine. An iLength of 3 places BoxPleatExtLong on
            ' top of the short extension, 2 places BoxPleatExtKnee, and any other value leaves
            ' only the short extension.
            Select Case iLength
                Case 3
                    SymbolName = "BoxPleatExtLong"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "BoxPleatExtKnee"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Places the front box, kick and side pleat symbols for the current garment type. iLength is
    ''' refreshed first, so every branch below sees the current length. The set of pleat features
    ''' each garment type checks differs, as do the rules that decide how the extension symbols
    ''' combine.
    ''' </summary>
    Friend Sub GetFrontBoxPleatDrawing()

        ' The branches below test only the values 3 and 2, so any other result from
        ' GetDrawingLength is drawn as the short length.
        iLength = GetDrawingLength()
        Select Case giGarmentType
            ' Garment type 3 draws its box pleat whenever there is no front yoke. Unlike type 8,
            ' it never tests CFBoxPleat. Several upper styles first place a neckline-opening
            ' symbol and then the pleat top.
            Case 3
                If Not udtStyle.FYoke Then
                    Select Case udtStyleText.UStyle
                        Case "Bib Top", "Sundress"
                            SymbolName = "FOpenSunSqNeck"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Tie Top"
                            SymbolName = "FOpenScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Strapped", "Off Shoulder"
                            SymbolName = "OpenStrappedScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "JewelBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The extensions here are additive. For example, iLength 3 places both
                    ' BoxPleatExtShort and BoxPleatExtLong.
                    SymbolName = "BoxPleatExtShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            ' Garment type 8 treats the centre-front box pleat, the kick pleat and the side pleats
            ' as independent flags, so any combination of them can be drawn together.
            Case 8
                If udtStyle.CFBoxPleat Then
                    Select Case udtStyleText.LStyle
                        Case "Jeans", "Hip Hugger"
                            ' "Jeans" and "Hip Hugger" lower styles use a lower-set pleat top, and
                            ' all other lower styles use the standard one.
                            SymbolName = "HipHuggerBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Unlike the additive extensions in the other branches, exactly one extension
                    ' is placed here. For example, iLength 3 places only BoxPleatExtLong and no
                    ' short extension.
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleatExtShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The kick pleat is a single symbol per length, and any length other than 2 or 3
                ' uses the short version.
                If udtStyle.FKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Each length places its side pleat and, for a "Gored" lower style, a
                ' princess-line pleat as well. NumGores = 2 adds a panel pleat on top of both. For
                ' example, iLength 2 with a Gored style and two gores places SidePleatKnee,
                ' SidePleatPrincessKnee and SidePleatPanelKnee.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
            ' Garment type 14 draws the pleat only without a front yoke, and its extension logic
            ' handles only the knee length. An iLength of 3 therefore shows just the short
            ' extension.
            Case 14
                If Not udtStyle.FYoke Then
                    Select Case udtStyleText.UStyle
                        ' In this branch the Tie Top places the pleat top before the scoop
                        ' opening, which is the reverse of the order used for garment type 3.
                        Case "Tie Top"
                            SymbolName = "JewelBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The Sundress replaces the jewel pleat top with its own pleat symbol and
                        ' adds no separate neckline-opening symbol.
                        Case "Sundress"
                            SymbolName = "SundressBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "JewelBoxPleat"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "BoxPleatExtShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            ' Garment types 2 and 4 always place the jewel pleat top first. They then add an
            ' opening symbol for three specific upper styles only, and all other styles get no
            ' opening symbol.
            Case 2, 4
                If Not udtStyle.FYoke Then
                    SymbolName = "JewelBoxPleat"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.UStyle
                        Case "Tie Top"
                            SymbolName = "FOpenScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Sundress"
                            SymbolName = "StraplessVFrontSeam"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Peasant"
                            SymbolName = "FOpenPeasant"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' This uses the same additive extension rule as garment type 3, so the long
                    ' and knee symbols sit on top of the short one.
                    SymbolName = "BoxPleatExtShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The kick pleat is independent of the front yoke, so it can be drawn even when
                ' the box pleat above is skipped.
                If udtStyle.FKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' For these garment types, the princess side pleat depends on FDarts being 1 or 2
                ' rather than on the lower-style text used for type 8.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.FDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.FDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessKnee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.FDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Garment types 5, 6 and 7 are matched but place nothing, which is the same outcome as
            ' any garment type that is not listed.
            Case 5
            Case 6
            Case 7
        End Select
    End Sub

    ''' <summary>
    ''' Places armhole symbols unless the sleeve style is 16 or 20, or the upper style is one of the
    ''' listed exceptions. In the remaining cases, sleeve style 21 or 7 forces the classic armhole.
    ''' Otherwise neckline 22 or 23 splits the armhole into upper and lower pieces, and all other
    ''' necklines fall back to a symbol chosen by ArmholeType.
    ''' </summary>
    Private Sub GetArmholeStyleDrawing()
        If udtStyle.SleeveStyle <> 16 And udtStyle.SleeveStyle <> 20 Then
            Select Case udtStyleText.UStyle
                ' This empty case places no armhole symbol for these upper styles.
                Case "Tie Top", "Formal Vest", "Criss Cross", "Ballerina", "Jeans", "Bib Top"
                Case Else
                    ' Sleeve styles 21 and 7 take priority over both the neckline and ArmholeType,
                    ' and always produce the single Classic symbol.
                    If udtStyle.SleeveStyle = 21 Or udtStyle.SleeveStyle = 7 Then
                        SymbolName = "Classic"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        ' Neckline 23 always draws both armhole halves. Neckline 22 draws the
                        ' halves conditionally: with SleeveStyle 0 and the "Sundress" upper style,
                        ' it places nothing at all.
                        Select Case udtStyle.FNeckline
                            Case 23
                                SymbolName = "ClassicUpperArm"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicLowerArm"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 22
                                ' The upper half needs a positive SleeveStyle, so a zero or
                                ' negative value omits it.
                                If udtStyle.SleeveStyle > 0 Then
                                    SymbolName = "ClassicUpperArm"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                If udtStyleText.UStyle <> "Sundress" Then
                                    SymbolName = "ClassicLowerArm"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                ' ArmholeType 2 and 3 both map to the Casual symbol. Values
                                ' outside 1 to 5, including 0, place no armhole symbol.
                                Select Case udtStyle.ArmholeType
                                    Case 1
                                        SymbolName = "Classic"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Casual"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Casual"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        ' A "Jumper" with a sleeveless armhole gets no armhole
                                        ' symbol, while every other upper style here gets
                                        ' Sleeveless.
                                        If udtStyleText.UStyle <> "Jumper" Then
                                            SymbolName = "Sleeveless"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case 5
                                        SymbolName = "StraightArm"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
            End Select
        End If

    End Sub

End Module
