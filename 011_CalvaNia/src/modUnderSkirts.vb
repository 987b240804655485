' Drafts petticoat and underskirt pattern pieces into the active CAD drawing: a waistband, a hoop
' skirt, a crinoline, a gored petticoat front and back, and a dirndl petticoat. Each routine plots
' key points in shared module-level Point2d fields. It then draws lines and arcs on a per-piece
' layer and color, lays calf markings whose widths it totals in udtLength, and adds seams only
' when udtSetting.SeamAll is positive. Finally it labels the pieces and pushes them apart with
' SeparatePieces. The skirt routines set gdFWaistLength and gdBWaistLength, which
' PetticoatWaistband reads, so a skirt must be drafted before its waistband.
' GoredPetticoatSkirtBack totals gdRuffleLength from gdFHemline, which only
' GoredPetticoatSkirtFront sets here, so the front must run first.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modUnderSkirts
  Private Dim LeftBot, MidDart1 As Point2d
  ''' <summary>
  ''' Receives the result of gActiveCAD.Last; it is stored but not tested afterwards.
  ''' </summary>
  Private Dim bReturnVal As Boolean = False
  Dim colLayerColor As Color
  Private Dim SideFrontHem, SideBackHem, FCenterHem, FPanelHem, BCenterHem, BPanelHem As Point2d
  Private Dim CfHem, CbHem, dpP0, dpP1, dpP2, dpP3 As Point2d
  Private Dim BSideWaist, FSideHip, BSideHip, BDartPt1 As Point2d
  Private Dim FCwd, BCwd, FHip As Double
  Private Dim BHip, FWaist, BWaist As Double
  Private Dim CfWaistPt, CbWaistPt As Point2d
  ''' <summary>
  ''' Hem flare angle computed from udtSetting.HemFlare; the gored front and back each recompute it
  ''' before use.
  ''' </summary>
  Private Dim dAngle As Double = 0.0
  Private Dim DartPoint, FMidHip, BMidHip, FSideHem, CenterHem, BSideHem As Point2d
  Private Dim BDart, FDart As Double
  Private Dim FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3 As Point2d
  Private Dim LDart3, DartPt3 As Point2d
  ''' <summary>
  ''' Reused for different things: marking spacing in HoopSkirt and Crinoline, a line length in the
  ''' gored routines.
  ''' </summary>
  Private Dim LegLength As Double = 0.0
  ''' <summary>
  ''' Top width of the hoop skirt side panel; half of it is added to each waist length.
  ''' </summary>
  Private Dim LegLength1 As Double = 0.0
  Private Dim P0, P1, P2, P3, P4 As Point2d
  Private Dim P5, P6, P7, P8 As Point2d

  Private Dim P0a, P1a, P2a, P3a, P4a As Point2d
  Private Dim P0b, P1b, P2b As Point2d
  Private Dim P0c, P1c, P2c As Point2d
  Private Dim P0d, P1d, P2d As Point2d
  ''' <summary>
  ''' Filled by GetLayer together with colLayerColor; DirndlPetticoat later adds seams on this
  ''' layer.
  ''' </summary>
  Private iLayerNum As Integer = -1

  '***************** Petticoat Waistband Page 108 ***************
  Friend Sub PetticoatWaistband()
    ' The band is a rectangle whose length is twice the sum of the front and back waist lengths,
    ' i.e. four quarter-waists. With WaistCir 28 and WaistEase 2, Dirndl sets each to 7.5, giving
    ' (7.5 + 7.5) * 2 = 30.
    gActiveCAD.SetLayer(-1, LayerConstant.Waistband)
    gActiveCAD.SetColor(-1, colWaistband)

    ' Bottom edge, from x = 0 leftward along y = 0.
    dpP0.X = 0.0
    dpP0.Y = 0.0
    dpP1.X = -(gdFWaistLength + gdBWaistLength) * 2
    dpP1.Y = 0.0
    AddLineBP(dpP0, dpP1)

    ' Top edge at the band width.
    dpP0.X = -(gdFWaistLength + gdBWaistLength) * 2
    dpP0.Y = udtSetting.WaistbandWidth
    dpP1.X = 0.0
    dpP1.Y = udtSetting.WaistbandWidth
    AddLineBP(dpP0, dpP1)

    ' Right end at x = 0; the next pair closes the left end.
    dpP0.X = 0.0
    dpP0.Y = 0.0
    dpP1.X = 0.0
    dpP1.Y = udtSetting.WaistbandWidth
    AddLineBP(dpP0, dpP1)

    dpP0.X = -(gdFWaistLength + gdBWaistLength) * 2
    dpP0.Y = 0.0
    dpP1.X = -(gdFWaistLength + gdBWaistLength) * 2
    dpP1.Y = udtSetting.WaistbandWidth
    AddLineBP(dpP0, dpP1)

    ' ^Make Seams
    If (udtSetting.SeamAll > 0) Then AddSeams(LayerConstant.Waistband, colWaistband, False)

    ' ^Name Piece
    dpP0.X = -6
    ' The label is placed at the top edge, 6 units in from the right end.
    dpP0.Y = udtSetting.WaistbandWidth
    gsPieceName = "Waistband"
    DrawText(dpP0, LayerConstant.Waistband)

    ' The offset puts the band six band widths below the origin, clear of the skirt pieces drawn
    ' above y = 0.
    dpP0.X = 0.0
    dpP0.Y = -(udtSetting.WaistbandWidth * 6)
    SeparatePieces(LayerConstant.Waistband, dpP0)  ' ^Separate Pieces
  End Sub
  '**************** End of UnderSkirt ****************
  '
  '************* Hoop Skirt UnderSkirt Page 109, 112 *************
  Friend Sub HoopSkirt()
    Dim CfPt1 As Point2d
    Dim CfPt2 As Point2d
    Dim CbPt2 As Point2d
    Dim CbPt1 As Point2d
    Dim TopHip As Double = 0.0

    ' TopHip is fixed at 60, so each quarter is 15. Side waists sit 4 inside that (11) and side
    ' hems at 15, making every piece flare 4 outward from waist to hem.
    TopHip = 60

    CfWaistPt.X = 0.0
    CfWaistPt.Y = 0.0  '^Locate WCF
    ' Front piece spans x = 0 to -11 at the waist and 0 to -15 at the hem.
    FSideWaist.X = -((TopHip * 0.25) - 4)
    FSideWaist.Y = 0.0  '^Set WS
    FSideHem.X = -(TopHip * 0.25) ' ^Locate HS
    FSideHem.Y = -(udtSetting.FinLength)

    CfHem.X = 0.0
    CfHem.Y = -udtSetting.FinLength  '^Locate HCF

    '^Plot (CB)
    CbWaistPt.X = -gdBodyWidth
    ' Back piece is the mirror of the front, measured inward from x = -gdBodyWidth.
    CbWaistPt.Y = 0.0  ' ^Locate BWS
    BSideWaist.X = -gdBodyWidth + ((TopHip * 0.25) - 4)
    BSideWaist.Y = 0.0
    CbHem.X = CbWaistPt.X
    CbHem.Y = -udtSetting.FinLength  ' ^Locate HBCF
    BSideHem.X = -gdBodyWidth + (TopHip * 0.25)
    BSideHem.Y = -udtSetting.FinLength  ' ^Locate HBS

    ' Side panel is a trapezoid centred on x = 0: 22 wide at the waist (±11) and 30 at the hem
    ' (±15).
    CfPt1.X = (TopHip * 0.25) - 4
    CfPt1.Y = 0.0
    CfPt2.X = -(TopHip * 0.25) + 4
    CfPt2.Y = 0.0
    CbPt2.X = -(TopHip * 0.25)
    CbPt2.Y = -udtSetting.FinLength   '^Locate H
    CbPt1.X = (TopHip * 0.25)
    CbPt1.Y = -udtSetting.FinLength

    ' ^Make CF Line
    GetLayer(iLayerNum, colLayerColor, 1)
    DrawCF(CfWaistPt, CfHem)
    ' Last is read right after DrawCF so the handle tagged as the mirror line is the centre-front
    ' line itself; drawing anything else first would tag the wrong entity.
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetMirrorLineXData(glEHandle0)  '^Make Mirror Line
    If udtSetting.SeamAll > 0 Then
      ' With seams on, the CF line is extended by SeamAll above the waist and below the hem.
      dpP0.X = CfWaistPt.X
      dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
      DrawCF(CfWaistPt, dpP0)
      dpP0.X = CfHem.X
      dpP0.Y = CfHem.Y - udtSetting.SeamAll
      DrawCF(CfHem, dpP0)
    End If

    '^Plot (SF)
    '^Draw the Side Lines
    AddLineBP(CfWaistPt, FSideWaist)
    ' Front waist is 11 here; half the side panel's top is added below.
    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
    AddLineBP(FSideWaist, FSideHem)
    AddLineBP(CfHem, FSideHem)
    ' Length4 starts as the front hem width; the side and back hem widths are added to it later.
    udtLength.Length4 = LINELENGTH(CfHem, FSideHem)

    ' ^Make Markings in the Calf (SF, SB)
    LegLength = (udtSetting.FinLength - 14) / 3
    Locate(FSideWaist, FSideHem, 14, P0)
    ' Each marking runs horizontally from the centre front (x = 0) to the side line. Its length is
    ' the piece width at that level, and these assignments reset Length1 to Length3 for the whole
    ' skirt.
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length1 = LINELENGTH(dpP0, P0)

    Locate(FSideWaist, FSideHem, 14 + LegLength, P0)
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length2 = LINELENGTH(dpP0, P0)

    Locate(FSideWaist, FSideHem, 14 + (LegLength * 2), P0)
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length3 = LINELENGTH(dpP0, P0)


    ' ^Make Side Seam
    GetLayer(iLayerNum, colLayerColor, 7)
    AddLineBP(CfPt1, CfPt2)
    LegLength1 = LINELENGTH(CfPt1, CfPt2)
    ' 11 + 22 / 2 gives a front waist length of 22.
    gdFWaistLength = gdFWaistLength + (LegLength1 / 2)
    AddLineBP(CfPt1, CbPt1)
    AddLineBP(CfPt2, CbPt2)
    AddLineBP(CbPt1, CbPt2)

    udtLength.Length4 = udtLength.Length4 + LINELENGTH(CbPt1, CbPt2)

    ' ^Make F Markings in the Calf
    Locate(CfPt1, CbPt1, 14, P0)
    Locate(CfPt2, CbPt2, 14, P1)
    DrawMarkings(P0, P1)
    udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)

    Locate(CfPt1, CbPt1, 14 + LegLength, P0)
    Locate(CfPt2, CbPt2, 14 + LegLength, P1)
    DrawMarkings(P0, P1)
    udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

    Locate(CfPt1, CbPt1, 14 + (LegLength * 2), P0)
    Locate(CfPt2, CbPt2, 14 + (LegLength * 2), P1)
    DrawMarkings(P0, P1)
    udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

    '^Plot (SB)
    GetLayer(iLayerNum, colLayerColor, 2)
    ' The back CB line runs straight down at x = -gdBodyWidth, with a hip rectangle HipDepth below
    ' the waist.
    AddLineBP(CbWaistPt, CbHem)
    dpP0.X = CbWaistPt.X
    dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
    RectangleMarking(dpP0) ' ^Make a Center Hip Rectangle
    AddLineBP(CbWaistPt, BSideWaist)
    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
    ' Back waist length is likewise 11 + 11 = 22, so the waistband comes out (22 + 22) * 2 = 88.
    gdBWaistLength = gdBWaistLength + (LegLength1 / 2)
    AddLineBP(BSideWaist, BSideHem)
    AddLineBP(CbHem, BSideHem)
    udtLength.Length4 = udtLength.Length4 + LINELENGTH(CbHem, BSideHem)

    ' ^Make B Markings in the Calf
    Locate(BSideWaist, BSideHem, 14, P0)
    ' Back markings run from the CB line to the back side line, completing the three level totals.
    dpP0.X = -gdBodyWidth
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, dpP0)

    Locate(BSideWaist, BSideHem, 14 + LegLength, P0)
    dpP0.X = -gdBodyWidth
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, dpP0)

    Locate(BSideWaist, BSideHem, 14 + (LegLength * 2), P0)
    dpP0.X = -gdBodyWidth
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, dpP0)

    '^Name the Pieces
    ' ^Name Piece
    dpP0.X = -5
    dpP0.Y = -5
    gsPieceName = "Hoop Skirt Front"
    DrawStyleText(dpP0, LayerConstant.LFront)
    dpP0.X = -(gdBodyWidth - 5)
    dpP0.Y = -5
    gsPieceName = "Hoop Skirt Back"
    DrawText(dpP0, LayerConstant.Back)
    dpP0.X = -5
    dpP0.Y = -5
    gsPieceName = "Hoop Skirt Side"
    DrawText(dpP0, LayerConstant.LSFront)

    ' ^Make Seams
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.LFront, colLFront, False)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.LSFront, colLSFront, False)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.Back, colLBack, False)

    ' ^Separate Pieces
    GetSeparatePiecesFrontOffset(dpP0)
    SeparatePieces(LayerConstant.LSFront, dpP0)

    dpP0.X = dpP0.X - 15
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.Back, dpP0)
  End Sub
  '
  '**************** Crinoline UnderSkirt Page 100, 102, 105, 104 ****************
  Friend Sub Crinoline()
    Dim FPt1, BPt1 As Point2d
    Dim FPt2, FPt3 As Point2d

    ' Front points are built from the front waist and hip values; BHip later sets the width of the
    ' front side panel.
    GetWaist(FWaist, BWaist)
    GetHip(FHip, BHip)
    gdFWaistLength = FWaist
    gdBWaistLength = BWaist
    CfWaistPt.X = 0.0
    CfWaistPt.Y = 0.0  '^Locate WCF
    FSideWaist.X = -FWaist
    FSideWaist.Y = 0.0  '^Locate WS
    FSideHip.X = -FHip
    FSideHip.Y = -udtSetting.HipDepth  '^Locate HH
    FSideHem.X = -FWaist   ' ^Locate HS
    FSideHem.Y = -udtSetting.FinLength
    CfHem.X = 0.0
    CfHem.Y = -udtSetting.FinLength   '^Locate HCF
    ' Replaces the straight-down hem point: the side seam continues the waist-to-hip slope, and
    ' the hem point is found FinLength along it.
    Locate(FSideWaist, FSideHip, udtSetting.FinLength, FSideHem)

    '^Plot (CB)
    CbWaistPt.X = -gdBodyWidth
    CbWaistPt.Y = 0.0     '^Locate BWS
    ' The CB hem is pushed GodetWidth outward and then trimmed so the slanted CB line is exactly
    ' FinLength long.
    CbHem.X = CbWaistPt.X - udtSetting.GodetWidth
    CbHem.Y = -udtSetting.FinLength    '^Locate HBCF
    BSideWaist.X = -gdBodyWidth + 3
    BSideWaist.Y = 0.0
    BSideHem.X = BSideWaist.X
    BSideHem.Y = -udtSetting.FinLength  '^Locate HBW & HBS
    Locate(CbWaistPt, CbHem, udtSetting.FinLength, CbHem)  ' ^Adjust for Letters to Start Bottom of Skirt
    ' Corners of the front side panel: BHip wide and FinLength tall, starting at the origin.
    FPt1.X = 0.0
    FPt1.Y = 0.0
    FPt2.X = -BHip
    FPt2.Y = 0.0
    FPt3.X = 0.0
    FPt3.Y = -udtSetting.FinLength   '^Locate H
    BPt1.X = -BHip
    BPt1.Y = -udtSetting.FinLength

    ' ^Make CF Line
    gActiveCAD.SetLayer(-1, LayerConstant.UFront)
    gActiveCAD.SetColor(-1, colUFront)
    DrawCF(CfWaistPt, CfHem)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetMirrorLineXData(glEHandle0)  '^Set the Mirror Line X-Data
    If udtSetting.SeamAll > 0 Then
      dpP0.X = CfWaistPt.X
      dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
      DrawCF(CfWaistPt, dpP0)
      dpP0.X = CfHem.X
      dpP0.Y = CfHem.Y - udtSetting.SeamAll
      DrawCF(CfHem, dpP0)
    End If

    ' ^Make Hip Markings in the Calf (wLayer By 50-90)
    Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)
    dpP0.X = 0.0
    dpP0.Y = FSideHip.Y
    DrawMarkings(dpP0, FSideHip)
    udtLength.Length1 = LINELENGTH(dpP0, FSideHip)
    RectangleMarking(FSideHip)  '^Make a Mark at Hip

    ' ^Make Side Seam
    AddLineBP(CfWaistPt, FSideWaist)
    ' Builds a small three-sided jog one unit in from each end of the waist-to-hip line. LinePt
    ' turns it by -gdRAngle at the waist end and +gdRAngle at the hip end.
    Locate(FSideWaist, FSideHip, 1, P0)
    Locate(FSideHip, FSideWaist, 1, P1)
    LinePt(FSideWaist, P0, 1, -gdRAngle, P0)
    LinePt(FSideHip, P1, 1, gdRAngle, P1)
    AddLineBP(FSideWaist, P0)
    AddLineBP(FSideHip, P1)
    AddLineBP(P0, P1)

    ' ^Make Small Curve
    AddLineBP(FSideHip, FSideHem)
    ' The middle point sits 0.25 toward the side on the hem line, giving only a slight curve from
    ' CF hem to side hem.
    dpP0.X = CfHem.X - 0.25
    dpP0.Y = CfHem.Y

    AddArcBP(CfHem, dpP0, FSideHem)
    ' Below the hip, the length is split into quarters. FinLength 40 with HipDepth 8 gives
    ' LegLength 8 and marks at 16, 24 and 32, which reset Length2 to Length4.
    LegLength = (udtSetting.FinLength - udtSetting.HipDepth) / 4

    ' ^Make Markings in the Calf (SF1, SB)
    Locate(FSideWaist, FSideHem, udtSetting.HipDepth + LegLength, P0)
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length2 = LINELENGTH(dpP0, P0)

    Locate(FSideWaist, FSideHem, udtSetting.HipDepth + (LegLength * 2), P0)
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length3 = LINELENGTH(dpP0, P0)

    Locate(FSideWaist, FSideHem, udtSetting.HipDepth + (LegLength * 3), P0)
    dpP0.X = 0.0
    dpP0.Y = P0.Y
    DrawMarkings(dpP0, P0)
    udtLength.Length4 = LINELENGTH(dpP0, P0)

    '^Plot (UF)    ^ Draw the Panel CB-H-BH-BS
    gActiveCAD.SetLayer(-1, LayerConstant.USFront)
    gActiveCAD.SetColor(-1, colUSFront)
    AddLineBP(FPt1, FPt2)
    CircleMarking(FPt1)
    ' Adds a tab one unit wide beside the panel's right edge, from the top down to hip depth.
    dpP0.X = 1.0
    dpP0.Y = FPt1.Y
    dpP1.X = 1.0
    dpP1.Y = -udtSetting.HipDepth
    dpP2.X = FPt3.X
    dpP2.Y = -udtSetting.HipDepth
    AddLineBP(FPt1, dpP0)
    AddLineBP(dpP0, dpP1)
    AddLineBP(dpP1, dpP2)
    AddLineBP(dpP2, FPt3)
    AddLineBP(FPt2, BPt1)
    AddLineBP(FPt3, BPt1)

    '^Make Markings in the Calf (INC)
    P0.X = FPt1.X
    P0.Y = FPt1.Y - udtSetting.HipDepth
    P1.X = FPt2.X
    P1.Y = P0.Y
    DrawMarkings(P0, P1)
    udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)
    RectangleMarking(P0)  '^Make a Mark at Hip
    Locate(FPt1, FPt3, udtSetting.HipDepth + LegLength, P0)
    Locate(FPt2, BPt1, udtSetting.HipDepth + LegLength, P1)
    DrawMarkings(P0, P1)
    udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

    Locate(FPt1, FPt3, udtSetting.HipDepth + (LegLength * 2), P0)
    Locate(FPt2, BPt1, udtSetting.HipDepth + (LegLength * 2), P1)
    DrawMarkings(P0, P1)
    udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

    Locate(FPt1, FPt3, udtSetting.HipDepth + (LegLength * 3), P0)
    Locate(FPt2, BPt1, udtSetting.HipDepth + (LegLength * 3), P1)
    DrawMarkings(P0, P1)
    udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

    '^Plot (BS)  ^Draw the Panel B-BH-BC
    gActiveCAD.SetLayer(-1, LayerConstant.USBack)
    gActiveCAD.SetColor(-1, colUSBack)
    ' Godet panel: its top runs GodetWidth/2 left of FPt2. Each edge slants a further GodetWidth/2
    ' outward and is trimmed to FinLength. With GodetWidth 8, the top is 4 wide and the untrimmed
    ' hem about 12.
    dpP0.X = FPt2.X - (udtSetting.GodetWidth / 2)
    dpP0.Y = FPt2.Y
    AddLineBP(FPt2, dpP0)
    dpP1.X = FPt2.X + (udtSetting.GodetWidth / 2)
    dpP1.Y = BPt1.Y
    Locate(FPt2, dpP1, udtSetting.FinLength, dpP1)
    AddLineBP(FPt2, dpP1)
    dpP2.X = (dpP0.X) - (udtSetting.GodetWidth / 2)
    dpP2.Y = BPt1.Y
    Locate(dpP0, dpP2, udtSetting.FinLength, dpP2)
    AddLineBP(dpP0, dpP2)
    AddLineBP(dpP2, dpP1)
    ' Two pleat centres sit just inside each top corner, their lower ends 4 down the edges and
    ' nudged inward.
    Locate(FPt2, dpP0, 2, P0)
    Locate(FPt2, dpP1, 4, P1)
    P1.X = P1.X - 2.0
    DrawPleatCenter(P0, P1)
    Locate(dpP0, FPt2, 0.25, P0)
    Locate(dpP0, dpP2, 4, P1)
    P1.X = P1.X + 0.25
    DrawPleatCenter(P0, P1)

    '^Make Markings in the Calf (BC)
    Locate(FPt2, dpP1, udtSetting.HipDepth, P0)
    Locate(dpP0, dpP2, udtSetting.HipDepth, P1)
    DrawMarkings(P0, P1)
    udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)

    Locate(FPt2, dpP1, udtSetting.HipDepth + (LegLength), P0)
    Locate(dpP0, dpP2, udtSetting.HipDepth + (LegLength), P1)
    DrawMarkings(P0, P1)
    udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

    Locate(FPt2, dpP1, udtSetting.HipDepth + (LegLength * 2), P0)
    Locate(dpP0, dpP2, udtSetting.HipDepth + (LegLength * 2), P1)
    DrawMarkings(P0, P1)
    udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

    Locate(FPt2, dpP1, udtSetting.HipDepth + (LegLength * 3), P0)
    Locate(dpP0, dpP2, udtSetting.HipDepth + (LegLength * 3), P1)
    DrawMarkings(P0, P1)
    udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

    '^Plot (BF)   '^Draw the Panel BH-CB-PBF
    gActiveCAD.SetLayer(-1, LayerConstant.UBack)
    gActiveCAD.SetColor(-1, colUBack)
    AddLineBP(CbWaistPt, CbHem)
    ' The CB label is placed 10 down the slanted CB line.
    Locate(CbWaistPt, CbHem, 10, dpP0)
    DrawCBText(dpP0)
    AddLineBP(CbWaistPt, BSideWaist)
    ' Pleat centres start 0.25 inside each waist end. The first one's lower end is taken 4 down
    ' the CB line, and the second drops 4 straight down.
    dpP0.X = CbWaistPt.X + 0.25
    dpP0.Y = CbWaistPt.Y
    dpP1.X = dpP0.X
    dpP1.Y = dpP0.Y - 4.0
    Locate(CbWaistPt, CbHem, 4, dpP1)
    dpP1.X = dpP1.X + 0.25
    DrawPleatCenter(dpP0, dpP1)
    dpP0.X = BSideWaist.X - 0.25
    dpP0.Y = BSideWaist.Y
    dpP1.X = dpP0.X
    dpP1.Y = dpP0.Y - 4.0
    DrawPleatCenter(dpP0, dpP1)
    AddLineBP(BSideWaist, BSideHem)

    ' ^Make Small Curve
    dpP0.X = BSideHem.X - 0.25
    dpP0.Y = BSideHem.Y
    AddArcBP(CbHem, dpP0, BSideHem)

    ' ^Make Markings in the Calf (INC)
    P0.X = BSideWaist.X
    P0.Y = BSideWaist.Y - udtSetting.HipDepth
    Locate(CbWaistPt, CbHem, udtSetting.HipDepth, P1)
    DrawMarkings(P0, P1)
    udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)
    Locate(BSideWaist, BSideHem, udtSetting.HipDepth + LegLength, P0)
    Locate(CbWaistPt, CbHem, udtSetting.HipDepth + LegLength, P1)
    DrawMarkings(P0, P1)
    udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)
    Locate(BSideWaist, BSideHem, udtSetting.HipDepth + (LegLength * 2), P0)
    Locate(CbWaistPt, CbHem, udtSetting.HipDepth + (LegLength * 2), P1)
    DrawMarkings(P0, P1)
    udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

    Locate(BSideWaist, BSideHem, udtSetting.HipDepth + (LegLength * 3), P0)
    Locate(CbWaistPt, CbHem, udtSetting.HipDepth + (LegLength * 3), P1)
    DrawMarkings(P0, P1)
    udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

    ' ^Name the Pieces
    ' ^Name Piece
    dpP0.X = -5
    dpP0.Y = -5
    gsPieceName = "Front"
    DrawStyleText(dpP0, LayerConstant.UFront)
    dpP0.X = FPt1.X - 5
    dpP0.Y = FPt1.Y - 5
    gsPieceName = "Front Side Panel"
    DrawText(dpP0, LayerConstant.USFront)
    dpP0.X = -(gdBodyWidth - 9)
    dpP0.Y = -5
    gsPieceName = "Back Side Panel"
    DrawText(dpP0, LayerConstant.USBack)
    dpP0.X = -(gdBodyWidth)
    dpP0.Y = -5
    gsPieceName = "Back"
    DrawText(dpP0, LayerConstant.UBack)

    ' ^Make Seams
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.UFront, colUFront, False)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.USFront, colUSFront, False)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.UBack, colUBack, False)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.USBack, colUSBack, False)

    ' ^Separate Pieces
    dpP0.X = -25
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.USFront, dpP0)
    dpP0.X = -36
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.USBack, dpP0)
    dpP0.X = -43
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.UBack, dpP0)

  End Sub
  '**************** End of Crinoline ****************
  '
  '****************** Gored Petticoat Skirt Panels 108-109 ****************
  Friend Sub GoredPetticoatSkirtFront()
    ' This local CfHem hides the module field of the same name, so the hem point from
    ' CalcFrontSkirtHemline stays inside this routine.
    Dim CfHem, RWSDart1, LWSDart1 As Point2d

    Try
      gActiveCAD.SetLayer(-1, LayerConstant.LFront)
      gActiveCAD.SetColor(-1, colLFront)
      ' Fills the shared waist, hip, width and dart fields that all later steps use. The dart call
      ' then supplies both dart legs and the dart point.
      GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
      CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

      CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
      SkirtFrontSeams(CfWaistPt, CfHem, LayerConstant.LFront, colLFront)

      gActiveCAD.SetLayer(-1, LayerConstant.LSFront)
      gActiveCAD.SetColor(-1, colLSFront)
      ' Both hem points start directly level with the dart point at y = 0. They act only as
      ' direction references until they are rotated and trimmed below.
      FCenterHem.X = DartPt1.X
      FCenterHem.Y = 0.0
      SideFrontHem.X = DartPt1.X
      SideFrontHem.Y = 0.0
      LWSDart1.X = LDart1.X
      LWSDart1.Y = LDart1.Y
      RWSDart1.X = FSideWaist.X
      RWSDart1.Y = FSideWaist.Y

      dpP1.X = FSideWaist.X
      dpP1.Y = SideFrontHem.Y
      ' A third of HemFlare, measured across the line from the side waist to y = 0, is turned into
      ' an angle. The two panel edges rotate in opposite directions by it, so each flares outward.
      dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)  ' Find Angle of HemFlare
      LegLength = LINELENGTH(FSideHip, FSideWaist)
      LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem) ' Extend past HS_Plot
      ' Both calls measure from FSideWaist along the same ray, so the final hem point lies
      ' FinLength from the side waist along the flared direction.
      Locate(FSideWaist, FSideHem, (udtSetting.FinLength - udtSetting.SsDrop), FSideHem) 'extended for original hem of skirt
      Locate(FSideWaist, FSideHem, udtSetting.FinLength, FSideHem) 'New length

      AddLineBP(FSideWaist, FSideHem)
      Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
      RectangleMarking(dpP0) ' Make a Rectangle at HipDepth
      LegLength = LINELENGTH(LWSDart1, SideFrontHem)
      ' This edge uses +dAngle where the side seam used -dAngle, so the side front panel widens
      ' toward the hem on both sides.
      LinePt(LWSDart1, SideFrontHem, LegLength, dAngle, SideFrontHem) 'Extend Past SideHem
      Locate(LWSDart1, SideFrontHem, udtSetting.FinLength, SideFrontHem)  'new length

      AddLineBP(LWSDart1, SideFrontHem)
      AddLineBP(LDart1, FSideWaist)  'SF Dart
      ' Front waist length is the CF panel width FCwd plus the side panel's waist from the dart
      ' leg to the side.
      gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)
      dpP0.X = LDart1.X - 2
      dpP0.Y = LDart1.Y - 2
      dpP1.X = LDart1.X - 2
      dpP1.Y = FSideHem.Y + 2
      DrawGrainline(dpP0, dpP1)    '^Make Grain Line

      dpP1.X = SideFrontHem.X - 3
      dpP1.Y = SideFrontHem.Y - 0.25
      AddArcBP(FSideHem, dpP1, SideFrontHem) ' Make Small Curve
      ' The side front hem arc starts the hemline total; the CF panel's straight hem and
      ' gdFHemlineExt are added below.
      gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem)
      gActiveCAD.SetLayer(-1, LayerConstant.LFront)
      gActiveCAD.SetColor(-1, colLFront)
      AddLineBP(CfWaistPt, RDart1)
      FCenterHem.X = DartPt1.X
      FCenterHem.Y = FCenterHem.Y
      LegLength = LINELENGTH(DartPt1, FCenterHem)
      ' The ray is turned from the dart point, but the final point is placed FinLength from RDart1
      ' toward it.
      LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem) 'Extend past CfHem
      Locate(RDart1, FCenterHem, udtSetting.FinLength, FCenterHem)  'New length

      AddLineBP(RDart1, FCenterHem)
      AddLineBP(CfHem, FCenterHem)
      gdFHemline = gdFHemline + LINELENGTH(CfHem, FCenterHem) + gdFHemlineExt  'CF Hemline

      ' Seams are added with the third argument True here, where the waistband, hoop skirt and
      ' crinoline pass False.
      If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.LFront, colLFront, True) 'Make Seams
      If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.LSFront, colLSFront, True) 'Make Seams

      'Name the Pieces
      ' ^Name Piece
      dpP0.X = -3
      dpP0.Y = CfWaistPt.Y - 4
      gsPieceName = "Front"
      DrawStyleText(dpP0, LayerConstant.LFront)
      dpP0.X = FSideHip.X + 1
      dpP0.Y = CfWaistPt.Y - 4
      gsPieceName = "Side Front"
      DrawText(dpP0, LayerConstant.LSFront)

      ' ^Separate Pieces
      GetSeparatePiecesFrontOffset(dpP0)
      SeparatePieces(LayerConstant.LSFront, dpP0)

    Catch ex As Exception
      ' Any failure while drafting is reported under this routine's name, and the rest of the
      ' piece is skipped.
      Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sModName, ex)
    End Try
  End Sub

  Friend Sub GoredPetticoatSkirtBack()
    Dim SideWaistPt As Point2d

    ' ^Plot (BS)
    gActiveCAD.SetLayer(-1, LayerConstant.UBack)
    gActiveCAD.SetColor(-1, colUBack)
    GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
    CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

    CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
    SkirtBackSeams(CbWaistPt, CbHem, LayerConstant.UBack, colUBack)

    gActiveCAD.SetLayer(-1, LayerConstant.USBack)
    gActiveCAD.SetColor(-1, colUSBack)

    ' The side back waist is moved onto the hip's x, so the side back seam runs straight down to
    ' the hip.
    BSideWaist.X = BSideHip.X                  ' Correct the Side Back Waist X Measure to BSideHip X
    ' The back panel's dart leg is shifted 2 to the right before the CB panel edge is drawn from
    ' it.
    LDart1.X = LDart1.X + 2.0
    BCenterHem.X = DartPt1.X
    BCenterHem.Y = 0.0
    SideBackHem.X = RDart1.X
    SideBackHem.Y = 0.0

    SideWaistPt.X = BSideWaist.X
    SideWaistPt.Y = BSideWaist.Y
    dpP1.X = BSideWaist.X
    dpP1.Y = SideBackHem.Y
    ' The back uses half of HemFlare. The side seam turns by twice the angle and the CB panel edge
    ' by four times it, so the back flares more than the front.
    dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 2)  ' Find Angle of HemFlare
    LegLength = LINELENGTH(BSideHem, BSideWaist)
    LinePt(BSideWaist, BSideHem, LegLength, dAngle * 2, BSideHem) ' Extend past HS_Plot
    Locate(BSideWaist, BSideHem, (udtSetting.FinLength - udtSetting.SsDrop), BSideHem) 'extended for original hem of skirt
    Locate(BSideWaist, BSideHem, udtSetting.FinLength, BSideHem) 'New length

    AddLineBP(BSideWaist, BSideHem)
    Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
    RectangleMarking(dpP0)   'Rectangle for Hip
    ' SideBackHem still has RDart1's x, so this panel edge runs vertically for FinLength.
    Locate(RDart1, SideBackHem, udtSetting.FinLength, SideBackHem)
    AddLineBP(RDart1, SideBackHem)
    dpP1.X = SideBackHem.X + 3
    dpP1.Y = SideBackHem.Y - 0.25
    AddArcBP(BSideHem, dpP1, SideBackHem) ' Make Small Curve
    gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem)
    AddLineBP(RDart1, BSideWaist)   'SB Dart
    ' Back waist length is BCwd plus the side back panel's waist from the dart leg to the side.
    gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)
    dpP0.X = RDart1.X + 2
    dpP0.Y = RDart1.Y - 2
    dpP1.X = dpP0.X
    dpP1.Y = BSideHem.Y + 2
    DrawGrainline(dpP0, dpP1)    '^Make Grain Line

    LegLength = LINELENGTH(CbWaistPt, CbHem)
    gActiveCAD.SetLayer(-1, LayerConstant.UBack)
    gActiveCAD.SetColor(-1, colUBack)
    AddLineBP(CbWaistPt, LDart1)

    BCenterHem.X = LDart1.X
    BCenterHem.Y = BCenterHem.Y
    LegLength = LINELENGTH(LDart1, BCenterHem)
    ' Turned by four times the angle, then placed FinLength from the shifted dart leg.
    LinePt(LDart1, BCenterHem, LegLength, dAngle * 4, BCenterHem) 'Extend past CbHem
    Locate(LDart1, BCenterHem, (udtSetting.FinLength - udtSetting.SsDrop), BCenterHem) 'extended for original hem of skirt
    Locate(LDart1, BCenterHem, udtSetting.FinLength, BCenterHem) 'New length

    AddLineBP(LDart1, BCenterHem)
    ' After the trim this is FinLength, and it sets the spacing of the boning channels below.
    LegLength = LINELENGTH(LDart1, BCenterHem)
    dpP0.X = CbHem.X + 0.25
    dpP0.Y = CbHem.Y
    AddArcBP(CbHem, dpP0, BCenterHem) ' Make Small Curve
    gdBHemline = gdBHemline + LINELENGTH(CbHem, BCenterHem)
    ' Five points at multiples of 0.17 × FinLength go down the CB line and five down the panel
    ' edge. FinLength 36 gives a step of 6.12 and points at 6.12, 12.24, 18.36, 24.48 and 30.6.
    Locate(CbWaistPt, CbHem, (LegLength * 0.17), P0)   'Makes Cfsf Markings
    Locate(CbWaistPt, CbHem, ((LegLength * 0.17) * 2), P1)
    Locate(CbWaistPt, CbHem, ((LegLength * 0.17) * 3), P2)
    Locate(CbWaistPt, CbHem, ((LegLength * 0.17) * 4), P3)
    Locate(CbWaistPt, CbHem, ((LegLength * 0.17) * 5), P4)

    Locate(LDart1, BCenterHem, (LegLength * 0.17), P0a)   'Makes Cfsf Markings
    Locate(LDart1, BCenterHem, ((LegLength * 0.17) * 2), P1a)
    Locate(LDart1, BCenterHem, ((LegLength * 0.17) * 3), P2a)
    Locate(LDart1, BCenterHem, ((LegLength * 0.17) * 4), P3a)
    Locate(LDart1, BCenterHem, ((LegLength * 0.17) * 5), P4a)

    ' Each channel curves from the CB point to the matching panel point through a control point
    ' 0.5 to the right, and its arc length is stored.
    dpP0.X = P0.X + 0.5
    dpP0.Y = P0.Y
    DrawBoningCenterCurve(P0, dpP0, P0a)
    udtLength.Length1 = LENGTHOFARC(P0, dpP0, P0a)
    dpP0.X = P1.X + 0.5
    dpP0.Y = P1.Y
    DrawBoningCenterCurve(P1, dpP0, P1a)
    udtLength.Length2 = LENGTHOFARC(P1, dpP0, P1a)
    ' Width1 is the spacing between the first two channels along the CB line.
    udtLength.Width1 = LINELENGTH(P0, P1)
    dpP0.X = P2.X + 0.5
    dpP0.Y = P2.Y
    DrawBoningCenterCurve(P2, dpP0, P2a)
    udtLength.Length3 = LENGTHOFARC(P2, dpP0, P2a)
    dpP0.X = P3.X + 0.5
    dpP0.Y = P3.Y
    DrawBoningCenterCurve(P3, dpP0, P3a)
    udtLength.Length4 = LENGTHOFARC(P3, dpP0, P3a)
    ' The last channel starts Width2 up from the CB hem, matching the fifth panel point's distance
    ' above its hem. This keeps the lowest channel parallel to the hem.
    udtLength.Width2 = LINELENGTH(P4a, BCenterHem)
    Locate(CbHem, CbWaistPt, udtLength.Width2, P5)
    dpP0.X = P5.X + 0.5
    dpP0.Y = P5.Y
    DrawBoningCenterCurve(P5, dpP0, P4a)
    udtLength.Length5 = LENGTHOFARC(P5, dpP0, P4a)
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.UBack, colUBack, True) 'Make Seams
    If udtSetting.SeamAll > 0 Then AddSeams(LayerConstant.USBack, colUSBack, True) 'Make Seams

    'Name the Pieces
    ' ^Name Piece
    dpP0.X = -(gdBodyWidth - 1)
    dpP0.Y = CbWaistPt.Y - 4
    gsPieceName = "Back"
    DrawText(dpP0, LayerConstant.UBack)

    dpP0.X = RDart1.X + 2
    dpP0.Y = RDart1.Y - 4
    gsPieceName = "Side Back"
    DrawText(dpP0, LayerConstant.USBack)

    ' ^Separate Pieces
    dpP0.X = -(FHip + (udtSetting.HemFlare * 2))
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.USBack, dpP0)

    dpP0.X = dpP0.X - 23
    dpP0.Y = 0.0
    SeparatePieces(LayerConstant.UBack, dpP0)

    ' Combines the front hemline from GoredPetticoatSkirtFront with this back hemline.
    gdRuffleLength = gdFHemline + gdBHemline
  End Sub
  '
  '*********************** Dirndl Petticoat Page 103 **************************
  Friend Sub DirndlPetticoat()
    Dim HipDep As Double = 0.0

    ' The piece is a plain rectangle: the waist times SkirtGathers, halved. SkirtGathers 2 with
    ' WaistCir 28 gives a width of 28.
    HipDep = udtSetting.SkirtGathers * udtMeas.WaistCir / 2

    CfWaistPt.X = 0.0
    ' The hem lies on y = 0 and the waist on y = FinLength, so the heights below are measured up
    ' from the hem.
    CfWaistPt.Y = udtSetting.FinLength   ' ^Locate WCF

    CbWaistPt.X = -HipDep
    CbWaistPt.Y = CfWaistPt.Y   ' ^Locate WCB

    CfHem.X = 0.0
    CfHem.Y = 0.0  ' &Locate HCF

    CbHem.X = -HipDep
    CbHem.Y = 0.0   ' &Locate HCB

    GetLayer(iLayerNum, colLayerColor, 1)
    ' Each waist length is a quarter of the eased waist, whatever the gathered width is.
    gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
    gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
    DrawDirndlSkirtFrontCasing(CfWaistPt, CbWaistPt, FSideHip)

    Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
    RectangleMarking(dpP0)
    AddLineBP(CfWaistPt, CfHem)
    AddLineBP(CbWaistPt, CbHem)
    AddLineBP(CfHem, CbHem)

    ' The ruffle runs along the full hem width, which equals HipDep.
    gdRuffleLength = LINELENGTH(CfHem, CbHem)

    dpP0.X = CbWaistPt.X
    dpP0.Y = udtSetting.FinLength * 0.5
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawBoningCenter(dpP0, dpP1)
    dpP0.X = CbWaistPt.X
    dpP0.Y = (udtSetting.FinLength * 0.5) - 2.0
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawMarkings(dpP0, dpP1)
    dpP0.X = CbWaistPt.X
    dpP0.Y = (udtSetting.FinLength * 0.5) - 4.0
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawBoningCenter(dpP0, dpP1)

    dpP0.X = CbWaistPt.X
    dpP0.Y = udtSetting.FinLength * 0.33
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawBoningCenter(dpP0, dpP1)
    dpP0.X = CbWaistPt.X
    dpP0.Y = (udtSetting.FinLength * 0.33) - 2.0
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawMarkings(dpP0, dpP1)
    dpP0.X = CbWaistPt.X
    dpP0.Y = (udtSetting.FinLength * 0.33) - 4.0
    dpP1.X = CfWaistPt.X
    dpP1.Y = dpP0.Y
    DrawBoningCenter(dpP0, dpP1)
    ' ^Name Piece
    dpP0.X = -4.0
    dpP0.Y = CfWaistPt.Y - 4.0
    gsPieceName = "Dirndl"
    ' The label goes on the LFront layer, but the seams are added on the layer picked by GetLayer.
    DrawStyleText(dpP0, LayerConstant.LFront)

    'make seams
    If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, colLayerColor, True)
  End Sub
  '*********** End Of Dirndl *********
End Module
