''' <summary>
''' Builds the pattern pieces for one garment category by reading the current style choices from the
''' global udtStyle, udtStyleText, udtSetting and udtMeas records and drawing every chosen piece
''' into the shared gActiveCAD canvas. Most entry routines hide the canvas and clear it. They then
''' set shared state that the piece calls run under, such as gdBodyWidth, gdCbIndent,
''' giComponentFlag and the body sides, and dispatch through nested Select Case blocks keyed on
''' style text and numeric options. Most finish by zooming to fit and show the canvas again only in
''' the classic interface or when gbReleaseMode is False. DrawSleeve can hand off to DrawActivewear
''' and then chains into DrawSleeveCuff, which adds to the same drawing.
''' </summary>
Module modPatterns

#Region "Garment Drawing Routines"
    ''' <summary>
    ''' Draws the fitting-sloper pieces for the style named in udtStyleText.UStyle. An unlisted
    ''' style leaves the cleared canvas empty. Both body sides are forced to bodRight first, so the
    ''' piece routines run with the same side no matter what an earlier call left in giFBodySide and
    ''' giBBodySide.
    ''' </summary>
    Friend Sub DrawSlopers()

        giFBodySide = bodRight
        giBBodySide = bodRight
        ' The canvas is hidden before it is cleared and drawn, so the pieces can only appear once
        ' the whole garment is built. The last line of the routine decides whether it is shown
        ' again.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        ' Half the eased chest circumference. For example, ChestCir 36 and ChestEase 4 give (36 +
        ' 4) / 2 = 20. It is set ahead of every piece call, so the shared gdBodyWidth holds this
        ' garment's value while they run.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
        ' gdCbIndent starts at 0 here. Only the leotard branch raises it to 1, and it is reset to
        ' 0 again after the Select.
        gdCbIndent = 0
        ' Loc is the Point2d offset handed to SeparatePieces. It is filled in only by the branches
        ' that move a piece after drawing it.
        Dim Loc As Point2d

        ' The bra sloper draws only the bra base. The leotard and top slopers share the same
        ' sheath front, back, fitted sleeve and sleeve move, and differ only in the gdCbIndent of
        ' 1 set for the leotard.
        Select Case udtStyleText.UStyle
            Case "Fitting Bra"
                UnderwireBraBase()
            Case "Fitting Leotard"
                gdCbIndent = 1
                SheathFront()
                SheathBack()
                FittedSleeve()
                ' The sleeve pieces are moved by the offset (15, -5) with SEPARATE_SLEEVE only
                ' after FittedSleeve has drawn them. The move therefore has to stay after the
                ' three drawing calls.
                Loc.X = 15
                Loc.Y = -5
                SeparatePieces(SEPARATE_SLEEVE, Loc)
            Case "Fitting Top"
                SheathFront()
                SheathBack()
                FittedSleeve()
                Loc.X = 15
                Loc.Y = -5
                SeparatePieces(SEPARATE_SLEEVE, Loc)
            Case "Fitting Pants"

                SlacksFront()
                SlacksBack()
                ' The pant waistband is added only when LWaist is 2 and WaistFit is anything but
                ' 3. LWaist 2 with WaistFit 3, or any other LWaist, draws just the slacks front
                ' and back.
                If (udtStyle.LWaist = 2) And (udtStyle.WaistFit <> 3) Then
                    PantWaistband()
                End If

        End Select

        ' Reset so that the value of 1 set for the leotard is not left in the shared field after
        ' this routine returns.
        gdCbIndent = 0

        ' ZoomAllTool fits the view to everything just drawn, before the visibility decision.
        gActiveCAD.ZoomAllTool()
        ' The canvas is shown again only in the classic interface or when gbReleaseMode is False.
        ' In every other case it stays hidden after drawing.
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True
    End Sub

    ''' <summary>
    ''' Draws foundation garments chosen by udtStyleText.UStyle; the body shaper and teddy are
    ''' further split by udtStyle.Styleline. Unlike DrawSlopers it leaves giFBodySide and
    ''' giBBodySide as they are. gdCbIndent is set to 1 only in the body shaper branch and is forced
    ''' to 0 at the end.
    ''' </summary>
    Friend Sub DrawFoundation()

        ' Loc is only used by the two branches that add and then move a corset tab facing.
        Dim Loc As New Point2d
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2  '***** was ChestCir
        gActiveCAD.Visible = False

        gActiveCAD.ClearDrawing()
        Select Case udtStyleText.UStyle
            Case "No Bra"
                ' The "No Bra" style draws a vertical bra sloper only when gbReleaseMode is False.
                ' In release mode the cleared canvas is left empty.
                If gbReleaseMode = False Then VerticalBraSloper()
            Case "Underwire Bra"
                UnderwireBraBase()
            ' Underwire and unwired bras both call UnderwireBraBase. Nothing in this routine sets
            ' a different state for the unwired case.
            Case "Unwired Bra"
                UnderwireBraBase()
            Case "Full Coverage Bra"
                FullCoverageBra()
            Case "Longline Bra"
                LonglineBra()
            Case "Seamless Bra"
                SeamlessBra()
            Case "Decollete"
                StringBikini()
            Case "Pasties"
                PastiesFront()
            Case "Body Shaper"
                ' The indent of 1 is set before the Styleline split, so it applies to either body
                ' shaper front. A Styleline other than PRINCESS_STYLE or V_STYLE draws nothing but
                ' still holds the indent until the reset below.
                gdCbIndent = 1
                Select Case udtStyle.Styleline
                    Case PRINCESS_STYLE
                        BodyShaperStraightFront()
                    Case V_STYLE
                        BodyShaperVFront()
                End Select
            Case "Teddy"
                ' Teddy has three front variants keyed on Styleline, and any other Styleline value
                ' draws nothing. Only a front routine is called for each variant.
                Select Case udtStyle.Styleline
                    Case PRINCESS_STYLE
                        TeddyStraightFront()
                    Case V_STYLE
                        TeddyVFront()
                    Case BRA_TOP_STYLE
                        TeddyBraTopFront()
                End Select
            ' From here on, most corset styles draw a matching front and back pair. Waist Cincher,
            ' Bra Top Corset, Bustier and the two stays call a single routine.
            Case "16th Early Corset 1"
                SixteenEarlyCorsetFront()
                SixteenEarlyCorsetBack()
            Case "16th Early Corset 2"
                TabbedCorsetFront()
                TabbedCorsetBack()
            Case "16th Late Corset"
                SixteenLateCorsetFront()
                SixteenLateCorsetBack()
            Case "17th Corset 1"
                SeventeenCorsetFront()
                SeventeenCorsetBack()
                ' The corset tab is made with the generic facing routine. gdFacingLength,
                ' gdFacingWidth and gsPieceName are set first, so they are in place when
                ' GeneralFacing runs with only its two flags. The facing is then shifted by (3, 3)
                ' with SEPARATE_FACING, which has to follow the facing call.
                gdFacingLength = 1.5
                gdFacingWidth = 2
                gsPieceName = "Corset Tab"
                GeneralFacing(False, False)
                Loc.X = 3
                Loc.Y = 3
                SeparatePieces(SEPARATE_FACING, Loc)
            Case "17th Corset 2"
                SeventeenCorset2Front()
                SeventeenCorset2Back()
            Case "18th Corset"
                EighteenCorsetFront()
                EighteenCorsetBack()
            Case "Waist Cincher"
                WaistCincher()
            Case "Bra Top Corset"
                BraTopCorsetFront()
            Case "Bustier"
                PanelCorsetFront()
            Case "Corset Stay 1"
                RenaissanceStay()
                ' Same tab-facing steps as the "17th Corset 1" branch, but with a length of 2.5
                ' and a width of 3 instead of 1.5 by 2.
                gdFacingLength = 2.5
                gdFacingWidth = 3
                gsPieceName = "Corset Tab"
                GeneralFacing(False, False)
                Loc.X = 3
                Loc.Y = 3
                SeparatePieces(SEPARATE_FACING, Loc)
            Case "Corset Stay 2"
                TabbedRenaissanceStay()
        End Select
        ' Reset so the body shaper's indent of 1 does not remain in the shared field after the
        ' foundation drawing.
        gdCbIndent = 0
        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True
    End Sub

    ''' <summary>
    ''' Draws activewear. Bodysuit and Leotard are handed whole to their own routines, which do
    ''' their own hiding, clearing, zooming and showing. Every other style goes through the Case
    ''' Else path, which draws in order: an upper piece, an optional skirt, the hemline treatment, a
    ''' split-closure gusset and an optional sloper arm drop.
    ''' </summary>
    Friend Sub DrawActivewear()

        Select Case udtStyleText.UStyle
            Case "Bodysuit"
                DrawBodysuit()
            Case "Leotard"
                DrawLeotard()
            Case Else
                ' This setup runs only on the Case Else path, so Bodysuit and Leotard depend on
                ' their own setup. Here gdCbIndent is forced to 0, whereas DrawLeotard and
                ' DrawBodysuit take it from GetCbIndent.
                gActiveCAD.Visible = False
                gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
                gdCbIndent = 0
                gActiveCAD.ClearDrawing()

                Select Case udtStyleText.UStyle
                    ' Classic, Tee Shirt and Scarf Wrap share one upper-body tree. It is split
                    ' first by udtStyleText.BodiceStyle, then by udtStyle.ULength, then by the
                    ' front and back dart choices.
                    Case "Classic", "Tee Shirt", "Scarf Wrap"
                        Select Case udtStyleText.BodiceStyle
                            Case "Classic"
                                ' ULength 1 or 2 selects the Dress* routines and any other value
                                ' selects the Sheath* routines. The same split repeats in every
                                ' bodice style below and in DrawLeotard, DrawBodysuit and the
                                ' maillot and tankini trees of DrawSwimwear.
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        ' FDarts and BDarts are read separately, so the front and
                                        ' back can use different dart styles. For example, FDarts
                                        ' 2 with BDarts 4 draws DressArmscyePrincessFront and
                                        ' DressPrincessPanelBack. Only the back has a case for 4;
                                        ' FDarts 4 falls to the plain DressFront.
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                DressShoulderPrincessFront()
                                            Case 2
                                                DressArmscyePrincessFront()
                                            Case 3
                                                DressNecklinePrincessFront()
                                            Case Else
                                                DressFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                DressShoulderPrincessBack()
                                            Case 2
                                                DressArmscyePrincessBack()
                                            Case 3
                                                DressNecklinePrincessBack()
                                            Case 4
                                                DressPrincessPanelBack()
                                            Case Else
                                                DressBack()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                SheathShoulderPrincessFront()
                                            Case 2
                                                SheathArmscyePrincessFront()
                                            Case 3
                                                SheathNecklinePrincessFront()
                                            Case Else
                                                SheathFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                SheathShoulderPrincessBack()
                                            Case 2
                                                SheathArmscyePrincessBack()
                                            Case 3
                                                SheathNecklinePrincessBack()
                                            Case 4
                                                SheathPrincessPanelBack()
                                            Case Else
                                                SheathBack()
                                        End Select
                                End Select
                            ' For the halter, dart value 2 picks the armscye princess front or
                            ' back. Any other value gives the plain halter piece on that side.
                            Case "Halter"
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        Select Case udtStyle.FDarts
                                            Case 2
                                                DressHalterArmscyePrincessFront()
                                            Case Else
                                                DressHalterFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 2
                                                DressHalterArmscyePrincessBack()
                                            Case Else
                                                DressHalterBack()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.FDarts
                                            Case 2
                                                HalterSheathArmscyePrincessFront()
                                            Case Else
                                                HalterSheathFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 2
                                                HalterSheathArmscyePrincessBack()
                                            Case Else
                                                HalterSheathBack()
                                        End Select
                                End Select
                                ' HalterTie is added after whichever halter front and back were
                                ' chosen, in both ULength groups.
                                HalterTie()
                            Case "Bandeau"
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        ' Bandeau offers only dart value 1 on each side. Any other
                                        ' value gives the plain bandeau front or back.
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                DressBandeauShoulderPrincessFront()
                                            Case Else
                                                DressBandeauFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                DressBandeauShoulderPrincessBack()
                                            Case Else
                                                DressBandeauBack()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.FDarts
                                            Case 1
                                                SheathBandeauShoulderPrincessFront()
                                            Case Else
                                                SheathBandeauFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                SheathBandeauShoulderPrincessBack()
                                            Case Else
                                                SheathBandeauBack()
                                        End Select
                                End Select
                            Case "One Shoulder"
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        ' One Shoulder draws a fixed front and back pair with no
                                        ' dart choice.
                                        DressOneShoulderFront()
                                        DressOneShoulderBack()
                                    Case Else
                                        SheathOneShoulderFront()
                                        SheathOneShoulderBack()
                                End Select
                            Case "Ballerina"
                                ' Ballerina draws only a front routine in both ULength groups; no
                                ' back routine is called in this branch.
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        DressBallerinaFront()
                                    Case Else
                                        SheathBallerinaFront()
                                End Select
                            Case "Spaghetti Strap"
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        ' Spaghetti straps use the off-shoulder routines for the
                                        ' front and the halter routines for the back. ULength
                                        ' again chooses between the Dress* and sheath variants.
                                        Select Case udtStyle.FDarts
                                            Case 2
                                                DressOffShoulderArmscyePrincessFront()
                                            Case Else
                                                DressOffShoulderFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                DressHalterArmscyePrincessBack()
                                            Case Else
                                                DressHalterBack()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.FDarts
                                            Case 2
                                                SheathOffShoulderArmscyePrincessFront()
                                            Case Else
                                                SheathOffShoulderFront()
                                        End Select
                                        Select Case udtStyle.BDarts
                                            Case 1
                                                HalterSheathArmscyePrincessBack()
                                            Case Else
                                                HalterSheathBack()
                                        End Select
                                End Select
                                ' StrapStyle 2 is written into the shared udtStyle record before
                                ' Straps(15, 25) runs, and it stays set after this routine
                                ' returns.
                                udtStyle.StrapStyle = 2
                                Straps(15, 25)
                            Case "Raglan"
                                ' Raglan draws only a front routine; no back is called in this
                                ' branch.
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        DressRaglanFront()
                                    Case Else
                                        SheathRaglanFront()
                                End Select
                            ' Tank pairs the plain front with a tank-specific back. The same pair
                            ' is drawn by the "Tank" UStyle case further down, so it is reached
                            ' either as a bodice style or as an upper style.
                            Case "Tank"
                                Select Case udtStyle.ULength
                                    Case 1, 2
                                        DressFront()
                                        DressTankBack()
                                    Case Else
                                        SheathFront()
                                        SheathTankBack()
                                End Select
                        End Select
                    ' Sweatshirt always draws the sheath front and back with RibbingHem, whatever
                    ' the ULength or dart settings.
                    Case "Sweatshirt"
                        SheathFront()
                        SheathBack()
                        RibbingHem()
                    Case "Tank"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                DressFront()
                                DressTankBack()
                            Case Else
                                SheathFront()
                                SheathTankBack()
                        End Select
                    Case "Bike Shirt"
                        BikeShirtFront()
                    Case "Yoga Top"
                        YogaShirtFront()
                    Case "Sport Bra"
                        SportBraFront()
                    ' Sports Top uses the Dress* dart tree whatever the ULength, so it never
                    ' reaches the Sheath* routines.
                    Case "Sports Top"
                        Select Case udtStyle.FDarts
                            Case 1
                                DressShoulderPrincessFront()
                            Case 2
                                DressArmscyePrincessFront()
                            Case 3
                                DressNecklinePrincessFront()
                            Case Else
                                DressFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressShoulderPrincessBack()
                            Case 2
                                DressArmscyePrincessBack()
                            Case 3
                                DressNecklinePrincessBack()
                            Case 4
                                DressPrincessPanelBack()
                            Case Else
                                DressBack()
                        End Select


                    ' Panel Shirt, Warm Up and Hoodie each draw a single front routine with no
                    ' dart or length choice.
                    Case "Panel Shirt"
                        SheathPanelFront()

                    Case "Warm Up"
                        WarmUpFront()

                    ' Dolman uses only Sheath* routines, with dart value 1 picking the shoulder
                    ' princess variant on each side.
                    Case "Dolman"
                        Select Case udtStyle.FDarts
                            Case 1
                                SheathDolmanShoulderPrincessFront()
                            Case Else
                                SheathDolmanFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                SheathDolmanShoulderPrincessBack()
                            Case Else
                                SheathDolmanBack()
                        End Select

                    Case "Hoodie"
                        HoodedCoverupFront()
                End Select

                ' The skirt is added only when ULength is 1 or 2; other lengths get no skirt.
                ' Classic and Gored pick the flared pair when HemlineSweep equals CIRCLE_SWEEP and
                ' the straight pair otherwise. An LStyle not listed adds nothing.
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Classic"
                                If udtStyle.HemlineSweep = CIRCLE_SWEEP Then
                                    FlaredSkirtFront()
                                    FlaredSkirtBack()
                                Else
                                    StraightSkirtFront()
                                    StraightSkirtBack()
                                End If
                            Case "Gored"
                                If udtStyle.HemlineSweep = CIRCLE_SWEEP Then
                                    FlaredGoredSkirtFront()
                                    FlaredGoredSkirtBack()
                                Else
                                    StraightGoredSkirtFront()
                                    StraightGoredSkirtBack()
                                End If
                            Case "Gathered"
                                StraightGatheredSkirt()
                            Case "Flounced"
                                CircleSkirt()
                            Case "Handkerchief"
                                HandkerchiefSkirt()
                            Case "Scarf Hem"
                                ScarfHemSkirtFront()
                                ScarfHemSkirtBack()
                            Case "Slash Waist"
                                SlashWaistSkirt()
                        End Select
                End Select

                ' The hemline treatment is drawn after the body and skirt pieces. A GODET_HEM
                ' whose GodetStyle is none of the three listed adds nothing. The ruffle and
                ' flounce routines all take udtSetting.RuffleWidth.
                Select Case udtStyle.HemlineTreatment
                    Case HEM_BAND
                        HemBand()
                    Case GODET_HEM
                        Select Case udtStyle.GodetStyle
                            Case GODET_TRIANGULAR
                                TriangleGodet()
                            Case GODET_SEMI
                                SemiCircleGodet()
                            Case GODET_CIRCLE
                                CircularGodet()
                        End Select
                    Case CIRCULAR_RUFFLES
                        CircularRuffles(udtSetting.RuffleWidth)
                    Case STRAIGHT_RUFFLES
                        StraightRuffles(udtSetting.RuffleWidth)
                    Case FLOUNCE_HEM
                        HandkerchiefFlounce(udtSetting.RuffleWidth)
                    Case RIBBING_HEM
                        RibbingHem()
                End Select

                ' A split back closure adds CenterBackGusset after all the other pieces on this
                ' path.
                If udtStyle.BClosure = SPLIT_CLOSURE Then CenterBackGusset()

                ' With ShowSloper set, only the sloper arm drop is drawn for these styles, not a
                ' full sloper.
                If udtGlobal.ShowSloper = True Then
                    GetSloperArmDrop()
                End If

                ' The zoom and visibility step happens only on this Case Else path; the Bodysuit
                ' and Leotard routines run their own.
                gActiveCAD.ZoomAllTool()
                If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Draws a leotard in this order: an upper piece from udtStyleText.BodiceStyle, panties when
    ''' ULength is 1 or 2, a skirt from LStyle, a split-closure gusset and an optional leotard
    ''' sloper. giComponentFlag is switched to PANTY_DART around the lower pieces and restored
    ''' before the sloper. The upper pieces and the sloper therefore run with the caller's flag.
    ''' </summary>
    Friend Sub DrawLeotard()

        gActiveCAD.Visible = False

        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2

        ' The indent comes from GetCbIndent instead of a fixed value. It is not reset at the end,
        ' so it stays in gdCbIndent after this routine returns.
        gdCbIndent = GetCbIndent()

        gActiveCAD.ClearDrawing()

        ' Same ULength split as DrawActivewear: 1 or 2 gives the Dress* routines and anything else
        ' gives the Sheath* routines.
        Select Case udtStyleText.BodiceStyle
            Case "Classic"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressShoulderPrincessFront()
                            Case 2
                                DressArmscyePrincessFront()
                            Case 3
                                DressNecklinePrincessFront()
                            Case Else
                                DressFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressShoulderPrincessBack()
                            Case 2
                                DressArmscyePrincessBack()
                            Case 3
                                DressNecklinePrincessBack()
                            Case 4
                                DressPrincessPanelBack()
                            Case Else
                                DressBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                SheathShoulderPrincessFront()
                            Case 2
                                SheathArmscyePrincessFront()
                            Case 3
                                SheathNecklinePrincessFront()
                            Case Else
                                SheathFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                SheathShoulderPrincessBack()
                            Case 2
                                SheathArmscyePrincessBack()
                            Case 3
                                SheathNecklinePrincessBack()
                            Case 4
                                SheathPrincessPanelBack()
                            Case Else
                                SheathBack()
                        End Select
                End Select
            ' Here the halter armscye princess pieces are picked by dart value 1, whereas
            ' DrawActivewear picks them by 2.
            Case "Halter"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessFront()
                            Case Else
                                DressHalterFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressHalterArmscyePrincessBack()
                            Case Else
                                DressHalterBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                HalterSheathArmscyePrincessFront()
                            Case Else
                                HalterSheathFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                HalterSheathArmscyePrincessBack()
                            Case Else
                                HalterSheathBack()
                        End Select
                End Select
                HalterTie()
            Case "Bandeau"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressBandeauShoulderPrincessFront()
                            Case Else
                                DressBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressBandeauShoulderPrincessBack()
                            Case Else
                                DressBandeauBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                SheathBandeauShoulderPrincessFront()
                            Case Else
                                SheathBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                SheathBandeauShoulderPrincessBack()
                            Case Else
                                SheathBandeauBack()
                        End Select
                End Select
            Case "One Shoulder"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressOneShoulderFront()
                        DressOneShoulderBack()
                    Case Else
                        SheathOneShoulderFront()
                        SheathOneShoulderBack()
                End Select
            Case "Ballerina"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressBallerinaFront()
                    Case Else
                        SheathBallerinaFront()
                End Select
            Case "Tank"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressFront()
                        DressTankBack()
                    Case Else
                        SheathFront()
                        SheathTankBack()
                End Select
            Case "Spaghetti Strap"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 2
                                DressOffShoulderArmscyePrincessFront()
                            Case Else
                                DressOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                DressHalterArmscyePrincessBack()
                            Case Else
                                DressHalterBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 2
                                SheathOffShoulderArmscyePrincessFront()
                            Case Else
                                SheathOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                HalterSheathArmscyePrincessBack()
                            Case Else
                                HalterSheathBack()
                        End Select
                End Select
                ' StrapStyle 2 is stored in the shared record before the straps are drawn and
                ' remains set afterwards.
                udtStyle.StrapStyle = 2
                Straps(15, 25)
            Case "Raglan"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressRaglanFront()
                    Case Else
                        SheathRaglanFront()
                End Select
        End Select

        ' Panties are drawn only for ULength 1 or 2. For LDarts 1 or 2, the current
        ' giComponentFlag is saved to giTempComponentFlag, set to PANTY_DART for
        ' PrincessPantiesFront and then restored. The plain PantiesFront runs with the caller's
        ' flag.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then
            Select Case udtStyle.LDarts
                Case 1, 2
                    giTempComponentFlag = giComponentFlag
                    giComponentFlag = PANTY_DART
                    PrincessPantiesFront()
                    giComponentFlag = giTempComponentFlag
                Case Else
                    PantiesFront()
            End Select
        End If

        ' The flag is saved again and held at PANTY_DART across the skirt and gusset. The block
        ' above has already restored the original value, so giTempComponentFlag captures the
        ' caller's flag on both saves.
        giTempComponentFlag = giComponentFlag
        giComponentFlag = PANTY_DART

        ' Unlike DrawActivewear, the skirt here is chosen by LStyle whatever the ULength. An
        ' LStyle not listed draws no skirt.
        Select Case udtStyleText.LStyle
            Case "Classic"
                If udtStyle.HemlineSweep = CIRCLE_SWEEP Then
                    FlaredSkirtFront()
                    FlaredSkirtBack()
                Else
                    StraightSkirtFront()
                    StraightSkirtBack()
                End If
            Case "Gored"
                If udtStyle.HemlineSweep = CIRCLE_SWEEP Then
                    FlaredGoredSkirtFront()
                    FlaredGoredSkirtBack()
                Else
                    StraightGoredSkirtFront()
                    StraightGoredSkirtBack()
                End If
            Case "Gathered"
                StraightGatheredSkirt()
            Case "Flounced"
                CircleSkirt()
            Case "Handkerchief"
                HandkerchiefSkirt()
            Case "Scarf Hem"
                ScarfHemSkirtFront()
                ScarfHemSkirtBack()
            Case "Slash Waist"
                SlashWaistSkirt()

        End Select

        ' The split-closure gusset is drawn while PANTY_DART is still in force.
        If udtStyle.BClosure = SPLIT_CLOSURE Then CenterBackGusset()

        ' The flag is restored before SloperLeotardFront, so the sloper runs with the caller's
        ' flag. Moving this line below the sloper call would change the flag the sloper sees.
        giComponentFlag = giTempComponentFlag
        If udtGlobal.ShowSloper = True Then SloperLeotardFront()

        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws a bodysuit: the same bodice tree as DrawLeotard, then pant pieces chosen by ULength
    ''' and LStyle, a pant hemline treatment, gussets and an optional sloper. It never changes
    ''' giComponentFlag, so every piece runs with the caller's flag.
    ''' </summary>
    Friend Sub DrawBodysuit()


        gActiveCAD.Visible = False
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
        gActiveCAD.ClearDrawing()
        ' The indent from GetCbIndent is set before any piece is drawn and is not reset at the
        ' end.
        gdCbIndent = GetCbIndent()

        Select Case udtStyleText.BodiceStyle

            Case "Classic"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressShoulderPrincessFront()
                            Case 2
                                DressArmscyePrincessFront()
                            Case 3
                                DressNecklinePrincessFront()
                            Case Else
                                DressFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressShoulderPrincessBack()
                            Case 2
                                DressArmscyePrincessBack()
                            Case 3
                                DressNecklinePrincessBack()
                            Case 4
                                DressPrincessPanelBack()
                            Case Else
                                DressBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                SheathShoulderPrincessFront()
                            Case 2
                                SheathArmscyePrincessFront()
                            Case 3
                                SheathNecklinePrincessFront()
                            Case Else
                                SheathFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                SheathShoulderPrincessBack()
                            Case 2
                                SheathArmscyePrincessBack()
                            Case 3
                                SheathNecklinePrincessBack()
                            Case 4
                                SheathPrincessPanelBack()
                            Case Else
                                SheathBack()
                        End Select
                End Select
            Case "Halter"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessFront()
                            Case Else
                                DressHalterFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessBack()
                            Case Else
                                ' The halter back routines are the same ones DrawLeotard uses for
                                ' this bodice style.
                                DressHalterBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                HalterSheathArmscyePrincessFront()
                            Case Else
                                HalterSheathFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                HalterSheathArmscyePrincessBack()
                            Case Else
                                HalterSheathBack()
                        End Select
                End Select
                HalterTie()
            Case "Bandeau"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 1
                                DressBandeauShoulderPrincessFront()
                            Case Else
                                DressBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                DressBandeauShoulderPrincessBack()
                            Case Else
                                DressBandeauBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 1
                                SheathBandeauShoulderPrincessFront()
                            Case Else
                                SheathBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                SheathBandeauShoulderPrincessBack()
                            Case Else
                                SheathBandeauBack()
                        End Select
                End Select
            Case "One Shoulder"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressOneShoulderFront()
                        DressOneShoulderBack()
                    Case Else
                        SheathOneShoulderFront()
                        SheathOneShoulderBack()
                End Select
            Case "Ballerina"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressBallerinaFront()
                    Case Else
                        SheathBallerinaFront()
                End Select
            Case "Tank"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressFront()
                        DressTankBack()
                    Case Else
                        SheathFront()
                        SheathTankBack()
                End Select
            Case "Spaghetti Strap"
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyle.FDarts
                            Case 2
                                DressOffShoulderArmscyePrincessFront()
                            Case Else
                                DressOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                DressHalterArmscyePrincessBack()
                            Case Else
                                DressHalterBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 2
                                SheathOffShoulderArmscyePrincessFront()
                            Case Else
                                SheathOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                HalterSheathArmscyePrincessBack()
                            Case Else
                                HalterSheathBack()
                        End Select
                End Select
                ' As in the other strap branches, StrapStyle 2 is written to the shared record and
                ' left there.
                udtStyle.StrapStyle = 2
                Straps(15, 25)

            Case "Raglan"
                Select Case udtStyle.ULength
                    Case 1, 2
                        DressRaglanFront()
                    Case Else
                        SheathRaglanFront()
                End Select

        End Select

        ' For ULength 0 the darts decide first. A dart on either side gives princess-seam pieces
        ' on that side and plain slacks on the other; for example, FDarts 1 with BDarts 0 draws
        ' PrincessSeamPantFront and SlacksBack. Darts on both sides give the princess front and
        ' back. LStyle decides only when both dart values are 0, and unlisted styles fall back to
        ' plain slacks.
        Select Case udtStyle.ULength
            Case 0
                If udtStyle.FDarts > 0 Or udtStyle.BDarts > 0 Then
                    If udtStyle.FDarts > 0 And udtStyle.BDarts = 0 Then
                        PrincessSeamPantFront()
                        SlacksBack()
                    ElseIf udtStyle.FDarts = 0 And udtStyle.BDarts > 0 Then
                        SlacksFront()
                        PrincessSeamPantBack()
                    Else
                        PrincessSeamPantFront()
                        PrincessSeamPantBack()
                    End If
                Else
                    Select Case udtStyleText.LStyle

                        Case "Chevron"
                            ChevronSlacksFront()
                            ChevronSlacksBack()
                        Case "Briefs"
                            BriefsFront()
                            BriefsBack()
                        ' In this branch Bike Pants draws the slacks front, then the bike shorts
                        ' front, then the slacks back. The other ULength branch draws both slacks
                        ' pieces before the bike shorts front.
                        Case "Bike Pants"
                            SlacksFront()
                            BikeShortsFront()
                            SlacksBack()
                        Case "Booty Shorts"
                            BootyShortsFront()
                            BootyShortsBack()
                        Case Else
                            SlacksFront()
                            SlacksBack()
                    End Select
                End If
            ' For any other ULength the darts are ignored and LStyle alone chooses, which adds the
            ' Princess and Side Panel options. An unlisted style again falls back to plain slacks.
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Princess"
                        PrincessSeamPantFront()
                        PrincessSeamPantBack()
                    Case "Chevron"
                        ChevronSlacksFront()
                        ChevronSlacksBack()
                    Case "Side Panel"
                        SidePanelSlacksFront()
                        SidePanelSlacksBack()
                    Case "Briefs"
                        BriefsFront()
                        BriefsBack()
                    Case "Bike Pants"
                        SlacksFront()
                        SlacksBack()
                        BikeShortsFront()
                    Case "Booty Shorts"
                        BootyShortsFront()
                        BootyShortsBack()
                    Case Else
                        SlacksFront()
                        SlacksBack()
                End Select
        End Select

        ' Here the band and ribbing hems use DrawPantHemBand and PantRibbingHem, where the skirt
        ' path of DrawActivewear uses HemBand and RibbingHem. The godet and ruffle cases match.
        Select Case udtStyle.HemlineTreatment
            Case HEM_BAND
                DrawPantHemBand()
            Case GODET_HEM
                Select Case udtStyle.GodetStyle
                    Case GODET_TRIANGULAR
                        TriangleGodet()
                    Case GODET_SEMI
                        SemiCircleGodet()
                    Case GODET_CIRCLE
                        CircularGodet()
                End Select
            Case CIRCULAR_RUFFLES
                CircularRuffles(udtSetting.RuffleWidth)
            Case STRAIGHT_RUFFLES
                StraightRuffles(udtSetting.RuffleWidth)
            Case FLOUNCE_HEM
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case RIBBING_HEM
                PantRibbingHem()
        End Select

        ' Gussets follow the hemline: the center back gusset for a split closure and the pant
        ' gusset when PantGusset is True. Both can be drawn together.
        If udtStyle.BClosure = SPLIT_CLOSURE Then CenterBackGusset()
        If udtStyle.PantGusset = True Then PantGusset()


        ' The sloper view draws the arm drop followed by the pants sloper front.
        If udtGlobal.ShowSloper = True Then
            GetSloperArmDrop()
            PantsSloperFront()
        End If

        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True


    End Sub

    ''' <summary>
    ''' Draws trousers, shorts and panties chosen by udtStyleText.LStyle, then in order an optional
    ''' skort panel, a waistband, the hemline treatment, a pant gusset and an optional pants sloper.
    ''' Body sides are forced to bodRight and gdCbIndent to 0 before drawing.
    ''' </summary>
    Friend Sub DrawPants()

        giFBodySide = bodRight
        giBBodySide = bodRight
        gdCbIndent = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Select Case udtStyleText.LStyle
            Case "Classic"
                SlacksFront()
                SlacksBack()
            Case "Princess"
                PrincessSeamPantFront()
                PrincessSeamPantBack()
            Case "Chevron"
                ChevronSlacksFront()
                ChevronSlacksBack()
            ' Leggings and No Sideseam draw a single front routine, with no back routine called.
            Case "Leggings"
                NoSideseamTightsFront()
            Case "Side Panel"
                SidePanelSlacksFront()
                SidePanelSlacksBack()
            Case "No Sideseam"
                NoSideseamSlacksFront()
            Case "Sweat Pants"
                SweatPants()
            Case "Stretch Yoke"
                StretchYokePantFront()
                StretchYokePantBack()
            Case "Bike Pants"
                SlacksFront()
                SlacksBack()
                BikeShortsFront()
            Case "Booty Shorts"
                BootyShortsFront()
                BootyShortsBack()
            Case "Running Shorts"
                WrapShortsFront()
                WrapShortsBack()
            ' Boxers add FlyFront after the boxer shorts pieces.
            Case "Boxers"
                BoxerShorts()
                FlyFront()
            Case "Dojo Pants"
                DojoPants()
            Case "Boyfriend"
                BoyfriendSlacks()
                BoyfriendSlacksBack()
            Case "No Ss Boyfriend"
                NoSideseamBoyfriendSlacks()
            ' These three styles share the panties routines. LStyle is copied into
            ' udtStyleText.PantyStyle first, so the shared record holds the chosen panty style
            ' while PantiesFront or PrincessPantiesFront runs. Unlike DrawLeotard, giComponentFlag
            ' is not switched to PANTY_DART here.
            Case "Briefs", "Hip Huggers", "Bikinis"
                udtStyleText.PantyStyle = udtStyleText.LStyle
                Select Case udtStyle.LDarts
                    Case 1, 2
                        PrincessPantiesFront()
                    Case Else
                        PantiesFront()
                End Select
            Case "Thong"
                ThongFront()
            Case "String Bikini"
                StringBikiniPanties()
                ' The string bikini adds a facing through GeneralFacing(True, True). This routine
                ' does not set gdFacingLength, gdFacingWidth or gsPieceName before the call,
                ' unlike the corset tab branches in DrawFoundation.
                GeneralFacing(True, True)
            Case "Waist Brief"
                WaistHeightPanties()
            Case "Bloomers"
                Bloomers()
            Case "Tap Pants"
                TapPantsFront()
                TapPantsBack()
        End Select

        ' The skort panel is added on top of whichever pant style was drawn, for any LStyle.
        If udtStyle.SkortPanel = True Then SkortFrontPanel()

        ' Dojo Pants gets no waistband, Running Shorts always gets PantWaistband, and Stretch Yoke
        ' gets its yoke front. For all other styles LWaist 2 gives PantWaistband and LWaist 4
        ' gives RibbingWaistband; any other LWaist adds nothing.
        Select Case udtStyleText.LStyle
            Case "Dojo Pants"
            Case "Running Shorts"
                PantWaistband()
            Case "Stretch Yoke"
                StretchYokeFront()
            Case Else
                Select Case udtStyle.LWaist
                    Case 2
                        PantWaistband()
                    Case 4
                        RibbingWaistband()
                End Select
        End Select

        ' The hemline choices match DrawBodysuit, using the pant band and pant ribbing routines.
        Select Case udtStyle.HemlineTreatment
            Case HEM_BAND
                DrawPantHemBand()
            Case GODET_HEM
                Select Case udtStyle.GodetStyle
                    Case GODET_TRIANGULAR
                        TriangleGodet()
                    Case GODET_SEMI
                        SemiCircleGodet()
                    Case GODET_CIRCLE
                        CircularGodet()
                End Select
            Case CIRCULAR_RUFFLES
                CircularRuffles(udtSetting.RuffleWidth)
            Case STRAIGHT_RUFFLES
                StraightRuffles(udtSetting.RuffleWidth)
            Case FLOUNCE_HEM
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case RIBBING_HEM
                PantRibbingHem()
        End Select

        ' Only the pant gusset is considered here; a split closure adds no center back gusset in
        ' this routine.
        If udtStyle.PantGusset = True Then PantGusset()
        If udtGlobal.ShowSloper = True Then PantsSloperFront()

        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws skirts chosen by udtStyleText.LStyle, then a waistband or stretch yoke, the hemline
    ''' treatment and an optional skirt sloper. Body sides are forced to bodRight and gdCbIndent to
    ''' 0 first.
    ''' </summary>
    Friend Sub DrawSkirt()

        giFBodySide = bodRight
        giBBodySide = bodRight
        gdCbIndent = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        Select Case udtStyleText.LStyle
            Case "Classic"
                StraightSkirtFront()
                StraightSkirtBack()
            Case "Flared"
                FlaredSkirtFront()
                FlaredSkirtBack()
            ' Circle, Handkerchief, Sarong, Slash Waist and One Seam each draw a single routine;
            ' no separate back is called for them.
            Case "Circle"
                CircleSkirt()
            Case "Handkerchief"
                HandkerchiefSkirt()
            Case "Scarf Hem"
                ScarfHemSkirtFront()
                ScarfHemSkirtBack()
            Case "Sarong"
                SarongSkirtFront()
            Case "Slash Waist"
                SlashWaistSkirt()
            Case "Side Panel"
                SidePanelSkirtFront()
                SidePanelSkirtBack()
            Case "Stretch Yoke"
                StretchYokeSkirtFront()
                StretchYokeSkirtBack()
            Case "One Seam"
                OneSeamSkirtFront()
            Case "Cabana"
                ' Cabana pairs its own front with the straight skirt back.
                CabanaSkirtFront()
                StraightSkirtBack()
        End Select

        ' Stretch Yoke always gets its yoke front instead of a waistband. Circle, Handkerchief and
        ' Slash Waist get PantWaistband for LWaist 1, 2 or 3, while other styles get it only for
        ' LWaist 2. LWaist 4 gives RibbingWaistband for all of them. For example, LWaist 1 draws a
        ' waistband on a Circle skirt but none on a Classic skirt.
        Select Case udtStyleText.LStyle
            Case "Stretch Yoke"
                StretchYokeFront()
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Circle", "Handkerchief", "Slash Waist"
                        Select Case udtStyle.LWaist
                            Case 1, 2, 3
                                PantWaistband()
                            Case 4
                                RibbingWaistband()
                        End Select
                    Case Else
                        Select Case udtStyle.LWaist
                            Case 2
                                PantWaistband()
                            Case 4
                                RibbingWaistband()
                        End Select
                End Select
        End Select

        ' Skirts use HemBand and RibbingHem rather than the pant hem versions.
        Select Case udtStyle.HemlineTreatment
            Case HEM_BAND
                HemBand()
            Case GODET_HEM
                Select Case udtStyle.GodetStyle
                    Case GODET_TRIANGULAR
                        TriangleGodet()
                    Case GODET_SEMI
                        SemiCircleGodet()
                    Case GODET_CIRCLE
                        CircularGodet()
                End Select
            Case CIRCULAR_RUFFLES
                CircularRuffles(udtSetting.RuffleWidth)
            Case STRAIGHT_RUFFLES
                StraightRuffles(udtSetting.RuffleWidth)
            Case FLOUNCE_HEM
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case RIBBING_HEM
                RibbingHem()
        End Select

        ' Only the skirt sloper front is drawn when ShowSloper is set.
        If udtGlobal.ShowSloper = True Then SkirtSloperFront()

        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws swimwear in this order: a maillot, bikini or tankini top chosen by UStyle and
    ''' BodiceStyle, maillot panties when ULength is 1 or 2, a skirt from LStyle, bikini or tankini
    ''' panties from PantyStyle, and an optional leotard sloper.
    ''' </summary>
    Friend Sub DrawSwimwear()

        gActiveCAD.Visible = False

        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
        ' The value is written to the shared record before any branch, so every Straps(15, 25)
        ' call below runs with it. This differs from the activewear routines, which store 2.
        udtStyle.StrapStyle = 1   'underarm straps always on bathing suits
        gdCbIndent = GetCbIndent()

        gActiveCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            Case "Maillot"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                ' In swimwear the back routine is also picked by FDarts, so one
                                ' value governs both sides; for example, FDarts 1 gives the
                                ' armscye princess front and back together. BDarts is not read
                                ' anywhere in this routine.
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressArmscyePrincessFront()
                                    Case Else
                                        DressFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressArmscyePrincessBack()
                                    Case Else
                                        DressBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathArmscyePrincessFront()
                                    Case Else
                                        SheathFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathArmscyePrincessBack()
                                    Case Else
                                        SheathBack()
                                End Select
                        End Select
                    Case "Bandeau"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressBandeauShoulderPrincessFront()
                                    Case Else
                                        DressBandeauFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressBandeauShoulderPrincessBack()
                                    Case Else
                                        DressBandeauBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathBandeauShoulderPrincessFront()
                                    Case Else
                                        SheathBandeauFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathBandeauShoulderPrincessBack()
                                    Case Else
                                        SheathBandeauBack()
                                End Select
                        End Select
                        ' Bandeau maillots get straps, unlike the bandeau branches in the
                        ' activewear routines and the tankini bandeau below.
                        Straps(15, 25)
                    Case "Halter"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessFront()
                                    Case Else
                                        DressHalterFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessBack()
                                    Case Else
                                        DressHalterBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessFront()
                                    Case Else
                                        HalterSheathFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessBack()
                                    Case Else
                                        HalterSheathBack()
                                End Select
                        End Select
                        HalterTie()
                    Case "Cut Out"
                        ' Cut Out, Plunge and Inset Bra Top each draw a single front routine with
                        ' no length or dart choice.
                        MaillotCutOutFront()
                    Case "Plunge"
                        MaillotPlungeFront()

                    Case "Inset Bra Top"
                        MaillotInsetBraFront()
                    Case "One Shoulder"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                DressOneShoulderFront()
                                DressOneShoulderBack()
                            Case Else
                                SheathOneShoulderFront()
                                SheathOneShoulderBack()
                        End Select
                    Case "Ballerina"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                DressBallerinaFront()
                            Case Else
                                SheathBallerinaFront()
                        End Select
                    Case "Spaghetti Strap"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressOffShoulderArmscyePrincessFront()
                                    Case Else
                                        DressOffShoulderFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessBack()
                                    Case Else
                                        DressHalterBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathOffShoulderArmscyePrincessFront()
                                    Case Else
                                        SheathOffShoulderFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessBack()
                                    Case Else
                                        HalterSheathBack()
                                End Select
                        End Select
                        Straps(15, 25)
                End Select

                ' Maillot panties are drawn only for ULength 1 or 2. For LDarts 1 or 2 the flag is
                ' set to PANTY_DART and then to BODY_DART afterwards, rather than restored to its
                ' earlier value.
                If udtStyle.ULength = 2 Or udtStyle.ULength = 1 Then
                    Select Case udtStyle.LDarts
                        Case 1, 2
                            giComponentFlag = PANTY_DART
                            PrincessPantiesFront()
                            giComponentFlag = BODY_DART
                        Case Else
                            PantiesFront()
                    End Select
                End If

            ' Bikini tops have no ULength split. Each bodice choice uses a Dress* routine or a
            ' dedicated bra-top routine.
            Case "Bikini"
                Select Case udtStyleText.BodiceStyle

                    Case "Tank"
                        Select Case udtStyle.FDarts
                            Case 1
                                DressArmscyePrincessFront()
                            Case Else
                                DressFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                DressArmscyePrincessBack()
                            Case Else
                                DressBack()
                        End Select
                    Case "Bandeau"
                        Select Case udtStyle.FDarts
                            Case 1
                                DressBandeauShoulderPrincessFront()
                            Case Else
                                DressBandeauFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                DressBandeauShoulderPrincessBack()
                            Case Else
                                DressBandeauBack()
                        End Select
                    Case "Halter"
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessFront()
                            Case Else
                                DressHalterFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessBack()
                            Case Else
                                DressHalterBack()
                        End Select
                        HalterTie()
                    Case "One Shoulder"
                        DressOneShoulderFront()
                        DressOneShoulderBack()
                    Case "Spaghetti Strap"
                        Select Case udtStyle.FDarts
                            Case 1
                                DressOffShoulderArmscyePrincessFront()
                            Case Else
                                DressOffShoulderFront()
                        End Select
                        Select Case udtStyle.FDarts
                            Case 1
                                DressHalterArmscyePrincessBack()
                            Case Else
                                DressHalterBack()
                        End Select
                        Straps(15, 25)
                    ' These four bodice styles each draw one dedicated routine with no dart
                    ' choice.
                    Case "Gathered Band"
                        GatheredBraTop()
                    Case "Horizontal Band"
                        HorizontalBraTop()
                    Case "Seamless"
                        SeamlessBra()
                    Case "String"
                        StringBikini()
                End Select
            ' Tankini repeats the maillot tree without Cut Out and Plunge, and its bandeau gets no
            ' straps.
            Case "Tankini"
                Select Case udtStyleText.BodiceStyle

                    Case "Tank"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressArmscyePrincessFront()
                                    Case Else
                                        DressFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressArmscyePrincessBack()
                                    Case Else
                                        DressBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathArmscyePrincessFront()
                                    Case Else
                                        SheathFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathArmscyePrincessBack()
                                    Case Else
                                        SheathBack()
                                End Select
                        End Select
                    Case "Bandeau"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressBandeauShoulderPrincessFront()
                                    Case Else
                                        DressBandeauFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressBandeauShoulderPrincessBack()
                                    Case Else
                                        DressBandeauBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathBandeauShoulderPrincessFront()
                                    Case Else
                                        SheathBandeauFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathBandeauShoulderPrincessBack()
                                    Case Else
                                        SheathBandeauBack()
                                End Select
                        End Select
                    Case "Halter"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessFront()
                                    Case Else
                                        DressHalterFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessBack()
                                    Case Else
                                        DressHalterBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessFront()
                                    Case Else
                                        HalterSheathFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessBack()
                                    Case Else
                                        HalterSheathBack()
                                End Select
                        End Select
                        HalterTie()

                    Case "Inset Bra Top"
                        MaillotInsetBraFront()

                    Case "One Shoulder"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                DressOneShoulderFront()
                                DressOneShoulderBack()
                            Case Else
                                SheathOneShoulderFront()
                                SheathOneShoulderBack()
                        End Select
                    Case "Ballerina"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                DressBallerinaFront()
                            Case Else
                                SheathBallerinaFront()
                        End Select
                    Case "Spaghetti Strap"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressOffShoulderArmscyePrincessFront()
                                    Case Else
                                        DressOffShoulderFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        DressHalterArmscyePrincessBack()
                                    Case Else
                                        DressHalterBack()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        SheathOffShoulderArmscyePrincessFront()
                                    Case Else
                                        SheathOffShoulderFront()
                                End Select
                                Select Case udtStyle.FDarts
                                    Case 1
                                        HalterSheathArmscyePrincessBack()
                                    Case Else
                                        HalterSheathBack()
                                End Select
                        End Select
                        Straps(15, 25)

                End Select
        End Select

        ' PANTY_DART is set for every swimwear type before the skirt and panties, whatever the
        ' caller's flag was. Classic and Gored always draw the straight skirt versions here, with
        ' no HemlineSweep test.
        giComponentFlag = PANTY_DART
        Select Case udtStyleText.LStyle
            Case "Classic"
                StraightSkirtFront()
                StraightSkirtBack()
            Case "Gored"
                StraightGoredSkirtFront()
                StraightGoredSkirtBack()
            Case "Gathered"
                StraightGatheredSkirt()
            Case "Flounced"
                CircleSkirt()
            Case "Handkerchief"
                HandkerchiefSkirt()
            Case "Scarf Hem"
                ScarfHemSkirtFront()
                ScarfHemSkirtBack()
            Case "Slash Waist"
                SlashWaistSkirt()
        End Select

        ' Only bikinis and tankinis take panties from udtStyleText.PantyStyle. Any panty style
        ' other than Thong, Shorty or String Bikini falls to the dart choice, where LDarts 1 or 2
        ' gives PrincessPantiesFront.
        If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
            Select Case udtStyleText.PantyStyle
                Case "Thong"
                    ThongFront()
                Case "Shorty"
                    BriefsFront()
                    BriefsBack()
                Case "String Bikini"
                    StringBikiniPanties()
                Case Else
                    Select Case udtStyle.LDarts
                        Case 1, 2
                            PrincessPantiesFront()
                        Case Else
                            PantiesFront()
                    End Select
            End Select
        End If


        ' The flag is left at BODY_DART rather than the caller's value, and SloperLeotardFront
        ' runs with it.
        giComponentFlag = BODY_DART

        If udtGlobal.ShowSloper = True Then SloperLeotardFront()

        gActiveCAD.ZoomAllTool()
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws the collar for udtStyle.CollarStyle after forcing both body sides to bodRight and
    ''' clearing the canvas. No zoom is applied here, so the view keeps its previous extent.
    ''' </summary>
    Friend Sub DrawCollar()

        giFBodySide = bodRight
        giBBodySide = bodRight
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        ' The back neckline is tested first. For any of the listed values only the open-back
        ' variants apply, and they exist for just five collar styles; any other collar style with
        ' such a neckline draws nothing.
        Select Case udtStyle.BNeckline
            Case 2, 3, 5, 6, 23, 26, 28, 29, 32, 33, 34, 36, 37, 38, 44
                Select Case udtStyle.CollarStyle
                    Case BAND_COLLAR
                        BandCollarOpenBack()
                    Case CUT_ON_BAND_COLLAR
                        CutOnBandCollarOpenBack()
                    Case MANDARIN_COLLAR
                        MandarinCollarOpenBack()
                    Case NEHRU_COLLAR
                        NehruCollarOpenBack()
                    Case 63
                        TieCollarOpenBack()
                End Select
            Case Else
                Select Case udtStyle.CollarStyle
                    Case CONVERTIBLE_COLLAR
                        ConvertibleCollar()
                        ' Convertible, shirt and tab collars add a CollarStand after the collar
                        ' when CollarBand is True.
                        If udtStyle.CollarBand = True Then CollarStand()
                    Case SHIRT_COLLAR
                        ShirtCollar()
                        If udtStyle.CollarBand = True Then CollarStand()
                    Case CROSSOVER_COLLAR
                        CrossOverCollar()
                    Case MANDARIN_COLLAR
                        MandarinCollar()
                    Case WING_COLLAR
                        WingCollar()
                    Case BAND_COLLAR
                        ' A band collar with no upper closure gets BandCollarForNoClosure. With
                        ' any closure, CollarStand is drawn in its place.
                        If udtStyle.UClosure = UCLOSED_NONE Then
                            BandCollarForNoClosure()
                        Else
                            CollarStand()
                        End If
                    Case NEHRU_COLLAR
                        NehruCollar()
                    Case VEE_RIBBING_COLLAR
                        VeeRibbingCollar()
                    Case KNIT_BAND
                        KnitBand()
                    Case TURTLE_NECK
                        TurtleNeckCollar()
                    Case MOCK_TURTLE_NECK
                        MockTurtleNeckCollar()
                    Case SPORT_COLLAR
                        SportCollar()
                    ' The tab collar draws the tab and then the full shirt collar. The
                    ' selvage-facing tab variant draws the tab and then the binding collar.
                    Case TAB_COLLAR
                        TabCollar()
                        ShirtCollar()
                        If udtStyle.CollarBand = True Then CollarStand()
                    Case TAB_SELVAGE_FACING
                        TabCollar()
                        BindingCollar()
                    Case RUFFLE_COLLAR
                        RuffleCollar()
                    Case FLAT_COLLAR
                        FlatCollar()
                    Case PETER_PAN_COLLAR
                        PeterPanCollar()
                    Case SQUARE_TAB_COLLAR
                        SquareCollar()
                    Case OFF_SHOULDER_COLLAR
                        OffShoulderCollar()
                    Case FITTED_HOOD
                        FittedHood()
                    Case DRAPED_HOOD
                        DrapedHood()
                    Case SPORT_HOOD
                        SportHood()
                    Case VNECK_COLLAR
                        VNeckCollar()
                    Case SAILOR_COLLAR
                        SailorCollar()
                    Case SAILOR_INSET_COLLAR
                        SailorInsetCollar()
                    Case ITALIAN_COLLAR
                        ItalianCollar()
                    Case FLOUNCE_COLLAR
                        FlounceCollar()
                    Case SELVAGE_FACING
                        BindingCollar()
                    Case COWL_DRAPE
                        CowlCollar()
                    Case SQUARE_NECK
                        SquareNeckCollar()
                    Case DARTED_COLLAR
                        DartedCollar()
                    Case PLEATED_COLLAR
                        PleatedCollar()
                    ' For the tie collar the optional stand is drawn before the collar, not after
                    ' it.
                    Case TIE_COLLAR
                        If udtStyle.CollarBand = True Then CollarStand()
                        TieCollar()
                    Case WRAPPED_TIE_COLLAR
                        WrappedTieCollar()
                    Case TRIANGLE_DRAPE_COLLAR
                        TriangleDrapeCollar()
                    Case INSET_COWL_COLLAR
                        InsetCowlCollar()
                    Case MOCK_FLAT_COLLAR
                        MockFlatCollar()
                    Case RIBBING_NECKLINE
                        RibbingCollar()
                    Case GATHERED_NECK_FACING
                        GatheredCollar()
                    Case STAND_FALL_COLLAR
                        StandFallCollar()
                    Case CUT_ON_BAND_COLLAR
                        CutOnBandCollar()
                    Case VEE_NOTCHED_COLLAR
                        VeeNotchedCollar()
                    Case VEE_STAR_COLLAR
                        VeeStarCollar()
                    Case VEE_WING_COLLAR
                        VeeWingCollar()
                    Case VEE_CLOVER_COLLAR
                        VeeCloverCollar()

                    ' EMPTY_COLLAR is matched so that it draws nothing.
                    Case EMPTY_COLLAR


                End Select
        End Select
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws the sleeve for udtStyle.SleeveStyle, then an optional gusset and sleeve sloper, then
    ''' decides visibility. When SleeveCuff is above 0 it chains into DrawSleeveCuff, which adds
    ''' cuff pieces to this same drawing.
    ''' </summary>
    Friend Sub DrawSleeve()

        giFBodySide = bodRight
        giBBodySide = bodRight
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Select Case udtStyle.SleeveStyle
            Case BOUND_ARMHOLE
                BoundArmholeFacing()
            Case FITTED_SLEEVE
                FittedSleeve()
            Case NEW_FITTED_SLEEVE
                ShapedTwoPieceSleeve()
            Case PETAL_SLEEVE
                PetalSleeve()
            Case BELL_SLEEVE
                BellSleeve()
            Case BISHOP_SLEEVE
                BishopSleeve()
            Case SPLIT_SLEEVE
                SplitSleeve()
            Case DARTED_CAPSLEEVE
                DartedCapSleeve()
            Case CAP_SLEEVE
                CapSleeve()
            ' These styles redraw through DrawActivewear. For styles other than Bodysuit and
            ' Leotard, that routine clears the canvas again, draws the full garment, zooms and
            ' sets visibility itself. The gusset, sloper and cuff steps below then add to that
            ' drawing.
            Case 16, 20
                DrawActivewear()
            Case SHORT_CAP_SLEEVE
                ShortCapSleeve()
            Case DARTED_SPLIT_SLEEVE
                DartedSplitSleeve()
            Case HALF_CIRCLE_SLEEVE
                HalfCircleSleeve()
            Case FLANGE_SLEEVE
                FlangeSleeve()
            Case FITFLARE_SLEEVE
                FitFlareSleeve()
            Case TWO_PC_CURVED_SEAM_SLEEVE
                TwoPcCurvedSeamSleeve()
            Case CURVED_SEAM_SLEEVE
                ThreePcCurvedSleeve()
            Case FLARED_GORED_SLEEVE
                FlaredGoredSleeve()
            Case PUFF_CAP_SLEEVE
                PuffedCapSleeve()
            Case PUFF_SLEEVE
                PuffSleeve()

            Case COWL_SLEEVE
                CowlSleeve()
            Case PLEATED_SLEEVE
                PleatedSleeve()
            Case TWO_PIECE_BUTTERFLY_SLEEVE
                ' The two-piece butterfly and column sleeves both use OffsetCircleSleeve, and the
                ' kimono and tunic sleeves both use JulietSleeve.
                OffsetCircleSleeve()
            Case COLUMN_SLEEVE
                OffsetCircleSleeve()
            Case KIMONO_SLEEVE, TUNIC_SLEEVE
                JulietSleeve()
            Case FULCHETTE_SLEEVE
            Case RUCHED_SLEEVE
                RuchedSleeve()
            Case LEG_O_MUTTON_SLEEVE
                LegOMuttonSleeve()
            Case OFF_SHOULDER_SLEEVE
                OffShoulderSleeve()

            Case OVERSIZED_SLEEVE
                OversizedSleeve()
            Case LANTERN_SLEEVE
                LanternSleeve()

            ' A raglan sleeve on the Warm Up style goes through DrawActivewear like the styles
            ' above. Any other upper style draws RaglanSleeve alone.
            Case RAGLAN_SLEEVE
                Select Case udtStyleText.UStyle
                    Case "Warm Up"
                        DrawActivewear()
                    Case Else
                        RaglanSleeve()
                End Select
            Case HOODED_SLEEVE
                ' Hooded sleeves and the warm-up band also go through DrawActivewear, with the
                ' effects described for the cases above.
                DrawActivewear()
            Case WARM_UP_BAND
                DrawActivewear()
            Case BEND_RUFFLE_SLEEVE
                RuffleSleeve()
            Case SHORT_FLANGE_SLEEVE
                ShortFlangeSleeve()
            Case TWO_PC_SLIT_SLEEVE
                SlitSleeve()
            Case SLEEVE_PLACKET
                CenterPlacketSleeve()

        End Select

        ' The gusset is drawn after the sleeve, including after a DrawActivewear redraw.
        If udtStyle.SleeveGusset = True Then SleeveGusset()

        ' The sleeve sloper is skipped for any SleeveStyle not above BOUND_ARMHOLE and for the
        ' styles routed through DrawActivewear, including a Warm Up raglan. Every other style gets
        ' SleeveSloper.
        If udtGlobal.ShowSloper = True Then
            If (udtStyle.SleeveStyle > BOUND_ARMHOLE) Then
                Select Case udtStyle.SleeveStyle
                    Case 16, 20, HOODED_SLEEVE, WARM_UP_BAND
                    Case RAGLAN_SLEEVE
                        If udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Warm Up" Then SleeveSloper()
                    Case Else
                        SleeveSloper()
                End Select
            End If
        End If
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True
        ' The cuff comes after the visibility decision. DrawSleeveCuff hides the canvas again and
        ' decides visibility itself.
        If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()

    End Sub

    ''' <summary>
    ''' Adds cuff and placket pieces for udtStyle.SleeveCuff without clearing the canvas, so they
    ''' join whatever DrawSleeve left there. A SleeveCuff value matching no case draws no cuff, but
    ''' the placket step still runs.
    ''' </summary>
    Friend Sub DrawSleeveCuff()

        gActiveCAD.Visible = False

        Select Case udtStyle.SleeveCuff
            Case SLEEVE_CUFF_FACING
                ' The faced cuff is skipped for the FITTED_SLEEVE_ZIP style. Otherwise the zipper
                ' facing is drawn with the full udtSetting.SleeveLength and a second argument of
                ' 0.
                If udtStyle.SleeveStyle <> FITTED_SLEEVE_ZIP Then  'Fitted sleeve w/Zip 
                    DrawSleeveFacedZipperFacing(udtSetting.SleeveLength, 0)
                End If
            Case SELVAGE_SLEEVE_FACING
                SleeveHemBinding()
            Case 20
                DrawSleeveHemFacing(udtSetting.SleeveLength, 0)
            Case HOLLYWOOD_FACING
                FoldBackCuff()
            Case BARREL_CUFF
                BarrelCuff()
            Case FRENCH_CUFF
                FrenchCuff()
                FacingPlacket()
            Case KNIT_CUFF
                KnitCuff()
            Case WESTERN_CUFF
                WesternCuff()
            Case FLOUNCED_CUFF
                FlounceCuff()
            Case OFFSET_FLOUNCED_CUFF
                OffsetFlounceCuff()
            ' NONE_SPORT_BAND is matched so that it draws no cuff; the placket selection below
            ' still runs for it.
            Case NONE_SPORT_BAND
            Case DRAWSTRING_CUFF
                RibbingCuff()
            Case WING_OFF_CUFF
                WingCuff()
            Case HANDKERCHIEF_CUFF
                HandkerchiefCuff()
            Case STANDOUT_CUFF
                StandOutCuff()
            Case ANGLED_CUFF
                AngledCuff()
            Case TABBED_CUFF
                TabbedCuff()
            Case MOCK_FRENCH_CUFF
                MockFrenchCuff()
            Case PETAL_CUFF
                PetalCuff()
            Case RUFFLE_CUFF_FACING
                RuffleCuff()
            Case TIE_CUFF
                TieCuff()
            Case PLEATED_CUFF
                PleatedCuff()
            Case SHIRT_CUFF
                ShirtCuff()
        End Select

        ' FRENCH_CUFF has already drawn FacingPlacket above, so the placket selection is skipped
        ' for it and no second placket is added. For every other cuff, SleevePlacket adds a
        ' tailored, bias-bound or faced placket, or none for any other value.
        If udtStyle.SleeveCuff <> FRENCH_CUFF Then
            Select Case udtStyle.SleevePlacket
                Case PLACKET_TAILORED
                    TailoredPlacket()
                Case PLACKET_BIASBOUND
                    BiasPlacket()
                Case PLACKET_FACED
                    FacingPlacket()
            End Select
        End If

        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

    ''' <summary>
    ''' Draws up to four pockets from slots 1 to 4 and up to four flaps from slots 5 to 8, then a
    ''' lower-garment pocket from udtStyle.LPocket. It finally builds blocks and spreads the
    ''' symbols. Each slot's name comes from udtStyleText, and its size comes from the pocket height
    ''' and width combo boxes indexed by the same slot number.
    ''' </summary>
    Friend Sub DrawPocket()

        Dim iCntr As Integer = 0
        Dim sPocketName As String = ""
        Dim fSymbolScale As Double

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' Each pass maps the counter to one of the four Pocket text fields. iCntr is both the slot
        ' number passed to the pocket routine and the index into the combo box arrays.
        For iCntr = 1 To 4

            Select Case iCntr
                Case 1
                    sPocketName = udtStyleText.Pocket1
                Case 2
                    sPocketName = udtStyleText.Pocket2
                Case 3
                    sPocketName = udtStyleText.Pocket3
                Case 4
                    sPocketName = udtStyleText.Pocket4
            End Select

            ' Only a slot not named "No Pocket" reads its sizes and draws. The combo text is
            ' converted with CDbl, which throws if the text is not a number, and divided by
            ' udtGlobal.dUnits; for example, a text of 5.08 with dUnits 2.54 gives 2. Because the
            ' sizes go into the shared UPocketHeight and UPocketWidth, these hold the last
            ' converted slot's values after the loop. An unlisted name still sets the sizes but
            ' draws nothing.
            If sPocketName <> "No Pocket" Then
                udtSetting.UPocketHeight = CDbl(cmbPocketHeight(iCntr).Text) / udtGlobal.dUnits
                udtSetting.UPocketWidth = CDbl(cmbPocketWidth(iCntr).Text) / udtGlobal.dUnits

                Select Case sPocketName
                    Case "Accordion"
                        AccordionPocket(iCntr)
                    Case "Angled"
                        AngledPocket(iCntr)
                    Case "Banded"
                        BandedPocket(iCntr)
                    Case "Baseball"
                        BaseballPocket(iCntr)
                    Case "Bellows"
                        BellowsPocket(iCntr)
                    Case "Box"
                        BoxPocket(iCntr)
                    Case "Cargo"
                        UpperCargoPocket(iCntr)
                    Case "Chevron"
                        ChevronPocket(iCntr)
                    Case "Diamond"
                        DiamondPocket(iCntr)
                    Case "Gathered"
                        GatheredBandPocket(iCntr)
                    Case "Gusset"
                        GussetPatchPocket(iCntr)
                    Case "Hoodie"
                        HoodiePocket(iCntr)
                    Case "Jeans"
                        JeansPatchPocket(iCntr)
                    Case "Patch"
                        PatchPocket(iCntr)
                    Case "Pleated Horizontal"
                        PleatedHorizontalPocket(iCntr)
                    Case "Pleated Vertical"
                        PleatedVerticalPocket(iCntr)
                    Case "Pointed"
                        PointedPocket(iCntr)
                    Case "Round"
                        RoundPocket(iCntr)
                    Case "Scalloped"
                        ScallopedPocket(iCntr)
                    Case "Tab"
                        TabPocket(iCntr)
                    Case "Tulip"
                        TulipPocket(iCntr)
                    Case "Tucked"
                        BandedTuckedPocket(iCntr)
                    Case "Vee Patch"
                        VeePatchPocket(iCntr)
                    Case "Zip Patch"
                        ZipPatchPocket(iCntr)
                End Select
            End If

        Next

        ' Slots 5 to 8 hold flaps and use "No Flap" as the empty marker. The same CDbl conversion
        ' and shared size fields apply, and the slot number is passed to each flap routine.
        For iCntr = 5 To 8
            Select Case iCntr
                Case 5
                    sPocketName = udtStyleText.Pocket5
                Case 6
                    sPocketName = udtStyleText.Pocket6
                Case 7
                    sPocketName = udtStyleText.Pocket7
                Case 8
                    sPocketName = udtStyleText.Pocket8
            End Select


            If sPocketName <> "No Flap" Then
                udtSetting.UPocketHeight = CDbl(cmbPocketHeight(iCntr).Text) / udtGlobal.dUnits
                udtSetting.UPocketWidth = CDbl(cmbPocketWidth(iCntr).Text) / udtGlobal.dUnits

                Select Case sPocketName
                    Case "Rectangle"
                        RectangleFlap(iCntr)
                    Case "Triangle"
                        TriangleFlap(iCntr)
                    Case "Chevron"
                        ChevronFlap(iCntr)
                    Case "Pleated"
                        PleatedFlap(iCntr)
                    Case "Angled"
                        SlantFlap(iCntr)
                    Case "Tucked"
                        TuckedFlap(iCntr)
                    Case "Bellows"
                        BellowsFlap(iCntr)
                    Case "Round"
                        RoundFlap(iCntr)
                    Case "Tulip"
                        TulipFlap(iCntr)
                    Case "Scalloped"
                        ScallopedFlap(iCntr)
                    Case "Pointed"
                        PointedFlap(iCntr)
                    Case "Diamond"
                        DiamondFlap(iCntr)
                    Case "Tab"
                        TabFlap(iCntr)
                End Select
            End If
        Next

        ' In the designer interface, GetDefaultPocketSizes is called with the lower pocket's style
        ' text and the lower pocket height and width fields before the lower pocket is chosen.
        If udtGlobal.InterfaceStyle = giInterfaceDesigner Then GetDefaultPocketSizes(udtStyleText.LPocket, udtSetting.LPocketHeight, udtSetting.LPocketWidth)

        Select Case udtStyle.LPocket
            Case ZIP_POUCH
                ZipPouchPocket()
            Case WELT_POCKET
                WeltPocket()
            Case SLASH_POCKET
                SlashPocket()
            Case INSEAM_POCKET
                ' On a BOTTOM_PIECE garment, an inseam pocket uses the upper variant when
                ' FinLength is at most HipDepth + 1. For example, FinLength 9 with HipDepth 8
                ' gives 9 <= 9 and draws UpperInseamPocket, while FinLength 10 draws InseamPocket.
                ' Other garment types always use InseamPocket.
                Select Case giGarmentType
                    Case BOTTOM_PIECE
                        If udtSetting.FinLength <= udtSetting.HipDepth + 1 Then
                            UpperInseamPocket()
                        Else
                            InseamPocket()
                        End If
                    Case Else
                        InseamPocket()
                End Select
            Case FRONT_HIP_POCKET
                FrontHipPocket()
            Case CONTROL_BAG
                ControlPocketBag()
            ' The padded, lined, unlined and flap bags all share PocketBag.
            Case PADDED_BAG, LINED_BAG, UNLINED_BAG, FLAP_BAG
                PocketBag()
        End Select

        ' CreateBlocks runs on the active canvas after every pocket and flap is drawn. Symbols are
        ' spread at scale 1 only when the drawing holds something, so a garment with no pockets
        ' skips NonOverlapSymbols.
        fSymbolScale = 1
        CreateBlocks(gActiveCAD)

        If Not gActiveCAD.IsDrawingEmpty() Then
            gActiveCAD.NonOverlapSymbols(fSymbolScale)
        End If

        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True
 
    End Sub

    ''' <summary>
    ''' Draws an accessory chosen by udtStyleText.UStyle. It either calls a drawing routine or loads
    ''' a prepared .las drawing from the Drawings\Accessories folder under gsSystemPath. The canvas
    ''' is cleared but not zoomed, and an unlisted style leaves it empty.
    ''' </summary>
    Friend Sub DrawAccessories()

        Dim sFileName As String = ""
        Dim bFileLoaded As Boolean = False

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                SpaWrap()
            Case "Neck Roll"
                ' The four file-based styles build the full path by appending to gsSystemPath and
                ' store the Boolean returned by LoadLAS in bFileLoaded.
                sFileName = gsSystemPath & "\Drawings\Accessories\NeckRoll.las"
                bFileLoaded = gActiveCAD.LoadLAS(sFileName)
            Case "Neck Pillow"
                NeckPillow()
            Case "Eye Mask"
                sFileName = gsSystemPath & "\Drawings\Accessories\EyeMask.las"
                bFileLoaded = gActiveCAD.LoadLAS(sFileName)
            Case "Bath Mitt"
                sFileName = gsSystemPath & "\Drawings\Accessories\BathMitt.las"
                bFileLoaded = gActiveCAD.LoadLAS(sFileName)
            Case "Turban"
                sFileName = gsSystemPath & "\Drawings\Accessories\Turban.las"
                bFileLoaded = gActiveCAD.LoadLAS(sFileName)
            Case "Thumbed Mitts"
                ThumbedMitts()
            Case "Sun Hat"
                SunHat()
            Case "Rain Hat"
                RainHat()
            Case "Winter Hat"
                WinterHat()
            Case "Armband Case"
                ArmbandCase()
            Case "Garment Bag"
                GarmentBag()
            Case "Bottle Carrier"
                BottleCarrier()
            Case "Locker Caddy"
                LockerCaddy()
            Case "Yoga Mat Bag"
                YogaBag()
            Case "Laundry Bag"
                DrawstringBag()
            Case "Hand Warmer"
                MuffReticule()
        End Select

        ' As in the other routines, the canvas is shown again only in the classic interface or
        ' when gbReleaseMode is False.
        If (udtGlobal.InterfaceStyle = giInterfaceClassic) Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

#End Region

End Module
