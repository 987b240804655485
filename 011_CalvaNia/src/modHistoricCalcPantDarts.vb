''' <summary>
''' Holds the older pant and culotte calculations. The module-level points and lengths are shared
''' between routines, so each routine's results persist until the next call overwrites them.
''' </summary>
Module modHistoricCalcPantDarts
    'HistoricGetPantDimensions() uses "Historic" version of garment calculations'
    Private LegLength As Double
    Private dpP0, dpP1, RDart2, RDart3, LDart2, LDart3, RDart4, LDart4 As modStructures.Point2d
    Private CrotchPt, BCrotchPt, CfWaist, CbWaist As modStructures.Point2d
    Private CbWaistPt, CfWaistPt As modStructures.Point2d  ' Center Front & Back Waist points
    Private FSideWaist, BSideWaist, CenterWaist, SideHip As modStructures.Point2d
    Private CbDartPt As modStructures.Point2d
    Private dAngle As Double
    Private LeftTop, LeftBot, RightTop, RightBot, MidHip, FMidHip, BMidHip, FSideHip, BSideHip As modStructures.Point2d
    Private FHip, BHip, FWaist, BWaist, FCwd, BCwd, Sideseam, CFront, CBack, Crotch As Double
    Private FGrain, BGrain, FHem, BHem As Double
    Private FCrotchExt, BCrotchExt, FDart, BDart, SDart, FWaistLen, BWaistLen, FWaistLenBefore, BWaistLenBefore, BustAdj As Double
    Dim WaistLen1, WaistLen2, WaistLen3, WaistLen4 As Double
    Private FMidCrotch, BMidCrotch As modStructures.Point2d

    ''' <summary>
    ''' Computes the quarter widths, crotch extensions, dart uptake and the key pant points with the
    ''' older formulas. The parameters share names with module fields, so here those names write
    ''' straight to the caller's variables. FHip, BHip, CFront, CBack, Sideseam, Crotch, FCwd and
    ''' BCwd are not parameters and stay module-level. X grows toward the front crotch (CrotchPt.X =
    ''' FCrotchExt), and the back pieces sit left of -gdBodyWidth. Y grows upward, so the crotch
    ''' lies Crotch below the side waist.
    ''' </summary>
    Friend Sub HistoricGetPantDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FMidHip As modStructures.Point2d, ByRef BMidHip As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef CrotchPt As modStructures.Point2d, ByRef BCrotchPt As modStructures.Point2d, ByRef FMidCrotch As modStructures.Point2d, ByRef BMidCrotch As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim CalcCrotchVariance As Double
        Dim AdjustedCrotchExt As Double


        Select Case udtStyleText.UStyle
            Case "Combination"
                BustCupAdjustment(BustAdj)
                GetHip(FHip, BHip)
                GetWaist(FWaist, BWaist)
                FCwd = udtMeas.BustPoint
                BCwd = udtSetting.BTorsoDartPosition
                Sideseam = gdSideseam

                ' Front and Back Sidseams'
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25  ' There is a discrepancy of 1/4" normally'

            Case Else
                ' Each quarter is a quarter of waist plus ease. Example: WaistCir 28, WaistEase 1
                ' gives 7.25 front and back.
                FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                ' Both non-zero branches do the same arithmetic: front gains SSMove and back loses
                ' it, so FWaist + BWaist never changes. Example: SSMove 0.25 turns 7.25/7.25 into
                ' 7.5/7.0. A negative SSMove moves width from front to back.
                If udtSetting.SSMove = 0 Then
                ElseIf udtSetting.SSMove > 0 Then
                    FWaist = FWaist + udtSetting.SSMove
                    BWaist = BWaist - udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then
                    FWaist = FWaist + udtSetting.SSMove
                    BWaist = BWaist + Math.Abs(udtSetting.SSMove)
                End If

                ' Hip quarters follow the same rule, and the same SSMove shift keeps FHip + BHip
                ' constant.
                FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
                If udtSetting.SSMove = 0 Then
                ElseIf udtSetting.SSMove > 0 Then
                    FHip = FHip + udtSetting.SSMove
                    BHip = BHip - udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then
                    FHip = FHip + udtSetting.SSMove
                    BHip = BHip + Math.Abs(udtSetting.SSMove)
                End If

                ' The CFront and CBack variables are made equal to
                ' the Sideseam for simplicity'
                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront
        End Select

        ' Assign these variables to global variables so that other
        ' procedures have access to them'
        gdFrontHip = FHip
        ' (with the line above) Published for other procedures, and set after both style branches
        ' so that both branches' hip quarters are seen.
        gdBackHip = BHip

        ''"Crotch Procedures'
        Select Case udtStyle.CrotchCut

            ' Cases 1 and Else give the same result. Only case 2 leaves the back extension
            ' unreduced, and case 3 takes the front from the jeans table and reduces the back by a
            ' full inch. udtSetting extensions are added on top in every case.
            Case 1
                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt

            Case 2
                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch + udtSetting.BCrotchExt

            Case 3
                FCrotchExt = JEANSCROTCH() + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 1 + udtSetting.BCrotchExt

            Case Else
                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt
        End Select

        ' Adjust Crotchext(s) if they will not cover the ThighCir + 3.5"'
        CalcCrotchVariance = FHip + BHip + (FCrotchExt + BCrotchExt)
        AdjustedCrotchExt = CalcCrotchVariance - (gdThighCir + 3.5)

        ' When short, the shortfall is split evenly between front and back. AdjustedCrotchExt is
        ' negative here, so Math.Abs turns it into an addition. Example: FHip 10, BHip 10,
        ' extensions 2 and 3 give 25. Against gdThighCir 23 the target is 26.5, so each extension
        ' grows by 0.75.
        If CalcCrotchVariance < gdThighCir + 3.5 Then
            FCrotchExt = FCrotchExt + Math.Abs(AdjustedCrotchExt / 2)
            BCrotchExt = BCrotchExt + Math.Abs(AdjustedCrotchExt / 2)
        End If

        ' Calculate the measurements needed for flannel'
        FGrain = (FHip + FCrotchExt) / 2
        ' gdBodyWidth cancels out, so BGrain = (BHip + BCrotchExt) / 2, the middle of the back
        ' width. Example: BHip 10, BCrotchExt 3 gives 6.5.
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
        ' Overwrites the FCwd and BCwd set in the Combination branch. FCwd = (FHip - FCrotchExt) /
        ' 2. Example: FHip 10, FCrotchExt 2 gives FGrain 6 and FCwd 4.
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain
        ' The back hem is always 0.5 wider than the front before SSMove. Example: PantHemCir 18
        ' gives 8.75 front and 9.25 back.
        FHem = udtSetting.PantHemCir / 2 - (0.25)
        BHem = udtSetting.PantHemCir / 2 + (0.25)
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FHem = FHem + udtSetting.SSMove
            BHem = BHem - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHem = FHem + udtSetting.SSMove
            BHem = BHem + Math.Abs(udtSetting.SSMove)
        End If

        ' Must run before the points below, because the non-Combination placement reads FDart,
        ' BDart and SDart.
        CalcPantDartUptake(FDart, BDart, SDart)

        Select Case udtStyleText.UStyle
            ' Combination pulls the side waist a fixed 0.75 in from the hip and ignores SDart.
            ' Center front stays at X = 0.
            Case "Combination"
                ' Assign the 8 points depicting the dimensions of the pant. 'CfWaistPt' is located at'
                ' the origin.  All following points are referenced from 'CfWaistPt'
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam
                FSideWaist.X = -(FHip - 0.75) 'FWaist' removed as Pants must flare out'
                FSideWaist.Y = gdSideseam
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75)) 'BWaist' removed as Pants must flare out'
                BSideWaist.Y = gdSideseam
                Crotch = gdCrotchDepth + udtSetting.CrotchEase
                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch
                FMidHip.X = 0
                ' Combination puts the mid-hip points halfway down the hip depth; the other styles
                ' use the full HipDepth.
                FMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)
                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)
            Case Else
                ' Assign the 8 points depicting the dimensions of the pant. 'CfWaistPt' is located at'
                ' the origin.  All following points are referenced from 'CfWaistPt'
                CfWaistPt.X = -FDart
                ' Center front moves FDart toward the side and center back moves BDart toward its
                ' side, so the first dart's uptake is taken at the center seams. Side waists sit
                ' SDart in from the hip.
                CfWaistPt.Y = CFront
                CbWaistPt.X = -(gdBodyWidth - BDart)
                CbWaistPt.Y = CBack
                FSideWaist.X = -(FHip - SDart) 'FWaist' removed as Pants must flare out'
                FSideWaist.Y = Sideseam
                BSideWaist.X = -(gdBodyWidth - (BHip - SDart)) 'BWaist' removed as Pants must flare out'
                BSideWaist.Y = Sideseam
                Crotch = gdCrotchDepth + udtSetting.CrotchEase
                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch
                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth
                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth
        End Select

        ' Side hip points use the full quarter hips and are placed from the side waist Y before
        ' any drop is applied.
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        ' Calclate the length of the waist line prior to it being moved'
        ' then if the length of the waist changes the length before and after, the darts come into play'
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        ' Both lengths are taken before the drops below move the waist points. They are module
        ' fields, so the last call's values remain readable.
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Move the Waist points down a little so that all'
        ' measurements are calculated from them properly'
        If udtSetting.CfDrop = 0 Then
        Else
            ' A zero drop leaves the point untouched. Here any non-zero drop is applied, including
            ' a negative one; the culotte routine applies only positive drops.
            Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
        End If

        If udtSetting.CbDrop = 0 Then
        Else
            Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
        End If

        If udtSetting.SsDrop = 0 Then
        Else
            ' Helper point a quarter above the side hip, passed to LocatePtArc with the side hip.
            ' dpP0 is a shared module field reused for the back, so the front call must come
            ' first.
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        Select Case udtStyleText.UStyle
            Case "Combination"
                ' Calculate the CrotchCenter for Blends From FrontWaist\FrontMidHip
                '   And BackWaist\BackMidHip
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                ' User crotch width and height are added after the -0.25 offset from FMidHip along
                ' the line to CfWaistPt.
                FMidCrotch.X = FMidCrotch.X + (udtSetting.FCrotchWidth)
                FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
                ' Calculate the CrotchCenter for Blends From BackWaist\FrontMidHip
                '   And BackWaist\BackMidHip
                BMidCrotch.X = BMidHip.X + (udtSetting.BCrotchWidth)
                ' The back crotch center sits 0.5 below the back mid-hip before the user height
                ' offset.
                BMidCrotch.Y = BMidHip.Y - (0.5) + udtSetting.BCrotchHeight
            Case Else
                ' Calculate the FWaist and BWaist length'
                FWaistLen = HistoricCalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
                ' The lengths leave out the dart openings, so they can be compared with the target
                ' quarter waists FWaist and BWaist.
                BWaistLen = HistoricCalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

                ' Exact Double comparison, so any difference at all redistributes. If only one
                ' side differs, the side that matches adds zero per dart. Example: FWaistLen 7.6
                ' against FWaist 7.25 with 2 front darts adds 0.175 to each front dart.
                If FWaistLen = FWaist And BWaistLen = BWaist Then
                Else
                    If udtStyle.NumFWaistDarts > 0 Then
                        FDart = FDart + ((FWaistLen - FWaist) / udtStyle.NumFWaistDarts)
                    Else
                        ' With no front darts, the whole excess becomes FDart, replacing its value
                        ' rather than adding to it. Center front is then pulled in by that amount.
                        ' The back has no such branch, so a back with no darts keeps BDart as
                        ' CalcPantDartUptake left it.
                        FDart = FWaistLen - FWaist
                        CfWaistPt.X = CfWaistPt.X - FDart
                    End If
                    If udtStyle.NumBWaistDarts > 0 Then
                        BDart = BDart + ((BWaistLen - BWaist) / udtStyle.NumBWaistDarts)
                    End If
                End If

                ' Calcultate the points for the CrotchCenters
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                ' Calculate the CrotchCenter for the Fronts From  FrontWaist
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                ' FMidHip was just re-placed from FSideHip at a full FHip along the hip line. The
                ' crotch center must be read after that move, not from the point set in the Select
                ' above.
                FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
                FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
                ' Same re-placement for the back mid-hip, measured BHip from the back side hip.
                Locate(BSideHip, BMidHip, BHip, BMidHip)
                ' Calculate the CrotchCenter for the Backs From BackWaist
                BMidCrotch.X = BCrotchPt.X + (0.25) + udtSetting.BCrotchWidth
                BMidCrotch.Y = BCrotchPt.Y + udtSetting.BCrotchHeight


        End Select

    End Sub

    ''' <summary>
    ''' Returns the front waist length for the current front dart count, leaving every dart opening
    ''' out. It overwrites the shared LegLength and WaistLen1..4 fields. A dart count other than 0
    ''' to 3 matches no case and returns 0.
    ''' </summary>
    Friend Function HistoricCalcFrontWaistLength(ByRef CfWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FDart As Double) As Double

        ' Returns the length of the FRONT WAIST for a given garment'
        Dim FP0 As modStructures.Point2d
        ' FP0 is the waist point just past the first dart, on the side-seam side. LegLength is a
        ' third of the remaining waist from there to FSideWaist.
        FP0.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        FP0.Y = CfWaistPt.Y
        LegLength = LINELENGTH(FP0, FSideWaist) / 3

        Select Case udtStyle.NumFWaistDarts
            Case 0 ' No Darts'
                HistoricCalcFrontWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            Case 1 ' One Dart'
                Dim R1, L1 As modStructures.Point2d
                Dim Length As Double
                R1.X = CfWaistPt.X - udtSetting.FDartPosition
                R1.Y = CfWaistPt.Y
                L1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                L1.Y = CfWaistPt.Y
                WaistLen1 = LINELENGTH(CfWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, FSideWaist)
                Length = WaistLen1 + WaistLen2
                HistoricCalcFrontWaistLength = Length
            Case 2 ' Two Darts'
                Dim R1, L1, DartPt1, DartPt2, Pt1 As modStructures.Point2d
                Dim Length As Double
                R1.X = CfWaistPt.X - udtSetting.FDartPosition
                R1.Y = CfWaistPt.Y
                L1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                L1.Y = CfWaistPt.Y
                ' The second dart is centered LegLength from FP0. Its two waist points are offset
                ' plus and minus half FDart from that center along the line back to FP0, giving
                ' the same FDart opening as the first dart.
                Locate(FP0, FSideWaist, LegLength, Pt1)
                Locate(Pt1, FP0, FDart / 2, DartPt1)
                Locate(Pt1, FP0, -(FDart / 2), DartPt2)
                WaistLen1 = LINELENGTH(CfWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, DartPt1)
                WaistLen3 = LINELENGTH(DartPt2, FSideWaist)
                Length = WaistLen1 + WaistLen2 + WaistLen3
                HistoricCalcFrontWaistLength = Length
            Case 3 ' Three Darts'
                Dim R1, L1, DartPt1, DartPt2, Pt1, Pt2 As modStructures.Point2d
                Dim DartPt3, DartPt4 As modStructures.Point2d
                Dim Length As Double
                R1.X = CfWaistPt.X - udtSetting.FDartPosition
                R1.Y = CfWaistPt.Y
                L1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                L1.Y = CfWaistPt.Y
                Locate(FP0, FSideWaist, LegLength, Pt1)
                Locate(Pt1, FP0, FDart / 2, DartPt1)
                Locate(Pt1, FP0, -(FDart / 2), DartPt2)
                ' The third dart is centered LegLength in from FSideWaist, so the second and third
                ' darts split the remaining waist in thirds.
                Locate(FSideWaist, FP0, LegLength, Pt2)
                Locate(Pt2, FP0, FDart / 2, DartPt3)
                Locate(Pt2, FP0, -(FDart / 2), DartPt4)
                WaistLen1 = LINELENGTH(CfWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, DartPt1)
                WaistLen3 = LINELENGTH(DartPt2, DartPt3)
                WaistLen4 = LINELENGTH(DartPt4, FSideWaist)
                Length = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4
                HistoricCalcFrontWaistLength = Length

        End Select

    End Function


    ''' <summary>
    ''' Back counterpart of HistoricCalcFrontWaistLength, with X running the other way from center
    ''' back. Case 0 sets no result, so the function returns 0. The caller only adjusts BDart when
    ''' back darts exist.
    ''' </summary>
    Friend Function HistoricCalcBackWaistLength(ByRef CbWaistPt As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BDart As Double) As Double
        ' Returns the length of the BACK WAIST for a given garment'
        Dim DP0 As modStructures.Point2d
        DP0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        DP0.Y = CbWaistPt.Y
        LegLength = LINELENGTH(DP0, BSideWaist) / 3

        Select Case udtStyle.NumBWaistDarts
            Case 0 ' No Darts'
            Case 1 ' One Dart'
                Dim R1, L1 As modStructures.Point2d
                Dim Length As Double
                R1.X = CbWaistPt.X + udtSetting.BDartPosition
                R1.Y = CbWaistPt.Y
                L1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                L1.Y = CbWaistPt.Y
                WaistLen1 = LINELENGTH(CbWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, BSideWaist)
                Length = WaistLen1 + WaistLen2
                HistoricCalcBackWaistLength = Length
            Case 2 ' Two Darts'
                Dim R1, L1, BCenterWaist, Pt1, DartPt1, DartPt2 As modStructures.Point2d
                Dim DiffLen, ArcLen1, ArcLen2 As Double
                Dim Length As Double
                Locate(DP0, BSideWaist, LegLength, Pt1)
                Locate(Pt1, DP0, -(BDart / 2), DartPt1)
                Locate(Pt1, DP0, BDart / 2, DartPt2)
                BCenterWaist.X = Pt1.X
                ' The dart apex lies straight below the dart center, LBDartLength below the center
                ' back waist height.
                BCenterWaist.Y = CbWaistPt.Y - udtSetting.LBDartLength
                ArcLen1 = LINELENGTH(DartPt1, BCenterWaist)
                ArcLen2 = LINELENGTH(DartPt2, BCenterWaist)
                ' The two legs to the apex differ in length when the waist slopes. DartPt1 is
                ' moved along its leg by the difference so both legs match before the segment is
                ' measured.
                DiffLen = ArcLen2 - ArcLen1
                Locate(DartPt1, BCenterWaist, -DiffLen, DartPt1)
                R1.X = CbWaistPt.X + udtSetting.BDartPosition
                R1.Y = CbWaistPt.Y
                L1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                L1.Y = CbWaistPt.Y
                WaistLen1 = LINELENGTH(CbWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, DartPt2)
                WaistLen3 = LINELENGTH(DartPt1, BSideWaist)
                Length = WaistLen1 + WaistLen2 + WaistLen3
                HistoricCalcBackWaistLength = Length
            Case 3 ' Three Darts'
                Dim R1, L1, BCenterWaist, Pt1, Pt2, DartPt1, DartPt2 As modStructures.Point2d
                Dim DartPt3, DartPt4 As modStructures.Point2d
                Dim DiffLen, ArcLen1, ArcLen2 As Double
                Dim Length As Double
                Locate(DP0, BSideWaist, LegLength, Pt1)
                Locate(Pt1, DP0, -(BDart / 2), DartPt1)
                Locate(Pt1, DP0, BDart / 2, DartPt2)
                BCenterWaist.X = Pt1.X
                BCenterWaist.Y = CbWaistPt.Y - udtSetting.LBDartLength
                ArcLen1 = LINELENGTH(DartPt1, BCenterWaist)
                ArcLen2 = LINELENGTH(DartPt2, BCenterWaist)
                DiffLen = ArcLen2 - ArcLen1
                Locate(DartPt1, BCenterWaist, -DiffLen, DartPt1)
                ' The third dart is centered LegLength in from BSideWaist.
                Locate(BSideWaist, DP0, LegLength, Pt2)
                Locate(Pt2, BSideWaist, -(BDart / 2), DartPt4)
                Locate(Pt2, BSideWaist, BDart / 2, DartPt3)
                R1.X = CbWaistPt.X + udtSetting.BDartPosition
                R1.Y = CbWaistPt.Y
                L1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                L1.Y = CbWaistPt.Y
                WaistLen1 = LINELENGTH(CbWaistPt, R1)
                WaistLen2 = LINELENGTH(L1, DartPt2)
                WaistLen3 = LINELENGTH(DartPt1, DartPt4)
                WaistLen4 = LINELENGTH(DartPt3, BSideWaist)
                Length = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4
                HistoricCalcBackWaistLength = Length
        End Select

    End Function

    ''' <summary>
    ''' Culotte version: quarter widths as for the pant, a single crotch formula with no thigh
    ''' check, and center front fixed at X = 0. FMidHip, FMidCrotch and BMidCrotch are not outputs
    ''' here.
    ''' </summary>
    Friend Sub HistoricGetCulottePantDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef CrotchPt As modStructures.Point2d, ByRef BCrotchPt As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist + Math.Abs(udtSetting.SSMove)
        End If

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FHip = FHip + udtSetting.SSMove
            BHip = BHip - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip = FHip + udtSetting.SSMove
            BHip = BHip + Math.Abs(udtSetting.SSMove)
        End If

        ' The CFront and CBack variables are made equal to the '
        ' Sideseam for simplicity'
        CFront = gdSideseam
        CBack = gdSideseam
        Sideseam = CFront

        ' Crotch Calculations
        FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
        ' Fixed to the CrotchCut 1 formula. These extensions feed only the grain and width values
        ' below; the crotch points use their own formula.
        BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt

        ' Calculate the measurments needed for plaid'
        FGrain = (FHip + FCrotchExt) / 2
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain
        FHem = udtSetting.PantHemCir / 2 - (0.25)
        BHem = udtSetting.PantHemCir / 2 + (0.25)
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FHem = FHem + udtSetting.SSMove
            BHem = BHem - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHem = FHem + udtSetting.SSMove
            BHem = BHem + Math.Abs(udtSetting.SSMove)
        End If

        ' Calculate the dart'
        CalcPantDartUptake(FDart, BDart, SDart)

        ' Assign the 8 points depicting the dimensions of the pant. 'CfWaistPt' is located at'
        ' the origin.  All following points are referenced from 'CfWaistPt'
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        FSideWaist.X = -(FHip - SDart) 'FWaist' removed as Culottes must flare out'
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart)) 'BWaist' removed as Culottes must flare out'
        BSideWaist.Y = Sideseam
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        ' Crotch points come from half the hip quarter less 0.75, plus the user extension.
        ' Example: FHip 10, FCrotchExt setting 0 gives CrotchPt.X 4.25.
        CrotchPt.X = FHip / 2 - (0.75) + udtSetting.FCrotchExt
        CrotchPt.Y = FSideWaist.Y - Crotch
        BCrotchPt.X = -(gdBodyWidth + (BHip / 2 - (0.75)) + udtSetting.BCrotchExt)
        BCrotchPt.Y = BSideWaist.Y - Crotch

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        ' Calclate the length of the waist line prior to it being moved'
        ' then if the length of the waist changes the length before and after, the darts come into play'
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Move the Waist points down a little so that all'
        ' measurements are calculated from them properly'
        FMidHip.X = CfWaistPt.X
        FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BMidHip.X = CbWaistPt.X
        BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth
        If udtSetting.CfDrop > 0 Then
            Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
        End If

        If udtSetting.CbDrop > 0 Then
            Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
        End If

        If udtSetting.SsDrop > 0 Then
            ' Side drops here use a straight Locate toward the side hip, unlike the arc placement
            ' in the pant routine.
            Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        ' Calculate the FWaist and BWaist length'
        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

        ' Exact comparison. Dart uptake is recomputed only when a drop actually changed either
        ' waist length.
        If FWaistLen = FWaistLenBefore And BWaistLen = BWaistLenBefore Then
        Else
            CalcPantDartUptake(FDart, BDart, SDart)
        End If

    End Sub

    ''' <summary>
    ''' Splits the hip-to-waist difference of half the garment into front, back and side darts.
    ''' Example: HipCir 38 + HipEase 2 gives 20, and WaistCir 28 + WaistEase 1 gives 14.5, so
    ''' EaseDiff is 5.5.
    ''' </summary>
    Friend Sub HistoricCalcPantDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        ' CalcPantDartUptake() distributes the waist-in difference into individual'
        ' darts for the garment.  If elastic is used at the waist, this procedure'
        ' is not activated, and the waistins are distributed among the other'
        ' type of darts used on the garment'


        Dim EaseDiff As Double
        Dim BustLine, MidbackLine, Side As Double

        ' Find the waistease of the garment'
        Select Case giGarmentType
            Case 5


                ' Both garment-type branches use the same formula.
                EaseDiff = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)


            Case Else

                EaseDiff = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)

        End Select

        ' Divide the EaseDiff into the proper darts, which may be based on'
        ' the waist shape lines'

        If udtSetting.SSMove = 0 Then
            ' The three shares always add to 1. A non-zero SSMove shifts a tenth between the front
            ' and back shares while the side keeps 4/10.
            BustLine = 3 / 10
            MidbackLine = 3 / 10
            Side = 4 / 10
        ElseIf udtSetting.SSMove < 0 Then  ' The Front Will Be Smaller Than The Back
            BustLine = 4 / 10
            MidbackLine = 2 / 10
            Side = 4 / 10
        ElseIf udtSetting.SSMove > 0 Then  ' The Back will be smaller than the Front
            BustLine = 2 / 10
            MidbackLine = 4 / 10
            Side = 4 / 10
        End If
        ' With no darts on a side, FDart or BDart is not assigned and keeps whatever value the
        ' caller passed in.
        If udtStyle.NumFWaistDarts > 0 Then
            ' Dividing by darts + 1 leaves one extra share, taken at the center seam by the point
            ' placement. Example: EaseDiff 5.5, SSMove 0, one front dart gives 5.5 × 0.3 / 2 =
            ' 0.825.
            FDart = Math.Round((EaseDiff * BustLine) / (udtStyle.NumFWaistDarts + 1), 3)
        End If
        If udtStyle.NumBWaistDarts > 0 Then
            BDart = Math.Round((EaseDiff * MidbackLine) / (udtStyle.NumBWaistDarts + 1), 3)
        End If
        ' The side share is halved. Example: 5.5 × 0.4 / 2 = 1.1. All three results are rounded to
        ' 3 decimals.
        SDart = Math.Round((EaseDiff * Side) / 2, 3)
    End Sub

    ''' <summary>
    ''' Draws one front dart and the front waist around it. FSideWaist is passed through, so the
    ''' caller's point is updated by the dimension call.
    ''' </summary>
    Friend Sub HistoricDrawOneFrontPantDart(ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d)


        ' Draw the front pant darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Dart points are assigned'
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        ' Right leg at FDartPosition in from center front, left leg a full FDart further, apex
        ' centered between them and LFDartLength below.
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        ' Draw the lines necessary for the dart'
        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)
        Dim p22 As New modStructures.Point2d
        p22.X = FSideWaist.X + 0.25
        p22.Y = FSideWaist.Y - (0.05)
        AddLineBP(LDart1, FSideWaist)
        ' gdFWaistLength is the sum of the drawn waist segments only, so the dart opening is
        ' excluded.
        gdFWaistLength = WaistLen1 + LINELENGTH(LDart1, FSideWaist)

        'Adjust the darts so that it starts at the waist and gets longer as it reaches the crotch'
        Dim MidDart As New modStructures.Point2d
        TrueFirstFrontDart(RDart1, LDart1, MidDart, DartPt1)

    End Sub

    ''' <summary>
    ''' Draws two front darts. The second is centered midway between the first dart's center and the
    ''' side waist.
    ''' </summary>
    Friend Sub HistoricDrawTwoFrontPantDarts(ByRef CenterWaist As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)

        ' Draw the front pant darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Dart points are assigned'
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        ' Calculate the points for the second set of darts'
        Dim DP1, MidDart2 As New modStructures.Point2d
        DP1.X = DartPt1.X
        DP1.Y = LDart1.Y
        LocateMid(DP1, FSideWaist, MidDart2)
        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        ' The second dart is 0.25 shorter than the first. LinePt then turns it by -gdRAngle from
        ' the line back toward LDart1.
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - (0.25), DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - (0.25), -gdRAngle, DartPt2)

        ' Draw the lines necessary for the darts'
        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)
        AddLineBP(LDart1, RDart2)
        WaistLen2 = LINELENGTH(LDart1, RDart2)
        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)
        Dim p22 As New modStructures.Point2d
        p22.X = FSideWaist.X + (0.25)
        p22.Y = FSideWaist.Y - (0.05)
        AddLineBP(LDart2, FSideWaist)
        gdFWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(LDart2, FSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Draws three front darts. The second and third are centered at thirds of the distance from
    ''' the first dart's center to the side waist.
    ''' </summary>
    Friend Sub HistoricDrawThreeFrontPantDarts(ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d, ByRef RDart3 As modStructures.Point2d, ByRef LDart3 As modStructures.Point2d, ByRef DartPt3 As modStructures.Point2d)

        ' Draw the front pant darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Dart points are assigned'
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        ' Calculate the points for the second and third set of darts'
        Dim DP1, MidDart2, MidDart3 As New modStructures.Point2d
        Dim Dist As Double
        DP1.X = DartPt1.X
        DP1.Y = LDart1.Y
        Dist = LINELENGTH(DP1, FSideWaist)
        Locate(DP1, FSideWaist, Dist / 3, MidDart2)
        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - (0.25), DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - (0.25), -gdRAngle, DartPt2)
        Locate(MidDart2, FSideWaist, Dist / 3, MidDart3)
        Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Locate(MidDart3, LDart2, -(FDart / 2), LDart3)
        ' The third dart is 0.5 shorter than the first, the second 0.25 shorter.
        Locate(MidDart3, LDart2, udtSetting.LFDartLength - (0.5), DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - (0.5), -gdRAngle, DartPt3)

        ' Draw the lines necessary for the darts'
        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)
        AddLineBP(LDart1, RDart2)
        WaistLen2 = LINELENGTH(LDart1, RDart2)
        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)
        AddLineBP(LDart2, RDart3)
        WaistLen3 = LINELENGTH(LDart2, RDart3)
        DrawDartLeg(RDart3, DartPt3)
        DrawDartLeg(LDart3, DartPt3)
        AddLineBP(LDart3, FSideWaist)
        gdFWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, FSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
    End Sub

    ''' <summary>
    ''' Elastic waist variant. Only half the computed front uptake is sewn as a dart.
    ''' </summary>
    Friend Sub HistoricDrawElasticFrontPantDarts(ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)

        ' Draw the front pant darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' Halving must come before any point that reads FDart.
        FDart = FDart / 2

        Dim MidDart2 As New modStructures.Point2d
        Dim FP0 As New modStructures.Point2d
        FP0.X = -(udtSetting.FDartPosition + FDart)
        FP0.Y = CfWaistPt.Y
        Dim Dist2 As Double
        Dist2 = LINELENGTH(FP0, FSideWaist)
        Dist2 = Dist2 / 3
        Locate(FP0, FSideWaist, Dist2, MidDart2)
        Locate(MidDart2, FP0, FDart / 2, RDart2)
        Locate(MidDart2, FP0, -(FDart / 2), LDart2)
        Locate(MidDart2, FP0, udtSetting.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        RDart1.X = CfWaistPt.X - (udtSetting.FDartPosition)
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = RDart1.X - (FDart / 2)
        DartPt1.Y = CfWaistPt.Y - (udtSetting.LFDartLength)
        LDart1.X = RDart1.X - (FDart)
        LDart1.Y = CfWaistPt.Y

        ' Draw the lines necessary for the darts'
        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)
        AddLineBP(FSideWaist, LDart1)
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)
        ' Only the first dart's gap is left out of the front waist length.
        gdFWaistLength = WaistLen1 + WaistLen2

        ' Adjust the darts so that the top width of the darts'
        ' starts at the waist and gets longer as it reaches'
        ' the crotch'
        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)

    End Sub

    ''' <summary>
    ''' Elastic back variant. Half the back uptake is used for a single drawn dart.
    ''' </summary>
    Friend Sub HistoricDrawElasticPantBackDarts(ByRef BSideWaist As modStructures.Point2d)    ' Given the Shape angle of the garment —draw the waist dart'
        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the back waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' Halving must come before the dart points that read BDart.
        BDart = BDart / 2
        Dim CenterWaist0, RDart0, RDart4, LDart0, LDart4, DartPt0 As New modStructures.Point2d
        Dim Pt2, DartPt4 As New modStructures.Point2d
        Dim ArcLen0, ArcLen1, DiffLen As Double
        ' This local hides the module-level LegLength, so the shared value is not changed here.
        Dim LegLength As Double

        ' Find the first dart points'
        CenterWaist0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaist0.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist0, BSideWaist) / 3
        Locate(CenterWaist0, BSideWaist, LegLength, Pt2)
        Locate(Pt2, CenterWaist0, -(BDart / 2), RDart4)
        Locate(Pt2, CenterWaist0, BDart / 2, LDart4)
        DartPt4.X = Pt2.X
        DartPt4.Y = CbWaistPt.Y - udtSetting.LBDartLength
        LDart0.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart0.Y = CbWaistPt.Y
        DartPt0.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart0.Y = CbWaistPt.Y
        ArcLen0 = LINELENGTH(RDart4, DartPt4)
        ArcLen1 = LINELENGTH(LDart4, DartPt4)
        DiffLen = ArcLen1 - ArcLen0
        Locate(RDart4, DartPt4, -DiffLen, RDart4)

        ' Draw the lines necessary for the darts'
        Dim p As New modStructures.Point2d
        p.X = CbWaistPt.X + udtSetting.BDartPosition
        p.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, p)
        WaistLen1 = LINELENGTH(CbWaistPt, p)
        DrawDartLeg(LDart0, DartPt0)
        DrawDartLeg(RDart0, DartPt0)
        AddLineBP(RDart0, BSideWaist)
        WaistLen2 = LINELENGTH(RDart0, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart0, LDart0, Pt2, DartPt0)
    End Sub

    ''' <summary>
    ''' Wild-cut elastic back dart. The flat waist and dart are built first and then turned together
    ''' about the back side hip. CbWaistPt and BSideWaist are the caller's points and are
    ''' overwritten.
    ''' </summary>
    Friend Sub HistoricDrawWildCutElasticPantBackDarts(ByRef BSideWaist As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d)    ' Given the Shape angle of the garment —draw the waist dart'

        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Dim CenterWaist0, RDart0, LDart0, DartPt0 As New modStructures.Point2d
        Dim Pt0, Pt2 As New modStructures.Point2d
        Dim Distance As Double

        ' Find the first dart points'
        CenterWaist0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaist0.Y = CbWaistPt.Y
        Distance = LINELENGTH(CenterWaist0, BSideWaist) / 3
        Locate(CenterWaist0, BSideWaist, Distance, Pt2)
        LDart0.X = CbWaistPt.X + (udtSetting.BDartPosition)
        LDart0.Y = CbWaistPt.Y
        DartPt0.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart0.Y = CbWaistPt.Y
        ' gdWildCutAngle is in degrees and is converted for LinePt. dAngle is a shared module
        ' field.
        dAngle = DEG2RAD(gdWildCutAngle)

        ' ANGLE DARTS BASED ON THE CURVE OF THE HIP'
        ' Waist Side'
        Pt0.X = CbWaistPt.X + udtSetting.BDartPosition
        Pt0.Y = CbWaistPt.Y
        Distance = LINELENGTH(BSideHip, Pt0)
        ' Each point is re-placed with LinePt at its own distance from BSideHip and the negated
        ' angle, so the shape turns without changing those distances. Drawing must follow this
        ' step.
        LinePt(BSideHip, Pt0, Distance, -dAngle, CbDartPt)

        ' Waist Center'
        Distance = LINELENGTH(BSideHip, CbWaistPt)
        ' CbWaistPt is turned only after CbDartPt, because the distance for CbDartPt is taken from
        ' the unturned waist.
        LinePt(BSideHip, CbWaistPt, Distance, -dAngle, CbWaistPt)

        ' Dart'
        '   LDart0
        Distance = LINELENGTH(BSideHip, LDart0)
        LinePt(BSideHip, LDart0, Distance, -dAngle, LDart0)
        '  RDart0
        Distance = LINELENGTH(BSideHip, RDart0)
        LinePt(BSideHip, RDart0, Distance, -dAngle, RDart0)
        '  DartPt0
        Distance = LINELENGTH(BSideHip, DartPt0)
        LinePt(BSideHip, DartPt0, Distance, -dAngle, DartPt0)

        '  BackSideSeam'
        Distance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, Distance, -dAngle, BSideWaist)


        ' Draw the lines necessary for the darts'
        '  CStart to CbDartPt'
        AddLineBP(CbWaistPt, CbDartPt)
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        '  LDart0 to DartPt0 to RDart0'
        DrawDartLeg(LDart0, DartPt0)
        DrawDartLeg(RDart0, DartPt0)

        '  RDart0 to Bside waist'
        AddLineBP(RDart0, BSideWaist)
        WaistLen2 = LINELENGTH(RDart0, BSideWaist)
        ' Measured after turning, so the length follows the angled waist.
        gdBWaistLength = WaistLen1 + WaistLen2

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart0, LDart0, Pt2, DartPt0)
    End Sub

    ''' <summary>
    ''' Single back dart. Right leg BDart further from center back than the left, apex centered and
    ''' LBDartLength below.
    ''' </summary>
    Friend Sub HistoricDrawOneBackPantDart()
        ' Given the Shape angle of the garment
        ' draw the waist dart
        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the first dart points'
        CenterWaist.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        ' Draw the lines necessary for the darts'
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Dim Pt1 As New modStructures.Point2d
        Locate(CenterWaist, BSideWaist, LegLength, Pt1)

        Dim LDart1, RDart1, DartPt1 As New modStructures.Point2d
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP1.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, dpP1)
        WaistLen1 = LINELENGTH(CbWaistPt, dpP1)
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)
        AddLineBP(RDart1, BSideWaist)
        WaistLen2 = LINELENGTH(RDart1, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart1, LDart1, Pt1, DartPt1)
    End Sub

    ''' <summary>
    ''' Wild-cut single back dart, built flat and then turned about BSideHip like the elastic
    ''' variant.
    ''' </summary>
    Friend Sub HistoricDrawWildCutOneBackPantDart(ByRef BSideWaist As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d)
        ' Given the Shape angle of the garment
        ' draw the waist dart
        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the first dart points'
        Dim RDart0, LDart0, DartPt0, CenterWaist0, Pt0 As New modStructures.Point2d
        Dim Distance As Double
        RDart0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart0.Y = CbWaistPt.Y

        ' Draw the lines necessary for the darts'
        Distance = LINELENGTH(RDart0, BSideWaist) / 3
        Locate(RDart0, BSideWaist, Distance, CenterWaist0)
        LDart0.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart0.Y = CbWaistPt.Y
        DartPt0.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart0.Y = CbWaistPt.Y
        dAngle = DEG2RAD(gdWildCutAngle)

        ' ANGLE DARTS BASED ON THE CURVE OF THE HIP'
        ' Waist Side'
        Pt0.X = CbWaistPt.X + udtSetting.BDartPosition
        Pt0.Y = CbWaistPt.Y
        Distance = LINELENGTH(BSideHip, Pt0)
        LinePt(BSideHip, Pt0, Distance, -dAngle, CbDartPt)

        ' Waist Center'
        Distance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, Distance, -dAngle, CbWaistPt)

        ' Dart 1'
        '  LDart0
        Distance = LINELENGTH(BSideHip, LDart0)
        LinePt(BSideHip, LDart0, Distance, -dAngle, LDart0)
        '  DartPt0
        Distance = LINELENGTH(BSideHip, DartPt0)
        LinePt(BSideHip, DartPt0, Distance, -dAngle, DartPt0)
        '   RDart0
        Distance = LINELENGTH(BSideHip, RDart0)
        LinePt(BSideHip, RDart0, Distance, -dAngle, RDart0)

        '  BackSideSeam'
        Distance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, Distance, -dAngle, BSideWaist)


        ' Draw the lines necessary for the darts'
        '  CStart to CbDartPt'
        AddLineBP(CbWaistPt, CbDartPt)
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        '  LDart0 to DartPt0 to RDart0'
        DrawDartLeg(LDart0, DartPt0)
        DrawDartLeg(RDart0, DartPt0)

        '  RDart0 to Bside waist'
        AddLineBP(RDart0, BSideWaist)
        WaistLen2 = LINELENGTH(RDart0, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart0, LDart0, CenterWaist0, DartPt0)
    End Sub

    ''' <summary>
    ''' Two back darts. The second is centered midway between the first dart's center and the back
    ''' side waist.
    ''' </summary>
    Friend Sub HistoricDrawTwoBackPantDarts()

        'Given the Shape angle of the garment'
        ' draw the waist dart'

        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        'Find the dimensions for the waist length
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Find the first dart points
        Dim RDart1, RDart2, LDart2, LDart1, DartPt1, CenterWaist1 As New modStructures.Point2d
        Dim DartPt2, DartPt3 As New modStructures.Point2d
        Dim Diff1, Dist1, Dist2 As Double
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        DartPt2.X = DartPt1.X
        DartPt2.Y = LDart1.Y
        LocateMid(DartPt2, BSideWaist, CenterWaist1)
        Locate(CenterWaist1, LDart1, BDart / 2, RDart2)
        Locate(CenterWaist1, LDart1, -(BDart / 2), LDart2)
        ' The second apex is 0.25 shorter and turned by +gdRAngle, the opposite sign to the front
        ' darts.
        Locate(CenterWaist1, LDart1, udtSetting.LBDartLength - (0.25), DartPt3)
        LinePt(CenterWaist1, DartPt3, udtSetting.LBDartLength - (0.25), gdRAngle, DartPt3)
        ' Evens the second dart's legs: LDart2 is moved along its leg by the length difference so
        ' both legs reach the apex equally.
        Dist1 = LINELENGTH(LDart2, DartPt3)
        Dist2 = LINELENGTH(RDart2, DartPt3)
        Diff1 = Dist2 - Dist1
        Locate(LDart2, DartPt3, -Diff1, LDart2)

        ' Draw the lines necessary for the darts'
        Dim p As New modStructures.Point2d
        p.X = CbWaistPt.X + udtSetting.BDartPosition
        p.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, p)
        WaistLen1 = LINELENGTH(CbWaistPt, p)
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)
        AddLineBP(RDart1, RDart2)
        WaistLen2 = LINELENGTH(RDart1, RDart2)
        DrawDartLeg(RDart2, DartPt3)
        DrawDartLeg(LDart2, DartPt3)
        AddLineBP(LDart2, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(LDart2, BSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart1, LDart1, CenterWaist1, DartPt1)
        TrueSecondBackDart(LDart2, RDart2, CenterWaist1, DartPt3)
    End Sub

    ''' <summary>
    ''' Wild-cut two back darts. Leg evening is done on the flat layout before the angle is applied.
    ''' </summary>
    Friend Sub HistoricDrawWildCutTwoBackPantDarts(ByRef BSideWaist As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d)

        'Given the Shape angle of the garment'
        ' draw the waist dart'

        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        'Find the dimensions for the waist length
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Find the first dart points
        Dim LDart1, RDart1, LDart2, RDart2, DartPt1, CenterWaist1 As New modStructures.Point2d
        Dim Dist, Dist1, Diff1 As Double
        Dim CenterWaist2 As New modStructures.Point2d
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y
        Dim Pt3, Pt0 As New modStructures.Point2d
        Pt3.X = DartPt1.X
        Pt3.Y = LDart1.Y
        LocateMid(Pt3, BSideWaist, CenterWaist1)
        Locate(CenterWaist1, LDart1, BDart / 2, RDart2)
        Locate(CenterWaist1, LDart1, -(BDart / 2), LDart2)
        Locate(CenterWaist1, LDart1, udtSetting.LBDartLength - (0.25), CenterWaist2)
        ' The second apex is 0.25 shorter and turned by +gdRAngle before leg evening and rotation.
        LinePt(CenterWaist1, CenterWaist2, udtSetting.LBDartLength - (0.25), gdRAngle, CenterWaist2)
        Dist1 = LINELENGTH(LDart2, CenterWaist2)
        Dist = LINELENGTH(RDart2, CenterWaist2)
        Diff1 = Dist - Dist1
        Locate(LDart2, CenterWaist2, -Diff1, LDart2)

        'CALCULATE AGLE OF THE WAIST
        dAngle = DEG2RAD(gdWildCutAngle)

        ' ANGLE DARTS BASED ON THE CURVE OF THE HIP'
        ' Waist Side'
        Dim Distance As Double
        Pt0.X = CbWaistPt.X + udtSetting.BDartPosition
        Pt0.Y = CbWaistPt.Y
        Distance = LINELENGTH(BSideHip, Pt0)
        LinePt(BSideHip, Pt0, Distance, -dAngle, CbDartPt)

        ' Waist Center'
        Distance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, Distance, -dAngle, CbWaistPt)

        ' Dart 1'
        '  LDart1
        Distance = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, Distance, -dAngle, LDart1)
        '   RDart1'
        Distance = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, Distance, -dAngle, RDart1)
        '  DartPt1
        Distance = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, Distance, -dAngle, DartPt1)

        ' Dart 2'
        '  RDart2'
        Distance = LINELENGTH(BSideHip, RDart2)
        LinePt(BSideHip, RDart2, Distance, -dAngle, RDart2)
        '   LDart2
        Distance = LINELENGTH(BSideHip, LDart2)
        LinePt(BSideHip, LDart2, Distance, -dAngle, LDart2)
        ' DartPt2'
        Distance = LINELENGTH(BSideHip, CenterWaist2)
        LinePt(BSideHip, CenterWaist2, Distance, -dAngle, CenterWaist2)

        '  BackSideSeam'
        Distance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, Distance, -dAngle, BSideWaist)


        ' Draw the lines necessary for the darts'
        '  CStart to CbDartPt'
        AddLineBP(CbWaistPt, CbDartPt)
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        '  LDart1 to DartPt1 to RDart1'
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        '  Rdart1 to Rdart2
        AddLineBP(RDart1, RDart2)
        WaistLen2 = LINELENGTH(RDart1, RDart2)

        ' Rdart2 to CenterWaist2 Ldart2'
        DrawDartLeg(RDart2, CenterWaist2)
        DrawDartLeg(LDart2, CenterWaist2)

        '  Ldart2 to Bside waist'
        AddLineBP(LDart2, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(LDart2, BSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart1, LDart1, CenterWaist1, DartPt1)
        TrueSecondBackDart(LDart2, RDart2, CenterWaist1, CenterWaist2)

    End Sub

    ''' <summary>
    ''' Three back darts at the first dart's center plus thirds toward the side waist.
    ''' </summary>
    Friend Sub HistoricDrawThreeBackPantDarts(ByRef BSideWaist As modStructures.Point2d)

        ' Given the Shape angle of the garment'
        ' draw the waist dart'

        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the first dart points'
        Dim RDart1, RDart2, RDart3, LDart1, LDart2, LDart3, DartPt1 As New modStructures.Point2d
        Dim DartPt2, DartPt3 As New modStructures.Point2d
        Dim Dist1, Dist2 As Double
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        ' Calculate the Waist dart placement'
        Dim Pt3, CenterWaist2, CenterWaist3 As New modStructures.Point2d
        Dim Distance As Double
        Pt3.X = DartPt1.X
        Pt3.Y = LDart1.Y
        Distance = LINELENGTH(Pt3, BSideWaist)
        ' Distance is taken once, so both later darts step by the same third.
        Locate(Pt3, BSideWaist, Distance / 3, CenterWaist2)

        ' Second Dart'
        Locate(CenterWaist2, LDart1, BDart / 2, RDart2)
        Locate(CenterWaist2, LDart1, -(BDart / 2), LDart2)
        Locate(CenterWaist2, LDart1, udtSetting.LBDartLength - (0.25), DartPt2)
        LinePt(CenterWaist2, DartPt2, udtSetting.LBDartLength - (0.25), gdRAngle, DartPt2)

        ' Third Dart'
        Locate(CenterWaist2, BSideWaist, Distance / 3, CenterWaist3)
        Locate(CenterWaist3, RDart2, BDart / 2, RDart3)
        Locate(CenterWaist3, RDart2, -(BDart / 2), LDart3)
        ' The third dart is 0.5 shorter than the first.
        Locate(CenterWaist3, RDart2, udtSetting.LBDartLength - (0.5), DartPt3)
        LinePt(CenterWaist3, DartPt3, udtSetting.LBDartLength - (0.5), gdRAngle, DartPt3)

        Dim Diff2 As Double
        ' Only the second dart's legs are evened here.
        Dist1 = LINELENGTH(LDart2, DartPt2)
        Dist2 = LINELENGTH(RDart2, DartPt2)
        Diff2 = Dist2 - Dist1
        Locate(LDart2, DartPt2, -Diff2, LDart2)

        ' Draw the lines necessary for the darts'
        AddLineBP(CbWaistPt, LDart1)
        WaistLen1 = LINELENGTH(CbWaistPt, LDart1)
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)
        AddLineBP(RDart1, RDart2)
        WaistLen2 = LINELENGTH(RDart1, RDart2)
        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)
        AddLineBP(LDart2, RDart3)
        WaistLen3 = LINELENGTH(LDart2, RDart3)
        DrawDartLeg(RDart3, DartPt3)
        DrawDartLeg(LDart3, DartPt3)
        AddLineBP(LDart3, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, BSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(RDart1, LDart1, CenterWaist2, DartPt1)
        TrueSecondBackDart(LDart2, RDart2, CenterWaist2, DartPt2)
        TrueThirdBackDart(LDart3, RDart3, CenterWaist3, DartPt3)
    End Sub

    ''' <summary>
    ''' Wild-cut three back darts. The first dart uses the names Rdart00 and Ldart00, with Rdart00
    ''' at BDartPosition on the center-back side.
    ''' </summary>
    Friend Sub HistoricDrawWildCutThreeBackPantDarts(ByRef BSideWaist As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d)
        ' Given the Shape angle of the garment'
        ' draw the waist dart'

        gActiveCAD.SetLayer(-1, LayerGroup.Darts) ' Set the Layer to Pant darts'
        gActiveCAD.SetColor(-1, colLBack) ' Set the Layer to Back pant marking like Blue '
        ' Find the dimensions for the waist length'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Find the first dart points
        Dim LDart1, Pt3, Pt0 As New modStructures.Point2d
        Dim RDart1, RDart2, LDart2, DartPt1, DartPt2 As New modStructures.Point2d
        Dim Dist1, Dist2 As Double
        Dim Rdart00, Ldart00, DartPt00 As New modStructures.Point2d
        Dim CenterWaist1, CenterWaist2 As New modStructures.Point2d

        Rdart00.X = CbWaistPt.X + udtSetting.BDartPosition
        Rdart00.Y = CbWaistPt.Y
        DartPt00.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt00.Y = CbWaistPt.Y - udtSetting.LBDartLength
        Ldart00.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        Ldart00.Y = CbWaistPt.Y
        Pt3.X = DartPt00.X
        Pt3.Y = Rdart00.Y
        Dist1 = LINELENGTH(Pt3, BSideWaist)
        ' Calculate the Waist dart placement'
        Locate(Pt3, BSideWaist, Dist1 / 3, CenterWaist1)
        ' The second and third darts are placed from CenterWaist1 and CenterWaist2 at thirds
        ' toward BSideWaist, with apexes 0.25 and 0.5 shorter.
        Locate(CenterWaist1, Rdart00, BDart / 2, RDart1)
        Locate(CenterWaist1, Rdart00, -(BDart / 2), LDart1)
        Locate(CenterWaist1, Rdart00, udtSetting.LBDartLength - (0.25), DartPt1)
        LinePt(CenterWaist1, DartPt1, udtSetting.LBDartLength - (0.25), gdRAngle, DartPt1)
        ' Second Dart Leg'
        Locate(CenterWaist1, BSideWaist, Dist1 / 3, CenterWaist2)
        Locate(CenterWaist2, RDart1, BDart / 2, RDart2)
        Locate(CenterWaist2, RDart1, -(BDart / 2), LDart2)
        Locate(CenterWaist2, RDart1, (udtSetting.LBDartLength - (0.5)), DartPt2)
        LinePt(CenterWaist2, DartPt2, udtSetting.LBDartLength - (0.5), gdRAngle, DartPt2)

        ' Dart 1'
        Dim Diff2 As Double
        ' Leg evening is applied to the second dart only, before rotation.
        Dist1 = LINELENGTH(LDart1, DartPt1)
        Dist2 = LINELENGTH(RDart1, DartPt1)
        Diff2 = Dist2 - Dist1
        Locate(LDart1, DartPt1, -Diff2, LDart1)

        '  Calculate angle of the waist
        dAngle = DEG2RAD(gdWildCutAngle)

        ' ANGLE DARTS BASED ON THE CURVE OF THE HIP'
        ' Waist Side'
        Dim Distance As Double
        Pt0.X = CbWaistPt.X + udtSetting.BDartPosition
        Pt0.Y = CbWaistPt.Y
        Distance = LINELENGTH(BSideHip, Pt0)
        LinePt(BSideHip, Pt0, Distance, -dAngle, CbDartPt)

        ' Waist Center'
        Distance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, Distance, -dAngle, CbWaistPt)

        '  Rdart00'
        Distance = LINELENGTH(BSideHip, Rdart00)
        ' All dart points and the side waist are turned about BSideHip by the same angle so the
        ' darts keep their shape.
        LinePt(BSideHip, Rdart00, Distance, -dAngle, Rdart00)
        '  RDart1'
        Distance = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, Distance, -dAngle, RDart1)
        '  RDart2'
        Distance = LINELENGTH(BSideHip, RDart2)
        LinePt(BSideHip, RDart2, Distance, -dAngle, RDart2)
        '  Ldart00'
        Distance = LINELENGTH(BSideHip, Ldart00)
        LinePt(BSideHip, Ldart00, Distance, -dAngle, Ldart00)
        '  LDart1'
        Distance = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, Distance, -dAngle, LDart1)
        '  LDart2'
        Distance = LINELENGTH(BSideHip, LDart2)
        LinePt(BSideHip, LDart2, Distance, -dAngle, LDart2)
        '  DartPt00'
        Distance = LINELENGTH(BSideHip, DartPt00)
        LinePt(BSideHip, DartPt00, Distance, -dAngle, DartPt00)
        '  DartPt1'
        Distance = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, Distance, -dAngle, DartPt1)
        '  DartPt2'
        Distance = LINELENGTH(BSideHip, DartPt2)
        LinePt(BSideHip, DartPt2, Distance, -dAngle, DartPt2)

        '  BackSideSeam'
        Distance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, Distance, -dAngle, BSideWaist)


        ' Draw the lines necessary for the darts'
        '  CStart to CbDartPt'
        AddLineBP(CbWaistPt, CbDartPt)
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        '  RDart00 to DartPt00 to Ldart00'
        DrawDartLeg(Rdart00, DartPt00)
        DrawDartLeg(Ldart00, DartPt00)

        ' Ldart00 to Rdart1
        AddLineBP(Ldart00, RDart1)
        WaistLen2 = LINELENGTH(Ldart00, RDart1)

        ' Rdart1 to DartPt1 to Ldart1'
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(LDart1, DartPt1)

        '  Ldart1 to RDart2'
        AddLineBP(LDart1, RDart2)
        WaistLen3 = LINELENGTH(LDart1, RDart2)

        ' Rdart2 to DartPt2 to Ldart2'
        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)

        '  Ldart2 to Bside waist'
        AddLineBP(LDart2, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart2, BSideWaist)

        ' Adjust the darts so that they start the highest at the waist'
        ' and gets longer as they reach the crotch'
        TrueFirstBackDart(Ldart00, Rdart00, CenterWaist1, DartPt00)
        TrueSecondBackDart(LDart1, RDart1, CenterWaist1, DartPt1)
        TrueThirdBackDart(LDart2, RDart2, CenterWaist2, DartPt2)
    End Sub

    ''' <summary>
    ''' Computes the first front dart points without drawing.
    ''' </summary>
    Friend Sub HistoricCalcOneFrontPantDartPoint(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d)
        Dim LegLength As Double

        ' Find the calculated dart from the input for the darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the points necessary for defining the dart on the waist'
        Dim Pt2 As New modStructures.Point2d
        Pt2.X = -(udtSetting.FDartPosition + FDart)
        Pt2.Y = CfWaistPt.Y
        LegLength = LINELENGTH(Pt2, FSideWaist) / 3
        ' Dart points are assigned'
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub

    ''' <summary>
    ''' Computes two front dart points without drawing. The second is centered a third of the way
    ''' from just past the first dart to the side waist.
    ''' </summary>
    Friend Sub HistoricCalcTwoFrontPantDartPoints(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)
        Dim DP1 As New modStructures.Point2d
        Dim LegLength As Double

        ' Find the calculated dart from the input for the darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the points necessary for defining the dart on the waist'
        Dim Pt2 As New modStructures.Point2d
        Pt2.X = -(udtSetting.FDartPosition + FDart)
        Pt2.Y = CfWaistPt.Y
        LegLength = LINELENGTH(Pt2, FSideWaist) / 3

        ' Calculate the points for the second set of darts'
        Locate(Pt2, FSideWaist, LegLength, DP1)
        Locate(DP1, Pt2, FDart / 2, RDart2)
        Locate(DP1, Pt2, -(FDart / 2), LDart2)
        ' The apex is LFDartLength along the line back to Pt2, then turned by -gdRAngle.
        Locate(DP1, Pt2, udtSetting.LFDartLength, DartPt2)
        LinePt(DP1, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        ' Dart points are assigned'
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub

    ''' <summary>
    ''' Computes the first back dart points without drawing.
    ''' </summary>
    Friend Sub HistoricCalcOneBackPantDartPoint(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d)
        Dim FP1 As New modStructures.Point2d
        Dim LegLength As Double

        ' Find the calculated dart from the input for the darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Find the first dart points'
        FP1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        FP1.Y = CbWaistPt.Y
        LegLength = LINELENGTH(FP1, BSideWaist) / 3

        ' Assign the dart points'
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

    End Sub

    ''' <summary>
    ''' Computes two back dart points without drawing. The second dart center is a third of the way
    ''' from just past the first dart to the back side waist.
    ''' </summary>
    Friend Sub HistoricCalcTwoBackPantDartPoints(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)
        Dim LegLength As Double

        ' Find the calculated dart from the input for the darts'
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Find the second dart points
        Dim DP0, CenterWaist As New modStructures.Point2d
        DP0.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        DP0.Y = CbWaistPt.Y
        LegLength = LINELENGTH(DP0, BSideWaist) / 3
        Locate(DP0, BSideWaist, LegLength, CenterWaist)
        Locate(CenterWaist, DP0, -(BDart / 2), RDart2)
        Locate(CenterWaist, DP0, BDart / 2, LDart2)

        ' Assign the dart points'
        DartPt2.X = CenterWaist.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        'ADJUST DARTLENGTHS FOR PERFECT MULTIPLES

        Dim Dist, Dist1, Diff1 As Double
        ' Evens the second dart's legs by moving RDart2 along its leg by the length difference.
        Dist1 = LINELENGTH(RDart2, DartPt2)
        Dist = LINELENGTH(LDart2, DartPt2)
        Diff1 = Dist - Dist1
        Locate(RDart2, DartPt2, -Diff1, RDart2)
    End Sub

    ''' <summary>
    ''' Makes no dimension call. It reads the module-level CbWaistPt, BSideWaist and BDart as the
    ''' last dimension call left them.
    ''' </summary>
    Friend Sub HistoricCalcThreeBackPantDartPoints(ByRef FSideWaist As modStructures.Point2d, ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d, ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d, ByRef RDart3 As modStructures.Point2d, ByRef LDart3 As modStructures.Point2d, ByRef DartPt3 As modStructures.Point2d)

        'Find the second & third dart points
        Dim BCenterWaist1, BCenterWaist2, FP1 As New modStructures.Point2d
        Dim LegLength As Double
        FP1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        FP1.Y = CbWaistPt.Y
        LegLength = LINELENGTH(FP1, BSideWaist) / 3
        ' The second dart center is a third in from just past the first dart; the third dart
        ' center is a third in from the side waist.
        Locate(BSideWaist, FP1, LegLength, BCenterWaist2)
        Locate(FP1, BSideWaist, LegLength, BCenterWaist1)
        Locate(BCenterWaist1, FP1, -(BDart / 2), RDart2)
        Locate(BCenterWaist1, FP1, BDart / 2, LDart2)
        Locate(BCenterWaist2, BSideWaist, -(BDart / 2), LDart3)
        Locate(BCenterWaist2, BSideWaist, BDart / 2, RDart3)

        ' Assign the dart points'
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y
        ' The second and third apexes lie straight below their centers at the full LBDartLength.
        DartPt2.X = BCenterWaist1.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength
        DartPt3.X = BCenterWaist2.X
        DartPt3.Y = CbWaistPt.Y - udtSetting.LBDartLength

        ' Make both legs of the second dart the same length'
        Dim Diff As Double
        Dim Dist, Dist2 As Double
        ' Evens the second dart's legs; the third dart's legs are left as placed.
        Dist = LINELENGTH(RDart2, DartPt2)
        Dist2 = LINELENGTH(LDart2, DartPt2)
        Diff = Dist2 - Dist
        Locate(RDart2, DartPt2, -Diff, RDart2)
    End Sub

    ''' <summary>
    ''' Front crotch extension for CrotchCut 3, looked up from HipCir. Example: 38 gives 2.0 and 45
    ''' gives 2.375.
    ''' </summary>
    Friend Function JEANSCROTCH() As Double

        ' The tests run in order with no exit, so the last match wins. A HipCir of 0 or below also
        ' passes the next test and returns 1.375.
        If udtMeas.HipCir = 0 Then JEANSCROTCH = 0
        If udtMeas.HipCir < 32 Then JEANSCROTCH = 1.375
        If udtMeas.HipCir >= 32 And udtMeas.HipCir < 33 Then JEANSCROTCH = 1.5
        If udtMeas.HipCir >= 33 And udtMeas.HipCir < 34 Then JEANSCROTCH = 1.625
        If udtMeas.HipCir >= 34 And udtMeas.HipCir < 35 Then JEANSCROTCH = 1.75
        If udtMeas.HipCir >= 35 And udtMeas.HipCir < 36 Then JEANSCROTCH = 1.875
        ' Steps are 1/8 per inch from 32 to 36, then 1/8 per 2 inches from 40 up. 36 up to 40 is
        ' one 4-inch band.
        If udtMeas.HipCir >= 36 And udtMeas.HipCir < 40 Then JEANSCROTCH = 2.0
        If udtMeas.HipCir >= 40 And udtMeas.HipCir < 42 Then JEANSCROTCH = 2.125
        If udtMeas.HipCir >= 42 And udtMeas.HipCir < 44 Then JEANSCROTCH = 2.25
        If udtMeas.HipCir >= 44 And udtMeas.HipCir < 46 Then JEANSCROTCH = 2.375
        If udtMeas.HipCir >= 46 And udtMeas.HipCir < 48 Then JEANSCROTCH = 2.5
        If udtMeas.HipCir >= 48 And udtMeas.HipCir < 50 Then JEANSCROTCH = 2.625
        If udtMeas.HipCir >= 50 And udtMeas.HipCir < 52 Then JEANSCROTCH = 2.75
        If udtMeas.HipCir >= 52 And udtMeas.HipCir < 54 Then JEANSCROTCH = 2.875
        If udtMeas.HipCir >= 54 And udtMeas.HipCir < 56 Then JEANSCROTCH = 3.0
        If udtMeas.HipCir >= 56 And udtMeas.HipCir < 58 Then JEANSCROTCH = 3.125
        If udtMeas.HipCir >= 58 And udtMeas.HipCir < 60 Then JEANSCROTCH = 3.25
        If udtMeas.HipCir >= 60 And udtMeas.HipCir < 62 Then JEANSCROTCH = 3.375
        If udtMeas.HipCir >= 62 And udtMeas.HipCir < 64 Then JEANSCROTCH = 3.5
        If udtMeas.HipCir >= 64 And udtMeas.HipCir < 66 Then JEANSCROTCH = 3.625
        If udtMeas.HipCir >= 66 And udtMeas.HipCir < 68 Then JEANSCROTCH = 3.75
        If udtMeas.HipCir >= 68 And udtMeas.HipCir < 70 Then JEANSCROTCH = 3.875
        ' Caps at 4.0 for any HipCir of 70 or more.
        If udtMeas.HipCir >= 70 Then JEANSCROTCH = 4.0
    End Function

    ''' <summary>
    ''' Draws the waist lines from the two dart legs to a point above their midpoint, then the dart
    ''' center line to the apex. MidDart is overwritten.
    ''' </summary>
    Friend Sub HistoricTrueFirstFrontDart(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef MidDart As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d)

        ' This routine takes the input from the drawn waist dart and adjusts the drawn
        ' waist dart so that the dart starts at the waistline and extends down towards the Crotch.
        ' The length of the dart is calculated from the midpoint between the waist and hip, and
        ' the crotchlength reflects the change in length of the dart.

        LocateMid(RDart1, LDart1, MidDart)
        ' Y grows upward in this layout, so this raises the dart peak an eighth above the
        ' waistline.
        MidDart.Y = MidDart.Y + 0.125
        AddLineBP(MidDart, RDart1)
        AddLineBP(MidDart, LDart1)
        DrawDartCenter(MidDart, DartPt1)

    End Sub

    Friend Sub HistoricTrueSecondFrontDart(ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef MidDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)

        ' This routine takes the input from the drawn waist dart and adjusts the drawn
        ' waist dart so that the dart starts at the waistline and extends down towards the Crotch.
        ' The length of the dart is calculated from the midpoint between the waist and hip, and
        ' the crotchlength reflects the change in length of the dart.

        LocateMid(RDart2, LDart2, MidDart2)
        ' Same eighth rise as the first front dart.
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)
        DrawDartCenter(MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Back dart version of the same peak and center line. MidDart2 is overwritten with the raised
    ''' midpoint.
    ''' </summary>
    Public Sub HistoricTrueFirstBackDart(ByRef RDart1 As modStructures.Point2d, ByRef LDart1 As modStructures.Point2d, ByRef MidDart2 As modStructures.Point2d, ByRef DartPt1 As modStructures.Point2d)

        ' This routine takes the input from the drawn waist dart and adjusts the drawn
        ' waist dart so that the dart starts at the waistline and extends down towards the Crotch.
        ' The length of the dart is calculated from the midpoint between the waist and hip, and
        ' the crotchlength reflects the change in length of the dart.

        ' Find centerline direction for all back darts'
        LocateMid(RDart1, LDart1, MidDart2)
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart1)
        AddLineBP(MidDart2, LDart1)
        DrawDartCenter(MidDart2, DartPt1)

    End Sub

    ''' <summary>
    ''' Same as HistoricTrueFirstBackDart. The caller's MidDart2 is replaced by the raised midpoint.
    ''' </summary>
    Public Sub HistoricTrueSecondBackDart(ByRef RDart2 As modStructures.Point2d, ByRef LDart2 As modStructures.Point2d, ByRef MidDart2 As modStructures.Point2d, ByRef DartPt2 As modStructures.Point2d)

        ' This routine takes the input from the drawn waist dart and adjusts the drawn
        ' waist dart so that the dart starts at the waistline and extends down towards the Crotch.
        ' The length of the dart is calculated from the midpoint between the waist and hip, and
        ' the crotchlength reflects the change in length of the dart.

        ' Find centerline direction for all back darts'
        LocateMid(RDart2, LDart2, MidDart2)
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)
        DrawDartCenter(MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Same peak construction for the third back dart. MidDart3 is overwritten.
    ''' </summary>
    Friend Sub HistoricTrueThirdBackDart(ByRef RDart3 As modStructures.Point2d, ByRef LDart3 As modStructures.Point2d, ByRef MidDart3 As modStructures.Point2d, ByRef DartPt3 As modStructures.Point2d)

        ' This routine takes the input from the drawn waist dart and adjusts the drawn
        ' waist dart so that the dart starts at the waistline and extends down towards the Crotch.
        ' The length of the dart is calculated from the midpoint between the waist and hip, and
        ' the crotchlength reflects the change in length of the dart.

        ' Find centerline direction for all back darts'
        LocateMid(RDart3, LDart3, MidDart3)
        MidDart3.Y = MidDart3.Y + 0.125
        AddLineBP(MidDart3, RDart3)
        AddLineBP(MidDart3, LDart3)
        DrawDartCenter(MidDart3, DartPt3)

    End Sub


End Module
