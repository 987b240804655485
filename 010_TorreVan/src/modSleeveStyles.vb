''' <summary>
''' Drafts base point tables for three sleeve styles (one-piece, two-piece and raglan) and records,
''' for each point, how far the client's point lies from the drafted one. Each Friend Sub follows
''' the same path. It resizes XCoor/YCoor and BaseX/BaseY, then loads measurements into the shared
''' fields through the base-value routine for udtGlobal.BodyType. Next it measures the front and
''' back armhole curves with LENGTHOFARC, derives cap height and bicep widths, and places sleeve
''' points with the Locate, FindInt, FindPoint1 and LinePt helpers. It then fills BaseX/BaseY and
''' subtracts them from ClientX/ClientY. All working values are module-level fields shared by the
''' three Subs, so anything a Sub does not recompute keeps the value from the previous draft.
''' </summary>
Module modSleeveStyles

    ''' <summary>
    ''' Body measurements filled on each draft by the base-value routine chosen by body type; every
    ''' Sub reads them and they persist between calls.
    ''' </summary>
    Private BustDepth As Double
    Private UnderBust As Double
    Private CrotchLength As Double
    Private BustApex As Double
    Private WaistCir As Double
    Private Outseam As Double
    Private HipCir As Double
    Private HipDepth As Double
    Private KneeDepth As Double
    Private Crotch As Double

    Private Distance As Double
    Private Bladelvl2 As Double
    Private Ff As Double
    Private FSW As Double
    Private Depth As Double
    Private BodyWid As Double
    Private Chest As Double
    Private FChest As Double
    Private BChest As Double
    Private Cb As Double
    Private CbWaist As Double
    Private Fb As Double
    Private BSw As Double
    Private Blade As Double
    Private FShHt As Double
    Private FShrise As Double
    Private Neck As Double
    Private Bladelevel As Double
    Private DartPoint As Point2d
    Private OldPoint As Point2d
    Private LegLength As Double
    Private dAngle As Double
    Private ArcLen As Double
    Private ArcLen1 As Double
    Private ArcLen2 As Double
    Private MidBCap As Point2d
    Private MidFCap As Point2d
    Private YokeXOffset As Double
    Private YokeYOffset As Double
    ''' <summary>
    ''' Never assigned in this module, so it always reads as 0 in the raglan draft.
    ''' </summary>
    Private SlvCenter As Integer
    Private BUnderArm As Point2d
    Private BLowerArm As Point2d
    Private BMidArm As Point2d    'b bicep at bicep circ
    Private BArmAtShoulder As Point2d
    Private BArmAtNeck As Point2d
    Private BShoulderDtPt As Point2d
    Private FUnderArm As Point2d
    Private FLowerArm As Point2d
    Private FMidArm As Point2d      'f bicep at bicep circ
    Private FArmAtShoulder As Point2d
    Private FArmAtNeck As Point2d
    Private MidBArm As Point2d
    Private MidBChest As Point2d
    Private MidBNeck As Point2d
    Private MidFArm As Point2d
    Private MidFChest As Point2d
    Private MidFNeck As Point2d
    Private RagShldArm As Point2d
    Private ShldNeck As Point2d
    Private ShldArm As Point2d
    Private MidShlth As Point2d
    Private LeftDt As Point2d
    Private RightDt As Point2d
    Private DartAngle As Double
    Private FBodArcLen As Double
    Private BBodArcLen As Double
    Private Length4 As Double
    Private Bshlth As Double
    Private BShldDiff As Double
    Private UpperBBicep As Double
    Private UnderBBicep As Double
    Private UpperFBicep As Double
    Private UnderFBicep As Double
    Private UpperBElbow As Double
    Private UnderBElbow As Double
    Private UpperFElbow As Double
    Private UnderFElbow As Double
    Private Bladelvl As Double
    Private BShHt As Double
    Private LENGTH1 As Double
    Private FArmBot As Double
    Private FArmTop As Double
    Private BArmBot As Double
    Private BArmTop As Double
    Private BArmLgth As Double
    Private FArmLgth As Double
    Private BCapline As Double
    Private FCapline As Double
    Private FBicep As Double
    Private BBicep As Double
    Private Bicep As Double
    ''' <summary>
    ''' Cap height: a fixed fraction of the longer cap line, set only when the two cap lines differ.
    ''' </summary>
    Private Cap As Double
    Private BBicep4 As Double
    Private Fbicep4 As Double
    Private Bbicep8 As Double
    Private FBicep8 As Double
    Private BBicep16 As Double
    Private FBicep16 As Double
    Private BElbow As Double
    Private FElbow As Double
    Private BElbow2 As Double
    Private FElbow2 As Double
    Private BElbow4 As Double
    Private FElbow4 As Double
    Private Elbow As Double
    Private Elbow2 As Double
    Private Elbow4 As Double
    Private Wrist As Double
    Private Uarmlgth As Double
    Private Shelbow As Double
    Private Cenbicep As Double
    Private MAB As Double
    Private Mde As Double
    Private Mcj As Double
    Private Mif As Double
    ''' <summary>
    ''' Intersection coordinates of guide lines in the two-piece draft; u and V pairs are points,
    ''' S/T/Q are circle centres and foot point, H the half chord.
    ''' </summary>
    Private u1 As Double
    Private u2 As Double
    Private V1 As Double
    Private V2 As Double
    Private H As Double
    Private S1 As Double
    Private S2 As Double
    Private T1 As Double
    Private Rt As Double
    Private Rs As Double
    Private Eu As Double
    Private z As Double
    Private ZA As Double
    Private Q1 As Double
    Private Q2 As Double
    ''' <summary>
    ''' One of the two intersection points of the elbow circles in the two-piece draft.
    ''' </summary>
    Private BDartLegX As Double
    Private BDartLegY As Double
    Private Cf As Double
    Private FrntShwd As Double
    Private FSlope As Double
    Private ChestCir As Double
    Private BackShwd As Double
    Private BSlope As Double
    Private ShWrist As Double
    Private BicepCir As Double
    Private WristCir As Double
    Private ShLth As Double
    Private NeckCir As Double
    Private UArmLength As Double
    Private CenterBicep As Double
    Private ShldElbow As Double
    Private PtUFront As Point2d
    Private PtUBack As Point2d
    Private PtWBack As Point2d
    Private PtWFront As Point2d
    Private PointZ As Point2d
    Private PtA As Point2d
    Private PtB As Point2d
    Private PtD As Point2d
    Private PtC As Point2d
    Private Cap1 As Point2d
    Private Cap2 As Point2d
    Private Cap3 As Point2d
    Private Cap4 As Point2d
    Private Cap5 As Point2d
    Private Cap6 As Point2d
    ''' <summary>
    ''' Scratch points reused for every three-point arc and two-point call, so each block must set
    ''' all points it passes.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private BUArmPt As Point2d
    Private FUArmPt As Point2d
    Private BElbowPt As Point2d
    Private FElbowPt As Point2d
    Private BWristPt As Point2d
    Private FWristPt As Point2d
    Private MidWristPt As Point2d

    ''' <summary>
    ''' Builds the one-piece sleeve: 32 base points from the armhole lengths, then client-minus-base
    ''' offsets for indices 0 to 31.
    ''' </summary>
    Friend Sub OnePieceSleeves()

        ' ReDim without Preserve clears the arrays; slot 32 exists but the final loop fills only 0
        ' to 31, so it stays 0.
        ReDim XCoor(32), YCoor(32)
        ReDim BaseX(32), BaseY(32)

        Try

            ' Only body types 0, 1 and 2 reload the fields; any other value drafts from whatever
            ' the previous call left, or zeros on the first call.
            Select Case udtGlobal.BodyType

                Case Is = 0

                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 1

                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                     BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                     Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 2

                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' Both quarters are equal here, and BodyWid is half the chest: ChestCir 36 gives 9, 9
            ' and 18.
            FChest = ChestCir / 4
            BChest = ChestCir / 4
            BodyWid = FChest + BChest
            Chest = FSW - 0.25

            BSw = BackShwd / 2

            ' Blade sits 0.75 in from half the back shoulder width, and Fb is one above Cb.
            Blade = BSw - 0.75
            Fb = Cb + 1
            ' Reduces to Cb/4 + 0.5 + Depth; Cb 16 and Depth 8 give (8 + 1)/2 + 8 = 12.5.
            ' Bladelvl2 is then halfway from Bladelvl down to Depth, 12.5 - 2.25 = 10.25.
            Bladelvl = (Cb - Depth + (Depth + 1 - Cb / 2)) / 2 + Depth
            Bladelvl2 = Bladelvl - (Bladelvl - Depth) / 2

            'front
            dpP0.X = FSW
            ' The front armhole is measured as two three-point arcs. The first runs from the
            ' shoulder tip at FSW to the level halfway between Cf and Depth, and the second runs
            ' from there to the underarm at FChest; their sum becomes the front cap line.
            dpP0.Y = FShHt
            dpP1.X = FSW - 0.25
            dpP1.Y = FShHt - 0.75
            dpP2.X = Chest
            dpP2.Y = (Cf - Depth) / 2 + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = Chest
            dpP0.Y = (Cf - Depth) / 2 + Depth
            dpP1.X = FChest - 0.25
            dpP1.Y = Depth
            dpP2.X = FChest
            dpP2.Y = Depth
            FArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' The back armhole is drafted at negative X, from the shoulder at BShHt through blade
            ' level to Bladelvl2, then down to the underarm at Depth; only the arc lengths are
            ' kept.
            dpP0.X = -(BodyWid - BSw)
            dpP0.Y = BShHt
            dpP1.X = -(BodyWid - Blade)
            dpP1.Y = Bladelvl
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelvl2
            BArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            'bottom arm of back
            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelvl2
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth
            dpP2.X = -(FChest)
            dpP2.Y = Depth
            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' BArmLgth and BCapline hold the same sum, as do the front pair.
            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth

            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth

            ' Cap is 57% of the longer cap line. When the two are exactly equal neither test
            ' fires, and Cap keeps its value from the previous draft.
            If BCapline > FCapline Then Cap = BCapline * 0.57
            If FCapline > BCapline Then Cap = FCapline * 0.57

            '02/03/2010 v4.0.4.18 move 3.25" from capline to bicep
            BBicep = (BCapline ^ 2 - Cap ^ 2) ^ 0.5
            FBicep = (FCapline ^ 2 - Cap ^ 2) ^ 0.5
            Bicep = BBicep + FBicep

            '02/03/2010 v4.0.4.18 move 3.25" from capline to bicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            ' Both elbow values are half of the full bicep, so the elbow points sit symmetric
            ' about X 0 rather than following the back and front split.
            FElbow = Bicep / 2
            BElbow = Bicep / 2

            ' The bicep line lies at UArmLength, which is the shoulder-to-wrist length less the
            ' cap height; the elbow is halfway along it.
            UArmLength = ShWrist - Cap
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2

            ' The cap points are placed on straight guides that run from a point on the bicep line
            ' toward the cap top at ±Bicep/8 on the ShWrist line; Locate gets the start, the
            ' target and the distance.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = ShWrist
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            ' Cap2 comes from FindInt, given the guide from back mid-bicep to the elbow point and
            ' the back cap guide. It is then passed back through Locate with distance -0.25
            ' relative to PtA.
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -Elbow / 4
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = ShWrist
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -Bicep / 8
            dpP0.Y = ShWrist
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' The front cap guides use positive X, starting three quarters of the way across
            ' FBicep.
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = ShWrist
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = ShWrist
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' The wrist points sit at Y = -Cap, with back wrist at -BBicep, front wrist at +FBicep
            ' and mid wrist at X 0.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUArmPt.X = FBicep
            FUArmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            BWristPt.X = -BBicep
            BWristPt.Y = -Cap
            FWristPt.X = FBicep
            FWristPt.Y = -Cap
            MidWristPt.X = 0
            MidWristPt.Y = -Cap


            '06/06/2011 v.5.8.5 CP00000903 need points 17 & 18 for elbow dart
            BaseX(0) = 0 : BaseY(0) = 0
            ' Base points come mostly in pairs sharing Y with X mirrored about 0. Index 0 is the
            ' origin and index 1 the cap top on the centre line. Since Cap2.X is negative, index 4
            ' is the positive one of its pair.
            BaseX(1) = 0 : BaseY(1) = ShWrist
            BaseX(2) = -Cap4.X : BaseY(2) = Cap4.Y
            BaseX(3) = Cap4.X : BaseY(3) = Cap4.Y
            BaseX(4) = -Cap2.X : BaseY(4) = Cap2.Y
            BaseX(5) = Cap2.X : BaseY(5) = Cap2.Y
            BaseX(6) = -FBicep : BaseY(6) = UArmLength
            BaseX(7) = FBicep : BaseY(7) = UArmLength
            ' The sign order flips in this pair: index 8 is +BBicep and index 9 is -BBicep.
            BaseX(8) = BBicep : BaseY(8) = UArmLength
            BaseX(9) = -BBicep : BaseY(9) = UArmLength
            ' Indices 10 to 13 are the bicep circumference ends at Y 0; 12 and 13 repeat 11 and
            ' 10.
            BaseX(10) = -BicepCir / 2 : BaseY(10) = 0
            BaseX(11) = BicepCir / 2 : BaseY(11) = 0

            BaseX(12) = BicepCir / 2 : BaseY(12) = 0
            BaseX(13) = -BicepCir / 2 : BaseY(13) = 0

            ' Indices 16 to 23 are four identical pairs at the back elbow width. Indices 24 and 25
            ' both sit on the centre line at elbow level.
            BaseX(14) = -FElbowPt.X : BaseY(14) = ShldElbow
            BaseX(15) = FElbowPt.X : BaseY(15) = ShldElbow
            BaseX(16) = -BElbowPt.X : BaseY(16) = ShldElbow
            BaseX(17) = BElbowPt.X : BaseY(17) = ShldElbow
            BaseX(18) = -BElbowPt.X : BaseY(18) = ShldElbow
            BaseX(19) = BElbowPt.X : BaseY(19) = ShldElbow
            BaseX(20) = -BElbowPt.X : BaseY(20) = ShldElbow
            BaseX(21) = BElbowPt.X : BaseY(21) = ShldElbow
            BaseX(22) = -BElbowPt.X : BaseY(22) = ShldElbow
            BaseX(23) = BElbowPt.X : BaseY(23) = ShldElbow
            BaseX(24) = 0 : BaseY(24) = ShldElbow
            BaseX(25) = 0 : BaseY(25) = ShldElbow


            ' Wrist pairs at Y = -Cap; 28 and 29 both land on X 0 because MidWristPt.X is 0.
            BaseX(26) = -FWristPt.X : BaseY(26) = FWristPt.Y
            BaseX(27) = FWristPt.X : BaseY(27) = FWristPt.Y
            BaseX(28) = -MidWristPt.X : BaseY(28) = MidWristPt.Y
            BaseX(29) = MidWristPt.X : BaseY(29) = MidWristPt.Y
            BaseX(30) = -BWristPt.X : BaseY(30) = BWristPt.Y
            BaseX(31) = BWristPt.X : BaseY(31) = BWristPt.Y

            ' Each offset is the client coordinate minus the base coordinate at the same index, so
            ' ClientX/ClientY must hold the points in this table's order and have at least 32
            ' entries. A shorter array throws, and the exception goes to the handler below with
            ' later offsets unset.
            For i = 0 To 31
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            ' Exceptions are reported under this method's name and not rethrown; XCoor/YCoor keep
            ' whatever was written before the failure.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the two-piece sleeve. Upper and under panels are drafted about a centre line at X 10,
    ''' elbow and wrist points are found from slopes and a two-circle intersection, and client
    ''' offsets are then filled for indices 0 to 35.
    ''' </summary>
    Friend Sub TwoPieceSleeves()

        ' Wrist point shared by several base entries; x comes from a line intersection and y is
        ' the wrist level.
        Dim x As Double
        Dim y As Double
        ' Slots 0 to 36 exist, but only 0 to 35 are filled.
        ReDim XCoor(36), YCoor(36)
        ReDim BaseX(36), BaseY(36)

        Try

            Select Case udtGlobal.BodyType

                Case Is = 0

                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 1

                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 2

                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' The front quarter gets 0.5 more and the back 0.5 less, so BodyWid is still half the
            ' chest: 36 gives 9.5 + 8.5 = 18.
            FChest = ChestCir / 4 + 0.5
            BChest = ChestCir / 4 - 0.5
            BodyWid = FChest + BChest
            Chest = FSW - 0.25

            BSw = BackShwd / 2

            Blade = BSw - 0.75
            Fb = Cb + 1
            Bladelvl = (Cb - Depth + (Depth + 1 - Cb / 2)) / 2 + Depth
            Bladelvl2 = Bladelvl - (Bladelvl - Depth) / 2

            'front
            dpP0.X = FSW
            dpP0.Y = FShHt
            dpP1.X = FSW - 0.25
            dpP1.Y = FShHt - 0.75
            dpP2.X = Chest
            dpP2.Y = (Cf - Depth) / 2 + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = Chest
            dpP0.Y = (Cf - Depth) / 2 + Depth
            dpP1.X = FChest - 0.25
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

            'bottom arm of back
            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelvl2
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth
            dpP2.X = -(FChest)
            dpP2.Y = Depth
            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth

            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth

            If BCapline > FCapline Then Cap = BCapline * 0.64
            If FCapline > BCapline Then Cap = FCapline * 0.64

            '02/03/2010 v4.0.4.18 move 3.25" from capline to bicep
            BBicep = (BCapline ^ 2 - Cap ^ 2) ^ 0.5
            FBicep = (FCapline ^ 2 - Cap ^ 2) ^ 0.5
            Bicep = BBicep + FBicep


            ' Despite the suffixes, BBicep4 is half of BBicep, Bbicep8 a quarter and BBicep16 an
            ' eighth, and likewise for the front values.
            BBicep4 = BBicep / 2
            Fbicep4 = FBicep / 2
            Bbicep8 = BBicep4 / 2
            FBicep8 = Fbicep4 / 2
            BBicep16 = Bbicep8 / 2
            FBicep16 = FBicep8 / 2

            ' Each side's bicep is split so the upper panel takes 1 more than half and the under
            ' panel 1 less.
            UnderBBicep = BBicep / 2 - 1
            UpperBBicep = BBicep / 2 + 1
            UnderFBicep = FBicep / 2 - 1
            UpperFBicep = FBicep / 2 + 1

            ' Each elbow is 1 narrower than its bicep, so Elbow = Bicep - 2 equals BElbow +
            ' FElbow.
            BElbow = BBicep - 1
            FElbow = FBicep - 1
            BElbow2 = BElbow / 2
            FElbow2 = FElbow / 2
            BElbow4 = BElbow / 4
            FElbow4 = FElbow / 4
            Elbow = Bicep - 2
            Elbow2 = Elbow / 2
            Elbow4 = Elbow / 4

            ' The elbow split is ±0.5 at the back and ±0.75 at the front.
            UnderBElbow = BElbow2 - 0.5
            UpperBElbow = BElbow2 + 0.5
            UnderFElbow = FElbow2 - 0.75
            UpperFElbow = FElbow2 + 0.75

            Uarmlgth = ShWrist - Cap
            ' Equals 10 + (FBicep - BBicep)/2, the middle of the bicep span from 10 - BBicep to 10
            ' + FBicep: 7.68 and 6.33 give about 9.33. The elbow line is 1 above half the
            ' under-arm length, and Wrist is a quarter of the wrist circumference plus 1 (7 gives
            ' 2).
            Cenbicep = 10 - BBicep + Bicep / 2
            Shelbow = Uarmlgth / 2 + 1
            Wrist = (WristCir + 1) / 4

            ' Each slope is a drop of Shelbow over a horizontal run. The runs reduce to Elbow4 for
            ' MAB, Elbow2 - Wrist for Mde, Wrist for Mcj and 2*Wrist - Elbow4 for Mif. These are
            ' Double divisions, so a zero run gives an infinite slope instead of an exception.
            MAB = -Shelbow / (Cenbicep - (Cenbicep - Elbow2 + Elbow4))
            Mde = -Shelbow / (Cenbicep - Wrist - (Cenbicep - Elbow2))
            Mcj = -Shelbow / (Cenbicep + Wrist - Cenbicep)
            Mif = -Shelbow / (Cenbicep + Wrist * 2 - (Cenbicep + Elbow2 - Elbow4))

            ' Each pair solves where the line through (Cenbicep, 0) with slope -1/MAB meets a line
            ' with slope Mde, Mcj or Mif. Those lines run through (Cenbicep - Wrist, 0), (Cenbicep
            ' + Wrist, 0) and (Cenbicep + 2*Wrist, 0) respectively. Only the X of the last is
            ' kept, and y is set to the wrist level -Cap.
            u1 = (Cenbicep / MAB + Mde * (Cenbicep - Wrist)) / (Mde + 1 / MAB)
            u2 = Mde * (u1 - (Cenbicep - Wrist)) + 0
            V1 = (Cenbicep / MAB + Mcj * (Cenbicep + Wrist)) / (Mcj + 1 / MAB)
            V2 = Mcj * (V1 - (Cenbicep + Wrist)) + 0
            x = (Cenbicep / MAB + Mif * (Cenbicep + Wrist * 2)) / (Mif + 1 / MAB)
            y = -Cap

            ' Sets up two circles: one centred at S = (u1, u2) with radius Rs = Shelbow, and one
            ' centred at T = (T1, Shelbow) with radius Rt, which reduces to Elbow4.
            S1 = u1
            S2 = u2
            T1 = Cenbicep - Elbow2 + Elbow4
            Rt = Cenbicep - Elbow2 + Elbow4 - (Cenbicep - Elbow2)
            Rs = Shelbow - 0

            ' Eu is the distance from S to (Cenbicep - Elbow2, Shelbow); z is the distance between
            ' the circle centres.
            Eu = System.Math.Sqrt((Shelbow - u2) ^ 2 + (u1 - (Cenbicep - Elbow2)) ^ 2)
            z = ((S1 - T1) ^ 2 + (S2 - Shelbow) ^ 2) ^ 0.5

            ' ZA is the distance from T toward S to the foot Q of the common chord, and H is the
            ' half chord. When the circles do not meet, Rt² - ZA² is negative and the ^0.5 yields
            ' NaN.
            ZA = (Rt ^ 2 - Rs ^ 2 + z ^ 2) / (2 * z)
            Q1 = T1 + ZA / z * (S1 - T1)
            Q2 = Shelbow + ZA / z * (S2 - Shelbow)
            H = (Rt ^ 2 - ZA ^ 2) ^ 0.5

            ' Offsets Q by H along the perpendicular (S2 - Shelbow, T1 - S1), which selects one of
            ' the two intersection points.
            BDartLegX = Q1 + H / z * (S2 - Shelbow)
            BDartLegY = Q2 + H / z * (T1 - S1)

            ' The back cap guides run from the bicep line toward the cap top at X 10, with some
            ' shifted to 9.75. Cap3 and Cap4 share one guide, but Locate starts from opposite ends
            ' for each.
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

            ' Cap5 and Cap6 come from FindInt, given a cap guide and a guide from the elbow
            ' quarter point down to the bicep quarter point.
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

            ' PtUBack comes from FindPoint1, given the upper back seam guide from elbow to bicep
            ' and the back cap guide, whose lower end is raised 0.04.
            PtA.X = 10 - UpperBElbow
            PtA.Y = Shelbow
            PtB.X = 10 - UpperBBicep
            PtB.Y = Uarmlgth
            PtC.X = 9.75 - Bbicep8
            PtC.Y = ShWrist
            PtD.X = 9.75 - BBicep + BBicep16
            PtD.Y = Uarmlgth + 0.04
            FindPoint1(PtA, PtB, PtC, PtD, PtUBack)

            ' PtUFront uses the upper front seam guide and the Cap4 to Cap6 segment.
            PtA.X = 10 + UpperFElbow
            PtA.Y = Shelbow
            PtB.X = 10 + UpperFBicep
            PtB.Y = Uarmlgth
            PtC.X = Cap4.X
            PtC.Y = Cap4.Y
            PtD.X = Cap6.X
            PtD.Y = Cap6.Y
            FindPoint1(PtA, PtB, PtC, PtD, PtUFront)

            ' PtWBack comes from FindPoint1 and is then shifted by 10 in X and Uarmlgth in Y. The
            ' result is therefore taken as an offset from (10, Uarmlgth).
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

            ' The front under point lies along the front under seam from elbow to bicep. It is
            ' placed 0.91 of the distance from PtWBack to the mirrored under elbow at X 20 -
            ' UnderBElbow; afterwards only its X is shifted by 10.
            PtA.X = PtWBack.X
            PtA.Y = PtWBack.Y
            PtB.X = 20 - UnderBElbow
            PtB.Y = Shelbow
            LENGTH1 = LINELENGTH(PtA, PtB)
            Distance = LENGTH1 * 0.91
            PtA.X = 10 + UnderFElbow
            PtA.Y = Shelbow
            PtB.X = 10 + UnderFBicep
            PtB.Y = Uarmlgth
            Locate(PtA, PtB, Distance, PtWFront)

            PtWFront.X = 10 + PtWFront.X
            ' PointZ is fixed at X 20, 0.41 above the bicep line.
            PointZ.X = 20
            PointZ.Y = Uarmlgth + 0.41

            '9/30/2011 v5.102 CP00001382
            BaseX(0) = 0 : BaseY(0) = 0
            ' Unlike the one-piece table, index 1 is at X 10, the centre of this draft.
            BaseX(1) = 10 : BaseY(1) = ShWrist
            BaseX(2) = -Cap4.X : BaseY(2) = Cap4.Y
            BaseX(3) = Cap4.X : BaseY(3) = Cap4.Y
            BaseX(4) = -Cap2.X : BaseY(4) = Cap2.Y
            BaseX(5) = Cap2.X : BaseY(5) = Cap2.Y
            BaseX(6) = -PtUFront.X : BaseY(6) = PtUFront.Y
            BaseX(7) = PtUFront.X : BaseY(7) = PtUFront.Y
            BaseX(8) = -PtUBack.X : BaseY(8) = PtUBack.Y
            BaseX(9) = PtUBack.X : BaseY(9) = PtUBack.Y
            ' The elbow entries use the seam half-widths directly, without the 10 shift.
            BaseX(10) = -UpperFElbow : BaseY(10) = Shelbow
            BaseX(11) = UpperFElbow : BaseY(11) = Shelbow
            BaseX(12) = -UpperBElbow : BaseY(12) = Shelbow
            BaseX(13) = UpperBElbow : BaseY(13) = Shelbow

            ' Wrist entries 14 to 19 reuse x, y and (V1, V2); 18 and 19 repeat 15 and 14. Entries
            ' 30 to 35 copy 14 to 35 exactly.
            BaseX(14) = -x : BaseY(14) = y
            BaseX(15) = x : BaseY(15) = y
            BaseX(16) = -V1 : BaseY(16) = V2
            BaseX(17) = V1 : BaseY(17) = V2
            BaseX(18) = x : BaseY(18) = y
            BaseX(19) = -x : BaseY(19) = y

            BaseX(20) = -PointZ.X : BaseY(20) = PointZ.Y
            BaseX(21) = PointZ.X : BaseY(21) = PointZ.Y

            BaseX(22) = -PtWFront.X : BaseY(22) = PtWFront.Y
            BaseX(23) = PtWFront.X : BaseY(23) = PtWFront.Y
            BaseX(24) = -PtWBack.X : BaseY(24) = PtWBack.Y
            BaseX(25) = PtWBack.X : BaseY(25) = PtWBack.Y

            BaseX(26) = -UnderFElbow : BaseY(26) = Shelbow
            BaseX(27) = UnderFElbow : BaseY(27) = Shelbow
            BaseX(28) = -UnderBElbow : BaseY(28) = Shelbow
            BaseX(29) = UnderBElbow : BaseY(29) = Shelbow

            BaseX(30) = -x : BaseY(30) = y
            BaseX(31) = x : BaseY(31) = y
            BaseX(32) = -V1 : BaseY(32) = V2
            BaseX(33) = V1 : BaseY(33) = V2
            BaseX(34) = x : BaseY(34) = y
            BaseX(35) = -x : BaseY(35) = y


            ' Fills 0 to 35; slot 36 stays 0.
            For i = 0 To 35
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the raglan sleeve. It drafts the back and front bodice armholes and shoulders,
    ''' matches bodice curve lengths onto the sleeve cap, and then translates and rotates the bodice
    ''' neck and shoulder points onto the sleeve as a yoke before filling offsets 0 to 40.
    ''' </summary>
    Friend Sub RaglanSleeve()

        ' Slots 0 to 41 exist; the loop fills 0 to 40.
        ReDim XCoor(41), YCoor(41)
        ReDim BaseX(41), BaseY(41)

        Try

            Select Case udtGlobal.BodyType

                Case Is = 0

                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 1

                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case Is = 2

                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                      BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth,
                                      Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            FChest = ChestCir / 4
            BChest = ChestCir / 4
            Chest = FSW - 0.25
            ' Neck is a quarter of half the neck circumference less 1: NeckCir 15 gives (7.5 -
            ' 1)/2 = 3.25.
            Neck = (NeckCir / 2 - 1) / 2

            BodyWid = ChestCir / 2
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            Fb = Cb + 1
            ' Reduces to Depth + 0.5 whatever Cb is, and Bladelevel is then Depth + 0.25.
            Bladelvl = (-Depth + (Depth + 1)) / 2 + Depth
            Bladelevel = Bladelvl - (Bladelvl - Depth) / 2

            ' The back shoulder runs from the neck point at Fb to the shoulder tip at BShHt.
            ' BShldDiff, the excess of its drafted length over the measured ShLth, is taken out as
            ' a dart.
            ShldNeck.X = BodyWid - (Neck - 0.25)
            ShldNeck.Y = Fb

            ShldArm.X = BodyWid - BSw
            ShldArm.Y = BShHt


            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth

            ' The dart is centred on the shoulder midpoint, with its apex 3 toward (BodyWid,
            ' CbWaist) and legs BShldDiff/2 each side. RightDt is then re-placed at LegLength from
            ' the apex so both legs are equal.
            LocateMid(ShldNeck, ShldArm, MidShlth)
            'back
            dpP0.X = BodyWid
            dpP0.Y = CbWaist
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)
            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)
            'back angle
            dpP0.X = -LeftDt.X
            ' The angle is taken on X-mirrored copies to match the negative-X back drafting below,
            ' with the apex passed first.
            dpP0.Y = LeftDt.Y
            dpP1.X = -BShoulderDtPt.X
            dpP1.Y = BShoulderDtPt.Y
            dpP2.X = -RightDt.X
            dpP2.Y = RightDt.Y
            DartAngle = CalcAngle(dpP1, dpP0, dpP2)

            ' The back neck curve runs from centre back at Cb to the neck-shoulder point at Fb,
            ' and MidBNeck is placed 1.25 short of the arc length.
            dpP0.X = -BodyWid
            dpP0.Y = Cb
            dpP1.X = -(BodyWid - 0.5)
            dpP1.Y = Cb
            dpP2.X = -(BodyWid - (Neck - 0.25))
            dpP2.Y = Fb
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidBNeck)

            ' RagShldArm runs from the dart apex toward the mirrored shoulder tip at the full
            ' length Bshlth, turned by -DartAngle through LinePt.
            dpP0.X = -BShoulderDtPt.X
            dpP0.Y = BShoulderDtPt.Y
            dpP1.X = -ShldArm.X
            dpP1.Y = ShldArm.Y
            LinePt(dpP0, dpP1, Bshlth, -DartAngle, RagShldArm)

            'arm back of raglan sleeve
            dpP0.X = RagShldArm.X
            ' The back armhole starts at the turned shoulder point and is split at Bladelevel;
            ' this lower arc ends 1 above Depth.
            dpP0.Y = RagShldArm.Y
            dpP1.X = -(BodyWid - (BSw - 0.25))
            dpP1.Y = BShHt - 0.75
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelevel
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelevel
            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = Depth - 1 + 0.1
            dpP2.X = -(BodyWid - BChest)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' Reduces to (ArcLen1 + ArcLen2)/2 - 0.5. For arcs 6 and 4 this gives 4.5, so MidBArm
            ' lies |4 - 4.5| = 0.5 along the lower arc, walked from the underarm end.
            ArcLen = ((ArcLen1 + ArcLen2 + 1) / 2) - 1

            LocatePtArc(dpP2, dpP1, dpP0, Math.Abs(ArcLen2 - ArcLen), MidBArm)

            BArmLgth = ArcLen1 + ArcLen2

            LocateMid(MidBNeck, MidBArm, MidBChest)
            ' MidBChest is nudged 0.375 right and up before the body arc is measured.
            MidBChest.X = MidBChest.X + 0.375
            MidBChest.Y = MidBChest.Y + 0.375

            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = Depth - 1 + 0.1
            dpP2.X = -(BodyWid - BChest)
            dpP2.Y = Depth - 1

            ' The arc from MidBArm to the underarm is later matched against an equal length on the
            ' sleeve cap.
            BBodArcLen = LENGTHOFARC(MidBArm, dpP1, dpP2)

            'Front
            LocateMid(MidBNeck, MidBArm, MidBChest)

            ' MidBChest has just been reset to the plain midpoint, and the later back yoke step
            ' reads this unshifted value. The front neck curve runs from centre front at Cf to the
            ' neck point at Ff, and MidFNeck sits 1.25 short of its length.
            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = -0.5
            dpP1.Y = Cf
            dpP2.X = -(Neck + 0.25)
            dpP2.Y = Ff
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidFNeck)

            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + 0.125
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = (Cf - Depth) / 2 + Depth
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -Chest
            dpP0.Y = (Cf - Depth) / 2 + Depth
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' MidFArm is placed at the average arc length less 1, walked from the underarm end. If
            ' it falls left of that end, the walk is repeated with the distance negated.
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1
            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)

            FArmLgth = ArcLen1 + ArcLen2

            LocateMid(MidFNeck, MidFArm, MidFChest)
            ' MidFChest is shifted 0.375 left and up, the mirror of the back shift.
            MidFChest.X = MidFChest.X - 0.375
            MidFChest.Y = MidFChest.Y + 0.375


            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            FBodArcLen = LENGTHOFARC(MidFArm, dpP1, dpP2)

            'top arm of front
            dpP0.X = -FSW
            ' The armhole arcs are measured again for the cap lines, with the underarm at Depth
            ' instead of Depth - 1; these sums, not ArcLen1 and ArcLen2, set Cap.
            dpP0.Y = FShHt
            dpP1.X = -FSW + 0.125
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = (Cf - Depth) / 2 + Depth
            FArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            'bottom arm of front
            dpP2.X = -Chest
            dpP2.Y = (Cf - Depth) / 2 + Depth
            dpP0.X = -FChest - 0.25
            dpP0.Y = Depth
            dpP1.X = -FChest
            dpP1.Y = Depth
            FArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            'top arm of back of raglan sleeve
            dpP0.X = -(BodyWid - BSw)
            dpP0.Y = BShHt
            dpP1.X = -(BodyWid - (BSw - 0.25))
            dpP1.Y = BShHt - 0.75
            dpP2.X = -(BodyWid - Blade)
            dpP2.Y = Bladelevel
            BArmTop = LENGTHOFARC(dpP0, dpP1, dpP2)

            'bottom arm of back
            dpP0.X = -(BodyWid - Blade)
            dpP0.Y = Bladelevel
            dpP1.X = -(BodyWid - (BChest - 0.25))
            dpP1.Y = Depth + 0.1
            dpP2.X = -(BodyWid - BChest)
            dpP2.Y = Depth
            BArmBot = LENGTHOFARC(dpP0, dpP1, dpP2)

            BArmLgth = BArmTop + BArmBot
            BCapline = BArmLgth

            FArmLgth = FArmTop + FArmBot
            FCapline = FArmLgth

            ' FBicep is not taken from the front cap line but set to BBicep - 1, so Bicep =
            ' 2*BBicep - 1. For BCapline 10 as the longer line, Cap is 6.4, BBicep ≈ 7.68 and
            ' FBicep ≈ 6.68.
            If BCapline > FCapline Then Cap = BCapline * 0.64
            If FCapline > BCapline Then Cap = FCapline * 0.64

            BBicep = (BCapline ^ 2 - Cap ^ 2) ^ 0.5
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

            ' Because SlvCenter is 0, Cenbicep reduces to (FBicep - BBicep)/2 = -0.5. Wrist is the
            ' average bicep side less 1.
            Cenbicep = SlvCenter - BBicep + Bicep / 2
            Shelbow = Uarmlgth / 2 + 1
            Wrist = (FBicep + BBicep) / 2 - 1

            PtA.X = SlvCenter - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = SlvCenter - Bbicep8
            PtB.Y = ShWrist
            Distance = BBicep16
            Locate(PtA, PtB, Distance, Cap1)

            ' The back cap guide here is shifted 0.25 left of the one used for Cap1.
            PtA.X = SlvCenter - 0.25 - Bbicep8
            PtA.Y = ShWrist
            PtB.X = SlvCenter - 0.25 - BBicep + BBicep16
            PtB.Y = Uarmlgth
            Distance = Bbicep8
            Locate(PtA, PtB, Distance, Cap2)

            PtA.X = FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = FBicep8
            PtB.Y = ShWrist
            Distance = FBicep8
            Locate(PtA, PtB, Distance, Cap3)

            ' Cap4 is computed inline as the point FBicep8 along the segment from PtB toward PtA,
            ' with Length4 as the segment length. This measures from the end opposite to the Cap3
            ' placement.
            PtA.X = FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = FBicep8
            PtB.Y = ShWrist
            Distance = FBicep8
            Length4 = LINELENGTH(PtA, PtB)
            Cap4.X = (PtB.X) + (Distance / Length4) * (PtA.X - PtB.X)
            Cap4.Y = (PtB.Y) + (Distance / Length4) * (PtA.Y - PtB.Y)

            PtA.X = SlvCenter - 0.25 - BBicep + BBicep16
            PtA.Y = Uarmlgth
            PtB.X = SlvCenter - 0.25 - Bbicep8
            PtB.Y = ShWrist
            PtC.X = SlvCenter - BElbow4
            PtC.Y = Shelbow
            PtD.X = SlvCenter - BBicep4
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap5)

            PtA.X = FBicep - FBicep8
            PtA.Y = Uarmlgth
            PtB.X = FBicep8
            PtB.Y = ShWrist
            PtC.X = FElbow4
            PtC.Y = Shelbow
            PtD.X = Fbicep4
            PtD.Y = Uarmlgth
            FindInt(PtA, PtB, PtC, PtD, Cap6)

            'find angle to draw vertical reference line
            dpP0.X = 0.5
            dpP0.Y = ShWrist
            dpP1.X = SlvCenter - BBicep
            dpP1.Y = Uarmlgth - 1
            'convert to rad
            dAngle = INCHtoRAD(dpP0, dpP1, 2)

            ' The shared field is raised by 0.375 after Uarmlgth has been derived. DartPoint and
            ' the ShWrist - 3 entries see the raised value, and the next draft reloads it only for
            ' body types 0 to 2.
            ShWrist = ShWrist + 0.375

            DartPoint.X = 0.5
            DartPoint.Y = ShWrist

            ' Here the back wrist X is positive, unlike the one-piece draft.
            BWristPt.X = BBicep
            BWristPt.Y = -Cap
            FWristPt.X = FBicep
            FWristPt.Y = -Cap
            MidWristPt.X = 0
            MidWristPt.Y = -Cap
            'From point to point MidBody

            'back
            dpP0.X = SlvCenter - BBicep
            ' ArcLen1 runs from the back underarm corner through a point near Cap1. The remaining
            ' BBodArcLen - ArcLen1, measured along the curve through Cap1, Cap5 and Cap2, gives
            ' MidBCap, where the bodice MidBArm meets the sleeve.
            dpP0.Y = Uarmlgth - 1
            'On CapLine The width of an increase to the fabric by the distance between the preceeding point to the dart point.
            'This is also true on the front.
            dpP1.X = SlvCenter - 0.25 - BBicep + BBicep16
            dpP1.Y = Uarmlgth - 0.375
            dpP2.X = Cap1.X
            dpP2.Y = Cap1.Y
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            Distance = BBodArcLen - ArcLen1
            LocatePtArc(Cap1, Cap5, Cap2, Distance, MidBCap)

            ' The underarm point and MidBCap are each turned about DartPoint by -dAngle at their
            ' own distance; MidBCap then takes the turned position.
            OldPoint.X = SlvCenter - BBicep
            OldPoint.Y = Uarmlgth - 1

            'Find length of dart leg
            LegLength = LINELENGTH(DartPoint, OldPoint)

            'Find deart under arm point
            LinePt(DartPoint, OldPoint, LegLength, -dAngle, BUnderArm)
            LegLength = LINELENGTH(DartPoint, MidBCap)
            LinePt(DartPoint, MidBCap, LegLength, -dAngle, BLowerArm)

            MidBCap.X = BLowerArm.X
            MidBCap.Y = BLowerArm.Y

            'front sleeve cap line
            dpP0.X = Cap6.X + 2
            dpP0.Y = (Cap6.Y)
            dpP1.X = Cap3.X + 2
            dpP1.Y = Cap3.Y
            dpP2.X = FBicep + 2
            dpP2.Y = Uarmlgth - 1
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            Distance = ArcLen - FBodArcLen
            LocatePtArc(dpP0, dpP1, dpP2, Distance, MidFCap)

            OldPoint.X = MidFCap.X
            OldPoint.Y = MidFCap.Y

            'Find length of dart leg
            LegLength = LINELENGTH(DartPoint, OldPoint)

            'Find dart lower arm point
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FLowerArm)
            MidFCap.X = FLowerArm.X
            MidFCap.Y = FLowerArm.Y
            'Located Based on angle of HoriAngle dart + dartHoriAngle from the point participtating in the dart.

            OldPoint.X = FBicep
            ' The front underarm point 1 below the bicep line is turned about the same DartPoint
            ' by the same angle.
            OldPoint.Y = Uarmlgth - 1
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FUnderArm)
            ' The offset moves the bodice so MidFArm lands on MidFCap, which makes the new
            ' DartPoint equal MidFCap. The new angle comes from DartPoint, the moved shoulder tip
            ' and (2, ShWrist).
            YokeXOffset = MidFCap.X - MidFArm.X
            YokeYOffset = MidFCap.Y - MidFArm.Y
            '08/02/2010 v4.4.11c
            DartPoint.X = MidFArm.X + YokeXOffset
            DartPoint.Y = MidFArm.Y + YokeYOffset
            dpP0.X = MidFArm.X + YokeXOffset
            dpP0.Y = MidFArm.Y + YokeYOffset
            dpP1.X = -FSW + YokeXOffset
            dpP1.Y = FShHt + YokeYOffset
            dpP2.X = 2
            dpP2.Y = ShWrist
            dAngle = CalcAngle(dpP0, dpP1, dpP2)

            ' Each moved bodice point (chest middle, neck middle and the shoulder at (-FShrise,
            ' Ff)) is turned about DartPoint by dAngle at its own distance, giving the front yoke
            ' outline on the sleeve.
            OldPoint.X = MidFChest.X + YokeXOffset
            OldPoint.Y = MidFChest.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FMidArm)

            OldPoint.X = MidFNeck.X + YokeXOffset
            OldPoint.Y = MidFNeck.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FArmAtNeck)

            OldPoint.X = -FShrise + YokeXOffset
            OldPoint.Y = Ff + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, FArmAtShoulder)

            ' The back repeats the move with MidBArm onto MidBCap, with the angle taken from the
            ' moved RagShldArm to (0.5, ShWrist) and the neck-shoulder point at (-(BodyWid - (Neck
            ' - 0.25)), Fb).
            YokeXOffset = MidBCap.X - MidBArm.X
            YokeYOffset = MidBCap.Y - MidBArm.Y

            DartPoint.X = MidBCap.X
            DartPoint.Y = MidBCap.Y
            'RagShldArm
            dpP1.X = RagShldArm.X + YokeXOffset
            dpP1.Y = RagShldArm.Y + YokeYOffset
            dpP2.X = 0.5
            dpP2.Y = ShWrist
            dAngle = CalcAngle(MidBCap, dpP1, dpP2)


            OldPoint.X = MidBChest.X + YokeXOffset
            OldPoint.Y = MidBChest.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BMidArm)

            OldPoint.X = MidBNeck.X + YokeXOffset
            OldPoint.Y = MidBNeck.Y + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BArmAtNeck)

            OldPoint.X = -(BodyWid - (Neck - 0.25)) + YokeXOffset
            OldPoint.Y = Fb + YokeYOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, BArmAtShoulder)

            'Modified to avoid points slipping.
            BaseX(0) = 0 : BaseY(0) = 0
            ' Indices 0 to 20 are the back side and 21 to 40 the front, mostly in mirrored pairs.
            ' Index 1 is the positive back wrist point.
            BaseX(1) = BWristPt.X : BaseY(1) = BWristPt.Y
            BaseX(2) = -BWristPt.X : BaseY(2) = BWristPt.Y

            ' The bicep circumference ends repeat at 3/4, 17/18, 23/24 and 37/38, with the sign
            ' order alternating between pairs.
            BaseX(3) = BicepCir / 2 : BaseY(3) = 0
            BaseX(4) = -BicepCir / 2 : BaseY(4) = 0

            BaseX(5) = -BUnderArm.X : BaseY(5) = BUnderArm.Y
            BaseX(6) = BUnderArm.X : BaseY(6) = BUnderArm.Y
            BaseX(7) = -BLowerArm.X : BaseY(7) = BLowerArm.Y
            BaseX(8) = BLowerArm.X : BaseY(8) = BLowerArm.Y
            BaseX(9) = -BMidArm.X : BaseY(9) = BMidArm.Y
            BaseX(10) = BMidArm.X : BaseY(10) = BMidArm.Y

            ' In these two pairs the positive X comes first.
            BaseX(11) = BArmAtNeck.X : BaseY(11) = BArmAtNeck.Y
            BaseX(12) = -BArmAtNeck.X : BaseY(12) = BArmAtNeck.Y
            BaseX(13) = BArmAtShoulder.X : BaseY(13) = BArmAtShoulder.Y
            BaseX(14) = -BArmAtShoulder.X : BaseY(14) = BArmAtShoulder.Y

            BaseX(15) = 0 : BaseY(15) = ShWrist - 3
            BaseX(16) = 0 : BaseY(16) = ShWrist - 3 '3.375  no changed 8-25-06
            BaseX(17) = BicepCir / 2 : BaseY(17) = 0
            BaseX(18) = -BicepCir / 2 : BaseY(18) = 0

            BaseX(19) = MidWristPt.X : BaseY(19) = MidWristPt.Y
            BaseX(20) = MidWristPt.X : BaseY(20) = MidWristPt.Y

            'Front Side

            BaseX(21) = -FWristPt.X : BaseY(21) = FWristPt.Y
            BaseX(22) = FWristPt.X : BaseY(22) = FWristPt.Y

            BaseX(23) = -BicepCir / 2 : BaseY(23) = 0
            BaseX(24) = BicepCir / 2 : BaseY(24) = 0

            BaseX(25) = -FUnderArm.X : BaseY(25) = FUnderArm.Y
            BaseX(26) = FUnderArm.X : BaseY(26) = FUnderArm.Y
            BaseX(27) = -FLowerArm.X : BaseY(27) = FLowerArm.Y
            BaseX(28) = FLowerArm.X : BaseY(28) = FLowerArm.Y
            BaseX(29) = -FMidArm.X : BaseY(29) = FMidArm.Y
            BaseX(30) = FMidArm.X : BaseY(30) = FMidArm.Y

            BaseX(31) = -FArmAtNeck.X : BaseY(31) = FArmAtNeck.Y
            BaseX(32) = FArmAtNeck.X : BaseY(32) = FArmAtNeck.Y
            BaseX(33) = -FArmAtShoulder.X : BaseY(33) = FArmAtShoulder.Y
            BaseX(34) = FArmAtShoulder.X : BaseY(34) = FArmAtShoulder.Y

            BaseX(35) = 0 : BaseY(35) = ShWrist - 3 '3.375   changed 8-25-06
            BaseX(36) = 0 : BaseY(36) = ShWrist - 3

            BaseX(37) = -BicepCir / 2 : BaseY(37) = 0
            BaseX(38) = BicepCir / 2 : BaseY(38) = 0

            BaseX(39) = MidWristPt.X : BaseY(39) = MidWristPt.Y
            BaseX(40) = MidWristPt.X : BaseY(40) = MidWristPt.Y

            ' Fills all 41 used slots; the client arrays need at least 41 entries in this order.
            For i = 0 To 40
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
End Module
