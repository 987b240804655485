' Builds the base geometry of a pant block: it splits hip, waist and hem into front and back
' widths, sizes the crotch extensions, then places the waist, hip, mid-hip and crotch points on a
' shared X/Y plane. GetPantDimensions reads the global measurement, setting and style records,
' writes gdFrontHip and gdBackHip, and returns every point and width through its ByRef parameters.
' Garment type 11 takes its widths from modDartCalculations; other types use quarter-circumference
' formulas. Drops, wild cut and the Boyfriend straightening run last and rely on points placed
' earlier. CalculateWildCut is called from GetPantDimensions after the drops.
Option Strict Off
Option Explicit On

Module modCalcPantDarts
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private RDart2 As modStructures.Point2d
    Private RDart3 As modStructures.Point2d
    Private LDart2 As modStructures.Point2d
    Private LDart3 As modStructures.Point2d
    Private RDart4 As modStructures.Point2d
    Private LDart4 As modStructures.Point2d
    Private CrotchPt As modStructures.Point2d
    Private BCrotchPt As modStructures.Point2d
    Private CfWaist As modStructures.Point2d
    Private CbWaist As modStructures.Point2d
    Private CbWaistPt As modStructures.Point2d
    Private CfWaistPt As modStructures.Point2d
    Private FChest As Double
    Private BChest As Double
    Private FSideWaist As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private CenterWaist As modStructures.Point2d
    Private SideHip As modStructures.Point2d
    Private CbDartPt As modStructures.Point2d
    Private dAngle As Double
    Private LeftTop As modStructures.Point2d
    Private LeftBot As modStructures.Point2d
    Private RightTop As modStructures.Point2d
    Private RightBot As modStructures.Point2d
    Private MidHip As modStructures.Point2d
    Private FMidHip As modStructures.Point2d
    Private BMidHip As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private FHip As Double
    Private BHip As Double
    Private FCwd As Double
    Private BCwd As Double
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private Crotch As Double
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    Private BustAdj As Double
    Private FMidCrotch As modStructures.Point2d
    Private BMidCrotch As modStructures.Point2d

    ''' <summary>
    ''' Inside this Sub, parameters such as CfWaistPt and FSideWaist hide the module fields of the
    ''' same name. Only fields without a matching parameter are written here, for example FHip,
    ''' BHip, FCwd, Crotch and FWaistLenBefore.
    ''' </summary>
    Friend Sub GetPantDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FMidHip As modStructures.Point2d, ByRef BMidHip As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef CrotchPt As modStructures.Point2d, ByRef BCrotchPt As modStructures.Point2d, ByRef FMidCrotch As modStructures.Point2d, ByRef BMidCrotch As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double)
        Dim FHipTol, ThighEase, CrotchEase As Double
        Dim BHipTol As Double

        ' A LowWaist of zero counts as unset and is replaced by the waist circumference. This
        ' writes to the shared setting, so later calls also see the new value.
        If (udtSetting.LowWaist = 0) Then
            udtSetting.LowWaist = udtMeas.WaistCir
        End If

        Select Case modGlobals.giGarmentType
            Case 11
                modDartCalculations.BustCupAdjustment(BustAdj)
                modDartCalculations.GetChest(FChest, BChest)
                modDartCalculations.GetHip(FHip, BHip)
                modDartCalculations.GetWaist(FWaist, BWaist)

                FCwd = udtMeas.BustPoint
                BCwd = udtSetting.BTorsoDartPosition
                Sideseam = gdSideseam
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25

            Case Else
                ' Quarter-body width. For example, HipCir 38 and HipEase 2 give 10, which is then
                ' scaled by StretchReduction.
                FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
                BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

                FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
                BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction

                Select Case udtStyle.WaistFit
                    Case 2
                        ' WaistFit 2 moves the waist halfway toward the hip. FWaist 7 with FHip 10
                        ' becomes 8.5.
                        FWaist += (FHip - FWaist) / 2
                        BWaist += (BHip - BWaist) / 2
                    Case 3
                        FWaist = FHip
                        BWaist = BHip
                End Select

                'special Side Seam adjustment
                If (udtSetting.SSMove > 0) Then
                    ' Both branches add SSMove to the front and subtract it from the back, so
                    ' front plus back stays the same. For example, SSMove 0.5 turns a front of 10
                    ' and a back of 10 into 10.5 and 9.5.
                    FWaist += udtSetting.SSMove
                    BWaist -= udtSetting.SSMove

                ElseIf (udtSetting.SSMove < 0) Then
                    FWaist += udtSetting.SSMove
                    BWaist += Math.Abs(udtSetting.SSMove)
                End If

                'special Side Seam adjustment
                If (udtSetting.SSMove > 0) Then
                    FHip += udtSetting.SSMove
                    BHip -= udtSetting.SSMove

                ElseIf (udtSetting.SSMove < 0) Then
                    FHip += udtSetting.SSMove
                    BHip += Math.Abs(udtSetting.SSMove)
                End If

                CFront = gdSideseam
                CBack = gdSideseam

                Sideseam = CFront

        End Select


        ' These are published after the side seam shift, so other code sees the shifted hip
        ' widths.
        gdFrontHip = FHip
        gdBackHip = BHip

        ' The tolerances leave out StretchReduction and SSMove, so the crotch extensions start
        ' from the plain quarter hip.
        FHipTol = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHipTol = (udtMeas.HipCir + udtSetting.HipEase) / 4

        FCrotchExt = (FHipTol * gdFCrotch) + udtSetting.FCrotchExt
        BCrotchExt = (BHipTol * gdBCrotch) - 0.75 + udtSetting.BCrotchExt

        'thigh comparison loop
        Dim fighTol, LadjDiff As Double

        ' This is the total width across front, back and both crotch extensions. If it falls short
        ' of the thigh plus the ease for the chosen CrotchCut, the shortfall is split equally
        ' between the two extensions. Example: a total of 25 with thigh 24 and CrotchCut 1 gives a
        ' target of 26.5, so each extension grows by 0.75.
        fighTol = FHip + BHip + (FCrotchExt + BCrotchExt)

        If udtSetting.StretchType < 2 Then
            Select Case udtStyle.CrotchCut
                Case 1
                    LadjDiff = fighTol - (gdThighCir + 2.5)
                    If fighTol < gdThighCir + 2.5 Then
                        FCrotchExt = FCrotchExt + Math.Abs(LadjDiff / 2)
                        BCrotchExt = BCrotchExt + Math.Abs(LadjDiff / 2)
                    End If
                Case 2
                    LadjDiff = fighTol - (gdThighCir + 3.5)
                    If fighTol < gdThighCir + 3.5 Then
                        FCrotchExt = FCrotchExt + Math.Abs(LadjDiff / 2)
                        BCrotchExt = BCrotchExt + Math.Abs(LadjDiff / 2)
                    End If
                Case 3
                    LadjDiff = fighTol - (gdThighCir + 2)
                    If fighTol < gdThighCir + 2 Then
                        FCrotchExt = FCrotchExt + Math.Abs(LadjDiff / 2)
                        BCrotchExt = BCrotchExt + Math.Abs(LadjDiff / 2)
                    End If
                Case Else
                    LadjDiff = fighTol - (gdThighCir + 3.5)
                    If fighTol < gdThighCir + 3.5 Then
                        FCrotchExt = FCrotchExt + Math.Abs(LadjDiff / 2)
                        BCrotchExt = BCrotchExt + Math.Abs(LadjDiff / 2)
                    End If
            End Select
        End If

        ' Stretch reduction is applied only after the thigh check, so the check compares unreduced
        ' widths.
        FCrotchExt = FCrotchExt * udtSetting.StretchReduction
        BCrotchExt = BCrotchExt * udtSetting.StretchReduction

        ' The grain sits midway across the front width plus its crotch extension.
        FGrain = ((FHip + FCrotchExt) / 2)
        ' gdBodyWidth cancels out, leaving (BHip + BCrotchExt) / 2. Example: BHip 10 and
        ' BCrotchExt 3 give 6.5.
        BGrain = ((gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2)

        Select Case giGarmentType
            Case 1, 6
                FCwd = (FHip - FGrain)
                BCwd = (BHip - BGrain)
        End Select

        ' The front hem is a quarter inch under half the hem circumference and the back a quarter
        ' inch over, so together they still total PantHemCir times StretchReduction. For example,
        ' 16 gives 7.75 and 8.25.
        FHem = ((udtSetting.PantHemCir / 2) - 0.25) * udtSetting.StretchReduction
        BHem = ((udtSetting.PantHemCir / 2) + 0.25) * udtSetting.StretchReduction

        'special Side Seam adjustment
        If (udtSetting.SSMove > 0) Then
            FHem += udtSetting.SSMove
            BHem -= udtSetting.SSMove
        ElseIf (udtSetting.SSMove < 0) Then
            FHem += udtSetting.SSMove
            BHem += Math.Abs(udtSetting.SSMove)
        End If

        ' Centre front sits at X 0 and the front side at negative X. Centre back sits near
        ' -gdBodyWidth with the back side to its right. The waist is at the side seam height, and
        ' crotch and hip points lie below it.
        Select Case giGarmentType
            Case 11
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam
                CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
                CbWaistPt.Y = gdSideseam

                'SIDE WAIST
                If udtStyle.ULength = 0 Then
                    ' With ULength 0, the front side waist comes from GetFrontSideWaist, which
                    ' uses chest, waist and hip. Otherwise it is simply the waist width.
                    GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
                Else
                    FSideWaist.X = -FWaist

                End If
                FSideWaist.Y = gdSideseam

                If udtStyle.ULength = 0 Then
                    GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
                Else
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                End If

                BSideWaist.Y = gdSideseam

                Crotch = (gdCrotchDepth + udtSetting.CrotchEase) * udtSetting.FourWayStretchReduction
                ' The front crotch point extends into positive X by FCrotchExt. The back crotch
                ' point extends past -gdBodyWidth by BCrotchExt.
                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = gdSideseam - udtSetting.HipDepth / 2
                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - udtSetting.HipDepth / 2

            Case Else
                CfWaistPt.X = 0
                CfWaistPt.Y = CFront
                CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
                CbWaistPt.Y = CBack

                FSideWaist.X = -FWaist
                FSideWaist.Y = Sideseam
                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = Sideseam

                Crotch = (gdCrotchDepth + udtSetting.CrotchEase) * udtSetting.FourWayStretchReduction
                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth
                ' The back mid-hip starts under the indented centre back, not at -gdBodyWidth.
                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth

        End Select

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        ' These are the waist lengths measured before any drop moves the waist points.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        Select Case giGarmentType
            Case 11
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

            Case 1, 6, 12

                ' Drops move the centre waist points before the mid-crotch points are located, so
                ' BMidCrotch and FMidCrotch are based on the dropped centre points.
                If udtSetting.CfDrop <> 0 Then
                    Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
                End If

                If udtSetting.CbDrop <> 0 Then
                    Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
                End If

                If udtSetting.SsDrop <> 0 Then
                    ' For a high-hip fit the side waist moves toward the side hip. Otherwise
                    ' LocatePtArc is guided through a point a quarter inch above the side hip.
                    Select Case udtStyle.WaistFit
                        Case 3 'High hip
                            Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
                            Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y + 0.25 'Move over a quarter inch
                            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)

                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y + 0.25  'Move over a quarter inch
                            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
                    End Select
                End If

                ' Each mid-hip point is placed first, because the next Locate reads the updated
                ' mid-hip to place the mid-crotch point. Swapping the pairs would use the starting
                ' mid-hip instead.
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BSideHip, BMidHip, BHip, BMidHip)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

                ' The manual crotch width and height offsets move the mid-hip and mid-crotch
                ' points by the same amount, so the segment between them keeps its shape.
                FMidHip.X += udtSetting.FCrotchWidth
                FMidHip.Y += udtSetting.FCrotchHeight

                FMidCrotch.X += udtSetting.FCrotchWidth
                FMidCrotch.Y += udtSetting.FCrotchHeight

                BMidHip.X += udtSetting.BCrotchWidth
                BMidHip.Y += udtSetting.BCrotchHeight

                BMidCrotch.X += udtSetting.BCrotchWidth
                BMidCrotch.Y += udtSetting.BCrotchHeight

        End Select

        If udtStyle.WildCut = True Then
            ' This runs after the drops and before the Boyfriend straightening, so both use the
            ' dropped back waist points.
            CalculateWildCut(BSideWaist, CbWaistPt, BSideHip)
        End If

        If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
            Dim FBoyfriendAdj As Double = 0
            Dim BBoyfriendAdj As Double = 0

            ' The side waist is pulled straight out to the side hip X, and the centre waist shifts
            ' by the same amount in the same direction, so the horizontal waist span stays the
            ' same. Example: side hip -10 and side waist -8 give an adjustment of 2, so the side
            ' moves to -10 and centre front moves to -2.
            FBoyfriendAdj = Math.Abs(FSideHip.X - FSideWaist.X)
            BBoyfriendAdj = Math.Abs(BSideHip.X - BSideWaist.X)

            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
            CfWaistPt.X = CfWaistPt.X - FBoyfriendAdj
            CbWaistPt.X = CbWaistPt.X + BBoyfriendAdj
        End If

    End Sub

    ''' <summary>
    ''' Stores the wild cut angle in the shared dAngle field. For the centre back waist and then the
    ''' back side waist, it calls LinePt with the negated angle and that point's own distance from
    ''' BSideHip. BSideHip is passed by value and stays unchanged.
    ''' </summary>
    Friend Sub CalculateWildCut(ByRef BSideWaist As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, BSideHip As modStructures.Point2d)
        Dim dLineLength As Double
        dAngle = DEG2RAD(gdWildCutAngle)

        dLineLength = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, dLineLength, -dAngle, CbWaistPt)

        dLineLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, dLineLength, -dAngle, BSideWaist)

    End Sub
End Module
