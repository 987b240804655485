''' <summary>
''' Draws historic skirts, petticoats, hoops, paniers and bustles into the active CAD drawing, with
''' one Friend Sub per piece or style. Most pieces put the centre front at X 0 and the centre back
''' at -gdBodyWidth or a negative width, with hems below waists. Module fields are shared working
''' state. HistoricGetSkirtDimensions fills the waist and hip corners and dart sizes that the darted
''' and late-century routines build on, and the 19th-century back routines read dAngle and
''' gdFSideseamLength left by the front routines. Each routine sets a layer and colour, then draws
''' outlines, markings and text, adds seams when SeamAll &gt; 0, and reports lengths through globals
''' such as gdFWaistLength, gdFHemline, gdRuffleLength and udtLength.
''' </summary>
Module modHistoricSkirtStyles
    Private LeftBot As Point2d
    Private MidDart1 As Point2d
    ''' <summary>
    ''' Straight waist lengths from centre to side, taken in HistoricGetSkirtDimensions before the
    ''' centre and side drops move the waist points.
    ''' </summary>
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    ''' <summary>
    ''' Waist lengths measured after the drops by CalcFrontWaistLength and CalcBackWaistLength;
    ''' HistoricGetSkirtDimensions compares them with FWaist and BWaist to resize the darts.
    ''' </summary>
    Private FWaistLen As Double
    Private BWaistLen As Double
    Private SideFrontHem As Point2d
    Private SideBackHem As Point2d
    Private FCenterHem As Point2d
    Private FPanelHem As Point2d
    Private BCenterHem As Point2d
    Private BPanelHem As Point2d
    Private dDartWidth As Double
    Private CfHem As Point2d
    Private CbHem As Point2d
    ''' <summary>
    ''' Scratch points that most routines here reuse for temporary line ends, arc guide points and
    ''' text positions, set just before the calls that need them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private dpP3 As Point2d
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private BDartPt1 As Point2d
    Private FCwd As Double
    Private BCwd As Double
    Private FHip As Double
    Private BHip As Double
    Private FWaist As Double
    Private BWaist As Double
    ''' <summary>
    ''' Side seam height, set to SkirtFinLength in HistoricGetSkirtDimensions and used as the Y of
    ''' both side waist points.
    ''' </summary>
    Private Sideseam As Double
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    ''' <summary>
    ''' Working angle shared between routines. HistoricNineteenLateSkirtBack and
    ''' HistoricNineteenLateSkirtBack2 rotate the centre-back hem by whatever value it holds without
    ''' setting it, so they use the flare angle the last routine left, such as the matching front
    ''' routine.
    ''' </summary>
    Private dAngle As Double
    Private DartPoint As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private FSideHem As Point2d
    Private CenterHem As Point2d
    Private BSideHem As Point2d
    Private BDart As Double
    Private FDart As Double
    Private FSideWaist As Point2d
    Private LDart1 As Point2d
    Private DartPt1 As Point2d
    Private RDart1 As Point2d
    Private RDart2 As Point2d
    Private LDart2 As Point2d
    Private DartPt2 As Point2d
    Private RDart3 As Point2d
    Private LDart3 As Point2d
    Private DartPt3 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    Private P8 As Point2d
    Private P0a, P1a, P2a, P3a, P4a As Point2d
    Private P0b, P1b, P2b As Point2d
    Private P0c, P1c, P2c As Point2d
    Private P0d, P1d, P2d As Point2d
    ''' <summary>
    ''' Closure extension widths filled by GetExtensions. Stands and facings are drawn BExtension
    ''' away from the centre back, and HistoricSkirtFrontSeams replaces FExtension for button
    ''' closures.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    ''' <summary>
    ''' Scratch length reused for segment lengths, arc lengths and fractions of them; it is often
    ''' reassigned several times inside one routine.
    ''' </summary>
    Private LegLength As Double

    ''' <summary>
    ''' Draws the centre-front edge for closure UClosure. Closure 0 gives a plain centre front with
    ''' seam-allowance ticks at both ends, 3 a plain line, and 1 a button stand with foldline,
    ''' labels and an outer edge; other values draw nothing. It also resets gdFHemlineExt and
    ''' gdBHemlineExt to zero, so hemline totals that later add those extensions (as in
    ''' HistoricDartedPetticoatFront) add nothing. CfWaistPt and CfHem are read but not moved.
    ''' </summary>
    Friend Sub HistoricSkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)
        'Description:  Adds the front seam allowances for historic skirt bottom edges
        'Date: 5/20/2018

        Dim nFrontNotch As Integer
        Dim dButtonLineWidth As Double

        nFrontNotch = 0
        dButtonLineWidth = 0

        If udtSetting.ButtonWidth < 0.75 Then
            dButtonLineWidth = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            dButtonLineWidth = 0.5
        End If

        ' GetExtensions fills the module FExtension and BExtension; closure 1 below overwrites
        ' FExtension with its own button-width formula.
        Call GetExtensions(FExtension, BExtension)
        gdFHemlineExt = 0.0
        gdBHemlineExt = 0.0
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        Select Case udtStyle.UClosure
            Case 0 'none
                Call DrawCF(CfWaistPt, CfHem)

                'seams
                If udtSetting.SeamAll > 0 Then
                    'center seam
                    dpP1.X = 0.0
                    ' The waist tick rises SeamAll above the waist point, and the hem tick below
                    ' drops SeamAll under the hem point, marking the allowance at each end.
                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    Call DrawCF(CfWaistPt, dpP1)

                    'hemline seam
                    dpP1.X = CfHem.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(CfHem, dpP1)
                End If

            Case 3
                Call AddLineBP(CfWaistPt, CfHem)

            Case 1 'button or hooks
                ' The stand width is half the button width plus 0.5. A ButtonWidth of 1.0 gives
                ' FExtension 1.0, so the foldline sits at X 1.0 and the outer edge at X 3.0.
                FExtension = (udtSetting.ButtonWidth / 2) + (0.5)

                Call DrawCF(CfWaistPt, CfHem)

                'Center Front Text
                dpP0.X = 0.0
                dpP0.Y = CfHem.Y / 2.0
                Call DrawCFText(dpP0)

                'draw buttons and foldline
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y

                Call DrawMarkings(dpP0, dpP1)

                'Foldline Text
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y / 2.0
                Call DrawFoldlineText(dpP0)

                'Buttonhole and Button lines
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                ' The top, bottom and outer edge close the stand as a rectangle reaching three
                ' FExtension widths beyond the centre front.
                dpP1.X = FExtension * 3.0
                dpP1.Y = CfWaistPt.Y
                Call AddLineBP(dpP0, dpP1)

                dpP1.X = FExtension * 3.0
                dpP1.Y = CfHem.Y
                Call AddLineBP(CfHem, dpP1)

                dpP0.X = FExtension * 3.0
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension * 3.0
                dpP1.Y = CfWaistPt.Y
                Call AddLineBP(dpP0, dpP1)
        End Select

        'place hemline on correct layer
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
    End Sub

    ''' <summary>
    ''' Draws the centre-back edge chosen by BClosure. For the gown and petticoat styles in the
    ''' first Select, the back edge is drawn with the front on layer 108; all other styles draw on
    ''' back layer 112. Closure 0 gives a centre back with allowance ticks, 1 and 16 a plain line, 3
    ''' a foldline with a stand, and 20 a facing strip. Closure 2 and unlisted values draw nothing.
    ''' </summary>
    Friend Sub HistoricSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)
        'Description:  Adds the back seam allowances for historic skirt bottom edges
        'Date: 5/20/2018

        Dim nBackNotch As Integer

        nBackNotch = 0

        Select Case udtStyleText.UStyle
            Case "17th Mantua", "17th Mid Gown", "19th Mid Gown 1", "19th Mid Gown 2", "DirndlPetticoat", "18th Late Gown"
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)
            Case Else
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)
        End Select

        Call GetExtensions(FExtension, BExtension)

        Select Case udtStyle.BClosure
            Case 0
                Call DrawCB(CbWaistPt, CbHem)

                dpP1.X = CbWaistPt.X
                ' The allowance ticks both use DrawHemlineSeam: down by SeamAll from the hem and
                ' up by SeamAll from the waist.
                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                Call DrawHemlineSeam(CbHem, dpP1)

                'center seam
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                Call DrawHemlineSeam(CbWaistPt, dpP1)
            Case 1, 16 'button or hooks
                Call AddLineBP(CbWaistPt, CbHem)
            Case 3 'button aligned with waist
                Call DrawCB(CbWaistPt, CbHem)

                'Center Back Text
                dpP0.X = CbHem.X
                dpP0.Y = CbWaistPt.Y / 2.0
                Call DrawCBText(dpP0)

                'Foldline Text
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y / 2.0
                Call DrawFoldlineText(dpP0)

                'foldline
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbWaistPt.Y
                Call AddLineBP(CbWaistPt, dpP1)

                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                Call AddLineBP(CbHem, dpP1)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                Call AddLineBP(dpP0, dpP1)
            ' The facing draws the same rectangle as the case 3 stand, without the centre-back and
            ' foldline text.
            Case 20 'facing
                'lap waist edge
                Call DrawCB(CbWaistPt, CbHem)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y
                Call AddLineBP(dpP0, CbWaistPt)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbHem.Y
                Call AddLineBP(dpP0, CbHem)
            Case 2 'zipper
        End Select
    End Sub

    ''' <summary>
    ''' Draws a rectangular gathered skirt panel. Its width is half the waist times SkirtGathers and
    ''' its height SkirtFinLength, with the centre front at X 0 and the hem at Y 0. The reported
    ''' waist lengths stay at the ungathered quarter waist with ease, while gdRuffleLength takes the
    ''' full gathered hem width.
    ''' </summary>
    Friend Sub HistoricStraightGatheredSkirt()
        'Description:  Draws the straight gathered skirt
        'Date: 5/20/2018

        Dim dWaist As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        ' Example: WaistCir 28 and SkirtGathers 2 give dWaist 28, so the centre back sits at X
        ' -28; WaistEase plays no part in this width.
        dWaist = (udtSetting.SkirtGathers * udtMeas.WaistCir) / 2.0

        'Calculation for front half of pattern
        CfWaistPt.X = 0.0
        CfWaistPt.Y = udtSetting.SkirtFinLength
        CbWaistPt.X = -dWaist
        CbWaistPt.Y = CfWaistPt.Y
        CfHem.X = 0.0
        CfHem.Y = 0.0
        CbHem.X = -dWaist
        CbHem.Y = 0.0

        Call DrawCF(CfWaistPt, CfHem)

        'seams
        If udtSetting.SeamAll > 0 Then
            'center seam
            dpP1.X = 0.0
            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
            Call DrawCF(CfWaistPt, dpP1)

            'hemline seam
            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawHemlineSeam(CfHem, dpP1)
        End If

        'add back layer to place over top
        Call AddLineBP(CbWaistPt, CbHem)

        'place hemline on correct layer
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        'rectangle and circle markings
        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        ' This line and the one above set both waist lengths to a quarter of waist plus ease, e.g.
        ' (28 + 1) / 4 = 7.25, independent of the gathered width drawn.
        gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0

        Call AddLineBP(CfWaistPt, CbWaistPt)

        'Hip Rectangle
        Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
        ' The hip rectangle is placed HipDepth from CbWaistPt toward CbHem along the centre back.
        Call RectangleMarking(dpP0)

        Call AddLineBP(CfHem, CbHem)
        ' The hem runs between two corners at Y 0, so gdRuffleLength equals dWaist.
        gdRuffleLength = LINELENGTH(CfHem, CbHem)

        '19th Mid-gown, back of bodice gathered to flounce at hipline
        Select Case udtStyleText.UStyle
            Case "19th Mid Gown 2"
                ' For this style a marking line crosses the whole panel at half the finished
                ' length, and its text sits 0.25 above it at X -5.
                dpP0.X = CbWaistPt.X
                dpP0.Y = udtSetting.SkirtFinLength / 2.0
                dpP1.X = CfWaistPt.X
                dpP1.Y = dpP0.Y
                Call DrawMarkings(dpP0, dpP1)

                'Flounce Text
                dpP0.X = -5.0
                dpP0.Y = (udtSetting.SkirtFinLength / 2.0) + 0.25
                gsPieceName = "Cut here for flounce"
                Call AddTextBP(dpP0, gsPieceName)
        End Select

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        'piece text
        Select Case udtStyleText.UStyle
            Case "19th Mid Gown 1"
                dpP0.X = -4.0
                dpP0.Y = CfWaistPt.Y - 4.0
                gsPieceName = "Skirt"
                Call DrawStyleText(dpP0, 108)

                dpP0.X = 0.0
                ' Each style gets its own piece text and SeparatePieces offset for layer 108;
                ' styles in Case Else get neither here.
                dpP0.Y = -(udtSetting.SkirtFinLength * 1.25)
                Call SeparatePieces(108, dpP0)
            Case "19th Mid Gown 2"
                dpP0.X = -4.0
                dpP0.Y = CfWaistPt.Y - 4.0
                gsPieceName = "Skirt"
                Call DrawStyleText(dpP0, 108)

                dpP0.X = 0.0
                dpP0.Y = -(udtSetting.SkirtFinLength * 1.25)
                Call SeparatePieces(108, dpP0)
            Case "17th Mantua", "18th Late Gown"
                dpP0.X = -15.0
                dpP0.Y = CfWaistPt.Y - 4.0
                gsPieceName = "Underskirt Front/Back"
                Call DrawText(dpP0, 108)

                dpP0.X = Math.Abs(CbWaistPt.X) + 15.0
                dpP0.Y = -(udtSetting.SkirtFinLength * 1.75)
                Call SeparatePieces(108, dpP0)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Draws a circle skirt with train as one shape around the point X 0, Y dLength. It has a waist
    ''' arc of radius dRadius, a centre-back line to the left lengthened by TrainLength, a
    ''' centre-front line to the right, and an outer arc joining their far ends. ULength chooses the
    ''' circumference that sets the radius and how long the skirt runs.
    ''' </summary>
    Friend Sub HistoricCircleSkirtWithTrain()
        'Description:  Draws the circle skirt with train
        'Date: 5/20/2018

        Dim dLength As Double
        Dim dRadius As Double
        Dim dFExtension As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        Call GetExtensions(dFExtension, BExtension)

        Select Case udtStyle.ULength
            Case 3
                ' Case 3 takes the circumference as twice the sum of the empire waist lengths.
                ' Case 4 uses hip plus ease and shortens the length by HipDepth less RaiseWaist.
                ' Others use waist plus ease. The radius is circumference over 2π, e.g. 28 + 1
                ' gives 29 / 6.2832 ≈ 4.62.
                dRadius = (gdEmpireFWaistLength + gdEmpireBWaistLength) * 2 / (2 * 3.14159265358979)
                ' CInt rounds the length to a whole number, sending halves to the even number, so
                ' 30.5 becomes 30.
                dLength = CInt(udtSetting.SkirtFinLength + udtSetting.RaiseWaist)
            Case 4
                dRadius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * 3.14159265358979)
                dLength = CInt(udtSetting.SkirtFinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist))
            Case Else
                dRadius = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * 3.14159265358979)
                dLength = udtSetting.SkirtFinLength
        End Select

        dpP0.X = -dRadius
        ' The waist arc starts at the centre-back end raised by BExtension, passes dRadius below
        ' the centre and ends at the centre-front point.
        dpP0.Y = dLength + BExtension
        dpP1.X = 0.0
        dpP1.Y = dLength - dRadius
        dpP2.X = dRadius
        dpP2.Y = dLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -dRadius
        dpP0.Y = dLength
        ' The centre-back edge runs left from the waist circle for the skirt length plus
        ' TrainLength.
        dpP1.X = -(dRadius + dLength + udtSetting.TrainLength)
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)

        'Hip marking
        Call Locate(dpP0, dpP1, udtSetting.HipDepth, dpP0)
        ' The hip marker lies HipDepth along the centre-back edge from the waist; Locate writes it
        ' back into dpP0.
        Call FilledCircleMarking(dpP0)

        dpP0.X = dRadius
        dpP0.Y = dLength
        dpP1.X = dRadius + dLength
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = dRadius + 5.0
        dpP0.Y = dLength - 1.0
        gsPieceName = "Center Front"
        Call AddTextBP(dpP0, gsPieceName)

        dpP0.X = -dRadius - 5.0
        dpP0.Y = dLength - 1.0
        gsPieceName = "Center Back"
        Call AddTextBP(dpP0, gsPieceName)

        ' The outer arc passes dLength + dRadius straight below the centre, as far as the front
        ' line's end, while its back end lies TrainLength farther out, so the back sweeps wider.
        dpP0.X = -(dRadius + dLength + udtSetting.TrainLength)
        dpP0.Y = dLength + BExtension
        dpP1.X = 0.0
        dpP1.Y = -dRadius
        dpP2.X = dLength + dRadius
        dpP2.Y = dLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        'piece text
        dpP0.X = 5.0
        dpP0.Y = dLength - 10.0
        gsPieceName = "Skirt - Cut 2"
        Call DrawText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        'separate pieces
        dpP0.X = 0.0
        dpP0.Y = -(udtSetting.SkirtFinLength + 10.0)
        Call SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a flared gore. The centre front drops straight from the origin, and a curved waist
    ''' sweeps left to a centre back that is rotated by HemFlare and stretched to skirt plus train
    ''' length. The hem is an arc from the centre-front hem to the centre-back hem. Closures 20 and
    ''' 3 add a stand along the centre back, and '16th Mid Gown' adds a slope marking and its own
    ''' piece name.
    ''' </summary>
    Friend Sub HistoricTriangleSkirt()
        'Description:  Adds the 1902 length,cut2 triangle skirt
        'Date: 5/20/2018

        Dim dHem As Double
        Dim dFExtension As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        Call GetExtensions(dFExtension, BExtension)

        dHem = -udtSetting.SkirtFinLength

        'Calculation for front half of pattern
        CfWaistPt.X = 0.0
        CfWaistPt.Y = 0.0
        CfHem.X = 0.0
        CfHem.Y = dHem
        ' CbWaistPt starts as a first guess. CbHem is derived from that guess before CbWaistPt is
        ' moved onto the waist arc, and the hem corner is rebuilt from the new waist point further
        ' down.
        CbWaistPt.X = -udtMeas.WaistCir
        CbWaistPt.Y = udtMeas.WaistCir / 2.0
        CbHem.X = CbWaistPt.X - (udtMeas.WaistCir / 2.0)
        CbHem.Y = CfHem.Y - udtSetting.TrainLength

        'add front center line
        Call AddLineBP(CfWaistPt, CfHem)

        dpP0.X = -0.25
        dpP0.Y = 0.0
        ' LocatePtArc moves CbWaistPt to WaistCir along the curve from CfWaistPt through a guide
        ' 0.25 left of the origin, so the curved waist spans the whole waist without ease.
        Call LocatePtArc(CfWaistPt, dpP0, CbWaistPt, udtMeas.WaistCir, CbWaistPt)

        Call AddArcBP(CfWaistPt, dpP0, CbWaistPt)

        ' CbHem keeps its distance but swings about CbWaistPt by the angle INCHtoRAD derives from
        ' HemFlare. Locate then sets it exactly SkirtFinLength plus TrainLength from the waist.
        LegLength = LINELENGTH(CbWaistPt, CbHem)
        dAngle = INCHtoRAD(CbWaistPt, CbHem, udtSetting.HemFlare)
        Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
        Call Locate(CbWaistPt, CbHem, udtSetting.SkirtFinLength + udtSetting.TrainLength, CbHem)

        Select Case udtStyle.UClosure
            Case 20
                'Add Facing
                Call Locate(CbWaistPt, CbHem, BExtension, P0)
                Call Locate(CbHem, CbWaistPt, BExtension, P1)

                'Locate points to calculate through seam allowance
                Call LinePt(CbWaistPt, P0, BExtension, -gdRAngle, P0)
                Call LinePt(CbHem, P1, BExtension, gdRAngle, P1)

                Call DrawCB(CbWaistPt, CbHem)

                Call AddLineBP(P0, P1)
                Call AddLineBP(CbWaistPt, P0)
                Call AddLineBP(CbHem, P1)
            Case 3 'button aligned with waist
                'Add Foldline
                Call DrawCB(CbWaistPt, CbHem)

                'Locate points to calculate through seam allowance
                Call Locate(CbWaistPt, CbHem, BExtension, P0)
                Call Locate(CbHem, CbWaistPt, BExtension, P1)

                'Locate points to calculate through seam allowance
                Call LinePt(CbWaistPt, P0, BExtension, -gdRAngle, P0)
                Call LinePt(CbHem, P1, BExtension, gdRAngle, P1)

                Call AddLineBP(P0, P1)
                Call AddLineBP(CbWaistPt, P0)
                Call AddLineBP(CbHem, P1)
            Case Else
                Call AddLineBP(CbWaistPt, CbHem)
        End Select


        ' The hip marker lies HipDepth down the final centre-back edge.
        Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
        Call RectangleMarking(dpP0)

        'add curve of hem
        dpP0.X = -0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, CbHem)

        'add curve on the front to show the slope of the fabric
        Select Case udtStyleText.UStyle
            ' The slope marking joins the point 6 along the waist curve to the point 16 along the
            ' hem curve, both measured from the centre front.
            Case "16th Mid Gown"
                dpP0.X = -0.25
                dpP0.Y = 0.0
                Call LocatePtArc(CfWaistPt, dpP0, CbWaistPt, 6.0, P1)

                dpP0.X = -0.25
                dpP0.Y = CfHem.Y
                Call LocatePtArc(CfHem, dpP0, CbHem, 16.0, P0)

                Call DrawMarkings(P1, P0)
        End Select

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        'piece text
        dpP0.X = -5.0
        dpP0.Y = -5.0
        Select Case udtStyleText.UStyle
            Case "16th Mid Gown"
                gsPieceName = "Overskirt and Underskirt"
            Case Else
                gsPieceName = "Skirt"
        End Select
        Call DrawText(dpP0, 108)

        dpP0.X = 0.0
        dpP0.Y = -(udtSetting.SkirtFinLength * 0.75)
        Call SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a rectangular farthingale wheel piece. The side edge lies udtAccess.Circum / 2 to the
    ''' left of the centre front. A facing 2 wide lies on the right, and the waist is two arcs
    ''' meeting halfway between the centre-front and side waist points. gdFWaistLength gets the two
    ''' arc lengths and udtLength.Length1 the width at mid height.
    ''' </summary>
    Friend Sub HistoricFarthingaleSkirtWheel1()
        'Description:  Adds the front farthingale wheel
        'Date: 5/20/2018

        Dim dHeight As Double
        Dim dWidth As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        ' Example: udtAccess.Width 10 gives dHeight CInt(11) = 11 and dWidth 13, so the side waist
        ' sits 2 above the centre-front waist.
        dHeight = CInt(udtAccess.Width + 1.0)
        dWidth = dHeight + 2.0

        'center of wheel
        CfWaistPt.X = 0.0
        CfWaistPt.Y = dHeight

        FSideWaist.X = -udtAccess.Circum / 2.0
        FSideWaist.Y = dWidth

        CfHem.X = 0.0
        CfHem.Y = 0.0
        FSideHem.X = FSideWaist.X
        FSideHem.Y = 0.0

        'center front line
        Call DrawMarkings(CfWaistPt, CfHem)

        'Center Front Text
        dpP0.X = CfWaistPt.X - 0.125
        dpP0.Y = CfWaistPt.Y / 2.0
        Call DrawCFText(dpP0)

        'facing
        dpP0.X = CfWaistPt.X + 2
        dpP0.Y = CfWaistPt.Y
        Call AddLineBP(CfWaistPt, dpP0)

        dpP0.X = CfHem.X + 2
        dpP0.Y = CfHem.Y
        Call AddLineBP(CfHem, dpP0)

        dpP0.X = CfWaistPt.X + 2
        dpP0.Y = CfWaistPt.Y
        dpP1.X = CfHem.X + 2
        dpP1.Y = CfHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = CfWaistPt.X + 1
        dpP0.Y = CfWaistPt.Y
        dpP1.X = CfHem.X + 1
        dpP1.Y = CfHem.Y
        Call DrawMarkings(dpP0, dpP1)

        'Foldline Text
        dpP0.X = CfWaistPt.X + 0.875
        dpP0.Y = CfWaistPt.Y / 2.0
        Call DrawFoldlineText(dpP0)

        'waist curve
        dpP0.X = CfWaistPt.X - 0.25
        dpP0.Y = CfWaistPt.Y
        ' P0 is the midpoint of the centre-front and side waist points. The first arc bends
        ' through a guide 0.25 left of CfWaistPt and the second through a guide 0.25 right of
        ' FSideWaist.
        Call LocateMid(CfWaistPt, FSideWaist, P0)
        Call AddArcBP(CfWaistPt, dpP0, P0)

        gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, P0)

        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        Call AddArcBP(FSideWaist, dpP0, P0)

        gdFWaistLength = gdFWaistLength + LENGTHOFARC(FSideWaist, dpP0, P0)

        'side seam front
        Call DrawMarkings(FSideWaist, FSideHem)

        dpP0.X = FSideWaist.X + 0.125
        dpP0.Y = FSideWaist.Y / 2.0
        ' The side edge is drawn with DrawMarkings and labelled for placing on the fold; allowance
        ' ticks follow when SeamAll > 0.
        Call DrawPlaceOnFoldText(dpP0, 0.0)

        'seams
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y + udtSetting.SeamAll
            Call DrawMarkings(FSideWaist, dpP0)

            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y - udtSetting.SeamAll
            Call DrawMarkings(FSideHem, dpP0)
        End If

        'hem line
        Call AddLineBP(CfHem, FSideHem)

        'add front grainline
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y / 2.0
        dpP1.X = FSideWaist.X
        dpP1.Y = dpP0.Y
        Call DrawMarkings(dpP0, dpP1)
        ' Length1 is the horizontal width at mid height, equal to udtAccess.Circum / 2.
        udtLength.Length1 = LINELENGTH(dpP0, dpP1)

        'piece text
        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y / 2.0
        gsPieceName = "Farthingale Wheel"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
    End Sub

    ''' <summary>
    ''' Draws a panier and its yoke from fixed coordinates plus the waist. On layer 109, three
    ''' gathering lines cross the panier at quarter heights; each is two segments, and their lengths
    ''' go to udtLength.Length1 to Length3. Length5 and Length4 take the top and hem edges. On layer
    ''' 108 a yoke is drawn whose two-arc neck curve ends at NeckDrop; that curve length becomes
    ''' both gdFWaistLength and gdBWaistLength.
    ''' </summary>
    Friend Sub HistoricPanier()
        'Description:  Adds the panier
        'Date: 5/20/2018

        Dim Carry1Pt As Point2d
        Dim Carry2Pt As Point2d
        Dim NeckDrop As Point2d

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0

        'center line of skirt
        CfWaistPt.X = 0.0
        CfWaistPt.Y = -udtSetting.HipDepth
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.SkirtFinLength
        Carry1Pt.X = -13.5
        Carry1Pt.Y = CfWaistPt.Y

        FSideWaist.X = -18.0
        FSideWaist.Y = CfWaistPt.Y + 1.0
        FSideHip.X = -18.0
        FSideHip.Y = CfWaistPt.Y
        FSideHem.X = -30.0
        FSideHem.Y = CfHem.Y + 1.0
        Carry2Pt.X = -22.5
        Carry2Pt.Y = CfHem.Y

        NeckDrop.X = -10.0
        ' NeckDrop sits half the front quarter waist above CfWaistPt: waist 28 with ease 1 gives
        ' FWaist 7.25 and a rise of 3.625.
        NeckDrop.Y = CfWaistPt.Y + (FWaist * 0.5)

        ' Locate moves FSideHem to 7.5 from Carry2Pt toward its first position, and FSideWaist to
        ' 4.5 from Carry1Pt, fixing the lengths of the slanted side edges.
        Call Locate(Carry2Pt, FSideHem, 7.5, FSideHem)
        Call Locate(Carry1Pt, FSideWaist, 4.5, FSideWaist)

        'Waist Gathers
        LegLength = LINELENGTH(CfWaistPt, CfHem)
        ' P0 to P2 are the quarter, half and three-quarter points down the centre line.
        Call Locate(CfWaistPt, CfHem, LegLength * 0.25, P0)
        Call Locate(CfWaistPt, CfHem, LegLength * 0.5, P1)
        Call Locate(CfWaistPt, CfHem, LegLength * 0.75, P2)

        LegLength = LINELENGTH(FSideHip, Carry2Pt)
        ' P3 to P5 are placed along Carry1Pt to Carry2Pt at fractions of the FSideHip to Carry2Pt
        ' length. They are then levelled to the heights of P0 to P2.
        Call Locate(Carry1Pt, Carry2Pt, LegLength * 0.25, P3)
        Call Locate(Carry1Pt, Carry2Pt, LegLength * 0.5, P4)
        Call Locate(Carry1Pt, Carry2Pt, LegLength * 0.75, P5)

        LegLength = LINELENGTH(FSideWaist, FSideHem)
        Call Locate(FSideWaist, FSideHem, LegLength * 0.25, P6)
        Call Locate(FSideWaist, FSideHem, LegLength * 0.5, P7)
        Call Locate(FSideWaist, FSideHem, LegLength * 0.75, P8)

        'Level P3, P4, and P5 to correct level
        P3.Y = P0.Y
        P4.Y = P1.Y
        P5.Y = P2.Y

        'panier layer
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        Call DrawMarkings(P0, P3)
        Call DrawMarkings(P3, P6)

        udtLength.Length1 = LINELENGTH(P0, P3)
        udtLength.Length1 = udtLength.Length1 + LINELENGTH(P3, P6)

        Call DrawMarkings(P1, P4)
        Call DrawMarkings(P4, P7)

        udtLength.Length2 = LINELENGTH(P1, P4)
        udtLength.Length2 = udtLength.Length2 + LINELENGTH(P4, P7)

        Call DrawMarkings(P2, P5)
        Call DrawMarkings(P5, P8)

        udtLength.Length3 = LINELENGTH(P2, P5)
        udtLength.Length3 = udtLength.Length3 + LINELENGTH(P5, P8)

        dpP0.X = P0.X - 4
        dpP0.Y = P0.Y
        ' The top gathering line starts 4 left of P0 and runs to FSideWaist; its length is stored
        ' as Length5.
        Call DrawMarkings(dpP0, FSideWaist)

        udtLength.Length5 = LINELENGTH(dpP0, FSideWaist)

        'Lengthens the front
        dpP0.X = 0.0
        dpP0.Y = FSideHip.Y
        Call AddLineBP(dpP0, CfHem)

        dpP0.X = 0.0
        dpP0.Y = FSideHip.Y
        Call AddLineBP(dpP0, Carry1Pt)
        Call AddLineBP(Carry1Pt, FSideWaist)

        Call RectangleMarking(Carry1Pt)

        Call AddLineBP(FSideWaist, FSideHem)
        Call AddLineBP(CfHem, Carry2Pt)
        Call AddLineBP(Carry2Pt, FSideHem)

        ' Length4 is the hem: from the centre to Carry2Pt plus from Carry2Pt to the side hem.
        udtLength.Length4 = LINELENGTH(CfHem, Carry2Pt)
        udtLength.Length4 = udtLength.Length4 + LINELENGTH(Carry2Pt, FSideHem)

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        'draws the front bodice to make the panier behind it
        dpP0.X = 0.0
        dpP0.Y = FSideHip.Y
        dpP1.X = 0.0
        ' The yoke's centre line runs from the hip level up to 2 above CfWaistPt.
        dpP1.Y = CfWaistPt.Y + 2.0
        Call AddLineBP(dpP1, dpP0)

        dpP0.X = CfWaistPt.X - 0.25
        dpP0.Y = CfWaistPt.Y + 2
        dpP1.X = 0.0
        dpP1.Y = CfWaistPt.Y + 2.0

        ' P0 is reused here as the midpoint between the yoke top and NeckDrop. The neck curve is
        ' two arcs meeting there, and LegLength sums their lengths.
        Call LocateMid(dpP1, NeckDrop, P0)
        Call AddArcBP(dpP1, dpP0, P0)

        LegLength = LENGTHOFARC(dpP1, dpP0, P0)

        dpP0.X = NeckDrop.X + 0.25
        dpP0.Y = NeckDrop.Y

        Call AddArcBP(P0, dpP0, NeckDrop)
        Call AddLineBP(NeckDrop, Carry1Pt)
        Call FilledCircleMarking(NeckDrop)
        Call RectangleMarking(Carry1Pt)

        LegLength = LegLength + LENGTHOFARC(NeckDrop, dpP0, P0)
        gdFWaistLength = LegLength
        gdBWaistLength = gdFWaistLength

        dpP0.X = 0.0
        dpP0.Y = FSideHip.Y

        'connecting line piece
        Call AddLineBP(dpP0, Carry1Pt)

        ' Seams go on both the yoke layer 108 and the panier layer 109, but only layer 108 is
        ' offset afterward.
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

        dpP0.X = -5.0
        dpP0.Y = FSideHip.Y - 2.0
        gsPieceName = "Panier"
        Call DrawStyleText(dpP0, 109)

        dpP0.X = -5.0
        dpP0.Y = FSideHip.Y + 2.0
        gsPieceName = "Panier Yoke"
        Call DrawText(dpP0, 108)

        'separate pieces
        dpP0.X = 0.0
        dpP0.Y = 5.0
        Call SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front of a hoop skirt: three hoop-wire lines, a waistband, and a side edge that
    ''' steps outward through the wire ends. Points combine fixed X positions with the finished
    ''' length. The hoop, hip, hem and tab lengths go to udtLength.Length1 to Length6, and the
    ''' straight waist length goes to gdFWaistLength.
    ''' </summary>
    Friend Sub HistoricHoopSkirt2()
        'Description:  Draws the hoop skirt
        'Date: 5/20/2018

        Dim P1Back As Point2d
        Dim P2Back As Point2d
        Dim P3Back As Point2d

        P2Back = New Point2d()
        P1Back = New Point2d()
        P3Back = New Point2d()

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        CfWaistPt.X = 0.0
        CfWaistPt.Y = 0.0
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.SkirtFinLength
        P1Back.X = -13.5
        P1Back.Y = -udtSetting.HipDepth
        FSideWaist.X = -FWaist
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -18.0
        FSideHip.Y = -udtSetting.HipDepth
        FSideHem.X = -30.0
        FSideHem.Y = CfHem.Y
        P2Back.X = -22.5
        P2Back.Y = CfHem.Y
        P3Back.X = -10.0
        P3Back.Y = CfWaistPt.Y + (FWaist * 0.5)

        'Hoop Wire
        LegLength = LINELENGTH(CfWaistPt, CfHem)

        Call Locate(CfWaistPt, CfHem, LegLength * 0.25, P0)
        Call Locate(CfWaistPt, CfHem, LegLength * 0.5, P1)
        Call Locate(CfWaistPt, CfHem, LegLength * 0.75, P2)

        ' P3 to P5 take the heights of the quarter points P0 to P2 at fixed X positions, forming
        ' the outer wire ends.
        P3.X = -21.0
        P3.Y = P0.Y
        P4.X = -27.0
        P4.Y = P1.Y
        P5.X = -28.5
        P5.Y = P2.Y

        Call DrawMarkings(P0, P3)
        udtLength.Length2 = LINELENGTH(P0, P3)
        Call DrawMarkings(P1, P4)
        udtLength.Length3 = LINELENGTH(P1, P4)
        Call DrawMarkings(P2, P5)
        udtLength.Length4 = LINELENGTH(P2, P5)

        Call AddLineBP(CfWaistPt, CfHem)

        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y
        Call RectangleMarking(dpP0)
        Call DrawMarkings(CfWaistPt, FSideWaist)

        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        'waistband
        dpP0.X = CfWaistPt.X
        ' The waistband rectangle rises twice WaistbandWidth above the waist, and the marking at
        ' one WaistbandWidth splits it in half.
        dpP0.Y = CfWaistPt.Y + (udtSetting.WaistbandWidth * 2.0)
        dpP1.X = FSideWaist.X
        dpP1.Y = dpP0.Y

        Call AddLineBP(CfWaistPt, dpP0)
        Call AddLineBP(FSideWaist, dpP1)
        Call AddLineBP(dpP0, dpP1)

        'buttonhole lines
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y + udtSetting.WaistbandWidth
        dpP1.X = FSideWaist.X
        dpP1.Y = dpP0.Y
        Call DrawMarkings(dpP0, dpP1)

        ' FSideHip is lifted to 2 above the first wire before the side edge is drawn, so the edge
        ' bends there rather than at HipDepth. Length1 is the horizontal hip line back to the
        ' centre.
        FSideHip.Y = P0.Y + 2.0
        dpP0.X = 0.0
        dpP0.Y = FSideHip.Y
        Call DrawMarkings(dpP0, FSideHip)

        udtLength.Length1 = LINELENGTH(dpP0, FSideHip)

        ' P1Back is reset to 1 along the hip line from FSideHip toward the centre; the second tab
        ' line runs from the hem at P2Back.X up to it.
        Call Locate(FSideHip, dpP0, 1.0, P1Back)
        Call AddLineBP(FSideWaist, FSideHip)
        Call AddLineBP(FSideHip, P3)
        Call AddLineBP(P3, P4)
        Call AddLineBP(P4, P5)
        Call AddLineBP(P5, FSideHem)

        'hemline of the hoop skirt front
        Call AddLineBP(CfHem, FSideHem)

        udtLength.Length5 = LINELENGTH(CfHem, FSideHem)

        '2nd layer of tabs
        dpP0.X = P2Back.X
        dpP0.Y = FSideHem.Y
        Call DrawMarkings(dpP0, P1Back)

        udtLength.Length6 = LINELENGTH(dpP0, P1Back)

        'seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)

        dpP0.X = -5.0
        dpP0.Y = FSideHip.Y - 2.0
        gsPieceName = "Hoop Skirt"
        Call DrawStyleText(dpP0, 108)
    End Sub

    ''' <summary>
    ''' Draws a pocket hoop on layer 108 and its pocket base on layer 113. The hoop is a rectangle
    ''' FHip wide by SkirtFinLength high with an arched top, cross markings at a third and two
    ''' thirds of the height, and a tab beyond the right side. The base is a piece a third of FHip
    ''' wide with an arced bottom.
    ''' </summary>
    Friend Sub HistoricPocketHoop()
        'Description:  draws historical pocket hoop
        'Date: 5/20/2018

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        ' FHip is three quarters of the hip without ease. Length1 reports it after multiplying by
        ' udtGlobal.dUnits, rounded to 2 places: HipCir 40 gives 30, and 30.00 at dUnits 1.
        FHip = udtMeas.HipCir * 0.75
        udtLength.Length1 = Math.Round(FHip * udtGlobal.dUnits, 2)

        P0.X = 0.0
        P0.Y = 0.0
        P1.X = FHip
        P1.Y = 0.0
        Call AddLineBP(P0, P1)
        Call FilledRectangleMarking(P0)
        Call LocateMid(P0, P1, dpP0)
        Call FilledCircleMarking(dpP0)

        P2.X = 0.0
        P2.Y = udtSetting.SkirtFinLength
        Call AddLineBP(P0, P2)

        P4.X = FHip / 2.0
        ' P4 guides the top arc 1 above the side corners at mid width; gdFWaistLength takes that
        ' arc's length.
        P4.Y = udtSetting.SkirtFinLength + 1.0
        P3.X = FHip
        P3.Y = udtSetting.SkirtFinLength
        Call AddArcBP(P2, P4, P3)
        gdFWaistLength = LENGTHOFARC(P2, P4, P3)

        P6.X = FHip / 2.0
        P6.Y = udtSetting.SkirtFinLength - 5.0
        Call DrawMarkings(P4, P6)

        LegLength = LINELENGTH(P2, P0)
        ' LegLength is the full height SkirtFinLength, and the cross markings sit 0.33 and 0.67 of
        ' it down from each top corner. P4 is reused as the right end of the upper marking, where
        ' the tab then starts.
        Call Locate(P2, P0, LegLength * 0.33, dpP2)
        Call Locate(P3, P1, LegLength * 0.33, P4)
        Call DrawMarkings(dpP2, P4)
        Call RectangleMarking(dpP2)
        Call RectangleMarking(P4)

        Call Locate(P2, P0, LegLength * 0.67, dpP2)
        Call Locate(P3, P1, LegLength * 0.67, P5)
        Call DrawMarkings(dpP2, P5)

        Call AddLineBP(P3, P4)

        Call DrawMarkings(P4, P1)

        LegLength = LINELENGTH(P4, P1)

        ' The tab and base width is a third of FHip, e.g. 10 for FHip 30. The tab extends right
        ' from P4 and down to the level of P1.
        LegLength = FHip / 3.0
        dpP0.X = P4.X + LegLength
        dpP0.Y = P4.Y
        dpP1.X = dpP0.X
        dpP1.Y = P1.Y

        Call AddLineBP(P4, dpP0)
        Call AddLineBP(dpP0, dpP1)
        Call RectangleMarking(dpP0)
        Call FilledRectangleMarking(dpP1)
        Call AddLineBP(P1, dpP1)
        Call FilledRectangleMarking(P1)

        'piece text
        dpP0.X = 5.0
        dpP0.Y = 5.0
        gsPieceName = "Pocket Hoop"
        Call DrawStyleText(dpP0, 108)

        'Pocket Holes
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        dpP0.X = 0.0
        dpP0.Y = 0.0
        dpP1.X = LegLength
        dpP1.Y = 0.0
        Call AddLineBP(dpP0, dpP1)
        Call FilledRectangleMarking(dpP0)
        Call FilledRectangleMarking(dpP1)

        dpP0.X = 0.0
        dpP0.Y = 0.0
        dpP1.X = 0.0
        ' The base sides drop 0.75 of the width and the bottom arc dips to 1.2 of it: a width of
        ' 10 gives sides of 7.5 and a low point at -12.
        dpP1.Y = -(LegLength * 0.75)
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = LegLength
        dpP0.Y = 0.0
        dpP1.X = LegLength
        dpP1.Y = -(LegLength * 0.75)
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = -(LegLength * 0.75)
        dpP1.X = LegLength / 2.0
        dpP1.Y = -(LegLength + (LegLength * 0.2))
        dpP2.X = LegLength
        dpP2.Y = -(LegLength * 0.75)
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call FilledCircleMarking(dpP1)

        'piece text
        dpP0.X = 5.0
        dpP0.Y = -5.0
        gsPieceName = "Pocket Hoop Base"
        Call DrawText(dpP0, 113)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)
        If udtSetting.SeamAll > 0 Then Call AddSeams(113, colLSBack, False)

        'separate pieces
        dpP0.X = 0.0
        dpP0.Y = -7.0
        Call SeparatePieces(113, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a gathered skirt rectangle whose width is half hip with ease times SkirtGathers. The
    ''' waist is raised by RaiseWaist, the centre back drops a further TrainLength, and the hem is
    ''' two arcs meeting midway. Closure 3 adds a stand at the centre back, and the piece name and
    ''' offset depend on whether the style is '17th Mantua'.
    ''' </summary>
    Friend Sub HistoricNineteenEarlySkirt()
        'Description:  drawa nineteenth century early muslin skirt
        'Date: 3/16/2016

        Dim dFExtension As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        Call GetExtensions(dFExtension, BExtension)

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 2.0

        CfWaistPt.X = 0.0
        CfWaistPt.Y = udtSetting.RaiseWaist
        ' Example: HipCir 40, HipEase 2 and gathers 2 give FHip 21 and a centre back at X -42.
        CbWaistPt.X = -(FHip * udtSetting.SkirtGathers)
        CbWaistPt.Y = udtSetting.RaiseWaist
        CfHem.X = 0.0
        CfHem.Y = -udtSetting.SkirtFinLength
        CbHem.X = CbWaistPt.X
        CbHem.Y = -(udtSetting.SkirtFinLength + udtSetting.TrainLength)

        Call AddLineBP(CbWaistPt, CfWaistPt)
        Call AddLineBP(CfWaistPt, CfHem)

        Select Case udtStyle.UClosure
            Case 3 'foldline
                Call DrawCB(CbWaistPt, CbHem)

                'facing
                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbWaistPt.X - BExtension
                dpP1.Y = CbHem.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbWaistPt.Y
                Call AddLineBP(dpP0, CbWaistPt)

                dpP0.X = CbWaistPt.X - BExtension
                dpP0.Y = CbHem.Y
                Call AddLineBP(dpP0, CbHem)
            Case Else
                Call AddLineBP(CbWaistPt, CbHem)
        End Select

        Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
        Call RectangleMarking(dpP0)

        'add train
        LegLength = LINELENGTH(CfHem, CbHem)
        ' The two hem arcs meet at dpP2, halfway across the hem and half a train below the front
        ' hem, each shaped by a guide 1 in from its corner.
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y
        dpP2.X = CbHem.X + (LegLength / 2.0)
        dpP2.Y = -(udtSetting.SkirtFinLength + (udtSetting.TrainLength / 2.0))
        Call AddArcBP(CbHem, dpP1, dpP2)

        dpP1.X = CfHem.X - 1
        dpP1.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP1, dpP2)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)

        ' The reported waist lengths are the quarter waist with ease, independent of the gathered
        ' width drawn.
        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        gdBWaistLength = gdFWaistLength

        Select Case udtStyleText.UStyle
            Case "17th Mantua"
                dpP0.X = -15.0
                dpP0.Y = -5.0
                gsPieceName = "Underskirt Front/Back"
                Call DrawText(dpP0, 108)

                dpP0.X = Math.Abs(CbWaistPt.X) + 10.0
                ' For the mantua, the layer shifts right past the centre back by the gathered
                ' width plus 10.
                dpP0.Y = -udtSetting.SkirtFinLength
                Call SeparatePieces(108, dpP0)
            Case Else
                dpP0.X = -15.0
                dpP0.Y = -5.0
                gsPieceName = "Gown Skirt Front/Back"
                Call DrawText(dpP0, 108)

                dpP0.X = 0.0
                dpP0.Y = -10.0
                Call SeparatePieces(108, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the 19th-century front panel on layer 108 and the side front panel on layer 109. After
    ''' the shared dimension, dart and hemline helpers, it overrides X positions so the front spans
    ''' a third of the half waist and the side front the other two thirds. Both panels flare by an
    ''' angle from HemFlare / 3. It leaves gdFHemline, gdFSideseamLength and dAngle for the back
    ''' routines, and reports errors to GeneralError with its own name.
    ''' </summary>
    Friend Sub HistoricNineteenLateSkirtFront()
        'Description:  Adds the nineteenth century front and side front skirt
        'Date: 5/20/2018

        Dim CfSide1Point As Point2d
        Dim CfSide2Point As Point2d
        Dim Carry1Pt As Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Get skirt measurements
            Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Calculate base of darts
            Call HistoricCalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'Calculate Hemline points
            Call CalcFrontSkirtHemline(Carry1Pt, FSideHip, FSideHem)

            ' Example: waist 28 plus ease 1 gives a half waist of 14.5, so RDart1, LDart1 and
            ' DartPt1 move to X -4.83 and FSideWaist to X -14.5. Their Y values stay as the
            ' helpers set them.
            RDart1.X = -((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 3)
            LDart1.X = RDart1.X
            DartPt1.X = RDart1.X

            'Move FSideHem out onto the front of the skirt
            FSideWaist.X = -(((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 3) * 3)
            FSideHem.X = FSideWaist.X

            ' FCenterHem and SideFrontHem start at the same point below RDart1 at Y 0, then rotate
            ' in opposite directions, so each panel flares away from the shared seam.
            FCenterHem.X = RDart1.X
            FCenterHem.Y = 0.0
            SideFrontHem.X = RDart1.X
            SideFrontHem.Y = 0.0

            'Calculate angle
            CfSide1Point.X = RDart1.X
            CfSide1Point.Y = RDart1.Y
            CfSide2Point.X = FSideWaist.X
            CfSide2Point.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = SideFrontHem.Y

            ' dAngle is taken against the vertical from FSideWaist down to Y 0, using a third of
            ' HemFlare.
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)

            'Front- Main Style
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            Call DrawMarkings(CfWaistPt, Carry1Pt)

            Call AddLineBP(CfWaistPt, RDart1)
            FCenterHem.X = RDart1.X
            FCenterHem.Y = FCenterHem.Y
            LegLength = LINELENGTH(RDart1, FCenterHem)
            ' FCenterHem keeps its length but rotates by -dAngle about RDart1; the front panel's
            ' hem from Carry1Pt to it starts gdFHemline.
            Call LinePt(RDart1, FCenterHem, LegLength, -dAngle, FCenterHem)
            Call AddLineBP(RDart1, FCenterHem)

            Call AddLineBP(Carry1Pt, FCenterHem)
            gdFHemline = LINELENGTH(Carry1Pt, FCenterHem)

            'Front- Main Style Side Portion
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            LegLength = LINELENGTH(FSideHem, FSideWaist)
            ' The side edge rotates by -dAngle. Locate then sets its length to SkirtFinLength less
            ' SsDrop, shortening it by the side drop.
            Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

            'set the side hem length
            Call Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
            Call AddLineBP(FSideWaist, FSideHem)

            LegLength = LINELENGTH(CfSide1Point, SideFrontHem)
            ' The side front's inner edge rotates the other way, by +dAngle. Its length is kept in
            ' gdFSideseamLength, which the back routines use to size the matching back edge.
            Call LinePt(CfSide1Point, SideFrontHem, LegLength, dAngle, SideFrontHem)
            Call AddLineBP(CfSide1Point, SideFrontHem)
            gdFSideseamLength = LINELENGTH(CfSide1Point, SideFrontHem)

            Call AddLineBP(LDart1, FSideWaist)

            'grainline
            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            'Connects side front to front
            Call AddLineBP(FSideHem, SideFrontHem)

            'hemline
            gdFHemline = gdFHemline + LINELENGTH(SideFrontHem, FSideHem)

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Side Front/Back"
            Call DrawText(dpP0, 109)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

            dpP0.X = 0
            dpP0.Y = -30.0
            Call SeparatePieces(108, dpP0)

            ' The side front layer shifts left by HemFlare + 3 and down by 30, and the front layer
            ' only down by 30.
            dpP0.X = -(udtSetting.HemFlare + 3)
            dpP0.Y = -30.0
            Call SeparatePieces(109, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the 19th-century back panel with a train on layer 112. It takes dAngle for the flare
    ''' and gdFSideseamLength for the panel edge from whatever routine last set them, such as
    ''' HistoricNineteenLateSkirtFront. It also adds the back hem to the stored gdFHemline to set
    ''' gdHemLength.
    ''' </summary>
    Friend Sub HistoricNineteenLateSkirtBack()
        'Description:  Adds the nineteenth century back skirt
        'Date: 5/20/2018

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        'Get skirt measurements
        Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Calculate base of darts
        Call HistoricCalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        'Calculate Hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' The panel edge sits a third of the half waist with ease in from the centre back:
        ' gdBodyWidth 20 and a waist of 29 give X -(20 - 4.83) = -15.17.
        LDart1.X = -(gdBodyWidth - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 3))
        RDart1.X = LDart1.X
        DartPt1.X = LDart1.X

        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0.0
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0.0

        'Back final style
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        LegLength = LINELENGTH(CbWaistPt, CbHem)
        ' CbHem rotates by -dAngle about the centre-back waist; dAngle is not computed in this
        ' routine.
        Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)

        Call AddLineBP(CbWaistPt, CbHem)
        Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
        Call CircleMarking(dpP0)

        Call AddLineBP(CbWaistPt, LDart1)

        BCenterHem.X = LDart1.X
        BCenterHem.Y = BCenterHem.Y
        LegLength = LINELENGTH(LDart1, BCenterHem)
        Call LinePt(LDart1, BCenterHem, LegLength, dAngle, BCenterHem)
        ' The panel edge rotates by +dAngle and is then set to gdFSideseamLength so that it
        ' matches the side front's inner edge.
        Call Locate(LDart1, BCenterHem, gdFSideseamLength, BCenterHem)
        Call AddLineBP(LDart1, BCenterHem)

        'add train
        LegLength = LINELENGTH(CbHem, BCenterHem)
        ' Two train arcs from CbHem and from BCenterHem meet at dpP2, halfway across and half a
        ' train above the centre-back hem; gdBHemline sums their lengths.
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y
        dpP2.X = CbHem.X + (LegLength / 2.0)
        dpP2.Y = CbHem.Y + (udtSetting.TrainLength / 2.0)
        Call AddArcBP(CbHem, dpP1, dpP2)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, dpP2)

        dpP1.X = BCenterHem.X - 1
        dpP1.Y = BCenterHem.Y
        Call AddArcBP(BCenterHem, dpP1, dpP2)
        gdBHemline = gdBHemline + LENGTHOFARC(BCenterHem, dpP1, dpP2)

        ' The total hem doubles front plus back, e.g. 30 + 35 gives 130.
        gdHemLength = (gdFHemline + gdBHemline) * 2

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        dpP0.X = -(udtSetting.HemFlare * 2.5)
        dpP0.Y = -30.0
        Call SeparatePieces(112, dpP0)

        ' The waist lengths are set to the quarter waist with ease after drawing.
        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
    End Sub

    ''' <summary>
    ''' Draws the front overskirt on layer 111 with a gathered quarter waist across the top. The
    ''' centre front is three quarters of SkirtFinLength long, while the side hem flares out by half
    ''' HemFlare at only half the length. A hem arc joins the two, so SkirtFinLength 40 puts the
    ''' centre-front hem at -30 and the side hem at -20.
    ''' </summary>
    Friend Sub HistoricNineteenLateOverskirtFront()
        'Description:  Adds the nineteenth century front overskirt
        'Date: 5/20/2018

        gActiveCAD.SetLayer(-1, 111)
        gActiveCAD.SetColor(-1, colLCFront)
        CfWaistPt.X = 0.0
        CfWaistPt.Y = 0.0
        CfHem.X = 0.0
        CfHem.Y = -(udtSetting.SkirtFinLength * 0.75)

        'gathers back and forth for waist darts
        FSideWaist.X = -(((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.SkirtGathers)
        FSideWaist.Y = 0.0
        FSideHem.X = FSideWaist.X - (udtSetting.HemFlare / 2.0)
        FSideHem.Y = -(udtSetting.SkirtFinLength * 0.5)

        'Front of overskirt
        Call DrawCF(CfWaistPt, CfHem)
        Call AddLineBP(CfWaistPt, FSideWaist)
        Call AddLineBP(FSideWaist, FSideHem)

        dpP0.X = -0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, FSideHem)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(111, colLCFront, False)

        dpP0.X = -3
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Overskirt Front"
        Call DrawStyleText(dpP0, 111)

        dpP0.X = Math.Abs(FSideHem.X - 5)
        dpP0.Y = 10
        Call SeparatePieces(111, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the back overskirt as a plain rectangle on layer 115. It starts at the centre back at
    ''' -gdBodyWidth, is a gathered quarter waist wide and SkirtFinLength long, and has a hip circle
    ''' HipDepth down the centre back.
    ''' </summary>
    Friend Sub HistoricNineteenLateOverSkirtBack()
        'Description:  Adds the back overskirt from waist to hem
        'Date: 5/20/2018

        gActiveCAD.SetLayer(-1, 115)
        gActiveCAD.SetColor(-1, colLCBack)
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0.0
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.SkirtFinLength
        ' Example: gdBodyWidth 20, a waist of 29 and gathers 2 put the side at X -(20 - 14.5) =
        ' -5.5.
        BSideWaist.X = -(gdBodyWidth - (((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.SkirtGathers))
        BSideWaist.Y = 0.0
        BSideHem.X = BSideWaist.X
        BSideHem.Y = -udtSetting.SkirtFinLength

        'Back Skirt
        Call AddLineBP(CbWaistPt, CbHem)

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
        Call CircleMarking(dpP0)

        Call AddLineBP(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHem)
        Call AddLineBP(CbHem, BSideHem)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(115, colLCBack, False)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Overskirt Back"
        Call DrawText(dpP0, 115)

        dpP0.X = -(udtSetting.HemFlare * 5)
        dpP0.Y = 10
        Call SeparatePieces(115, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the bustle petticoat on layer 115: a rectangle whose centre back is flared by HemFlare
    ''' and raised to Y 3, with five curved ruching lines across it. Their lengths go to
    ''' udtLength.Length1 to Length5 and the hem arc to gdRuffleLength. udtSetting.RuffleWidth is
    ''' overwritten, which changes that setting for any later routine that reads it.
    ''' </summary>
    Friend Sub HistoricPetticoatBustle()
        'Description:  Adds the ruched back petticoat with bustle
        'Date: 5/20/2016

        gActiveCAD.SetLayer(-1, 115)
        gActiveCAD.SetColor(-1, colLCBack)
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0.0
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.SkirtFinLength
        BSideWaist.X = -(gdBodyWidth - (((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.SkirtGathers))
        BSideWaist.Y = 0.0
        BSideHem.X = BSideWaist.X
        BSideHem.Y = -udtSetting.SkirtFinLength

        LegLength = LINELENGTH(CbWaistPt, CbHem)
        dAngle = INCHtoRAD(CbWaistPt, CbHem, udtSetting.HemFlare)
        ' The centre back is first rotated at its original length. Then the waist is lifted to Y 3
        ' and CbHem is placed LegLength from the new waist, so the centre back keeps length
        ' SkirtFinLength.
        Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)

        CbWaistPt.Y = 3.0

        Call Locate(CbWaistPt, CbHem, LegLength, CbHem)

        ' A guide 0.01 right of and 0.25 above CbHem makes the centre back a nearly straight arc.
        ' The same guide is rebuilt before each LocatePtArc so that distances are measured along
        ' that arc.
        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        Call AddArcBP(CbWaistPt, dpP0, CbHem)

        dpP0.X = BSideWaist.X - 0.25
        dpP0.Y = BSideWaist.Y
        Call AddArcBP(CbWaistPt, dpP0, BSideWaist)

        Call AddLineBP(BSideWaist, BSideHem)

        'BsideHip
        dpP0.X = BSideWaist.X
        dpP0.Y = BSideWaist.Y - udtSetting.HipDepth
        Call RectangleMarking(dpP0)

        dpP0.X = BSideHem.X - 0.25
        dpP0.Y = BSideHem.Y
        Call AddArcBP(CbHem, dpP0, BSideHem)
        gdRuffleLength = LENGTHOFARC(CbHem, dpP0, BSideHem)

        'Bustle Curves
        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        ' Each curve joins the point a fraction of LegLength along the centre-back arc to the
        ' point the same distance down the side, through a guide 0.25 left of the side end.
        ' Fractions 0.2, 0.35 and 0.5 use DrawArcMarkings and go to Length3 to Length5; 0.65 and
        ' 0.8 use DrawBoningCenterCurve and go to Length1 and Length2.
        Call LocatePtArc(CbWaistPt, dpP0, CbHem, LegLength * 0.2, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.2, P1)
        P2.X = P1.X - 0.25
        P2.Y = P1.Y
        Call DrawArcMarkings(P0, P2, P1)
        udtLength.Length3 = LENGTHOFARC(P0, P2, P1)

        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        Call LocatePtArc(CbWaistPt, dpP0, CbHem, LegLength * 0.35, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.35, P1)
        P2.X = P1.X - 0.25
        P2.Y = P1.Y

        Call DrawArcMarkings(P0, P2, P1)
        udtLength.Length4 = LENGTHOFARC(P0, P2, P1)

        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        Call LocatePtArc(CbWaistPt, dpP0, CbHem, LegLength * 0.5, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.5, P1)
        P2.X = P1.X - 0.25
        P2.Y = P1.Y
        Call DrawArcMarkings(P0, P2, P1)
        udtLength.Length5 = LENGTHOFARC(P0, P2, P1)

        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        Call LocatePtArc(CbWaistPt, dpP0, CbHem, LegLength * 0.65, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.65, P1)
        P2.X = P1.X - 0.25
        P2.Y = P1.Y
        Call DrawBoningCenterCurve(P0, P2, P1)
        udtLength.Length1 = LENGTHOFARC(P0, P2, P1)

        dpP0.X = CbHem.X + 0.01
        dpP0.Y = CbHem.Y + 0.25
        Call LocatePtArc(CbWaistPt, dpP0, CbHem, LegLength * 0.8, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.8, P1)
        P2.X = P1.X - 0.25
        P2.Y = P1.Y
        Call DrawBoningCenterCurve(P0, P2, P1)
        udtLength.Length2 = LENGTHOFARC(P0, P2, P1)

        ' RuffleWidth becomes the side distance from the last curve to the hem, 0.2 of the length:
        ' SkirtFinLength 40 gives 8.
        udtSetting.RuffleWidth = LINELENGTH(P1, BSideHem)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(115, colLCBack, False)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Bustle"
        Call DrawText(dpP0, 115)

        dpP0.X = 50
        dpP0.Y = udtSetting.SkirtFinLength - 5
        Call SeparatePieces(115, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the darted petticoat front on layer 108. After the shared dimension, two-dart and
    ''' hemline helpers, HistoricSkirtFrontSeams draws the centre front. Then the side waist, hip
    ''' and hem points rotate about a hip-level point under the first dart by that dart's angle.
    ''' gdFWaistLength and gdFHemline take the waist and hem lengths, and errors go to GeneralError.
    ''' </summary>
    Friend Sub HistoricDartedPetticoatFront()
        'Description:  Adds the darted petticoat to the late 19th century
        'Date: 5/20/2018

        Dim HipLinePoint As Point2d

        HipLinePoint = New Point2d()

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Get skirt measurements
            Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Calculate base of darts
            Call HistoricCalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            'Calculate Hemline points
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' This resets gdFHemlineExt to zero, so the extension added to gdFHemline further down
            ' is zero for this piece.
            Call HistoricSkirtFrontSeams(CfWaistPt, CfHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            HipLinePoint.X = DartPt1.X
            ' HipLinePoint lies directly under DartPt1, HipDepth below the side waist and
            ' corrected by SsDrop; it is the pivot for the rotation.
            HipLinePoint.Y = FSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

            'Calculate hip darts
            dAngle = CalcAngle(HipLinePoint, RDart1, LDart1)

            'Rotate out
            LegLength = LINELENGTH(FSideWaist, HipLinePoint)
            ' Each side point keeps its distance from HipLinePoint and turns by -dAngle; the back
            ' routine turns its side points by +dAngle.
            Call LinePt(HipLinePoint, FSideWaist, LegLength, -dAngle, FSideWaist)

            LegLength = LINELENGTH(FSideHip, HipLinePoint)
            Call LinePt(HipLinePoint, FSideHip, LegLength, -dAngle, FSideHip)

            LegLength = LINELENGTH(FMidHip, HipLinePoint)
            Call LinePt(HipLinePoint, FMidHip, LegLength, -dAngle, FMidHip)

            dpP0.X = FSideHip.X
            dpP0.Y = 0.0
            LegLength = LINELENGTH(HipLinePoint, dpP0)
            ' A vertical drop from FSideHip to Y 0 is rotated the same way to give FSideHem's
            ' direction; Locate then sets the side length from the hip.
            Call LinePt(HipLinePoint, dpP0, LegLength, -dAngle, FSideHem)

            Select Case udtStyle.HemlineTreatment
                Case 1, 9
                    ' Hemline treatments 1 and 9 shorten the side by RuffleWidth: SkirtFinLength
                    ' 40, HipDepth 8 and RuffleWidth 6 give 26 instead of 32.
                    Call Locate(FSideHip, FSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth - udtSetting.RuffleWidth, FSideHem)
                Case Else
                    Call Locate(FSideHip, FSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth, FSideHem)
            End Select

            'Front- Main Style
            Call AddLineBP(CfWaistPt, RDart1)
            Call DrawDartLeg(RDart1, DartPt1)
            Call DrawDartLeg(LDart1, DartPt1)

            'Front- Main Style Side Portion
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y
            Call AddArcBP(LDart1, dpP1, FSideWaist)
            ' The waist length is the straight span from the centre front at X 0 to RDart1 plus
            ' the curved side from LDart1, leaving out the dart opening.
            gdFWaistLength = Math.Abs(RDart1.X) + LENGTHOFARC(LDart1, dpP1, FSideWaist)

            ' The hip curve passes through FMidHip, which was set 0.25 above FSideHip before the
            ' rotation.
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            Call AddLineBP(FSideHip, FSideHem)
            Call FilledRectangleMarking(FSideHip)

            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            Call AddArcBP(FSideHem, dpP1, CfHem)

            ' hemline
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = CfWaistPt.Y - 2.0
            dpP1.X = FSideHip.X / 2.0
            dpP1.Y = CfHem.Y + 2.0
            Call DrawGrainline(dpP0, dpP1)

            ' True middle dart
            Call LocateMid(RDart1, LDart1, MidDart1)
            ' TrueFirstFrontDart receives the dart legs, their midpoint and the dart tip.
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

            dpP0.X = -4.0
            dpP0.Y = CfWaistPt.Y - 4.0
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the darted petticoat back on layer 112 in the same steps as the front, turning the
    ''' side points by +dAngle instead. The local BCwd and MidDart1 hide the module fields of those
    ''' names, so values written to them stay local. gdRuffleLength becomes the stored gdFHemline
    ''' plus this back hem.
    ''' </summary>
    Friend Sub HistoricDartedPetticoatBack()
        'Description:  Adds two back petticoat darts
        'Date: 5/20/2018

        Dim BCwd As Double
        Dim MidDart1 As Point2d
        Dim HipLinePoint As Point2d

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        'Get skirt measurements
        Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Calculate base of darts
        Call HistoricCalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

        'Calculate Hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call HistoricSkirtBackSeams(CbWaistPt, CbHem)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        HipLinePoint.X = DartPt1.X
        HipLinePoint.Y = BSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

        ' dAngle is the angle of the first dart at the hip-level pivot, between its two legs.
        dAngle = CalcAngle(HipLinePoint, RDart1, LDart1)

        Dim Angle0 As Double
        Angle0 = RAD2DEG(dAngle)

        'Rotate out
        LegLength = LINELENGTH(BSideWaist, HipLinePoint)
        Call LinePt(HipLinePoint, BSideWaist, LegLength, dAngle, BSideWaist)

        LegLength = LINELENGTH(BSideHip, HipLinePoint)
        Call LinePt(HipLinePoint, BSideHip, LegLength, dAngle, BSideHip)

        LegLength = LINELENGTH(BMidHip, HipLinePoint)
        Call LinePt(HipLinePoint, BMidHip, LegLength, dAngle, BMidHip)

        dpP0.X = BSideHip.X
        dpP0.Y = 0.0
        LegLength = LINELENGTH(HipLinePoint, dpP0)
        Call LinePt(HipLinePoint, dpP0, LegLength, dAngle, BSideHem)

        Select Case udtStyle.HemlineTreatment
            ' With treatment 1 or 9, 'Petticoat Bustle' keeps the full side length, while other
            ' styles shorten it by RuffleWidth as the front does.
            Case 1, 9
                Select Case udtStyleText.UStyle
                    Case "Petticoat Bustle"
                        Call Locate(BSideHip, BSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth, BSideHem)
                    Case Else
                        Call Locate(BSideHip, BSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth - udtSetting.RuffleWidth, BSideHem)
                End Select
            Case Else
                Call Locate(BSideHip, BSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth, BSideHem)
        End Select

        'start back skirt at CB
        Call AddLineBP(CbWaistPt, LDart1)

        'Back Piece
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(LDart1, DartPt1)

        'Back- Main Style Side Portion
        dpP1.X = RDart1.X + 0.25
        dpP1.Y = RDart1.Y
        Call AddArcBP(RDart1, dpP1, BSideWaist)

        ' The waist length is the straight span from the centre back at -gdBodyWidth to LDart1
        ' plus the curve from RDart1 to the side waist.
        gdBWaistLength = Math.Abs(-gdBodyWidth - LDart1.X) + LENGTHOFARC(RDart1, dpP1, BSideWaist)

        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP1, BSideHem)

        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' This is the sum of the front hem last stored and this back hem.
        gdRuffleLength = gdFHemline + gdBHemline

        dpP0.X = BSideHip.X - 4.0
        dpP0.Y = CfWaistPt.Y - 2.0
        dpP1.X = BSideHip.X - 4.0
        dpP1.Y = CbHem.Y + 2.0
        Call DrawGrainline(dpP0, dpP1)

        ' True middle dart
        Call LocateMid(LDart1, RDart1, MidDart1)
        Call TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        dpP0.X = -18.0
        dpP0.Y = 0.0
        Call SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the same front and side front panels as HistoricNineteenLateSkirtFront, with the same
    ''' flare, hem and side seam results left for the back. It differs only in layout: it offsets
    ''' only side front layer 109, with Y 0.
    ''' </summary>
    Friend Sub HistoricNineteenLateSkirtFront2()
        'Description:  Adds the nineteenth century front and side front skirt
        'Date: 5/20/2018

        Dim CfSide1Point As Point2d
        Dim CfSide2Point As Point2d
        Dim Carry1Pt As Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Get skirt measurements
            Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Calculate base of darts
            Call HistoricCalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'Calculate Hemline points
            Call CalcFrontSkirtHemline(Carry1Pt, FSideHip, FSideHem)

            RDart1.X = -((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 3)
            LDart1.X = RDart1.X
            DartPt1.X = RDart1.X

            'Move FSideHem out onto the front of the skirt
            FSideWaist.X = -(((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 3) * 3)
            FSideHem.X = FSideWaist.X

            FCenterHem.X = RDart1.X
            FCenterHem.Y = 0.0
            SideFrontHem.X = RDart1.X
            SideFrontHem.Y = 0.0

            'Calculate angle
            CfSide1Point.X = RDart1.X
            CfSide1Point.Y = RDart1.Y
            CfSide2Point.X = FSideWaist.X
            CfSide2Point.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = SideFrontHem.Y

            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)

            'Front- Main Style
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            Call DrawMarkings(CfWaistPt, Carry1Pt)

            Call AddLineBP(CfWaistPt, RDart1)
            FCenterHem.X = RDart1.X
            FCenterHem.Y = FCenterHem.Y
            LegLength = LINELENGTH(RDart1, FCenterHem)
            Call LinePt(RDart1, FCenterHem, LegLength, -dAngle, FCenterHem)
            Call AddLineBP(RDart1, FCenterHem)

            Call AddLineBP(Carry1Pt, FCenterHem)
            gdFHemline = LINELENGTH(Carry1Pt, FCenterHem)

            'Front- Main Style Side Portion
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            LegLength = LINELENGTH(FSideHem, FSideWaist)
            Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

            'set the side hem length
            Call Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
            Call AddLineBP(FSideWaist, FSideHem)

            LegLength = LINELENGTH(CfSide1Point, SideFrontHem)
            Call LinePt(CfSide1Point, SideFrontHem, LegLength, dAngle, SideFrontHem)
            Call AddLineBP(CfSide1Point, SideFrontHem)
            gdFSideseamLength = LINELENGTH(CfSide1Point, SideFrontHem)

            Call AddLineBP(LDart1, FSideWaist)

            'grainline
            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            'Connects side front to front
            Call AddLineBP(FSideHem, SideFrontHem)

            'hemline
            gdFHemline = gdFHemline + LINELENGTH(SideFrontHem, FSideHem)

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Side Front/Back"
            Call DrawText(dpP0, 109)

            'Seams
            If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

            dpP0.X = -(udtSetting.HemFlare + 3)
            dpP0.Y = 0.0
            Call SeparatePieces(109, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Draws a back panel like HistoricNineteenLateSkirtBack, but with a straight hem, no hip
    ''' marker, CalcOneBackSkirtDartPoint, and a panel edge half the half waist in from the centre
    ''' back. Like that routine, it reads dAngle and gdFSideseamLength without setting them.
    ''' </summary>
    Friend Sub HistoricNineteenLateSkirtBack2()
        'Description:  Adds the nineteenth century back skirt
        'Date: 5/20/2018

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        'Get skirt measurements
        Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Calculate base of darts
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        'Calculate Hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Example: gdBodyWidth 20 and a waist of 29 give X -(20 - 7.25) = -12.75.
        LDart1.X = -(gdBodyWidth - (((udtMeas.WaistCir + udtSetting.WaistEase) / 2 / 2)))
        RDart1.X = LDart1.X
        DartPt1.X = LDart1.X

        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0.0
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0.0

        'Back final style
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        LegLength = LINELENGTH(CbWaistPt, CbHem)
        Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)

        Call AddLineBP(CbWaistPt, CbHem)
        Call AddLineBP(CbWaistPt, LDart1)

        BCenterHem.X = LDart1.X
        BCenterHem.Y = BCenterHem.Y
        LegLength = LINELENGTH(LDart1, BCenterHem)
        Call LinePt(LDart1, BCenterHem, LegLength, dAngle, BCenterHem)
        Call Locate(LDart1, BCenterHem, gdFSideseamLength, BCenterHem)
        Call AddLineBP(LDart1, BCenterHem)

        'hemline
        Call AddLineBP(CbHem, BCenterHem)
        gdBHemline = LINELENGTH(CbHem, BCenterHem)

        ' gdHemLength doubles front plus back; the back part here is the straight chord from CbHem
        ' to BCenterHem.
        gdHemLength = (gdFHemline + gdBHemline) * 2

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 112)

        dpP0.X = -(udtSetting.HemFlare * 3)
        dpP0.Y = 0.0
        Call SeparatePieces(112, dpP0)

        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
    End Sub

    ''' <summary>
    ''' Draws a circle skirt whose waist circle matches the gathered waist, centred where X and Y
    ''' both equal SkirtFinLength. The front line runs left for dLength and the back line right for
    ''' dLength plus TrainLength, each with a hip marker, and an outer arc closes the shape.
    ''' Closures 3 and 20 draw the back line with DrawCB and add foldline or facing lines, and '16th
    ''' Late Gown' adds a centre-front marking.
    ''' </summary>
    Friend Sub HistoricGatheredCircleSkirt()
        'Description:  Adds a gathered circle skirt to the bodice
        'Date: 5/20/2018

        Dim dCenter As Double
        Dim dLength As Double
        Dim dRadius As Double
        Dim dWaist As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        Call GetExtensions(FExtension, BExtension)

        dCenter = udtSetting.SkirtFinLength
        dLength = udtSetting.SkirtFinLength

        Select Case udtStyle.ULength
            Case 3
                ' For ULength 3 the length adds RaiseWaist and is rounded by CInt; otherwise it
                ' stays SkirtFinLength.
                dLength = CInt(udtSetting.SkirtFinLength + udtSetting.RaiseWaist)
        End Select

        ' Example: waist 28, ease 1 and gathers 2 give 58 and a radius of 58 / 6.2832 ≈ 9.23.
        dWaist = (udtMeas.WaistCir + udtSetting.WaistEase) * udtSetting.SkirtGathers
        dRadius = dWaist / (2 * 3.14159265358979)

        dpP0.X = dCenter - dRadius
        dpP0.Y = dCenter
        dpP1.X = dCenter
        dpP1.Y = dCenter - dRadius
        dpP2.X = dCenter + dRadius
        dpP2.Y = dCenter + BExtension
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dCenter - dRadius
        dpP0.Y = dCenter
        dpP1.X = dCenter - dRadius - dLength
        dpP1.Y = dCenter
        Call AddLineBP(dpP0, dpP1)

        'Hip Rectangle
        Call Locate(dpP0, dpP1, udtSetting.HipDepth, dpP0)
        Call RectangleMarking(dpP0)

        dpP0.X = dCenter + dRadius
        dpP0.Y = dCenter
        dpP1.X = dCenter + dRadius + dLength + udtSetting.TrainLength
        dpP1.Y = dCenter
        Select Case udtStyle.UClosure
            Case 3, 20
                Call DrawCB(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        'Hip Rectangle
        Call Locate(dpP0, dpP1, udtSetting.HipDepth, dpP0)
        ' The second hip marker lies HipDepth along the back line from the waist.
        Call RectangleMarking(dpP0)

        Select Case udtStyle.UClosure
            Case 20
                'Facing
                dpP0.X = dCenter + dRadius
                ' The facing and foldline lines sit BExtension above the back line, taking dLength
                ' for their Y.
                dpP0.Y = dLength + BExtension
                dpP1.X = dCenter + dRadius + dLength + udtSetting.TrainLength
                dpP1.Y = dLength + BExtension
                Call AddLineBP(dpP0, dpP1)
            Case 3
                'Foldline
                dpP0.X = dCenter + dRadius
                dpP0.Y = dLength + BExtension
                dpP1.X = dCenter + dRadius + dLength + udtSetting.TrainLength
                dpP1.Y = dLength + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = dCenter + dRadius
                dpP0.Y = dLength
                dpP1.X = dCenter + dRadius
                dpP1.Y = dLength + BExtension
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = dCenter + dRadius + dLength + udtSetting.TrainLength
                dpP0.Y = dLength
                dpP1.X = dCenter + dRadius + dLength + udtSetting.TrainLength
                dpP1.Y = dLength + BExtension
                Call AddLineBP(dpP0, dpP1)
        End Select

        '16th Skirts
        Select Case udtStyleText.UStyle
            Case "16th Late Gown"
                dpP0.X = dCenter - dRadius - dLength
                dpP0.Y = dCenter
                dpP1.X = dCenter
                dpP1.Y = dCenter - dRadius - dLength
                dpP2.X = dCenter + dRadius + dLength + udtSetting.TrainLength
                dpP2.Y = dCenter
                ' The centre-front mark runs from the waist circle to the point 12 along the outer
                ' arc from its front end.
                Call LocatePtArc(dpP0, dpP1, dpP2, 12.0, P0)
                dpP0.X = dCenter - dRadius
                dpP0.Y = dCenter
                Call DrawCF(dpP0, P0)
        End Select

        'add curve points
        dpP0.X = dCenter - dRadius - dLength
        dpP0.Y = dCenter
        dpP1.X = dCenter
        dpP1.Y = dCenter - dRadius - dLength
        dpP2.X = dCenter + dRadius + dLength + udtSetting.TrainLength
        dpP2.Y = dCenter + BExtension
        Call AddArcBP(dpP0, dpP1, dpP2)

        'piece text
        dpP0.X = dCenter + 5.0
        dpP0.Y = dCenter - 20.0
        gsPieceName = "Skirt"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        dpP0.X = -(udtSetting.SkirtFinLength * 1.5)
        dpP0.Y = -(udtSetting.SkirtFinLength * 1.5)
        Call SeparatePieces(108, dpP0)
    End Sub

    Friend Sub HistoricGatheredUpperSkirt()
        'Description:  Adds a gathered upper circle skirt to the bodice
        'Date: 5/20/2018

        Dim dLength As Double
        Dim dRadius As Double
        Dim dWaist As Double
        Dim dHem As Double
        Dim dExtension As Double

        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        ' Example: SkirtFinLength 40 gives dHem CInt(13.33) = 13 and dExtension 17.
        dHem = CInt(udtSetting.SkirtFinLength / 3.0)
        dLength = dHem
        dExtension = dHem + 4.0
        dWaist = (udtMeas.WaistCir + udtSetting.WaistEase) * udtSetting.SkirtGathers
        dRadius = dWaist / (2 * 3.14159265358979)

        ' The waist circle is centred where X and Y both equal dLength.
        dpP0.X = dLength - dRadius
        dpP0.Y = dLength
        dpP1.X = dLength
        dpP1.Y = dLength - dRadius
        dpP2.X = dLength + dRadius
        dpP2.Y = dLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dLength - dRadius
        dpP0.Y = dLength
        dpP1.X = dLength - dRadius - dHem
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = dLength + dRadius
        dpP0.Y = dLength
        dpP1.X = dLength + dRadius + dExtension
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)

        'Hip Rectangle
        Call Locate(dpP0, dpP1, udtSetting.HipDepth, dpP0)
        ' Only the back line gets a hip marker, HipDepth along it from the waist.
        Call RectangleMarking(dpP0)

        dpP0.X = dLength - dRadius - dHem
        dpP0.Y = dLength
        dpP1.X = dLength
        dpP1.Y = dLength - dRadius - dHem
        dpP2.X = dLength + dRadius + dExtension
        dpP2.Y = dLength
        Call AddArcBP(dpP0, dpP1, dpP2)

        'piece text
        dpP0.X = dLength + dRadius + 1
        dpP0.Y = dLength - 5.0
        gsPieceName = "Upper Skirt"
        Call DrawStyleText(dpP0, 109)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

        dpP0.X = dExtension * 4.0
        dpP0.Y = -(dHem * 3.0)
        Call SeparatePieces(109, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the bliaut skirt on layer 108 as a wedge: a top edge from the origin left to FSideHem,
    ''' a centre-front marking down to CfHem, and a hem arc from CfHem back up to FSideHem. The top
    ''' edge is the average of the GetHip front and back values times SkirtGathers, plus
    ''' SkirtFinLength. A rectangle marker shows where the gathered hip part ends.
    ''' </summary>
    Friend Sub HistoricBliautSkirt()
        'Description:  Adds the historic bliaut skirt
        'Date: 5/20/2018

        Dim dWaist As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        'hem length
        dWaist = -(udtSetting.SkirtFinLength - udtSetting.HipDepth)
        Call GetHip(FHip, BHip)
        ' Example: FHip and BHip 10.5, gathers 2 and length 40 give FSideHem at X -(21 + 40) =
        ' -61.
        FSideHem.X = -(((FHip + BHip) / 2 * udtSetting.SkirtGathers) + udtSetting.SkirtFinLength)
        FSideHem.Y = 0.0
        CfHem.X = 0.0
        CfHem.Y = dWaist
        dpP0.X = 0.0
        dpP0.Y = 0.0
        Call DrawMarkings(dpP0, CfHem)

        If udtSetting.SeamAll > 0 Then
            dpP1.X = 0.0
            dpP1.Y = udtSetting.SeamAll
            Call DrawMarkings(dpP0, dpP1)

            dpP1.X = 0.0
            dpP1.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawMarkings(dpP1, CfHem)
        End If

        Call AddLineBP(dpP0, FSideHem)

        'draws center front curve
        dpP0.X = -(((FHip + BHip) / 2 * udtSetting.SkirtGathers))
        dpP0.Y = 0.0
        Call RectangleMarking(dpP0)

        dpP0.X = -0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, FSideHem)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        'separate pieces
        dpP0.X = 0.0
        dpP0.Y = -(udtSetting.SkirtFinLength + 3)
        Call SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a back frill bustle on layer 108. It is BHip wide, with a curved waist that falls
    ''' toward the side, horizontal markings, side weight circles, and a rectangular extension left
    ''' of the side edge. gdRuffleLength takes the hem width, and both waist lengths become the
    ''' quarter waist with ease.
    ''' </summary>
    Friend Sub HistoricFrillBustle()
        'Description:  Draws historical frill bustle

        Dim dLocus As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        dLocus = 6.0

        'calculation
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        ' BHip is half the hip with ease, e.g. (40 + 2) / 2 = 21, which puts the side at X -21.
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 2

        'create points
        CbWaistPt.X = 0.0
        CbWaistPt.Y = udtSetting.SkirtFinLength

        CbHem.X = 0.0
        CbHem.Y = 0.0

        BSideWaist.X = -BHip
        ' BSideWaist sits 4 below the centre-back waist, so the waist arc falls toward the side.
        BSideWaist.Y = CbWaistPt.Y - 4

        BSideHem.X = -BHip
        BSideHem.Y = 0.0

        Call DrawCB(CbWaistPt, CbHem)

        'draw seam allowance
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CbWaistPt.X
            dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
            Call DrawMarkings(CbWaistPt, dpP0)

            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            Call DrawMarkings(CbHem, dpP0)
        End If

        dpP0.X = CbWaistPt.X - 0.25
        dpP0.Y = CbWaistPt.Y
        Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
        Call AddLineBP(CbHem, BSideHem)

        gdRuffleLength = LINELENGTH(CbHem, BSideHem)

        'Bustle marking
        dpP0.X = CbHem.X
        ' The bustle markings run from 6 below the centre-back waist, and from 7 below at the
        ' side, to a common point a third of BHip from the centre.
        dpP0.Y = CbWaistPt.Y - 6
        dpP1.X = -(BHip / 3)
        dpP1.Y = dpP0.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y - 7
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = CbHem.X
        dpP0.Y = CbWaistPt.Y - 6
        ' P0 and P1 split the centre back, from 6 below the waist down to the hem, into thirds;
        ' marking lines at both heights run to the side.
        LegLength = LINELENGTH(dpP0, CbHem)
        Call Locate(dpP0, CbHem, LegLength * 0.33, P0)
        Call Locate(CbHem, dpP0, LegLength * 0.33, P1)

        dpP1.X = BSideWaist.X
        dpP1.Y = P0.Y
        Call DrawMarkings(dpP1, P0)

        dpP1.X = BSideWaist.X
        dpP1.Y = P1.Y
        Call DrawMarkings(dpP1, P1)

        dpP0.X = BSideWaist.X
        dpP0.Y = CbHem.Y + 0.25
        dpP1.X = CbHem.X
        dpP1.Y = dpP0.Y
        Call DrawMarkings(dpP0, dpP1)

        ' LegLength becomes two thirds of that span, from P0 to the hem. The extension left of the
        ' side is that wide and runs from P0's height to the hem, so SkirtFinLength 30 gives a
        ' span of 24 and an extension of 16.08.
        LegLength = LINELENGTH(P0, CbHem)
        dpP0.X = BSideWaist.X
        dpP0.Y = P0.Y
        Call AddLineBP(BSideWaist, dpP0)
        Call DrawMarkings(dpP0, BSideHem)

        ' Another vertical marking, 0.75 inside the side edge, runs from 0.375 above the side
        ' waist to the hem.
        dpP0.X = BSideWaist.X + 0.75
        dpP0.Y = BSideWaist.Y + 0.375
        dpP1.X = dpP0.X
        dpP1.Y = BSideHem.Y
        Call DrawMarkings(dpP0, dpP1)

        'side weight
        dpP0.X = BSideWaist.X
        dpP0.Y = CbWaistPt.Y - 7
        Call CircleMarking(dpP0)
        Call CircleMarking(BSideHem)

        dpP0.X = BSideWaist.X
        dpP0.Y = P0.Y
        dpP1.X = BSideWaist.X - LegLength
        dpP1.Y = P0.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BSideWaist.X - LegLength
        dpP0.Y = P0.Y
        dpP1.X = BSideWaist.X - LegLength
        dpP1.Y = CbHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = BSideWaist.X - LegLength
        dpP1.Y = CbHem.Y
        Call AddLineBP(BSideHem, dpP1)

        'piece text
        dpP0.X = -5.0
        dpP0.Y = 5.0
        gsPieceName = "Bustle"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        gdFWaistLength = BWaist
        gdBWaistLength = BWaist
    End Sub

    ''' <summary>
    ''' Draws half of a darted back bustle and mirrors it across the centre back. The waist has
    ''' three equal-width darts at the quarter, half and three-quarter points of the waist curve,
    ''' shallower toward the side, plus marking lines. dDartWidth first sets the centre-back waist
    ''' inset and is then recalculated from the waist curve.
    ''' </summary>
    Friend Sub HistoricDartedFrillBustle()
        'Description:  Draws historical frill bustle
        'Date: 2/24/2011

        Dim dLocus As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        dLocus = 6.0

        'calculation
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4.0
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 2.0
        ' Example: waist 28 with ease 1 gives BWaist 7.25, and hip 40 with ease 2 gives BHip 21.
        ' dDartWidth is then (21 - 7.25) / 4 = 3.44, so CbWaistPt sits 1.72 left of 0.
        dDartWidth = (BHip - BWaist) / 4.0

        'create points
        CbWaistPt.X = -(dDartWidth / 2)
        CbWaistPt.Y = udtSetting.SkirtFinLength

        CbHem.X = 0.0
        CbHem.Y = 0.0

        BSideWaist.X = -BHip
        BSideWaist.Y = CbWaistPt.Y - dLocus

        BSideHem.X = -BHip
        BSideHem.Y = 0.0

        dpP0.X = CbHem.X
        dpP0.Y = CbWaistPt.Y - dLocus
        Call DrawCB(dpP0, CbHem)
        Call AddLineBP(dpP0, CbWaistPt)
        Call AddLineBP(CbHem, BSideHem)
        Call AddLineBP(BSideWaist, BSideHem)

        LegLength = LINELENGTH(CbWaistPt, BSideWaist)
        ' Each dart takes a third of the waist chord's excess over BWaist, so the three darts
        ' together remove that excess.
        dDartWidth = (LegLength - BWaist) / 3.0

        dpP0.X = CbWaistPt.X - 0.25
        dpP0.Y = CbWaistPt.Y
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.25, P0)
        ' The dart legs sit half a dart width either side of each quarter point, measured along
        ' the waist arc from CbWaistPt.
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.25 - (dDartWidth / 2.0), P0a)
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.25 + (dDartWidth / 2.0), P0b)

        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.5, P1)
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.5 - (dDartWidth / 2.0), P1a)
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.5 + (dDartWidth / 2.0), P1b)

        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.75, P2)
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.75 - (dDartWidth / 2.0), P2a)
        Call LocatePtArc(CbWaistPt, dpP0, BSideWaist, LegLength * 0.75 + (dDartWidth / 2.0), P2b)

        Call AddLineBP(P0a, CbWaistPt)
        Call LocateMid(P0a, P0b, P0c)
        ' The dart tip starts from the midpoint of the opening, turned toward P0a by -gdRAngle, at
        ' depth dLocus - 0.5 = 5.5; the next two darts use 4.75 and 3.5.
        Call LinePt(P0c, P0a, LegLength, -gdRAngle, P0d)
        Call Locate(P0c, P0d, dLocus - 0.5, P0d)
        Call AddLineBP(P0a, P0d)
        Call AddLineBP(P0b, P0d)

        ' The waist segments join each dart to the next, so the drawn waist skips the dart
        ' openings.
        Call AddLineBP(P1a, P0b)

        Call LocateMid(P1a, P1b, P1c)
        Call LinePt(P1c, P1a, LegLength, -gdRAngle, P1d)
        Call Locate(P1c, P1d, dLocus - 1.25, P1d)
        Call AddLineBP(P1a, P1d)
        Call AddLineBP(P1b, P1d)

        Call AddLineBP(P2a, P1b)
        Call LocateMid(P2a, P2b, P2c)
        Call LinePt(P2c, P2a, LegLength, -gdRAngle, P2d)
        Call Locate(P2c, P2d, dLocus - 2.5, P2d)
        Call AddLineBP(P2a, P2d)
        Call AddLineBP(P2b, P2d)

        Call AddLineBP(BSideWaist, P2b)

        'add seam lines
        dpP0.X = CbHem.X
        dpP0.Y = CbWaistPt.Y - dLocus
        dpP1.X = -(BHip / 3)
        dpP1.Y = dpP0.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = BSideWaist.X
        dpP0.Y = BSideWaist.Y * 0.75
        Call DrawMarkings(dpP0, dpP1)

        'side weight
        dpP0.X = CbHem.X
        dpP0.Y = CbWaistPt.Y - dLocus
        LegLength = LINELENGTH(dpP0, CbHem)
        Call Locate(dpP0, CbHem, LegLength * 0.33, P0)
        Call Locate(CbHem, dpP0, LegLength * 0.33, P1)

        dpP1.X = BSideWaist.X
        dpP1.Y = P0.Y
        Call DrawMarkings(dpP1, P0)

        dpP1.X = BSideWaist.X
        dpP1.Y = P1.Y
        Call DrawMarkings(dpP1, P1)

        gdFacingLength = LINELENGTH(P0, CbHem)
        gdFacingWidth = gdFacingLength
        ' MirrorPiece reflects layer 108 across the centre-back line from dpP0 to CbHem;
        ' gdFacingLength and gdFacingWidth both take the distance from P0 to the hem.
        Call MirrorPiece(108, dpP0, CbHem)

        'piece text
        dpP0.X = -5.0
        dpP0.Y = 5.0
        gsPieceName = "Bustle"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, False)

        gdFWaistLength = BWaist
        gdBWaistLength = BWaist
    End Sub

    ''' <summary>
    ''' Draws the bustle base on layer 108: a waist arc BWaist long from the centre to p2Back, a
    ''' side edge running out from its end, a ruched lower edge, and centre markings. gdRuffleLength
    ''' sums the side edge, ruched line and ruched arc, and Length1 takes the waist arc. The facing
    ''' size and the name 'Bustle Top' are left in globals without being drawn.
    ''' </summary>
    Friend Sub HistoricRuchedBustle()
        'Description:  adds a ruched bustle
        'Date: 5/20/2018

        Dim BaseHem As Point2d
        Dim p2Back As Point2d
        Dim BustleHem As Point2d

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        Call GetWaist(FWaist, BWaist)

        'bustle base
        BaseHem.X = 0.0
        BaseHem.Y = 0.0
        BustleHem.X = 0.0
        BustleHem.Y = -udtSetting.SkirtFinLength

        'Draw the curve from the base hem
        p2Back.X = -BWaist
        p2Back.Y = 1.0

        dpP0.X = -0.25
        dpP0.Y = 0.0
        ' p2Back moves to BWaist along the arc from BaseHem through a guide 0.25 left of the
        ' origin.
        Call LocatePtArc(BaseHem, dpP0, p2Back, BWaist, p2Back)

        Call AddArcBP(p2Back, dpP0, BaseHem)
        udtLength.Length1 = LENGTHOFARC(p2Back, dpP0, BaseHem)

        Call LocatePtArc(p2Back, dpP0, BaseHem, 0.25, P0)
        ' The side direction comes from a point 0.25 along the waist arc from p2Back, turned by
        ' -gdRAngle. hem lies CInt(SkirtFinLength) along that direction and P1 half the length
        ' back, so 40 gives a side edge of 20.
        Call LinePt(p2Back, P0, 0.25, -gdRAngle, P0)

        Dim hem As Point2d = Nothing

        Call Locate(p2Back, P0, CInt(udtSetting.SkirtFinLength), hem)

        Call Locate(hem, p2Back, udtSetting.SkirtFinLength / 2.0, P1)

        Call AddLineBP(p2Back, P1)

        gdRuffleLength = LINELENGTH(p2Back, P1)

        'ruched line and curve
        P0.X = -(BWaist * 0.5)
        ' The ruched edge runs from the bottom of the centre line across to half of BWaist, then
        ' curves up to P1.
        P0.Y = BustleHem.Y
        P2.X = P0.X - 0.25
        P2.Y = P0.Y

        Call AddLineBP(BustleHem, P0)
        Call AddArcBP(P0, P2, P1)

        gdRuffleLength = gdRuffleLength + LINELENGTH(BustleHem, P0)
        gdRuffleLength = gdRuffleLength + LENGTHOFARC(P0, P2, P1)

        Call DrawMarkings(BaseHem, BustleHem)
        ' The circle markers sit at one and two thirds of the centre line.
        LegLength = LINELENGTH(BaseHem, BustleHem) / 3.0

        Call Locate(BaseHem, BustleHem, LegLength, P0)
        Call Locate(BaseHem, BustleHem, LegLength * 2.0, P1)
        Call Locate(BaseHem, BustleHem, LegLength * 3.0, P2)

        Call CircleMarking(P0)
        Call CircleMarking(P1)

        'Seams
        If udtSetting.SeamAll > 0 Then
            dpP0.X = BaseHem.X
            dpP0.Y = BaseHem.Y + udtSetting.SeamAll
            Call DrawMarkings(BaseHem, dpP0)

            dpP0.X = BustleHem.X
            dpP0.Y = BustleHem.Y - udtSetting.SeamAll
            Call DrawMarkings(BustleHem, dpP0)

            dpP0.X = -0.25
            dpP0.Y = BaseHem.Y - (udtSetting.CollarWidth / 2.0)
            Call DrawPlaceOnFoldText(dpP0, 0.0)
        End If

        'piece text
        dpP0.X = -3.0
        dpP0.Y = BaseHem.Y - 1.0
        gsPieceName = "Bustle Base"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        ' Example: SkirtFinLength 20 and BWaist 7.25 give a facing 30 long and 29 wide.
        gdFacingLength = udtSetting.SkirtFinLength * 1.5
        gdFacingWidth = BWaist * 4.0
        gsPieceName = "Bustle Top"
    End Sub

    ''' <summary>
    ''' Draws three bustle pieces. A stay on layer 112 tapers from BWaist at the waist to BHip at
    ''' the hem, a side triangle goes on layer 113, and a gathered bustle with six ruffle lines goes
    ''' on layer 115. The waist lengths come straight from GetWaist, the ruffle line lengths fill
    ''' udtLength.Length1 to Length6, and RuffleWidth is set to 2.
    ''' </summary>
    Friend Sub HistoricHalfBustle()
        'Description:  adds the Against hoop skirt back bustle frame
        'Date: 5/20/2018

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        'back skirt
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0.0
        CbHem.X = -gdBodyWidth
        CbHem.Y = -udtSetting.SkirtFinLength

        'Draw first piece
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0.0
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = -udtSetting.SkirtFinLength
        Call DrawMarkings(CbWaistPt, CbHem)

        'draw seam allowance
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CbWaistPt.X
            dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
            Call DrawMarkings(CbWaistPt, dpP0)

            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            Call DrawMarkings(CbHem, dpP0)
        End If

        Call AddLineBP(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHem)
        Call AddLineBP(CbHem, BSideHem)

        dpP0.X = CbWaistPt.X + 3.0
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Bustle Stay"
        Call DrawText(dpP0, 112)

        'back petticoat side
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        ' The side triangle spans FWaist right of BSideWaist at the waist and narrows to a point
        ' below BSideWaist at the hem.
        CfWaistPt.X = BSideWaist.X + FWaist
        CfWaistPt.Y = CbWaistPt.Y
        FSideHem.X = BSideWaist.X
        FSideHem.Y = CbHem.Y
        Call AddLineBP(CfWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, FSideHem)
        Call AddLineBP(CfWaistPt, FSideHem)

        dpP0.X = BSideWaist.X + 2.0
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Bustle Side"
        Call DrawText(dpP0, 113)

        gActiveCAD.SetLayer(-1, 115)
        gActiveCAD.SetColor(-1, colLCBack)
        ' BSideWaist and BSideHem are reused for the bustle's side at the gathered back quarter
        ' waist.
        BSideWaist.X = -(gdBodyWidth - (BWaist * udtSetting.SkirtGathers))
        BSideWaist.Y = 0.0
        BSideHem.X = BSideWaist.X
        BSideHem.Y = -udtSetting.SkirtFinLength

        LegLength = LINELENGTH(CbWaistPt, CbHem)
        dAngle = INCHtoRAD(CbWaistPt, CbHem, udtSetting.HemFlare)
        ' The centre back flares by HemFlare about the waist, then takes length
        ' CInt(SkirtFinLength).
        Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
        Call Locate(CbWaistPt, CbHem, CInt(udtSetting.SkirtFinLength), CbHem)
        Call AddLineBP(CbWaistPt, CbHem)
        Call AddLineBP(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHem)
        Call AddLineBP(CbHem, BSideHem)

        'Bustle
        gdRuffleLength = LINELENGTH(CbHem, BSideHem)

        'ruffle markings
        Call Locate(CbWaistPt, CbHem, LegLength * 0.2, P2)
        ' Each ruffle line starts on the centre back and ends lower on the side. The pairs are
        ' 0.2/0.2, 0.2/0.35 (reusing P2, stored in Length6), then 0.35/0.45, 0.5/0.6, 0.65/0.75
        ' and 0.8/0.9 of LegLength.
        Call Locate(BSideWaist, BSideHem, LegLength * 0.2, P1)
        Call DrawMarkings(P2, P1)
        udtLength.Length1 = LINELENGTH(P2, P1)

        Call Locate(BSideWaist, BSideHem, LegLength * 0.35, P1)
        Call DrawMarkings(P2, P1)
        udtLength.Length6 = LINELENGTH(P2, P1)

        Call Locate(CbWaistPt, CbHem, LegLength * 0.35, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.45, P1)
        Call DrawMarkings(P0, P1)
        udtLength.Length2 = LINELENGTH(P0, P1)

        Call Locate(CbWaistPt, CbHem, LegLength * 0.5, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.6, P1)
        Call DrawMarkings(P0, P1)
        udtLength.Length3 = LINELENGTH(P0, P1)

        Call Locate(CbWaistPt, CbHem, LegLength * 0.65, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.75, P1)
        Call DrawMarkings(P0, P1)
        udtLength.Length4 = LINELENGTH(P0, P1)

        Call Locate(CbWaistPt, CbHem, LegLength * 0.8, P0)
        Call Locate(BSideWaist, BSideHem, LegLength * 0.9, P1)
        Call DrawMarkings(P0, P1)
        udtLength.Length5 = LINELENGTH(P0, P1)

        udtSetting.RuffleWidth = 2

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Bustle"
        Call DrawText(dpP0, 115)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, False)
        If udtSetting.SeamAll > 0 Then Call AddSeams(115, colLCBack, False)
        ' Layers 112 and 115 take seams with False and layer 113 with True; only layers 115 and
        ' 113 are offset afterward.
        If udtSetting.SeamAll > 0 Then Call AddSeams(113, colLSBack, True)

        dpP0.X = 40.0
        dpP0.Y = 0.0
        Call SeparatePieces(115, dpP0)

        dpP0.X = 10.0
        dpP0.Y = 0.0
        Call SeparatePieces(113, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a gathered skirt with a side gore and train on layer 108. After
    ''' HistoricGetSkirtDimensions it moves the centre-back waist to a gathered position above and
    ''' left of the front. The centre back leaves the waist line turned by -gdRAngle for skirt plus
    ''' train length. The train corner comes from further turns, and two arcs join it to the front
    ''' hem.
    ''' </summary>
    Friend Sub HistoricEighteenEarlySkirt()
        'Description:  adds the eighteenth century overskirt and underskirt
        'Date: 5/20/2018

        ' get skirt dimensions
        Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Front of Skirt
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        CfHem.X = CfWaistPt.X
        CfHem.Y = 0.0
        Call DrawMarkings(CfWaistPt, CfHem)

        'side gores
        dpP0.X = CfWaistPt.X + 2
        dpP0.Y = CfWaistPt.Y + 2
        dpP1.X = CfHem.X + 6
        dpP1.Y = CfHem.Y

        Call AddLineBP(CfWaistPt, dpP0)
        Call AddLineBP(dpP0, dpP1)

        'gathers
        CbWaistPt.X = -((FWaist + BWaist) * udtSetting.SkirtGathers)
        CbWaistPt.Y = CfWaistPt.Y + (FWaist + BWaist)

        ' The waist is two arcs meeting at the midpoint P0, bending through guides 0.25 either
        ' side of it.
        Call LocateMid(CfWaistPt, CbWaistPt, P0)
        dpP0.X = P0.X - 0.25
        dpP0.Y = P0.Y
        Call AddArcBP(CbWaistPt, dpP0, P0)

        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        Call AddArcBP(CfWaistPt, dpP0, P0)

        'Back of Skirt
        Call Locate(CbWaistPt, CfWaistPt, udtSetting.SkirtFinLength + udtSetting.TrainLength, CbHem)
        ' CbHem starts SkirtFinLength + TrainLength from CbWaistPt toward the front waist, then is
        ' turned by -gdRAngle about CbWaistPt.
        Call LinePt(CbWaistPt, CbHem, udtSetting.SkirtFinLength + udtSetting.TrainLength, -gdRAngle, CbHem)

        Call DrawMarkings(CbWaistPt, CbHem)

        'draw seam lines for all sides
        If udtSetting.SeamAll > 0 Then
            ' Negative distances put the tick ends SeamAll beyond each end of the centre back,
            ' away from the other end.
            Call Locate(CbHem, CbWaistPt, -udtSetting.SeamAll, dpP0)
            Call DrawMarkings(CbHem, dpP0)

            Call Locate(CbWaistPt, CbHem, -udtSetting.SeamAll, dpP0)
            Call DrawMarkings(CbWaistPt, dpP0)
        End If

        ' P0 is half a train back from CbHem along the centre back, turned about CbHem. P1 turns
        ' again from P0, giving two sides of the train corner, each TrainLength / 2 long.
        Call Locate(CbHem, CbWaistPt, udtSetting.TrainLength / 2.0, P0)
        Call LinePt(CbHem, P0, udtSetting.TrainLength / 2.0, -gdRAngle, P0)

        Call AddLineBP(CbHem, P0)

        Call LinePt(P0, CbHem, udtSetting.TrainLength / 2.0, -gdRAngle, P1)

        Call AddLineBP(P0, P1)

        ' P2 is offset by width of train and ties into hemline for back of skirt
        Call Locate(P1, P0, -(udtSetting.TrainLength / 4), P2)
        Call Locate(P2, CfHem, udtSetting.TrainLength / 4.0, P3)
        ' P2 is used to curve the train closer to the hemline
        Call Locate(P2, CfHem, (udtSetting.TrainLength / 4.0) - 0.25, P2)
        dpP1.X = CfHem.X + 6.0
        dpP1.Y = CfHem.Y

        ' The front hem arc runs from the gore's hem end, 6 right of CfHem, through CfHem to P3;
        ' the train arc runs from P1 through P2 to P3.
        Call AddArcBP(dpP1, CfHem, P3)
        Call AddArcBP(P1, P2, P3)

        'Piece Name
        dpP0.X = -3
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt"
        Call DrawText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
    End Sub

    ''' <summary>
    ''' Draws a one-piece pull-over skirt on layer 108. The waist runs from the centre front at the
    ''' height set by HistoricGetSkirtDimensions to a centre back at half the gathered waist. The
    ''' centre-back hem moves left and down by TrainLength. A positive train makes the hem two arcs
    ''' meeting midway; otherwise the hem is a straight line.
    ''' </summary>
    Friend Sub HistoricLateSeventeenSkirt()
        'Description:  adds a pull over seventeenth century skirt
        'Date: 5/20/2018

        Dim dWaist As Double

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        'get skirt dimensions
        Call HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'calculation
        dWaist = (udtSetting.SkirtGathers * udtMeas.WaistCir) / 2.0

        ' Example: gathers 2 and WaistCir 28 give dWaist 28, and TrainLength 10 puts CbHem at
        ' (-38, -10).
        CbWaistPt.X = -dWaist
        CbWaistPt.Y = CfWaistPt.Y
        CfHem.X = 0.0
        CfHem.Y = 0.0
        CbHem.X = -(dWaist + udtSetting.TrainLength)
        CbHem.Y = -udtSetting.TrainLength

        FSideHem.X = 0.0
        FSideHem.Y = 0.0

        Call AddLineBP(CfWaistPt, CbWaistPt)

        Call DrawMarkings(CfWaistPt, CfHem)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
            Call DrawMarkings(CfWaistPt, dpP0)

            dpP0.X = CfHem.X
            dpP0.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawMarkings(CfHem, dpP0)
        End If

        Call AddLineBP(CbWaistPt, CbHem)

        Select Case udtStyle.UClosure
            ' Closure 16 adds a filled circle HipDepth down the centre back.
            Case 16
                Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, P0)
                Call FilledCircleMarking(P0)
        End Select

        If udtSetting.TrainLength > 0 Then
            Call LocateMid(FSideHem, CbHem, P0)
            dpP0.X = CbHem.X + 0.25
            dpP0.Y = CbHem.Y
            Call AddArcBP(CbHem, dpP0, P0)

            dpP0.X = FSideHem.X - 0.25
            dpP0.Y = FSideHem.Y
            Call AddArcBP(FSideHem, dpP0, P0)
        Else
            Call AddLineBP(FSideHem, CbHem)
        End If

        dpP0.X = CfWaistPt.X - 4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Front/Back"
        Call DrawStyleText(dpP0, 108)

        'Seams
        If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

        dpP0.X = 0.0
        dpP0.Y = -(udtSetting.SkirtFinLength * 1.25)
        Call SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Returns the finished hem offsets for the current style through four ByRef arguments, mostly
    ''' negative lengths below the waist; the petticoat styles return a ruffle width rounded by
    ''' CInt, or zero. Branches that set only some outputs leave the rest as the caller passed them.
    ''' Examples are '16th Mid Gown', '19th Late Gown' with giComponentFlag other than 1, and waist
    ''' styles outside 1 to 3.
    ''' </summary>
    Friend Sub HistoricGetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double)
        'Description:  Returns the finished skirt lengths for the historic styles
        'Date: 5/20/2018

        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1"
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength
                SideFrontFinLength = -udtSetting.FinLength
                SideBackFinLength = -udtSetting.FinLength
            Case "19th Late Gown"
                Select Case giComponentFlag
                    Case 1
                        Select Case udtStyle.FWaistStyle
                            Case 1  'no darts
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                            Case 2  'Completes the bodice rectangle
                                ' Waist style 2 measures the front from HipDepth less CfWaistDepth
                                ' and the side front from HipDepth alone.
                                FrontFinLength = CInt(-(udtSetting.HipDepth - udtSetting.CfWaistDepth))
                                SideFrontFinLength = CInt(-udtSetting.HipDepth)
                            Case 3
                                ' CInt sends halves to the even number: FinLength 38 with
                                ' CfWaistDepth 2.5 gives CInt(-40.5) = -40.
                                FrontFinLength = CInt(-(udtSetting.FinLength + udtSetting.CfWaistDepth))
                                SideFrontFinLength = -udtSetting.FinLength
                        End Select
                        Select Case udtStyle.BWaistStyle
                            Case 1  'no darts
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case 2  'Completes the bodice rectangle
                                BackFinLength = CInt(-(udtSetting.FinLength - udtSetting.CbWaistDepth))
                                SideBackFinLength = -udtSetting.FinLength
                            Case 3
                                BackFinLength = CInt(-(udtSetting.FinLength + udtSetting.CbWaistDepth))
                                SideBackFinLength = -udtSetting.FinLength
                        End Select
                    ' Component 5 sets only the front and back offsets, with the back at minus
                    ' TrainLength.
                    Case 5
                        FrontFinLength = 0.0
                        BackFinLength = -udtSetting.TrainLength
                End Select
            Case "Petticoat Bustle"
                ' With any positive HemlineTreatment, 'Petticoat Bustle' gives RuffleWidth to the
                ' front and side front only and zero to the back offsets.
                If udtStyle.HemlineTreatment > 0 Then
                    FrontFinLength = CInt(udtSetting.RuffleWidth)
                    SideFrontFinLength = CInt(udtSetting.RuffleWidth)
                    BackFinLength = 0.0
                    SideBackFinLength = 0.0
                Else
                    FrontFinLength = 0.0
                    BackFinLength = 0.0
                End If
            Case "Ruffled Petticoat", "Darted Petticoat", "Petticoat"
                If udtStyle.HemlineTreatment > 0 Then
                    FrontFinLength = CInt(udtSetting.RuffleWidth)
                    BackFinLength = CInt(udtSetting.RuffleWidth)
                    SideFrontFinLength = CInt(udtSetting.RuffleWidth)
                    SideBackFinLength = CInt(udtSetting.RuffleWidth)
                Else
                    FrontFinLength = 0.0
                    BackFinLength = 0.0
                    SideFrontFinLength = 0.0
                    SideBackFinLength = 0.0
                End If
            Case "16th Mid Gown"
                FrontFinLength = -CInt(udtSetting.SkirtFinLength)
            Case "15th Late Gown", "16th Early Gown"
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
                SideFrontFinLength = -udtSetting.FinLength
                SideBackFinLength = -udtSetting.FinLength
            Case "16th Empire Gown"
                FrontFinLength = -CInt(udtSetting.SkirtFinLength)
                BackFinLength = -CInt(udtSetting.SkirtFinLength + udtSetting.TrainLength)
                SideFrontFinLength = -CInt(udtSetting.SkirtFinLength)
                SideBackFinLength = -CInt(udtSetting.SkirtFinLength)
            Case Else
                FrontFinLength = -udtSetting.FinLength
                SideFrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength
                SideBackFinLength = -udtSetting.FinLength
        End Select
    End Sub

    ''' <summary>
    ''' Draws the back hemline of a three-piece 19th-century gown back: side back on layer 106,
    ''' middle back on 105 and under back on 104, with dart-point markers and hem arcs. All
    ''' arguments are ByVal, so the new hem heights given to BPanelHem and BCenterHem stay inside
    ''' this routine. gdBHemline sums the hem pieces plus gdBHemlineExt.
    ''' </summary>
    Friend Sub NineteenLateGownHemShapes(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal BPanelHem As Point2d, ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal SideWaistRightDart As Point2d, ByVal SideWaistLeftDart As Point2d, ByVal BLDartPoint As Point2d, ByVal SideBLDartPoint As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)
        Dim dLen As Double

        ' Get points in for hemline shapes.
        ' Back.
        BPanelHem.Y = -(udtSetting.FinLength + (udtSetting.CbWaistDepth / 3.0) - 0.25)
        BCenterHem.Y = -(udtSetting.FinLength + ((udtSetting.CbWaistDepth / 3.0) * 2.0))

        ' Side back
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        ' Draw from the side bl dart point to the side waist right dart.
        Call AddLineBP(SideBLDartPoint, SideWaistRightDart)
        Call FilledRectangleMarking(SideBLDartPoint)

        ' Connect from the back panel hem to the side back bl dart point.
        Call AddLineBP(BPanelHem, SideBLDartPoint)
        dpP0.X = BPanelHem.X + 0.25
        dpP0.Y = BPanelHem.Y
        Call AddArcBP(BSideHem, dpP0, BPanelHem)

        ' Capture the length of the bottom of the left side of the back skirt
        dLen = LINELENGTH(BSideHem, BPanelHem)

        ' Middle pattern back
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        Call AddLineBP(SideBLDartPoint, SideWaistLeftDart)
        Call AddLineBP(BLDartPoint, WaistRightDart)
        Call FilledRectangleMarking(BLDartPoint)
        Call FilledRectangleMarking(SideBLDartPoint)

        ' Add the back center left line.
        Call AddLineBP(BCenterHem, BLDartPoint)
        ' Connect from the panel bottom to the side bl dart point.
        Call AddLineBP(BPanelHem, SideBLDartPoint)
        ' Add the spring to the center hemline bottom.
        dpP0.X = BPanelHem.X - 0.25
        dpP0.Y = BPanelHem.Y
        Call AddArcBP(BPanelHem, dpP0, BCenterHem)

        ' gdBHemline is built from LINELENGTH chords between hem points: the side back chord
        ' measured above plus the panel-to-centre chord.
        gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + dLen

        ' Under back
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call AddLineBP(BLDartPoint, WaistLeftDart)
        Call FilledRectangleMarking(BLDartPoint)
        Call AddLineBP(BCenterHem, BLDartPoint)
        dpP0.X = CbHem.X + 0.25
        dpP0.Y = CbHem.Y
        Call AddArcBP(CbHem, dpP0, BCenterHem)

        ' For historical styles with hemlines add the extension also.
        gdBHemline = gdBHemline + LINELENGTH(BCenterHem, CbHem) + gdBHemlineExt
    End Sub

    ''' <summary>
    ''' Fills the basic skirt block. It takes quarter waist and hip widths shifted by SSMove and
    ''' dart sizes from CalcSkirtDartUptake, sets the centre and side waist and hip points, applies
    ''' the centre and side drops, and resizes the darts to match the measured waist. Its ByRef
    ''' parameters share names with module fields and callers pass those fields, so results land in
    ''' module state; FHip, BHip and Sideseam are written directly.
    ''' </summary>
    Friend Sub HistoricGetSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)
        Dim dDartUptake As Double

        Sideseam = udtSetting.SkirtFinLength

        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        ' SSMove shifts width from back to front when positive and from front to back when
        ' negative, keeping the sum. With a quarter waist of 7.25, SSMove 0.5 gives FWaist 7.75
        ' and BWaist 6.75, and -0.5 gives 6.75 and 7.75.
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

        Sideseam = udtSetting.SkirtFinLength

        ' The hip quarters are published in gdFrontHip and gdBackHip before CalcSkirtDartUptake
        ' runs.
        gdFrontHip = FHip
        gdBackHip = BHip
        Call CalcSkirtDartUptake(FDart, BDart, dDartUptake)

        FCwd = udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition

        CfWaistPt.X = 0.0
        CfWaistPt.Y = udtSetting.SkirtFinLength
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.SkirtFinLength
        ' The side waists sit dDartUptake in from the hip, and the hip points sit HipDepth below
        ' them at the full FHip and BHip.
        FSideWaist.X = -(FHip - dDartUptake)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - dDartUptake))
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth
        ' These lengths are taken before the drops below move the waist points.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0.0
            ' A centre drop lowers the centre waist point from SkirtFinLength by CfDrop, and
            ' likewise by CbDrop at the back.
            CfWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.CfDrop
        End If

        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = udtSetting.SkirtFinLength - udtSetting.CbDrop
        End If

        If udtSetting.SsDrop <> 0 Then
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            ' SsDrop moves each side waist point SsDrop along a curve toward its hip point, guided
            ' 0.25 above the hip.
            Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        ' Get the length of the waist for the front and back waist and then compare to the set waist amount
        ' if they are not equal adjust the waist darts.
        FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
        BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

        ' Waist dart recalculation to correct for tapered waists.
        If FWaistLen = FWaist And BWaistLen = BWaist Then
        Else
            If udtStyle.NumFWaistDarts > 0 Then
                ' Any difference is spread evenly over the darts: a measured front of 8.25 against
                ' FWaist 7.75 with 2 darts adds 0.25 to FDart. A side with no darts keeps its dart
                ' size.
                FDart = FDart + ((FWaistLen - FWaist) / udtStyle.NumFWaistDarts)
            End If
            If udtStyle.NumBWaistDarts > 0 Then
                BDart = BDart + ((BWaistLen - BWaist) / udtStyle.NumBWaistDarts)
            End If
        End If
    End Sub
End Module
