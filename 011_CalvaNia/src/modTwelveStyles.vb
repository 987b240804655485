''' <summary>
''' Drafts front, back, sleeve and girdle pattern pieces for a set of gown, bliaut, corsage and
''' corset styles on the active CAD drawing, each on its own layer: 100 for fronts, 104 for backs,
''' 119 for sleeves and 108 for the girdle. Each method turns measurements and settings into points
''' in one frame. Centre front is X = 0, the waist is Y = 0, hems lie at negative Y, and the back's
''' centre line sits at -gdBodyWidth. The module-level points and lengths are shared scratch state,
''' and several back methods read values their matching front left behind (shoulder length, wrist
''' point, side seam length), so those fronts must run first. Pieces end with optional seam
''' allowances and are then moved apart with SeparatePieces.
''' </summary>
Module modTwelveStyles
    ''' <summary>
    ''' Top of the centre line for the corset pieces only; the front sits 1 above its underarm and
    ''' the back 1 below.
    ''' </summary>
    Private CfNeckPt, CbNeckPt As Point2d
    ''' <summary>
    ''' Filled by CalcSheathSideBustDartKnits in CorsageFront.
    ''' </summary>
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private FUDartPoint As Point2d     'front underbust point
    Private SideBottom As Point2d      'lowest point of shoulder/armhole seam
    Private SideTop As Point2d         'highest point of shoulder/armhole seam
    Private BArmDepth As Point2d
    Private CfHem, CbHem As Point2d
    Private FSideHem, BSideHem As Point2d
    ''' <summary>
    ''' Set by TwelveMidBliautFront1 and TwelveMidBliautFront3 as the neck-to-top-of-armhole length.
    ''' The matching backs add it to the back neck X to place their underarm, so the front must be
    ''' drawn first.
    ''' </summary>
    Private dShoulderLength As Double
    Private FArmDepth As Point2d
    ''' <summary>
    ''' Set only by BustCupAdjustment in CorsageFront and BliautCorsetFront; the other fronts pass
    ''' whatever value an earlier call left, which is 0 until one of those runs.
    ''' </summary>
    Private BustAdj As Double
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    ''' <summary>
    ''' Top of the armhole line: the underarm X at the wrist-top height. The back methods reuse this
    ''' field for their own point.
    ''' </summary>
    Private FShldArmPt As Point2d
    Private BShldArmPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private TopWristPt As Point2d      'ends on wristmark
    Private BottomWristPt As Point2d     'ends of full wristmark
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private MidSideseam As Point2d
    Private HemAllowance As Double
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    ''' <summary>
    ''' Scratch points reused for arc through-points, marking ends, label positions and separation
    ''' offsets.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private dAngle As Double
    Private FChest, BChest As Double
    ''' <summary>
    ''' Working armhole depth; gowns take it from the shoulder, bliauts from the bicep and corsages
    ''' from half of Cb.
    ''' </summary>
    Private Depth As Double
    Private FHip As Double
    Private BHip As Double
    Private FWaist As Double
    Private BWaist As Double
    ''' <summary>
    ''' Scratch points; P0 marks sleeve underarm ends, seam marks and midpoints, and P1 is the
    ''' back's top-of-armhole point.
    ''' </summary>
    Private P0, P1, P2, P3, P4, P5, P6, P7, P8 As Point2d
    Private Int1 As Point2d
    ''' <summary>
    ''' Side seam length before flaring, so the rotated hem point stays the same distance from its
    ''' pivot.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Drafts the early gown front. The body's shoulder line runs from the neck to above the
    ''' underarm at wrist height, and the side seam may flare or angle toward the sleeve. The hem is
    ''' curved, and one of five style routines draws the sleeve. It publishes gdFShLth and
    ''' gdFSideseamLength for TwelveEarlyGownBack, so it must run first.
    ''' </summary>
    Friend Sub TwelveEarlyGownFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' Negative because hems lie below the waist line at Y = 0.
            FrontFinLength = -udtSetting.FinLength
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'assume top of arm in at armhole depth
            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
            FArmDepth.X = -FChest
            ' Depth drops half the bicep plus 2 of ease, and 1.5 more, below the shoulder.
            ' Shoulder Y 16 and bicep 12 give 16 - 7 - 1.5 = 7.5, and an Armdrop of 1 puts the
            ' underarm at Y 6.5.
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            ' The side hem starts straight below the underarm; the style logic below may move it.
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' TopWristPt lies along the neck-to-shoulder direction, at sleeve length plus 6 plus
            ' the shoulder length from the neck. Sleeve 23 and shoulder 5 give 34.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            ' The wrist opening hangs straight down by half the sleeve hem circumference; 12 gives
            ' 6.
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2
            FShldArmPt.X = FArmDepth.X
            FShldArmPt.Y = TopWristPt.Y
            Call AddLineBP(NeckPt, FShldArmPt)
            ' Sleeve seam types 8 and 9 close the body with a line down to the underarm; other
            ' types leave that edge to the sleeve routine below.
            Select Case udtStyle.SleeveSeam
                Case 8, 9
                    Call AddLineBP(FShldArmPt, FArmDepth)

            End Select

            Call AddLineBP(FArmDepth, FSideWaist)
            ' Dolman styles 1 to 3 with sleeve seams other than 8 or 9 swing the side hem toward a
            ' point 6 below the wrist bottom, keeping the waist-to-hem length. Otherwise, a
            ' HemlineSweep of 2 turns the seam by the angle INCHtoRAD derives from HemFlare.
            Select Case udtStyle.DolmanSleeveStyle
                Case 1, 2, 3
                    Select Case udtStyle.SleeveSeam
                        Case 8, 9
                            If udtStyle.HemlineSweep = 2 Then
                                LegLength = LINELENGTH(FSideWaist, FSideHem)
                                dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                                ' The front turns by -dAngle. The back uses +dAngle because its
                                ' side seam lies on the other side of its centre line.
                                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                            End If
                        Case Else
                            LegLength = LINELENGTH(FSideWaist, FSideHem)
                            dpP0.X = BottomWristPt.X
                            dpP0.Y = BottomWristPt.Y - 6
                            Call Locate(FSideWaist, dpP0, LegLength, FSideHem)
                    End Select
                Case Else
                    If udtStyle.HemlineSweep = 2 Then
                        LegLength = LINELENGTH(FSideWaist, FSideHem)
                        dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                        Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                    End If
            End Select

            Call AddLineBP(FSideWaist, FSideHem)
            ' Stored so the back can cut its side seam to the same length.
            gdFSideseamLength = LINELENGTH(FSideWaist, FSideHem)
            ' A through-point 0.25 in from centre front at hem height makes the hem arc leave the
            ' centre front level.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' Sleeve seam type 7 draws the sleeve on the front layer in front colour; other types
            ' use sleeve layer 119. Dolman styles outside 1 to 5 draw no sleeve.
            Select Case udtStyle.SleeveSeam
                Case 7
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            TwelveEarlyGownSleeve1(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                    End Select
                Case Else
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            TwelveEarlyGownSleeve1(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                    End Select
            End Select

            ' Seam allowances are added only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the early gown back with the train added to the finished length. It must follow
    ''' TwelveEarlyGownFront, because the wrist point uses the front's gdFShLth and the side seam is
    ''' cut to the front's gdFSideseamLength. Sleeves are drawn here only for sleeve seam type 7.
    ''' </summary>
    Friend Sub TwelveEarlyGownBack()
        Try
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            ' FinLength 40 and TrainLength 10 give -50. The side hem is later brought back to the
            ' front's side seam length, so the extra length remains toward centre back.
            BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call DrawNecklineBack(BackFinLength, 104, colUBack)

            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y

            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y
            'assume top of arm in at armhole depth
            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
            ' Back widths are measured from centre back at -gdBodyWidth, so the underarm lies at
            ' -(gdBodyWidth - BChest).
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            BSideWaist.X = -(gdBodyWidth - BWaist)
            BSideWaist.Y = 0
            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength
            ' The front's shoulder length is used here, so the back sleeve line reaches the same
            ' distance as the front's.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2
            ' FShldArmPt now holds the back's top-of-armhole point, replacing the front's.
            FShldArmPt.X = BArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            Call AddLineBP(NeckPt, FShldArmPt)
            Select Case udtStyle.SleeveSeam
                Case 8, 9
                    Call AddLineBP(FShldArmPt, BArmDepth)
            End Select
            Call AddLineBP(BArmDepth, BSideWaist)
            Select Case udtStyle.DolmanSleeveStyle
                Case 1, 2, 3

                    Select Case udtStyle.SleeveSeam
                        Case 8, 9
                            If udtStyle.HemlineSweep = 2 Then
                                LegLength = LINELENGTH(BSideWaist, BSideHem)
                                dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                                Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                            End If
                        Case Else
                            LegLength = LINELENGTH(BSideWaist, BSideHem)
                            dpP0.X = BottomWristPt.X
                            dpP0.Y = BottomWristPt.Y - 6
                            Call Locate(BSideWaist, dpP0, LegLength, BSideHem)
                    End Select

                Case Else
                    If udtStyle.HemlineSweep = 2 Then
                        LegLength = LINELENGTH(BSideWaist, BSideHem)
                        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                        Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                    End If
            End Select
            ' Moves the side hem along the seam's own direction until the waist-to-hem length
            ' equals the front's side seam length.
            Call Locate(BSideWaist, BSideHem, gdFSideseamLength, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)
            ' Plus 0.25 because the back extends from centre back toward larger X.
            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            Call AddArcBP(CbHem, dpP1, BSideHem)

            dpP0.X = CbHem.X + 4
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)

            Select Case udtStyle.SleeveSeam
                Case 7
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            TwelveEarlyGownSleeve1(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                    End Select
            End Select

            If udtSetting.SeamAll > 0 Then
                AddSeams(104, colUBack, True)
            End If
            ' Shifts the back left by twice the sleeve length plus 8; sleeve 23 gives -62. The
            ' offset is kept in gdBackXOffset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a bliaut front at twice the finished length, with a side shaped through chest, waist
    ''' and hip. The sleeve on layer 119 is a shoulder-to-wrist strip with a curved underarm. It
    ''' sets dShoulderLength and TopWristPt for TwelveMidBliautBack1 and moves the sleeve 7 to the
    ''' left at the end.
    ''' </summary>
    Friend Sub TwelveMidBliautFront1()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            ' Doubled length: FinLength 20 puts the hem at Y -40, and the back uses the same
            ' value.
            FrontFinLength = -udtSetting.FinLength * 2
            BackFinLength = FrontFinLength
            HemAllowance = udtSetting.SeamAll
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'assume top of arm in at armhole depth
            Depth = (udtMeas.Bicep + 2) / 2
            FArmDepth.X = -FChest
            ' Depth here comes from the bicep alone: bicep 12 gives (12 + 2) / 2 = 7, placing the
            ' underarm 7 / 3 ≈ 2.33 above the waist.
            FArmDepth.Y = Depth / 3
            FSideWaist.X = -FWaist
            ' The waist point sits a third of Cf below Y 0; Cf 15 gives -5.
            FSideWaist.Y = -(udtMeas.Cf / 3)
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' BottomWristPt first lies half the hem circumference from the wrist toward the neck.
            ' LinePt then turns it by -gdRAngle about TopWristPt at the same distance.
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            FShldArmPt.X = FArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            Call AddLineBP(NeckPt, FShldArmPt)
            ' Kept for the back, which adds it to its neck X to place its underarm.
            dShoulderLength = LINELENGTH(NeckPt, FShldArmPt)
            ' Drawn on the front layer here and again on the sleeve layer below, so both pieces
            ' carry the armhole line.
            Call AddLineBP(FArmDepth, FShldArmPt)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            Call AddLineBP(FShldArmPt, TopWristPt)
            Call AddLineBP(FArmDepth, FShldArmPt)

            Call AddLineBP(TopWristPt, BottomWristPt)
            ' The sleeve's underarm end lies 7 left of the body's underarm, the same 7 the sleeve
            ' layer is shifted by at the end.
            P0.X = FArmDepth.X - 7
            P0.Y = FArmDepth.Y
            Call AddLineBP(FArmDepth, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1
            ' The through-point 1 below P0 makes the underarm curve arrive at P0 from below.
            Call AddArcBP(BottomWristPt, dpP0, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)
            ' This marking sits midway between the armhole line and P0 (7 / 2 = 3.5).
            dpP0.X = FArmDepth.X - 3.5
            dpP0.Y = TopWristPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FArmDepth.Y
            Call DrawMarkings(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call AddLineBP(FArmDepth, FSideWaist)
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y + 0.25
            ' A through-point 0.25 above the side hem makes the hip curve meet the hem almost
            ' vertically.
            Call AddArcBP(FSideWaist, dpP0, FSideHem)
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            Call AddLineBP(CfHem, FSideHem)
            dpP0.X = FArmDepth.X
            dpP0.Y = ShoulderPt.Y - (udtMeas.Bicep + 1)
            dpP1.X = FSideWaist.X
            dpP1.Y = 0
            ' Reference side seam length for other code: from the underarm X at bicep + 1 below
            ' the shoulder down to the waist side, plus one FinLength.
            gdFSideseamLength = LINELENGTH(dpP0, dpP1) + udtSetting.FinLength

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X - 5
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Sleeve"
            Call DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            ' Shifts only the sleeve layer, keeping front and sleeve apart by the 7 built into P0.
            dpP0.X = -7
            dpP0.Y = 0
            Call SeparatePieces(119, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back for TwelveMidBliautFront1 and must run after it. The underarm X is the back
    ''' neck plus the front's dShoulderLength, and the top of the armhole line takes the front's
    ''' TopWristPt height. Without a Try block, exceptions go to the caller.
    ''' </summary>
    Friend Sub TwelveMidBliautBack1()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Same doubled length as the front; no train is added.
        BackFinLength = -udtSetting.FinLength * 2

        Call DrawNecklineBack(BackFinLength, 104, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'assume top of arm in at armhole depth
        Depth = (udtMeas.Bicep + 2) / 2
        BArmDepth.X = NeckPt.X + dShoulderLength
        BArmDepth.Y = Depth / 3
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -(udtMeas.Cf / 3)
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        P1.X = BArmDepth.X
        ' TopWristPt still holds the front's value here.
        P1.Y = TopWristPt.Y
        Call AddLineBP(NeckPt, P1)

        Call AddLineBP(BArmDepth, P1)
        Call AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 0.25
        Call AddArcBP(BSideWaist, dpP0, BSideHem)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        Call AddLineBP(CbHem, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y + 3
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Shifts the back left by twice the sleeve length (23 gives -46) and records the shift in
        ' gdBackXOffset.
        dpP0.X = -(udtSetting.SleeveLength * 2)
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws a girdle band on layer 108 that is twice the combined front and back waist long and 10
    ''' high. Its ends curve inward by 1 at mid-height, and its top and bottom bow outward by 0.125.
    ''' The band is then rotated 90 degrees and moved. FWaist 7 and BWaist 7.5 give a 29-long band
    ''' whose corners sit at X -1 and 30.
    ''' </summary>
    Friend Sub HipGirdle()
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        dpP0.X = -1
        dpP0.Y = 5
        dpP1.X = 0
        dpP1.Y = 0
        dpP2.X = dpP0.X
        dpP2.Y = -5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = (FWaist + BWaist) * 2 + 1
        dpP0.Y = 5
        dpP1.X = (FWaist + BWaist) * 2
        dpP1.Y = 0
        dpP2.X = dpP0.X
        dpP2.Y = -5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -1
        dpP0.Y = 5
        dpP1.X = FWaist + BWaist
        dpP1.Y = 5.125
        dpP2.X = (FWaist + BWaist) * 2 + 1
        dpP2.Y = 5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -1
        dpP0.Y = -5
        dpP1.X = FWaist + BWaist
        dpP1.Y = -5.125
        dpP2.X = (FWaist + BWaist) * 2 + 1
        dpP2.Y = -5
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (FWaist + BWaist) * 2
        dpP1.Y = 0
        ' Markings run along the centre line for the full band length.
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = 5
        dpP0.Y = -1
        gsPieceName = "Hip Girdle"
        Call DrawText(dpP0, 108)

        If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, False)

        ' Rotation by 90, with the label point (5, -1) passed as the reference.
        Call RotatePieces(108, dpP0, 90)
        ' The shift is 1.75 times the combined waist; 14.5 gives 25.375, and the band also moves
        ' 10 down.
        dpP0.X = (FWaist + BWaist) * 1.75
        dpP0.Y = -10
        Call SeparatePieces(108, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts a straight-sided bliaut front whose shoulder is extended to twice its length; its
    ''' sleeve on layer 119 is a wedge from underarm to wrist. Lengths come from GetSkirtFinLength
    ''' and chest width from GetFrontChestHipStraight. gdFShLth is set here and read by
    ''' TwelveMidBliautBack2.
    ''' </summary>
    Friend Sub TwelveMidBliautFront2()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' CALCULATE LENGTH OF GARMENT
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' RESET THE MEASUREMENTS
            Call GetFrontChestHipStraight(FChest, FHip)

            ' DRAW NECKLINE
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'assume top of arm in at armhole depth
            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' SET THE FINISHED LENGTHS
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            ' Waist and hem share the underarm X, so the side seam is straight until any flare is
            ' applied.
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' Twice the shoulder goes into the wrist distance: sleeve 23 and shoulder 5 give 23 +
            ' 6 + 10 = 39.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth * 2, TopWristPt)
            ' ShoulderPt moves out along the neck-to-wrist line to twice the shoulder length. It
            ' ends the body's shoulder and starts the sleeve.
            Call Locate(NeckPt, TopWristPt, gdFShLth * 2, ShoulderPt)
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' Replaces the X so the wrist bottom sits 2 left of the underarm, keeping its rotated
            ' Y.
            BottomWristPt.X = FArmDepth.X - 2

            Call AddLineBP(NeckPt, ShoulderPt)
            Call AddLineBP(FArmDepth, ShoulderPt)
            Call FilledRectangleMarking(ShoulderPt)

            ' CALC THE SWEEP FOR THE GARMENT
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            End If

            ' DRAW FRONT
            Call AddLineBP(FArmDepth, FSideHem)
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            ' With HemlineSweep 2 the hem curves from level at centre front; otherwise it is a
            ' straight line.
            If udtStyle.HemlineSweep = 2 Then
                Call AddArcBP(CfHem, dpP1, FSideHem)
            Else
                Call AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' DRAW SLEEVE
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            Call AddLineBP(ShoulderPt, TopWristPt)
            Call AddLineBP(FArmDepth, ShoulderPt)
            Call FilledRectangleMarking(ShoulderPt)

            dpP0.X = TopWristPt.X
            dpP0.Y = TopWristPt.Y - 0.25
            Call AddArcBP(TopWristPt, dpP0, BottomWristPt)

            ' The drawn wrist is half the sleeve, so the full finished wrist is twice its length.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            Call AddLineBP(FArmDepth, BottomWristPt)

            ' DRAW ARMSSEAM MARKINGS

            Call Locate(FArmDepth, BottomWristPt, 3, P0)
            ' Each pair joins a point 3, 6 or 9 along the underarm seam to one 3, 6 or 9 left of
            ' the shoulder point, through a point 0.25 below the latter.
            dpP0.X = ShoulderPt.X - 3
            dpP0.Y = ShoulderPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 0.25
            Call DrawArcMarkings(dpP0, dpP1, P0)
            Call Locate(FArmDepth, BottomWristPt, 6, P0)
            dpP0.X = ShoulderPt.X - 6
            dpP0.Y = ShoulderPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 0.25
            Call DrawArcMarkings(dpP0, dpP1, P0)
            Call Locate(FArmDepth, BottomWristPt, 9, P0)
            dpP0.X = ShoulderPt.X - 9
            dpP0.Y = ShoulderPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 0.25
            Call DrawArcMarkings(dpP0, dpP1, P0)

            ' Leaves the front layer and colour active again after the sleeve drawing.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back for TwelveMidBliautFront2, extending the back shoulder with the front's
    ''' gdFShLth. It also moves the sleeve layer the front drew by a third of the back's shift, and
    ''' stores that smaller shift in gdBackXOffset. Without a Try block, exceptions go to the
    ''' caller.
    ''' </summary>
    Friend Sub TwelveMidBliautBack2()
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        Call GetBackChestHipStraight(BChest, BHip)

        CbHem.X = -gdBodyWidth
        ' The train lowers only the centre back hem: BackFinLength -40 and train 10 give -50,
        ' while the side hem stays at -40.
        CbHem.Y = BackFinLength - udtSetting.TrainLength

        ' DRAW NECKLINE
        Call DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth * 2, TopWristPt)
        ' ShoulderPt is both the direction and the result, ending at twice the front shoulder
        ' length from the back neck.
        Call Locate(NeckPt, ShoulderPt, gdFShLth * 2, ShoulderPt)

        Call AddLineBP(NeckPt, ShoulderPt)
        Call AddLineBP(BArmDepth, ShoulderPt)
        Call FilledRectangleMarking(ShoulderPt)
        If udtStyle.HemlineSweep = 2 Then
            LegLength = LINELENGTH(BSideWaist, BSideHem)
            ' The flare is applied only when HemlineSweep is 2, as on the front.
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        End If

        Call AddLineBP(BArmDepth, BSideHem)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP1, BSideHem)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        ' gdBodyWidth + BSideHem.X is the centre-back-to-side-hem distance. A value of 9 moves the
        ' back 22.5 left and the sleeve 7.5 left.
        dpP0.X = -((gdBodyWidth + BSideHem.X) * 2.5)
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        dpP0.X = dpP0.X / 3
        dpP0.Y = 0
        Call SeparatePieces(119, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts the same front and sleeve as TwelveMidBliautFront1, but at the single finished
    ''' length. The side seam runs straight from underarm to hem, and the hem curves only when
    ''' HemlineSweep is 2. It sets dShoulderLength and TopWristPt for TwelveMidBliautBack3.
    ''' </summary>
    Friend Sub TwelveMidBliautFront3()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' DRAW PATTERN

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = FrontFinLength
            ' Doubles are single length here, so the hem is at -FinLength rather than twice it.
            HemAllowance = udtSetting.SeamAll
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'assume top of arm in at armhole depth
            Depth = (udtMeas.Bicep + 2) / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth / 3
            FSideWaist.X = -FWaist
            FSideWaist.Y = -(udtMeas.Cf / 3)
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            FShldArmPt.X = FArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            Call AddLineBP(NeckPt, FShldArmPt)
            dShoulderLength = LINELENGTH(NeckPt, FShldArmPt)
            Call AddLineBP(FArmDepth, FShldArmPt)
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            Call AddLineBP(FShldArmPt, TopWristPt)
            Call AddLineBP(FArmDepth, FShldArmPt)

            Call AddLineBP(TopWristPt, BottomWristPt)
            P0.X = FArmDepth.X - 7
            P0.Y = FArmDepth.Y
            Call AddLineBP(FArmDepth, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1
            Call AddArcBP(BottomWristPt, dpP0, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)
            dpP0.X = FArmDepth.X - 3.5
            dpP0.Y = TopWristPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FArmDepth.Y
            Call DrawMarkings(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                ' The flare pivots at the waist point, while the drawn seam runs from the underarm
                ' to the moved hem point.
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            Call AddLineBP(FArmDepth, FSideHem)
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                Call AddArcBP(CfHem, dpP1, FSideHem)
            Else
                Call AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X - 5
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Sleeve"
            Call DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            dpP0.X = -7
            dpP0.Y = 0
            Call SeparatePieces(119, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back for TwelveMidBliautFront3 and must follow it, since dShoulderLength and
    ''' TopWristPt come from that front. Without a Try block, exceptions go to the caller.
    ''' </summary>
    Friend Sub TwelveMidBliautBack3()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
        Call DrawNecklineBack(BackFinLength, 104, colUBack)
        ' The neckline was drawn with the train included; resetting here keeps the side hem at the
        ' plain length, and only the centre back hem adds the train back.
        BackFinLength = -udtSetting.FinLength
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'assume top of arm in at armhole depth
        Depth = (udtMeas.Bicep + 2) / 2
        BArmDepth.X = NeckPt.X + dShoulderLength
        BArmDepth.Y = Depth / 3
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = -(udtMeas.Cf / 3)
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.TrainLength

        P1.X = BArmDepth.X
        P1.Y = TopWristPt.Y
        Call AddLineBP(NeckPt, P1)

        Call AddLineBP(BArmDepth, P1)

        If udtStyle.HemlineSweep = 2 Then
            LegLength = LINELENGTH(BSideWaist, BSideHem)
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

            ' The back turns by +dAngle, mirroring the front's -dAngle.
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        End If
        Call AddLineBP(BArmDepth, BSideHem)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        If udtStyle.HemlineSweep = 2 Then
            Call AddArcBP(CbHem, dpP1, BSideHem)
        Else
            Call AddLineBP(CbHem, BSideHem)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y + 3
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        ' Shifts the back by three sleeve lengths (23 gives -69) and records the shift in
        ' gdBackXOffset.
        dpP0.X = -(udtSetting.SleeveLength * 3)
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a late gown front whose shoulder runs straight from neck to wrist, with a marked
    ''' shoulder point. The underarm steps from the underarm point to a point below the wrist line,
    ''' and the side seam always flares from the underarm. It leaves ShoulderPt, BackFinLength and
    ''' gdFShLth for TwelveLateGownBack, which reads them before reloading its own values.
    ''' </summary>
    Friend Sub TwelveLateGownFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetFrontChestHipStraight(FChest, FHip)

            FrontFinLength = -udtSetting.FinLength
            BackFinLength = -udtSetting.FinLength
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'assume top of arm in at armhole depth
            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
            FArmDepth.X = -FChest
            ' Two lower than the early gown underarm: shoulder Y 16, bicep 12 and Armdrop 1 give
            ' 16 - 7 - 1.5 - 2 - 1 = 4.5.
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            Call AddLineBP(NeckPt, TopWristPt)

            'calc shoulder point
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            ' The rectangle marks where the shoulder length ends along the straight neck-to-wrist
            ' line.
            Call FilledRectangleMarking(ShoulderPt)

            Call AddLineBP(TopWristPt, BottomWristPt)

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            ' Half the wrist X puts this point midway between centre front and the wrist: wrist X
            ' -30 gives -15, at the wrist-bottom height.
            P0.X = TopWristPt.X / 2
            P0.Y = BottomWristPt.Y
            Call AddLineBP(P0, FArmDepth)
            Call AddLineBP(P0, BottomWristPt)
            Call AddLineBP(FArmDepth, FSideWaist)

            ' Here the flare ignores HemlineSweep and pivots at the underarm rather than the
            ' waist.
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)

            Call LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FSideWaist, FSideHem)
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the late gown back and must run after TwelveLateGownFront. Its first depth and hem
    ''' values use ShoulderPt and BackFinLength as the front left them, before the back neckline
    ''' reloads those fields. It uses the front's gdFShLth for sleeve and shoulder, turns the wrist
    ''' with +gdRAngle to mirror the front, and marks the middle of the side seam.
    ''' </summary>
    Friend Sub TwelveLateGownBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call GetBackChestHipStraight(BChest, BHip)

        ' ShoulderPt still holds the front's shoulder point here.
        Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1.5
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0
        BSideHem.X = BArmDepth.X
        ' BackFinLength still holds -FinLength from the front; the centre back hem point then
        ' drops by the train.
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.TrainLength

        ' The neckline is drawn to the full length with train, then the length is reset to the
        ' value without it.
        BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
        Call DrawNecklineBack(BackFinLength, 104, colUBack)
        BackFinLength = -udtSetting.FinLength
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        'calc shoulder point
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Call AddLineBP(NeckPt, TopWristPt)

        'calc shoulder point
        Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        Call FilledRectangleMarking(ShoulderPt)

        ' Half the hem circumference from the wrist toward the shoulder point, turned by
        ' +gdRAngle, the opposite sign to the front.
        Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        Call AddLineBP(TopWristPt, BottomWristPt)

        ' Halfway between centre back and the wrist X, mirroring the front underarm point.
        P0.X = (TopWristPt.X - gdBodyWidth) / 2
        P0.Y = BottomWristPt.Y
        Call AddLineBP(P0, BArmDepth)
        Call AddLineBP(BottomWristPt, P0)
        Call AddLineBP(BArmDepth, BSideWaist)
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        Call LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        Call AddLineBP(BSideWaist, BSideHem)

        ' P0 is reused for the side seam midpoint marking.
        Call LocateMid(BSideWaist, BSideHem, P0)
        Call RectangleMarking(P0)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP1, BSideHem)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Shifts the back left by twice the centre-back-to-side-hem distance and records it in
        ' gdBackXOffset.
        dpP0.X = -((gdBodyWidth + BSideHem.X) * 2)
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a fitted corsage front. CalcSheathSideBustDartKnits supplies the side and underarm
    ''' points, and the shoulder and armhole helpers supply the rest. The underarm is raised by
    ''' twice the bust cup adjustment. The side seam length it stores in gdFSideseamLength is what
    ''' CorsageBack uses to place its underarm, so the front must run first.
    ''' </summary>
    Friend Sub CorsageFront()
        Try
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip) 'to dart up the fronts
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            'RESET THE MEASUREMENTS
            Call CalcSheathSideBustDartKnits(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FrontFinLength = -udtSetting.FinLength
            Depth = udtMeas.Cb / 2
            ' BustAdj 0.5 raises the underarm by 1; the armhole calls below use this raised point.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            FSideHem.X = -FHip
            FSideHem.Y = CfHem.Y

            ' DRAW NECKLINE
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            ' CALCULATE THE SHOULDER POINTS
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)

            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call AddLineBP(FArmDepth, FSideWaist)
            ' Underarm-to-waist length handed to CorsageBack.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y + 0.25
            Call AddArcBP(FSideWaist, dpP0, FSideHem)
            ' The hem is a straight line from centre front to the side.
            Call AddLineBP(CfHem, FSideHem)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Corsage Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the corsage back. CalcBackArmDepth places the underarm from the front's side seam
    ''' length, and the back helpers draw the shoulder and armhole. bn is a local copy of the back
    ''' neck point. Without a Try block, exceptions go to the caller.
    ''' </summary>
    Friend Sub CorsageBack()
        Dim bn As Point2d
        giBBodySide = 0
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BackFinLength = -udtSetting.FinLength
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Starting underarm height is half of Cb; CalcBackArmDepth receives it next together with
        ' the front's side seam length.
        BArmDepth.Y = Depth
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = CbHem.Y
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' DRAW NECKLINE
        Call DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        bn.X = gdpBNeckPt.X
        bn.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' CALCULATE THE SHOULDER POINTS
        Call DrawBackShoulderLine(bn, ShoulderPt)

        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(bn, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        Call AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 0.25
        Call AddArcBP(BSideWaist, dpP0, BSideHem)
        Call AddLineBP(CbHem, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Shifts the back 7 left and records the shift in gdBackXOffset.
        dpP0.X = -7
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a corset front as four arcs: top edge, underarm to waist, hip to waist and hem. The
    ''' top edge sits 1 above the underarm and the side hem 1 above the centre front hem. The
    ''' closure setting decides whether centre front is drawn as a line or as markings.
    ''' </summary>
    Friend Sub BliautCorsetFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip) 'to dart up the fronts
            FArmDepth.X = -FChest

            ' CInt rounds 30% of Cb to a whole number with halves to even: Cb 16 gives 4.8 → 5,
            ' and Cb 15 gives 4.5 → 4. Armdrop then lowers it.
            FArmDepth.Y = CInt(udtMeas.Cb * 0.3) - udtSetting.Armdrop
            CfNeckPt.X = 0
            CfNeckPt.Y = FArmDepth.Y + 1
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            FSideHem.X = -FHip
            FSideHem.Y = -udtSetting.FinLength + 1

            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength
            Select Case udtStyle.UClosure
                ' Closure 17 draws centre front as a line and records its length in gdCBLength.
                ' Other closures draw markings, plus DrawCF calls from neck and hem out to SeamAll
                ' beyond them when allowances are on.
                Case 17

                    Call AddLineBP(CfNeckPt, CfHem)
                    gdCBLength = LINELENGTH(CfNeckPt, CfHem)

                Case Else

                    Call DrawMarkings(CfNeckPt, CfHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP1.X = CfNeckPt.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawCF(CfNeckPt, dpP1)
                        dpP1.X = CfHem.X
                        dpP1.Y = CfHem.Y - udtSetting.SeamAll
                        Call DrawCF(CfHem, dpP1)
                    End If

            End Select

            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            ' The top edge starts level at centre front through a point 0.25 in.
            Call AddArcBP(CfNeckPt, dpP1, FArmDepth)
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + 0.25
            ' Through-points 0.25 above and below the waist make both side curves meet the waist
            ' running vertically.
            Call AddArcBP(FArmDepth, dpP0, FSideWaist)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - 0.25
            Call AddArcBP(FSideHem, dpP0, FSideWaist)
            dpP0.X = -0.25
            dpP0.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP0, FSideHem)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Corset Front"
            Call DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the corset back on the same plan as the front, mirrored about centre back at
    ''' -gdBodyWidth. With LacingAdj set, the centre back line moves 1 toward the side, so
    ''' gdBodyWidth 20 puts it at X -19. The back is then shifted 5 left.
    ''' </summary>
    Friend Sub BliautCorsetBack()
        Dim dLacingAdjust As Double
        dLacingAdjust = 0
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip) 'to dart up the fronts

        If udtStyle.LacingAdj Then
            dLacingAdjust = 1
        End If

        BArmDepth.X = -(gdBodyWidth - BChest)

        BArmDepth.Y = CInt(udtMeas.Cb * 0.3) - udtSetting.Armdrop
        CbNeckPt.X = -(gdBodyWidth - dLacingAdjust)
        ' The back's top sits 1 below the underarm, where the front's sits 1 above.
        CbNeckPt.Y = CInt(udtMeas.Cb * 0.3) - udtSetting.Armdrop - 1

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        CbHem.X = -(gdBodyWidth - dLacingAdjust)
        CbHem.Y = -udtSetting.FinLength
        BSideHem.X = -(gdBodyWidth - BHip)
        ' The side hem is 1 above the centre back hem, as on the front.
        BSideHem.Y = CbHem.Y + 1

        ' Closure 16 draws centre back as a line; gdCBLength is recorded for every closure here,
        ' unlike the front.
        Select Case udtStyle.BClosure
            Case 16
                Call AddLineBP(CbNeckPt, CbHem)
            Case Else
                Call DrawMarkings(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbNeckPt.X
                    dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                    Call DrawCF(CbNeckPt, dpP1)
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                    Call DrawCF(CbHem, dpP1)
                End If

        End Select
        gdCBLength = LINELENGTH(CbNeckPt, CbHem)
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP1, BArmDepth)
        dpP0.X = BSideWaist.X
        dpP0.Y = BSideWaist.Y + 0.25
        Call AddArcBP(BArmDepth, dpP0, BSideWaist)

        LegLength = LENGTHOFARC(BArmDepth, dpP0, BSideWaist)

        dpP0.X = BSideWaist.X
        dpP0.Y = BSideWaist.Y - 0.25
        Call AddArcBP(BSideHem, dpP0, BSideWaist)
        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP0, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Corset Back"
        Call DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        dpP0.X = -5
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
