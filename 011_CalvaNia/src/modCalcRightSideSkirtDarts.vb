''' <summary>
''' Draws the right-hand skirt waistline with one, two or three front or back darts, and stores the
''' waist length without dart intake in gdFWaistLength or gdBWaistLength. Every routine passes the
''' module's shared private points and widths to GetSkirtDimensions first, then derives dart edges,
''' apexes and dart centres from them. Front points lie at positive X from center front. Back points
''' lie at negative X beyond gdBodyWidth. udtStyle.LWaist selects plain lines (AddLineBP) or
''' markings, builds a high waist (5) or a faced waistband (11), and otherwise passes each dart to
''' the matching True*Dart routine.
''' </summary>
Module modCalcRightSideSkirtDarts

    Private FHip, BHip As Double

    Private FWaist, BWaist As Double

    ''' <summary>
    ''' The draw routines rewrite FSideWaist.X and BSideWaist.X in place. Only the
    ''' GetSkirtDimensions call at the start of each routine keeps this from building up across
    ''' calls.
    ''' </summary>
    Private FSideWaist, BSideWaist As Point2d
    Private FSideHip, BSideHip As Point2d
    Private CfWaistPt, CbWaistPt As Point2d

    Private FCwd, BCwd As Double

    Private LeftTop, LeftBot As Point2d
    Private RightTop, RightBot As Point2d

    ''' <summary>
    ''' SDart is set by CalcSkirtDartUptake and is used only to place the back side waist point.
    ''' </summary>
    Private BDart, FDart, SDart As Double

    Private dpP0, dpP1, dpP2 As Point2d

    ''' <summary>
    ''' RDartLen first holds a leg length and then the difference between the two legs of a back
    ''' dart.
    ''' </summary>
    Private RDartLen, LDartLen As Double

    ' One Front Skirt Dart
    Private RDart1, LDart1, DartPt1 As Point2d

    ' Two Front Skirt Darts
    Private RDart2, LDart2, DartPt2 As Point2d

    ' Three Front Skirt Darts
    Private RDart3, LDart3, DartPt3 As Point2d

    ''' <summary>
    ''' Each MidDart is a dart centre on the waistline. The second and third darts are laid out
    ''' along the line from their centre toward the edge of the dart before them.
    ''' </summary>
    Private MidDart1, MidDart2, MidDart3 As Point2d
    ''' <summary>
    ''' Waist segments between neighbouring darts, which are added into the total waist length.
    ''' </summary>
    Private Waist1, Waist2 As Double
    Private CenterWaist As Point2d

    ''' <summary>
    ''' LegLength holds a center-front-to-apex distance in one routine and the waist span that is
    ''' split into thirds in others.
    ''' </summary>
    Private LegLength, WaistDartAngle As Double

    ''' <summary>
    ''' The parameters hide the module fields of the same names, so the caller's points receive the
    ''' results, while LDart1 and MidDart1 stay module-level. The dart is mirrored to negative X.
    ''' </summary>
    Friend Sub CalcOneFrontSkirtXDartPoints(ByRef DartPt1 As Point2d, ByRef RDart1 As Point2d, ByRef FSideWaist As Point2d)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call LocateMid(RDart1, LDart1, MidDart1)

        ' Example: with FCwd=3, FDart=1 and LFDartLength=3.5, the edges are at x=-3 and x=-4 and
        ' the apex is at x=-3.5, 3.5 below the waist.
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        WaistDartAngle = CalcAngle(DartPt1, RDart1, LDart1)

        ' RDart1 is finally replaced by the point LinePt builds from the apex, CfWaistPt, their
        ' distance and the dart angle. The x=-FCwd value set above is discarded.
        LegLength = LINELENGTH(CfWaistPt, DartPt1)
        LinePt(DartPt1, CfWaistPt, LegLength, WaistDartAngle, RDart1)

    End Sub

    Friend Sub DrawRightOneFrontSkirtDart()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call LocateMid(RDart1, LDart1, MidDart1)

        ' Same layout as the mirrored version but at positive X. The edges sit at FCwd and
        ' FCwd+FDart, and the apex is centred between them.
        RDart1.X = FCwd
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = FCwd + (FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = FCwd + FDart
        LDart1.Y = CfWaistPt.Y

        ' Negating X mirrors the side waist onto the darts' side. The reload at the start of the
        ' routine makes sure it is flipped only once.
        FSideWaist.X = -FSideWaist.X

        ' High waist (5) and faced waist (11) get markings for the waist edge. Every other style
        ' gets a plain line.
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then     ' High Waist or Faced Waist
            Call DrawMarkings(CfWaistPt, RDart1)
        Else
            Call AddLineBP(CfWaistPt, RDart1)
        End If

        Call DrawDartLeg(RDart1, DartPt1)

        Call DrawDartLeg(DartPt1, LDart1)
        If udtStyle.LWaist = 5 Then     ' High Waist
            Call DrawMarkings(LDart1, FSideWaist)
        ElseIf udtStyle.LWaist = 11 Then
            Call DrawMarkings(LDart1, FSideWaist)
        Else
            Call AddLineBP(LDart1, FSideWaist)
        End If

        ' The length skips the dart intake. Example: FCwd=3, LDart1 at x=4 and the side at x=9 on
        ' the same level give 3+5=8.
        gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)

        If udtStyle.LWaist = 5 Then     ' High Waist
            ' Front Waist Band 
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y

            ' The Y of the apexes is below the waist, so Y grows upward. dpP1 is therefore a
            ' quarter unit above the side hip, and LeftBot is placed 2.5 from the side waist along
            ' an arc toward it.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, 2.5, LeftBot)

            Call DrawSkirtFrontHighWaist(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)
        End If

        If udtStyle.LWaist = 11 Then    ' Faced Waist
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' The faced waist uses udtSetting.WaistbandWidth instead of the fixed 2.5 used by the
            ' high waist.
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        End If

        ' Darts are trued only when no waistband or facing is drawn.
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)
        End If

    End Sub
    Friend Sub DrawRightTwoFrontSkirtDarts()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = FCwd + (FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = FCwd + FDart
        LDart1.Y = CfWaistPt.Y

        FSideWaist.X = -FSideWaist.X

        ' MidDart1 is the waistline point straight above the first apex.
        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        ' Example: MidDart1 at x=3.5 and the side at x=9.5 put MidDart2 at x=6.5. With FDart=1,
        ' RDart2 lands at 6 and LDart2 at 7.
        MidDart2 = LocateMid1(MidDart1, FSideWaist)

        ' Both darts have the same width FDart, centred on MidDart2. RDart2 is on the center-front
        ' side.
        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -FDart / 2, LDart2)

        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        ' Only X from LinePt is kept. Y is forced so that the second apex sits 0.25 higher than
        ' the first. For example, LFDartLength=3.5 gives a depth of 3.25 below the center-front
        ' waist.
        DartPt2.Y = CfWaistPt.Y - (udtSetting.LFDartLength - 0.25)

        Call AddLineBP(CfWaistPt, RDart1)

        Call DrawDartLeg(RDart1, DartPt1)

        Call DrawDartLeg(DartPt1, LDart1)

        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)

        Call DrawDartLeg(RDart2, DartPt2)

        Call DrawDartLeg(LDart2, DartPt2)

        ' Only style 11 changes the drawing here. A high waist (5) takes the plain path and its
        ' darts are still trued.
        If udtStyle.LWaist = 11 Then    ' Faced Waist
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y - 0.05
            Call DrawMarkings(LDart2, FSideWaist)

            ' Center-front width plus the segment between the darts plus the last segment to the
            ' side, with both dart intakes left out.
            gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)

            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        Else
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y - 0.05

            Call AddLineBP(LDart2, FSideWaist)

            gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)
        End If

        If udtStyle.LWaist <> 11 Then
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        End If

    End Sub
    Friend Sub DrawRightThreeFrontSkirtDarts()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = FCwd + (FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = FCwd + FDart
        LDart1.Y = CfWaistPt.Y

        FSideWaist.X = -FSideWaist.X

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        ' Thirds of the span decide where the darts go. Example: MidDart1 at 3.5 and the side at
        ' 9.5 give a span of 6, so MidDart2 is at 5.5 and MidDart3 at 7.5.
        LegLength = LINELENGTH(MidDart1, FSideWaist)
        Locate(MidDart1, FSideWaist, LegLength / 3, MidDart2)

        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -FDart / 2, LDart2)

        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        DartPt2.Y = CfWaistPt.Y - (udtSetting.LFDartLength - 0.25)

        ' The third dart is aimed along the line from MidDart3 toward LDart2, and its apex is 0.5
        ' shorter than the first.
        Locate(MidDart2, FSideWaist, LegLength / 3, MidDart3)

        Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Locate(MidDart3, LDart2, -FDart / 2, LDart3)

        Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        DartPt3.Y = CfWaistPt.Y - (udtSetting.LFDartLength - 0.5)

        ' Unlike the two-dart routine, the center-front segment is also drawn as markings for a
        ' faced waist.
        If udtStyle.LWaist = 11 Then    ' Faced Waist
            Call DrawMarkings(CfWaistPt, RDart1)
        Else
            Call AddLineBP(CfWaistPt, RDart1)

        End If

        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)

        Call AddLineBP(LDart1, RDart2)

        Waist1 = LINELENGTH(LDart1, RDart2)

        Call DrawDartLeg(RDart2, DartPt2)
        Call DrawDartLeg(LDart2, DartPt2)

        Call AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)

        Call DrawDartLeg(RDart3, DartPt3)
        Call DrawDartLeg(LDart3, DartPt3)

        If udtStyle.LWaist = 11 Then    ' Faced Waist
            Call DrawMarkings(LDart3, FSideWaist)

            ' Three center-to-dart and between-dart segments plus the side segment, excluding all
            ' three intakes.
            gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)

            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        Else
            Call AddLineBP(LDart3, FSideWaist)

            gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)
        End If

        If udtStyle.LWaist <> 11 Then
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
            Call TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
        End If

    End Sub

    Friend Sub DrawRightOneBackSkirtDart()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' FDart and BDart are passed here without parentheses, unlike in the other back routines.
        Call CalcSkirtDartUptake(FDart, BDart, SDart)
        Call GetHip(FHip, BHip)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        ' Example: gdBodyWidth=20, BCwd=3 and BDart=1 put RDart1 at x=-24 and the apex at x=-23.5.
        ' LDart1 is the center-back edge and RDart1 is the side-seam edge.
        LDart1.X = CbWaistPt.X - BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth + (BCwd + (BDart / 2)))
        ' Here the apex depth is measured from BSideWaist.Y. The two- and three-dart back routines
        ' measure it from CbWaistPt.Y.
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth + (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        ' The side waist sits BWaist+SDart beyond gdBodyWidth. Example: BWaist=7 and SDart=0.5
        ' with gdBodyWidth=20 give x=-27.5.
        BSideWaist.X = -(gdBodyWidth + BWaist + SDart)

        ' The exact midpoint of the dart edges becomes the centre passed to TrueFirstBackDart.
        MidDart1 = LocateMid1(RDart1, LDart1)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            Call DrawMarkings(CbWaistPt, LDart1)
        Else
            Call AddLineBP(CbWaistPt, LDart1)
        End If

        Call DrawDartLeg(LDart1, DartPt1)

        Call DrawDartLeg(RDart1, DartPt1)

        If udtStyle.LWaist = 5 Then ' High Waist
            Call DrawMarkings(RDart1, BSideWaist)
        ElseIf udtStyle.LWaist = 11 Then  ' Faced Waist Band
            Call DrawMarkings(RDart1, BSideWaist)
        Else
            Call AddLineBP(RDart1, BSideWaist)
        End If

        ' BCwd is used as the center-back segment, and the dart intake is left out.
        gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)

        If udtStyle.LWaist = 5 Then
            ' Back Waist Band 
            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y

            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LocatePtArc(BSideWaist, dpP1, BSideHip, 2.5, LeftBot)

            Call DrawSkirtBackHighWaist(RDart1, LDart1, CbWaistPt, RightBot, BSideWaist, LeftBot)
        End If

        If udtStyle.LWaist = 11 Then
            ' Faced Waist Band 
            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y

            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)
        End If

    End Sub

    Friend Sub DrawRightTwoBackSkirtDarts()


        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' Parenthesised arguments are passed as copies, so CalcSkirtDartUptake cannot change the
        ' module's FDart or BDart here.
        Call CalcSkirtDartUptake((FDart), (BDart), SDart)

        BSideWaist.X = -(gdBodyWidth + BWaist + SDart)

        LDart1.X = CbWaistPt.X - BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth + (BCwd + (BDart / 2)))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth + (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        ' The second back dart is centred halfway between the first dart's centre and the side
        ' waist.
        MidDart2 = LocateMid1(MidDart1, BSideWaist)

        ' LDart2 is laid toward center back, which mirrors the front naming.
        Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Locate(MidDart2, LDart1, -BDart / 2, RDart2)

        Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        ' +gdRAngle mirrors the -gdRAngle used for front darts. Y is then forced to 0.25 above the
        ' first apex, as on the front.
        LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        DartPt2.Y = CbWaistPt.Y - (udtSetting.LBDartLength - 0.25)

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        ' The leg difference moves RDart2 along its line through the apex so that its leg can
        ' match LDart2's. Example: legs of 3.30 and 3.25 give a shift of 0.05.
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        If udtStyle.LWaist = 11 Then    ' Faced Waist Band
            Call DrawMarkings(CbWaistPt, LDart1)
        Else
            Call AddLineBP(CbWaistPt, LDart1)
        End If

        Call DrawDartLeg(LDart1, DartPt1)

        Call DrawDartLeg(RDart1, DartPt1)

        Call AddLineBP(RDart1, LDart2)

        ' Segment between the side edge of dart 1 and the center-back edge of dart 2.
        Waist1 = LINELENGTH(RDart1, LDart2)

        Call DrawDartLeg(LDart2, DartPt2)

        Call DrawDartLeg(RDart2, DartPt2)

        If udtStyle.LWaist = 11 Then
            Call DrawMarkings(RDart2, BSideWaist)

            ' Total back waist with intakes removed, measured before the faced band is built.
            gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)

            ' Back Waist Band 
            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y

            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)

        Else
            Call AddLineBP(RDart2, BSideWaist)

            gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)
        End If

        ' The style 5 test has no effect on the drawing in this routine, but it keeps trued darts
        ' to plain waists.
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
            Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
        End If

    End Sub

    Friend Sub DrawRightThreeBackSkirtDarts()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcSkirtDartUptake((FDart), (BDart), SDart)

        BSideWaist.X = -(gdBodyWidth + BWaist + SDart)

        LDart1.X = CbWaistPt.X - BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth + (BCwd + (BDart / 2)))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth + (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        ' As on the front, the back span is split into thirds, measured from the first dart's
        ' centre toward BSideWaist.
        LegLength = LINELENGTH(MidDart1, BSideWaist)
        Locate(MidDart1, BSideWaist, LegLength / 3, MidDart2)
        Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Locate(MidDart2, LDart1, -BDart / 2, RDart2)

        Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        DartPt2.Y = CbWaistPt.Y - (udtSetting.LBDartLength - 0.25)

        Locate(MidDart2, BSideWaist, LegLength / 3, MidDart3)

        Locate(MidDart3, LDart2, BDart / 2, LDart3)
        Locate(MidDart3, LDart2, -BDart / 2, RDart3)

        ' The third back apex is 0.5 shorter than the first, and its line is turned by +gdRAngle.
        Locate(MidDart3, LDart2, udtSetting.LBDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)

        DartPt3.Y = CbWaistPt.Y - (udtSetting.LBDartLength - 0.5)

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        ' Only the second dart's legs are equalised. The third dart keeps the edges that Locate
        ' gave it.
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        If udtStyle.LWaist = 11 Then    ' Faced Waist
            Call DrawMarkings(CbWaistPt, LDart1)
        Else
            Call AddLineBP(CbWaistPt, LDart1)
        End If

        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)

        Call AddLineBP(RDart1, LDart2)

        Waist1 = LINELENGTH(RDart1, LDart2)

        Call DrawDartLeg(LDart2, DartPt2)
        Call DrawDartLeg(RDart2, DartPt2)

        Call AddLineBP(RDart2, LDart3)

        ' Segment between the second and third darts, added into gdBWaistLength below.
        Waist2 = LINELENGTH(RDart2, LDart3)

        Call DrawDartLeg(LDart3, DartPt3)
        Call DrawDartLeg(RDart3, DartPt3)

        If udtStyle.LWaist = 11 Then
            Call DrawMarkings(RDart3, BSideWaist)

            gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)

            ' Back Waist Band 
            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y

            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        Else
            Call AddLineBP(RDart3, BSideWaist)

            ' Sum of every waist segment between the center back and the side, excluding the three
            ' dart intakes.
            gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)
        End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
            Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
            Call TrueThirdBackDart(RDart3, LDart3, MidDart3, DartPt3)
        End If

    End Sub

End Module
