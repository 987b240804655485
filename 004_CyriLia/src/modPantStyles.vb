''' <summary>
''' Drafts pant, short and skort pattern pieces into the active CAD document, with one routine per
''' style or per front or back half. Each routine works out its points from udtMeas and udtSetting,
''' either directly or through GetPantDimensions. It then sets a front or back layer and color on
''' gActiveCAD and adds lines, three-point arcs, markings, grainlines and text, plus seam allowances
''' when SeamAll is positive. Most routines end by calling SeparatePieces to move the layer. Every
''' point and width is a module-level field shared by all routines, so each routine must set each
''' field it reads. Crotch, waist, leg and knee lengths are written to globals such as
''' gdFCrotchLength and gdBWaistLength for use by other code.
''' </summary>
Module modPantStyles
    '============================================================================================
    'FOR PANT STYLES
    '============================================================================================
    Private FMidCrotch As modStructures.Point2d
    Private BMidCrotch As modStructures.Point2d
    Private FMidSideHip As modStructures.Point2d
    Private BMidSideHip As modStructures.Point2d
    Private FMidHip As modStructures.Point2d
    Private BMidHip As modStructures.Point2d
    Private CfWaistPt As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private BCrotchPt As modStructures.Point2d
    Private gdpFHipAtSide As modStructures.Point2d
    Private gdpFInseamAtHem As modStructures.Point2d
    Private gdpFSsAtHem As modStructures.Point2d
    Private gdpFInseam As modStructures.Point2d
    Private NewSideWaist As modStructures.Point2d
    Private SideAtHip As modStructures.Point2d
    Private CbWaist As modStructures.Point2d
    Private SideHip As modStructures.Point2d
    Private FHip As Double
    Private BHip As Double
    Private FWaist As Double
    Private BWaist As Double
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private Crotch As Double
    Private FGrain As Double
    Private BGrain As Double
    Private FHem As Double
    Private BHem As Double
    Private FCrotchExt As Double
    Private BCrotchExt As Double
    Private CbWaistPt As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    Private LDart1 As modStructures.Point2d
    Private DartPt1 As modStructures.Point2d
    Private RDart1 As modStructures.Point2d
    Private RDart2 As modStructures.Point2d
    Private LDart2 As modStructures.Point2d
    Private DartPt2 As modStructures.Point2d
    ''' <summary>
    ''' Scratch points that every routine reuses for the ends and middle point of each line or arc.
    ''' They are reassigned before each drawing call, so nothing in them carries meaning from one
    ''' call to the next.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private SideLength As Double
    Private Ss As modStructures.Point2d
    Private Inseam As modStructures.Point2d
    ''' <summary>
    ''' Reused as a scratch length. Most routines store the crotch arc length here just before
    ''' adding the straight centre line to it to form gdFCrotchLength or gdBCrotchLength.
    ''' </summary>
    Private LegLength As Double
    Private CrotchInt As modStructures.Point2d
    Private FCrotchPt As modStructures.Point2d
    ''' <summary>
    ''' Scratch points filled by Locate, LocateMid and LinePt calls. Like dpP0, they keep whatever
    ''' the last routine left in them.
    ''' </summary>
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private MidCrotch As modStructures.Point2d
    Private MidHip As modStructures.Point2d
    Private ShortsSS As modStructures.Point2d
    Private ShortsInseam As modStructures.Point2d
    Private DartPoint As modStructures.Point2d
    ''' <summary>
    ''' Only GetExtensions sets these, on the Bodysuit paths. Because the fields are module-level, a
    ''' value from an earlier Bodysuit draft stays until GetExtensions runs again.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    ''' <summary>
    ''' Holds the Boolean result of gActiveCAD.Last. That call always comes just before an XData
    ''' call on glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Drafts a front and a back on one baseline, with Y = 0 at the hem and the waist at finished
    ''' length plus crotch depth, crotch ease and two waistband widths. Each half is a box from
    ''' waist to hem with a crotch extension and a curved crotch. After seams, labels and
    ''' separation, three more pieces come from CrotchGusset, PantLegGusset and BiasPlacket, in that
    ''' order.
    ''' </summary>
    Friend Sub DojoPants()
        Dim FExtensionCrotchPt As modStructures.Point2d = New modStructures.Point2d
        Dim BExtensionCrotchPt As modStructures.Point2d = New modStructures.Point2d
        Dim FTopCrotchPt As modStructures.Point2d = New modStructures.Point2d
        Dim BTopCrotchPt As modStructures.Point2d = New modStructures.Point2d
        Dim dEase As Double = 0

        Try
            ' A quarter of hip plus ease sets each half's width. For example, a 40 hip with 4 ease
            ' gives 11, so the front side is at X = -11 and the back side at -gdBodyWidth + 11.
            dEase = (udtMeas.HipCir + udtSetting.HipEase) / 4
            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2
            FSideWaist.X = -dEase
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            ' The front extension is a quarter of dEase plus the user extra, and the back
            ' extension below is half plus its extra. With dEase 11 and zero extras, the front
            ' reaches 2.75 past centre front and the back 5.5 past centre back.
            FCrotchExt = dEase / 4 + udtSetting.FCrotchExt
            FCrotchPt.X = FCrotchExt
            ' The crotch line sits crotch depth plus ease below the waist on both halves, so the
            ' front and back crotch points share one height.
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            ' FMidCrotch is on centre front, one extension above the crotch line. The arc from it
            ' to FCrotchPt therefore turns a square corner whose sides are both FCrotchExt long.
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            FExtensionCrotchPt.X = FSideWaist.X
            FExtensionCrotchPt.Y = 0
            FTopCrotchPt.X = FCrotchExt
            FTopCrotchPt.Y = 0
            ' The back is drafted to the left of the front: centre back is at X = -gdBodyWidth,
            ' the side is dEase to its right, and the back crotch extends further left.
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y
            BSideWaist.X = CbWaistPt.X + dEase
            BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X
            BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
            BCrotchExt = dEase / 2 + udtSetting.BCrotchExt
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CbWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BExtensionCrotchPt.X = BSideWaist.X
            BExtensionCrotchPt.Y = 0
            BTopCrotchPt.X = CbWaistPt.X - BCrotchExt
            BTopCrotchPt.Y = 0
            ' Everything up to the back layer switch goes on glBCKFRT, so the later seam and
            ' separation calls for that layer take in the whole front outline.
            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)
            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Call AddLineBP(FSideWaist, FExtensionCrotchPt)
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FTopCrotchPt, FExtensionCrotchPt)
            Call AddLineBP(FCrotchPt, FTopCrotchPt)
            ' Middle point of the crotch arc, a quarter extension right of centre front and above
            ' the crotch line. LENGTHOFARC gets the same three points, so the recorded length
            ' follows the drawn curve.
            dpP1.X = FCrotchExt / 4
            dpP1.Y = FCrotchPt.Y + FCrotchExt / 4
            Call AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            Call AddLineBP(CfWaistPt, FMidCrotch)
            ' Front crotch length is the straight centre front from waist down to the curve plus
            ' the curve itself.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidCrotch) + LegLength
            ' The front grainline runs 3 in from the side edge, from 2 below the waist to 2 above
            ' the hem baseline.
            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
            gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

            Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Call AddLineBP(BSideWaist, BExtensionCrotchPt)
            Call FilledRectangleMarking(BSideHip)
            Call AddLineBP(BTopCrotchPt, BExtensionCrotchPt)
            Call AddLineBP(BCrotchPt, BTopCrotchPt)
            ' Mirrors the front middle point: a quarter back extension left of centre back and
            ' above the crotch line.
            dpP1.X = CbWaistPt.X - (BCrotchExt / 4)
            dpP1.Y = BCrotchPt.Y + (BCrotchExt / 4)
            Call AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)
            Call AddLineBP(CbWaistPt, BMidCrotch)
            ' Back crotch length is built the same way as the front: straight centre back plus the
            ' arc.
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidCrotch) + LegLength
            dpP0.X = BSideWaist.X - 3
            dpP0.Y = BSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = BTopCrotchPt.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            ' Seam allowances are added per layer only when SeamAll is positive; zero leaves the
            ' net outline only.
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)

            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            ' gsPieceName is set just before each text call for the piece being labelled.
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, glBCKFRT)

            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, glBCKBMD)

            ' The two SeparatePieces calls shift by +8 and -8 in X, pulling the halves apart; they
            ' are drafted close together around X = 0 and X = -gdBodyWidth.
            dpP0.X = 8
            dpP0.Y = 0
            Call SeparatePieces(109, dpP0)

            dpP0.X = -8
            dpP0.Y = 0
            Call SeparatePieces(glBCKBMD, dpP0)

            ' The extra pieces are drafted only after both main halves are drawn and moved.
            Call CrotchGusset()
            Call PantLegGusset()
            Call BiasPlacket()
        Catch ex As Exception
            ' The method name comes from reflection so GeneralError can report which routine
            ' failed. Nothing drawn before the exception is removed here.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Drafts a sweatpant front and back on a Y = 0 hem baseline with straight side seams. Widths
    ''' are scaled by StretchReduction and crotch depth by FourWayStretchReduction, and a band of
    ''' height dWaistband is drawn above the waist line.
    ''' </summary>
    Friend Sub SweatPants()
        Dim dWaistband As Double = 0

        Try
            ' Same full height as the DojoPants waist: finished length, crotch depth, crotch ease
            ' and two waistband widths. Centre front, centre back and side all use it.
            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase +
                (udtSetting.WaistbandWidth * 2)
            CFront = SideLength
            CBack = SideLength
            Sideseam = SideLength
            ' The front gets a quarter hip plus 0.25 and the back a quarter hip minus 0.25, both
            ' reduced for stretch. With a 36 hip, 4 ease and reduction 0.9, FHip = 10.25 × 0.9 =
            ' 9.225 and BHip = 9.75 × 0.9 = 8.775.
            FHip = (((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25) * udtSetting.StretchReduction
            BHip = (((udtMeas.HipCir + udtSetting.HipEase) / 4) - 0.25) * udtSetting.StretchReduction
            ' Waist equals hip, so the side line runs straight from waist to hem.
            FWaist = FHip
            BWaist = BHip
            ' The extensions divide the front and back quarter-hip values by 4 and 2, add the user
            ' extra, then reduce the sum. With the numbers above and no extra, FCrotchExt = 2.5625
            ' × 0.9.
            FCrotchExt = ((((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25) / 4 + udtSetting.FCrotchExt) *
                udtSetting.StretchReduction
            BCrotchExt = ((((udtMeas.HipCir + udtSetting.HipEase) / 4) - 0.25) / 2 + udtSetting.BCrotchExt) *
                udtSetting.StretchReduction
            ' Crotch depth uses its own FourWayStretchReduction factor rather than
            ' StretchReduction.
            Crotch = (gdCrotchDepth + udtSetting.CrotchEase) * udtSetting.FourWayStretchReduction

            ' Garment type 11 uses the seam allowance as the band height; every other type uses
            ' two waistband widths.
            Select Case giGarmentType
                Case 11 'Leotards
                    dWaistband = udtSetting.SeamAll
                Case Else
                    dWaistband = udtSetting.WaistbandWidth * 2
            End Select

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)

            dpP0.X = 0
            ' Top edge of the band runs from centre front to the side at waist height plus
            ' dWaistband. The two verticals after it close the band down to the waist.
            dpP0.Y = CFront + dWaistband
            dpP1.X = -FWaist
            dpP1.Y = SideLength + dWaistband
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = CFront + dWaistband
            dpP1.X = 0
            dpP1.Y = CFront
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -FWaist
            dpP0.Y = CFront + dWaistband
            dpP1.X = -FWaist
            dpP1.Y = CFront
            Call AddLineBP(dpP0, dpP1)

            ' The waist between the band and the body is drawn as a marking, because the outline
            ' continues up into the band.
            dpP0.X = 0
            dpP0.Y = CFront
            dpP1.X = -FWaist
            dpP1.Y = SideLength
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = -FWaist
            dpP0.Y = SideLength
            dpP1.X = -FHip
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' The front grainline runs down the middle of the front width.
            dpP0.X = -FHip + (FHip / 2)
            dpP0.Y = SideLength - 2
            dpP1.X = -FHip + (FHip / 2)
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = -FHip
            dpP0.Y = 0
            dpP1.X = FCrotchExt
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' The front extension edge rises from the hem to the crotch line at Sideseam - Crotch.
            dpP0.X = FCrotchExt
            dpP0.Y = 0
            dpP1.X = FCrotchExt
            dpP1.Y = Sideseam - Crotch
            Call AddLineBP(dpP0, dpP1)

            ' The front crotch arc starts on centre front, FCrotchExt above the crotch line,
            ' passes a point a quarter extension in, and ends at the extension corner.
            dpP0.X = 0
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = FCrotchExt / 4
            dpP1.Y = Sideseam - Crotch + (FCrotchExt / 4)
            dpP2.X = FCrotchExt
            dpP2.Y = Sideseam - Crotch

            Call AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = 0
            dpP0.Y = Sideseam - Crotch + FCrotchExt
            dpP1.X = 0
            dpP1.Y = CFront
            Call AddLineBP(dpP0, dpP1)
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            dpP0.X = -4
            dpP0.Y = CFront - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, glBCKFRT)

            gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
            gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

            ' The back spans X from -gdBodyWidth at centre back to -(gdBodyWidth - BHip) at the
            ' side. This line is the top of its band.
            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = SideLength + dWaistband
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength + dWaistband
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = SideLength + dWaistband
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = SideLength + dWaistband
            dpP1.X = -gdBodyWidth
            dpP1.Y = SideLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = 0
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = Sideseam - Crotch
            Call AddLineBP(dpP0, dpP1)

            ' The back crotch arc starts at the extension corner with its middle point 0.25 toward
            ' centre back on the crotch line. It ends on centre back at HipDepth below the waist,
            ' so the back curve rises higher than the front's.
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = Sideseam - Crotch
            dpP1.X = -(gdBodyWidth + BCrotchExt) + 0.25
            dpP1.Y = Sideseam - Crotch
            dpP2.X = -gdBodyWidth
            dpP2.Y = CBack - udtSetting.HipDepth
            Call AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - udtSetting.HipDepth
            dpP1.X = -gdBodyWidth
            dpP1.Y = CBack
            Call AddLineBP(dpP0, dpP1)
            ' Back crotch length is the centre back line above hip depth plus the back arc.
            gdBCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip) - 7
            dpP0.Y = SideLength - 5
            dpP1.X = -(gdBodyWidth - BHip) - 7
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = 0
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = SideLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = 0
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            ' Seams are added to both layers, but only the back layer is then moved, 8 to the
            ' left.
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CFront - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, glBCKBMD)

            dpP0.X = -8
            dpP0.Y = 0
            Call SeparatePieces(glBCKBMD, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Drafts a briefs front from the GetPantDimensions points. The outline has a waist, a side
    ''' from waist to hip, a short drop to the leg line, a crotch curve from mid-hip to the crotch
    ''' point, and a leg opening made of two arcs. The finished piece is then placed according to
    ''' garment type.
    ''' </summary>
    Friend Sub BriefsFront()


        Try

            ' GetPantDimensions receives every shared point and width. The points used below are
            ' not set anywhere else in this routine, so this call must come first.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain,
                FHem, BHem, FCrotchExt, BCrotchExt)

            ' Extensions are fetched only for the Bodysuit style. FExtension is read only under
            ' the type 11 Bodysuit branch, which requires the same style, so it is always fresh
            ' when used.
            If udtStyleText.UStyle = "Bodysuit" Then
                Call GetExtensions(FExtension, BExtension)
            End If

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            ' Leg opening points: Inseam lies 2 toward centre and 3 below the crotch point, and Ss
            ' lies 0.5 in from the side hip at crotch height.
            Inseam.X = FCrotchPt.X - 2
            Inseam.Y = FCrotchPt.Y - 3
            Ss.X = FSideHip.X + 0.5
            Ss.Y = FCrotchPt.Y

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)

            ' Type 12 always draws a plain waist line. Other types choose by LWaist: 1 and 3 draw
            ' a casing, while 2 and 4 draw a plain line and record its length in gdFWaistLength.
            ' Any other LWaist draws no waist and leaves gdFWaistLength as it was.
            Select Case giGarmentType
                Case 12
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case Else
                    Select Case udtStyle.LWaist
                        Case 1, 3
                            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                        Case 2, 4
                            Call AddLineBP(CfWaistPt, FSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End Select
            End Select

            ' WaistFit 3 gives a straight side. Other values curve the side through FMidSideHip,
            ' which is 0.25 above the side hip on the same vertical.
            Select Case udtStyle.WaistFit
                Case 3
                    Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    Call AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y - 1
            Call AddLineBP(FSideHip, Ss)

            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = FSideHip.X + 3
            dpP1.Y = Ss.Y + 1
            Call DrawGrainline(dpP0, dpP1)


            ' FMidCrotch is the arc's middle point. The arc length is kept so the centre front
            ' line can be added to it below.
            Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' A type 11 Bodysuit with closure 1 marks centre front with DrawCF. It then adds an
            ' extension out to X = FExtension between waist height and mid-hip; the top edge of
            ' that extension is drawn only when ULength is non-zero. Other closures draw a plain
            ' centre front.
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
            ' The crotch length uses the straight centre front in every branch, never the
            ' extension edge.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' The first arc runs from Inseam to the crotch point, with its middle 0.5 in and 0.25
            ' down from the crotch point. The second arc runs from Ss to Inseam, with its middle
            ' 0.25 beyond Ss.
            dpP1.X = FCrotchPt.X - 0.5
            dpP1.Y = FCrotchPt.Y - 0.25
            Call AddArcBP(Inseam, dpP1, FCrotchPt)
            dpP1.X = Ss.X + 0.25
            dpP1.Y = Ss.Y
            Call AddArcBP(Ss, dpP1, Inseam)
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            ' In VB And binds tighter than Or, so the label appears for garment type 6, or for a
            ' Bodysuit whose ULength is non-zero.
            If giGarmentType = 6 Or udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0 Then
                dpP0.X = -4
                dpP0.Y = CfWaistPt.Y - 2
                gsPieceName = "Front"
                Call DrawStyleText(dpP0, glBCKFRT)
            End If
            ' Type 11 moves the front down by the waist height plus 3 (ULength 1 or 2), 7 (ULength
            ' 4) or 0 (otherwise), then moves it to glPNTFRT. Type 12 moves it down by the waist
            ' height plus 3, with FinLength added for a Tankini. Other types leave the piece where
            ' it was drafted.
            Select Case giGarmentType
                Case 11
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    Call SeparatePieces(glBCKFRT, dpP0)
                    Call ChangeJumpsuitLayers(glBCKFRT, glPNTFRT)
                    ' The waist height is recorded as gdSloperYOffset after a type 11 move; the
                    ' type 12 branch does the same.
                    gdSloperYOffset = CfWaistPt.Y
                Case 12
                    Select Case udtStyleText.UStyle
                        Case "Tankini"
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + udtSetting.FinLength + 3)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                    End Select
                    Call SeparatePieces(glBCKFRT, dpP0)
                    gdSloperYOffset = CfWaistPt.Y
            End Select
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back of BriefsFront, mirrored about centre back at -gdBodyWidth with the crotch extending
    ''' left. There is no Try block here, so exceptions reach the caller.
    ''' </summary>
    Friend Sub BriefsBack()


        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
             FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem,
             BHem, FCrotchExt, BCrotchExt)

        ' Inseam sits 2 toward centre back and 3 below the back crotch point. Ss.Y takes
        ' FCrotchPt.Y, so the back leg line is level with the front crotch height.
        Inseam.X = BCrotchPt.X + 2
        Inseam.Y = BCrotchPt.Y - 3
        Ss.X = BSideHip.X - 0.5
        Ss.Y = FCrotchPt.Y

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
        gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

        Select Case giGarmentType
            Case 12
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else
                Select Case udtStyle.LWaist
                    Case 1, 3
                        Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

                    Case 2, 4
                        Call AddLineBP(CbWaistPt, BSideWaist)
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End Select
        End Select


        ' WildCut forces a straight back side whatever WaistFit is.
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

        ' The back leg opening is also two arcs, but it runs crotch point to Inseam to Ss, the
        ' reverse of the front's order.
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y - 0.25
        Call AddArcBP(BCrotchPt, dpP1, Inseam)

        dpP1.X = Ss.X - 0.5
        dpP1.Y = Ss.Y
        Call AddArcBP(Inseam, dpP1, Ss)

        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)
        ' Back crotch length is straight centre back to BMidHip plus the arc through BMidCrotch.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
        If giGarmentType = 6 Or udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0 Then
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, glBCKBMD)
        End If
        ' The type 11 and 12 Y offsets match BriefsFront, and X shifts by gdBackXOffset. Other
        ' types shift by FSideHip.X, the front side edge from the same GetPantDimensions call.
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
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Tankini"
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CbWaistPt.Y + udtSetting.FinLength + 3)
                    Case Else
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        dpP0.X = gdBackXOffset
                End Select
                Call SeparatePieces(glBCKBMD, dpP0)
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                Call SeparatePieces(glBCKBMD, dpP0)
        End Select


    End Sub
    ''' <summary>
    ''' Same construction as BriefsFront, but with a shallower leg: Inseam is only 0.5 in and 2
    ''' below the crotch point, and Ss is level with Inseam. A straight line joins Inseam to the
    ''' crotch point and a single arc forms the leg opening. Only garment type 11 moves the finished
    ''' piece.
    ''' </summary>
    Friend Sub BootyShortsFront()

        Try

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain,
                FHem, BHem, FCrotchExt, BCrotchExt)


            If udtStyleText.UStyle = "Bodysuit" Then

                Call GetExtensions(FExtension, BExtension)

            End If
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            ' Inseam and Ss share one height, so the leg opening below spans a level chord.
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

            ' The leg arc's middle point is the midpoint of Inseam and Ss raised 0.5, so the front
            ' opening bows upward.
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
    ''' <summary>
    ''' Back of BootyShortsFront, with no Try block. Its leg arc middle point is the Inseam–Ss
    ''' midpoint lowered 1.5, so the back opening bows downward, opposite to the front.
    ''' </summary>
    Friend Sub BootyShortsBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
             FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem,
             BHem, FCrotchExt, BCrotchExt)

        ' Inseam is 0.5 toward centre back and 2 below the back crotch point, and Ss shares its
        ' height.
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

        ' Lowering the middle point by 1.5 makes the back leg opening deeper than the front's 0.5
        ' rise.
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 1.5

        Call AddArcBP(Inseam, dpP1, Ss)
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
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
    ''' Drafts the front like BootyShortsFront, but first puts circle and rectangle markings at the
    ''' drafted side waist and hip, then moves the side 1 further out. The cut outline is therefore
    ''' 1 wider than the marked side. The moved points stay in the shared fields until the next
    ''' GetPantDimensions call.
    ''' </summary>
    Friend Sub WrapShortsFront()

        Try
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
                  BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain,
                  FHem, BHem, FCrotchExt, BCrotchExt)

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            Inseam.X = FCrotchPt.X - 0.5
            Inseam.Y = FCrotchPt.Y - 2
            Ss.X = FSideHip.X + 0.5
            Ss.Y = Inseam.Y

            ' Recorded before the side moves, so gdFWaistLength is the unmoved front waist.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)
            Call CircleMarking(FSideWaist)
            Call RectangleMarking(FSideHip)

            ' With LWaist 1 or 3 the side waist circle is placed a second time; no casing is drawn
            ' in this routine.
            Select Case udtStyle.LWaist
                Case 1, 3
                    Call CircleMarking(FSideWaist)

            End Select

            ' Shifting FSideWaist, FSideHip and Ss by -1 moves the whole side edge outward.
            ' FMidSideHip is reset so the side arc stays vertical.
            FSideWaist.X = FSideWaist.X - 1
            FSideHip.X = FSideHip.X - 1
            FMidSideHip.X = FSideHip.X
            Ss.X = Ss.X - 1

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)
            Call AddLineBP(CfWaistPt, FSideWaist)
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
            Call AddLineBP(CfWaistPt, FMidHip)


            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            Call AddLineBP(Inseam, FCrotchPt)

            Call LocateMid(Inseam, Ss, P0)
            dpP1.X = P0.X
            dpP1.Y = Ss.Y + 0.5
            Call AddArcBP(Ss, dpP1, Inseam)

            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            ' Seams are also added to glBACKPANEL, a layer this routine does not draw on, and that
            ' layer is then moved 4 up.
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBACKPANEL, colLSFront, True)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, glBCKFRT)

            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(glBACKPANEL, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart of WrapShortsFront, with no Try block. It marks the drafted side and then
    ''' moves the side 1 to the right, away from centre back, before drawing the outline.
    ''' </summary>
    Friend Sub WrapShortsBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip,
             BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain,
             FHem, BHem, FCrotchExt, BCrotchExt)


        Inseam.X = BCrotchPt.X + 0.5
        Inseam.Y = BCrotchPt.Y - 2
        Ss.X = BSideHip.X - 0.5
        Ss.Y = Inseam.Y

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25

        ' As on the front, the waist length is taken before the side is moved.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        gActiveCAD.SetLayer(-1, glBCKBMD)
        gActiveCAD.SetColor(-1, colLBack)

        Call CircleMarking(BSideWaist)
        Call RectangleMarking(BSideHip)

        Select Case udtStyle.LWaist
            Case 1, 3
                Call CircleMarking(BSideWaist)
        End Select
        gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
        gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

        ' BMidSideHip is reset after BSideHip moves, so the side arc keeps its middle point on the
        ' new vertical.
        BSideWaist.X = BSideWaist.X + 1
        BSideHip.X = BSideHip.X + 1
        BMidSideHip.X = BSideHip.X
        Ss.X = Ss.X + 1
        Call AddLineBP(CbWaistPt, BSideWaist)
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
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 1.5
        Call AddArcBP(Inseam, dpP1, Ss)
        Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        Call AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
        ' Seams also go to glBCKPANEL. The back and that layer both shift 3 left, and the panel
        ' also shifts 4 up.
        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKPANEL, colLSBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, glBCKBMD)

        dpP0.X = -3
        dpP0.Y = 0
        Call SeparatePieces(glBCKBMD, dpP0)

        dpP0.X = -3
        dpP0.Y = 4
        Call SeparatePieces(glBCKPANEL, dpP0)

    End Sub
    ''' <summary>
    ''' Drafts a boxer front with a casing waist and an optional side closure, then a back split in
    ''' two. The first back piece on glBCKBMD ends at a sloped seam and curve; the second, on
    ''' glBackYardageHem, has a curved edge placed from lengths measured on the first. dLngth1,
    ''' dToFPlt and dArc1 carry those lengths forward, so the order of steps matters.
    ''' </summary>
    Friend Sub BoxerShorts()
        Dim dCirEase As Double = 0
        Dim dToF As Double = 0
        Dim dPlt As Double = 0
        Dim dLngth1 As Double
        Dim dPt1 As modStructures.Point2d
        Dim dPt3 As modStructures.Point2d
        Dim dArc1 As Double
        Dim dToFArc As Double = 0
        Dim dToFPlt As Double = 0
        Dim BackBase As Double

        Try
            ' Finished lengths over 10 are capped at 3. For example, 15 gives 3 and 6 gives 6, and
            ' SideLength = dCirEase + crotch depth + 2.
            If udtSetting.PantsFinLength > 10 Then

                dCirEase = 3

            Else

                dCirEase = udtSetting.PantsFinLength

            End If

            SideLength = dCirEase + gdCrotchDepth + 2

            ' SSMove takes width from the front and gives it to the back, so FHip + BHip stays
            ' half of hip plus ease.
            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 - udtSetting.SSMove
            BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + udtSetting.SSMove

            ' Both extensions come from FHip: a quarter and a half of FHip + 0.25. BHip is not
            ' used for the back extension.
            FCrotchExt = (FHip + 0.25) / 4
            BCrotchExt = (FHip + 0.25) / 2

            Crotch = gdCrotchDepth + 2

            ' The baseline is the hem. Each waist point drops from SideLength by its own drop
            ' setting.
            CfWaistPt.X = 0
            CfWaistPt.Y = SideLength - udtSetting.CfDrop
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = SideLength - udtSetting.CbDrop

            FSideWaist.X = -FHip
            FSideWaist.Y = SideLength - udtSetting.SsDrop
            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = SideLength - udtSetting.SsDrop
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = SideLength - Crotch

            ' Side closure widths: dToF is two button widths + 0.375 + seam, and dPlt is one
            ' button width + 0.375 + seam. With 0.5 buttons and a 0.5 seam they are 1.875 and
            ' 1.375.
            dToF = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            dPlt = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

            gActiveCAD.SetLayer(-1, glBCKFRT)
            gActiveCAD.SetColor(-1, colLFront)
            Ss.X = FSideWaist.X
            Ss.Y = 0
            Inseam.X = FCrotchExt
            Inseam.Y = 0

            Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            Call DrawMarkings(CfWaistPt, FSideWaist)


            ' Closures 15 and 17 draw the side as a marking instead of a line. Closure 17 then
            ' adds an extension dToF beyond it, with a marking down its middle and a hem line
            ' closing it.
            Select Case udtStyle.LClosure
                Case 15, 17
                    Call DrawMarkings(FSideWaist, Ss)
                Case Else
                    Call AddLineBP(FSideWaist, Ss)
            End Select

            ' Closure 15 hands the waist, side waist and side hem points to
            ' FrontSideButtonClosure.
            If udtStyle.LClosure = 15 Then Call FrontSideButtonClosure(CfWaistPt, FSideWaist, Ss)
            If udtStyle.LClosure = 17 Then

                dpP0.X = FSideWaist.X - dToF
                dpP0.Y = FSideWaist.Y
                dpP1.X = Ss.X - dToF
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = FSideWaist.X - (dToF / 2)
                dpP0.Y = FSideWaist.Y
                dpP1.X = dpP0.X
                dpP1.Y = Ss.Y
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = FSideWaist.X - dToF
                dpP0.Y = Ss.Y
                Call AddLineBP(Ss, dpP0)

            End If
            dpP0.X = -FHip + (FHip / 2)
            dpP0.Y = SideLength - 2
            dpP1.X = -FHip + (FHip / 2)
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            Call AddLineBP(Inseam, Ss)
            Call AddLineBP(Inseam, FCrotchPt)
            ' dLngth1, the front extension height from hem to crotch line, is later used to place
            ' the start of the centre back seam.
            dLngth1 = LINELENGTH(Inseam, FCrotchPt)

            ' The front crotch arc's middle point is 0.25 short of the extension corner on the
            ' crotch line.
            dpP0.X = 0
            dpP0.Y = FCrotchPt.Y + FCrotchExt
            dpP1.X = FCrotchExt - 0.25
            dpP1.Y = FCrotchPt.Y

            Call AddArcBP(dpP0, dpP1, FCrotchPt)

            dToFArc = LENGTHOFARC(dpP0, dpP1, FCrotchPt)

            dpP0.X = 0
            dpP0.Y = FCrotchPt.Y + FCrotchExt

            Call AddLineBP(dpP0, CfWaistPt)

            gdFCrotchLength = LINELENGTH(dpP0, CfWaistPt) + dToFArc

            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, glBCKFRT)

            gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
            gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR

            Ss.X = BSideWaist.X
            Ss.Y = 0
            ' The back inseam corner sits 1.25 further left than the back crotch extension.
            Inseam.X = -(gdBodyWidth + BCrotchExt + 1.25)
            Inseam.Y = 0
            ' dToFArc is reused as scratch here: it holds the back waist length.
            dToFArc = LINELENGTH(CbWaistPt, BSideWaist)

            ' Locate is given two-thirds of the back waist length, measured from BSideWaist toward
            ' CbWaistPt. dPt1 becomes the top of the seam between the two back pieces.
            Call Locate(BSideWaist, CbWaistPt, dToFArc / 3 * 2, dPt1)


            Call DrawPantsBackCasing(dPt1, BSideWaist, Ss)
            Call DrawWaistline(dPt1, BSideWaist)


            If udtStyle.LClosure = 15 Then Call BackSideButtonClosure(CbWaistPt, BSideWaist, Ss)

            ' The seam drops from dPt1 to hip depth, slanting 0.75 toward centre back. Its length,
            ' BackBase, is part of dArc1.
            dpP1.X = dPt1.X - 0.75
            dpP1.Y = CbWaistPt.Y - udtSetting.HipDepth

            Call AddLineBP(dPt1, dpP1)

            Call FilledCircleMarking(dPt1)
            BackBase = LINELENGTH(dPt1, dpP1)

            Call Locate(dpP1, dPt1, -0.25, P2)

            dpP1.X = -(gdBodyWidth + BCrotchExt + 1.25)
            dpP1.Y = FCrotchPt.Y

            dToFArc = LINELENGTH(Inseam, dpP1)

            ' dPt3 is halfway up the back inseam edge from the hem to crotch height. That half
            ' length, dToFPlt, is later subtracted from dLngth1.
            Call Locate(Inseam, dpP1, dToFArc / 2, dPt3)
            Call AddLineBP(Inseam, dPt3)

            dToFPlt = LINELENGTH(Inseam, dPt3)

            dpP2.X = dPt1.X - 0.75
            dpP2.Y = CbWaistPt.Y - udtSetting.HipDepth

            ' The curve from dPt3 to the foot of the slanted seam has its middle 0.25 right of
            ' dPt3. Its length plus BackBase gives dArc1.
            P2.X = dPt3.X + 0.25
            P2.Y = dPt3.Y

            Call AddArcBP(dPt3, P2, dpP2)
            Call FilledCircleMarking(dPt3)
            'BASE + ARC LENGTH
            dArc1 = LENGTHOFARC(dPt3, P2, dpP2) + BackBase

            dpP0.X = -FHip - 2
            dpP0.Y = SideLength - 5
            dpP1.X = dpP0.X
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            Select Case udtStyle.LClosure
                Case 15, 17
                    Call DrawMarkings(BSideWaist, Ss)
                Case Else
                    Call AddLineBP(BSideWaist, Ss)
            End Select

            ' Closure 17 adds the back extension of width dPlt to the right of the side, mirroring
            ' the front's dToF extension.
            If udtStyle.LClosure = 17 Then


                dpP0.X = BSideWaist.X + dPlt
                dpP0.Y = BSideWaist.Y
                dpP1.X = Ss.X + dPlt
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = BSideWaist.X + (dPlt / 2)
                dpP0.Y = BSideWaist.Y
                dpP1.X = dpP0.X
                dpP1.Y = Ss.Y
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = BSideWaist.X + dPlt
                dpP0.Y = Ss.Y
                Call AddLineBP(Ss, dpP0)

            End If

            Call AddLineBP(Inseam, Ss)

            dpP0.X = CbWaistPt.X + 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, glBCKBMD)

            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)

            ' A separate centre back piece is drafted from here on glBackYardageHem, 2 taller than
            ' the side back.
            gActiveCAD.SetLayer(-1, glBackYardageHem)
            gActiveCAD.SetColor(-1, colYBack)

            SideLength = SideLength + 2

            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = SideLength

            dToFArc = LINELENGTH(CbWaistPt, BSideWaist)

            ' CbWaistPt is moved to the middle of the new waist, measured from BSideWaist, and its
            ' height is then reset by CbDrop.
            Call Locate(BSideWaist, CbWaistPt, dToFArc / 2, CbWaistPt)
            CbWaistPt.Y = SideLength - udtSetting.CbDrop
            ' The seam start sits 1.5 below the baseline, at dLngth1 - dToFPlt right of centre
            ' back. For example, dLngth1 = 10 and dToFPlt = 5 put it 5 to the right.
            dpP0.X = CbWaistPt.X + (dLngth1 - dToFPlt)
            dpP0.Y = -1.5
            dpP1.X = dpP0.X + 0.15
            dpP1.Y = -1.25

            ' LocatePtArc gets the seam start, a middle point 0.15 right and 0.25 up, and dArc1,
            ' the seam length from the side back piece. It writes the result into BSideWaist.
            Call LocatePtArc(dpP0, dpP1, BSideWaist, dArc1, BSideWaist)

            ' When both drops are zero, the centre back waist is levelled with the new side waist.
            If udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then

                CbWaistPt.Y = BSideWaist.Y

            End If

            Call DrawWaistline(CbWaistPt, BSideWaist)
            Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, Ss, glBackYardageHem, colYBack)

            dpP0.X = CbWaistPt.X
            dpP0.Y = -1.5

            dpP1.X = CbWaistPt.X
            dpP1.Y = -(1.5 + udtSetting.SeamAll)

            ' Centre back runs from the waist to SeamAll below the bottom edge. It is tagged with
            ' mirror-line XData and labelled place-on-fold.
            Call DrawCB(CbWaistPt, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)
            dpP1.X = CbWaistPt.X + 0.5
            dpP1.Y = 1.5
            Call DrawPlaceOnFoldText(dpP1, gdRAngle)
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -1.5
            dpP1.X = -(gdBodyWidth + BCrotchExt)
            dpP1.Y = FCrotchPt.Y
            dToFArc = LINELENGTH(dpP0, dpP1)
            dpP0.X = CbWaistPt.X + (dLngth1 - dToFPlt)
            dpP0.Y = -1.5
            dpP1.X = CbWaistPt.X
            dpP1.Y = -1.5
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = CbWaistPt.X + (dLngth1 - dToFPlt)
            dpP0.Y = -1.5
            dpP1.X = dpP0.X + 0.15
            dpP1.Y = -1.25
            Call AddArcBP(dpP0, dpP1, BSideWaist)
            Call FilledCircleMarking(dpP0)
            Call FilledCircleMarking(BSideWaist)

            dToFArc = LENGTHOFARC(dpP0, dpP1, BSideWaist)

            dpP1.X = CbWaistPt.X
            dpP1.Y = -1.5

            ' For this style the back crotch length is the bottom edge from centre back to the
            ' seam start plus the curved edge, both on the centre back piece.
            gdBCrotchLength = LINELENGTH(CbWaistPt, dpP1) + dToFArc
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Center Back"
            Call DrawText(dpP0, glBackYardageHem)
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBackYardageHem, colYBack, True)
            ' The side back moves by -FHip and the centre back 20 further left, so the two back
            ' pieces do not overlap.
            dpP0.X = -FHip
            dpP0.Y = 0
            Call SeparatePieces(glBCKBMD, dpP0)

            dpP0.X = dpP0.X - 20
            dpP0.Y = 0
            Call SeparatePieces(glBackYardageHem, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Drafts a one-piece legging with no side seam: front and back meet along the side line at X =
    ''' -FHip, and the waist runs from centre front through FSideWaist to centre back. Y = 0 is near
    ''' the waist and the leg runs down into negative Y, unlike the hem-based routines.
    ''' </summary>
    Friend Sub NoSideseamTightsFront()

        Try
            gActiveCAD.SetLayer(-1, glBCKFRT) 'FRONT LAYER
            gActiveCAD.SetColor(-1, colLFront) 'FRONT LAYER COLOR
            'FRONT WAIST
            FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
            BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
            FHip = udtMeas.HipCir / 4
            BHip = udtMeas.HipCir / 4
            ' WaistFit 2 puts each waist halfway to the hip; for example, a waist quarter of 8 and
            ' a hip quarter of 10 give 9. WaistFit 3 sets waist equal to hip, and other values
            ' keep the quarter waist.
            Select Case udtStyle.WaistFit
                Case 2 '2-3 NEEDED DARTS
                    FWaist = FWaist + ((FHip - FWaist) / 2)
                    BWaist = BWaist + ((BHip - BWaist) / 2)
                Case 3 'NO WAIST SHAPING
                    'REFLECTS THE HIP WIDTH
                    FWaist = FHip
                    BWaist = BHip
                Case Else 'SMALL WAIST TO HIP DIFFERENCE
                    FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
                    BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
            End Select
            'CHANGE FOR STRETCH PANTS
            FWaist = FWaist * udtSetting.StretchReduction
            BWaist = BWaist * udtSetting.StretchReduction
            'FRONT HIP
            FHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
            'FRONT CROTCH EXTENSION
            FCrotchExt = FHip / 3 + (udtSetting.FCrotchExt * udtSetting.StretchReduction)
            'FRONT GRAINLINE AT HIP
            FGrain = (FHip + FCrotchExt) / 2 * udtSetting.StretchReduction
            ' FCrotchExt above is a third of FHip plus the reduced extra. Crotch depth itself is
            ' not reduced for stretch.
            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            'FRONT HEM
            FHem = udtSetting.PantHemCir / 2 * udtSetting.StretchReduction
            'BACK HIP
            BHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
            'BACK CROTCH EXTENSION
            BCrotchExt = BHip / 3 + (udtSetting.BCrotchExt * udtSetting.StretchReduction)
            'BACK GRAINLINE AT HIP
            BGrain = (gdBodyWidth + BHip / 3 - ((gdBodyWidth - BHip))) / 2 * udtSetting.StretchReduction
            'BACK HEM
            BHem = udtSetting.PantHemCir / 2 * udtSetting.StretchReduction
            'FRONT WAIST POINT
            CfWaistPt.X = -(FHip - FWaist)                      ' Center Front waist
            CfWaistPt.Y = udtSetting.CfDrop                    ' Set by design
            'CBACK WAIST POINT
            CbWaistPt.X = -(FHip + BWaist)                ' Center back waist
            ' Centre back lies BWaist beyond the side line at -FHip, and centre front lies FWaist
            ' on the other side, so the waist spans both halves across FSideWaist.
            CbWaistPt.Y = 2 + udtSetting.CbDrop                    ' Set by design
            'FRONT SIDE WAIST
            FSideWaist.X = -FHip
            FSideWaist.Y = udtSetting.SsDrop                    ' Set by design

            ' BodysuitFrontPantLength supplies the hem heights through Ss and Inseam. Their X
            ' values are then replaced so the hem spans FHem toward the front and BHem toward the
            ' back of the side line.
            Call BodysuitFrontPantLength(Ss, Inseam)

            Inseam.X = FSideWaist.X + FHem
            Ss.X = FSideWaist.X - BHem
            dpP1.X = -FHip
            dpP1.Y = Inseam.Y
            ' The side line is only a marking from the waist down to hem height, since no seam is
            ' cut there.
            Call DrawMarkings(FSideWaist, dpP1)
            Call AddLineBP(CfWaistPt, FSideWaist)
            Call AddLineBP(FSideWaist, CbWaistPt)
            ' The waist is measured along both lines through the side point, so this one value
            ' covers front and back waist together.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist) + LINELENGTH(FSideWaist, CbWaistPt)
            ' Centre front drops to FCrotchExt above the crotch line and then curves to the front
            ' extension, whose arc middle point is 0.1 in and 0.25 down.
            dpP1.X = 0
            dpP1.Y = -Crotch + FCrotchExt
            Call AddLineBP(CfWaistPt, dpP1)
            dpP0.X = 0
            dpP0.Y = -Crotch + FCrotchExt
            dpP1.X = 0.1
            dpP1.Y = -Crotch + (FCrotchExt - 0.25)
            dpP2.X = FCrotchExt
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)
            ' The back crotch is drawn the same way at X = -gdBodyWidth, using BCrotchExt and a
            ' mirrored middle point.
            dpP1.X = -gdBodyWidth
            dpP1.Y = -Crotch + BCrotchExt
            Call AddLineBP(CbWaistPt, dpP1)
            dpP0.X = -gdBodyWidth
            dpP0.Y = -Crotch + BCrotchExt
            dpP1.X = -(gdBodyWidth + (BCrotchExt - 0.25))
            dpP1.Y = -(Crotch - 0.1)
            dpP2.X = -(gdBodyWidth + BCrotchExt)
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = FCrotchExt
            dpP0.Y = -Crotch
            ' The front inseam arc runs from the crotch extension to the front hem corner, with
            ' its middle point 0.25 above that corner.
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            Call AddArcBP(dpP0, dpP1, Inseam)

            'KNEE LINE IS 8 INCHES WIDE, CENTERED ON THE SIDE

            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                ' Drawn only when the finished length exceeds KneeDepth - gdCrotchDepth; otherwise
                ' gdFKneeWidth is left unchanged.
                dpP0.X = -(FHip + 4)
                dpP0.Y = -udtSetting.KneeDepth
                dpP1.X = -(FHip - 4)
                dpP1.Y = -udtSetting.KneeDepth
                Call DrawKneeline(dpP0, dpP1)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)
            End If

            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -Crotch
            dpP1.X = Ss.X
            dpP1.Y = Ss.Y + 0.25
            Call AddArcBP(dpP0, dpP1, Ss)
            Call AddLineBP(Ss, Inseam)
            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)
            ' P0 starts as the hem midpoint and is raised by 1 + GodetHeight. DrawDOGS then runs
            ' between it and a point 3 below the baseline at the same X.
            Call LocateMid(Ss, Inseam, P0)
            dpP0.X = P0.X
            dpP0.Y = -3
            P0.Y = P0.Y + 1 + udtSetting.GodetHeight
            Call DrawDOGS(P0, dpP0)
            dpP0.X = -4
            dpP0.Y = -4
            gsPieceName = "Leggings"
            Call DrawStyleText(dpP0, glBCKFRT)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Drafts a short front whose leg edge lies along Y = 0, with the waist HipDepth above it. The
    ''' width is a quarter of hip plus ease scaled by PantyStretchReduction, and the crotch
    ''' extension is fixed at 3.5.
    ''' </summary>
    Friend Sub TapPantsFront()

        'THE BASE LINE IS Y = 0 AT THE BOTTOM OF THE PATTERN PIECE,
        'X IS POSITIVE TO THE RIGHT, Y IS POSITIVE UPWARD

        Try
            'SET THE CENTER FRONT WAIST POINT
            CfWaistPt.X = 0
            ' HipDepth alone sets the front height, so the piece ends at hip level and the crotch
            ' falls below it.
            CfWaistPt.Y = udtSetting.HipDepth
            'NOW FIND THE SIDE WAIST POINT
            Dim tHip As Double = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
            ' The crotch extension is fixed at 3.5 rather than taken from udtSetting.FCrotchExt.
            FCrotchExt = 3.5
            FSideWaist.X = -(tHip)
            FSideWaist.Y = CfWaistPt.Y
            'FIND THE SIDE HIP POINT
            FSideHip.X = FSideWaist.X
            FSideHip.Y = 0
            ' DRAW THE WAISTBAND
            gActiveCAD.SetLayer(-1, glBCKFRT) 'FRONT LAYER
            gActiveCAD.SetColor(-1, colLFront) 'FRONT LAYER COLOR

            Select Case udtStyle.LWaist
                Case 1, 3
                    Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Centre front starts 0.5 above the baseline. That straight length begins
            ' gdFCrotchLength, and the arc is added next.
            dpP0.X = 0
            dpP0.Y = 0.5
            Call AddLineBP(dpP0, CfWaistPt)
            LegLength = LINELENGTH(dpP0, CfWaistPt)
            dpP1.X = -tHip
            dpP1.Y = 0
            Call AddLineBP(FSideWaist, dpP1)
            ' THE CROTCH ARC
            dpP0.X = 0
            ' The crotch point is at the extension, gdCrotchDepth + 0.75 below the waist. The
            ' arc's middle point P2 is 0.25 from it toward the origin and 0.15 lower.
            dpP0.Y = 0
            dpP1.X = FCrotchExt
            dpP1.Y = CfWaistPt.Y - (gdCrotchDepth + 0.75)
            Call Locate(dpP1, dpP0, 0.25, P2)
            P2.Y = P2.Y - 0.15
            dpP0.X = 0
            dpP0.Y = 0.5
            Call AddArcBP(dpP0, P2, dpP1)
            gdFCrotchLength = LENGTHOFARC(dpP0, P2, dpP1) + LegLength

            Call Locate(dpP1, dpP0, 1.5, P0)               'THIS WOULD BE THE CROTCH DEPTH POINT
            ' P0, found by moving 1.5 from the crotch point toward the origin, goes to LinePt with
            ' a 1.5 length and gdRAngle. The result is the inner end of the leg opening.
            Call LinePt(dpP1, P0, 1.5, gdRAngle, P0)

            'THIS IS CF AT CROTCH LINE
            dpP1.X = FCrotchExt
            dpP1.Y = CfWaistPt.Y - (gdCrotchDepth + 0.75)
            Call AddLineBP(dpP1, P0)

            ' The leg opening runs from the side baseline corner to P0 through its midpoint raised
            ' 0.25. Its arc length becomes gdFLegLength.
            dpP0.X = -tHip
            dpP0.Y = 0
            LegLength = LINELENGTH(dpP0, P0)

            Call Locate(dpP0, P0, LegLength / 2, dpP1)
            dpP1.Y = dpP1.Y + 0.25
            Call AddArcBP(dpP0, dpP1, P0)
            gdFLegLength = LENGTHOFARC(dpP0, dpP1, P0)
            dpP0.X = -1
            dpP0.Y = 0
            dpP1.X = -1
            dpP1.Y = CfWaistPt.Y - 2
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, glBCKFRT)

            If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKFRT, colLFront, True)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors TapPantsFront about centre back at -gdBodyWidth, with no Try block. Here the crotch
    ''' point lies gdCrotchDepth + 2 below the waist instead of + 0.75. The crotch is a short arc to
    ''' P1 followed by a straight line to the crotch point.
    ''' </summary>
    Friend Sub TapPantsBack()
        '
        gActiveCAD.SetLayer(-1, glBCKBMD) 'BACK LAYER
        gActiveCAD.SetColor(-1, colLBack) 'BACK LAYER COLOR
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.HipDepth
        'NOW FIND THE SIDE WAIST POINT
        Dim tHip As Double = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
        ' Like the front, the back extension is fixed at 3.5.
        BCrotchExt = 3.5
        BSideWaist.X = -(gdBodyWidth - tHip)
        BSideWaist.Y = udtSetting.HipDepth
        'FIND THE SIDE HIP POINT
        BSideHip.X = BSideWaist.X
        BSideHip.Y = 0

        Select Case udtStyle.LWaist
            Case 1, 3
                Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' Centre back starts 0.5 left and 0.5 above the baseline corner.
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0.5
        Call AddLineBP(dpP0, CbWaistPt)
        LegLength = LINELENGTH(dpP0, CbWaistPt)
        dpP1.X = -(gdBodyWidth - tHip)
        dpP1.Y = 0
        Call AddLineBP(BSideWaist, dpP1)
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        ' P0 and P1 lie 0.25 and 0.5 from the baseline point toward the crotch point. The arc ends
        ' at P1 and the line drawn below continues to the crotch point.
        Call Locate(dpP0, dpP1, 0.25, P0)
        Call Locate(dpP0, dpP1, 0.5, P1)
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0.5
        Call AddArcBP(dpP0, P0, P1)
        gdBCrotchLength = LENGTHOFARC(dpP0, P0, P1) + LegLength

        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        Call AddLineBP(P1, dpP1)
        dpP0.X = -(gdBodyWidth + 0.5)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = CbWaistPt.Y - (gdCrotchDepth + 2)
        Call Locate(dpP1, dpP0, 1.5, P0)               'THIS WOULD BE THE CROTCH DEPTH POINT
        ' LinePt gets the negated angle, mirroring the front's gdRAngle for the left-facing back.
        Call LinePt(dpP1, P0, 1.5, -gdRAngle, P0)

        Call AddLineBP(dpP1, P0)
        dpP0.X = -(gdBodyWidth - tHip)
        dpP0.Y = 0

        LegLength = LINELENGTH(dpP0, P0)

        Call Locate(dpP0, P0, LegLength / 2, dpP1)
        dpP1.Y = dpP1.Y + 0.25
        Call AddArcBP(dpP0, dpP1, P0)
        gdBLegLength = LENGTHOFARC(dpP0, dpP1, P0)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = -(gdBodyWidth - 1)
        dpP1.Y = 0
        Call DrawGrainline(dpP0, dpP1)


        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, glBCKBMD)
        If udtSetting.SeamAll > 0 Then Call AddSeams(glBCKBMD, colLBack, True)
        dpP0.X = -3
        dpP0.Y = 0
        Call SeparatePieces(glBCKBMD, dpP0)

        ' The back waist height is recorded after separation; this is the same HipDepth value
        ' TapPantsFront uses.
        gdSloperYOffset = CbWaistPt.Y

    End Sub
    ''' <summary>
    ''' Drafts a skort side panel on glSkirtSideBMD. It uses the front waist and side from
    ''' GetPantDimensions, down to the hem height from SlackFrontPantLength. It adds extra width
    ''' past centre front whose size and outer edge depend on SkirtWrapShape.
    ''' </summary>
    Friend Sub SkortFrontPanel()
        Dim dSideDartLoc As Double = 0
        Dim dpHemCF As modStructures.Point2d
        Dim dpHemSide As modStructures.Point2d
        gActiveCAD.SetLayer(-1, glSkirtSideBMD)
        gActiveCAD.SetColor(-1, colLCFront)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip,
             FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem,
             FCrotchExt, BCrotchExt)


        ' SlackFrontPantLength fills Ss and Inseam. Only their Y values are used, as the side and
        ' centre hem heights.
        SlackFrontPantLength(Ss, Inseam)
        Call AddLineBP(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        'FRONT SIDE LINES
        'BY WAIST ANGLE, DRAW OVER TO ALIGN WITH THE BASE LINE

        Select Case udtStyleText.SkirtWrapShape

            ' dSideDartLoc is how far the panel extends past centre front. With FDartPosition 3,
            ' Straight gives 8, Petal 6, and the other four named shapes 3; any other shape leaves
            ' it 0.
            Case "Straight"

                dSideDartLoc = udtSetting.FDartPosition * 2 + 2

            Case "Diagonal", "Rounded", "Scalloped", "Curved"

                dSideDartLoc = udtSetting.FDartPosition

            Case "Petal"

                dSideDartLoc = udtSetting.FDartPosition * 2

        End Select

        ' Both hem points take Inseam.Y, one at centre front and one under the side hip.
        dpHemCF.X = 0
        dpHemCF.Y = Inseam.Y
        dpHemSide.X = FSideHip.X
        dpHemSide.Y = Inseam.Y


        ' WaistFit 3 and the Boyfriend style give a straight side; anything else curves through a
        ' point 0.25 above the side hip.
        Select Case udtStyle.WaistFit
            Case 3
                Call AddLineBP(FSideWaist, FSideHip)

            Case Else
                Select Case udtStyleText.LStyle

                    Case "Boyfriend"
                        Call AddLineBP(FSideWaist, FSideHip)

                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select
        End Select

        Call FilledRectangleMarking(FSideHip)

        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y
        Call AddLineBP(FSideHip, dpP1)
        ' The side line just drawn is fetched through gActiveCAD.Last and tagged with
        ' SetDoNotCopyXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        ' For Petal the centre front marking stops at half the knee depth below the waist; other
        ' shapes run it to the hem.
        If udtStyleText.SkirtWrapShape = "Petal" Then
            dpP1.X = dpHemCF.X
            dpP1.Y = CfWaistPt.Y - udtSetting.KneeDepth / 2
            Call DrawCF(dpP0, dpP1)
        Else
            Call DrawCF(dpP0, dpHemCF)
        End If

        'CENTER FRONT FOLD
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = dSideDartLoc
        dpP1.Y = CfWaistPt.Y
        ' With LWaist 1 the waist across the extension is drawn with DrawCF; other values draw a
        ' plain line.
        Select Case udtStyle.LWaist
            Case 1
                Call DrawCF(CfWaistPt, dpP1)
            Case Else
                Call AddLineBP(CfWaistPt, dpP1)
        End Select

        'DRAW THE FRONT SIDE WIDTH ACCORDING TO SHAPE
        Select Case udtStyleText.SkirtWrapShape

            Case "Straight"

                ' Straight draws a hem at side height across the front, a second hem from centre
                ' front to dSideDartLoc, and a vertical outer edge.
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                Call DrawHemline(dpP0, dpP1)
                dpP1.X = dSideDartLoc
                dpP1.Y = dpHemCF.Y
                Call DrawHemline(dpHemCF, dpP1)
                dpP0.X = dSideDartLoc
                dpP0.Y = dpHemCF.Y
                dpP1.X = dSideDartLoc
                dpP1.Y = CfWaistPt.Y
                Call AddLineBP(dpP0, dpP1)


            Case "Curved"

                ' Curved draws a straight hem across the front and one arc from the top of the
                ' outer edge down to the centre front hem.
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = dSideDartLoc
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSideDartLoc
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = dpHemCF.Y
                Call AddArcBP(dpP0, dpP1, dpP2)


            Case "Petal"

                ' Petal is a single arc from the top of the outer edge to the hem point under the
                ' side hip.
                dpP0.X = dSideDartLoc
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSideDartLoc
                dpP1.Y = CfWaistPt.Y - 0.25
                Call AddArcBP(dpP0, dpP1, dpHemSide)

            Case "Scalloped"

                ' Ten scallops of height LegLength / 10, each bowing 0.5 outward, step down the
                ' outer edge. The heights add up to LegLength; for example, a 20 long centre front
                ' gives scallops 2 tall.
                Dim dScallop As Double = 0
                LegLength = LINELENGTH(CfWaistPt, dpHemCF)
                dScallop = LegLength / 10


                dpP0.X = dSideDartLoc
                dpP0.Y = CfWaistPt.Y

                For I As Integer = 1 To 10

                    dpP1.X = dSideDartLoc + 0.5
                    dpP1.Y = dpP0.Y - dScallop / 2
                    dpP2.X = dSideDartLoc
                    dpP2.Y = dpP0.Y - dScallop
                    Call AddArcBP(dpP0, dpP1, dpP2)
                    dpP0.Y = dpP0.Y - dScallop

                Next

                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = dSideDartLoc
                dpP0.Y = dpHemCF.Y
                Call AddLineBP(dpHemCF, dpP0)

            Case "Diagonal"

                ' Diagonal is one straight edge from the top of the outer edge to the centre front
                ' hem.
                dpP0.X = dSideDartLoc
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = dpHemCF.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)

            Case "Rounded"

                ' Rounded runs the outer edge straight to 3 above the hem, curves to half of
                ' dSideDartLoc at the hem, then closes along the hem to centre front.
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = dSideDartLoc
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dSideDartLoc
                dpP1.Y = dpHemCF.Y + 3
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = dSideDartLoc
                dpP0.Y = dpHemCF.Y + 3
                dpP1.X = dSideDartLoc
                dpP1.Y = dpHemCF.Y + 2.75
                dpP2.X = dSideDartLoc / 2
                dpP2.Y = dpHemCF.Y

                Call AddArcBP(dpP0, dpP1, dpP2)
                Call AddLineBP(dpHemCF, dpP2)
        End Select

        'BY GRAIN LOCATION, DRAW OVER TO ALIGN WITH THE BASE LINE, THEN CUT STRAIGHT UP

        dpP0.X = FSideHip.X + FGrain
        ' The grainline sits FGrain in from the side and runs from hip height down to half of it.
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = FSideHip.Y / 2
        Call DrawGrainline(dpP0, dpP1)

        'ONLY CREATE A CENTER FRONT LINE IF THERE IS AN
        'ACTUAL CENTER FRONT LINE ON THE FIT SKIRT BODY
        If udtStyleText.SkirtWrapShape = "Straight" Then

            dpP0.X = dSideDartLoc / 2
            dpP0.Y = dpHemCF.Y
            dpP1.X = dSideDartLoc / 2
            dpP1.Y = CfWaistPt.Y
            Call DrawCF(dpP0, dpP1)

        End If

        ' Extra hemline seam lines, HemWidth below each hem, are drawn only for Straight. Seams
        ' for the layer are then added for every shape.
        If udtSetting.SeamAll > 0 Then

            If udtStyleText.SkirtWrapShape = "Straight" Then

                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y - udtSetting.HemWidth
                dpP1.X = -RDart1.X + -RDart1.X + udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dSideDartLoc + udtSetting.SeamAll
                dpP0.Y = dpHemCF.Y
                dpP1.X = dSideDartLoc + udtSetting.SeamAll
                dpP1.Y = dpHemCF.Y - udtSetting.HemWidth
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dpHemCF.X
                dpP0.Y = dpHemCF.Y - udtSetting.HemWidth
                dpP1.X = dSideDartLoc + udtSetting.SeamAll
                dpP1.Y = dpHemCF.Y - udtSetting.HemWidth
                Call DrawHemlineSeam(dpP0, dpP1)

            End If

            Call AddSeams(glSkirtSideBMD, colLCFront, True)

        End If

        'TEXT
        dpP0.X = -4
        ' The label is placed 4 left of centre front and 4 below the waist.
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skort Side Panel"
        Call DrawText(dpP0, glSkirtSideBMD)

        ' The panel moves right by the size of the side hip X plus 8, clearing it from the drafted
        ' front.
        dpP0.X = Math.Abs(FSideHip.X) + 8
        dpP0.Y = 0
        Call SeparatePieces(glSkirtSideBMD, dpP0)

    End Sub

End Module
