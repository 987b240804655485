' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modPantStyles

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Private CbWaistPt As Point2d
    Dim FWaist As Double = 0.0R
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Dim FHip As Double = 0.0R
    Dim BHip As Double = 0.0R
    Dim BWaist As Double = 0.0R
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private CfWaistPt As Point2d
    Dim DartPoint As Point2d
    Dim FDart As Double = 0.0R
    Private LDart1 As Point2d
    Private DartPt1 As Point2d
    Private RDart1 As Point2d
    Private RDart2 As Point2d
    Private LDart2 As Point2d
    Private DartPt2 As Point2d
    Private RDart3 As Point2d
    Private DartPt3 As Point2d
    Private FMidCrotch As Point2d
    Private BMidCrotch As Point2d
    Private SsAtKnee As Point2d
    Private InseamAtKnee As Point2d
    Private BCrotchPt As Point2d
    Dim FGrain As Double = 0.0R
    Dim BGrain As Double = 0.0R
    Dim FHem As Double = 0.0R
    Dim BHem As Double = 0.0R
    Dim FCrotchExt As Double = 0.0R
    Dim BCrotchExt As Double = 0.0R
    Private LDart3 As Point2d
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Private FMidSideHip As Point2d
    Private BMidSideHip As Point2d
    Dim FCrotchPt As Point2d
    Dim BDart As Double = 0.0R
    Dim SDart As Double = 0.0R
    Dim Crotch As Double = 0.0R
    Dim MidHip As Point2d
    Dim Sideseam As Double = 0.0R
    Dim CFront As Double = 0.0R
    Dim CBack As Double = 0.0R
    Dim dBPlacketWidth As Double
    Dim dFPlacketWidth As Double
    Private ShortsHem As Point2d
    Private RDartPt2 As Point2d
    Private LDartPt2 As Point2d
    Private LDartPt1 As Point2d
    Private FSideHipOld As Point2d
    Dim SideLength As Double
    Dim ShortsSS As Point2d
    Dim ShortsInseam As Point2d
    Private bReturnVal As Boolean = False
    Private Int1 As modStructures.Point2d
    Private SideAtHip As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private SideHip As modStructures.Point2d
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private CbWaist As modStructures.Point2d
    Private gdpFInseam As modStructures.Point2d
    Private gdpFInseamAtHem As modStructures.Point2d
    Private gdpFSsAtHem As modStructures.Point2d
    Private CrotchInt As modStructures.Point2d
    Private MidCrotch As modStructures.Point2d
    Private NewSideWaist As modStructures.Point2d
    Private gdpFHipAtSide As modStructures.Point2d

    Friend Sub BriefsFront()

        Try

            'Draw slacks with yoke at the waist but without pleats or darts
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            ' The leg opening runs from 2 in and 3 below the crotch point to 0.5 in from the side
            ' hip at crotch height. For example, a crotch point at (3, 32) gives an inseam at (1,
            ' 29).
            Inseam.X = FCrotchPt.X - 2
            Inseam.Y = FCrotchPt.Y - 3

            Ss.X = FSideHip.X + 0.5
            Ss.Y = FCrotchPt.Y

            ' Set slip short brief style to the same width as the front hem for waist and SS 
            If udtStyle.WaistFit = 2 Then
                ' For WaistFit 2, the waist side and leg-opening side both move onto the hip line,
                ' so the side is straight.
                FSideWaist.X = FSideHip.X
                Ss.X = FSideHip.X
            End If

            'Draw pants to Inseam and Ss
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Draw front waist (to FSideWaist)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            Select Case udtStyle.WaistFit
                Case 2
                    Select Case udtStyle.LClosure
                        Case 21 'button and placket
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - 1
            AddLineBP(FSideHip, Ss)

            'Draw front grainline
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3
            dpP1.Y = Ss.Y + 1
            DrawGrainline(dpP0, dpP1)

            'FMidCrotch, FCrotchPt, and FMidHip
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.LClosure
                Case 9 'fly &  fly extension
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'FCrotchPt to Inseam
            dpP1.X = FCrotchPt.X - 0.5
            dpP1.Y = FCrotchPt.Y - 0.25
            AddArcBP(Inseam, dpP1, FCrotchPt)

            'Inseam to Ss
            dpP1.X = Ss.X + 0.25
            dpP1.Y = Ss.Y
            AddArcBP(Ss, dpP1, Inseam)

            'Add crotch tuck
            If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)

            'Add the front hip dart to the front pattern piece from the front waist to the front hip
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

            'Draw side seam placket button closure
            If udtStyle.LClosure = 21 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            ' 1998
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)

            'Add the seam allowance to the front and side front patterns if required
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            'Write text
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            ' Separate Slacks or Bry block (text doesnt work)
            Select Case giGarmentType
                ' For a jumpsuit, the piece moves down by the waist height, plus 3 when ULength is
                ' 1. The move comes before the layer change because SeparatePieces selects by the
                ' old layer number.
                Case 5
                    Select Case udtStyle.ULength
                        Case 1
                            dpP0.X = 0.0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case Else
                            dpP0.X = 0.0
                            dpP0.Y = -(CfWaistPt.Y)
                    End Select
                    ' The layer is renumbered after the move; gdSloperYOffset keeps the waist
                    ' height for the casing.
                    SeparatePieces(108, dpP0)
                    ChangeJumpsuitLayers(108, 100)

                    ' Store the Slacks Waistline height to offset the casing on the top
                    gdSloperYOffset = CfWaistPt.Y
            End Select

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    Friend Sub BriefsBack()

        'Draw slacks with yoke at the waist but without pleats or darts
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Inseam.X = BCrotchPt.X + 2
        Inseam.Y = BCrotchPt.Y - 3

        Ss.X = BSideHip.X - 0.5
        ' The side leg point takes the front crotch height, so both pieces' leg openings end at
        ' the same level.
        Ss.Y = FCrotchPt.Y

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        ' Set slip short brief style to the same width as the front hem for waist and SS 
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BSideHip.X
            Ss.X = BSideHip.X
        End If

        'Draw back waist (to BSideWaist)
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case udtStyle.LWaist
            Case 3, 12
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtStyle.WildCut Then '1998 Draw as a direct line
            Select Case udtStyle.LClosure
                Case 21 'button and placket
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            Select Case udtStyle.WaistFit
                Case 2
                    Select Case udtStyle.LClosure
                        Case 21 'button and placket
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        'Add crotch tuck
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        'Draw back hip
        AddLineBP(BSideHip, Ss)

        'Draw back pattern piece
        'Draw back grainline
        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3
        dpP1.Y = Ss.Y + 1
        DrawGrainline(dpP0, dpP1)

        'Ss to inseam
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y - 0.25
        AddArcBP(BCrotchPt, dpP1, Inseam)

        'Inseam to shortsSS
        dpP1.X = Ss.X - 0.5
        dpP1.Y = Ss.Y
        AddArcBP(Inseam, dpP1, Ss)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        'Draw side seam placket button closure
        If udtStyle.LClosure = 21 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        'Add the seam allowance to the back and side back patterns if required
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        'Write text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' Separate Slacks or Bry block (text doesnt work)
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.ULength
                    Case 1
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case Else
                        dpP0.Y = -(CfWaistPt.Y)
                End Select
                ' For a jumpsuit the back is shifted sideways by gdBackXOffset.
                dpP0.X = gdBackXOffset
                SeparatePieces(112, dpP0)
                ChangeJumpsuitLayers(112, 104)
                ' This return skips the ordinary separation below, which applies to the other
                ' garment types only.
                Return
        End Select

        ' The back moves by the FSideHip.X value left by BriefsFront or an earlier routine.
        dpP0.X = FSideHip.X
        dpP0.Y = 0.0#
        SeparatePieces(112, dpP0)

    End Sub

    Friend Sub BoxerShorts()

        'Create boxer shorts from the top of the thigh, ie the hip - 2" to the crotch This is based on
        'the basic boxer pattern and is extemely similar in style except less large extension
        'This created them as pleated shorts with placket closure and upper and lower SS's

        Try

            Dim dpTmpPoint As Point2d
            Dim dpTmpPoint2 As Point2d
            Dim dSsLength As Double
            Dim dSsExtension As Double
            Dim dCrotchLength As Double
            Dim dTmpLen As Double
            Dim dCrotchBottom As Double
            Dim dCurtainLength As Double
            ' These locals hide the module fields dFPlacketWidth and dBPlacketWidth, so the widths
            ' worked out here do not reach the module-level values.
            Dim dFPlacketWidth As Double = 0.0#
            Dim dBPlacketWidth As Double = 0.0#

            ' Draw based on a 3" curtain
            If udtSetting.PantsFinLength > 10 Then
                ' Legs longer than 10 are drafted on a fixed 3 curtain; shorter lengths use the
                ' finished length itself. SideLength = curtain + crotch depth + 2, so with a
                ' crotch depth of 10 and a finished length of 30 it is 15.
                dCurtainLength = 3
            Else
                dCurtainLength = udtSetting.PantsFinLength
            End If

            'Get front and back side lengths
            SideLength = dCurtainLength + gdCrotchDepth + 2

            'Get front and back hips
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) - udtSetting.SSMove
            ' SSMove takes width off the front and gives it to the back, so the side seam shifts
            ' while the total stays a half hip.
            BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + udtSetting.SSMove

            'Get front and back crotch extensions
            FCrotchExt = (FHip + 0.25) / 4
            ' Both extensions are based on the front hip. For example, FHip 9.75 gives 2.5 front
            ' and 5 back.
            BCrotchExt = (FHip + 0.25) / 2

            'Get crotch length
            Crotch = gdCrotchDepth + 2

            'Get central front and back waist
            CfWaistPt.X = 0.0#
            ' The CF, CB and side drops lower each waist point separately from the common
            ' SideLength.
            CfWaistPt.Y = SideLength - udtSetting.CfDrop

            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = SideLength - udtSetting.CbDrop

            'Get outside front and back waist
            FSideWaist.X = -FHip
            FSideWaist.Y = SideLength - udtSetting.SsDrop

            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = SideLength - udtSetting.SsDrop

            'Get front crotch
            FCrotchPt.X = FCrotchExt
            ' The crotch line sits at SideLength - Crotch, which is the curtain length. For
            ' example, a curtain of 3 puts it at Y 3.
            FCrotchPt.Y = SideLength - Crotch

            dFPlacketWidth = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            dBPlacketWidth = (udtSetting.ButtonWidth) + 0.375 + udtSetting.SeamAll

            'Draw front boxer pattern piece
            'Get points to the inseam from the sides and crotch
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            Ss.X = FSideWaist.X
            Ss.Y = 0.0#
            Inseam.X = FCrotchExt
            Inseam.Y = 0.0#

            'Draw front waist
            DrawPantsFrontCasing(CfWaistPt, FSideWaist, Ss)

            'Draw side seam
            dpP0.X = 0.0#
            dpP0.Y = CfWaistPt.Y
            DrawMarkings(CfWaistPt, FSideWaist)

            Select Case udtStyle.LClosure
                Case 21 'button and placket
                    DrawMarkings(FSideWaist, Ss)
                Case Else
                    AddLineBP(FSideWaist, Ss)
            End Select

            If udtStyle.LClosure = 21 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, Ss)

            'Draw front grainline
            dpP0.X = -FHip + (FHip / 2)
            dpP0.Y = SideLength - 2
            dpP1.X = -FHip + (FHip / 2)
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw crotch
            AddLineBP(Inseam, Ss)

            'Draw bottom of crotch
            AddLineBP(Inseam, FCrotchPt)
            dCrotchBottom = LINELENGTH(Inseam, FCrotchPt)

            'Get length of front crotch
            dpP0.X = 0.0#
            dpP0.Y = FCrotchPt.Y + FCrotchExt
            dpP1.X = FCrotchExt - 0.25
            dpP1.Y = FCrotchPt.Y
            AddArcBP(dpP0, dpP1, FCrotchPt)
            'Find length of front crotch extension
            dCrotchLength = LENGTHOFARC(dpP0, dpP1, FCrotchPt)

            'Get length of front crotch
            dpP0.X = 0.0#
            dpP0.Y = FCrotchPt.Y + FCrotchExt
            AddLineBP(dpP0, CfWaistPt)
            gdFCrotchLength = LINELENGTH(dpP0, CfWaistPt) + dCrotchLength

            'Add the seam allowance to the front and side front patterns if required
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            'Write text
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            '****** Draw Back Boxer pattern piece ******
            'Get points to the inseam from the sides and crotch

            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            Ss.X = BSideWaist.X
            Ss.Y = 0.0#
            ' The back inseam sits 1.25 beyond the back crotch extension.
            Inseam.X = -(gdBodyWidth + BCrotchExt + 1.25)
            Inseam.Y = 0.0#

            'Draw back waist
            dTmpLen = LINELENGTH(CbWaistPt, BSideWaist)
            ' The back casing covers only the two thirds of the waist nearest the side. For
            ' example, a waist line of 9 puts this point 6 from the side.
            Locate(BSideWaist, CbWaistPt, dTmpLen / 3 * 2, dpTmpPoint)
            DrawPantsBackCasing(dpTmpPoint, BSideWaist, Ss)
            DrawWaistline(dpTmpPoint, BSideWaist)

            If udtStyle.LClosure = 21 Then BackSideButtonClosure(CbWaistPt, BSideWaist, Ss)

            'draw sideseam to ss
            dpP1.X = dpTmpPoint.X - 0.75
            dpP1.Y = CbWaistPt.Y - udtSetting.HipDepth
            AddLineBP(dpTmpPoint, dpP1)
            FilledCircleMarking(dpTmpPoint)
            'get length and locate 1/4 to crotch inseam
            dSsLength = LINELENGTH(dpTmpPoint, dpP1)
            Locate(dpP1, dpTmpPoint, -0.25, P2)

            'back crotch and get length and locate pt at mid crotch
            dpP1.X = -(gdBodyWidth + BCrotchExt + 1.25)
            dpP1.Y = FCrotchPt.Y
            dTmpLen = LINELENGTH(Inseam, dpP1)
            ' Midpoint of the back inseam edge, halfway between the hem line and crotch height.
            Locate(Inseam, dpP1, dTmpLen / 2, dpTmpPoint2)

            AddLineBP(Inseam, dpTmpPoint2)

            'lower SS pattern
            dSsExtension = LINELENGTH(Inseam, dpTmpPoint2)
            dpP2.X = dpTmpPoint.X - 0.75
            dpP2.Y = CbWaistPt.Y - udtSetting.HipDepth
            P2.X = dpTmpPoint2.X + 0.25
            P2.Y = dpTmpPoint2.Y
            AddArcBP(dpTmpPoint2, P2, dpP2)

            FilledCircleMarking(dpTmpPoint2)
            ' dSsLength ends as the straight upper side seam plus the lower side arc. That total
            ' is used to place the lining side waist.
            dSsLength = LENGTHOFARC(dpTmpPoint2, P2, dpP2) + dSsLength

            'Draw back grainline
            dpP0.X = -FHip - 2
            dpP0.Y = SideLength - 5
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw crotch
            Select Case udtStyle.LClosure
                Case 21 'button and placket
                    DrawMarkings(BSideWaist, Ss)
                Case Else
                    AddLineBP(BSideWaist, Ss)
            End Select

            AddLineBP(Inseam, Ss)

            'Add the seam allowance to the back and side back patterns if required
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

            '********************Draw Upper SS lining**************************

            gActiveCAD.SetLayer(-1, 132)
            gActiveCAD.SetColor(-1, colYBack)
            ' This raises the shared SideLength by 2 for the lining. The larger value stays in the
            ' module after this routine returns.
            SideLength = SideLength + 2
            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = SideLength

            dTmpLen = LINELENGTH(CbWaistPt, BSideWaist)
            ' CbWaistPt is replaced by the midpoint between the lining side waist and the old CB
            ' point, and its height is reset on the next line.
            Locate(BSideWaist, CbWaistPt, dTmpLen / 2, CbWaistPt)
            CbWaistPt.Y = SideLength - udtSetting.CbDrop

            ' 0.15 Lower in weight                     
            dpP0.X = CbWaistPt.X + (dCrotchBottom - dSsExtension)
            dpP0.Y = -1.5
            dpP1.X = dpP0.X + 0.15
            dpP1.Y = -1.25
            ' LocatePtArc writes its result into BSideWaist, which is also the arc end it is
            ' given. The lining side waist is moved to a point placed from dSsLength, the back
            ' side length measured above.
            LocatePtArc(dpP0, dpP1, BSideWaist, dSsLength, BSideWaist)

            ' With no CB or side drop, the CB is levelled with the moved side waist so the lining
            ' waist is horizontal.
            If udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then CbWaistPt.Y = BSideWaist.Y
            DrawWaistline(CbWaistPt, BSideWaist)
            DrawSkirtBackCasing(CbWaistPt, BSideWaist, Ss)

            dpP0.X = CbWaistPt.X
            dpP0.Y = -1.5
            dpP1.X = CbWaistPt.X
            dpP1.Y = -(1.5 + udtSetting.SeamAll)
            DrawCB(CbWaistPt, dpP1)

            dpP1.X = CbWaistPt.X + 0.5
            dpP1.Y = 1.5
            DrawPlaceOnFoldText(dpP1, gdRAngle)

            'Draw sideseam from ss to the waist
            '******************** Back Leg Line
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -1.5
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = FCrotchPt.Y
            dCrotchLength = LINELENGTH(dpP0, dpP1)

            dpP0.X = CbWaistPt.X + (dCrotchBottom - dSsExtension)
            dpP0.Y = -1.5
            dpP1.X = CbWaistPt.X
            dpP1.Y = -1.5
            AddLineBP(dpP0, dpP1) ' Draw the knee line

            ' Make an arc from the inside point on the ss extension
            dpP0.X = CbWaistPt.X + (dCrotchBottom - dSsExtension)
            dpP0.Y = -1.5
            dpP1.X = dpP0.X + 0.15
            dpP1.Y = -1.25
            AddArcBP(dpP0, dpP1, BSideWaist)
            FilledCircleMarking(dpP0)
            FilledCircleMarking(BSideWaist)
            dCrotchLength = LENGTHOFARC(dpP0, dpP1, BSideWaist)

            'Draw waist seam line from the side seam to the waist centre
            dpP1.X = CbWaistPt.X
            dpP1.Y = -1.5
            DrawCB(CbWaistPt, dpP1)
            gdBCrotchLength = LINELENGTH(CbWaistPt, dpP1) + dCrotchLength

            If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True) 'Sewing allowance on edges

            'Write text
            'Add text to upper back pattern piece
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            ' The label goes on the back layer 112; the lining on layer 132 gets no label.
            DrawText(dpP0, 112)

            dpP0.X = -FHip
            dpP0.Y = 0.0#
            SeparatePieces(112, dpP0)

            'Separate pattern pieces
            dpP0.X = dpP0.X - 20
            ' The lining lands 20 further left than the back. For example, FHip 9 gives -9 for the
            ' back and -29 for the lining.
            dpP0.Y = 0.0#
            SeparatePieces(132, dpP0)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub BootyShortsFront()

        Try

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain,
                FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)


            If udtStyleText.UStyle = "Bodysuit" Then

                Call GetExtensions(FExtension, BExtension)

            End If
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            ' Inseam and Ss share one Y so the leg opening's ends are level, 2 below the crotch
            ' point.
            Inseam.X = FCrotchPt.X - 0.5
            Inseam.Y = FCrotchPt.Y - 2
            Ss.X = FSideHip.X + 0.5
            Ss.Y = Inseam.Y

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)


            Select Case udtStyle.LWaist
                Case 1, 3
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case 2, 4
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            Select Case udtStyle.WaistFit
                Case 3
                    Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            Call AddLineBP(FSideHip, Ss)

            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3
            dpP1.Y = Ss.Y + 1
            Call DrawGrainline(dpP0, dpP1)


            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            If giGarmentType = 11 And udtStyleText.UStyle = "Bodysuit" Then
                Select Case udtStyle.UClosure
                    Case 1
                        Call DrawCF(CfWaistPt, FMidHip)
                        If udtStyle.ULength <> 0 Then
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            Call AddLineBP(CfWaistPt, dpP0)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = FMidHip.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = FMidHip.Y
                        Call AddLineBP(FMidHip, dpP1)
                    Case Else
                        Call AddLineBP(CfWaistPt, FMidHip)
                End Select
            Else
                Call AddLineBP(CfWaistPt, FMidHip)
            End If
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call AddLineBP(Inseam, FCrotchPt)

            ' The front leg curve rises 0.5 above the ends at the opening's midpoint X.
            Call LocateMid(Inseam, Ss, P0)

            dpP1.X = P0.X
            dpP1.Y = Ss.Y + 0.5

            Call AddArcBP(Ss, dpP1, Inseam)

            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            If giGarmentType = 6 Or udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0 Then
                dpP0.X = -4
                dpP0.Y = CfWaistPt.Y - 2
                gsPieceName = "Front"
                Call DrawStyleText(dpP0, glBCKFRT)
            End If
            Select Case giGarmentType
                Case 11
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    dpP0.X = 0
                    Call SeparatePieces(glBCKFRT, dpP0)
                    Call ChangeJumpsuitLayers(glBCKFRT, glPNTFRT)
                    gdSloperYOffset = CfWaistPt.Y
            End Select
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    Friend Sub BootyShortsBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
             FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem,
             BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Inseam.X = BCrotchPt.X + 0.5
        Inseam.Y = BCrotchPt.Y - 2
        Ss.X = BSideHip.X - 0.5
        Ss.Y = Inseam.Y

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
        gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

        Select Case udtStyle.LWaist
            Case 1, 3
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case 2, 4
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtStyle.WildCut = True Then

            Call AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    Call AddLineBP(BSideWaist, BSideHip)
                Case Else
                    Call AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select

        End If

        Call AddLineBP(BSideHip, Ss)

        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideWaist.Y - 1
        dpP1.X = BSideHip.X - 3
        dpP1.Y = Ss.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        Call AddLineBP(BCrotchPt, Inseam)

        Call LocateMid(Inseam, Ss, P0)

        ' The back leg curve dips 1.5 below the midpoint, the opposite way to the front.
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 1.5

        Call AddArcBP(Inseam, dpP1, Ss)
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
        ' Same precedence as the front: type 6, or a Bodysuit with ULength <> 0.
        If giGarmentType = 6 Or udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0 Then
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, glBCKBMD)
        End If
        Select Case giGarmentType
            Case 11
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 4
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.Y = -CfWaistPt.Y
                End Select
                dpP0.X = gdBackXOffset
                Call SeparatePieces(glBCKBMD, dpP0)
                Call ChangeJumpsuitLayers(glBCKBMD, glPNTBMD)
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                Call SeparatePieces(glBCKBMD, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Same layout as DojoPants, but with no hip marking, gusset or placket, and only the back is
    ''' moved.
    ''' </summary>
    Friend Sub SweatPants()

        'Draw slacks with yoke at the waist but without pleats or darts
        Dim dpCFWaistPt As Point2d
        Dim dpFSideWaist As Point2d
        Dim dpCBWaistPt As Point2d
        Dim dpBSideWaist As Point2d
        Dim dThighCir As Double = 0.0

        Try
            'Get thigh meas as half HipCir
            dThighCir = (udtMeas.HipCir + udtSetting.HipEase) / 4

            'Get CfWaistPt and FSideWaist
            CfWaistPt.X = 0.0
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2

            FSideWaist.X = -dThighCir
            FSideWaist.Y = CfWaistPt.Y

            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth

            FCrotchExt = dThighCir / 4 + udtSetting.FCrotchExt

            'Get FcrotchPt and FMidCrotch
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)

            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt

            dpFSideWaist.X = FSideWaist.X
            dpFSideWaist.Y = 0.0#

            dpCFWaistPt.X = FCrotchExt
            dpCFWaistPt.Y = 0.0#

            'Get CbWaistPt and BSideWaist
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y

            BSideWaist.X = CbWaistPt.X + dThighCir
            BSideWaist.Y = CbWaistPt.Y

            BSideHip.X = BSideWaist.X
            BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth

            BCrotchExt = dThighCir / 2 + udtSetting.BCrotchExt

            'Get BcrotchPt and BMidCrotch
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CbWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)

            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt

            dpBSideWaist.X = BSideWaist.X
            dpBSideWaist.Y = 0.0#

            dpCBWaistPt.X = CbWaistPt.X - BCrotchExt
            dpCBWaistPt.Y = 0.0#

            '****** Draw front pattern piece ******
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Draw front waist
            DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            AddLineBP(FSideWaist, dpFSideWaist)

            'Draw front hip
            AddLineBP(dpCFWaistPt, dpFSideWaist)

            'Draw front crotch and inseam
            AddLineBP(FCrotchPt, dpCFWaistPt)

            ' The control point 0.25 below FMidCrotch on CF makes the curve leave the CF line
            ' almost vertically.
            dpP1.X = FMidCrotch.X
            dpP1.Y = FMidCrotch.Y - 0.25
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            'Find length of front crotch extension
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)

            'Get length of front crotch
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidCrotch) + LegLength

            'Draw front grainline
            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Write text
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            '****** Draw back pattern piece ******
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            'Draw back waist
            DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            AddLineBP(BSideWaist, dpBSideWaist)

            'Draw back hip
            AddLineBP(dpCBWaistPt, dpBSideWaist)

            'Draw back crotch and inseam
            AddLineBP(BCrotchPt, dpCBWaistPt)

            ' Same 0.25 offset as the front, taken on the CB line.
            dpP1.X = BMidCrotch.X
            dpP1.Y = BMidCrotch.Y - 0.25
            AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            'Find length of back crotch extension
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)

            'Get length of back crotch
            AddLineBP(CbWaistPt, BMidCrotch)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidCrotch) + LegLength

            'Draw back grainline
            dpP0.X = BSideWaist.X - 3
            dpP0.Y = BSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = dpCBWaistPt.Y + 2
            DrawGrainline(dpP0, dpP1)

            'Add seam marks
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

            'Write text
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)

            'Separate pattern pieces
            dpP0.X = -8
            dpP0.Y = 0.0#
            SeparatePieces(112, dpP0)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the upper front (layer 108) down to the shorts hem and a lower front (layer 109) from
    ''' the shorts hem to the full hem. It also sets ShortsHem.Y to the shorts hem height, and
    ''' SplitLegPantsBack depends on that value.
    ''' </summary>
    Friend Sub SplitLegPantsFront()

        'Create pants pattern piece with front pleating
        'Added shorts 27.08.04
        'Added DrawPantsFrontHemline
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            'Find full slack pants points
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' This overwrites the user's shorts inseam length with the default on every call,
            ' before any point is placed from it.
            udtSetting.ShortsInseamLength = udtDefault.PantShortsLen

            dFPlacketWidth = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25

            'Find Shorts points
            Select Case udtStyle.PantLegStyle

                ' Side seam start, placed 1 + HipShape below the side hip. With dpP1 straight
                ' below it at crotch height, this gives P0 for measuring the shorts length along
                ' the side seam toward Ss.
                Case 2, 4 'Tapered Slim
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = dpP0.X
                    dpP1.Y = FCrotchPt.Y
                    FindInt(dpP0, Ss, FCrotchPt, dpP1, P0)
                    Locate(P0, Ss, udtSetting.ShortsInseamLength, ShortsSS)

                    dpP0.X = FCrotchExt - 0.5
                    dpP0.Y = FCrotchPt.Y - (FCrotchExt / 2)
                    dpP2.X = ShortsSS.X + 1
                    dpP2.Y = ShortsSS.Y
                    FindInt(dpP0, Inseam, ShortsSS, dpP2, ShortsInseam)
                    ' This forces the inseam end level with the side end, so the shorts hem is
                    ' horizontal.
                    ShortsInseam.Y = ShortsSS.Y

                Case Else 'Tapered
                    ' Nothing in this routine has set ShortsInseam before this test, so it
                    ' compares against the value left by an earlier call.
                    If InseamAtKnee.Y > ShortsInseam.Y Then
                        dpP1.X = InseamAtKnee.X
                        dpP1.Y = InseamAtKnee.Y + 0.25
                        LegLength = LENGTHOFARC(FCrotchPt, dpP1, InseamAtKnee)

                        ' The crotch-to-knee arc already uses LegLength of the shorts inseam, so
                        ' only the rest is measured on from the knee. For example, a shorts length
                        ' of 10 and an arc of 7 place the hem 3 past the knee.
                        Locate(InseamAtKnee, Inseam, udtSetting.ShortsInseamLength - LegLength, ShortsInseam)

                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = ShortsInseam.X - 1
                        dpP1.Y = ShortsInseam.Y
                        FindInt(SsAtKnee, Ss, ShortsInseam, dpP1, ShortsSS)
                        ShortsSS.Y = ShortsInseam.Y
                    Else
                        ' In this branch the shorts hem is at or above the knee, so the whole
                        ' shorts length is measured along the crotch-to-knee arc.
                        dpP1.X = InseamAtKnee.X
                        dpP1.Y = InseamAtKnee.Y + 0.25
                        LocatePtArc(FCrotchPt, dpP1, InseamAtKnee, udtSetting.ShortsInseamLength, ShortsInseam)
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = ShortsInseam.X - 1
                        dpP1.Y = ShortsInseam.Y
                        FindInt(dpP0, SsAtKnee, ShortsInseam, dpP1, ShortsSS)
                        ShortsSS.Y = ShortsInseam.Y
                    End If
            End Select
            'Same height for guide points
            ShortsHem.Y = ShortsSS.Y

            'Draw Waist from CF to SS - waist and waistline
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    Select Case udtStyle.NumFWaistDarts
                        Case 0 'No darts - no pleats
                            ' For a seated figure with a CF drop, the waist is two shallow arcs
                            ' that meet at the waist midpoint. Each control point sits 0.25 in
                            ' from its end. gdFWaistLength is the sum of both arc lengths.
                            If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                                LocateMid(CfWaistPt, FSideWaist, dpP0)

                                dpP1.X = FSideWaist.X + 0.25
                                dpP1.Y = FSideWaist.Y
                                AddArcBP(FSideWaist, dpP1, dpP0)
                                gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)
                                dpP1.X = CfWaistPt.X - 0.25
                                dpP1.Y = CfWaistPt.Y
                                AddArcBP(CfWaistPt, dpP1, dpP0)
                                gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                            Else
                                AddLineBP(CfWaistPt, FSideWaist)
                                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                            End If
                        Case 1 'One dart
                            DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
                        Case 2 'Two darts
                            DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                        Case 3 'Three darts
                            DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
                    End Select
            End Select

            'Draw side seam
            Select Case udtStyle.WaistFit
                Case 2
                    Select Case udtStyle.LClosure
                        ' With the button-and-placket closure the side is only marked here;
                        ' FrontSideButtonClosure is called for the same case further down.
                        Case 15 'button and placket
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    If udtStyle.LClosure = 15 Then DrawMarkings(FSideWaist, FSideHip) Else AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            'Add crotch tuck
            If udtMeas.SeatedFigure Then DrawPantsCrotchTuck(FMidHip, FSideHip)

            'Draw side seam placket button closure
            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            'Draw inseam
            FilledRectangleMarking(FSideHip)

            ' This short drop of 1 + HipShape below the side hip ends at the same point the
            ' hip-to-inseam line starts from below, so the two edges join.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            Select Case udtStyle.LClosure
                Case 9 'fly &  fly extension '1998
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP1.X = ShortsInseam.X
            dpP1.Y = ShortsInseam.Y + 0.25

            AddArcBP(FCrotchPt, dpP1, ShortsInseam)

            'Add the gusset marks if a gusset is included 
            If udtStyle.PantGusset = True Then
                ' The gusset mark sits half the gusset length along the inseam arc, and the back
                ' inseam gets the same mark, so each side takes half the gusset.
                LocatePtArc(FCrotchPt, dpP1, ShortsInseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0)

                'Add a circle marker to the top of the crotch
                CircleMarking(FCrotchPt)
            End If

            'Draw pants Hip to Inseam
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)

            ' The knee is above the shorts hem, so the leg reaches past the knee and the side seam
            ' is drawn in two parts that meet at SsAtKnee.
            If InseamAtKnee.Y > ShortsInseam.Y Then
                'Different shorts Ss to inseam
                Select Case udtStyle.PantLegStyle
                    Case 4 'Tapered Slim        '1998
                        AddLineBP(dpP0, ShortsSS)
                    Case 2 'Tapered             '1998
                        AddLineBP(dpP0, ShortsSS)
                    Case Else
                        AddLineBP(dpP0, SsAtKnee)
                        AddLineBP(ShortsSS, SsAtKnee)
                End Select
            Else
                AddLineBP(dpP0, ShortsSS)
            End If

            'Draw leg hem '1998
            Select Case udtStyleText.LStyle
                Case "Convertible"
                    Select Case udtStyle.PantLegStyle
                        Case 3
                            DrawHemline(ShortsSS, ShortsInseam)
                            If udtSetting.SeamAll > 0 Then DrawPantFrontHemAllowance(ShortsSS, ShortsInseam, FSideHip)
                        Case Else
                            If udtMeas.SeatedFigure Then
                                DrawHemline(ShortsSS, ShortsInseam)
                                If udtSetting.SeamAll > 0 Then DrawPantFrontHemAllowance(ShortsSS, ShortsInseam, FSideHip)
                            Else
                                dpP0.X = FSideHip.X
                                dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                                ' This writes into the shared settings, so HemWidth stays 2 for
                                ' every later routine, not just this hem.
                                udtSetting.HemWidth = 2 '1998
                                DrawPantsFrontHemline(ShortsSS, dpP0, FSideWaist, ShortsInseam, FCrotchExt, FCrotchPt)
                            End If
                    End Select
                Case Else
                    AddLineBP(ShortsSS, ShortsInseam)
            End Select

            ' This is the straight distance between the hem ends, whatever hem shape was drawn
            ' above.
            gdFHemline = LINELENGTH(ShortsSS, ShortsInseam)

            'Draw knee dart if necessary
            If InseamAtKnee.Y > ShortsInseam.Y Then DrawMarkings(InseamAtKnee, SsAtKnee)

            'Draw front grainline to ShortsSS
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = dpP0.X
            dpP1.Y = ShortsSS.Y + 2
            DrawGrainline(dpP0, dpP1)

            'Draw front crotch tuck marking
            If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            ' 1998
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)

            'Add the seam allowance to the front and side front patterns if required
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            'Write text
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            '****** Draw Side Front pattern piece ******
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            'Draw Knee Pleat
            If udtStyle.KneePleat Then
                ' The shorts hem ends are pushed 1 outward on each side, 2 in total, for the
                ' pleat. The upper front is already drawn with the narrower hem, but the lower
                ' front hem line and DrawPantsSplitFrontSSInseam get the widened points.
                ShortsInseam.X = ShortsInseam.X + 1
                ShortsSS.X = ShortsSS.X - 1
                LocateMid(ShortsSS, ShortsInseam, P0)

                ' The pleat legs sit 1 each side of the hem midpoint and are marked 2 long up the
                ' lower front.
                Locate(P0, ShortsSS, 1, P1)
                Locate(P0, ShortsInseam, 1, P2)

                dpP0.X = P1.X
                dpP0.Y = P1.Y - 2
                DrawMarkings(P1, dpP0)

                dpP0.X = P2.X
                dpP0.Y = P2.Y - 2
                DrawMarkings(P2, dpP0)

                dpP0.X = P0.X
                dpP0.Y = P0.Y - 2
                DrawPleatCenter(dpP0, P0)
            End If

            'Draw ShortsSS to ShortsInseam
            AddLineBP(ShortsSS, ShortsInseam)

            'Draw a dotted line to the knee dart if necessary
            If InseamAtKnee.Y < ShortsInseam.Y Then DrawMarkings(InseamAtKnee, SsAtKnee)

            ' The lower front runs from the shorts hem points, which may be widened by the knee
            ' pleat, down to the full-length Ss and Inseam.
            DrawPantsSplitFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, ShortsSS, ShortsInseam)

            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, ShortsInseam)

            'Draw front grainline
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = ShortsSS.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            'Write text
            dpP0.X = -3
            dpP0.Y = ShortsSS.Y - 2
            gsPieceName = "Lower Front"
            DrawText(dpP0, 109)

            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)

            'Separate pattern pieces
            dpP0.X = 0
            ' This moves the lower front 4 below the upper front.
            dpP0.Y = -4
            SeparatePieces(109, dpP0)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other full-leg routines this one has no Try block, so an exception goes to the
    ''' caller instead of GeneralError.
    ''' </summary>
    Friend Sub SplitLegPantsBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        ' BSideHip, BCrotchPt and BCrotchExt fill both the front and the back argument positions
        ' here, so FSideHip, FCrotchPt and FCrotchExt are not passed in this call. FSideHip.X,
        ' used further down to move the pieces, keeps whatever value an earlier routine left in
        ' it.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, BSideHip, BSideHip, BCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, BCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'Find full slack pants points from MidHip back to the inseam and the sideseam
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Dim dpMidSideHip As Point2d
        dpMidSideHip.X = BSideHip.X
        dpMidSideHip.Y = BSideHip.Y + 0.25

        ' The back placket allows one button width, while the front allows two.
        dBPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        udtSetting.ShortsInseamLength = udtDefault.PantShortsLen


        Select Case udtStyle.PantLegStyle

            Case 2, 4 'Tapered Shorts
                dpP0.X = BSideHip.X
                dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                dpP1.X = dpP0.X
                dpP1.Y = BCrotchPt.Y
                FindInt(dpP0, Ss, BCrotchPt, dpP1, P0)
                Locate(P0, Ss, udtSetting.ShortsInseamLength, ShortsSS)

                dpP2.X = ShortsSS.X - 1
                dpP2.Y = ShortsSS.Y
                FindInt(BCrotchPt, Inseam, ShortsSS, dpP2, ShortsInseam)
                ShortsInseam.Y = ShortsSS.Y

            Case Else
                If InseamAtKnee.Y > ShortsInseam.Y Then
                    dpP1.X = InseamAtKnee.X
                    dpP1.Y = InseamAtKnee.Y + 0.25

                    LegLength = LENGTHOFARC(BCrotchPt, dpP1, InseamAtKnee)

                    Locate(InseamAtKnee, Inseam, udtSetting.ShortsInseamLength - LegLength, ShortsInseam)

                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    ' This guide point lies 1 to the right of the shorts inseam, while the else
                    ' branch below uses 1 to the left.
                    dpP1.X = ShortsInseam.X + 1
                    dpP1.Y = ShortsInseam.Y
                    FindInt(SsAtKnee, Ss, ShortsInseam, dpP1, ShortsSS)
                    ' The back shorts hem height comes from ShortsHem.Y, which only
                    ' SplitLegPantsFront sets. Run the front routine first, or the back hem is
                    ' placed at a stale height.
                    ShortsInseam.Y = ShortsHem.Y
                    ShortsSS.Y = ShortsInseam.Y
                Else
                    dpP1.X = InseamAtKnee.X
                    dpP1.Y = InseamAtKnee.Y + 0.25

                    LocatePtArc(BCrotchPt, dpP1, InseamAtKnee, udtSetting.ShortsInseamLength, ShortsInseam)
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    dpP1.X = ShortsInseam.X - 1
                    dpP1.Y = ShortsInseam.Y
                    FindInt(dpP0, SsAtKnee, ShortsInseam, dpP1, ShortsSS)
                    ' Same rule as above: the hem level is taken from the front's ShortsHem.Y, not
                    ' from the point just found on the back.
                    ShortsInseam.Y = ShortsHem.Y
                    ShortsSS.Y = ShortsInseam.Y
                End If
        End Select
        'Draw back pattern piece
        'Draw waist
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 4, 13
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else
                Select Case udtStyle.NumBWaistDarts
                    Case 1 'One dart
                        If udtStyle.WildCut Then '1998
                            DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
                        Else
                            DrawOneBackPantDart()
                        End If
                    Case 2 'Two darts
                        If udtStyle.WildCut Then
                            DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
                        Else
                            DrawTwoBackPantDarts()
                        End If

                    Case 3 'Three darts
                        If udtStyle.WildCut Then
                            DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
                        Else
                            DrawThreeBackPantDarts(BSideWaist)
                        End If
                End Select
        End Select

        'Add crotch tuck
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

        If udtStyle.WildCut Then '1998 Draw as a direct line
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 2
                    Select Case udtStyle.LClosure
                        Case 15 'button and placket
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    If udtStyle.LClosure = 15 Then DrawMarkings(BSideWaist, BSideHip) Else AddArcBP(BSideWaist, dpMidSideHip, BSideHip)
            End Select
        End If

        'Draw side seam placket button closure
        If udtStyle.LClosure = 15 Then BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

        dpP1.X = BSideHip.X - 0.25
        dpP1.Y = BSideHip.Y
        DrawNotch(BSideHip, dpP1)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        'Draw back grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = ShortsSS.Y + 2
        DrawGrainline(dpP0, dpP1)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        'Draw back pattern piece
        dpP1.X = ShortsInseam.X
        dpP1.Y = ShortsInseam.Y + 0.25
        AddArcBP(BCrotchPt, dpP1, ShortsInseam)

        'Add the gusset marks if a gusset is included 
        If udtStyle.PantGusset = True Then
            LocatePtArc(BCrotchPt, dpP1, ShortsInseam, gdGussetLength / 2, P0)
            FilledCircleMarking(P0)

            'Add a circle marker to the top of the crotch
            CircleMarking(BCrotchPt)
        End If

        'Draw pants Hip to Inseam
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        If InseamAtKnee.Y > ShortsInseam.Y Then
            'Different shorts Ss to inseam
            Select Case udtStyle.PantLegStyle
                Case 2, 4 'Tapered Slim
                    AddLineBP(dpP0, ShortsSS)
                Case Else
                    AddLineBP(dpP0, SsAtKnee)
                    AddLineBP(ShortsSS, SsAtKnee)
            End Select
        Else
            AddLineBP(dpP0, ShortsSS)
        End If

        ' 1998 Draw leg hem

        Select Case udtStyleText.LStyle
            Case "Convertible"
                Select Case udtStyle.PantLegStyle
                    Case 3 'Same for short and long pants
                        DrawHemline(ShortsSS, ShortsInseam)
                        If udtSetting.SeamAll > 0 Then DrawPantBackHemAllowance(ShortsSS, ShortsInseam, BSideHip)
                    Case Else 'For long pants only
                        If udtMeas.SeatedFigure Then
                            DrawHemline(ShortsSS, ShortsInseam)
                            If udtSetting.SeamAll > 0 Then DrawPantBackHemAllowance(ShortsSS, ShortsInseam, BSideHip)
                        Else
                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            ' Same as the front: HemWidth is changed in the shared settings, not
                            ' only for this call.
                            udtSetting.HemWidth = 2 '1998
                            DrawPantsBackHemline(ShortsSS, ShortsInseam, dpP0, BSideWaist)
                        End If
                End Select
            Case Else
                AddLineBP(ShortsSS, ShortsInseam)
        End Select

        gdBHemline = LINELENGTH(ShortsSS, ShortsInseam)

        'Draw knee dart if necessary
        If InseamAtKnee.Y > ShortsInseam.Y Then DrawMarkings(InseamAtKnee, SsAtKnee)

        'Add the seam allowance to the back and side back patterns if required
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        'Write text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        'Draw Side Back pattern piece
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        AddLineBP(ShortsSS, ShortsInseam)

        'Draw a dotted line to the knee dart if necessary
        If InseamAtKnee.Y < ShortsInseam.Y Then DrawBackKneeline(InseamAtKnee, SsAtKnee)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = Ss.Y + 2
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = ShortsSS.Y - 2
        DrawGrainline(dpP0, dpP1)

        DrawPantsSplitBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, ShortsSS, ShortsInseam)

        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

        'Write text
        dpP0.X = ShortsSS.X - 4
        dpP0.Y = ShortsSS.Y - 2
        gsPieceName = "Lower Back"
        DrawText(dpP0, 113)

        'Separate pattern pieces
        dpP0.X = FSideHip.X
        ' Both back pieces move sideways by the FSideHip.X left from an earlier routine. The lower
        ' back also drops 4.
        dpP0.Y = -4
        SeparatePieces(113, dpP0)

        ' Keeps the same X offset so the upper back moves sideways in step with the lower back,
        ' without dropping.
        dpP0.X = dpP0.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' The front and back are rectangular pieces whose waist width equals the hip width.
    ''' </summary>
    Friend Sub WorkOutPants()
        'Create pants pattern pieces with side seams on fold
        Dim dSeamAllow As Double

        Try
            'Get length of front and back of pants
            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2

            'Get front and back side lengths
            CFront = SideLength
            CBack = SideLength

            'Get side lengths
            Sideseam = SideLength

            'Get front and back hips
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25 + 5
            ' The front quarter gets +0.25 plus an extra 5 and the back quarter gets -0.25. For
            ' example, with a quarter of 10 that gives 15.25 and 9.75.
            BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) - 0.25

            'Get front and back waist
            FWaist = FHip
            BWaist = BHip

            'Get front and back crotch extensions
            FCrotchExt = (((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25) / 4 + udtSetting.FCrotchExt
            ' With a quarter of 10: front (10.25)/4 = 2.5625 and back 9.75/2 = 4.875, each before
            ' the setting is added.
            BCrotchExt = (((udtMeas.HipCir + udtSetting.HipEase) / 4) - 0.25) / 2 + udtSetting.BCrotchExt

            'Get crotch length
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            'Get length of crotch seam
            Select Case giGarmentType
                ' A jumpsuit top edge gets only the seam allowance. Anything else gets two
                ' waistband widths + SeamAll + 0.125; for example, WB 1 and SA 0.5 give 2.625.
                Case 5
                    dSeamAllow = udtSetting.SeamAll
                Case Else
                    dSeamAllow = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125
            End Select

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Draw front top of pants
            dpP0.X = 0.0#
            ' The top band runs from CFront up to CFront + dSeamAllow and is closed by the two
            ' uprights below.
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = -FWaist
            dpP1.Y = SideLength + dSeamAllow
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0.0#
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = 0.0#
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)

            dpP0.X = -FWaist
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = -FWaist
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)

            'Draw front top parallel lines
            dpP0.X = -(FWaist - 5)
            ' These markings sit 5, 7 and 9 in from the side edge. With FWaist 15.25 that is X
            ' -10.25, -8.25 and -6.25.
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = -(FWaist - 5)
            dpP1.Y = CFront - 5
            DrawMarkings(dpP0, dpP1)

            dpP0.X = -(FWaist - 7)
            dpP0.Y = CFront
            dpP1.X = -(FWaist - 7)
            dpP1.Y = CFront - 2
            DrawMarkings(dpP0, dpP1)

            dpP0.X = -(FWaist - 5)
            dpP0.Y = CFront - 2
            dpP1.X = -(FWaist - 7)
            dpP1.Y = CFront - 2
            DrawMarkings(dpP0, dpP1)

            dpP0.X = -(FWaist - 9)
            dpP0.Y = CFront
            dpP1.X = -(FWaist - 9)
            dpP1.Y = CFront - 2
            DrawMarkings(dpP0, dpP1)

            dpP0.X = 0.0#
            dpP0.Y = CFront - 2
            dpP1.X = -(FWaist - 9)
            dpP1.Y = CFront - 2
            DrawMarkings(dpP0, dpP1)

            'Draw front sideseam
            dpP0.X = 0.0#
            ' CFront equals SideLength, so this marking runs level across the waist.
            dpP0.Y = CFront
            dpP1.X = -FWaist
            dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)

            'Draw front hip
            dpP0.X = -FWaist
            ' FWaist equals FHip, so this side line is vertical.
            dpP0.Y = SideLength
            dpP1.X = -FHip
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            'Draw front hip grainline
            dpP0.X = -FHip + (FHip / 2)
            dpP0.Y = SideLength - 2
            dpP1.X = -FHip + (FHip / 2)
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw front crotch extension
            dpP0.X = -FHip
            dpP0.Y = 0.0#
            dpP1.X = FCrotchExt
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            'Draw crotch seam
            dpP0.X = FCrotchExt
            dpP0.Y = 0.0#
            dpP1.X = FCrotchExt
            ' The crotch seam rises to Sideseam - Crotch, which is the finished length plus two
            ' waistband widths.
            dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)

            'Draw front crotch
            dpP0.X = 0.0#
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = FCrotchExt / 4
            dpP1.Y = (Sideseam - Crotch) + (FCrotchExt / 4)
            dpP2.X = FCrotchExt
            dpP2.Y = Sideseam - Crotch
            AddArcBP(dpP0, dpP1, dpP2)
            'Find length of front crotch extension
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            'Get length of front crotch
            dpP0.X = 0.0#
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = 0.0#
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            'Add crotch extension length
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            'Write text
            dpP0.X = -FWaist / 2
            dpP0.Y = CFront - 5
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            'Draw back top of pants
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength + dSeamAllow
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            'Draw crotch extension
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)

            'Draw back crotch
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = Sideseam - Crotch
            ' The control point is only 0.25 from the crotch point at crotch height, so the curve
            ' leaves the crotch point almost flat before rising to the hip depth on CB.
            dpP1.X = -(gdBodyWidth + BCrotchExt) + 0.25
            dpP1.Y = Sideseam - Crotch
            dpP2.X = -gdBodyWidth
            dpP2.Y = CBack - udtSetting.HipDepth
            AddArcBP(dpP0, dpP1, dpP2)
            'Find length of back crotch extension
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - udtSetting.HipDepth
            dpP1.X = -gdBodyWidth
            dpP1.Y = CBack
            AddLineBP(dpP0, dpP1)

            ' dpP0 and dpP1 now hold the CB hip-to-waist segment that was just drawn.
            gdBCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            'Draw back sideseam
            dpP0.X = -gdBodyWidth
            ' CBack equals SideLength, so this waist marking is level.
            dpP0.Y = CBack
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)

            'Draw grainline
            dpP0.X = -(gdBodyWidth - BHip) - 7
            dpP0.Y = SideLength - 5
            dpP1.X = -(gdBodyWidth - BHip) - 7
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw back hip
            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            'If seam allowance then mark it on front and back
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

            'Write text
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CFront - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)

            'Separate pattern pieces
            dpP0.X = -15
            ' The back moves 15 to the left.
            dpP0.Y = 0.0#
            SeparatePieces(112, dpP0)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The side panel, PantPanelWidth wide, takes half its width from the front side and half from
    ''' the back side. For example, with FWaist 10.25 and a width of 4, the front side edge is at
    ''' -8.25 and the panel spans -8.25 to -12.25.
    ''' </summary>
    Friend Sub PanelPants()
        'Create pants pattern pieces with side seams on fold
        Dim dSeamAllow As Double
        Try
            'Get length of front and back of pants
            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2

            'Get front and back side lengths
            CFront = SideLength
            CBack = SideLength

            'Get side lengths
            Sideseam = SideLength

            'Get front and back hips
            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + 0.25
            BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 - 0.25

            'Get front and back waist
            FWaist = FHip
            BWaist = BHip

            'Get front and back crotch extensions
            FCrotchExt = (((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25) / 2 + udtSetting.FCrotchExt
            ' Here the front extension is half the front quarter, not a quarter as in
            ' WorkOutPants.
            BCrotchExt = ((udtMeas.HipCir + udtSetting.HipEase) / 4 - 0.25) / 2 + udtSetting.BCrotchExt

            'Get crotch length
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            'Get length of crotch seam
            Select Case giGarmentType
                Case 5 'JUMPSUIT
                    dSeamAllow = udtSetting.SeamAll
                ' For anything but a jumpsuit, the top allowance is only two waistband widths,
                ' without the SeamAll and 0.125 that WorkOutPants adds.
                Case Else
                    dSeamAllow = udtSetting.WaistbandWidth * 2
            End Select

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Draw front top of pants
            dpP0.X = 0.0#
            dpP0.Y = CFront + dSeamAllow
            ' The front side edge sits half the panel width in from the full front waist.
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength + dSeamAllow
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0.0#
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = 0.0#
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)

            'Draw front sideseam
            dpP0.X = 0.0#
            dpP0.Y = CFront
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)

            'Draw front hip
            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = SideLength
            dpP1.X = -(FHip - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            'Draw front hip grainline
            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2) - 2)
            dpP0.Y = SideLength - 2
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2) - 2)
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw front crotch extension
            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = 0.0#
            dpP1.X = FCrotchExt
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            gdFHemline = LINELENGTH(dpP0, dpP1)

            'Draw crotch seam
            dpP0.X = FCrotchExt
            dpP0.Y = 0.0#
            dpP1.X = FCrotchExt
            dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)

            'Draw front crotch
            dpP0.X = 0.0#
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = FCrotchExt / 4
            dpP1.Y = (Sideseam - Crotch) + (FCrotchExt / 4)
            dpP2.X = FCrotchExt
            dpP2.Y = Sideseam - Crotch
            AddArcBP(dpP0, dpP1, dpP2)
            'Find length of front crotch extension
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            'Get length of front crotch
            dpP0.X = 0.0#
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = 0.0#
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)
            'Add crotch extension length
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            'Write text
            dpP0.X = -4
            dpP0.Y = CFront - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            '****** DRAW SIDE PANEL PIECE *****
            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)

            'Draw front top of pants
            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = CFront + dSeamAllow
            ' The panel runs from the front side edge outward by the full panel width. FWaist
            ' equals FHip here, so both long edges are vertical.
            dpP1.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength + dSeamAllow
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = CFront + dSeamAllow
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = CFront
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = CFront
            dpP1.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)

            dpP0.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP0.Y = SideLength
            dpP1.X = -(FHip - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP0.Y = 0.0#
            dpP1.X = -(FWaist - (udtSetting.PantPanelWidth / 2))
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            ' The front hem length includes the half panel width taken from the front.
            gdFHemline = gdFHemline + (udtSetting.PantPanelWidth / 2)

            dpP0.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP0.Y = 0.0#
            dpP1.X = -(FWaist + (udtSetting.PantPanelWidth / 2))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FWaist + (udtSetting.PantPanelWidth / 2) - 1)
            dpP0.Y = CFront - 2
            gsPieceName = "Side Panel"
            DrawText(dpP0, 113)

            '****** DRAW MAIN PANTS PIECE *****
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            'Draw front top of pants
            dpP0.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            ' The back side edge moves in by half the panel width, so the panel replaces half its
            ' width on each piece.
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength + dSeamAllow
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = SideLength + dSeamAllow
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            'Draw crotch extension
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = Sideseam - Crotch
            AddLineBP(dpP0, dpP1)

            'Draw back crotch
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = Sideseam - Crotch
            dpP1.X = -(gdBodyWidth + BCrotchExt) + 0.25
            dpP1.Y = Sideseam - Crotch
            dpP2.X = -gdBodyWidth
            dpP2.Y = CBack - udtSetting.HipDepth
            AddArcBP(dpP0, dpP1, dpP2)
            'Find length of back crotch extension
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - udtSetting.HipDepth
            dpP1.X = -gdBodyWidth
            dpP1.Y = CBack
            AddLineBP(dpP0, dpP1)

            gdBCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            'Draw back sideseam
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack
            dpP1.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            dpP1.Y = SideLength
            DrawMarkings(dpP0, dpP1)

            'Draw grainline
            dpP0.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2) - 2))
            dpP0.Y = SideLength - 5
            dpP1.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2) - 2))
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'Draw back hip
            dpP0.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            ' The back hip line moves in by half the panel width to match the panel's other edge.
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (BHip - (udtSetting.PantPanelWidth / 2)))
            dpP0.Y = 0.0#
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)

            ' The back hem length also includes a half panel width, matching the front.
            gdBHemline = LINELENGTH(dpP0, dpP1) + (udtSetting.PantPanelWidth / 2)

            'Write text
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CFront - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)

            'If seam allowance then mark it on front and back
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

            'Separate pattern pieces
            dpP0.X = -12
            ' The back moves 12 left and the side panel 5 left.
            dpP0.Y = 0.0#
            SeparatePieces(112, dpP0)

            dpP0.X = -5
            dpP0.Y = 0.0#
            SeparatePieces(113, dpP0)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
