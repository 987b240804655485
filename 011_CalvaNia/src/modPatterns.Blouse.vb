' Builds a blouse pattern by emptying the active CAD drawing and then, with the view hidden,
' choosing front and back piece routines. The choice comes from the style name in
' udtStyleText.UStyle and from numeric codes in udtStyle such as FDarts, BDarts, FNeckline,
' BNeckline and YokeSeam, plus the yoke flags. Many styles reuse the same front-dart and back-dart
' mappings, while several call only a front routine. Some styles add extra pieces such as straps,
' facings or corset tabs, setting shared globals (StrapStyle, gdFacingLength, gdFacingWidth,
' gsPieceName) just before the call that follows them. After the style branch, shared steps add
' hemline treatments, neckline straps, a back gusset and the sloper arm drop, then the view may be
' shown again.
Imports DevExpress.XtraRichEdit.Model

Imports FocusedTextBox.FocusedTextBox
Imports System.Windows.Forms.AxHost

Partial Module modPatterns

    ''' <summary>
    ''' Takes no arguments and returns nothing; its input comes from udtStyleText, udtStyle and
    ''' udtGlobal, and its output comes from the routines it calls. A style name that matches none
    ''' of the strings below draws no body pieces, but the shared finishing steps after the style
    ''' Select still run.
    ''' </summary>
    Friend Sub DrawBlouse()

        ' Held True and compared with udtStyle.FYoke and udtStyle.BYoke, so those tests pass only
        ' when the yoke flag is True.
        Dim br As Boolean
        ' Offset passed to SeparatePieces after the corset tab facing is made; it is filled in
        ' only in the Corset 1 and Corset 4 branches.
        Dim pt As Point2d

        br = True
        ' Both body side values are reset to zero before any piece routine runs, so each drawing
        ' starts from the same side state whatever the previous drawing left behind.
        giFBodySide = 0
        giBBodySide = 0
        ' The view is hidden before the drawing is cleared and stays hidden for every piece
        ' routine called below.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        Select Case udtStyleText.UStyle

            Case "Classic", "Tee Shirt", "Sleeveless", "Princess"
                ' Front neckline codes 20 and 21 go to SheathCowlFront whatever FDarts is; every
                ' other neckline picks the front by dart code further down.
                Select Case udtStyle.FNeckline
                    Case 20, 21
                        SheathCowlFront()
                        ' Back neckline 8 or 9 draws SheathCowlBack even when FDarts is 10,
                        ' because the FDarts test below only guards the dart-based back choice.
                        Select Case udtStyle.BNeckline
                            Case 8, 9
                                SheathCowlBack()
                            Case Else
                                If udtStyle.FDarts <> 10 Then
                                    ' BDarts values not listed here, for example 10, match no
                                    ' Case, so no back piece is drawn.
                                    Select Case udtStyle.BDarts
                                        Case 0, 1, 2, 3, 4, 9
                                            ' The gathered back goes with the gathered front:
                                            ' FDarts 11 with BDarts 2 draws SheathGathersBack,
                                            ' while FDarts 4 with BDarts 2 draws SheathBack.
                                            If udtStyle.FDarts = 11 Then
                                                SheathGathersBack()
                                            Else
                                                SheathBack()
                                            End If

                                        Case 5
                                            SheathShoulderPrincessBack()
                                        Case 6
                                            SheathArmscyePrincessBack()
                                        Case 7
                                            SheathNecklinePrincessBack()
                                        Case 8
                                            SheathPrincessPanelBack()
                                    End Select
                                End If

                        End Select

                    Case Else
                        ' Codes 1 and 2, and any other value not listed, fall to Case Else and
                        ' draw SheathFront, the same routine used for codes 4 to 7.
                        Select Case udtStyle.FDarts
                            Case 0
                                SheathNoDartsFront()
                            Case 16  'Corset Sheath with Side Waist Seam
                                SheathSideWaistFront()
                            Case 3
                                SheathWaistFront()
                            Case 4, 5, 6, 7
                                SheathFront()
                            Case 8
                                SheathShoulderPrincessFront()
                            Case 9  'posterior princess, separated front underarm
                                SheathArmscyePrincessFront()
                            Case 12
                                SheathNecklinePrincessFront()
                            Case 10
                                SheathPanelStyleFront()
                            Case 11
                                SheathGathersFront()
                            Case 13  'anterior princess, separated back armscye
                                SheathPrincessPanelFront()
                            Case 17
                                SheathXDartFront()
                            Case Else
                                SheathFront()
                        End Select

                        ' Here the FDarts 10 test wraps the whole back choice, so with FDarts 10
                        ' no back piece is drawn, not even the cowl back.
                        If udtStyle.FDarts <> 10 Then
                            Select Case udtStyle.BNeckline
                                Case 8, 9
                                    SheathCowlBack()
                                Case Else
                                    Select Case udtStyle.BDarts
                                        Case 0, 1, 2, 3, 4, 9
                                            If udtStyle.FDarts = 11 Then
                                                SheathGathersBack()
                                            Else
                                                SheathBack()
                                            End If

                                        Case 5
                                            SheathShoulderPrincessBack()
                                        Case 6
                                            SheathArmscyePrincessBack()
                                        Case 7
                                            SheathNecklinePrincessBack()
                                        Case 8
                                            SheathPrincessPanelBack()
                                    End Select
                            End Select
                        End If
                End Select

            Case "Side Placket"
                ' Only dart codes 4 to 7 draw the darted front; every other code, princess and
                ' gather codes included, gets the no-darts front, and SheathBack follows in every
                ' case.
                Select Case udtStyle.FDarts
                    Case 4, 5, 6, 7
                        SheathFront()
                    Case Else
                        SheathNoDartsFront()
                End Select
                SheathBack()
            Case "Yoked"
                ' On the front yoke path, YokeSeam codes 2 to 5 pick a yoke front by seam alone
                ' and ignore FDarts. Any other seam code picks by FDarts, where every code except
                ' 0 and 8 gives SheathGathersYokedFront.
                If udtStyle.FYoke = br Then
                    Select Case udtStyle.YokeSeam
                        Case 5
                            SheathTuxedoYoke()
                        Case 4
                            SheathNoDartNeckYokeFront()
                        Case 3
                            SheathNoDartChestYokeFront()
                        Case 2
                            SheathNoDartShoulderYokeFront()
                        Case Else
                            Select Case udtStyle.FDarts
                                Case 0
                                    SheathNoDartArmscyeYokeFront()
                                Case 8
                                    SheathShoulderPrincessYokedFront()
                                Case Else
                                SheathGathersYokedFront()
                            End Select
                    End Select

                    ' The back yoke mapping has no seam 5 case, so YokeSeam 5 falls through to the
                    ' BDarts choice; for example, YokeSeam 5 with BDarts 5 draws
                    ' SheathShoulderPrincessYokedBack.
                    If udtStyle.BYoke = br Then
                        Select Case udtStyle.YokeSeam
                            Case 4
                                SheathNoDartNeckYokeBack()
                            Case 3
                                SheathNoDartChestYokeBack()
                            Case 2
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

                        ' Without a back yoke, BDarts 5 to 8 pick a princess back and every other
                        ' value draws SheathBack. Both inner FDarts branches call SheathBack, so
                        ' FDarts does not change the result here.
                        Select Case udtStyle.BDarts
                            Case 5
                                SheathShoulderPrincessBack()
                            Case 6
                                SheathArmscyePrincessBack()
                            Case 7
                                SheathNecklinePrincessBack()
                            Case 8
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
                Else
                    ' With no front yoke, the front uses the same cowl and dart mapping as the
                    ' Classic group, but the back is still chosen by BYoke below.
                    Select Case udtStyle.FNeckline
                        Case 20, 21
                            SheathCowlFront()
                        Case Else
                            Select Case udtStyle.FDarts
                                Case 0
                                    SheathNoDartsFront()
                                Case 16  'Corset Sheath with Side Waist Seam
                                    SheathSideWaistFront()
                                Case 3
                                    SheathWaistFront()
                                Case 4, 5, 6, 7
                                    SheathFront()
                                Case 8
                                    SheathShoulderPrincessFront()
                                Case 9  'posterior princess, separated front underarm
                                    SheathArmscyePrincessFront()
                                Case 12
                                    SheathNecklinePrincessFront()
                                Case 10
                                    SheathPanelStyleFront()
                                Case 11
                                    SheathGathersFront()
                                Case 13  'anterior princess, separated back armscye
                                    SheathPrincessPanelFront()
                                Case 17
                                    SheathXDartFront()
                                Case Else
                                    SheathFront()
                            End Select
                    End Select

                    ' Uses the same back mapping as the yoked-front path, where seam codes other
                    ' than 2 to 4 fall through to the BDarts choice.
                    If udtStyle.BYoke = br Then
                        Select Case udtStyle.YokeSeam
                            Case 4
                                SheathNoDartNeckYokeBack()
                            Case 3
                                SheathNoDartChestYokeBack()
                            Case 2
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
                        ' Unlike the Classic group, BDarts values not listed here still draw
                        ' SheathBack through Case Else.
                        Select Case udtStyle.BDarts
                            Case 5
                                SheathShoulderPrincessBack()
                            Case 6
                                SheathArmscyePrincessBack()
                            Case 7
                                SheathNecklinePrincessBack()
                            Case 8
                                SheathPrincessPanelBack()
                            Case Else
                            SheathBack()
                        End Select
                    End If
                End If
            ' Tie Front, Casual Shirt, Oversized Shirt, Caftan, the three vests, Peasant, Jumper,
            ' Tie Top, Bustier, Victorian, Twist and Raglan each call only a front routine in this
            ' procedure.
            Case "Tie Front"
                TieBlouseFront()
            Case "Dress Shirt"
                ' Dress Shirt front and back are chosen separately, so FDarts 8 with BDarts 6
                ' pairs a shoulder princess front with an armscye princess back.
                Select Case udtStyle.FDarts
                    Case 8
                        DressShirtShoulderPrincessFront()
                    Case 9
                        DressShirtArmscyePrincessFront()
                    Case Else
                    DressShirtFront()
                End Select
                    Select Case udtStyle.BDarts
                        Case 5
                            DressShirtShoulderPrincessBack()
                        Case 6
                            DressShirtArmscyePrincessBack()
                        Case Else
                            DressShirtBack()
                    End Select

            Case "Casual Shirt"
                CasualShirtFront()
            Case "Oversized Shirt"
                OversizedShirtFront()
            Case "Tank"
                ' Tank ignores the dart codes and always pairs the no-darts front with SheathBack.
                SheathNoDartsFront()
                SheathBack()

            Case "Caftan"
                CaftanFront()

            ' Within this procedure, Pinafore Vest and Classic Vest make the same calls for the
            ' same udtStyle values.
            Case "Pinafore Vest"
                ClassicVestFront()
            Case "Classic Vest"
                ClassicVestFront()


            Case "Bolero Vest"
                BoleroVestFront()

            Case "Swing"
                ' Swing always draws the gathered front and back, whatever the dart codes are.
                SheathGathersFront()
                SheathGathersBack()

            Case "Sundress"
                ' Codes 0 and 3 share SundressSheathWaistFront; any code other than 0, 3 and 11
                ' draws SundressSheathFront.
                Select Case udtStyle.FDarts
                    Case 0
                        SundressSheathWaistFront()
                    Case 3
                        SundressSheathWaistFront()
                    Case 11
                        SheathSundressGathersFront()
                    Case Else
                        SundressSheathFront()
                End Select

                ' StraightStraps is called here for every front neckline except 22. Neckline 22
                ' gets its straps from the shared neckline step after the style Select, so the
                ' straps are added once either way.
                udtStyle.StrapStyle = 2
                If udtStyle.FNeckline <> 22 Then StraightStraps()  'reset straps
            Case "Halter"
                ' This Select has no Case Else, so codes such as 0, 8 or 10 draw no front piece,
                ' and no back routine is called for Halter.
                Select Case udtStyle.FDarts
                    Case 3  'waist dart
                        HalterSheathWaistFront()
                    Case 1, 2
                        HalterSheathFront()
                    Case 4, 5, 6, 7
                        HalterSheathFrontDarts()
                    Case 9
                        HalterSheathArmscyePrincessFront()
                    Case 11
                        HalterSheathGathersFront()
                End Select

                ' Necklines 11, 12, 34 and 35 match an empty Case and skip HalterTie; every other
                ' neckline adds the tie.
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                    Case Else
                        HalterTie()
                End Select

            Case "Peasant"
                SheathPeasantFront()

            Case "Crop Top"
                ' PeplumStyle is blank while the crop top routines run and is set to "Straight"
                ' only after them, so any code running later sees "Straight".
                udtStyleText.PeplumStyle = ""
                ' FDarts 3, 10, 13 and any unlisted code draw no front. In the back choice, BDarts
                ' 8 likewise draws nothing, while other unlisted BDarts values fall to the
                ' gathered or plain peplum back.
                Select Case udtStyle.FDarts
                    Case 0  'no darts
                        PeplumNoDartsFront()
                    Case 1, 2 'v neck or square
                        PeplumFront()
                    Case 3
                    Case 4, 5, 6, 7
                        PeplumFrontDarts()
                    Case 8
                        PeplumShoulderPrincessFront()
                    Case 9 'armscye princess
                        PeplumArmscyePrincessFront()
                    Case 12
                        PeplumNecklinePrincessFront()
                    Case 11
                        PeplumGathersFront()
                End Select

                Select Case udtStyle.BDarts
                    Case 0
                        PeplumNoDartsBack()
                    Case 5
                        PeplumShoulderPrincessBack()
                    Case 6
                        PeplumArmscyePrincessBack()
                    Case 7 'neckline princess
                        PeplumNecklinePrincessBack()
                    Case 8 'princess panel
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 11
                                PeplumGathersBack()
                            Case Else
                                PeplumBack()
                        End Select

                End Select

                udtStyleText.PeplumStyle = "Straight"

            Case "Criss Cross"
                ' FDarts 0, or a WaistFit code of 2, selects SheathCrissCrossNoDarts; every other
                ' combination uses SheathCrissCrossFront.
                Select Case udtStyle.FDarts
                    Case 0
                        SheathCrissCrossNoDarts()
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 2 '0 inches
                                SheathCrissCrossNoDarts()
                            Case Else
                                SheathCrissCrossFront()
                        End Select
                End Select

                ' StrapStyle is set to 2 just before StraightStraps, the same pairing used at
                ' every StraightStraps call in this procedure.
                udtStyle.StrapStyle = 2
                StraightStraps()
                ' As in the Classic group, FDarts 10 suppresses the back, and BDarts values above
                ' 9 match no Case.
                If udtStyle.FDarts <> 10 Then
                    Select Case udtStyle.BDarts
                        Case 0, 1, 2, 3, 4, 9
                                SheathBack()
                        Case 5
                            SheathShoulderPrincessBack()
                        Case 6
                            SheathArmscyePrincessBack()
                        Case 7
                            SheathNecklinePrincessBack()
                            Case 8
                                SheathPrincessPanelBack()
                    End Select
                End If

            Case "Dolman"
                ' Dolman and Kimono vary only on the shoulder princess codes, FDarts 8 for the
                ' front and BDarts 5 for the back; every other code uses the plain routine.
                If udtStyle.FDarts = 8 Then
                    SheathDolmanShoulderPrincessFront()
                Else
                    SheathDolmanFront()
                End If

                If udtStyle.BDarts = 5 Then
                    SheathDolmanShoulderPrincessBack()
                Else
                    SheathDolmanBack()
                End If


            Case "Raglan"
                ' Code 0 draws the no-dart front, 1 or 2 SheathRaglanFront, 11 the blouson front,
                ' and everything else the waist-dart front; no back routine is called here.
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
                If udtStyle.FDarts = 8 Then
                    SheathKimonoShoulderPrincessFront()
                Else
                    SheathKimonoFront()
                End If

                If udtStyle.BDarts = 5 Then
                    SheathKimonoShoulderPrincessBack()
                Else
                    SheathKimonoBack()
                End If

            Case "Mock Wrap"
                SheathMockWrapFront()

                ' The Mock Wrap front is fixed, and the back follows the usual BDarts mapping with
                ' no Case Else, so BDarts 10 gives no back.
                Select Case udtStyle.BDarts
                    Case 0, 1, 2, 3, 4, 9
                        SheathBack()
                    Case 5
                        SheathShoulderPrincessBack()
                    Case 6
                        SheathArmscyePrincessBack()
                    Case 7
                        SheathNecklinePrincessBack()
                    Case 8
                        SheathPrincessPanelBack()
                End Select

            Case "Jumper"
                JumperSheathFront()

            Case "Tie Top"
                TieTopSheathFront()

            Case "Waistband"
                WaistbandTopFront()

                ' The slit facing is added only when both closure codes are 0. The size and name
                ' globals must be set before GeneralFacing is called, here 5.0 long by 3.0 wide
                ' and named "Slit Facing".
                If udtStyle.BClosure = 0 And udtStyle.UClosure = 0 Then
                    gdFacingLength = 5.0#
                    gdFacingWidth = 3.0#
                    gsPieceName = "Slit Facing"
                    GeneralFacing(False, False)
                End If

            Case "Bustier"
                BustierFront()

            Case "Corset 1"
                ' Front and back are drawn, then a 1.5 by 2.0 facing named "Corset Tab" is made
                ' and SeparatePieces gets an offset of 3.0, 3.0. Corset 4 repeats this exactly,
                ' while Corset 2, 3, 5 and 6 add no tab.
                Corset1Front()
                Corset1Back()

                'corset tabs
                gdFacingLength = 1.5
                gdFacingWidth = 2.0
                gsPieceName = "Corset Tab"
                GeneralFacing(False, False)
                pt.X = 3.0
                pt.Y = 3.0
                SeparatePieces(129, pt)

            Case "Corset 2"
                Corset2Front()
                Corset2Back()

            Case "Corset 3"
                Corset3Front()
                Corset3Back()

            Case "Corset 4"
                Corset4Front()
                Corset4Back()

                'corset tabs
                gdFacingLength = 1.5
                gdFacingWidth = 2.0
                gsPieceName = "Corset Tab"
                GeneralFacing(False, False)
                pt.X = 3.0
                pt.Y = 3.0
                SeparatePieces(129, pt)
            Case "Corset 5"
                Corset5Front()
                Corset5Back()
            Case "Corset 6"
                Corset6Front()
                Corset6Back()
            Case "Victorian"
                SheathVictorianFront()
            Case "Twist"
                SheathTwistTopFront()

            Case "Peplum"
                ' Unlike Crop Top, codes not listed here fall to PeplumFront instead of drawing
                ' nothing, code 13 draws PeplumPrincessPanelFront, BDarts 8 draws a panel back,
                ' and PeplumStyle is left as it was.
                Select Case udtStyle.FDarts
                    Case 0  'no darts
                        PeplumNoDartsFront()
                    Case 4, 5, 6, 7
                        PeplumFrontDarts()
                    Case 8
                        PeplumShoulderPrincessFront()
                    Case 9 'armscye princess
                        PeplumArmscyePrincessFront()
                    Case 12
                        PeplumNecklinePrincessFront()
                    Case 11
                        PeplumGathersFront()
                    Case 13
                        PeplumPrincessPanelFront()
                    Case Else
                        PeplumFront()
                End Select

                Select Case udtStyle.BDarts
                    Case 0
                        PeplumNoDartsBack()
                    Case 5
                        PeplumShoulderPrincessBack()
                    Case 6
                        PeplumArmscyePrincessBack()
                    Case 7 'neckline princess
                        PeplumNecklinePrincessBack()
                    Case 8 'princess panel
                        PeplumPrincessPanelBack()
                    Case Else
                        ' Unlisted back codes pick the gathered back only when FDarts is 11, as in
                        ' the Classic group's back choice.
                        Select Case udtStyle.FDarts
                            Case 11
                                PeplumGathersBack()
                            Case Else
                                PeplumBack()
                        End Select

                End Select

        End Select

        ' Runs after every style branch, including an unrecognised style name, whenever the
        ' hemline code is positive.
        If udtStyle.HemlineTreatment > 0 Then
            DrawHemlineTreatments()
        End If

        ' Neckline 23 adds straps only for sleeve codes 0, 1 or 39, while necklines 13 and 22
        ' always add them, for any style.
        Select Case udtStyle.FNeckline
            Case 23 'off the shoulder
                Select Case udtStyle.SleeveStyle
                    Case 0, 1, 39
                        udtStyle.StrapStyle = 2
                        StraightStraps()
                End Select
            Case 13, 22 ' sweetheart, straight
                udtStyle.StrapStyle = 2
                StraightStraps()

        End Select

        ' CenterBackGusset is added for back closure code 2 whatever the style.
        If udtStyle.BClosure = 2 Then
            CenterBackGusset()
        End If

        ' The sloper arm drop is added only when the global sloper display flag is set.
        If udtGlobal.ShowSloper Then GetSloperArmDrop()

        ' The view hidden at the start is shown again only for interface style 1 or when not in
        ' release mode; otherwise it stays hidden after this call returns.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub


End Module
