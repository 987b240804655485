''' <summary>
''' Draws a band above a skirt or pants waistline, front and back, whose height is twice
''' udtSetting.WaistbandWidth. Each routine finds the band's top corners and its edge midpoints,
''' stepping from the waistline ends with Locate and LinePt when the centre drop differs from the
''' side drop and offsetting straight up when they match. It then marks the waistline, stores its
''' length in a global, draws the side and top edges, marks the midline and handles the centre edge.
''' Results sit in module fields that every call overwrites, so SsTopPt and SsMidPt from a front
''' call do not survive a back call.
''' </summary>
Module modWaistlines

    ''' <summary>
    ''' Of these, the routines below set only dpP1, which is the end point of the skirt front centre
    ''' marking.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' These are shared working values. Where a parameter has the same name, such as CfWaistPt or
    ''' BSideWaist, the parameter hides the field inside that routine, so the field is neither read
    ''' nor changed there.
    ''' </summary>
    Dim FMidHip As Point2d, BMidHip As Point2d, FCrotchPt As Point2d,
        BCrotchPt As Point2d, FCrotchExt As Double, BCrotchExt As Double,
        FMidCrotch As Point2d, BMidCrotch As Point2d, FHem As Double,
        BHem As Double, FGrain As Double, BGrain As Double, CfWaistPt As Point2d,
        CbWaistPt As Point2d, FChest As Double, BChest As Double, FWaist As Double,
        BWaist As Double, FHip As Double, BHip As Double, FSideWaist As Point2d,
        BSideWaist As Point2d, FSideHip As Point2d, BSideHip As Point2d,
        P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, dWaistHeight As Double, CfTopPt As Point2d, SsTopPt As Point2d, CbTopPt As Point2d,
        SsMidPt As Point2d, CfMidPt As Point2d, CbMidPt As Point2d, RDartMidPt As Point2d, LDartMidPt As Point2d,
        RDart2MidPt As Point2d, LDart2MidPt As Point2d, FMidPt As Point2d, BMidPt As Point2d, FMid2Pt As Point2d,
        BMid2Pt As Point2d, FFacingPt As Point2d, BFacingPt As Point2d, dAngle As Double, LegLength As Double, FExtension As Double, BExtension As Double, dExtension As Double


    Friend Sub DrawSkirtFrontCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal iLayer As Integer, ByVal iColor As Color)

        ' Because FExtension is reset here, the centre-front midpoint in the equal-drop branch
        ' lands directly above CfWaistPt; the global gdFHemlineExt is also zeroed on every call.
        FExtension = 0 : gdFHemlineExt = 0
        ' A WaistbandWidth of 1.25 gives a band height of 2.5, and the midpoints are placed at
        ' half that height, 1.25.
        dWaistHeight = (udtSetting.WaistbandWidth * 2)

        'front extension and hemline
        If udtSetting.CfDrop <> udtSetting.SsDrop Then 'at FSideWaist
            ' When the drops differ, each top corner is placed from its own end of the waistline,
            ' using -gdRAngle at centre front and +gdRAngle at the side; the back routines reverse
            ' these signs.
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, +gdRAngle, SsTopPt)
            LocateMid(FSideWaist, SsTopPt, SsMidPt)
            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
        Else
            ' With equal drops the corners sit straight above the waistline ends: FSideWaist at
            ' (10, 20) and a band height of 2 give SsTopPt (10, 22) and SsMidPt (10, 21).
            SsTopPt.X = FSideWaist.X : SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X : CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            SsMidPt.X = FSideWaist.X : SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
            CfMidPt.X = CfWaistPt.X + FExtension : CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
        End If

        DrawMarkings(CfWaistPt, FSideWaist)      'front waistline
        ' The length is measured between the waistline ends before any band edge is drawn.
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

        Call AddLineBP(FSideWaist, SsTopPt)
        Call AddLineBP(CfTopPt, SsTopPt)
        DrawMarkings(CfMidPt, SsMidPt)        'front extension marking

        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Call AddLineBP(CfWaistPt, CfTopPt)
        Else
            ' With equal drops the centre edge becomes a marking that runs SeamAll past the band
            ' top, so CfTopPt.Y 22 with SeamAll 0.625 ends it at 22.625.
            dpP1.X = CfTopPt.X : dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
            DrawMarkings(CfWaistPt, dpP1)
        End If

    End Sub
    Friend Sub DrawSkirtBackCasing(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal iLayer As Integer, ByVal iColor As Color)

        dWaistHeight = (udtSetting.WaistbandWidth * 2)

        If udtSetting.CbDrop <> udtSetting.SsDrop Then    'at BSideWaist
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, +gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            LocateMid(BSideWaist, SsTopPt, SsMidPt)
            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
        Else
            SsTopPt.X = BSideWaist.X : SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X : CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            SsMidPt.X = BSideWaist.X : SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
            CbMidPt.X = CbWaistPt.X : CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
        End If

        DrawMarkings(CbWaistPt, BSideWaist)      'back waistline
        ' For a style named exactly "Side Panel Skirt", the global keeps whatever value it already
        ' had.
        If udtStyleText.LStyle <> "Side Panel Skirt" Then gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, SsTopPt)
        Call AddLineBP(CbTopPt, SsTopPt)
        DrawMarkings(CbMidPt, SsMidPt)        'back extension marking
        Call AddLineBP(CbWaistPt, CbTopPt)


    End Sub
    Friend Sub DrawPantsFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)

        FExtension = 0 : gdFHemlineExt = 0
        dWaistHeight = (udtSetting.WaistbandWidth * 2)

        'front extension and hemline
        If udtSetting.CfDrop <> udtSetting.SsDrop Then 'at FSideWaist
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, +gdRAngle, SsTopPt)
            LocateMid(FSideWaist, SsTopPt, SsMidPt)
            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
        Else
            SsTopPt.X = FSideWaist.X : SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X : CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            SsMidPt.X = FSideWaist.X : SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
            CfMidPt.X = CfWaistPt.X + FExtension : CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
        End If
        DrawMarkings(CfWaistPt, FSideWaist)      'front waistline
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        Call AddLineBP(FSideWaist, SsTopPt)
        Call AddLineBP(CfTopPt, SsTopPt)
        ' Unlike the skirt front, the centre-front edge is always a drawn line here, whichever
        ' drop case applied.
        DrawMarkings(CfMidPt, SsMidPt) : Call AddLineBP(CfWaistPt, CfTopPt)

    End Sub
    Friend Sub DrawPantsBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)

        dWaistHeight = (udtSetting.WaistbandWidth * 2)

        ' WildCut forces the stepped construction even when the centre-back and side drops are
        ' equal; the skirt back has no such override.
        If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.WildCut Then     'at BSideWaist
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, +gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            LocateMid(BSideWaist, SsTopPt, SsMidPt)
            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
        Else
            SsTopPt.X = BSideWaist.X : SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X : CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            SsMidPt.X = BSideWaist.X : SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
            CbMidPt.X = CbWaistPt.X : CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
        End If
        DrawMarkings(CbWaistPt, BSideWaist)      'back waistline
        ' Unlike the skirt back, this routine records the back waist length for every style.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        Call AddLineBP(BSideWaist, SsTopPt)
        Call AddLineBP(CbTopPt, SsTopPt)
        DrawMarkings(CbMidPt, SsMidPt) : Call AddLineBP(CbWaistPt, CbTopPt)

    End Sub

End Module
