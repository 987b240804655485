Option Explicit On
Imports CADEngineCameo.NET
Imports DevExpress.Utils.About
Imports System.Math
Module modCalcPantDarts
    ''' <summary>
    ''' Shared scratch value: CalcFrontWaistLength, CalcBackWaistLength and DrawOneBackPantDart each
    ''' overwrite it with a third of a waist span; the Calc…PantDartPoint(s) routines declare a
    ''' local of the same name, so they leave this field alone.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Module scratch points: dpP0 holds the helper point 0.25 above a side hip for the side-seam
    ''' drop, and dpP1 holds the first back dart edge in DrawOneBackPantDart.
    ''' </summary>
    Dim dpP1 As Point2d, dpP0 As Point2d


    Dim FChest As Double
    Dim BChest As Double

    Dim RDart2, RDart3 As Point2d
    Dim LDart2, LDart3 As Point2d


    Dim RDart4 As Point2d
    Dim LDart4 As Point2d


    ''' <summary>
    ''' Receives the front crotch point whenever a routine passes it to GetPantDimensions as
    ''' FCrotchPt.
    ''' </summary>
    Dim CrotchPt As Point2d

    Dim BCrotchPt As Point2d

    Dim CfWaist, CbWaist As Point2d
    Dim CbWaistPt, CfWaistPt As Point2d

    Dim FSideWaist, BSideWaist As Point2d


    Dim CenterWaist As Point2d
    Dim SideHip As Point2d
    ''' <summary>
    ''' Back waist point at the first dart edge after the wild-cut re-placement; each wild-cut
    ''' routine draws the centre-back waist segment from CbWaistPt to this point.
    ''' </summary>
    Dim CbDartPt As Point2d
    ''' <summary>
    ''' gdWildCutAngle converted by DEG2RAD; every wild-cut routine rewrites it before use, so no
    ''' value carries over between calls.
    ''' </summary>
    Dim dAngle As Double

    Dim LeftTop As Point2d
    Dim LeftBot As Point2d
    Dim RightTop As Point2d
    Dim RightBot As Point2d


    Dim MidHip As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d

    Dim FSideHip As Point2d
    Dim BSideHip As Point2d

    ''' <summary>
    ''' Quarter hip with ease, shifted by SSMove; GetHip overwrites both in the bodysuit branch and
    ''' in the Wrap Pants steps of the drawing routines.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    ''' <summary>
    ''' For bodysuits these come from bust-point and torso dart settings; for garment types 1 and 6
    ''' GetPantDimensions replaces them with hip width minus grain.
    ''' </summary>
    Dim FCwd As Double
    Dim BCwd As Double

    ''' <summary>
    ''' Waist heights: Sideseam for the side waist, CFront and CBack for the centre waists; they are
    ''' equal except in the bodysuit branch.
    ''' </summary>
    Dim Sideseam As Double

    Dim CFront As Double
    Dim CBack As Double

    ''' <summary>
    ''' Crotch depth plus ease; both crotch points lie this far below their side waist.
    ''' </summary>
    Dim Crotch As Double
    Dim FGrain As Double
    Dim BGrain As Double

    Dim FHem As Double
    Dim BHem As Double

    Dim FCrotchExt As Double
    Dim BCrotchExt As Double

    Dim FDart As Double
    Dim BDart As Double
    Dim SDart As Double

    Dim CbDart As Double

    ''' <summary>
    ''' Waist lengths measured after the drop, with dart openings left out; compared against FWaist
    ''' and BWaist to rebalance darts.
    ''' </summary>
    Dim FWaistLen As Double
    Dim BWaistLen As Double

    ''' <summary>
    ''' Culotte waist lengths before any drop, kept so GetCulottePantDimensions can tell whether a
    ''' drop changed them.
    ''' </summary>
    Dim FWaistLenBefore As Double
    Dim BWaistLenBefore As Double


    Dim DartUptake As Double

    Dim nWaistInc As Double


    Dim BustAdj As Double

    ''' <summary>
    ''' Waist segment lengths between darts, shared scratch for the waist-length functions and every
    ''' drawing routine; each call overwrites them.
    ''' </summary>
    Dim WaistLen1 As Double
    Dim WaistLen2 As Double
    Dim WaistLen3 As Double
    Dim WaistLen4 As Double
    Dim WaistLen5 As Double

    ''' <summary>
    ''' Filled through the ByRef FMidCrotch and BMidCrotch parameters of GetPantDimensions when the
    ''' module fields are passed in.
    ''' </summary>
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d

    ''' <summary>
    ''' Computes every point and width of the basic pant draft and returns them through ByRef
    ''' parameters whose names shadow the module fields; FHip, BHip, FCwd, BCwd, Sideseam, CFront,
    ''' CBack, Crotch, FWaistLen and BWaistLen are written straight to module fields. Steps run in a
    ''' fixed order: widths, crotch extensions, thigh check, grain, hem, dart uptake, waist and
    ''' crotch points, waist drop, then the Slacks dart rebalance, which must come after the drop
    ''' because it measures the dropped waist.
    ''' </summary>
    Sub GetPantDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FMidHip As Point2d, ByRef BMidHip As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FMidCrotch As Point2d, ByRef BMidCrotch As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)


        ' A zero LowWaist is replaced by the waist measurement and stored back in udtSetting, so
        ' CalcPantDartUptake and every later call see the filled value.
        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir

        Dim temp, TotalBodyWidth As Double

        Select Case udtStyleText.UStyle

            ' Bodysuits and jumpsuits take their widths from GetHip and GetWaist and set CFront
            ' and CBack 0.125 and 0.25 below Sideseam, so the centre waists sit slightly lower
            ' than the side.
            Case "Bodysuit", "Jumpsuit"

                GetHip(FHip, BHip) 'modDartCalculations
                GetWaist(FWaist, BWaist) 'modDartCalculations

                FCwd = udtMeas.BustPoint

                BCwd = udtSetting.BTorsoDartPosition

                Sideseam = gdSideseam
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25

            Case Else

                ' Each panel gets a quarter of waist plus ease. Example: LowWaist 30 and WaistEase
                ' 2 give 8 for both FWaist and BWaist.
                FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
                BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

                ' SSMove moves width from back to front when positive and from front to back when
                ' negative; both branches add SSMove to the front and take it from the back, so
                ' FWaist + BWaist never changes. Example: 8 and 8 with SSMove -0.5 become 7.5 and
                ' 8.5.
                If udtSetting.SSMove = 0 Then

                ElseIf udtSetting.SSMove > 0 Then

                    FWaist += udtSetting.SSMove
                    BWaist -= udtSetting.SSMove

                ElseIf udtSetting.SSMove < 0 Then

                    FWaist += udtSetting.SSMove
                    BWaist += Abs(udtSetting.SSMove)

                End If

                ' Hip follows the same quarter-plus-shift rule. Example: HipCir 38, HipEase 2 and
                ' SSMove 0.25 give FHip 10.25 and BHip 9.75.
                FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

                If udtSetting.SSMove = 0 Then

                ElseIf udtSetting.SSMove > 0 Then

                    FHip += udtSetting.SSMove
                    BHip -= udtSetting.SSMove

                ElseIf udtSetting.SSMove < 0 Then

                    FHip += udtSetting.SSMove
                    BHip += Abs(udtSetting.SSMove)

                End If

                ' Outside bodysuits all three waist heights equal gdSideseam, so the waist line
                ' starts level before any drop.
                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront

        End Select

        ' The final hip widths are published to globals so other code can read the panel widths
        ' used here.
        gdFrontHip = FHip
        gdBackHip = BHip

        ' Each crotch extension is a hip fraction (gdFCrotch, gdBCrotch) plus the user's
        ' extension. The back loses 0.75 for leggings, slacks and unlisted cuts, 1 for jeans and
        ' nothing for shapewear; the jeans front uses the JEANSCROTCH table instead of the hip
        ' fraction.
        Select Case udtStyle.CrotchCut

            Case 1 'LEGGINGS

                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt

            Case 2 'SHAPEWEAR

                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch + udtSetting.BCrotchExt

            Case 3 'JEANS

                FCrotchExt = JEANSCROTCH() + udtSetting.FCrotchExt

                BCrotchExt = BHip * gdBCrotch - 1 + udtSetting.BCrotchExt

            Case 4 'Slacks

                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt

            Case Else

                FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
                BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt

        End Select

        'Front + Back Hip and Crotch Extension

        TotalBodyWidth = FHip + BHip + (FCrotchExt + BCrotchExt)

        ' Both hips plus both crotch extensions must reach the thigh circumference plus an
        ' allowance (2.5 leggings, 3.5 shapewear and others, 2.0 jeans); a shortfall is split
        ' equally over the two extensions. Example: hips 10 + 10 and extensions 2 + 3 make 25;
        ' leggings with thigh 24 need 26.5, temp is -1.5, each extension gains 0.75 and the total
        ' becomes exactly 26.5.
        Select Case udtStyle.CrotchCut

            Case 1

                temp = (TotalBodyWidth - (gdThighCir + 2.5))

                If TotalBodyWidth < gdThighCir + 2.5 Then

                    ' temp is negative whenever this If runs, so Abs(temp / 2) is half the
                    ' shortfall; a width already at or above the minimum is left unchanged.
                    FCrotchExt = FCrotchExt + Abs(temp / 2)
                    BCrotchExt = BCrotchExt + Abs(temp / 2)

                End If


            Case 2

                temp = (TotalBodyWidth - (gdThighCir + 3.5))

                If TotalBodyWidth < gdThighCir + 3.5 Then

                    FCrotchExt = FCrotchExt + Abs(temp / 2)
                    BCrotchExt = BCrotchExt + Abs(temp / 2)

                End If

            Case 3

                temp = (TotalBodyWidth - (gdThighCir + 2.0))

                If TotalBodyWidth < gdThighCir + 2.0 Then

                    FCrotchExt = FCrotchExt + Abs(temp / 2)
                    BCrotchExt = BCrotchExt + Abs(temp / 2)

                End If

            Case Else

                temp = TotalBodyWidth - (gdThighCir + 3.5)

                If TotalBodyWidth < gdThighCir + 3.5 Then

                    FCrotchExt = FCrotchExt + Abs(temp / 2)
                    BCrotchExt = BCrotchExt + Abs(temp / 2)

                End If

        End Select

        ' The front grain line sits halfway across front hip plus crotch extension; the trailing +
        ' 0 adds nothing. Example: FHip 10 and FCrotchExt 2.75 give 6.375.
        FGrain = (FHip + FCrotchExt) / 2 + 0 '/2 is 1:1 ratio

        ' The gdBodyWidth terms cancel, leaving (BHip + BCrotchExt) / 2, the same rule as the
        ' front. Example: BHip 10 and BCrotchExt 3.75 give 6.875.
        BGrain = ((gdBodyWidth + BCrotchExt) - (gdBodyWidth - BHip)) / 2 + 0

        ' Garment types 1 and 6 set FCwd and BCwd to the hip width left beside the grain line:
        ' FHip 10 with FGrain 6.375 gives FCwd 3.625. Other types keep their earlier values.
        Select Case giGarmentType

            Case 1, 6
                'Double Hip Modifications
                FCwd = FHip - FGrain
                BCwd = BHip - BGrain

        End Select

        ' Each hem gets half the hem circumference, front 0.25 narrower and back 0.25 wider, then
        ' the SSMove shift. Example: PantHemCir 16 gives 7.75 and 8.25 before the shift.
        FHem = udtSetting.PantHemCir / 2 - 0.25
        BHem = udtSetting.PantHemCir / 2 + 0.25

        If udtSetting.SSMove = 0 Then

        ElseIf udtSetting.SSMove > 0 Then

            FHem += udtSetting.SSMove
            BHem -= udtSetting.SSMove

        ElseIf udtSetting.SSMove < 0 Then

            FHem += udtSetting.SSMove
            BHem += Abs(udtSetting.SSMove)

        End If

        ' Dart widths depend only on measurements, settings and SSMove, so they are ready before
        ' the waist points below use FDart, BDart and SDart.
        CalcPantDartUptake(FDart, BDart, SDart)


        Select Case udtStyleText.UStyle
            Case "Bodysuit", "Jumpsuit"

                ' Bodysuit waist points sit on gdSideseam with no dart or side intake: centre
                ' front at X 0, centre back at -gdBodyWidth, and each side waist its waist width
                ' in from its centre.
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam

                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam

                FSideWaist.X = -FWaist
                FSideWaist.Y = gdSideseam

                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = gdSideseam

                ' Both crotch points lie Crotch below their side waist; the front one sits at
                ' positive X past centre front, the back one past -gdBodyWidth.
                Crotch = gdCrotchDepth + udtSetting.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                ' Bodysuit mid-hip points sit only half the hip depth below the waist, on each
                ' centre line.
                FMidHip.X = 0
                FMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)

                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)


            Case Else

                ' Centre front starts at -FDart and centre back BDart in from -gdBodyWidth; each
                ' side waist is SDart in from its side hip. Example: FHip 10 and SDart 0.9 give
                ' FSideWaist.X -9.1 above FSideHip.X -10.
                CfWaistPt.X = -FDart
                CfWaistPt.Y = CFront

                CbWaistPt.X = -(gdBodyWidth - BDart)
                CbWaistPt.Y = CBack

                FSideWaist.X = -(FHip - SDart)
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
                BSideWaist.Y = Sideseam


                Crotch = gdCrotchDepth + udtSetting.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch


                ' Mid-hip points sit a full HipDepth below side waist; the back one copies
                ' CbWaistPt.X, which already includes the BDart offset.
                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth 'Locate midhip point

                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth

        End Select

        ' Side hip points mark the full hip width HipDepth below side waist; they anchor the
        ' side-seam drop and the later mid-hip relocation.
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth


        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth


        ' Only Slacks and Knit Pants drop the waist. Any non-zero CfDrop or CbDrop, negative
        ' included, goes to Locate with the waist point and its mid-hip point, and the result is
        ' written back into the waist point.
        Select Case udtStyleText.UStyle
            Case "Slacks", "Knit Pants"

                'Drop Waist
                If Not (udtSetting.CfDrop = 0) Then

                    Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)

                End If

                If Not (udtSetting.CbDrop = 0) Then

                    Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)

                End If

                ' The X values are equal only when SDart is zero, which puts side waist straight
                ' above side hip; then the drop is a plain Y shift. Otherwise LocatePtArc gets
                ' side waist, a helper point 0.25 above side hip, the side hip and SsDrop, and
                ' writes the side waist.
                If FSideWaist.X = FSideHip.X Then

                    If Not (udtSetting.SsDrop = 0) Then

                        FSideWaist.Y -= udtSetting.SsDrop

                        BSideWaist.Y -= udtSetting.SsDrop

                    End If

                Else

                    If Not (udtSetting.SsDrop = 0) Then

                        ' dpP0 is module scratch and is rebuilt from the back side hip before the
                        ' second call, so the front helper point is not reused for the back.
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y + 0.25
                        LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)

                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y + 0.25
                        LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)

                    End If

                End If

        End Select


        Select Case udtStyleText.UStyle


            ' Bodysuit mid-crotch points come from mid-hip and waist with a -0.25 distance; the
            ' Slacks branch below derives them the same way, but only after moving mid-hip.
            Case "Bodysuit", "Jumpsuit"

                'Pant part of body suit
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

            Case "Slacks", "Knit Pants"

                ' Waist lengths are remeasured after the drop with dart openings left out; both
                ' calls also overwrite LegLength and WaistLen1 to WaistLen4.
                FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
                BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

                ' The test uses exact Double equality, so any difference at all sends control into
                ' the rebalance.
                If FWaistLen = FWaist And BWaistLen = BWaist Then

                Else

                    ' Surplus or shortfall of front waist is shared equally across the front
                    ' darts. Example: FWaistLen 8.3, FWaist 8 and two darts grow each FDart by
                    ' 0.15. Without front darts the whole difference becomes FDart and centre
                    ' front moves by it toward negative X.
                    If udtStyle.NumFWaistDarts > 0 Then

                        FDart += (FWaistLen - FWaist) / udtStyle.NumFWaistDarts

                    Else

                        FDart = FWaistLen - FWaist
                        CfWaistPt.X -= FDart

                    End If


                    ' The back is rebalanced only when back darts exist. With none,
                    ' CalcBackWaistLength returns 0, the If is skipped, and BDart and CbWaistPt
                    ' stay as they are.
                    If udtStyle.NumBWaistDarts > 0 Then

                        BDart += (BWaistLen - BWaist) / udtStyle.NumBWaistDarts

                    End If

                End If

                ' Mid-hip is re-placed from the side hip at distance FHip (BHip for the back),
                ' then mid-crotch from the new mid-hip; the order matters because each mid-crotch
                ' call reads the updated mid-hip.
                Locate(FSideHip, FMidHip, FHip, FMidHip)

                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)

                Locate(BSideHip, BMidHip, BHip, BMidHip)

                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

                ' The user's crotch width and height offsets move mid-hip and mid-crotch by the
                ' same amounts, so their spacing is kept.
                FMidHip.X += udtSetting.FCrotchWidth
                FMidHip.Y += udtSetting.FCrotchHeight

                FMidCrotch.X += udtSetting.FCrotchWidth
                FMidCrotch.Y += udtSetting.FCrotchHeight

                BMidHip.X += udtSetting.BCrotchWidth
                BMidHip.Y += udtSetting.BCrotchHeight

                BMidCrotch.X += udtSetting.BCrotchWidth
                BMidCrotch.Y += udtSetting.BCrotchHeight

        End Select

    End Sub


    ''' <summary>
    ''' Re-places CbWaistPt and BSideWaist through LinePt about BSideHip with the negated wild-cut
    ''' angle, passing each point's current distance from BSideHip as the length; both results are
    ''' written back to the caller. Only these two points move here; the wild-cut drawing routines
    ''' repeat the same step for every dart point they build.
    ''' </summary>
    Sub CalculateWildCut(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d, BSideHip As Point2d)

        dAngle = DEG2RAD(gdWildCutAngle)

        Dim lenBuf As Double = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, lenBuf, -dAngle, CbWaistPt)

        lenBuf = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, lenBuf, -dAngle, BSideWaist)

    End Sub

    ''' <summary>
    ''' Returns the front waist length with dart openings left out, for zero to three front darts;
    ''' any other count leaves FWaistL at 0 and returns 0. dpE1 is the far edge of the first dart; a
    ''' second dart is centred a third of the way from dpE1 to side waist and a third dart a third
    ''' back from the side. Its ByRef arguments are read but never assigned; the module fields
    ''' LegLength and WaistLen1 to WaistLen4 are overwritten.
    ''' </summary>
    Function CalcFrontWaistLength(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FDart As Double) As Double


        Dim FWaistL As Double
        Dim dpP2, dpP3, dpN1, dpN2, dpN3, dpN4, dpP4, dpP5, dpE1 As Point2d

        dpE1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        dpE1.Y = CfWaistPt.Y

        ' Example: dpE1.X -4 and FSideWaist.X -9 on the same Y give LegLength 5 / 3.
        LegLength = LINELENGTH(dpE1, FSideWaist) / 3

        Select Case udtStyle.NumFWaistDarts

            Case 0

                'Waist Side of Body
                FWaistL = LINELENGTH(CfWaistPt, FSideWaist)

            Case 1

                ' Example: CfWaistPt.X 0, FDartPosition 3, FDart 1 and FSideWaist.X -9 on one Y
                ' give WaistLen1 3 and WaistLen2 5, a total of 8 against a straight length of 9,
                ' so exactly the dart width drops out.
                dpP2.X = CfWaistPt.X - udtSetting.FDartPosition
                dpP2.Y = CfWaistPt.Y

                dpP3.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                dpP3.Y = CfWaistPt.Y

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CfWaistPt, dpP2)
                WaistLen2 = LINELENGTH(dpP3, FSideWaist)

                FWaistL = WaistLen1 + WaistLen2

            Case 2

                dpP2.X = CfWaistPt.X - udtSetting.FDartPosition
                dpP2.Y = CfWaistPt.Y

                dpP3.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                dpP3.Y = CfWaistPt.Y

                ' dpP4 is placed LegLength from dpE1 toward the side; dpN1 and dpN2 come from
                ' opposite signs of FDart/2 about it, so the second opening is skipped like the
                ' first.
                Locate(dpE1, FSideWaist, LegLength, dpP4)

                Locate(dpP4, dpE1, FDart / 2, dpN1)
                Locate(dpP4, dpE1, -(FDart / 2), dpN2)

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CfWaistPt, dpP2)
                WaistLen2 = LINELENGTH(dpP3, dpN1)
                WaistLen3 = LINELENGTH(dpN2, FSideWaist)

                FWaistL = WaistLen1 + WaistLen2 + WaistLen3

            Case 3

                dpP2.X = CfWaistPt.X - udtSetting.FDartPosition
                dpP2.Y = CfWaistPt.Y

                dpP3.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
                dpP3.Y = CfWaistPt.Y

                Locate(dpE1, FSideWaist, LegLength, dpP4)

                Locate(dpP4, dpE1, FDart / 2, dpN1)
                Locate(dpP4, dpE1, -(FDart / 2), dpN2)

                ' dpP5 is placed LegLength back from the side waist toward dpE1, giving the third
                ' dart the same spacing from the side as the second has from dpE1.
                Locate(FSideWaist, dpE1, LegLength, dpP5)

                Locate(dpP5, dpE1, FDart / 2, dpN3)
                Locate(dpP5, dpE1, -(FDart / 2), dpN4)

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CfWaistPt, dpP2)
                WaistLen2 = LINELENGTH(dpP3, dpN1)
                WaistLen3 = LINELENGTH(dpN2, dpN3)
                WaistLen4 = LINELENGTH(dpN4, FSideWaist)

                FWaistL = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

        End Select

        Return FWaistL

    End Function

    ''' <summary>
    ''' Back counterpart of CalcFrontWaistLength, working toward positive X from CbWaistPt. Case 0
    ''' assigns nothing, so with no back darts the function returns 0; counts above 3 also return 0.
    ''' Its ByRef arguments are read but never assigned.
    ''' </summary>
    Function CalcBackWaistLength(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BDart As Double) As Double


        Dim BWaistL As Double
        Dim dpP2, dpP3, dpN1, dpN2, dpN3, dpN4, dpP4, dpP5, dpE1 As Point2d


        ' dpE1 is the far edge of the first back dart: BDartPosition plus BDart in from centre
        ' back.
        dpE1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        dpE1.Y = CbWaistPt.Y

        LegLength = LINELENGTH(dpE1, BSideWaist) / 3

        Dim delta As Double

        Select Case udtStyle.NumBWaistDarts

            Case 0

            Case 1

                dpP3.X = CbWaistPt.X + udtSetting.BDartPosition
                dpP3.Y = CbWaistPt.Y

                dpP2.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                dpP2.Y = CbWaistPt.Y

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CbWaistPt, dpP3)
                WaistLen2 = LINELENGTH(dpP2, BSideWaist)

                BWaistL = WaistLen1 + WaistLen2

            Case 2

                Locate(dpE1, BSideWaist, LegLength, dpP4)

                ' The second dart's edges come from -BDart/2 and +BDart/2 about dpP4. dp lies
                ' straight below dpP4 at LBDartLength under the waist, and dpN1 is moved along
                ' dpN1–dp by dist1 - dist2, the difference between the two legs measured to dp.
                delta = -(BDart / 2)
                Locate(dpP4, dpE1, delta, dpN1)

                delta = BDart / 2
                Locate(dpP4, dpE1, delta, dpN2)

                Dim dp As Point2d : dp.X = dpP4.X : dp.Y = CbWaistPt.Y - udtSetting.LBDartLength
                Dim dist1 As Double = LINELENGTH(dpN1, dp)
                Dim dist2 As Double = LINELENGTH(dpN2, dp)
                Dim centertodip As Double = dist2 - dist1
                Dim dart = -centertodip
                Locate(dpN1, dp, dart, dpN1)

                dpP3.X = CbWaistPt.X + udtSetting.BDartPosition
                dpP3.Y = CbWaistPt.Y

                dpP2.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                dpP2.Y = CbWaistPt.Y

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CbWaistPt, dpP3)
                WaistLen2 = LINELENGTH(dpP2, dpN2)
                WaistLen3 = LINELENGTH(dpN1, BSideWaist)

                BWaistL = WaistLen1 + WaistLen2 + WaistLen3


            Case 3

                Locate(dpE1, BSideWaist, LegLength, dpP4)

                delta = -(BDart / 2)
                Locate(dpP4, dpE1, delta, dpN1)

                delta = BDart / 2
                Locate(dpP4, dpE1, delta, dpN2)

                Dim dp As Point2d : dp.X = dpP4.X : dp.Y = CbWaistPt.Y - udtSetting.LBDartLength
                Dim dist1 As Double = LINELENGTH(dpN1, dp)
                Dim dist2 As Double = LINELENGTH(dpN2, dp)
                Dim centertodip As Double = dist2 - dist1
                Dim dart = -centertodip
                Locate(dpN1, dp, dart, dpN1)


                ' The third dart's edges use BSideWaist, not dpE1, as the second point given to
                ' Locate, while its centre dpP5 is placed from the side back toward dpE1.
                Locate(BSideWaist, dpE1, LegLength, dpP5)

                Locate(dpP5, BSideWaist, -(BDart / 2), dpN3)

                Locate(dpP5, BSideWaist, (BDart / 2), dpN4)

                dpP3.X = CbWaistPt.X + udtSetting.BDartPosition
                dpP3.Y = CbWaistPt.Y

                dpP2.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                dpP2.Y = CbWaistPt.Y

                'Waist Side of Body
                WaistLen1 = LINELENGTH(CbWaistPt, dpP3)
                WaistLen2 = LINELENGTH(dpP2, dpN2)
                WaistLen3 = LINELENGTH(dpN1, dpN3)
                WaistLen4 = LINELENGTH(dpN4, BSideWaist)

                BWaistL = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

        End Select

        Return BWaistL


    End Function


    ''' <summary>
    ''' Culotte counterpart of GetPantDimensions: fixed crotch formulas with no CrotchCut or thigh
    ''' check, FCwd and BCwd always set, centre front at X 0 and centre back at -gdBodyWidth with no
    ''' dart offset, and only positive drops applied. CrotchPt and BCrotchPt use half the hip less
    ''' 0.75 plus the user's extension. The CfDrop and CbDrop steps read module FMidHip and BMidHip,
    ''' which this routine never sets, so they hold what the last GetPantDimensions-based call left
    ''' there.
    ''' </summary>
    Sub GetCulottePantDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef CrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        ' The SSMove branches are spelled out with explicit sums but shift width exactly as in
        ' GetPantDimensions, keeping FWaist + BWaist and FHip + BHip constant.
        FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
        BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

        If udtSetting.SSMove = 0 Then

        ElseIf udtSetting.SSMove > 0 Then

            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist - udtSetting.SSMove

        ElseIf udtSetting.SSMove < 0 Then

            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist + Abs(udtSetting.SSMove)

        End If


        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        If udtSetting.SSMove = 0 Then

        ElseIf udtSetting.SSMove > 0 Then

            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove

        ElseIf udtSetting.SSMove < 0 Then

            FHip += udtSetting.SSMove
            BHip += Abs(udtSetting.SSMove)

        End If


        CFront = gdSideseam
        CBack = gdSideseam
        Sideseam = CFront


        'Front Crotch Credit

        FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt

        ' The back extension always takes the 0.75 reduction, like the leggings, slacks and
        ' default cuts of GetPantDimensions.
        BCrotchExt = BHip * gdBCrotch - 0.75 + udtSetting.BCrotchExt


        'Track Seam for Shaping

        FGrain = (FHip + FCrotchExt) / 2

        ' The gdBodyWidth terms cancel here too, so BGrain is (BHip + BCrotchExt) / 2.
        BGrain = ((gdBodyWidth + BCrotchExt) - (gdBodyWidth - BHip)) / 2

        'Double Hip Modifications
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain

        FHem = udtSetting.PantHemCir / 2 - 0.25
        BHem = udtSetting.PantHemCir / 2 + 0.25

        If udtSetting.SSMove = 0 Then

        ElseIf udtSetting.SSMove > 0 Then

            FHem += udtSetting.SSMove
            BHem -= udtSetting.SSMove

        ElseIf udtSetting.SSMove < 0 Then

            FHem += udtSetting.SSMove
            BHem += Abs(udtSetting.SSMove)

        End If

        CalcPantDartUptake(FDart, BDart, SDart)

        'Front Waist Point

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront

        'Back Waist Point

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = Sideseam

        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = Sideseam


        'Front Crotch Point

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        ' The crotch point uses the user's FCrotchExt setting, not the computed FCrotchExt.
        ' Example: FHip 10 and a setting of 0.5 give X = 5 - 0.75 + 0.5 = 4.75.
        CrotchPt.X = FHip / 2 - 0.75 + udtSetting.FCrotchExt

        CrotchPt.Y = FSideWaist.Y - Crotch


        'Back Crotch Point

        BCrotchPt.X = -(gdBodyWidth + (BHip / 2 - 0.75) + udtSetting.BCrotchExt)
        BCrotchPt.Y = BSideWaist.Y - Crotch


        'Front Side Hip Point

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth


        'Back Side Hip Point

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth


        ' Lengths are measured before the drops so the comparison below can tell whether any drop
        ' moved a waist point; drops at zero or below leave the points where they are.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        'Drop Waist
        If udtSetting.CfDrop > 0 Then

            Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)

        End If

        If udtSetting.CbDrop > 0 Then

            Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)

        End If

        ' The culotte side drop moves each side waist toward its side hip with Locate, instead of
        ' the arc step GetPantDimensions uses.
        If udtSetting.SsDrop > 0 Then

            Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)

            Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)

        End If

        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

        ' If either waist length changed, even slightly, CalcPantDartUptake runs again and
        ' rewrites FDart, BDart and SDart.
        If FWaistLen = FWaistLenBefore And BWaistLen = BWaistLenBefore Then

        Else
            'Set Waist Angle Dart Uptake
            CalcPantDartUptake(FDart, BDart, SDart)

        End If

    End Sub


    ''' <summary>
    ''' Derives dart widths from half-body hip minus waist: Uptake is half of (hip + ease) minus
    ''' half of (waist + ease), using WaistCir for garment type 5 and LowWaist otherwise. SSMove
    ''' picks three shares that add up to 1.0 in every branch (0.3/0.3/0.4, 0.4/0.2/0.4,
    ''' 0.2/0.4/0.4); front darts use PantAmt, back darts FSideAmt and the side BSideAmt. Results
    ''' are rounded to three decimals with Math.Round.
    ''' </summary>
    Sub CalcPantDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        'Garment difference
        Dim Uptake, PantAmt, FSideAmt, BSideAmt As Double

        Select Case giGarmentType

            Case 5
                'Reduce Uptake for Jeans

                Uptake = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)

            Case Else

                Uptake = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2)

        End Select


        ' Example: HipCir 40, HipEase 2, LowWaist 32 and WaistEase 1 give Uptake 21 - 16.5 = 4.5;
        ' with SSMove 0 and one front dart FDart is 4.5 × 0.3 / 2 = 0.675.
        If udtSetting.SSMove = 0 Then

            PantAmt = 0.3
            FSideAmt = 0.3
            BSideAmt = 0.4

        ElseIf udtSetting.SSMove < 0 Then

            PantAmt = 0.4
            FSideAmt = 0.2
            BSideAmt = 0.4

        ElseIf udtSetting.SSMove > 0 Then

            PantAmt = 0.2
            FSideAmt = 0.4
            BSideAmt = 0.4

        End If


        ' Each width divides by the dart count plus one, so two front darts in the example get 4.5
        ' × 0.3 / 3 = 0.45 each. With zero darts the If is skipped and the ByRef value passed in
        ' is kept.
        If udtStyle.NumFWaistDarts > 0 Then FDart = Round(Uptake * PantAmt / (udtStyle.NumFWaistDarts + 1), 3)

        If udtStyle.NumBWaistDarts > 0 Then BDart = Round(Uptake * FSideAmt / (udtStyle.NumBWaistDarts + 1), 3)

        ' The side share is halved because GetPantDimensions takes SDart in at both the front and
        ' back side waist. Example: 4.5 × 0.4 / 2 = 0.9.
        SDart = Round(Uptake * BSideAmt / (2), 3)


    End Sub

    ''' <summary>
    ''' Draws the front waist with one dart. It refreshes the module draft through GetPantDimensions
    ''' (the caller's FSideWaist is filled too), builds the dart from CfWaistPt, FDartPosition,
    ''' FDart and LFDartLength, draws the waist segments and dart legs, and stores the waist length
    ''' without the dart opening in gdFWaistLength. LWaist 5 or 11 draws waist segments with
    ''' DrawMarkings instead of AddLineBP.
    ''' </summary>
    Sub DrawOneFrontPantDart(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)

        Dim Fold, Slide As Point2d

        'Split Front Waist Dart

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        'Right side of Front Waist Dart Point
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Dart Point
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        ' Example: CfWaistPt.X -0.675, FDartPosition 3 and FDart 0.675 give RDart1.X -3.675,
        ' DartPt1.X -4.0125 and LDart1.X -4.35; DartPt1 lies LFDartLength below the waist line.
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength


        'Left Side of Front Waist Dart Point
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CfWaistPt, RDart1)

        Else

            AddLineBP(CfWaistPt, RDart1)

        End If

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        ' Both legs end at DartPt1, and DartPt1 is centred between the edges, so the two legs are
        ' equal in length.
        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(DartPt1, LDart1)

        Select Case udtStyleText.LStyle

            ' Wrap Pants widens the front: after GetHip refreshes FHip, side hip moves half of
            ' FHip further toward negative X and side waist takes the same X. Example: FSideHip.X
            ' -10 and FHip 10 give -15. This runs before the last segment is drawn and measured,
            ' so gdFWaistLength includes the extension.
            Case "Wrap Pants"

                GetHip(FHip, BHip)

                FSideHip.X = -(Abs(FSideHip.X) + FHip / 2)

                FSideWaist.X = FSideHip.X


        End Select

        Slide.X = FSideWaist.X + 0.25
        Slide.Y = FSideWaist.Y - 0.05

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart1, FSideWaist)

        Else

            AddLineBP(LDart1, FSideWaist)

        End If

        ' The dart opening between RDart1 and LDart1 is left out, so gdFWaistLength is the sewn
        ' waist length.
        gdFWaistLength = WaistLen1 + LINELENGTH(LDart1, FSideWaist)


        'Locate True Center of First Front Dart
        TrueFirstFrontDart(RDart1, LDart1, Fold, DartPt1)

    End Sub

    ''' <summary>
    ''' Front with two darts: the first as in DrawOneFrontPantDart, the second centred midway
    ''' between the first dart's top centre and side waist, equally wide, with a leg 0.25 shorter.
    ''' Three waist segments are summed into gdFWaistLength. TrueFirstFrontDart and
    ''' TrueSecondFrontDart both receive TopDartCenterpoint ByRef and pass it to LocateMid, so they
    ''' run last, after every other use of that point.
    ''' </summary>
    Sub DrawTwoFrontPantDarts(ByRef CenterWaist As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Dim t As Point2d

        'Split Front Waist Dart

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        'Right side of Front Waist Dart Point

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Dart Point

        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Left Side of Front Waist Dart Point


        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y


        ' TopDartpoint is DartPt1's X raised to the waist line, i.e. the middle of the first
        ' dart's opening.
        Dim TopDartpoint As Point2d
        TopDartpoint.X = DartPt1.X
        TopDartpoint.Y = LDart1.Y

        Dim TopDartCenterpoint As Point2d
        LocateMid(TopDartpoint, FSideWaist, TopDartCenterpoint)

        ' Opposite signs of FDart/2 about TopDartCenterpoint give the second dart's two edges, so
        ' it has the same width as the first.
        Locate(TopDartCenterpoint, LDart1, FDart / 2, RDart2)

        Locate(TopDartCenterpoint, LDart1, -(FDart / 2), LDart2)

        ' DartPt2 is first placed LFDartLength - 0.25 from the centre, then LinePt re-places it at
        ' that length with -gdRAngle from the centre line, giving a leg 0.25 shorter than the
        ' first dart's.
        Locate(TopDartCenterpoint, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)

        LinePt(TopDartCenterpoint, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)


        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CfWaistPt, RDart1)

        Else

            AddLineBP(CfWaistPt, RDart1)

        End If
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(DartPt1, LDart1)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart1, RDart2)

        Else

            AddLineBP(LDart1, RDart2)

        End If
        ' This segment runs between the two darts, so WaistLen2 skips both openings.
        WaistLen2 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)

        DrawDartLeg(LDart2, DartPt2)

        Select Case udtStyleText.LStyle

            Case "Wrap Pants"

                GetHip(FHip, BHip)

                FSideHip.X = -(Abs(FSideHip.X) + FHip / 2)

                FSideWaist.X = FSideHip.X


        End Select

        t.X = FSideWaist.X + 0.25
        t.Y = FSideWaist.Y - 0.05

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart2, FSideWaist)

        Else

            AddLineBP(LDart2, FSideWaist)

        End If

        gdFWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(LDart2, FSideWaist)


        TrueFirstFrontDart(RDart1, LDart1, TopDartCenterpoint, DartPt1)

        TrueSecondFrontDart(RDart2, LDart2, TopDartCenterpoint, DartPt2)

    End Sub

    ''' <summary>
    ''' Front with three darts: the span from the first dart's top centre to side waist is cut into
    ''' thirds, centring the second dart on the first third (Fold) and the third dart on the second
    ''' (TopLDart2), with legs LFDartLength - 0.25 and - 0.5. Example: a span of 6 puts the centres
    ''' 2 and 4 from the first dart's top.
    ''' </summary>
    Sub DrawThreeFrontPantDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)

        Dim Fold, TopLDart2 As Point2d

        'Split Front Waist Dart


        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        'Right side of Front First Waist Dart Point

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Front First Waist Dart Point

        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Left Side of Front First Waist Dart Point

        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y


        Dim TopDartpoint As Point2d
        TopDartpoint.X = DartPt1.X
        TopDartpoint.Y = LDart1.Y


        'Locate Fold
        Dim TopDartpointtosidewaist As Double = LINELENGTH(TopDartpoint, FSideWaist)

        ' The one-third distance is measured once and reused for both later darts, so both steps
        ' are equal even after points move.
        Locate(TopDartpoint, FSideWaist, TopDartpointtosidewaist / 3, Fold)

        Locate(Fold, LDart1, FDart / 2, RDart2)

        Locate(Fold, LDart1, -(FDart / 2), LDart2)

        Locate(Fold, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)

        LinePt(Fold, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        'Locate Section

        Locate(Fold, FSideWaist, TopDartpointtosidewaist / 3, TopLDart2)

        ' The third dart's edges are placed along the line toward LDart2, the far edge of the
        ' second dart.
        Locate(TopLDart2, LDart2, FDart / 2, RDart3)

        Locate(TopLDart2, LDart2, -(FDart / 2), LDart3)

        ' The third dart is 0.5 shorter than the first, and 0.25 shorter than the second.
        Locate(TopLDart2, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)

        LinePt(TopLDart2, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)


        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CfWaistPt, RDart1)

        Else

            AddLineBP(CfWaistPt, RDart1)

        End If
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(DartPt1, LDart1)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart1, RDart2)

        Else

            AddLineBP(LDart1, RDart2)

        End If
        WaistLen2 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)

        DrawDartLeg(LDart2, DartPt2)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart2, RDart3)

        Else

            AddLineBP(LDart2, RDart3)

        End If
        WaistLen3 = LINELENGTH(LDart2, RDart3)

        DrawDartLeg(RDart3, DartPt3)

        DrawDartLeg(LDart3, DartPt3)


        Select Case udtStyleText.LStyle

            Case "Wrap Pants"

                GetHip(FHip, BHip)

                FSideHip.X = -(Abs(FSideHip.X) + FHip / 2)

                FSideWaist.X = FSideHip.X


        End Select

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart3, FSideWaist)

        Else

            AddLineBP(LDart3, FSideWaist)

        End If
        ' Four waist segments are summed; the three dart openings are left out.
        gdFWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, FSideWaist)


        'Locate True Center of First Front Dart
        TrueFirstFrontDart(RDart1, LDart1, Fold, DartPt1)

        TrueSecondFrontDart(RDart2, LDart2, Fold, DartPt2)

        ' The third dart uses TrueSecondFrontDart with TopLDart2 as its centre slot, so TopLDart2
        ' is overwritten by that call.
        TrueSecondFrontDart(RDart3, LDart3, TopLDart2, DartPt3)


    End Sub

    ''' <summary>
    ''' Elastic-waist front: the dart width from GetPantDimensions is halved and a second dart is
    ''' located a third of the way from the first dart toward side waist, but only the first dart
    ''' and two waist segments are drawn. The second dart's edges and point reach the caller only
    ''' through RDart2, LDart2 and DartPt2. Both waist segments use AddLineBP whatever LWaist is.
    ''' </summary>
    Sub DrawElasticFrontPantDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Example: FDart 0.675 becomes 0.3375, and every dart point below uses the halved width.
        FDart = FDart / 2


        'Locate Fold
        Dim TopDartPt As Point2d
        ' TopDartPt.X is -(FDartPosition + FDart), counted from X 0 rather than from CfWaistPt.X.
        TopDartPt.X = -(udtSetting.FDartPosition + FDart)
        TopDartPt.Y = CfWaistPt.Y
        Locate(TopDartPt, FSideWaist, LINELENGTH(TopDartPt, FSideWaist) / 3, Fold)

        Locate(Fold, TopDartPt, FDart / 2, RDart2)
        Locate(Fold, TopDartPt, -(FDart / 2), LDart2)

        ' The second dart's point uses the full LFDartLength, with no 0.25 reduction.
        Locate(Fold, TopDartPt, udtSetting.LFDartLength, DartPt2)
        LinePt(Fold, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        'Right side of Front Waist Dart Point

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Dart Point

        DartPt1.X = RDart1.X - FDart / 2
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Left Side of Front Waist Dart Point

        LDart1.X = RDart1.X - FDart
        LDart1.Y = CfWaistPt.Y


        AddLineBP(CfWaistPt, RDart1)

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(DartPt1, LDart1)

        ' This segment is drawn from the side waist toward the dart, the reverse of the other
        ' drawing routines; its length is the same either way.
        AddLineBP(FSideWaist, LDart1)

        'Waist Side of Body
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)

        gdFWaistLength = WaistLen1 + WaistLen2

        'Locate True Center of First Front Dart
        TrueFirstFrontDart(RDart1, LDart1, Fold, DartPt1)


    End Sub

    ''' <summary>
    ''' Elastic-waist back with one drawn dart: it calls gActiveCAD.SetLayer and SetColor with 9 and
    ''' colLBack, refreshes the draft, halves BDart, then draws centre back, the dart legs and the
    ''' side segment, summing two waist lengths into gdBWaistLength. A fold dart a third of the way
    ''' toward the side is located and its edges evened, but Fold alone is used later, as
    ''' TrueFirstBackDart's centre slot. BSideWaist is the only point returned.
    ''' </summary>
    Sub DrawElasticPantBackDarts(ByRef BSideWaist As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Example: BDart 0.675 becomes 0.3375 for every point below.
        BDart = BDart / 2

        Dim CenterWaistPt As Point2d
        CenterWaistPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaistPt.Y = CbWaistPt.Y

        ' Fold is a third of the way from the dart's far edge (CenterWaistPt) toward side waist.
        Locate(CenterWaistPt, BSideWaist, LINELENGTH(CenterWaistPt, BSideWaist) / 3, Fold)

        Dim FoldLDart, FoldRDart, FoldDartPt As Point2d

        Locate(Fold, CenterWaistPt, -(BDart / 2), FoldLDart)

        Locate(Fold, CenterWaistPt, BDart / 2, FoldRDart)

        FoldDartPt.X = Fold.X
        FoldDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength

        Dim DartPt1, TopDart, DartPt2 As Point2d

        DartPt1.X = CbWaistPt.X + udtSetting.BDartPosition
        DartPt1.Y = CbWaistPt.Y

        TopDart.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        TopDart.Y = CbWaistPt.Y - udtSetting.LBDartLength

        DartPt2.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        DartPt2.Y = CbWaistPt.Y


        'Back Waist Dart

        Dim dist1 As Double = LINELENGTH(FoldLDart, FoldDartPt)
        Dim dist2 As Double = LINELENGTH(FoldRDart, FoldDartPt)
        Dim centertodip As Double = dist2 - dist1
        Dim dart = -centertodip
        ' FoldLDart is moved along toward FoldDartPt by dist1 - dist2, the difference between the
        ' two measured legs.
        Locate(FoldLDart, FoldDartPt, dart, FoldLDart)

        ' P0 is the same point as DartPt1, so the centre-back segment ends exactly at the first
        ' dart edge.
        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        AddLineBP(CbWaistPt, P0)

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, P0)

        DrawDartLeg(DartPt1, TopDart)

        DrawDartLeg(DartPt2, TopDart)

        AddLineBP(DartPt2, BSideWaist)

        'Waist Side of Body
        WaistLen2 = LINELENGTH(DartPt2, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        ' DartPt2 is passed as the first edge and DartPt1 as the second; the midpoint is the same
        ' either way.
        TrueFirstBackDart(DartPt2, DartPt1, Fold, TopDart)

    End Sub

    ''' <summary>
    ''' Wild-cut elastic back: the same halved single dart as DrawElasticPantBackDarts, but each
    ''' waist and dart point is then re-placed through LinePt about BSideHip with -dAngle, using
    ''' that point's own distance from BSideHip. CbWaistPt and BSideWaist are ByRef, so the caller
    ''' gets the re-placed points. Fold is located before the re-placement and is not moved.
    ''' </summary>
    Sub DrawWildCutElasticPantBackDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        BDart = BDart / 2

        Dim CenterWaistPt As Point2d
        CenterWaistPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaistPt.Y = CbWaistPt.Y

        Locate(CenterWaistPt, BSideWaist, LINELENGTH(CenterWaistPt, BSideWaist) / 3, Fold)

        Dim DartPt1 As Point2d
        DartPt1.X = CbWaistPt.X + udtSetting.BDartPosition
        DartPt1.Y = CbWaistPt.Y

        Dim CenterDartPt2 As Point2d
        CenterDartPt2.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        CenterDartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        Dim DartPt3 As Point2d
        DartPt3.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        DartPt3.Y = CbWaistPt.Y

        ' All dart points are built from the unmoved CbWaistPt above; CbWaistPt itself is
        ' re-placed only after them, so their positions do not depend on the angle twice.
        dAngle = DEG2RAD(gdWildCutAngle)


        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        ' P0's re-placed copy goes into the module field CbDartPt; each distance to BSideHip is
        ' measured just before its own LinePt call, from the point's position at that moment.
        Dim lenBuf As Double = LINELENGTH(BSideHip, P0)

        LinePt(BSideHip, P0, lenBuf, -dAngle, CbDartPt)

        lenBuf = LINELENGTH(BSideHip, CbWaistPt)

        LinePt(BSideHip, CbWaistPt, lenBuf, -dAngle, CbWaistPt)


        lenBuf = LINELENGTH(BSideHip, DartPt1)

        LinePt(BSideHip, DartPt1, lenBuf, -dAngle, DartPt1)

        lenBuf = LINELENGTH(BSideHip, DartPt3)

        LinePt(BSideHip, DartPt3, lenBuf, -dAngle, DartPt3)

        lenBuf = LINELENGTH(BSideHip, CenterDartPt2)

        LinePt(BSideHip, CenterDartPt2, lenBuf, -dAngle, CenterDartPt2)


        lenBuf = LINELENGTH(BSideHip, BSideWaist)

        LinePt(BSideHip, BSideWaist, lenBuf, -dAngle, BSideWaist)

        ' The centre-back segment ends at CbDartPt, the re-placed position of the first dart edge.
        AddLineBP(CbWaistPt, CbDartPt)

        'Waist Side of Body

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        DrawDartLeg(DartPt1, CenterDartPt2)

        DrawDartLeg(DartPt3, CenterDartPt2)

        AddLineBP(DartPt3, BSideWaist)

        'Waist Side of Body
        WaistLen2 = LINELENGTH(DartPt3, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        TrueFirstBackDart(DartPt3, DartPt1, Fold, CenterDartPt2)

    End Sub

    ''' <summary>
    ''' One back dart on the standard back. It takes no parameters and works only on module fields
    ''' refreshed by GetPantDimensions, after setting layer 9 and colour colLBack. The dart starts
    ''' BDartPosition in from centre back; its point lies BDart/2 further and LBDartLength down. The
    ''' waist is drawn centre back to dart and dart to side, with lengths summed into
    ''' gdBWaistLength. Fold, a third of the way from the dart's far edge toward side waist, is
    ''' TrueFirstBackDart's centre slot.
    ''' </summary>
    Sub DrawOneBackPantDart()

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' CenterWaist is the dart's far edge; the module LegLength is overwritten with a third of
        ' its distance to side waist.
        CenterWaist.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        'Locate Back Waist Center Point Across from Back Waist Dart

        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        'Locate BSide Point Across from Back Waist Dart

        Locate(CenterWaist, BSideWaist, LegLength, Fold)

        'Dart Points
        Dim LDart1, RDart1, DartPt1 As Point2d

        'Left Side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        ' dpP1 is the same point as LDart1, so the centre-back segment ends at the dart's near
        ' edge.
        dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP1.Y = CbWaistPt.Y


        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, dpP1)

        Else

            AddLineBP(CbWaistPt, dpP1)


        End If

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, dpP1)

        DrawDartLeg(LDart1, DartPt1)

        DrawDartLeg(RDart1, DartPt1)

        Select Case udtStyleText.LStyle

            ' Wrap Pants moves the back side hip half of BHip toward positive X: -(|X| - BHip/2).
            ' Example: BSideHip.X -12 and BHip 10 become -7; side waist takes the same X, and this
            ' runs before the side segment is measured.
            Case "Wrap Pants"

                GetHip(FHip, BHip)

                BSideHip.X = -(Abs(BSideHip.X) - BHip / 2)

                BSideWaist.X = BSideHip.X

        End Select

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(RDart1, BSideWaist)

        Else

            AddLineBP(RDart1, BSideWaist)


        End If

        'Waist Side of Body
        WaistLen2 = LINELENGTH(RDart1, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        ' Locate True Center Back Waist Dart Center

        TrueFirstBackDart(RDart1, LDart1, Fold, DartPt1)

    End Sub

    ''' <summary>
    ''' Wild-cut version of DrawOneBackPantDart. The dart points are built from the unmoved
    ''' CbWaistPt; then CbDartPt, CbWaistPt, both dart edges, the dart point and BSideWaist are
    ''' re-placed about BSideHip with -dAngle, each at its own distance. Fold is not moved. Waist
    ''' segments always use AddLineBP.
    ''' </summary>
    Sub DrawWildCutOneBackPantDart(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Dim P1 As Point2d
        P1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        P1.Y = CbWaistPt.Y

        'Locate BSide Point Across from Back Waist Dart
        Locate(P1, BSideWaist, LINELENGTH(P1, BSideWaist) / 3, Fold)


        'Dart Points
        Dim LDart1 As Point2d
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        Dim CenterDartPt As Point2d
        CenterDartPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        CenterDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength

        Dim RDart1 As Point2d
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y


        dAngle = DEG2RAD(gdWildCutAngle)

        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        Dim lenBuf As Double = LINELENGTH(BSideHip, P0)

        LinePt(BSideHip, P0, lenBuf, -dAngle, CbDartPt)

        lenBuf = LINELENGTH(BSideHip, CbWaistPt)

        LinePt(BSideHip, CbWaistPt, lenBuf, -dAngle, CbWaistPt)


        lenBuf = LINELENGTH(BSideHip, LDart1)

        LinePt(BSideHip, LDart1, lenBuf, -dAngle, LDart1)

        lenBuf = LINELENGTH(BSideHip, RDart1)

        LinePt(BSideHip, RDart1, lenBuf, -dAngle, RDart1)

        lenBuf = LINELENGTH(BSideHip, CenterDartPt)

        LinePt(BSideHip, CenterDartPt, lenBuf, -dAngle, CenterDartPt)


        lenBuf = LINELENGTH(BSideHip, BSideWaist)

        LinePt(BSideHip, BSideWaist, lenBuf, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, CbDartPt)

        'Waist Side of Body

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        DrawDartLeg(LDart1, CenterDartPt)

        DrawDartLeg(RDart1, CenterDartPt)

        ' The Wrap Pants step runs after the re-placement: BSideWaist.X is set from BSideHip,
        ' which is never re-placed, while BSideWaist.Y keeps its re-placed value.
        Select Case udtStyleText.LStyle

            Case "Wrap Pants"

                GetHip(FHip, BHip)

                BSideHip.X = -(Abs(BSideHip.X) - BHip / 2)

                BSideWaist.X = BSideHip.X

        End Select

        AddLineBP(RDart1, BSideWaist)


        'Waist Side of Body
        WaistLen2 = LINELENGTH(RDart1, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        ' Locate True Center Back Waist Dart Center

        TrueFirstBackDart(RDart1, LDart1, Fold, CenterDartPt)


    End Sub

    ''' <summary>
    ''' Two back darts: the first as in DrawOneBackPantDart, the second centred midway between the
    ''' first dart's top centre and side waist, equally wide, with a leg LBDartLength - 0.25 placed
    ''' at +gdRAngle (the front routines use -gdRAngle). RDart2 is then moved by the difference
    ''' between the second dart's two legs. TopDartCenterpoint is the centre slot for both
    ''' True…BackDart calls, which run last.
    ''' </summary>
    Sub DrawTwoBackPantDarts()

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        'Dart Points

        'Left Side of Back Waist Dart Point
        Dim LDart1 As Point2d
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        Dim CenterDartPt As Point2d
        CenterDartPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        CenterDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        Dim RDart1 As Point2d
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        Dim TopDartpt1 As Point2d
        TopDartpt1.X = CenterDartPt.X
        TopDartpt1.Y = LDart1.Y

        Dim TopDartCenterpoint As Point2d
        ' The midpoint is taken from the first dart's opening centre, not from its far edge, so
        ' the second dart's position depends on BDart/2.
        LocateMid(TopDartpt1, BSideWaist, TopDartCenterpoint)

        Dim LDart2, RDart2, DartPt2 As Point2d

        Locate(TopDartCenterpoint, LDart1, BDart / 2, LDart2)
        Locate(TopDartCenterpoint, LDart1, -BDart / 2, RDart2)

        Locate(TopDartCenterpoint, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)

        LinePt(TopDartCenterpoint, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        Dim FoldtoRDartgap, FoldtoLDartgap As Double

        FoldtoRDartgap = LINELENGTH(RDart2, DartPt2)

        FoldtoLDartgap = LINELENGTH(LDart2, DartPt2)

        ' Example: legs of 4.0 from LDart2 and 4.1 from RDart2 give a gap of -0.1, so dart is 0.1
        ' and RDart2 is moved along toward DartPt2 by 0.1.
        FoldtoRDartgap = FoldtoLDartgap - FoldtoRDartgap

        Dim dart As Double = -FoldtoRDartgap

        Locate(RDart2, DartPt2, dart, RDart2)

        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, P0)

        Else

            AddLineBP(CbWaistPt, P0)

        End If

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, P0)

        DrawDartLeg(LDart1, CenterDartPt)

        DrawDartLeg(RDart1, CenterDartPt)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(RDart1, LDart2)

        Else

            AddLineBP(RDart1, LDart2)

        End If

        'Waist Side of Body
        WaistLen2 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)

        DrawDartLeg(RDart2, DartPt2)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(RDart2, BSideWaist)

        Else

            AddLineBP(RDart2, BSideWaist)

        End If

        'Waist Side of Body
        gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(RDart2, BSideWaist)

        ' TopDartCenterpoint is overwritten by the first call and overwritten again by the second,
        ' so it no longer holds the fold position after these lines.
        TrueFirstBackDart(RDart1, LDart1, TopDartCenterpoint, CenterDartPt)

        TrueSecondBackDart(RDart2, LDart2, TopDartCenterpoint, DartPt2)

    End Sub

    ''' <summary>
    ''' Wild-cut two back darts: the second dart is built and evened exactly as in
    ''' DrawTwoBackPantDarts; then CbDartPt, CbWaistPt, both edges of both darts, both dart points
    ''' and BSideWaist are re-placed about BSideHip with -dAngle. TopDartCenterpoint is not
    ''' re-placed; it is only handed to the True…BackDart calls, which pass it to LocateMid before
    ''' reading it. Waist segments always use AddLineBP.
    ''' </summary>
    Sub DrawWildCutTwoBackPantDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim lenBuf As Double

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        'Dart Points

        'Right side of Back Waist Dart Point


        Dim RDart1 As Point2d
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        'Left Side of Back Waist Dart Point

        Dim LDart1 As Point2d
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        Dim CenterDartPt As Point2d
        CenterDartPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        CenterDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength

        Dim TopDartpt1 As Point2d
        TopDartpt1.X = CenterDartPt.X
        TopDartpt1.Y = LDart1.Y

        Dim TopDartCenterpoint As Point2d
        LocateMid(TopDartpt1, BSideWaist, TopDartCenterpoint)

        Dim LDart2, RDart2, DartPt2 As Point2d

        Locate(TopDartCenterpoint, LDart1, BDart / 2, LDart2)
        Locate(TopDartCenterpoint, LDart1, -BDart / 2, RDart2)


        Locate(TopDartCenterpoint, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)

        LinePt(TopDartCenterpoint, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        Dim FoldtoRDartgap, FoldtoLDartgap As Double


        FoldtoRDartgap = LINELENGTH(RDart2, DartPt2)

        FoldtoLDartgap = LINELENGTH(LDart2, DartPt2)

        FoldtoRDartgap = FoldtoLDartgap - FoldtoRDartgap

        Dim dart As Double = -FoldtoRDartgap

        Locate(RDart2, DartPt2, dart, RDart2)

        ' The evening step above runs before the re-placement, so the legs are evened in the
        ' unmoved layout.
        dAngle = DEG2RAD(gdWildCutAngle)


        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        lenBuf = LINELENGTH(BSideHip, P0)

        LinePt(BSideHip, P0, lenBuf, -dAngle, CbDartPt)

        lenBuf = LINELENGTH(BSideHip, CbWaistPt)

        LinePt(BSideHip, CbWaistPt, lenBuf, -dAngle, CbWaistPt)

        lenBuf = LINELENGTH(BSideHip, LDart1)

        LinePt(BSideHip, LDart1, lenBuf, -dAngle, LDart1)

        lenBuf = LINELENGTH(BSideHip, LDart2)

        LinePt(BSideHip, LDart2, lenBuf, -dAngle, LDart2)

        lenBuf = LINELENGTH(BSideHip, RDart1)

        LinePt(BSideHip, RDart1, lenBuf, -dAngle, RDart1)

        lenBuf = LINELENGTH(BSideHip, RDart2)

        LinePt(BSideHip, RDart2, lenBuf, -dAngle, RDart2)

        lenBuf = LINELENGTH(BSideHip, CenterDartPt)

        LinePt(BSideHip, CenterDartPt, lenBuf, -dAngle, CenterDartPt)

        lenBuf = LINELENGTH(BSideHip, DartPt2)

        LinePt(BSideHip, DartPt2, lenBuf, -dAngle, DartPt2)


        lenBuf = LINELENGTH(BSideHip, BSideWaist)

        LinePt(BSideHip, BSideWaist, lenBuf, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, CbDartPt)

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        DrawDartLeg(LDart1, CenterDartPt)

        DrawDartLeg(RDart1, CenterDartPt)

        AddLineBP(RDart1, LDart2)

        'Waist Side of Body
        WaistLen2 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)

        DrawDartLeg(RDart2, DartPt2)

        AddLineBP(RDart2, BSideWaist)

        'Waist Side of Body
        gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(RDart2, BSideWaist)


        TrueFirstBackDart(RDart1, LDart1, TopDartCenterpoint, CenterDartPt)

        TrueSecondBackDart(RDart2, LDart2, TopDartCenterpoint, DartPt2)

    End Sub


    ''' <summary>
    ''' Three back darts: thirds of the span from the first dart's top centre to side waist give
    ''' Fold for the second dart and TopLDart2 for the third, with legs LBDartLength - 0.25 and -
    ''' 0.5 at +gdRAngle. Only RDart2 is evened by leg length. The waist runs centre back to LDart1,
    ''' RDart1 to LDart2, RDart2 to RDart3, then LDart3 to side, and those four lengths make
    ''' gdBWaistLength.
    ''' </summary>
    Sub DrawThreeBackPantDarts(ByRef BSideWaist As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Locate Back Waist Center Point Across from Back Waist Dart
        Dim LDart1, RDart1, DartPt1, DartPt2, DartPt3 As Point2d
        Dim LDart2, RDart2, LDart3, RDart3 As Point2d

        'Left Side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        Dim TopDartpt As Point2d
        TopDartpt.X = DartPt1.X
        TopDartpt.Y = LDart1.Y


        'Locate Fold
        Dim TopDartpointtosidewaist As Double = LINELENGTH(TopDartpt, BSideWaist)

        ' The one-third distance is computed once, so Fold and TopLDart2 sit at equal steps toward
        ' the side.
        Locate(TopDartpt, BSideWaist, TopDartpointtosidewaist / 3, Fold)

        Locate(Fold, LDart1, BDart / 2, LDart2)
        Locate(Fold, LDart1, -BDart / 2, RDart2)

        Locate(Fold, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        LinePt(Fold, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        'Locate Section
        Dim TopLDart2 As Point2d
        Locate(Fold, BSideWaist, TopDartpointtosidewaist / 3, TopLDart2)

        ' The third dart's edges are placed along the line toward LDart2.
        Locate(TopLDart2, LDart2, BDart / 2, RDart3)

        Locate(TopLDart2, LDart2, -(BDart / 2), LDart3)

        Locate(TopLDart2, LDart2, udtSetting.LBDartLength - 0.5, DartPt3)

        LinePt(TopLDart2, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)

        Dim FoldtoRDartgap, FoldtoLDartgap As Double


        FoldtoRDartgap = LINELENGTH(RDart2, DartPt2)

        FoldtoLDartgap = LINELENGTH(LDart2, DartPt2)

        ' Same evening step as DrawTwoBackPantDarts: RDart2 is moved along toward DartPt2 by the
        ' left leg minus the right leg, negated.
        FoldtoRDartgap = FoldtoLDartgap - FoldtoRDartgap

        Dim dart As Double = -FoldtoRDartgap

        Locate(RDart2, DartPt2, dart, RDart2)


        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, LDart1)

        Else

            AddLineBP(CbWaistPt, LDart1)

        End If

        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, LDart1)

        DrawDartLeg(LDart1, DartPt1)

        DrawDartLeg(RDart1, DartPt1)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(RDart1, LDart2)

        Else

            AddLineBP(RDart1, LDart2)

        End If

        'Waist Side of Body
        WaistLen2 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)

        DrawDartLeg(RDart2, DartPt2)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(RDart2, RDart3)

        Else

            AddLineBP(RDart2, RDart3)

        End If

        'Waist Side of Body
        WaistLen3 = LINELENGTH(RDart2, RDart3)

        DrawDartLeg(RDart3, DartPt3)

        DrawDartLeg(LDart3, DartPt3)

        Select Case udtStyleText.LStyle

            Case "Wrap Pants"

                GetHip(FHip, BHip)

                BSideHip.X = -(Abs(BSideHip.X) - BHip / 2)

                BSideWaist.X = BSideHip.X

        End Select

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(LDart3, BSideWaist)

        Else

            AddLineBP(LDart3, BSideWaist)

        End If

        'Waist Side of Body
        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, BSideWaist)

        ' Locate True Center Back Waist Dart Center

        TrueFirstBackDart(RDart1, LDart1, Fold, DartPt1)

        TrueSecondBackDart(RDart2, LDart2, Fold, DartPt2)

        ' TrueThirdBackDart receives LDart3 before RDart3, the reverse order of the first two
        ' calls; the midpoint it computes is the same either way.
        TrueThirdBackDart(LDart3, RDart3, TopLDart2, DartPt3)


    End Sub


    ''' <summary>
    ''' Wild-cut three back darts. Here RDart1 is the edge nearer centre back and LDart1 the far
    ''' edge, the reverse of DrawThreeBackPantDarts, and the evening step moves LDart2 instead of
    ''' RDart2. All waist, edge and dart points, CbDartPt and BSideWaist are then re-placed about
    ''' BSideHip with -dAngle; Fold and TopLDart2 are not, and serve only as centre slots for the
    ''' True…BackDart calls.
    ''' </summary>
    Sub DrawWildCutThreeBackPantDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)

        'Set Layer Actives
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Dim Fold As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Locate Back Waist Center Point Across from Back Waist Dart
        Dim LDart1, RDart1, DartPt1, DartPt2, DartPt3 As Point2d
        Dim LDart2, RDart2, LDart3, RDart3 As Point2d

        'Left Side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        RDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        LDart1.Y = CbWaistPt.Y

        Dim TopDartpt As Point2d
        TopDartpt.X = DartPt1.X
        TopDartpt.Y = RDart1.Y

        'Locate Fold
        Dim TopDartpointtosidewaist As Double = LINELENGTH(TopDartpt, BSideWaist)

        Locate(TopDartpt, BSideWaist, TopDartpointtosidewaist / 3, Fold)

        ' With the names reversed, the second and third darts are located toward RDart1 and RDart2
        ' rather than toward the left edges.
        Locate(Fold, RDart1, BDart / 2, RDart2)
        Locate(Fold, RDart1, -BDart / 2, LDart2)

        Locate(Fold, RDart1, udtSetting.LBDartLength - 0.25, DartPt2)

        LinePt(Fold, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        'Locate Section
        Dim TopLDart2 As Point2d
        Locate(Fold, BSideWaist, TopDartpointtosidewaist / 3, TopLDart2)

        Locate(TopLDart2, RDart2, BDart / 2, RDart3)

        Locate(TopLDart2, RDart2, -(BDart / 2), LDart3)

        Locate(TopLDart2, RDart2, udtSetting.LBDartLength - 0.5, DartPt3)

        LinePt(TopLDart2, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)


        Dim FoldtoRDartgap, FoldtoLDartgap As Double

        FoldtoLDartgap = LINELENGTH(LDart2, DartPt2)

        FoldtoRDartgap = LINELENGTH(RDart2, DartPt2)

        ' Example: legs of 4.0 from RDart2 and 4.1 from LDart2 give a gap of -0.1, so LDart2 is
        ' moved along toward DartPt2 by 0.1.
        FoldtoLDartgap = FoldtoRDartgap - FoldtoLDartgap

        Dim dart As Double = -FoldtoLDartgap

        Locate(LDart2, DartPt2, dart, LDart2)

        ' The angle is converted only after all darts are built and evened, so every LinePt call
        ' below uses the same dAngle.
        dAngle = DEG2RAD(gdWildCutAngle)

        Dim P0 As Point2d
        P0.X = CbWaistPt.X + udtSetting.BDartPosition
        P0.Y = CbWaistPt.Y

        Dim lenBuf As Double = LINELENGTH(BSideHip, P0)

        LinePt(BSideHip, P0, lenBuf, -dAngle, CbDartPt)

        lenBuf = LINELENGTH(BSideHip, CbWaistPt)

        LinePt(BSideHip, CbWaistPt, lenBuf, -dAngle, CbWaistPt)

        lenBuf = LINELENGTH(BSideHip, RDart1)

        LinePt(BSideHip, RDart1, lenBuf, -dAngle, RDart1)

        lenBuf = LINELENGTH(BSideHip, RDart2)

        LinePt(BSideHip, RDart2, lenBuf, -dAngle, RDart2)

        lenBuf = LINELENGTH(BSideHip, RDart3)

        LinePt(BSideHip, RDart3, lenBuf, -dAngle, RDart3)

        lenBuf = LINELENGTH(BSideHip, LDart1)

        LinePt(BSideHip, LDart1, lenBuf, -dAngle, LDart1)

        lenBuf = LINELENGTH(BSideHip, LDart2)

        LinePt(BSideHip, LDart2, lenBuf, -dAngle, LDart2)

        lenBuf = LINELENGTH(BSideHip, LDart3)

        LinePt(BSideHip, LDart3, lenBuf, -dAngle, LDart3)

        lenBuf = LINELENGTH(BSideHip, DartPt1)

        LinePt(BSideHip, DartPt1, lenBuf, -dAngle, DartPt1)

        lenBuf = LINELENGTH(BSideHip, DartPt2)

        LinePt(BSideHip, DartPt2, lenBuf, -dAngle, DartPt2)

        lenBuf = LINELENGTH(BSideHip, DartPt3)

        LinePt(BSideHip, DartPt3, lenBuf, -dAngle, DartPt3)


        lenBuf = LINELENGTH(BSideHip, BSideWaist)

        LinePt(BSideHip, BSideWaist, lenBuf, -dAngle, BSideWaist)

        AddLineBP(CbWaistPt, CbDartPt)
        'Waist Side of Body
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        DrawDartLeg(RDart1, DartPt1)

        DrawDartLeg(LDart1, DartPt1)

        AddLineBP(LDart1, RDart2)

        'Waist Side of Body
        WaistLen2 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)

        DrawDartLeg(LDart2, DartPt2)


        AddLineBP(LDart2, RDart3)

        'Waist Side of Body
        WaistLen3 = LINELENGTH(LDart2, RDart3)

        DrawDartLeg(RDart3, DartPt3)

        DrawDartLeg(LDart3, DartPt3)

        Select Case udtStyleText.LStyle

            Case "Wrap Pants"

                GetHip(FHip, BHip)

                BSideHip.X = -(Abs(BSideHip.X) - BHip / 2)

                BSideWaist.X = BSideHip.X

        End Select

        AddLineBP(LDart3, BSideWaist)

        'Waist Side of Body
        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, BSideWaist)

        ' Locate True Center Back Waist Dart Center

        TrueFirstBackDart(LDart1, RDart1, Fold, DartPt1)

        TrueSecondBackDart(LDart2, RDart2, Fold, DartPt2)

        TrueThirdBackDart(LDart3, RDart3, TopLDart2, DartPt3)


    End Sub

    ''' <summary>
    ''' Returns the one-dart front edges and point without drawing; after GetPantDimensions
    ''' refreshes the draft, the coordinates match those of DrawOneFrontPantDart.
    ''' </summary>
    Sub CalcOneFrontPantDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)

        Dim dpE1 As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        dpE1.X = -(udtSetting.FDartPosition + FDart)
        dpE1.Y = CfWaistPt.Y

        Dim LegLength As Double = LINELENGTH(dpE1, FSideWaist) / 3

        'Right side of Front Waist Dart Point
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Dart Point
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Left Side of Front Waist Dart Point
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y


    End Sub


    ''' <summary>
    ''' Returns two front darts without drawing. The second dart is centred a third of the way from
    ''' the first dart's far edge (dpE1, counted from X 0) toward side waist, not at the midpoint
    ''' DrawTwoFrontPantDarts uses, and its point uses the full LFDartLength at -gdRAngle.
    ''' </summary>
    Sub CalcTwoFrontPantDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Dim TopDart, dpE1 As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        dpE1.X = -(udtSetting.FDartPosition + FDart)
        dpE1.Y = CfWaistPt.Y

        Dim LegLength As Double = LINELENGTH(dpE1, FSideWaist) / 3

        ' TopDart is the second dart's centre; opposite signs of FDart/2 about it along the line
        ' to dpE1 give its two edges.
        Locate(dpE1, FSideWaist, LegLength, TopDart)
        Locate(TopDart, dpE1, FDart / 2, RDart2)
        Locate(TopDart, dpE1, -(FDart / 2), LDart2)

        Locate(TopDart, dpE1, udtSetting.LFDartLength, DartPt2)
        LinePt(TopDart, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)


        'Right side of Front Waist Dart Point
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        'Dart Point
        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Left Side of Front Waist Dart Point
        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y


    End Sub

    ''' <summary>
    ''' Returns the one back dart without drawing; the near edge is BDartPosition in from centre
    ''' back and the far edge BDart further, as in DrawOneBackPantDart.
    ''' </summary>
    Sub CalcOneBackPantDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)

        Dim dpE1 As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        dpE1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        dpE1.Y = CbWaistPt.Y

        'Locate Back Waist Center Point Across from Back Waist Dart
        Dim LegLength As Double = LINELENGTH(dpE1, BSideWaist) / 3

        'Left Side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y


    End Sub

    ''' <summary>
    ''' Returns two back darts without drawing. The second dart is centred a third of the way from
    ''' the first dart's far edge toward side waist, and its point lies straight below that centre,
    ''' LBDartLength under the centre-back waist Y. RDart2 is then evened against LDart2 as in the
    ''' drawing routines.
    ''' </summary>
    Sub CalcTwoBackPantDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Dim TopDart, dpE1 As Point2d

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


        dpE1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        dpE1.Y = CbWaistPt.Y

        Dim LegLength As Double = LINELENGTH(dpE1, BSideWaist) / 3

        Locate(dpE1, BSideWaist, LegLength, TopDart)

        Locate(TopDart, dpE1, -(BDart / 2), RDart2)
        Locate(TopDart, dpE1, BDart / 2, LDart2)

        DartPt2.X = TopDart.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Left Side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        'Dart Point
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength


        'Right side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y


        Dim RDarttoDart2, LDarttoDart2, Diff As Double

        RDarttoDart2 = LINELENGTH(RDart2, DartPt2)

        LDarttoDart2 = LINELENGTH(LDart2, DartPt2)

        ' Example: legs of 4.0 from LDart2 and 4.1 from RDart2 give Diff -0.1, so RDart2 is moved
        ' along toward DartPt2 by 0.1.
        Diff = LDarttoDart2 - RDarttoDart2

        Dim dart = -Diff

        Locate(RDart2, DartPt2, dart, RDart2)


    End Sub

    ''' <summary>
    ''' Unlike the other Calc routines this one does not call GetPantDimensions; it reads CbWaistPt,
    ''' BDart and BSideWaist from the module fields, so a GetPantDimensions-based routine must have
    ''' run first. The second dart is centred a third from the first dart's far edge and the third a
    ''' third back from side waist, both points straight below their centres at the first dart's
    ''' depth. Only RDart2 is evened.
    ''' </summary>
    Sub CalcThreeBackPantDartPoints(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)

        Dim TopDartPt, BottomDartPt, dpE1 As Point2d

        dpE1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        dpE1.Y = CbWaistPt.Y

        Dim LegLength As Double = LINELENGTH(dpE1, BSideWaist) / 3

        ' BottomDartPt is placed from the side back toward dpE1 and TopDartPt from dpE1 toward the
        ' side, each LegLength away, so the two centres split the span into thirds.
        Locate(BSideWaist, dpE1, LegLength, BottomDartPt)

        Locate(dpE1, BSideWaist, LegLength, TopDartPt)

        'Right side of Back Waist Dart Point
        Locate(TopDartPt, dpE1, -(BDart / 2), RDart2)
        Locate(TopDartPt, dpE1, BDart / 2, LDart2)

        Locate(BottomDartPt, BSideWaist, -(BDart / 2), LDart3)
        Locate(BottomDartPt, BSideWaist, BDart / 2, RDart3)

        'Left Side of Back Waist Dart Point
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        'Dart Point
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        'Right side of Back Waist Dart Point
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        ' Both extra dart points sit at the same Y as DartPt1, so all three darts reach the same
        ' depth below the centre-back waist.
        DartPt2.X = TopDartPt.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        DartPt3.X = BottomDartPt.X
        DartPt3.Y = CbWaistPt.Y - udtSetting.LBDartLength

        Dim RDarttoDart2, LDarttoDart2, Diff4 As Double

        RDarttoDart2 = LINELENGTH(RDart2, DartPt2)

        LDarttoDart2 = LINELENGTH(LDart2, DartPt2)

        Diff4 = LDarttoDart2 - RDarttoDart2

        Dim dart = -Diff4

        Locate(RDart2, DartPt2, dart, RDart2)


    End Sub

    ''' <summary>
    ''' Maps hip circumference to the jeans front crotch extension through independent Ifs, where
    ''' the last matching test wins. Below 32 gives 1.375; each one-unit band from 32 to 36 adds
    ''' 0.125; 36 up to 40 gives 2; from 40 each two-unit band adds 0.125, up to 4 at 70 and above.
    ''' Examples: HipCir 45 gives 2.375 and 39.9 gives 2.
    ''' </summary>
    Function JEANSCROTCH() As Double

        ' HipCir 0 first sets 0, but the < 32 test below also matches and overwrites it, so 0
        ' returns 1.375, as do negative values.
        If udtMeas.HipCir = 0 Then JEANSCROTCH = 0

        If udtMeas.HipCir < 32 Then JEANSCROTCH = 1.375

        If udtMeas.HipCir >= 32 And udtMeas.HipCir < 33 Then JEANSCROTCH = 1.5

        If udtMeas.HipCir >= 33 And udtMeas.HipCir < 34 Then JEANSCROTCH = 1.625

        If udtMeas.HipCir >= 34 And udtMeas.HipCir < 35 Then JEANSCROTCH = 1.75

        If udtMeas.HipCir >= 35 And udtMeas.HipCir < 36 Then JEANSCROTCH = 1.875

        If udtMeas.HipCir >= 36 And udtMeas.HipCir < 40 Then JEANSCROTCH = 2

        If udtMeas.HipCir >= 40 And udtMeas.HipCir < 42 Then JEANSCROTCH = 2.125

        If udtMeas.HipCir >= 42 And udtMeas.HipCir < 44 Then JEANSCROTCH = 2.25

        If udtMeas.HipCir >= 44 And udtMeas.HipCir < 46 Then JEANSCROTCH = 2.375

        If udtMeas.HipCir >= 46 And udtMeas.HipCir < 48 Then JEANSCROTCH = 2.5

        If udtMeas.HipCir >= 48 And udtMeas.HipCir < 50 Then JEANSCROTCH = 2.625

        If udtMeas.HipCir >= 50 And udtMeas.HipCir < 52 Then JEANSCROTCH = 2.75

        If udtMeas.HipCir >= 52 And udtMeas.HipCir < 54 Then JEANSCROTCH = 2.875

        If udtMeas.HipCir >= 54 And udtMeas.HipCir < 56 Then JEANSCROTCH = 3

        If udtMeas.HipCir >= 56 And udtMeas.HipCir < 58 Then JEANSCROTCH = 3.125

        If udtMeas.HipCir >= 58 And udtMeas.HipCir < 60 Then JEANSCROTCH = 3.25

        If udtMeas.HipCir >= 60 And udtMeas.HipCir < 62 Then JEANSCROTCH = 3.375

        If udtMeas.HipCir >= 62 And udtMeas.HipCir < 64 Then JEANSCROTCH = 3.5

        If udtMeas.HipCir >= 64 And udtMeas.HipCir < 66 Then JEANSCROTCH = 3.625

        If udtMeas.HipCir >= 66 And udtMeas.HipCir < 68 Then JEANSCROTCH = 3.75

        If udtMeas.HipCir >= 68 And udtMeas.HipCir < 70 Then JEANSCROTCH = 3.875

        ' Bands are closed below and open above, so a value such as exactly 40 falls into the
        ' 2.125 band, not the 2 band.
        If udtMeas.HipCir >= 70 Then JEANSCROTCH = 4

    End Function



    ''' <summary>
    ''' Marks a front dart's true centre: the midpoint of the two edges, raised 0.125 in Y, is
    ''' joined to each edge, and DrawDartCenter runs from it to the dart point. MidDart is ByRef and
    ''' is handed to LocateMid before it is read, so its incoming value is replaced and the caller
    ''' gets the raised midpoint.
    ''' </summary>
    Sub TrueFirstFrontDart(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef MidDart As Point2d, ByRef DartPt1 As Point2d)

        LocateMid(RDart1, LDart1, MidDart)
        MidDart.Y = MidDart.Y + 0.125
        AddLineBP(MidDart, RDart1)
        AddLineBP(MidDart, LDart1)

        DrawDartCenter(MidDart, DartPt1)

    End Sub

    ''' <summary>
    ''' Same steps as TrueFirstFrontDart, used for the second and third front darts; the caller's
    ''' MidDart2 is overwritten with the raised midpoint.
    ''' </summary>
    Sub TrueSecondFrontDart(ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt2 As Point2d)

        LocateMid(RDart2, LDart2, MidDart2)
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)

        DrawDartCenter(MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Back counterpart of TrueFirstFrontDart with identical steps; the edge order does not change
    ''' the midpoint, so callers pass the edges in either order.
    ''' </summary>
    Public Sub TrueFirstBackDart(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt1 As Point2d)


        LocateMid(RDart1, LDart1, MidDart2)
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart1)
        AddLineBP(MidDart2, LDart1)

        DrawDartCenter(MidDart2, DartPt1)

    End Sub

    ''' <summary>
    ''' Same steps for the second back dart; because MidDart2 is overwritten, a caller that passes
    ''' its fold point here loses that point's value.
    ''' </summary>
    Public Sub TrueSecondBackDart(ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt2 As Point2d)


        LocateMid(RDart2, LDart2, MidDart2)
        MidDart2.Y = MidDart2.Y + 0.125
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)

        DrawDartCenter(MidDart2, DartPt2)

    End Sub


    ''' <summary>
    ''' Same steps for the third back dart; the 0.125 raise is shared by all five True…Dart
    ''' routines, so every centre mark sits equally high.
    ''' </summary>
    Sub TrueThirdBackDart(ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef MidDart3 As Point2d, ByRef DartPt3 As Point2d)


        LocateMid(RDart3, LDart3, MidDart3)
        MidDart3.Y = MidDart3.Y + 0.125
        AddLineBP(MidDart3, RDart3)
        AddLineBP(MidDart3, LDart3)

        DrawDartCenter(MidDart3, DartPt3)

    End Sub


End Module
