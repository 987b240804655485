' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CADEngineCameo

Partial Module modPockets

    Dim dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d
    Dim LegLength As Double
    Dim P0 As New Point2d, P1 As New Point2d, P2 As New Point2d, P3 As New Point2d
    Dim CfHem As New Point2d
    Dim CrotchPt As New Point2d, BCrotchPt As New Point2d, FSideHip As New Point2d, BSideHip As New Point2d, CfWaistPt As New Point2d, CbWaistPt As New Point2d
    Dim FWaist As Double, BWaist As Double, SDart As Double, FDart As Double, BDart As Double
    Dim MidDart1 As New Point2d, MidDart2 As New Point2d, FSideWaist As New Point2d, CenterWaist As New Point2d
    Dim BSideWaist As New Point2d
    Dim FMidHip As New Point2d, BMidHip As New Point2d
    Dim FCwd As Double, BCwd As Double
    Dim RDart1 As New Point2d, LDart1 As New Point2d, DartPt1 As New Point2d
    Dim RDart2 As New Point2d, LDart2 As New Point2d, DartPt2 As New Point2d
    Dim FMidCrotch As New Point2d, BMidCrotch As New Point2d
    Dim FGrain As Double, BGrain As Double, FHem As Double, BHem As Double
    Dim FCrotchExt As Double, BCrotchExt As Double
    Dim SideAtHem As New Point2d, LPocketWaist As New Point2d, POpening As New Point2d, MidPocketHem As New Point2d
    Dim PktAtSide As New Point2d
    Dim RPocketBottom As New Point2d, RPocketWaist As New Point2d, MidPocketWaist As New Point2d
    Dim DAngle1 As Double, DAngle2 As Double
    Dim HipArcLength As Double

    Friend Sub SlashPocket()

        gActiveCAD.SetLayer(-1, 149)
        gActiveCAD.SetColor(-1, colPocketBag)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
        'set waist
        Select Case udtStyleText.LStyle
            ' These styles keep the pocket waist level with the side waist instead of dropping it
            ' by CfDrop.
            Case "Hip Huggers", "Classic Jeans"
                RPocketWaist.Y = FSideWaist.Y
        End Select
        Locate(FSideWaist, RPocketWaist, FWaist, RPocketWaist)
        ' Example: FWaist 12 puts the bag's inner bottom at X = -3, a quarter of the waist from
        ' centre.
        RPocketBottom.X = -FWaist / 4
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        ' P0 and P1 are set off the RPocketWaist–CfHem line by its own length, then P0 is pushed
        ' 10 from P1. RPocketWaist is passed as the result of the intersection with the
        ' FSideWaist–MidPocketWaist line.
        LegLength = LINELENGTH(RPocketWaist, CfHem)
        Locate(RPocketWaist, CfHem, 1.25, P0)
        Locate(CfHem, RPocketWaist, 1.25, P1)
        LinePt(CfHem, P1, LegLength, gdRAngle, P1)
        LinePt(RPocketWaist, P0, LegLength, -gdRAngle, P0)
        Locate(P1, P0, 10, P0)
        FindInt(P0, P1, FSideWaist, MidPocketWaist, RPocketWaist)
        Select Case giGarmentType
            Case 5, 6
                Select Case udtStyleText.LStyle
                    Case "Hip Huggers", "Sweat Pants", "Pull On", "Side Panel", "Classic Jeans"
                        AddLineBP(FSideWaist, RPocketWaist)
                    Case Else
                        AddLineBP(FSideWaist, RPocketWaist)
                End Select
            Case 8, 18
                Select Case udtStyleText.LStyle
                    Case "Jeans", "Pull On", "Hip Hugger"
                        AddLineBP(FSideWaist, RPocketWaist)
                    Case Else
                        AddLineBP(FSideWaist, RPocketWaist)
                End Select
            Case Else
                AddLineBP(FSideWaist, RPocketWaist)
        End Select
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        If FSideWaist.X = FSideHip.X Then
            AddLineBP(FSideWaist, FSideHip)
        Else
            AddArcBP(FSideWaist, dpP1, FSideHip)
        End If
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        AddLineBP(RPocketWaist, RPocketBottom)
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, RPocketBottom)
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        ' The slash opening starts 1.5 in from the side and 2.25 down, runs PktOpen long and leans
        ' 0.25 toward the side at the bottom.
        P0.X = FSideWaist.X + 1.5
        P0.Y = FSideWaist.Y - 2.25
        P1.X = FSideWaist.X + 1.25
        P1.Y = FSideWaist.Y - 2.25 - udtSetting.PktOpen
        DrawMarkings(P0, P1)
        ' P2 and P3 sit 0.5 in from each end of the opening. The three markings close a box around
        ' the slash.
        Locate(P0, P1, 0.5, P2)
        Locate(P1, P0, 0.5, P3)
        LinePt(P0, P2, 0.5, -gdRAngle, P2)
        LinePt(P1, P3, 0.5, gdRAngle, P3)
        DrawMarkings(P0, P2)
        DrawMarkings(P1, P3)
        DrawMarkings(P2, P3)
        If udtSetting.SeamAll > 0 Then AddSeams(149, colPocketBag, True)
        dpP0.X = FSideHip.X + 3
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Slash Pocket Bag"
        DrawText(dpP0, 149)


        gActiveCAD.SetLayer(-1, 148)
        gActiveCAD.SetColor(-1, colLSPocket)
        dpP0.X = 0
        ' The welt is cut double: two pocket heights plus 0.25, and PktOpen plus 0.75 wide.
        ' Example: height 1 and opening 6 give 6.75 by 2.25, with the fold marking at 1.125
        ' (303-307).
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight * 2 + 0.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 0.75
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight + 0.125
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight + 0.125
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen / 2 + 0.25
        dpP0.Y = 2
        gsPieceName = "Welt"
        DrawText(dpP0, 148)
        If udtSetting.SeamAll > 0 Then AddSeams(148, colLSPocket, True)
    End Sub

    Friend Sub PocketBag()

        gActiveCAD.SetLayer(-1, 149)
        gActiveCAD.SetColor(-1, colPocketBag)
        CalcPockets(FSideWaist, CfWaistPt, FSideHip, FWaist)
        Select Case udtStyleText.LStyle
            ' Jeans-type styles skip CalcPocketWaistline. MidPocketWaist, CfHem and SideAtHem keep
            ' whatever an earlier call left in them.
            Case "Classic Jeans", "Hip Huggers", "Sweat Pants", "Pull On", "Jeans", "Hip Hugger"
                Locate(CfWaistPt, FSideWaist, FWaist / 3, RPocketWaist)
            Case Else
                CalcPocketWaistline(CfWaistPt, FSideWaist, FSideHip, RPocketWaist, MidPocketWaist, CfHem, SideAtHem)
                Locate(FSideWaist, RPocketWaist, FWaist, RPocketWaist)
                Locate(FSideWaist, MidPocketWaist, FWaist - 2, RPocketWaist)
        End Select
        ' The pocket routines called at the end reuse this RPocketBottom. TrouserPocket does not
        ' set its own.
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(FSideWaist, RPocketWaist)
        Select Case udtStyleText.LStyle
            Case "Boyfriend", "Pull On"
                AddLineBP(FSideWaist, FSideHip)
            Case Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
        End Select
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(149, colPocketBag, True)
        dpP0.X = FSideHip.X + 3
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Pocket Facing"
        DrawText(dpP0, 149)

        ' Any other LPocket value draws only the facing, with no pocket bag on layer 147.
        Select Case udtStyleText.LPocket
            Case "Trouser"
                TrouserPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case "Scoop"
                ScoopPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case "Western"
                WesternPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case "Jeans"
                JeansPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
            Case "Pointed"
                PointPocket(FSideWaist, CfWaistPt, FSideHip, FWaist, RPocketWaist, MidPocketWaist)
        End Select


    End Sub

    ''' <summary>
    ''' FSideWaist, CfWaistPt, FSideHip and FWaist are ByRef and hide the module fields. The other
    ''' points passed on are the module fields themselves. Garment types 5 and 6 take the pant
    ''' dimensions; all others take the skirt ones.
    ''' </summary>
    Friend Sub CalcPockets(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double)
        Select Case giGarmentType
            Case 5, 6
                GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            Case Else
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        ' With no front waist darts, FDart would be zero and RDart1 and LDart1 would fall on the
        ' same point. A nominal 0.25 keeps DAngle1 defined.
        If udtStyle.NumFWaistDarts = 0 Then FDart = 0.25
    End Sub

    Friend Sub CalcPocketWaistline(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d, ByRef CfHem As Point2d, ByRef SideAtHem As Point2d)
        ' FCwd is recalculated from waist plus ease here, so any value GetSkirtDimensions left in
        ' FCwd is replaced.
        FCwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        ' When the side is vertical, waist, hip and the helper point 0.25 above the hip all share
        ' one X. An arc through three collinear points is degenerate, so the straight length is
        ' used instead.
        If FSideWaist.X = FSideHip.X Then
            HipArcLength = LINELENGTH(FSideWaist, FSideHip)
        Else
            HipArcLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip)
        End If
        ' Target hip depth along the side is 7.5 within ±0.125. Shorter sides drop SideAtHem by
        ' the shortfall: a 7.0 length puts it 0.5 below FSideHip.
        If HipArcLength >= 7.375 And HipArcLength <= 7.625 Then
            SideAtHem.X = FSideHip.X
            SideAtHem.Y = FSideHip.Y
        Else
            If HipArcLength > 7.625 Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If FSideWaist.X = FSideHip.X Then
                    ' FSideHip is passed as both the end point and the result, so the hip point
                    ' itself is moved to HipDepth down the side. Callers see the moved point
                    ' through ByRef.
                    Locate(FSideWaist, FSideHip, udtSetting.HipDepth, FSideHip)
                Else
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.HipDepth, FSideHip)
                End If
                SideAtHem.X = FSideHip.X
                SideAtHem.Y = FSideHip.Y
            Else
                If HipArcLength < 7.375 Then
                    SideAtHem.X = FSideHip.X
                    SideAtHem.Y = FSideHip.Y - Math.Abs(7.5 - HipArcLength)
                End If
            End If
        End If

        ' For these styles SideAtHem always sits at FSideHip, overriding the three cases above.
        ' FSideHip is not restored if it was already moved.
        Select Case udtStyleText.LStyle
            Case "Boyfriend", "Pull On"
                SideAtHem.X = FSideHip.X
                SideAtHem.Y = FSideHip.Y
        End Select
        ' Example: FCwd 3 and FDart 1 give CenterWaist X = -4 and DartPt1 X = -3.5, midway across
        ' the first dart.
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        ' One third of the waist width from CenterWaist: a 9 wide waist puts MidDart2 3 along it.
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), MidPocketWaist)
        Locate(MidDart2, CenterWaist, 3, DartPt2)
        LinePt(MidDart2, DartPt2, 3, -gdRAngle, DartPt2)
        dpP0.X = SideAtHem.X + 1
        dpP0.Y = SideAtHem.Y - 2
        dpP1.X = SideAtHem.X
        dpP1.Y = SideAtHem.Y - 2
        FindInt(dpP1, dpP0, MidDart2, DartPt2, DartPt2)
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + FDart / 2)
        DartPt1.Y = SideAtHem.Y - 4
        MidDart1.X = DartPt1.X
        MidDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y
        DAngle1 = CalcAngle(DartPt1, RDart1, LDart1)
        DAngle2 = CalcAngle(DartPt2, RDart2, MidPocketWaist)
        ' P0 and P1 are each built in two steps: first from DartPt2 with DAngle2, then from
        ' DartPt1 with DAngle1. The second step starts from the first result, so the order of the
        ' two darts matters.
        LegLength = LINELENGTH(CfWaistPt, DartPt2)
        LinePt(DartPt2, CfWaistPt, LegLength, DAngle2, P0)
        LegLength = LINELENGTH(P0, DartPt1)
        LinePt(DartPt1, P0, LegLength, DAngle1, P0)
        ' A second point on the centre front, 1 below the waist, gives the direction line for P1.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - 1
        LegLength = LINELENGTH(dpP0, DartPt2)
        LinePt(DartPt2, dpP0, LegLength, DAngle2, P1)
        LegLength = LINELENGTH(P1, DartPt1)
        LinePt(DartPt1, P1, LegLength, DAngle1, P1)
        Locate(P0, P1, 6.5, CfHem)
        RPocketWaist.X = P0.X
        ' The pocket waist drops by CfDrop below the side waist level.
        RPocketWaist.Y = FSideWaist.Y - udtSetting.CfDrop
    End Sub

    Friend Sub TrouserPocket(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d)

        ' RPocketBottom is read but not set here. PocketBag must run first.
        gActiveCAD.SetLayer(-1, 147)
        gActiveCAD.SetColor(-1, colLPocket)
        Select Case udtStyleText.LStyle
            Case "Jeans", "Hip Huggers", "Sweat Pants", "Pull On"
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
            Case Else
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        End Select
        AddLineBP(RPocketWaist, LPocketWaist)
        Select Case udtStyleText.LStyle
            Case "Boyfriend", "Pull On"
                Locate(FSideWaist, FSideHip, udtSetting.PktDepth, PktAtSide)
            Case Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If FSideWaist.X = FSideHip.X Then
                    LegLength = LINELENGTH(FSideWaist, FSideHip)
                Else
                    LegLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip)
                End If
                ' If the side is shorter than PktDepth, the point stops 0.25 short of the hip.
                ' This keeps PktAtSide from landing on FSideHip and the line at 341 from
                ' collapsing to nothing.
                If LegLength > udtSetting.PktDepth Then
                    LegLength = udtSetting.PktDepth
                Else
                    LegLength = LegLength - 0.25
                End If
                If FSideWaist.X = FSideHip.X Then
                    Locate(FSideWaist, FSideHip, LegLength, PktAtSide)
                Else
                    LocatePtArc(FSideWaist, dpP1, FSideHip, LegLength, PktAtSide)
                End If
        End Select
        AddLineBP(LPocketWaist, PktAtSide)
        AddLineBP(PktAtSide, FSideHip)
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 2
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 2
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(147, colLPocket, True)
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Trouser Pocket Bag"
        DrawText(dpP0, 147)
        dpP0.X = 17
        dpP0.Y = 0
        SeparatePieces(147, dpP0)
    End Sub

    Friend Sub ScoopPocket(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d)
        gActiveCAD.SetLayer(-1, 147)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Select Case udtStyleText.LStyle
            Case "Jeans", "Hip Huggers", "Sweat Pants", "Pull On"
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
            Case Else
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        End Select
        AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        ' The curve passes 0.25 below the opening's waist end, which sets the scoop's shape.
        dpP1.X = LPocketWaist.X
        dpP1.Y = LPocketWaist.Y - 0.25
        AddArcBP(LPocketWaist, dpP1, PktAtSide)
        AddLineBP(PktAtSide, FSideHip)
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(147, colLPocket, True)
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Scoop Pocket Bag"
        DrawText(dpP0, 147)
        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(147, dpP0)
    End Sub

    Friend Sub WesternPocket(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d)
        gActiveCAD.SetLayer(-1, 147)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Select Case udtStyleText.LStyle
            Case "Jeans", "Hip Huggers", "Sweat Pants", "Pull On"
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
            Case Else
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        End Select
        AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        ' The opening runs through a point 1 in and 1 up from PktAtSide, giving the angled western
        ' corner.
        dpP0.X = LPocketWaist.X - 1
        dpP0.Y = PktAtSide.Y + 1
        AddLineBP(PktAtSide, dpP0)
        AddLineBP(LPocketWaist, dpP0)
        AddLineBP(PktAtSide, FSideHip)
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(147, colLPocket, True)
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Western Pocket Bag"
        DrawText(dpP0, 147)
        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(147, dpP0)
    End Sub

    Friend Sub JeansPocket(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d)
        gActiveCAD.SetLayer(-1, 147)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        ' If the opening would end right of RPocketWaist, it is pulled to 0.5 left of it. The
        ' waist edge then still runs leftward.
        If LPocketWaist.X > RPocketWaist.X Then LPocketWaist.X = RPocketWaist.X - 0.5
        AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        ' The corner is softened by stopping both straight edges at three quarters of their length
        ' and joining them with an arc. Example: a 4 wide, 4 deep pocket stops each edge 1 short
        ' of the corner.
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(PktAtSide, dpP0)
        Locate(PktAtSide, dpP0, LegLength * 0.75, P0)
        AddLineBP(PktAtSide, P0)
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(LPocketWaist, dpP0)
        Locate(LPocketWaist, dpP0, LegLength * 0.75, P1)
        AddLineBP(LPocketWaist, P1)
        dpP1.X = P0.X + 0.25
        dpP1.Y = PktAtSide.Y
        AddArcBP(P0, dpP1, P1)
        AddLineBP(PktAtSide, FSideHip)
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(147, colLPocket, True)
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Jeans Pocket Bag"
        DrawText(dpP0, 147)
        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(147, dpP0)

    End Sub

    Friend Sub PointPocket(ByRef FSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef FWaist As Double, ByRef RPocketWaist As Point2d, ByRef MidPocketWaist As Point2d)

        gActiveCAD.SetLayer(-1, 147)
        gActiveCAD.SetColor(-1, colLPocket)
        RPocketBottom.X = RPocketWaist.X
        RPocketBottom.Y = FSideHip.Y - udtSetting.BagDepth
        Select Case udtStyleText.LStyle
            Case "Jeans", "Hip Huggers", "Sweat Pants", "Pull On"
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
            Case Else
                Locate(FSideWaist, RPocketWaist, udtSetting.PktOpen, LPocketWaist)
        End Select
        AddLineBP(RPocketWaist, LPocketWaist)
        PktAtSide.X = FSideHip.X
        PktAtSide.Y = LPocketWaist.Y - udtSetting.PktDepth
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(PktAtSide, dpP0)
        Locate(PktAtSide, dpP0, LegLength * 0.75, P0)
        AddLineBP(PktAtSide, P0)
        dpP0.X = LPocketWaist.X
        dpP0.Y = PktAtSide.Y
        LegLength = LINELENGTH(LPocketWaist, dpP0)
        Locate(LPocketWaist, dpP0, LegLength * 0.75, P1)
        AddLineBP(LPocketWaist, P1)
        dpP1.X = P0.X + 0.25
        dpP1.Y = PktAtSide.Y
        AddArcBP(P0, dpP1, P1)
        AddLineBP(PktAtSide, FSideHip)
        FilledRectangleMarking(FSideHip)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        AddLineBP(FSideHip, dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        CircleMarking(dpP0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 1
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        AddLineBP(RPocketWaist, dpP0)
        dpP0.X = RPocketBottom.X
        dpP0.Y = RPocketBottom.Y + 1
        dpP1.X = RPocketBottom.X
        dpP1.Y = RPocketBottom.Y + 0.75
        dpP2.X = RPocketBottom.X - 1
        dpP2.Y = RPocketBottom.Y
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RPocketBottom.X - 1
        dpP0.Y = RPocketBottom.Y
        dpP1.X = FSideHip.X + 0.375
        dpP1.Y = FSideHip.Y - udtSetting.BagDepth
        AddLineBP(dpP1, dpP0)
        P0.X = RPocketWaist.X - 0.5
        P0.Y = RPocketWaist.Y - 1
        P1.X = RPocketWaist.X - 0.5
        P1.Y = RPocketBottom.Y + 1
        DrawGrainline(P0, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(147, colLPocket, True)
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideHip.Y
        gsPieceName = "Pointed Pocket Bag"
        DrawText(dpP0, 147)
        dpP0.X = 15
        dpP0.Y = 0
        SeparatePieces(147, dpP0)
    End Sub

End Module
