''' <summary>
''' Computes sleeve draft coordinates for one-piece, two-piece and raglan sleeves from the client's
''' body measurements, and writes them as X/Y pairs, mostly mirrored across X = 0, into the shared
''' ClientX and ClientY arrays. Each sub resizes those arrays first, then fills the module's
''' measurement fields through the women, men or children value routine chosen by
''' udtGlobal.BodyType. It then measures front and back armhole arcs with LENGTHOFARC over bodice
''' points and sets Cap to a fixed fraction of the longer armhole. The back bicep width, and except
''' in the raglan sub the front one too, is the other leg of a right triangle whose hypotenuse is
''' that armhole length. Cap, elbow and wrist points are then placed with the Locate, FindInt,
''' FindPoint1 and LocatePtArc helpers. All three subs share the module-level fields as scratch
''' state, and any exception goes to GeneralError with the sub's name, leaving the arrays partly
''' filled.
''' </summary>
Module modSleevesClient
    ''' <summary>
    ''' Measurement fields filled by the body-type value routine, plus derived widths and levels;
    ''' they live at module level, so values left by one call persist until the next call overwrites
    ''' them.
    ''' </summary>
    Dim BustDepth As Double = 0, UnderBust As Double = 0, CrotchLength As Double = 0
    Dim BustApex As Double = 0, WaistCir As Double = 0, Outseam As Double = 0
    Dim HipCir As Double = 0, HipDepth As Double = 0, KneeDepth As Double = 0
    Dim Crotch As Double = 0, Distance As Double = 0, Bladelvl2 As Double = 0, Ff As Double = 0
    Dim FSW As Double = 0, Depth As Double = 0, BodyWid As Double = 0, Chest As Double = 0
    Dim FChest As Double = 0, BChest As Double = 0, Cb As Double = 0, CbWaist As Double = 0
    Dim Fb As Double = 0, BSw As Double = 0, Blade As Double = 0, FShHt As Double = 0
    Dim FShrise As Double = 0, Neck As Double = 0, Bladelevel As Double = 0
    ''' <summary>
    ''' DartPoint and OldPoint are reused scratch points in the raglan sub: DartPoint is reassigned
    ''' three times there, and OldPoint holds whichever point is passed to LinePt next.
    ''' </summary>
    Dim DartPoint As Point2d, OldPoint As Point2d, LegLength As Double = 0
    Dim dAngle As Double = 0, ArcLen As Double = 0, ArcLen1 As Double = 0, ArcLen2 As Double = 0
    Dim MidBCap As Point2d, MidFCap As Point2d
    ''' <summary>
    ''' Offset between a bodice armhole point and its matching sleeve cap point, recomputed
    ''' separately for the front and the back before the bodice points are moved.
    ''' </summary>
    Dim YokeXOffset As Double = 0, YokeYOffset As Double = 0
    ''' <summary>
    ''' SlvCenter is never assigned in this module, so it stays 0 and every (SlvCenter) term in the
    ''' raglan sub reduces to the plain offset, e.g. (SlvCenter) - BBicep equals -BBicep.
    ''' </summary>
    Dim SlvCenter As Integer = 0
    Dim BUnderArm As Point2d
    Dim BLowerArm As Point2d
    Dim BMidArm As Point2d

    Dim BArmAtShoulder As Point2d, BArmAtNeck As Point2d, BShoulderDtPt As Point2d
    Dim FUnderArm As Point2d

    Dim FLowerArm As Point2d
    Dim FMidArm As Point2d
    Dim FArmAtShoulder As Point2d, FArmAtNeck As Point2d
    Dim FBodArcLen As Double = 0, BBodArcLen As Double = 0, Length4 As Double = 0
    Dim MidBArm As Point2d, MidBChest As Point2d, MidBNeck As Point2d
    Dim MidFArm As Point2d, MidFChest As Point2d, MidFNeck As Point2d
    Dim RagShldArm As Point2d, ShldNeck As Point2d, ShldArm As Point2d
    Dim Bshlth As Double = 0, BShldDiff As Double = 0, MidShlth As Point2d
    Dim LeftDt As Point2d, RightDt As Point2d, DartAngle As Double = 0
    Dim UpperBBicep As Double = 0, UnderBBicep As Double = 0, UpperFBicep As Double = 0, UnderFBicep As Double = 0
    Dim UpperBElbow As Double = 0, UnderBElbow As Double = 0, UpperFElbow As Double = 0
    Dim UnderFElbow As Double = 0, Bladelvl As Double = 0, BShHt As Double = 0, LENGTH1 As Double = 0
    Dim FArmBot As Double = 0, FArmTop As Double = 0, BArmBot As Double = 0, BArmTop As Double = 0
    Dim BArmLgth As Double = 0, FArmLgth As Double = 0, BCapline As Double = 0
    Dim FCapline As Double = 0, FBicep As Double = 0, BBicep As Double = 0, Bicep As Double = 0
    Dim Cap As Double = 0, BBicep4 As Double = 0, Fbicep4 As Double = 0, Bbicep8 As Double = 0
    Dim FBicep8 As Double = 0, BBicep16 As Double = 0, FBicep16 As Double = 0, BElbow As Double = 0
    Dim FElbow As Double = 0, BElbow2 As Double = 0, FElbow2 As Double = 0, BElbow4 As Double = 0
    Dim FElbow4 As Double = 0, Elbow As Double = 0, Elbow2 As Double = 0, Elbow4 As Double = 0
    Dim Wrist As Double = 0, Uarmlgth As Double = 0, Shelbow As Double = 0, Cenbicep As Double = 0
    Dim MAB As Double = 0, Mde As Double = 0, Mcj As Double = 0, Mif As Double = 0
    Dim u1 As Double = 0, u2 As Double = 0, V1 As Double = 0, V2 As Double = 0
    Dim W1 As Double = 0, W2 As Double = 0, H As Double = 0, S1 As Double = 0, S2 As Double = 0
    Dim T1 As Double = 0, Rt As Double = 0, Rs As Double = 0, Eu As Double = 0, z As Double = 0, ZA As Double = 0
    Dim Q1 As Double = 0, Q2 As Double = 0, BDartLegX As Double = 0, BDartLegY As Double = 0
    Dim Cf As Double = 0, FrntShwd As Double = 0, FSlope As Double = 0, ChestCir As Double = 0
    Dim BackShwd As Double = 0, BSlope As Double = 0, ShWrist As Double = 0, BicepCir As Double = 0
    Dim WristCir As Double = 0, ShLth As Double = 0, NeckCir As Double = 0, UArmLength As Double = 0
    Dim CenterBicep As Double = 0, ShldElbow As Double = 0, SlvLength As Double = 0
    '   WOMEN SLEVES  ONE PIECE
    Dim PtUFront As Point2d, PtUBack As Point2d, PtWBack As Point2d, PtWFront As Point2d, PointZ As Point2d
    Dim PtA As Point2d, PtB As Point2d, PtD As Point2d, PtC As Point2d
    Dim Cap1 As Point2d, Cap2 As Point2d, Cap3 As Point2d, Cap4 As Point2d, Cap5 As Point2d, Cap6 As Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points refilled before each LENGTHOFARC, LocatePtArc,
    ''' CalcAngle or Locate call; each call reads whatever they hold at that moment, so the order of
    ''' assignments before a call matters.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, BUArmPt As Point2d, FUArmPt As Point2d
    Dim BElbowPt As Point2d, FElbowPt As Point2d, BWristPt As Point2d, FWristPt As Point2d, MidWristPt As Point2d
    ''' <summary>
    ''' Builds the one-piece sleeve: Cap is 57 percent of the longer armhole, the bicep halves come
    ''' from the triangle with that Cap, and cap, elbow and wrist points fill indices 0 to 31.
    ''' </summary>
    Friend Sub OnePieceSleevesClient()

        ' ReDim without Preserve discards earlier contents and creates slots 0 to 32; index 32 is
        ' never written here and keeps its default. The resize runs before Try, so it stands even
        ' if a later step throws.
        ReDim ClientX(32)
        ReDim ClientY(32)
        Try

            ' If BodyType matches none of the three cases, no value routine runs and every
            ' measurement field keeps its value from the previous call.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' The front and back quarters are equal here, so BodyWid is half the chest, e.g.
            ' ChestCir 36 gives FChest = BChest = 9 and BodyWid = 18.
            FChest = ChestCir / 4
            BChest = ChestCir / 4
            BodyWid = FChest + BChest
            Chest = FSW - 0.25
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            Fb = Cb + 1
            ' Bladelvl simplifies to Depth + Cb/4 + 0.5; with Cb 16 and Depth 8 it is 12.5, and
            ' Bladelvl2, halfway between Bladelvl and Depth, is 10.25.
            Bladelvl = (((Cb - Depth) + (Depth + 1 - (Cb / 2))) / 2) + Depth
            Bladelvl2 = Bladelvl - ((Bladelvl - Depth) / 2)
            ' Upper front armhole: from the shoulder point (FSW, FShHt), through a point 0.25 in
            ' and 0.75 down, to the chest point halfway between Depth and Cf.
            dpP0.X = FSW
            dpP0.Y = FShHt
            dpP1.X = FSW - 0.25
            dpP1.Y = FShHt - 0.75
            dpP2.X = Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            dpP1.X = (FChest - 0.25)
            dpP1.Y = Depth
            dpP2.X = FChest
            dpP2.Y = Depth
            ' The lower front arc starts at the point where the upper arc ended, so the two
            ' lengths join end to end, and it finishes at (FChest, Depth).
            FArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' The back armhole lies on the negative X side, measured in from -BodyWid; the upper
            ' arc runs from the back shoulder to Bladelvl2, and the lower arc continues from that
            ' same point to (-FChest, Depth).
            dpP0.X = -(BodyWid - BSw)
            dpP0.Y = BShHt
            dpP1.X = -(BodyWid - Blade)
            dpP1.Y = Bladelvl
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelvl2
            BArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelvl2
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth
            dpP2.X = -FChest
            dpP2.Y = Depth
            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' Each capline is the sum of its two arcs and stands for the full armhole length on
            ' that side.
            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth
            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth
            ' Cap is 57 percent of the longer capline; with BCapline 10 and FCapline 9, Cap is
            ' 5.7.
            If BCapline > FCapline Then Cap = BCapline * (57 / 100)
            If FCapline > BCapline Then Cap = FCapline * (57 / 100)
            ' Each bicep half is the remaining leg of a right triangle with the capline as
            ' hypotenuse and Cap as the other leg: BBicep = sqrt(100 - 32.49) ≈ 8.22, FBicep =
            ' sqrt(81 - 32.49) ≈ 6.96, so Bicep ≈ 15.18. The shorter capline must be at least 57
            ' percent of the longer, or Math.Sqrt returns NaN.
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            ' The measured bicep limits Elbow: if the drafted Bicep exceeds udtMeas.Bicep, Elbow
            ' is that measurement less 0.125, otherwise the drafted Bicep less 0.25. FElbow and
            ' BElbow both take half of Bicep whatever Elbow is.
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 0.125 Else Elbow = Bicep - 0.25
            FElbow = Bicep / 2
            BElbow = Bicep / 2
            BElbow2 = BElbow / 2
            FElbow2 = FElbow / 2

            ' UArmLength is the height left below the cap, e.g. ShWrist 23 and Cap 5.7 give 17.3;
            ' ShldElbow, half of that, sets the elbow line.
            UArmLength = ShWrist - Cap

            ' This reduces to (FBicep - BBicep)/2, about -0.63 with the sample values.
            CenterBicep = -((BBicep) - (Bicep / 2))
            ShldElbow = UArmLength / 2

            ' Back cap guide line, from 7/8 of BBicep out on the bicep line up to Bicep/8 left of
            ' centre at the top; Locate is given the lower end first, with distance BBicep/8, to
            ' produce Cap1.
            dpP0.X = -((BBicep) - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = ShWrist
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            ' Cap2 is FindInt's result for the line from the back bicep midpoint to the elbow
            ' point at -Elbow/4 and the back cap guide line; the Locate call then moves it by
            ' -0.25 relative to PtA, using Cap2 as both input and output.
            PtA.X = -((BBicep) - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = ShWrist
            PtD.X = -((BBicep) - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            ' Cap3 uses the same guide line as Cap1 but is located from the top end, with distance
            ' Bicep/8.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = ShWrist
            dpP1.X = -((BBicep) - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' The front guide line mirrors the back one on positive X, from 3/4 of FBicep on the
            ' bicep line to Bicep/8 at the top; Cap4 is located FBicep/4 from the lower end and
            ' Cap5 Bicep/8 from the upper end.
            dpP0.X = ((FBicep / 2) + (FBicep / 4))
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = ShWrist
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = (Bicep / 8)
            dpP0.Y = ShWrist
            dpP1.X = ((FBicep / 2) + (FBicep / 4))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' BElbowPt.X and FElbowPt.X are both Bicep/2, so the front and back elbow widths
            ' match.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUArmPt.X = FBicep
            FUArmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' The wrist points sit at Y = -Cap, below the origin, at the full bicep half-widths;
            ' MidWristPt marks the centre at that level.
            BWristPt.X = -(BBicep)
            BWristPt.Y = -(Cap)
            FWristPt.X = FBicep
            FWristPt.Y = -(Cap)
            MidWristPt.X = 0
            MidWristPt.Y = -(Cap)


            ' Output layout: index 0 is the origin and index 1 the top centre at ShWrist, and most
            ' later indices come in -X/+X pairs. Cap4 and Cap2 are each mirrored across X = 0, so
            ' the stored cap is symmetric even though Cap4 was built on the front and Cap2 on the
            ' back.
            ClientX(0) = 0
            ClientY(0) = 0
            ClientX(1) = 0
            ClientY(1) = ShWrist
            ClientX(2) = -Cap4.X
            ClientY(2) = Cap4.Y
            ClientX(3) = Cap4.X
            ClientY(3) = Cap4.Y
            ClientX(4) = -Cap2.X
            ClientY(4) = Cap2.Y
            ClientX(5) = Cap2.X
            ClientY(5) = Cap2.Y
            ClientX(6) = -FBicep
            ClientY(6) = UArmLength
            ClientX(7) = FBicep
            ClientY(7) = UArmLength
            ' Indices 8 and 9 store the back bicep pair with +X first, the reverse of the order in
            ' the pairs around it.
            ClientX(8) = BBicep
            ClientY(8) = UArmLength
            ClientX(9) = -BBicep
            ClientY(9) = UArmLength
            ' Indices 10 to 13 put half the measured BicepCir on the Y = 0 line, not the drafted
            ' FBicep and BBicep used just above.
            ClientX(10) = -(BicepCir / 2)
            ClientY(10) = 0
            ClientX(11) = (BicepCir / 2)
            ClientY(11) = 0
            ClientX(12) = (BicepCir / 2)
            ClientY(12) = 0
            ClientX(13) = -(BicepCir / 2)
            ClientY(13) = 0
            ' Indices 16 through 23 hold the same mirrored BElbowPt pair four times, and indices
            ' 24 and 25 hold the elbow centre; readers of these arrays go by fixed positions, so
            ' entries cannot be removed or shifted.
            ClientX(14) = -FElbowPt.X
            ClientY(14) = ShldElbow
            ClientX(15) = FElbowPt.X
            ClientY(15) = ShldElbow
            ClientX(16) = -BElbowPt.X
            ClientY(16) = ShldElbow
            ClientX(17) = BElbowPt.X
            ClientY(17) = ShldElbow
            ClientX(18) = -BElbowPt.X
            ClientY(18) = ShldElbow
            ClientX(19) = BElbowPt.X
            ClientY(19) = ShldElbow
            ClientX(20) = -BElbowPt.X
            ClientY(20) = ShldElbow
            ClientX(21) = BElbowPt.X
            ClientY(21) = ShldElbow
            ClientX(22) = -BElbowPt.X
            ClientY(22) = ShldElbow
            ClientX(23) = BElbowPt.X
            ClientY(23) = ShldElbow
            ClientX(24) = 0
            ClientY(24) = ShldElbow
            ClientX(25) = 0
            ClientY(25) = ShldElbow
            ' MidWristPt.X is 0, so the pair at indices 28 and 29 holds two identical points.
            ClientX(26) = -FWristPt.X
            ClientY(26) = FWristPt.Y
            ClientX(27) = FWristPt.X
            ClientY(27) = FWristPt.Y
            ClientX(28) = -MidWristPt.X
            ClientY(28) = MidWristPt.Y
            ClientX(29) = MidWristPt.X
            ClientY(29) = MidWristPt.Y
            ClientX(30) = -BWristPt.X
            ClientY(30) = BWristPt.Y
            ClientX(31) = BWristPt.X
            ClientY(31) = BWristPt.Y

        Catch ex As Exception
            ' The sub's own name is read by reflection so GeneralError can report where the
            ' failure happened; entries written before the exception stay in the arrays.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the two-piece sleeve from the same armhole arcs, but with the front chest quarter 1
    ''' larger than the back, Cap at 64 percent, and the sleeve laid out around X = 10, with seam
    ''' points derived from elbow and wrist slopes.
    ''' </summary>
    Friend Sub TwoPieceSleevesClient()
        ' Slots 0 to 36 are created and indices 0 to 35 are written, so index 36 keeps its
        ' default.
        ReDim ClientX(36)
        ReDim ClientY(36)
        Try

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' FChest and BChest differ by 1, but BodyWid is still half the chest: ChestCir 36
            ' gives 9.5, 8.5 and 18. The lower back arc below also ends at -FChest, so the larger
            ' FChest moves both armholes.
            FChest = (ChestCir / 4) + 0.5
            BChest = (ChestCir / 4) - 0.5
            BodyWid = FChest + BChest
            Chest = FSW - 0.25
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            Fb = Cb + 1
            Bladelvl = (((Cb - Depth) + (Depth + 1 - (Cb / 2))) / 2) + Depth
            Bladelvl2 = Bladelvl - ((Bladelvl - Depth) / 2)
            dpP0.X = FSW
            dpP0.Y = FShHt
            dpP1.X = FSW - 0.25
            dpP1.Y = FShHt - 0.75
            dpP2.X = Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            dpP1.X = (FChest - 0.25)
            dpP1.Y = Depth
            dpP2.X = FChest
            dpP2.Y = Depth
            FArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - BSw)
            dpP0.Y = BShHt
            dpP1.X = -(BodyWid - Blade)
            dpP1.Y = Bladelvl
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelvl2
            BArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelvl2
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth
            dpP2.X = -FChest
            dpP2.Y = Depth
            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth
            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth
            ' Cap is 64 percent here: with BCapline 10 and FCapline 9, Cap is 6.4, BBicep =
            ' sqrt(59.04) ≈ 7.68 and FBicep = sqrt(40.04) ≈ 6.33. The shorter capline must now be
            ' at least 64 percent of the longer for a real root.
            If BCapline > FCapline Then Cap = BCapline * (64 / 100)
            If FCapline > BCapline Then Cap = FCapline * (64 / 100)
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep

            ' BBicep4 is half of BBicep, Bbicep8 a quarter and BBicep16 an eighth, each halving
            ' the one before; the front chain matches. The Under and Upper values split each
            ' half-bicep by 1 either way.
            BBicep4 = BBicep / 2
            Fbicep4 = FBicep / 2
            Bbicep8 = BBicep4 / 2
            FBicep8 = Fbicep4 / 2
            BBicep16 = Bbicep8 / 2
            FBicep16 = FBicep8 / 2
            UnderBBicep = (BBicep / 2) - 1
            UpperBBicep = (BBicep / 2) + 1
            UnderFBicep = (FBicep / 2) - 1
            UpperFBicep = (FBicep / 2) + 1

            ' Each elbow half is its bicep half less 1, so Elbow = Bicep - 2. The under and upper
            ' elbow offsets split BElbow2 by 0.5 and FElbow2 by 0.75 either way.
            BElbow = BBicep - 1
            FElbow = FBicep - 1
            BElbow2 = BElbow / 2
            FElbow2 = FElbow / 2
            BElbow4 = BElbow / 4
            FElbow4 = FElbow / 4
            Elbow = Bicep - 2
            Elbow2 = Elbow / 2
            Elbow4 = Elbow / 4
            UnderBElbow = (BElbow2) - 0.5
            UpperBElbow = (BElbow2) + 0.5
            UnderFElbow = (FElbow2) - 0.75
            UpperFElbow = (FElbow2) + 0.75
            Uarmlgth = ShWrist - Cap
            Cenbicep = 10 - BBicep + (Bicep / 2)
            Shelbow = (Uarmlgth / 2) + 1

            ' Wrist is a quarter of WristCir plus 1, e.g. WristCir 6 gives 1.75.
            Wrist = (WristCir + 1) / 4
            ' Each M value is a slope, a rise of -Shelbow over a horizontal run: Elbow/4 for MAB,
            ' Elbow2 - Wrist for Mde, Wrist for Mcj, and 2*Wrist - Elbow/4 for Mif. A zero run
            ' gives an infinite or NaN Double instead of an exception.
            MAB = -Shelbow / (Cenbicep - (Cenbicep - (Elbow2) + (Elbow4)))
            Mde = -Shelbow / (Cenbicep - Wrist - (Cenbicep - (Elbow2)))
            Mcj = -Shelbow / ((Cenbicep + Wrist) - (Cenbicep))
            Mif = -Shelbow / ((Cenbicep + ((Wrist * 2))) - (Cenbicep + (Elbow2) - (Elbow4)))
            ' (u1, u2) is where the line of slope Mde through (Cenbicep - Wrist, 0) meets the line
            ' through (Cenbicep, 0) with slope -1/MAB, found by equating the two line equations. V
            ' uses Mcj through (Cenbicep + Wrist, 0) and W1 uses Mif through (Cenbicep + 2*Wrist,
            ' 0) against the same line, but W2 is set to -Cap rather than that crossing's height.
            u1 = ((Cenbicep / MAB) + (Mde * (Cenbicep - Wrist))) / (Mde + (1 / MAB))
            u2 = Mde * (u1 - (Cenbicep - Wrist)) + 0
            V1 = ((Cenbicep / MAB) + (Mcj * (Cenbicep + Wrist))) / (Mcj + (1 / MAB))
            V2 = Mcj * (V1 - (Cenbicep + Wrist))
            W1 = ((Cenbicep / MAB) + (Mif * ((Cenbicep + ((Wrist) * 2))))) / (Mif + (1 / MAB))
            W2 = -Cap
            S1 = u1
            S2 = u2
            ' Two-circle intersection: T = (T1, Shelbow) with radius Rt, which reduces to Elbow/4,
            ' and S = (u1, u2) with radius Rs = Shelbow. z is the distance between the centres, ZA
            ' the distance from T to the chord, Q the chord's foot and H half the chord.
            ' BDartLegX/Y is the crossing offset from Q perpendicular to TS; if the circles do not
            ' meet, H is NaN.
            T1 = Cenbicep - (Elbow2) + (Elbow4)
            Rt = Cenbicep - (Elbow2) + (Elbow4) - (Cenbicep - (Elbow2))
            Rs = Shelbow - 0
            Eu = Math.Sqrt((Shelbow - u2) ^ 2 + ((u1 - (Cenbicep - (Elbow2))) ^ 2))
            z = Math.Sqrt((S1 - T1) ^ 2 + ((S2 - Shelbow) ^ 2))
            ZA = ((Rt ^ 2) - (Rs ^ 2) + (z ^ 2)) / (2 * z)
            Q1 = T1 + ((ZA / z) * (S1 - T1))
            Q2 = Shelbow + ((ZA / z) * (S2 - Shelbow))
            H = Math.Sqrt((Rt ^ 2) - (ZA ^ 2))
            BDartLegX = Q1 + ((H / z) * (S2 - Shelbow))
            BDartLegY = Q2 + ((H / z) * (T1 - S1))

            ' The back cap points repeat the one-piece pattern shifted to the X = 10 axis: Cap1
            ' lies BBicep16 from the bicep-line end, and Cap2 lies Bbicep8 from the top end of a
            ' copy of the line moved 0.25 left.
            PtA.X = 10 - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = 10 - Bbicep8
            PtB.Y = ShWrist
            Distance = BBicep16
            Locate(PtA, PtB, Distance, Cap1)

            PtA.X = 9.75 - Bbicep8
            PtA.Y = ShWrist
            PtB.X = 9.75 - BBicep + BBicep16
            PtB.Y = Uarmlgth
            Distance = Bbicep8
            Locate(PtA, PtB, Distance, Cap2)

            ' Cap3 and Cap4 are taken on one front guide line with the same distance FBicep8; the
            ' two Locate calls swap the order of PtA and PtB, so they start from opposite ends.
            PtA.X = 10 + FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = 10 + FBicep8
            PtB.Y = ShWrist
            Distance = FBicep8
            Locate(PtA, PtB, Distance, Cap3)

            PtA.X = 10 + FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = 10 + FBicep8
            PtB.Y = ShWrist
            Distance = FBicep8
            Locate(PtB, PtA, Distance, Cap4)

            ' Cap5 and Cap6 are FindInt results for each side's cap guide line and a line from the
            ' quarter-elbow point on the elbow line to the half-bicep point on the bicep line.
            PtA.X = 9.75 - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = 9.75 - Bbicep8
            PtB.Y = ShWrist
            PtC.X = 10 - BElbow4
            PtC.Y = Shelbow
            PtD.X = 10 - BBicep4
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap5)

            PtA.X = 10 + FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = 10 + FBicep8
            PtB.Y = ShWrist
            PtC.X = 10 + FElbow4
            PtC.Y = Shelbow
            PtD.X = 10 + Fbicep4
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap6)

            ' PtUBack comes from FindPoint1 with the upper back seam and the shifted back cap
            ' guide line, whose lower end is raised 0.04; PtUFront uses the upper front seam and
            ' the Cap4-to-Cap6 line.
            PtA.X = 10 - UpperBElbow
            PtA.Y = Shelbow
            PtB.X = 10 - UpperBBicep
            PtB.Y = Uarmlgth
            PtC.X = 9.75 - Bbicep8
            PtC.Y = ShWrist
            PtD.X = 9.75 - BBicep + BBicep16
            PtD.Y = Uarmlgth + 0.04
            FindPoint1(PtA, PtB, PtC, PtD, PtUBack)

            PtA.X = 10 + UpperFElbow
            PtA.Y = Shelbow
            PtB.X = 10 + UpperFBicep
            PtB.Y = Uarmlgth
            PtC.X = Cap4.X
            PtC.Y = Cap4.Y
            PtD.X = Cap6.X
            PtD.Y = Cap6.Y
            FindPoint1(PtA, PtB, PtC, PtD, PtUFront)

            ' PtWBack starts from FindPoint1 on the upper back seam, running from PtUBack, and the
            ' under back seam; the code adds 10 to its X and Uarmlgth to its Y before anything
            ' reads it.
            PtA.X = PtUBack.X
            PtA.Y = PtUBack.Y
            PtB.X = 10 - UpperBBicep
            PtB.Y = Uarmlgth
            PtC.X = 10 - UnderBElbow
            PtC.Y = Shelbow
            PtD.X = 10 - UnderBBicep
            PtD.Y = Uarmlgth
            FindPoint1(PtA, PtB, PtC, PtD, PtWBack)

            PtWBack.X = 10 + PtWBack.X
            PtWBack.Y = PtWBack.Y + Uarmlgth
            ' LENGTH1 runs from the shifted PtWBack to (20 - UnderBElbow, Shelbow). PtWFront is
            ' then located 91 percent of that length along the under front seam, and only its X is
            ' shifted by 10.
            PtA.X = PtWBack.X
            PtA.Y = PtWBack.Y
            PtB.X = 20 - UnderBElbow
            PtB.Y = Shelbow
            LENGTH1 = LINELENGTH(PtA, PtB)
            Distance = (LENGTH1 * (0.91))
            PtA.X = 10 + UnderFElbow
            PtA.Y = Shelbow
            PtB.X = 10 + UnderFBicep
            PtB.Y = Uarmlgth
            Locate(PtA, PtB, Distance, PtWFront)
            PtWFront.X = 10 + PtWFront.X
            PointZ.X = 20
            PointZ.Y = Uarmlgth + 0.41

            ' Every point is mirrored across X = 0 even though this draft is built around X = 10;
            ' index 1 is the top point at (10, ShWrist).
            ClientX(0) = 0
            ClientY(0) = 0
            ClientX(1) = 10
            ClientY(1) = ShWrist
            ClientX(2) = -Cap4.X
            ClientY(2) = Cap4.Y
            ClientX(3) = Cap4.X
            ClientY(3) = Cap4.Y
            ClientX(4) = -Cap2.X
            ClientY(4) = Cap2.Y
            ClientX(5) = Cap2.X
            ClientY(5) = Cap2.Y
            ClientX(6) = -PtUFront.X
            ClientY(6) = PtUFront.Y
            ClientX(7) = PtUFront.X
            ClientY(7) = PtUFront.Y
            ClientX(8) = -PtUBack.X
            ClientY(8) = PtUBack.Y
            ClientX(9) = PtUBack.X
            ClientY(9) = PtUBack.Y
            ' The elbow entries store the UpperFElbow, UpperBElbow and Under offsets directly as
            ' X, not the 10-based positions used to find the seam points.
            ClientX(10) = -UpperFElbow
            ClientY(10) = Shelbow
            ClientX(11) = UpperFElbow
            ClientY(11) = Shelbow
            ClientX(12) = -UpperBElbow
            ClientY(12) = Shelbow
            ClientX(13) = UpperBElbow
            ClientY(13) = Shelbow
            ' Indices 14 to 19, and again 30 to 35, hold the wrist points W1 at height -Cap and
            ' (V1, V2); the two blocks are identical.
            ClientX(14) = -(W1)
            ClientY(14) = W2
            ClientX(15) = (W1)
            ClientY(15) = W2
            ClientX(16) = -V1
            ClientY(16) = V2
            ClientX(17) = V1
            ClientY(17) = V2
            ClientX(18) = (W1)
            ClientY(18) = W2
            ClientX(19) = -(W1)
            ClientY(19) = W2
            ClientX(20) = -(PointZ.X)
            ClientY(20) = PointZ.Y
            ClientX(21) = PointZ.X
            ClientY(21) = PointZ.Y
            ClientX(22) = -PtWFront.X
            ClientY(22) = PtWFront.Y
            ClientX(23) = PtWFront.X
            ClientY(23) = PtWFront.Y
            ClientX(24) = -PtWBack.X
            ClientY(24) = PtWBack.Y
            ClientX(25) = PtWBack.X
            ClientY(25) = PtWBack.Y
            ClientX(26) = -UnderFElbow
            ClientY(26) = Shelbow
            ClientX(27) = UnderFElbow
            ClientY(27) = Shelbow
            ClientX(28) = -UnderBElbow
            ClientY(28) = Shelbow
            ClientX(29) = UnderBElbow
            ClientY(29) = Shelbow
            ClientX(30) = -(W1)
            ClientY(30) = W2
            ClientX(31) = (W1)
            ClientY(31) = W2
            ClientX(32) = -V1
            ClientY(32) = V2
            ClientX(33) = V1
            ClientY(33) = V2
            ClientX(34) = (W1)
            ClientY(34) = W2
            ClientX(35) = -(W1)
            ClientY(35) = W2
        Catch ex As Exception
            ' Reports the failure under this sub's name; entries written before the exception
            ' remain.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the raglan sleeve: it measures the back and front bodice armhole arcs and sets a dart
    ''' on the back shoulder. It then moves the bodice armhole, chest, neck and shoulder points onto
    ''' the sleeve cap so the sleeve carries the yoke, and fills indices 0 to 40.
    ''' </summary>
    Friend Sub RaglanSleeveClient()
        ' Slots 0 to 41 are created and indices 0 to 40 are written, so index 41 keeps its
        ' default.
        ReDim ClientX(41)
        ReDim ClientY(41)
        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select


            ' Neck is a quarter of the neck circumference less 0.5, e.g. NeckCir 14 gives (7 - 1)
            ' / 2 = 3.
            FChest = ChestCir / 4
            BChest = ChestCir / 4
            Chest = FSW - 0.25
            Neck = ((NeckCir / 2) - 1) / 2
            BodyWid = ChestCir / 2
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            Fb = Cb + 1
            ' With no Cb terms, Bladelvl is always Depth + 0.5 and Bladelevel is always Depth +
            ' 0.25, e.g. 8.5 and 8.25 for Depth 8.
            Bladelvl = ((((-Depth) + (Depth + 1)) / 2) + Depth)
            Bladelevel = Bladelvl - ((Bladelvl - Depth) / 2)
            ' The back shoulder runs from the neck point to the arm point; BShldDiff is how far
            ' its drawn length exceeds the measured ShLth, e.g. a drawn 5.5 against 5 gives 0.5.
            ShldNeck.X = BodyWid - (Neck - 0.25)
            ShldNeck.Y = Fb
            ShldArm.X = BodyWid - BSw
            ShldArm.Y = BShHt
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth
            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.X = BodyWid
            dpP0.Y = CbWaist
            ' BShoulderDtPt is Locate's result for distance 3 from the shoulder midpoint toward
            ' (BodyWid, CbWaist). LeftDt and RightDt each take half of BShldDiff from the
            ' midpoint, then RightDt is placed again LegLength from that point, so both legs have
            ' the same length.
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            Locate(MidShlth, ShldNeck, (BShldDiff / 2), LeftDt)
            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, (BShldDiff / 2), RightDt)
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)
            ' The three dart points are mirrored to negative X and passed to CalcAngle with
            ' BShoulderDtPt first; DartAngle is used negated later.
            dpP0.X = -LeftDt.X
            dpP0.Y = LeftDt.Y
            dpP1.X = -BShoulderDtPt.X
            dpP1.Y = BShoulderDtPt.Y
            dpP2.X = -RightDt.X
            dpP2.Y = RightDt.Y
            DartAngle = CalcAngle(dpP1, dpP0, dpP2)
            ' Back neck arc from centre back at (-BodyWid, Cb) to the neck point; MidBNeck is
            ' placed 1.25 short of its full length.
            dpP0.X = -(BodyWid)
            dpP0.Y = Cb
            dpP1.X = -(BodyWid - 0.5)
            dpP1.Y = Cb
            dpP2.X = -(BodyWid - (Neck - 0.25))
            dpP2.Y = Fb
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidBNeck)
            ' RagShldArm is LinePt's result from the mirrored BShoulderDtPt toward the mirrored
            ' shoulder arm point, at the full drawn shoulder length and the negated DartAngle.
            dpP0.X = -BShoulderDtPt.X
            dpP0.Y = BShoulderDtPt.Y
            dpP1.X = -ShldArm.X
            dpP1.Y = ShldArm.Y
            LinePt(dpP0, dpP1, Bshlth, -DartAngle, RagShldArm)
            ' The back armhole is measured from RagShldArm to the blade level and then to 1 above
            ' Depth. ArcLen becomes (ArcLen1 + ArcLen2)/2 - 0.5, e.g. 6 and 4 give 4.5, and
            ' MidBArm is placed |4 - 4.5| = 0.5 along the lower arc from its underarm end.
            dpP0.X = RagShldArm.X
            dpP0.Y = RagShldArm.Y
            dpP1.X = -(BodyWid - (BSw - 0.25))
            dpP1.Y = (BShHt - 0.75)
            dpP2.X = -(BodyWid - (Blade))
            dpP2.Y = Bladelevel
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelevel
            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = (Depth - 1 + 0.1)
            dpP2.X = -(BodyWid - BChest)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ArcLen = ((ArcLen1 + ArcLen2 + 1) / 2) - 1
            LocatePtArc(dpP2, dpP1, dpP0, System.Math.Abs(ArcLen2 - ArcLen), MidBArm)
            BArmLgth = ArcLen1 + ArcLen2
            ' MidBChest is first the midpoint of MidBNeck and MidBArm moved 0.375 right and up;
            ' BBodArcLen is then the arc length from MidBArm to the back underarm.
            LocateMid(MidBNeck, MidBArm, MidBChest)
            MidBChest.X = (MidBChest.X) + (0.375)
            MidBChest.Y = (MidBChest.Y) + 0.375
            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = Depth - 1 + 0.1
            dpP2.X = -(BodyWid - BChest)
            dpP2.Y = Depth - 1

            BBodArcLen = LENGTHOFARC(MidBArm, dpP1, dpP2)

            ' MidBChest is recomputed as the plain midpoint, and this value is the one the back
            ' yoke step reads later.
            LocateMid(MidBNeck, MidBArm, MidBChest)

            ' Front neck arc from centre front at (0, Cf) to (-(Neck + 0.25), Ff); MidFNeck is
            ' placed 1.25 short of its end, the same rule as the back.
            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = -0.5
            dpP1.Y = Cf
            dpP2.X = -(Neck + 0.25)
            dpP2.Y = Ff
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidFNeck)
            ' The front armhole upper and lower arcs lie on the negative side, and the lower arc
            ' ends 0.5 past FChest at 1 above Depth; ArcLen is half their sum less 1.
            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + (0.125)
            dpP1.Y = FShHt - 0.75
            dpP2.X = -(Chest)
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(Chest)
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1

            ' MidFArm is located ArcLen from the underarm end; if its X comes out smaller than
            ' dpP2.X, the call is repeated with -ArcLen.
            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)

            FArmLgth = ArcLen1 + ArcLen2

            ' MidFChest is the neck-to-arm midpoint moved 0.375 left and up; FBodArcLen is the arc
            ' length from MidFArm to the front underarm, the counterpart of BBodArcLen.
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = (MidFChest.X) - (0.375)
            MidFChest.Y = (MidFChest.Y) + 0.375
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            FBodArcLen = LENGTHOFARC(MidFArm, dpP1, dpP2)
            ' The armholes are measured again for Cap with different end points from the first
            ' pass: the lower front arc ends at Depth and the lower back arc at 1 above Depth.
            ' These lengths, not the first-pass ones, set Cap.
            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + (0.125)
            dpP1.Y = FShHt - 0.75
            dpP2.X = -(Chest)
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP2.X = -(Chest)
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            dpP0.X = -FChest - 0.25
            dpP0.Y = Depth
            dpP1.X = -FChest
            dpP1.Y = Depth
            FArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - BSw)
            dpP0.Y = BShHt
            dpP1.X = -(BodyWid - (BSw - 0.25))
            dpP1.Y = BShHt - 0.75
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelevel

            BArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelevel
            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = (Depth - 1 + 0.1)
            dpP2.X = -(BodyWid - (BChest))
            dpP2.Y = Depth - 1

            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)
            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth
            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth
            ' Only the back bicep comes from the triangle; FBicep is set 1 smaller, so Bicep =
            ' 2*BBicep - 1.
            If BCapline > FCapline Then Cap = BCapline * (64 / 100)
            If FCapline > BCapline Then Cap = FCapline * (64 / 100)
            BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = BBicep - 1
            Bicep = BBicep + FBicep
            BBicep4 = BBicep / 2
            Fbicep4 = FBicep / 2
            Bbicep8 = BBicep4 / 2
            FBicep8 = Fbicep4 / 2
            BBicep16 = Bbicep8 / 2
            FBicep16 = FBicep8 / 2
            BElbow = BBicep - 1
            FElbow = FBicep - 1
            BElbow2 = BElbow / 2
            FElbow2 = FElbow / 2
            BElbow4 = BElbow / 4
            FElbow4 = FElbow / 4
            Elbow = Bicep - 2
            Elbow2 = Elbow / 2
            Elbow4 = Elbow / 4
            Uarmlgth = ShWrist - Cap
            ' With SlvCenter 0 and FBicep = BBicep - 1, Cenbicep is always -0.5. Wrist is the
            ' average bicep half less 1, e.g. BBicep 7.68 and FBicep 6.68 give 6.18.
            Cenbicep = (SlvCenter) - BBicep + (Bicep / 2)

            Shelbow = (Uarmlgth / 2) + 1
            Wrist = ((FBicep + BBicep) / 2) - 1

            ' Cap1 and Cap2 use the two-piece construction, with the X = 10 axis replaced by
            ' SlvCenter.
            PtA.X = (SlvCenter) - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = (SlvCenter) - Bbicep8
            PtB.Y = ShWrist
            Distance = BBicep16
            Locate(PtA, PtB, Distance, Cap1)

            PtA.X = (SlvCenter - 0.25) - Bbicep8
            PtA.Y = ShWrist
            PtB.X = (SlvCenter - 0.25) - BBicep + BBicep16
            PtB.Y = Uarmlgth
            Distance = Bbicep8
            Locate(PtA, PtB, Distance, Cap2)

            ' The front guide line runs from FBicep - FBicep8 on the bicep line to FBicep8 at the
            ' top; Cap3 is located FBicep8 from the lower end.
            PtA.X = (FBicep) - FBicep8
            PtA.Y = Uarmlgth

            PtB.X = (FBicep8)
            PtB.Y = ShWrist

            Distance = FBicep8
            Locate(PtA, PtB, Distance, Cap3)

            PtA.X = (FBicep) - FBicep8
            PtA.Y = Uarmlgth

            PtB.X = (FBicep8)
            PtB.Y = ShWrist

            Distance = FBicep8

            ' Cap4 is computed inline as the point Distance along the segment from PtB toward PtA,
            ' i.e. PtB plus the fraction Distance/Length4 of the vector to PtA; Length4 7 and
            ' Distance 0.84 put it 12 percent of the way.
            Length4 = LINELENGTH(PtA, PtB)
            Cap4.X = PtB.X + (Distance / Length4) * (PtA.X - PtB.X)
            Cap4.Y = PtB.Y + (Distance / Length4) * (PtA.Y - PtB.Y)


            ' Cap5 and Cap6 are FindInt results for each side's guide line and a line from the
            ' quarter-elbow point to the half-bicep point, as in the two-piece sub.
            PtA.X = (SlvCenter - 0.25) - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = (SlvCenter - 0.25) - Bbicep8
            PtB.Y = ShWrist
            PtC.X = (SlvCenter) - BElbow4
            PtC.Y = Shelbow
            PtD.X = (SlvCenter) - BBicep4
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap5)

            PtA.X = (FBicep) - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = (FBicep8)
            PtB.Y = ShWrist

            PtC.X = (FElbow4)
            PtC.Y = Shelbow
            PtD.X = (Fbicep4)
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap6)

            ' dAngle comes from INCHtoRAD before ShWrist is raised by 0.375, so the angle uses the
            ' original height. DartPoint, the back yoke angle and the ShWrist - 3 entries use the
            ' raised height.
            dpP0.X = 0.5
            dpP0.Y = ShWrist
            dpP1.X = (SlvCenter) - BBicep
            dpP1.Y = Uarmlgth - 1
            dAngle = INCHtoRAD(dpP0, dpP1, 2)
            ShWrist = ShWrist + 0.375
            DartPoint.X = 0.5
            DartPoint.Y = ShWrist
            ' The raglan wrist points use positive BBicep and FBicep; they are stored later with X
            ' both negated and kept.
            BWristPt.X = BBicep
            BWristPt.Y = -Cap
            FWristPt.X = FBicep
            FWristPt.Y = -Cap
            MidWristPt.X = 0
            MidWristPt.Y = -Cap
            ' Back sleeve arc from the underarm point to Cap1; BBodArcLen minus this length sets
            ' how far MidBCap is placed along the Cap1, Cap5, Cap2 curve.
            dpP0.X = (SlvCenter) - BBicep
            dpP0.Y = Uarmlgth - 1
            dpP1.X = (SlvCenter - 0.25) - BBicep + BBicep16
            dpP1.Y = Uarmlgth - 0.375

            dpP2.X = Cap1.X
            dpP2.Y = Cap1.Y

            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            Distance = BBodArcLen - ArcLen1
            LocatePtArc(Cap1, Cap5, Cap2, Distance, MidBCap)
            ' BUnderArm and BLowerArm are LinePt results from DartPoint toward the underarm point
            ' and toward MidBCap, each at its own distance with -dAngle. MidBCap is then replaced
            ' by BLowerArm, so the back yoke step uses the moved point.
            OldPoint.X = (SlvCenter) - BBicep
            OldPoint.Y = Uarmlgth - 1
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, -dAngle, BUnderArm)
            LegLength = LINELENGTH(DartPoint, MidBCap)
            LinePt(DartPoint, MidBCap, LegLength, -dAngle, BLowerArm)
            MidBCap.X = BLowerArm.X
            MidBCap.Y = BLowerArm.Y

            ' The front cap arc is taken on Cap6, Cap3 and the underarm point, all shifted 2
            ' right; MidFCap sits ArcLen - FBodArcLen along it. MidFCap and the front underarm
            ' then go through LinePt with +dAngle, where the back used -dAngle.
            dpP0.X = Cap6.X + 2
            dpP0.Y = Cap6.Y
            dpP1.X = Cap3.X + 2
            dpP1.Y = Cap3.Y

            dpP2.X = FBicep + 2
            dpP2.Y = Uarmlgth - 1
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            Distance = ArcLen - FBodArcLen
            LocatePtArc(dpP0, dpP1, dpP2, Distance, MidFCap)
            OldPoint.X = MidFCap.X
            OldPoint.Y = MidFCap.Y
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FLowerArm)

            MidFCap.X = FLowerArm.X
            MidFCap.Y = FLowerArm.Y
            OldPoint.X = FBicep
            OldPoint.Y = Uarmlgth - 1
            LegLength = LINELENGTH(DartPoint, OldPoint)

            LinePt(DartPoint, OldPoint, LegLength, dAngle, FUnderArm)
            ' Front yoke: the offset carries MidFArm onto MidFCap, DartPoint becomes that shifted
            ' MidFArm, and dAngle is recomputed from it, the shifted front shoulder point and (2,
            ' ShWrist).
            YokeXOffset = MidFCap.X - MidFArm.X
            YokeYOffset = MidFCap.Y - MidFArm.Y
            DartPoint.X = MidFArm.X + YokeXOffset
            DartPoint.Y = MidFArm.Y + YokeYOffset

            dpP0.X = MidFArm.X + YokeXOffset
            dpP0.Y = MidFArm.Y + YokeYOffset
            dpP1.X = -FSW + YokeXOffset
            dpP1.Y = FShHt + YokeYOffset
            dpP2.X = 2
            dpP2.Y = ShWrist

            dAngle = CalcAngle(dpP0, dpP1, dpP2)
            ' Each front bodice point is shifted by the yoke offset, then passed to LinePt with
            ' its own distance from DartPoint and the shared dAngle, giving FMidArm, FArmAtNeck
            ' and FArmAtShoulder.
            OldPoint.X = MidFChest.X + YokeXOffset
            OldPoint.Y = MidFChest.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)

            LinePt(DartPoint, OldPoint, LegLength, dAngle, FMidArm)
            OldPoint.X = MidFNeck.X + YokeXOffset
            OldPoint.Y = MidFNeck.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FArmAtNeck)
            OldPoint.X = (-FShrise) + YokeXOffset
            OldPoint.Y = Ff + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FArmAtShoulder)

            ' The back yoke repeats the front steps using the offset from MidBArm to MidBCap;
            ' DartPoint is MidBCap itself, and the angle uses the shifted RagShldArm and (0.5,
            ' ShWrist).
            YokeXOffset = MidBCap.X - MidBArm.X
            YokeYOffset = MidBCap.Y - MidBArm.Y
            DartPoint.X = MidBCap.X
            DartPoint.Y = MidBCap.Y
            dpP1.X = RagShldArm.X + YokeXOffset
            dpP1.Y = RagShldArm.Y + YokeYOffset
            dpP2.X = 0.5
            dpP2.Y = ShWrist
            dAngle = CalcAngle(MidBCap, dpP1, dpP2)

            ' BMidArm, BArmAtNeck and BArmAtShoulder come in the same way from the shifted back
            ' chest midpoint, neck point and shoulder-neck point.
            OldPoint.X = MidBChest.X + YokeXOffset
            OldPoint.Y = MidBChest.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BMidArm)
            OldPoint.X = MidBNeck.X + YokeXOffset
            OldPoint.Y = MidBNeck.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BArmAtNeck)
            OldPoint.X = (-(BodyWid - (Neck - 0.25))) + YokeXOffset
            OldPoint.Y = Fb + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BArmAtShoulder)

            ' The back fills indices 0 to 20 and the front fills 21 to 40, in matching order:
            ' wrist, bicep half-circumference, underarm, lower arm, mid arm, neck, shoulder, two
            ' top points at ShWrist - 3, the bicep half-circumference again, and the centre wrist.
            ' Some back pairs store +X first, while the matching front pairs store -X first.
            ClientX(0) = 0
            ClientY(0) = 0
            ClientX(1) = BWristPt.X
            ClientY(1) = BWristPt.Y
            ClientX(2) = -BWristPt.X
            ClientY(2) = BWristPt.Y
            ClientX(3) = (BicepCir / 2)
            ClientY(3) = 0
            ClientX(4) = -(BicepCir / 2)
            ClientY(4) = 0
            ClientX(5) = -BUnderArm.X
            ClientY(5) = BUnderArm.Y
            ClientX(6) = BUnderArm.X
            ClientY(6) = BUnderArm.Y
            ClientX(7) = -BLowerArm.X
            ClientY(7) = BLowerArm.Y
            ClientX(8) = BLowerArm.X
            ClientY(8) = BLowerArm.Y
            ClientX(9) = -BMidArm.X
            ClientY(9) = BMidArm.Y
            ClientX(10) = BMidArm.X
            ClientY(10) = BMidArm.Y
            ClientX(11) = BArmAtNeck.X
            ClientY(11) = BArmAtNeck.Y
            ClientX(12) = -BArmAtNeck.X
            ClientY(12) = BArmAtNeck.Y
            ClientX(13) = BArmAtShoulder.X
            ClientY(13) = BArmAtShoulder.Y
            ClientX(14) = -BArmAtShoulder.X
            ClientY(14) = BArmAtShoulder.Y
            ClientX(15) = 0
            ClientY(15) = ShWrist - 3
            ClientX(16) = 0
            ClientY(16) = ShWrist - 3
            ClientX(17) = (BicepCir / 2)
            ClientY(17) = 0
            ClientX(18) = -(BicepCir / 2)
            ClientY(18) = 0
            ClientX(19) = MidWristPt.X
            ClientY(19) = MidWristPt.Y
            ClientX(20) = MidWristPt.X
            ClientY(20) = MidWristPt.Y
            ClientX(21) = -FWristPt.X
            ClientY(21) = FWristPt.Y
            ClientX(22) = FWristPt.X
            ClientY(22) = FWristPt.Y
            ClientX(23) = -(BicepCir / 2)
            ClientY(23) = 0
            ClientX(24) = (BicepCir / 2)
            ClientY(24) = 0
            ClientX(25) = -FUnderArm.X
            ClientY(25) = FUnderArm.Y
            ClientX(26) = FUnderArm.X
            ClientY(26) = FUnderArm.Y
            ClientX(27) = -FLowerArm.X
            ClientY(27) = FLowerArm.Y
            ClientX(28) = FLowerArm.X
            ClientY(28) = FLowerArm.Y
            ClientX(29) = -FMidArm.X
            ClientY(29) = FMidArm.Y
            ClientX(30) = FMidArm.X
            ClientY(30) = FMidArm.Y
            ClientX(31) = -FArmAtNeck.X
            ClientY(31) = FArmAtNeck.Y
            ClientX(32) = FArmAtNeck.X
            ClientY(32) = FArmAtNeck.Y
            ClientX(33) = -FArmAtShoulder.X
            ClientY(33) = FArmAtShoulder.Y
            ClientX(34) = FArmAtShoulder.X
            ClientY(34) = FArmAtShoulder.Y
            ClientX(35) = 0
            ClientY(35) = ShWrist - 3
            ClientX(36) = 0
            ClientY(36) = ShWrist - 3
            ClientX(37) = -(BicepCir / 2)
            ClientY(37) = 0
            ClientX(38) = (BicepCir / 2)
            ClientY(38) = 0
            ClientX(39) = MidWristPt.X
            ClientY(39) = MidWristPt.Y
            ClientX(40) = MidWristPt.X
            ClientY(40) = MidWristPt.Y

        Catch ex As Exception
            ' Reports the failure under this sub's name; entries written before the exception
            ' remain.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
End Module
