Partial Module modPatterns

    Friend Sub DrawJacket()

        ' The canvas stays hidden while the pieces are built. The only place it is shown again is
        ' the check at the end of this routine, so in release mode it stays hidden unless
        ' InterfaceStyle is 1.
        gActiveCAD.Visible = False

        ' Flags Used In Building Pattern :P.
        ' Type  0 = Pattern Unfolded
        ' Type  1 = Pattern Folded
        ' Type  2 = Facing Unfolded
        ' Type  3 = Facing Folded
        ' Type  4 = Front Lining Unfolded
        ' Type  5 = Front Lining Folded
        ' Type  6 = Interface Unfolded
        ' Type  7 = Interface Folded
        ' Type  8 = Pocket Unfolded
        ' Type  9 = Pocket Folded
        ' Type 10 = Back Lining Unfolded
        ' Type 11 = Back Lining Folded

        ' Template Options
        ' First Character Of String Determines The Callout
        ' R = Flags This As A Right Hand Barrel Construct
        'Ending Characters Of String Determines Pattern Series
        ' N = Notes Series
        ' G = Grade Series
        ' B = Body Series
        ' A = Arm Series
        ' S = Scale Series
        ' P = Pocket Series
        ' L = Lining Series

        ' Template Example
        ' RF0.0 = Right Hand Body Front
        ' BA3.1 = Left Lower Sleeve
        ' SN1.3 = Left Pattern Weight Notes
        ' SG1.4 = Left Grading Notes

        ' Clear The Drawing
        gActiveCAD.ClearDrawing()
        ' Both side values are reset before any template runs, so values left from a previous
        ' build do not carry into this one.
        giFBodySide = 0
        giBBodySide = 0

        ' Call Style Template
        Select Case udtStyleText.UStyle

            ' Front dart values not listed below draw no front piece; the back is still chosen
            ' separately.
            Case "Classic", "Weskit", "Scarf Wrap", "Princess"

                ' Create Front Body Template
                Select Case udtStyle.FDarts
                    Case 0
                        SheathNoDartsFront()
                    Case 16
                        SheathSideWaistFront()
                    Case 1, 2
                        SheathFront()
                    Case 3
                        SheathWaistFront()
                    Case 4, 5, 6, 7
                        SheathFront()
                    Case 8
                        SheathShoulderPrincessFront()
                    Case 9
                        SheathArmscyePrincessFront()
                    Case 12
                        SheathNecklinePrincessFront()
                    Case 10
                        SheathPanelStyleFront()
                    Case 11
                        SheathGathersFront()
                    Case 13
                        SheathPrincessPanelFront()
                End Select

                ' Front option 10 (panel style) draws no back template in this branch.
                If udtStyle.FDarts <> 10 Then

                    ' Create Back Body Template
                    Select Case udtStyle.BDarts
                        ' For these back options the back follows the front. A gathers front (11)
                        ' gets the matching gathers back, and every other front gets the plain
                        ' back.
                        Case 0, 1, 2, 3, 4, 9 ' No Darts Back, Back, Back Vent Back
                            Select Case udtStyle.FDarts
                                Case 11 ' Gathers Front
                                    SheathGathersBack()
                                Case Else
                                    SheathBack()
                            End Select
                        Case 5 ' Shoulder Princess Back
                            SheathShoulderPrincessBack()
                        Case 6 ' Armscye Princess Back
                            SheathArmscyePrincessBack()
                        Case 7 ' Neckline Princess Back
                            SheathNecklinePrincessBack()
                        Case 8 ' Princess Panel Back
                            SheathPrincessPanelBack()
                    End Select

                End If

            Case "Box"

                ' Create Jacket Body Template
                BoxJacketFront()

            ' Any front option other than 4 to 7 falls back to the no-darts front. The back is
            ' always the plain sheath back, whatever BDarts holds.
            Case "Side Placket"

                ' Create Left Body Template RPBF0.1
                Select Case udtStyle.FDarts
                    Case 4, 5, 6, 7
                        SheathFront()
                    Case Else           ' No Darts Front
                        SheathNoDartsFront()
                End Select
                SheathBack()

            Case "Yoked"
                ' When the front is yoked, YokeSeam 5 is a front-only (tuxedo) choice. The back
                ' yoke has no case 5, so that value reaches the back dart selection instead.
                If udtStyle.FYoke = True Then
                    Select Case udtStyle.YokeSeam
                        Case 5
                            ' Tuxedo Front
                            SheathTuxedoYoke()
                        Case 4
                            ' Yoked No Dart Front
                            SheathNoDartNeckYokeFront()
                        Case 3
                            ' Yoked No Dart Front
                            SheathNoDartChestYokeFront()
                        Case 2
                            ' Yoked No Dart Front
                            SheathNoDartShoulderYokeFront()
                        Case Else
                            ' Select Front Darts
                            Select Case udtStyle.FDarts
                                Case 0
                                    SheathNoDartArmscyeYokeFront()
                                Case 8
                                    SheathShoulderPrincessYokedFront()
                                Case Else
                                    SheathGathersYokedFront()
                            End Select
                    End Select

                    ' The back yoke is only checked inside the front-yoke branch, and again in the
                    ' Else branch below.
                    If udtStyle.BYoke = True Then
                        Select Case udtStyle.YokeSeam
                            Case 4
                                ' Yoked No Dart Back
                                SheathNoDartNeckYokeBack()
                            Case 3
                                ' Yoked No Dart Back
                                SheathNoDartChestYokeBack()
                            Case 2
                                ' Yoked No Dart Back
                                SheathNoDartShoulderYokeBack()
                            Case Else
                                Select Case udtStyle.BDarts
                                    Case 0
                                        SheathNoDartArmscyeYokeBack()
                                    Case 5
                                        SheathShoulderPrincessYokedBack()
                                    Case Else
                                        SheathYokedBack()
                                End Select
                        End Select
                    Else
                        Select Case udtStyle.BDarts
                            Case 5
                                ' Shoulder Princess
                                SheathShoulderPrincessBack()
                            Case 6
                                ' Armscye Princess
                                SheathArmscyePrincessBack()
                            Case 7
                                ' Neckline Princess
                                SheathNecklinePrincessBack()
                            Case 8
                                ' Princess Panel Back
                                SheathPrincessPanelBack()
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 2, 16
                                        SheathBack()
                                    Case Else
                                        SheathBack()
                                End Select
                        End Select
                    End If
                Else    ' Back Yoked Only
                    ' Select Front Darts
                    Select Case udtStyle.FDarts
                        Case 0
                            SheathNoDartsFront()
                        Case 16
                            SheathSideWaistFront()
                        Case 1, 2
                            SheathFront()
                        Case 3
                            SheathWaistFront()
                        Case 4, 5, 6, 7
                            SheathFront()
                        Case 8
                            SheathShoulderPrincessFront()
                        Case 9
                            SheathArmscyePrincessFront()
                        Case 12
                            SheathNecklinePrincessFront()
                        Case 10
                            SheathPanelStyleFront()
                        Case 11
                            SheathGathersFront()
                        Case 13
                            SheathPrincessPanelFront()
                    End Select
                    ' Select Back Darts
                    If udtStyle.BYoke = True Then
                        Select Case udtStyle.YokeSeam
                            Case 4
                                ' Yoked No Dart Back
                                SheathNoDartNeckYokeBack()
                            Case 3
                                ' Yoked No Dart Back
                                SheathNoDartChestYokeBack()
                            Case 2
                                ' Yoked No Dart Back
                                SheathNoDartShoulderYokeBack()
                            Case Else
                                ' Select Back Darts
                                Select Case udtStyle.BDarts
                                    Case 0  ' No Dart Back Yoke
                                        SheathNoDartArmscyeYokeBack()
                                    Case Else
                                        SheathYokedBack()
                                End Select
                        End Select
                    Else
                        Select Case udtStyle.BDarts
                            Case 5
                                ' Shoulder Princess
                                SheathShoulderPrincessBack()
                            Case 6
                                ' Armscye Princess
                                SheathArmscyePrincessBack()
                            Case 7
                                ' Neckline Princess
                                SheathNecklinePrincessBack()
                            Case 8
                                ' Princess Panel Back
                                SheathPrincessPanelBack()
                            Case Else
                                SheathBack()
                        End Select
                    End If
                End If

            Case "Swing"

                ' Create Front Body Template RPSF0.1
                SheathGathersFront()
                SheathGathersBack()

            Case "Yoked Swing"

                ' Create Jacket Body Template
                YokedSwingCoatFront()

            Case "Cape"
                ' The facing placket is added after the cape itself is drawn.
                Cape()
                CapeFacingPlacket()

            Case "Oversized"
                ' Oversized Shirt Front
                OversizedShirtFront()

            Case "Blazer"

                ' Create Jacket Body Template
                BlazerFront()

            Case "Cropped"

                ' PeplumStyle is blanked while the peplum templates draw the cropped body. It is
                ' set to "Straight" once they finish, so it holds "Straight" after this routine.
                udtStyleText.PeplumStyle = ""
                ' Create Left Body Template RPF0.1 - No Darts, Darts, Side Front, Princess Cuts
                Select Case udtStyle.FDarts
                    Case 0
                        PeplumNoDartsFront()
                    Case 4, 5, 6, 7
                        PeplumFrontDarts()
                    Case 8 ' Shoulder Princess Front
                        PeplumShoulderPrincessFront()
                    Case 9 ' Armscye Princess Front
                        PeplumArmscyePrincessFront()
                    Case 12 ' Neckline Princess Front
                        PeplumNecklinePrincessFront()
                    Case 13
                        PeplumPrincessPanelFront()
                    Case 11
                        PeplumGathersFront()
                    Case Else
                        PeplumFront()
                End Select

                ' Select Back No Dart, Back, Back Vent Back
                Select Case udtStyle.BDarts
                    Case 0
                        PeplumNoDartsBack()
                    Case 5
                        PeplumShoulderPrincessBack()
                    Case 6
                        PeplumArmscyePrincessBack()
                    Case 7
                        PeplumNecklinePrincessBack()
                    Case 8
                        PeplumPrincessPanelBack()
                    Case Else
                        ' Pleated, Gathers Back
                        Select Case udtStyle.FDarts
                            Case 11 ' Gathers Front
                                PeplumGathersBack()
                            Case Else
                                PeplumBack()
                        End Select
                End Select
                udtStyleText.PeplumStyle = "Straight"

            Case "Panel"

                ' Create Jacket Body Template
                PanelJacketFront()

            Case "Jeans"

                ' Create Jacket Body Template
                JeansJacketFront()

            Case "Bolero"

                ' Create Jacket Body Template
                BoleroJacketFront()

            Case "Peplum"

                ' Create Left Body Template RPF0.1 - No Darts, Darts, Side Front, Princess Cuts
                Select Case udtStyle.FDarts
                    Case 0
                        PeplumNoDartsFront()
                    Case 1, 2, 16
                        PeplumFront()
                    Case 4, 5, 6, 7
                        PeplumFrontDarts()
                    Case 8 ' Shoulder Princess Front
                        PeplumShoulderPrincessFront()
                    Case 9 ' Armscye Princess Front
                        PeplumArmscyePrincessFront()
                    Case 12 ' Neckline Princess Front
                        PeplumNecklinePrincessFront()
                    Case 11 ' Gathers Front
                        PeplumGathersFront()
                    Case 13 ' Princess Panel Front
                        PeplumPrincessPanelFront()
                End Select

                ' Select Back No Dart, Back, Back Vent Back
                Select Case udtStyle.BDarts
                    Case 0
                        PeplumNoDartsBack()
                    Case 5
                        PeplumShoulderPrincessBack()
                    Case 6
                        PeplumArmscyePrincessBack()
                    Case 7
                        PeplumNecklinePrincessBack()
                    Case 8
                        PeplumPrincessPanelBack()
                    Case Else
                        ' Pleated, Gathers Back
                        Select Case udtStyle.FDarts
                            Case 11 ' Gathers Front
                                PeplumGathersBack()
                            Case Else
                                PeplumBack()
                        End Select
                End Select

            Case "Dolman"

                ' Create Front Body Template
                Select Case udtStyle.FDarts
                    Case 8
                        SheathDolmanShoulderPrincessFront()
                    Case Else
                        SheathDolmanFront()
                End Select
                ' Create Back Body Template
                Select Case udtStyle.BDarts
                    Case 5
                        SheathDolmanShoulderPrincessBack()
                    Case Else
                        SheathDolmanBack()
                End Select

            ' Only a front template is called for Raglan; no back routine is called in this
            ' branch.
            Case "Raglan"
                Select Case udtStyle.FDarts
                    Case 0
                        SheathRaglanNoDartFront()
                    Case 1, 2
                        SheathRaglanFront()
                    Case 11
                        SheathRaglanBlousonFront()
                    Case Else
                        SheathRaglanWaistDartFront()
                End Select

            Case "Kimono"

                ' Create Front Body Template
                Select Case udtStyle.FDarts
                    Case 8
                        SheathKimonoShoulderPrincessFront()
                    Case Else
                        SheathKimonoFront()
                End Select
                ' Create Back Body Template
                Select Case udtStyle.BDarts
                    Case 5
                        SheathKimonoShoulderPrincessBack()
                    Case Else
                        SheathKimonoBack()
                End Select

            Case "Shrug"

                ' Create Jacket Body Template
                Select Case udtStyle.UClosure
                    Case 1, 2
                        OverlapShrugFront()
                    Case Else
                        ShrugFront()
                End Select

            Case "Hoodie"

                ' Create Jacket Body Template
                HoodedCoverupFront()

            Case "Warm Up"

                ' Create Jacket Body Template
                WarmUpFront()

            Case "Trench Coat"
                ' Create Jacket Body Template
                TrenchCoatFront()

            Case "Hooded Wrap"

                ' Create Jacket Body Template
                HoodedJacketFront()

            Case "Motorcycle"

            Case "Swing Cape"
                SwingCape()

            Case "Capelet"
                Capelet()

            Case "Layered Cape"
                LayeredCape()

            Case "Crossover Wrap"
                CrossoverWrap()

            Case "Poncho"
                Poncho()

            Case "Deco Cape"
                DecoCapelet()

            Case "Pleated Capelet"
                PleatedCapelet()

            Case "Petal Capelet"
                PetalCapelet()

            Case "Wench Cape"
                WenchCape()

            Case "Evening Cloak"
                ' Evening Cloak is the only style here that also adds a binding facing.
                GatheredCloak()

                ' Add Binding Facing
                BindingFacing()

        End Select

        ' Hemline treatments run after the body pieces, so the hemline totals they read are
        ' already set by the templates above.
        If udtStyle.HemlineTreatment > 0 Then
            ' Add Ruffle Flag
            gdRuffleLength = (gdFHemline + gdBHemline)
            ' The numeric value only enables this step; the text name picks the routine. A name
            ' not listed draws no treatment.
            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle"
                    StraightRuffles(udtSetting.RuffleWidth)
                Case "Flounce"
                    CircularRuffles(udtSetting.RuffleWidth)
                Case "Graduated"
                    OffsetFlounceHemline()
                Case "Scallops"
                    ScallopedTemplate()
                Case "Points"
                    PointedTemplate()
                Case "Godets"
                    ' Godet styles outside 1 to 3 add no godet.
                    Select Case udtStyle.GodetStyle
                        Case 1
                            TriangleGodet()
                        Case 2
                            SemiCircleGodet()
                        Case 3
                            CircularGodet()
                    End Select
                Case "Handkerchief"
                    HandkerchiefFlounce(udtSetting.RuffleWidth)
                Case "Ribbing"
                    RibbingHem()
                Case "Pleats"
                    KnifePleatedHem(udtSetting.RuffleWidth)
            End Select
        End If

        ' The gusset depends only on back closure 2 and is added for every style, after the hem
        ' treatment.
        If udtStyle.BClosure = 2 Then
            CenterBackGusset()
        End If

        ' The sloper arm drop is taken last, after every piece and trim has been drawn.
        If udtGlobal.ShowSloper = True Then GetSloperArmDrop()

        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
