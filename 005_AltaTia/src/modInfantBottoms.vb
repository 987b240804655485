''' <summary>
''' Builds infant trouser pieces and the skirt and hem parts of infant dress pieces. Each routine
''' turns udtMeas, udtSetting, udtStyle and global size values into 2D points, draws them through
''' the shared helpers on CAD layers 100, 104, 108, 112 and 113, and stores the resulting lengths in
''' globals such as gdFHemline, gdBHemline, gdFCrotchLength and gdFWaistLength. The skirt routines
''' work out the hem points and pass them to the matching Draw…Hemline routine. The slack-length
''' routines return Ss and Inseam by reference for the Draw…SSInseam routines, and the back version
''' of those sums both hemlines, so the front has to run first. Only the three trouser routines
''' catch exceptions; the rest let errors reach their caller.
''' </summary>
Module modInfantBottoms
    ''' <summary>
    ''' Module-level points and lengths serve as scratch storage shared by the routines below.
    ''' Several parameters and locals use the same names and hide these fields inside their routine,
    ''' for example CfHem, FSideHem and HemAllowance in the hemline routines, FrontFinLength in
    ''' InfantCurvedHemShapeFront, and P0–P3 in InfantPanelPants.
    ''' </summary>
    Private FWaist As Double
    Private BWaist As Double
    Private FExtension As Double
    Private BExtension As Double
    Private dAngle As Double
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private HemAllowance As Double
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private CfMidHem As Point2d
    Private CbMidHem As Point2d
    Private SideLength As Double
    Private FHip As Double
    Private BHip As Double
    Private FMidCrotch As Point2d
    Private BMidCrotch As Point2d
    Private CfWaistPt As Point2d
    Private CenterWaist As Point2d
    Private BSideWaist As Point2d
    Private BCrotchPt As Point2d
    Private CbWaist As Point2d
    Private Sideseam As Double
    Private CbWaistPt As Point2d
    Private Crotch As Double
    Private FGrain As Double
    Private BGrain As Double
    Private FHem As Double
    Private BHem As Double
    Private FCrotchExt As Double
    Private BCrotchExt As Double
    Private SideWaist As Point2d
    ''' <summary>
    ''' Temporary points that are reassigned before each drawing call, so no value carries over from
    ''' one shape to the next.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private Ss As Point2d
    Private Inseam As Point2d
    Private FInseam As Point2d
    Private BInseam As Point2d
    ''' <summary>
    ''' Holds whichever length a routine measured last. In the trouser routines it is the
    ''' hip-to-crotch curve length. In the flared skirt routines it is the arm-depth-to-hem side
    ''' length.
    ''' </summary>
    Private LegLength As Double
    Private ArcLength As Double
    Private CrotchInt As Point2d
    Private MidCrotch As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private CrotchPt As Point2d
    ''' <summary>
    ''' Used by the flared hemline routines and the slack-length routines. After a flared hemline
    ''' routine runs, P0 is left holding the lower end of the side hem allowance. InfantPanelPants
    ''' declares its own P0–P3, so nothing it computes reaches these fields.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d

    ''' <summary>
    ''' Draws sweatpants as one piece on layer 108. Centre front is at X = 0 and centre back at X =
    ''' -gdBodyWidth, with no side seam between them. The hem lies at Y = 0 and the waist at the
    ''' top, with doubled ribbing drawn above the waist.
    ''' </summary>
    Friend Sub InfantSweatPants()
        Dim CrotchLength As Double = 0
        Dim FrontChest As Double = 0
        Dim BackChest As Double = 0
        Dim WaistbandWidth As Double = 0

        Try
            ' Sets the waist height above the hem. Because Crotch below is crotch depth plus ease,
            ' CrotchLength - Crotch equals PantsFinLength. For example, 10 + 6 + 0.5 = 16.5 puts
            ' the crotch points at Y = 10.
            CrotchLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase

            'front waist point
            CfWaistPt.X = 0
            CfWaistPt.Y = CrotchLength

            'back waist point
            CbWaistPt.X = 0 - gdBodyWidth
            CbWaistPt.Y = CrotchLength

            ' Quarter of chest plus ease. FrontChest sets the X position of the grainline.
            FrontChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            BackChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            ' Worked example: with chest plus ease of 24 the quarter is 6. The front extension is
            ' (6 + 0.25) / 4 = 1.5625 plus the FCrotchExt setting. The back extension is (6 -
            ' 0.25) / 2 = 2.875 plus the BCrotchExt setting, so the back crotch reaches further
            ' out than the front.
            FCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 1 / 4) / 4 + udtSetting.FCrotchExt
            BCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 - 1 / 4) / 2 + udtSetting.BCrotchExt

            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            ' Doubled, so the ribbing is drawn at twice the set width and the midline marking
            ' placed at half this height falls at the set width.
            WaistbandWidth = udtSetting.WaistbandWidth * 2

            'front crotch point
            FInseam.X = FCrotchExt - 1
            FInseam.Y = 0

            'back crotch point
            BInseam.X = 0 - (gdBodyWidth + (BCrotchExt - 1))
            BInseam.Y = 0

            'front inseam point
            CrotchPt.X = FCrotchExt
            CrotchPt.Y = CrotchLength - Crotch

            'back inseam point
            BCrotchPt.X = 0 - (gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CrotchLength - Crotch

            'midhip point
            FMidHip.X = CfWaistPt.X
            FMidHip.Y = CfWaistPt.Y - udtSetting.HipDepth

            'back midhip point
            BMidHip.X = CbWaistPt.X
            BMidHip.Y = CbWaistPt.Y - udtSetting.HipDepth

            'Draw front
            'Front waist ribbing
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'draw waist marking
            Call DrawMarkings(CfWaistPt, CbWaistPt)

            ' The waist line runs from X = 0 to X = -gdBodyWidth at a single height. Half of its
            ' length is given to front and back alike, and is also copied into gdFrontWaist and
            ' gdBackWaist.
            gdFWaistLength = LINELENGTH(CfWaistPt, CbWaistPt) / 2
            gdBWaistLength = gdFWaistLength
            gdFrontWaist = gdFWaistLength
            gdBackWaist = gdBWaistLength

            ' Top edge of the ribbing, drawn WaistbandWidth above the waist across the full width
            ' of the piece.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            dpP1.X = CbWaistPt.X
            dpP1.Y = CbWaistPt.Y + WaistbandWidth
            AddLineBP(dpP0, dpP1)

            ' Marking halfway up the doubled ribbing, which is the set waistband width above the
            ' waist.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth / 2
            dpP1.X = CbWaistPt.X
            dpP1.Y = dpP0.Y
            Call DrawMarkings(dpP0, dpP1)

            ' Centre-front end of the ribbing. The centre-back end is drawn later, together with
            ' the back crotch.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            AddLineBP(dpP0, CfWaistPt)

            'draw grainline 
            dpP0.X = 0 - FrontChest
            dpP0.Y = CrotchLength - 2
            dpP1.X = 0 - FrontChest
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            'draw hemline here
            Call AddLineBP(FInseam, BInseam)
            gdFHemline = LINELENGTH(FInseam, BInseam)
            gdBHemline = 0

            'crotch curve
            dpP1.X = FInseam.X
            dpP1.Y = FInseam.Y + 1 / 4
            Call AddArcBP(FInseam, dpP1, CrotchPt)

            ' Locate derives FMidCrotch from the hip point, the centre waist and -1/4. The result
            ' is then shifted by the FCrotchWidth and FCrotchHeight settings, which shape the
            ' curve from the hip to the crotch point.
            Call Locate(FMidHip, CfWaistPt, -1 / 4, FMidCrotch)
            FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
            FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
            Call AddArcBP(FMidHip, FMidCrotch, CrotchPt)

            'leg length
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, CrotchPt)

            ' The front crotch seam length is the straight waist-to-hip segment plus the arc
            ' length just measured.
            Call AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Back waist riibing
            dpP0.X = 0 - gdBodyWidth
            ' Centre-back end of the ribbing, running from its top edge down to the back waist
            ' point.
            dpP0.Y = CrotchLength + WaistbandWidth
            Call AddLineBP(dpP0, CbWaistPt)

            ' Mirrors the front inseam curve, using the back hem corner and the back crotch point.
            dpP1.X = BInseam.X
            dpP1.Y = BInseam.Y + 1 / 4
            Call AddArcBP(BInseam, dpP1, BCrotchPt)

            ' Same construction as the front curve, but with the BCrotchWidth and BCrotchHeight
            ' settings.
            Call Locate(BMidHip, CbWaistPt, -1 / 4, BMidCrotch)
            BMidCrotch.X = BMidCrotch.X + udtSetting.BCrotchWidth
            BMidCrotch.Y = BMidCrotch.Y + udtSetting.BCrotchHeight
            Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

            'leg length
            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
            Call AddLineBP(CbWaistPt, BMidHip)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            '***************************************************
            'mark seamlines
            If udtSetting.SeamAll > 0 Then
                ' Seam lines are added only when SeamAll is positive. A zero or negative value
                ' leaves the piece without seams.
                Call AddSeams(108, colLFront, True)
            End If

            ' The label sits 4 units toward -X from centre front and 2 units below the front
            ' waist.
            dpP0.X = 0 - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            ' An exception stops drawing part-way. The method name is passed to GeneralError, and
            ' the global lengths keep whatever was assigned before the failure.
            Dim Location As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Location, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws pantaloons with the same one-piece layout as InfantSweatPants, with these differences:
    ''' the crotch points are fixed 2 units above the hem, the front waist is half a unit lower than
    ''' the back, and the crotch curves use Locate's points unchanged. The piece is labelled
    ''' Front/Back.
    ''' </summary>
    Friend Sub InfantPantaloons()

        Dim CrotchLength As Double = 0
        Dim FrontChest As Double = 0
        Dim BackChest As Double = 0
        Dim WaistbandWidth As Double = 0

        Try
            ' CrotchLength - Crotch is 2, so the crotch points always sit at Y = 2 and
            ' PantsFinLength plays no part in this piece.
            CrotchLength = 2 + gdCrotchDepth + udtSetting.CrotchEase

            'front waist point
            CfWaistPt.X = 0
            ' Dropping the front waist by 1/2 makes the waist line, the ribbing top and the
            ' midline marking all slope by half a unit across the piece.
            CfWaistPt.Y = CrotchLength - 1 / 2

            'back waist point
            CbWaistPt.X = 0 - gdBodyWidth
            CbWaistPt.Y = CrotchLength

            FrontChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            BackChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            FCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 1 / 4) / 4 + udtSetting.FCrotchExt
            BCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 - 1 / 4) / 2 + udtSetting.BCrotchExt

            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            WaistbandWidth = udtSetting.WaistbandWidth * 2

            'front crotch point
            FInseam.X = FCrotchExt - 1
            FInseam.Y = 0

            'back crotch point
            BInseam.X = 0 - (gdBodyWidth + (BCrotchExt - 1))
            BInseam.Y = 0

            'front inseam point
            CrotchPt.X = FCrotchExt
            CrotchPt.Y = CrotchLength - Crotch

            'back inseam point
            BCrotchPt.X = 0 - (gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CrotchLength - Crotch

            'midhip point
            FMidHip.X = CfWaistPt.X
            FMidHip.Y = CfWaistPt.Y - udtSetting.HipDepth

            'back midhip point
            BMidHip.X = CbWaistPt.X
            BMidHip.Y = CbWaistPt.Y - udtSetting.HipDepth

            'Draw front
            'Front waist ribbing
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'draw waist marking
            Call DrawMarkings(CfWaistPt, CbWaistPt)

            ' Because the waist points differ in height by 1/2, this half-length comes from a
            ' sloped line rather than a level one.
            gdFWaistLength = LINELENGTH(CfWaistPt, CbWaistPt) / 2
            gdBWaistLength = gdFWaistLength

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            dpP1.X = CbWaistPt.X
            dpP1.Y = CbWaistPt.Y + WaistbandWidth
            AddLineBP(dpP0, dpP1)

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth / 2
            dpP1.X = CbWaistPt.X
            ' The back end uses the back waist height, so the midline marking follows the waist
            ' slope instead of running level.
            dpP1.Y = CbWaistPt.Y + WaistbandWidth / 2
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            AddLineBP(dpP0, CfWaistPt)


            'draw grainline 
            dpP0.X = 0 - FrontChest
            dpP0.Y = CrotchLength - 2
            dpP1.X = 0 - FrontChest
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            'draw hemline here

            Call AddLineBP(FInseam, BInseam)

            'crotch curve
            dpP1.X = FInseam.X
            dpP1.Y = FInseam.Y + 1 / 4

            Call AddArcBP(FInseam, dpP1, CrotchPt)
            ' FMidCrotch is used exactly as Locate returns it, with no crotch width or height
            ' adjustment.
            Call Locate(FMidHip, CfWaistPt, -1 / 4, FMidCrotch)
            Call AddArcBP(FMidHip, FMidCrotch, CrotchPt)

            'leg length
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, CrotchPt)
            Call AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Back waist riibing
            dpP0.X = 0 - gdBodyWidth
            dpP0.Y = CrotchLength + WaistbandWidth
            Call AddLineBP(dpP0, CbWaistPt)

            dpP1.X = BInseam.X
            dpP1.Y = BInseam.Y + 1 / 4
            Call AddArcBP(BInseam, dpP1, BCrotchPt)

            Call Locate(BMidHip, CbWaistPt, -1 / 4, BMidCrotch)
            Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

            'leg length
            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
            Call AddLineBP(CbWaistPt, BMidHip)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            '***************************************************
            'mark seamlines
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            ' The label sits 3 units toward -X from centre front and 2 units below the front
            ' waist.
            dpP0.X = 0 - 3
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim Location As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Location, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the trousers into three pieces: a front on layer 108, a side-panel strip on layer 113
    ''' and a back on layer 112. All three are drawn in one coordinate space with the panel between
    ''' front and back. Seams are then added, and SeparatePieces is called for the panel and back
    ''' layers.
    ''' </summary>
    Friend Sub InfantPanelPants()

        Dim WaistbandWidth As Double
        Dim Side As Double = 0
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P3 As Point2d

        Try
            ' SideLength plays the role that CrotchLength has in InfantSweatPants. It is the waist
            ' height, and the crotch points again end up at Y = PantsFinLength.
            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase

            'front waist point
            CfWaistPt.X = 0
            CfWaistPt.Y = SideLength

            'back waist point
            CbWaistPt.X = 0 - gdBodyWidth
            CbWaistPt.Y = SideLength

            FHip = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            BHip = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            FCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 1 / 4) / 4 + udtSetting.FCrotchExt
            BCrotchExt = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4 - 1 / 4) / 2 + udtSetting.BCrotchExt

            Crotch = gdCrotchDepth + udtSetting.CrotchEase
            WaistbandWidth = udtSetting.WaistbandWidth * 2
            ' The panel is a third of the quarter chest wide. For example, FHip 6 gives Side 2.
            Side = FHip / 3

            'front crotch point
            FInseam.X = FCrotchExt - 1
            FInseam.Y = 0

            'back crotch point
            BInseam.X = 0 - (gdBodyWidth + (BCrotchExt - 1))
            BInseam.Y = 0

            'front inseam point
            CrotchPt.X = FCrotchExt
            CrotchPt.Y = SideLength - Crotch

            'back inseam point
            BCrotchPt.X = 0 - (gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = SideLength - Crotch

            'midhip point
            FMidHip.X = CfWaistPt.X
            FMidHip.Y = CfWaistPt.Y - udtSetting.HipDepth

            'back midhip point
            BMidHip.X = CbWaistPt.X
            BMidHip.Y = CbWaistPt.Y - udtSetting.HipDepth

            'side panel markins
            P0.X = 0 - (FHip - Side / 2)
            ' The local P0–P3 outline the panel. P0 (top) and P2 (bottom) are at X = -(FHip -
            ' Side/2), and P3 (top) and P1 (bottom) are at X = -(FHip + Side/2). With FHip 6 that
            ' is X = -5 and X = -7, running from Y = 0 to SideLength.
            P0.Y = SideLength
            P2.X = 0 - (FHip - Side / 2)
            P2.Y = 0

            P1.X = 0 - (FHip + Side / 2)
            P1.Y = 0
            P3.X = 0 - (FHip + Side / 2)
            P3.Y = SideLength

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'draw waist riiing markings
            dpP0.X = 0
            ' The front ribbing spans only from centre front to the panel edge. Vertical lines
            ' close it at both ends.
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            dpP1.X = 0 - (FHip - Side / 2)
            dpP1.Y = SideLength + WaistbandWidth
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            dpP1.X = 0
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0 - (FHip - Side / 2)
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            dpP1.X = 0 - (FHip - Side / 2)
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            ' The front waist marking runs level from centre front to the panel edge. It spans
            ' FHip - Side/2 along X, which is 5 in the example.
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0 - (FHip - Side / 2)
            dpP1.Y = SideLength
            Call DrawMarkings(dpP0, dpP1)
            gdFWaistLength = LINELENGTH(dpP0, dpP1)

            'draw grainline culmination marking 
            Call AddLineBP(P0, P2)

            ' Front grainline, placed 2 units inside the panel edge toward centre front.
            dpP0.X = P0.X + 2
            dpP0.Y = P0.Y - 2
            dpP1.X = P0.X + 2
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            'draw hemline here
            Call AddLineBP(P2, FInseam)
            ' The front hem runs from the bottom of the panel edge to the front inseam corner.
            gdFHemline = LINELENGTH(FInseam, P2)

            'crotch curve
            dpP1.X = FInseam.X
            dpP1.Y = FInseam.Y + 1 / 4
            Call AddArcBP(FInseam, dpP1, CrotchPt)

            Call Locate(FMidHip, CfWaistPt, -1 / 4, FMidCrotch)
            FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
            FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
            Call AddArcBP(FMidHip, FMidCrotch, CrotchPt)

            'leg length
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, CrotchPt)
            Call AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            dpP0.X = 0 - 3
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            'Side panel markings
            'Foldline
            gActiveCAD.SetLayer(-1, 113)
            ' The side panel uses layer 113 and its own colour, and gets a ribbing band of the
            ' same doubled width.
            gActiveCAD.SetColor(-1, colLSBack)

            dpP0.X = P0.X
            dpP0.Y = P3.Y + WaistbandWidth
            dpP1.X = P3.X
            dpP1.Y = P3.Y + WaistbandWidth
            AddLineBP(dpP0, dpP1)

            dpP0.X = P0.X
            dpP0.Y = P0.Y + WaistbandWidth
            Call AddLineBP(dpP0, P0)

            dpP0.X = P3.X
            dpP0.Y = P3.Y + WaistbandWidth
            Call AddLineBP(dpP0, P3)

            ' Adds the panel's waist span to gdFWaistLength, so the front waist figure covers the
            ' front plus the panel (7 in the example).
            Call DrawMarkings(P0, P3)
            gdFWaistLength = gdFWaistLength + LINELENGTH(P0, P3)

            'seamlines
            'draw foldline
            Call AddLineBP(P0, P2)
            Call AddLineBP(P2, P1)
            Call AddLineBP(P3, P1)
            ' The panel grainline is 1 unit inside edge P0–P2. With Side 2 this places it in the
            ' middle of the strip.
            dpP0.X = P0.X - 1
            dpP0.Y = P0.Y - 2
            dpP1.X = P0.X - 1
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)
            dpP0.X = P3.X + 1 / 2
            dpP0.Y = P3.Y - 2
            gsPieceName = "Side Panel"

            'draw seamlines here
            Call DrawText(dpP0, 113)

            'draw back
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            ' The back's side edge is at X = -(gdBodyWidth - (BHip - Side/2)). With gdBodyWidth 12
            ' and BHip 6 this is -7, matching the panel's P3/P1 edge. The two edges coincide
            ' whenever gdBodyWidth equals FHip + BHip.
            dpP0.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP0.Y = SideLength + WaistbandWidth
            dpP1.X = 0 - gdBodyWidth
            dpP1.Y = SideLength + WaistbandWidth
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP0.Y = SideLength + WaistbandWidth
            dpP1.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0 - gdBodyWidth
            dpP0.Y = SideLength + WaistbandWidth
            dpP1.X = 0 - gdBodyWidth
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            'back crotch curve
            dpP1.X = BInseam.X
            dpP1.Y = BInseam.Y + 1 / 4
            Call AddArcBP(BInseam, dpP1, BCrotchPt)

            Call Locate(BMidHip, CbWaistPt, -1 / 4, BMidCrotch)
            BMidCrotch.X = BMidCrotch.X + udtSetting.BCrotchWidth
            BMidCrotch.Y = BMidCrotch.Y + udtSetting.BCrotchHeight
            Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

            'leg length
            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
            Call AddLineBP(CbWaistPt, BMidHip)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            ' The back waist runs from centre back to the back's side edge, a span of BHip -
            ' Side/2 along X.
            dpP1.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP1.Y = SideLength
            Call DrawMarkings(CbWaistPt, dpP1)
            gdBWaistLength = LINELENGTH(CbWaistPt, dpP1)

            'grainline
            dpP0.X = P3.X - 2
            ' Back grainline, placed 2 units beyond the panel's outer edge, inside the back piece.
            dpP0.Y = P3.Y - 2
            dpP1.X = P3.X - 2
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            'draw hemline here
            dpP0.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            ' The back's side edge runs as a vertical line from the hem up to the waist. The back
            ' hem then runs from its foot to the back inseam corner.
            dpP0.Y = 0
            dpP1.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP1.Y = SideLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0 - (gdBodyWidth - (BHip - Side / 2))
            dpP0.Y = 0
            AddLineBP(dpP0, BInseam)

            ' Side is added, so gdBHemline includes the panel's hem width while gdFHemline covers
            ' only the front.
            gdBHemline = LINELENGTH(dpP0, BInseam) + Side
            dpP0.X = 0 - (gdBodyWidth - 2)
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            Call DrawText(dpP0, 112)

            'mark seamlines
            If udtSetting.SeamAll > 0 Then
                ' Each of the three layers gets seam lines only when SeamAll is positive.
                Call AddSeams(108, colLFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(112, colLBack, True)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(113, colLSBack, True)
            End If
            '***************************************************
            'seperate the pattern pieces
            dpP0.X = 0 - 5
            ' Called after the seams are added. SeparatePieces receives layer 112 with the point
            ' (-5, 0) and layer 113 with (-2, 0); layer 108 is not passed.
            dpP0.Y = 0
            Call SeparatePieces(112, dpP0)
            dpP0.X = 0 - 2
            dpP0.Y = 0
            Call SeparatePieces(113, dpP0)
        Catch ex As Exception
            Dim Location As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Location, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a straight front dress hem between CfHem and FSideHem. For hemline treatment 0 with
    ''' seams on, it also draws the hem allowance outline.
    ''' </summary>
    Friend Sub DrawInfantSheathStraightFrontHemline(ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal HemAllowance As Double)

        'Draw the front hemline
        If udtStyle.HemlineTreatment = 0 Or udtStyle.HemlineTreatment = 6 Then
            ' Treatments 0 and 6 go through DrawHemline; any other treatment gets a plain line.
            Call DrawHemline(CfHem, FSideHem)
        Else
            Call AddLineBP(CfHem, FSideHem)
        End If
        ' The stored hemline length includes gdFHemlineExt on top of the drawn hem.
        gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

        'mark seamlines
        If udtSetting.SeamAll > 0 Then
            ' Allowance lines are drawn only for treatment 0. Worked example: side at X 7, hem at
            ' Y -10, SeamAll 0.5 and HemAllowance 1 give a vertical line at X 6.5 from Y -10 to
            ' -11, then a line at Y -11 from X 6.5 to centre front.
            If udtStyle.HemlineTreatment = 0 Then
                'side seam
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                'make hemline
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = CfHem.X
                dpP1.Y = FSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back version of the straight hem. The side allowance is offset by +SeamAll instead of
    ''' -SeamAll. GetExtensions is called first because BExtension positions the side-opening
    ''' allowance.
    ''' </summary>
    Friend Sub DrawInfantSheathStraightBackHemline(ByVal CbHem As Point2d, ByVal BSideHem As Point2d, ByVal HemAllowance As Double)

        'Get extensions
        Call GetExtensions(FExtension, BExtension)

        'Draw the back hemline
        If udtStyle.HemlineTreatment = 0 Or udtStyle.HemlineTreatment = 6 Then
            Call DrawHemline(CbHem, BSideHem)
        Else
            Call AddLineBP(CbHem, BSideHem)
        End If
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

        'mark seamlines
        If udtSetting.SeamAll > 0 Then
            'side seam
            If udtStyle.HemlineTreatment = 0 Then

                ' Side allowance line, offset SeamAll toward +X from the side hem point and
                ' HemAllowance deep.
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BSideHem.X + udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                ' With UClosure 6 the hem allowance runs past centre back by BExtension + SeamAll
                ' toward -X and is closed there. For example, CbHem.X -12, BExtension 1 and
                ' SeamAll 0.5 close it at X -13.5. Otherwise it stops at and is closed at centre
                ' back.
                If udtStyle.UClosure = 6 Then
                    'side opening hem
                    'hem
                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'seam
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = BSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                End If
            End If
        End If

    End Sub

    Friend Sub DrawInfantSheathFlaredFrontHemline(ByVal CfHem As Point2d, ByVal FArmDepth As Point2d, ByVal FSideHem As Point2d, ByVal HemAllowance As Double)

        'Draw the front hemline

        dpP1.X = CfHem.X - 3
        ' A guide point 3 units toward -X from CfHem, at hem height, makes the curved hem arrive
        ' level at centre front.
        dpP1.Y = CfHem.Y
        Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
        ' Arc length of the curved hem plus gdFHemlineExt.
        gdFHemline = LENGTHOFARC(FSideHem, dpP1, CfHem) + gdFHemlineExt

        'mark seamlines
        If udtSetting.SeamAll > 0 Then
            'side seam
            Call Locate(FArmDepth, FSideHem, udtSetting.SeamAll, P0)
            ' Each of these calls receives FArmDepth or FSideHem as its last argument. The later
            ' steps therefore work from the shifted side line, not the original one.
            Call Locate(FSideHem, FArmDepth, udtSetting.SeamAll, P1)
            Call LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, FArmDepth)
            Call LinePt(FSideHem, P1, udtSetting.SeamAll, gdRAngle, FSideHem)

            ' P0, the module field, becomes the lower end of the side allowance. The hem allowance
            ' curve below ends at the same point.
            Call Locate(FSideHem, FArmDepth, -HemAllowance, P0)
            Call DrawHemlineSeam(FSideHem, P0)

            'make hemline
            dpP0.X = CfHem.X
            ' Hem allowance curve, HemAllowance below centre front, with a guide 1/4 toward -X so
            ' it starts level.
            dpP0.Y = CfHem.Y - HemAllowance
            dpP1.X = CfHem.X - 1 / 4
            dpP1.Y = CfHem.Y - HemAllowance
            Call DrawHemlineSeamCurve(dpP0, dpP1, P0)

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the flared front hem. The guide points move toward +X, and the angle signs in the
    ''' LinePt calls are swapped. UClosure 6 adds the side-opening allowance past centre back.
    ''' </summary>
    Friend Sub DrawInfantSheathFlaredBackHemline(ByVal CbHem As Point2d, ByVal BArmDepth As Point2d, ByVal BSideHem As Point2d, ByVal HemAllowance As Double)

        'Get extensions
        Call GetExtensions(FExtension, BExtension)

        'Draw the back hemline

        dpP1.X = CbHem.X + 3
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        'mark seamlines
        If udtSetting.SeamAll > 0 Then
            'side seam
            Call Locate(BArmDepth, BSideHem, udtSetting.SeamAll, P0)
            Call Locate(BSideHem, BArmDepth, udtSetting.SeamAll, P1)
            Call LinePt(BArmDepth, P0, udtSetting.SeamAll, gdRAngle, BArmDepth)
            Call LinePt(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, BSideHem)

            ' Lower end of the back side allowance, also the end of the hem allowance curve drawn
            ' in both closure cases.
            Call Locate(BSideHem, BArmDepth, -HemAllowance, P0)
            Call DrawHemlineSeam(BSideHem, P0)

            ' Closure 6 closes the allowance BExtension + SeamAll past centre back. Any other
            ' closure closes it at centre back.
            Select Case udtStyle.UClosure
                Case 6
                    'make hemline
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X + 1 / 4
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeamCurve(dpP0, dpP1, P0)

                    'side opening hem
                    'seam
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    'hem
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                Case Else
                    'make hemline
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X + 1 / 4
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeamCurve(dpP0, dpP1, P0)

                    'make seam
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Sets the front hem height according to the style text and draws a vertical side line from
    ''' FArmDepth down to it. The hem is then passed to DrawInfantSheathStraightFrontHemline.
    ''' </summary>
    Friend Sub InfantSheathStraightSkirtFront(ByVal FArmDepth As Point2d)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' A Yoked Dress ends half a unit below arm depth, rounded to a whole number by CInt, which
        ' rounds halves to even. FArmDepth.Y 6.8 gives 6, and 5 gives 4 because 4.5 rounds to 4.
        ' Both dress styles use SeamAll as the hem allowance.
        Select Case udtStyleText.UStyle
            Case "Yoked Dress"
                FrontFinLength = CInt(FArmDepth.Y - 1 / 2)
                HemAllowance = udtSetting.SeamAll
            Case "Two Piece Dress"
                FrontFinLength = 0
                HemAllowance = udtSetting.SeamAll
            Case Else
                ' Other styles place the hem FinLength below Y = 0. The allowance is SeamAll when
                ' a hemline treatment is set and HemWidth otherwise.
                FrontFinLength = 0 - udtSetting.FinLength
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

        CfHem.X = 0
        CfHem.Y = FrontFinLength
        ' The side hem point keeps FArmDepth.X, so the side line is vertical.
        FSideHem.X = FArmDepth.X
        FSideHem.Y = FrontFinLength

        Call AddLineBP(FArmDepth, FSideHem)
        Call DrawInfantSheathStraightFrontHemline(CfHem, FSideHem, HemAllowance)

    End Sub

    ''' <summary>
    ''' Mirrors InfantSheathStraightSkirtFront on layer 104, with centre back at X = -gdBodyWidth.
    ''' </summary>
    Friend Sub InfantSheathStraightSkirtBack(ByVal BArmDepth As Point2d)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Select Case udtStyleText.UStyle
            Case "Yoked Dress"
                BackFinLength = CInt(BArmDepth.Y - 1 / 2)
                HemAllowance = udtSetting.SeamAll
            Case "Two Piece Dress"
                BackFinLength = 0
                HemAllowance = udtSetting.SeamAll
            Case Else
                BackFinLength = 0 - udtSetting.FinLength
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

        CbHem.X = 0 - gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        Call AddLineBP(BArmDepth, BSideHem)
        Call DrawInfantSheathStraightBackHemline(CbHem, BSideHem, HemAllowance)

    End Sub

    ''' <summary>
    ''' Builds a flared front skirt side: the vertical side is computed first, then its lower end is
    ''' turned outward by the hem flare.
    ''' </summary>
    Friend Sub InfantSheathFlaredSkirtFront(ByVal FArmDepth As Point2d)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' A zero flare is replaced by 2 in the shared settings. InfantSheathFlaredSkirtBack has no
        ' such default and only sees 2 if this routine ran first.
        If udtSetting.HemFlare = 0 Then udtSetting.HemFlare = 2

        FrontFinLength = 0 - udtSetting.FinLength

        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        CfHem.X = 0
        CfHem.Y = FrontFinLength
        FSideHem.X = FArmDepth.X
        FSideHem.Y = FrontFinLength

        'find the side fin hem
        dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(FArmDepth, FSideHem)
        Call LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)

        Call AddLineBP(FArmDepth, FSideHem)
        Call DrawInfantSheathFlaredFrontHemline(CfHem, FArmDepth, FSideHem, HemAllowance)

    End Sub

    ''' <summary>
    ''' Mirrors InfantSheathFlaredSkirtFront on layer 104, reading HemFlare as it stands.
    ''' </summary>
    Friend Sub InfantSheathFlaredSkirtBack(ByVal BArmDepth As Point2d)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BackFinLength = 0 - udtSetting.FinLength

        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        CbHem.X = 0 - gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        'find the side fin hem
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        Call LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)

        Call AddLineBP(BArmDepth, BSideHem)
        Call DrawInfantSheathFlaredBackHemline(CbHem, BArmDepth, BSideHem, HemAllowance)

    End Sub

    ''' <summary>
    ''' Draws a front hem that dips 1 unit below FrontFinLength at centre front and curves back up
    ''' to the side.
    ''' </summary>
    Friend Sub InfantCurvedHemShapeFront(ByVal FrontFinLength As Double, ByVal FArmDepth As Point2d)

        ' The first unit of centre front goes through DrawCF when UClosure is 0, and is a plain
        ' line for any other closure.
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength - 1
        Select Case udtStyle.UClosure
            Case 0
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' The lowered hem stays flat for the first third of FArmDepth.X, then arcs up to the side
        ' at FrontFinLength. The arc's guide point lies 1/4 beyond the side.
        dpP0.X = 0
        dpP0.Y = FrontFinLength - 1
        dpP1.X = FArmDepth.X / 3
        dpP1.Y = FrontFinLength - 1
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FArmDepth.X / 3
        dpP0.Y = FrontFinLength - 1
        dpP1.X = FArmDepth.X + 1 / 4
        dpP1.Y = FrontFinLength
        dpP2.X = FArmDepth.X
        dpP2.Y = FrontFinLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength
        Call AddLineBP(FArmDepth, dpP1)

    End Sub

    ''' <summary>
    ''' Back counterpart of the curved hem, dipping 3 units at centre back instead of 1.
    ''' </summary>
    Friend Sub InfantCurvedHemShapeBack(ByVal BackFinLength As Double, ByVal BArmDepth As Point2d)

        'draw back
        dpP0.X = 0 - gdBodyWidth
        ' The centre-back line reaches SeamAll further down than the flat hem at BackFinLength -
        ' 3.
        dpP0.Y = BackFinLength
        dpP1.X = 0 - gdBodyWidth
        dpP1.Y = BackFinLength - 3 - udtSetting.SeamAll
        Call DrawCB(dpP0, dpP1)

        dpP0.X = 0 - gdBodyWidth
        dpP0.Y = BackFinLength - 3
        ' Math.Abs makes the flat part a third of BArmDepth.X's size, measured inward from centre
        ' back, whatever the sign of BArmDepth.X.
        dpP1.X = 0 - (gdBodyWidth - Math.Abs(BArmDepth.X / 3))
        dpP1.Y = BackFinLength - 3
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 - (gdBodyWidth - Math.Abs(BArmDepth.X / 3))
        dpP0.Y = BackFinLength - 3
        dpP1.X = BArmDepth.X - 1 / 4
        dpP1.Y = BackFinLength
        dpP2.X = BArmDepth.X
        dpP2.Y = BackFinLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        Call AddLineBP(BArmDepth, dpP1)

    End Sub

    ''' <summary>
    ''' Finds the front inseam hem point and the side hem point Ss for slacks and returns both by
    ''' reference. It also stores the side length in gdPantSsLength.
    ''' </summary>
    Friend Sub InfantSlackFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)

        ' Reloads every pant reference point and length into the module fields. The rest of the
        ' routine reads CrotchPt, FCrotchExt, FSideHip, SideWaist, FGrain and FHem as set by this
        ' call.
        Call GetInfantPantDimensions(CfWaistPt, CbWaistPt, SideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'Find leg inseam marking point
        dpP0.X = FCrotchExt - 3 / 4
        ' Vertical guide at X = FCrotchExt - 3/4, running from FCrotchExt below the crotch point
        ' down to the hem. Inseam is placed PantsFinLength - FCrotchExt along it. When CrotchPt.Y
        ' equals PantsFinLength, that distance equals the guide's starting height.
        dpP0.Y = CrotchPt.Y - FCrotchExt
        dpP1.X = FCrotchExt - 3 / 4
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, udtSetting.PantsFinLength - FCrotchExt, Inseam)

        'Find Ss mark
        P2.X = Inseam.X - 20
        ' Ss is found with FindInt from two lines. The first is a horizontal 20-unit reference
        ' from Inseam toward -X. The second is the side line from a point SsDrop added to the side
        ' waist height, down to a hem-level point at FSideHip.X + FGrain + FHem/2.
        P2.Y = Inseam.Y
        P0.X = FSideHip.X
        P0.Y = SideWaist.Y + udtSetting.SsDrop
        P1.X = FSideHip.X + FGrain + FHem / 2
        P1.Y = 0
        Call FindInt(Inseam, P2, P0, P1, Ss)

        ' Measured from the top of the side line to Ss.
        gdPantSsLength = LINELENGTH(P0, Ss)

    End Sub

    ''' <summary>
    ''' Back counterpart of InfantSlackFrontPantLength. It does not set gdPantSsLength.
    ''' </summary>
    Friend Sub InfantSlackBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)

        Call GetInfantPantDimensions(CfWaistPt, CbWaistPt, SideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        'Find leg inseam marking point
        dpP0.X = 0 - (gdBodyWidth + BCrotchExt)
        ' The guide stands at the back crotch X, but its starting height and distance come from
        ' the front CrotchPt.Y and FCrotchExt, as in the front routine.
        dpP0.Y = CrotchPt.Y - FCrotchExt
        dpP1.X = 0 - (gdBodyWidth + BCrotchExt)
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, udtSetting.PantsFinLength - FCrotchExt, Inseam)
        ' Inseam is moved 3/4 toward +X after Locate. The front applies its 3/4 inset before
        ' Locate instead.
        Inseam.X = Inseam.X + 3 / 4

        'Find Ss mark
        P2.X = Inseam.X - 20
        P2.Y = Inseam.Y
        ' The back side line's hem point is at BSideHip.X - BGrain + BHem/2.
        P0.X = BSideHip.X
        P0.Y = BSideWaist.Y + udtSetting.SsDrop
        P1.X = BSideHip.X - BGrain + BHem / 2
        P1.Y = 0
        Call FindInt(Inseam, P2, P0, P1, Ss)

    End Sub

    ''' <summary>
    ''' Draws a straight hem from Ss to Inseam and stores it as the front hemline length.
    ''' </summary>
    Friend Sub DrawInfantPantsFrontHemline(ByVal Ss As Point2d, ByVal FSideHip As Point2d, ByVal SideWaist As Point2d, ByVal Inseam As Point2d, ByVal FCrotchExt As Double, ByVal CrotchPt As Point2d)

        Call AddLineBP(Ss, Inseam)
        gdFHemline = LINELENGTH(Ss, Inseam)

    End Sub

    Friend Sub DrawInfantPantsBackHemline(ByVal Ss As Point2d, ByVal Inseam As Point2d, ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d)

        Call AddLineBP(Ss, Inseam)
        gdBHemline = LINELENGTH(Ss, Inseam)

    End Sub

    ''' <summary>
    ''' Draws the front side line, the crotch curve down to the inseam and the hem, using the Ss and
    ''' Inseam found by InfantSlackFrontPantLength.
    ''' </summary>
    Friend Sub DrawInfantPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal SideWaist As Point2d, ByVal FCrotchExt As Double, ByVal CrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d)

        'draw line from the Ss
        If Not udtStyleText.UStyle = "Pants" Then
            ' The side line from hip to Ss is skipped when the style text is exactly "Pants".
            Call AddLineBP(FSideHip, Ss)
        End If

        'crotch curve
        dpP0.X = FCrotchExt
        ' The crotch arc starts at (FCrotchExt, CrotchPt.Y) and ends at Inseam, with a guide point
        ' 1/4 above Inseam.
        dpP0.Y = CrotchPt.Y
        dpP1.X = Inseam.X
        dpP1.Y = Inseam.Y + 1 / 4
        Call AddArcBP(dpP0, dpP1, Inseam)

        'pants hemline
        Select Case udtStyle.PantsHemline
            ' PantsHemline 0 draws with DrawHemline and 2 draws a plain line. Any other value
            ' draws no hem, but gdFHemline is still set.
            Case 0
                Call DrawHemline(Ss, Inseam)
            Case 2
                Call AddLineBP(Ss, Inseam)
        End Select
        ' Measured from Ss to Inseam whether or not a hem line was drawn.
        gdFHemline = LINELENGTH(Ss, Inseam)

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawInfantPantsFrontSSInseam. Its crotch arc runs from Inseam up to
    ''' BCrotchPt.
    ''' </summary>
    Friend Sub DrawInfantPantsBackSSInseam(ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d, ByVal BCrotchExt As Double, ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d)

        If Not udtStyleText.UStyle = "Pants" Then
            AddLineBP(BSideHip, Ss)
        End If

        'back crotch curve
        dpP1.X = Inseam.X
        dpP1.Y = Inseam.Y + 1 / 4
        AddArcBP(Inseam, dpP1, BCrotchPt)

        'pants hemline
        'draw hem here
        Select Case udtStyle.PantsHemline
            Case 0
                Call DrawHemline(Ss, Inseam)
            Case 2
                Call AddLineBP(Ss, Inseam)
        End Select
        gdBHemline = LINELENGTH(Ss, Inseam)
        ' gdRuffleLength adds both hemlines, so gdFHemline must already hold the front value from
        ' the front routine.
        gdRuffleLength = gdFHemline + gdBHemline

    End Sub

End Module
