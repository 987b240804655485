Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Flat collars the pattern screens call by name: collars that lie on the garment, drafted from the
''' front and back neckline. The neck edge is as long as the neckline it is sewn to (gdBNeckLength
''' from centre back to the shoulder, then gdFNeckLength to centre front, as CalcNeckLength left
''' them from the bodice last drafted). As in 010's FlatCollar, the front and back shoulders are laid
''' together with 0.75 overlap at the shoulder point, so the neck edge turns through a half circle
''' less that overlap angle. Each name gives the outer edge its shape; the centre back lies on the
''' fold, the shoulder and centre front are marked, and the piece is named, given its grainline and
''' seams on the collar layer.
''' </summary>
Module modDraftFlatCollars

    Private Const FLAT_OVERLAP As Double = 0.75

    Friend Sub CrossOverCollar()
        DraftFlatCollar("Cross Over Collar", "CrossOver", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub DartedCollar()
        DraftFlatCollar("Darted Collar", "Darted", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub FlatCollar()
        DraftFlatCollar("Flat Collar", "Flat", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub FlounceCollar()
        DraftFlatCollar("Flounce Collar", "Flat", NonZero(udtSetting.CollarWidth, 3), 1.5 * Math.PI)
    End Sub

    Friend Sub GatheredCollar()
        DraftCollarStrip("Gathered Collar", 1.5, NonZero(udtSetting.CollarWidth, 3), False)
    End Sub

    Friend Sub ItalianCollar()
        DraftFlatCollar("Italian Collar", "Pointed", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub MockFlatCollar()
        DraftFlatCollar("Mock Flat Collar", "Flat", NonZero(udtSetting.CollarWidth, 3) / 2, FlatTurn())
    End Sub

    Friend Sub PeterPanCollar()
        DraftFlatCollar("Peter Pan Collar", "PeterPan", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub RuffleCollar()
        DraftCollarStrip("Ruffle Collar", 2, NonZero(udtSetting.CollarWidth, 3), False)
    End Sub

    Friend Sub SailorCollar()
        DraftFlatCollar("Sailor Collar", "Sailor", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub SailorInsetCollar()
        DraftFlatCollar("Sailor Inset Collar", "SailorInset", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub SquareCollar()
        DraftFlatCollar("Square Collar", "Square", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub SquareNeckCollar()
        DraftFlatCollar("Square Neck Collar", "SquareNeck", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub TriangleDrapeCollar()
        DraftFlatCollar("Triangle Drape Collar", "Triangle", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    Friend Sub VNeckCollar()
        DraftFlatCollar("V Neck Collar", "Vee", NonZero(udtSetting.CollarWidth, 3), FlatTurn())
    End Sub

    ''' <summary>
    ''' The angle the neck edge of a flat collar turns through: a half turn less the 0.75 shoulder
    ''' overlap taken as an angle over the front shoulder length (5 when no bodice is drafted).
    ''' </summary>
    Private Function FlatTurn() As Double
        Dim dShLth As Double = LINELENGTH(gdpFNeckPt, gdpFShldPt)
        If dShLth < 1 Then dShLth = 5
        Return Math.PI - FLAT_OVERLAP / dShLth
    End Function

    ''' <summary>
    ''' The front and back neck lengths the collar is sewn to; dLength above 0 gives a neckline of
    ''' that length shared equally. With no bodice drafted yet, half the neck, 0.6 of it in front.
    ''' </summary>
    Private Sub GetNeckLengths(ByVal dLength As Double, ByRef dFront As Double, ByRef dBack As Double)
        dFront = gdFNeckLength
        dBack = gdBNeckLength
        If dLength > 0 Then
            dFront = dLength / 2
            dBack = dLength / 2
        ElseIf dFront <= 0 Or dBack <= 0 Then
            dFront = NonZero(udtMeas.NeckCir, 14) / 2 * 0.6
            dBack = NonZero(udtMeas.NeckCir, 14) / 2 * 0.4
        End If
    End Sub

    ''' <summary>
    ''' The point dRadial out from and dAhead along (towards centre front) the circle about the
    ''' origin at dAngle from dpP0.
    ''' </summary>
    Private Function Offset(ByVal dpP0 As Point2d, ByVal dAngle As Double, ByVal dRadial As Double, ByVal dAhead As Double) As Point2d
        Dim P As Point2d
        P.X = dpP0.X + dRadial * Math.Cos(dAngle) + dAhead * Math.Sin(dAngle)
        P.Y = dpP0.Y + dRadial * Math.Sin(dAngle) - dAhead * Math.Cos(dAngle)
        Return P
    End Function

    Private Function ArcPoint(ByVal dRadius As Double, ByVal dAngle As Double) As Point2d
        Return Offset(Origin(0, 0), dAngle, dRadius, 0)
    End Function

    ''' <summary>
    ''' Drafts a flat collar named sName dWidth wide whose neck edge turns through dTurn about the
    ''' origin: centre back at the top on the y axis, the edge running clockwise to centre front.
    ''' sShape shapes the outer edge: Flat (even width, square front), PeterPan and Round (front
    ''' corner rounded over one and two collar widths), Square (front corner squared out ahead),
    ''' SquareNeck (outer edge square about the neck), Pointed (front drawn to a point), CrossOver
    ''' (front carried on past centre front to cross), Vee (tapering from the shoulder to a point at
    ''' centre front), Triangle (back drawn to a point at centre back, tapering to the front),
    ''' Sailor and SailorInset (square back falling to the shoulder, tapering to the front, the inset
    ''' ending blunt at half width), Darted (a dart at mid-back and mid-front of the neck edge),
    ''' VeeClover, VeeNotched, VeeStar and VeeWing (the vee with two lobes, a shoulder notch, star
    ''' points or a wing at the shoulder). With dTurn above a half turn (a flounce) centre back is a
    ''' seam rather than a fold.
    ''' </summary>
    Private Sub DraftFlatCollar(ByVal sName As String, ByVal sShape As String, ByVal dWidth As Double, ByVal dTurn As Double, Optional ByVal dLength As Double = 0)
        Dim dFront, dBack, dIntake, dRadius, dOuter, dShld, dCF, dStep As Double
        Dim CbNeckPt, CbStylePt, ShldNeckPt, ShldStylePt, CfNeckPt, CfStylePt, P0, P1, P2 As Point2d
        Dim lEHandle As Long = -1
        Dim j As Integer
        Try
            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)

            GetNeckLengths(dLength, dFront, dBack)
            ' A darted neck edge is longer by its two darts, so it is the neckline's length when they are sewn.
            If sShape = "Darted" Then dIntake = 0.5
            dRadius = (dFront + dBack + 2 * dIntake) / dTurn
            dOuter = dRadius + dWidth
            dShld = Math.PI / 2 - (dBack + dIntake) / dRadius
            dCF = Math.PI / 2 - dTurn
            CbNeckPt = ArcPoint(dRadius, Math.PI / 2)
            CbStylePt = ArcPoint(dOuter, Math.PI / 2)
            ShldNeckPt = ArcPoint(dRadius, dShld)
            ShldStylePt = ArcPoint(dOuter, dShld)
            CfNeckPt = ArcPoint(dRadius, dCF)
            CfStylePt = ArcPoint(dOuter, dCF)

            'neck edge
            If dIntake > 0 Then
                P0 = CbNeckPt
                For j = 1 To 2
                    ' Each dart sits at the middle of its neckline, half the collar deep.
                    If j = 1 Then dStep = dBack / 2 Else dStep = dBack + 2 * dIntake + dFront / 2
                    P1 = ArcPoint(dRadius, Math.PI / 2 - (dStep - dIntake) / dRadius)
                    P2 = ArcPoint(dRadius, Math.PI / 2 - (dStep + dIntake) / dRadius)
                    AddArcBP(P0, ArcPoint(dRadius, (Math.Atan2(P0.Y, P0.X) + Math.Atan2(P1.Y, P1.X)) / 2), P1)
                    AddLineBP(P1, ArcPoint(dRadius + dWidth / 2, Math.PI / 2 - dStep / dRadius))
                    AddLineBP(ArcPoint(dRadius + dWidth / 2, Math.PI / 2 - dStep / dRadius), P2)
                    P0 = P2
                Next
                AddArcBP(P0, ArcPoint(dRadius, (Math.Atan2(P0.Y, P0.X) + dCF) / 2), CfNeckPt)
            Else
                AddArcBP(CbNeckPt, ArcPoint(dRadius, Math.PI / 2 - dTurn / 2), CfNeckPt)
            End If
            FilledRectangleMarking(ShldNeckPt)
            DrawDiamondMarking(CfNeckPt)

            'outer edge
            Select Case sShape
                Case "Flat", "Darted"
                    AddArcBP(CbStylePt, ArcPoint(dOuter, Math.PI / 2 - dTurn / 2), CfStylePt)
                    AddLineBP(CfStylePt, CfNeckPt)
                Case "PeterPan", "Round", "Square"
                    If sShape = "Round" Then dStep = 2 * dWidth Else dStep = dWidth
                    P0 = ArcPoint(dOuter, dCF + dStep / dOuter)
                    AddArcBP(CbStylePt, ArcPoint(dOuter, (Math.PI / 2 + dCF + dStep / dOuter) / 2), P0)
                    If sShape = "Square" Then
                        P1 = Offset(CfStylePt, dCF, 0, dWidth / 2)
                        AddLineBP(P0, P1)
                        AddLineBP(P1, CfNeckPt)
                    Else
                        LocateMid(P0, CfNeckPt, P1)
                        Locate(CfStylePt, P1, LINELENGTH(CfStylePt, P1) * 0.4, P1)
                        AddArcBP(P0, P1, CfNeckPt)
                    End If
                Case "SquareNeck"
                    P0.X = dOuter : P0.Y = dOuter
                    P1.X = dOuter : P1.Y = CfStylePt.Y
                    AddLineBP(CbStylePt, P0)
                    AddLineBP(P0, P1)
                    AddLineBP(P1, CfStylePt)
                    AddLineBP(CfStylePt, CfNeckPt)
                Case "Pointed", "CrossOver"
                    AddArcBP(CbStylePt, ArcPoint(dOuter, Math.PI / 2 - dTurn / 2), CfStylePt)
                    If sShape = "Pointed" Then
                        P0 = Offset(CfNeckPt, dCF, dWidth / 2, dWidth)
                        AddLineBP(CfStylePt, P0)
                        AddLineBP(P0, CfNeckPt)
                    Else
                        P0 = Offset(CfStylePt, dCF, 0, dWidth)
                        P1 = Offset(CfNeckPt, dCF, 0, dWidth)
                        AddLineBP(CfStylePt, P0)
                        AddLineBP(P0, P1)
                        AddLineBP(P1, CfNeckPt)
                    End If
                Case Else
                    ' The vee, triangle and sailor shapes: the back and shoulder as each name has
                    ' them, ending at P0, then a taper to centre front.
                    P0 = ShldStylePt
                    Select Case sShape
                        Case "Triangle"
                            CbStylePt.Y = dRadius + 2 * dWidth
                            AddLineBP(CbStylePt, ShldStylePt)
                        Case "Sailor", "SailorInset"
                            CbStylePt.Y = dRadius + 2.5 * dWidth
                            P1.X = ShldNeckPt.X + dWidth : P1.Y = CbStylePt.Y
                            P0.X = P1.X : P0.Y = ShldNeckPt.Y
                            AddLineBP(CbStylePt, P1)
                            AddLineBP(P1, P0)
                        Case "VeeClover"
                            P1 = ArcPoint(dOuter - dWidth / 4, (Math.PI / 2 + dShld) / 2)
                            AddArcBP(CbStylePt, ArcPoint(dOuter + dWidth / 4, (3 * Math.PI / 2 + dShld) / 4), P1)
                            AddArcBP(P1, ArcPoint(dOuter + dWidth / 4, (Math.PI / 2 + 3 * dShld) / 4), ShldStylePt)
                        Case "VeeStar"
                            dStep = (Math.PI / 2 - dShld) / 4
                            P1 = CbStylePt
                            For j = 1 To 4
                                P2 = ArcPoint(dOuter + dWidth / 3, Math.PI / 2 - (j - 0.5) * dStep)
                                AddLineBP(P1, P2)
                                P1 = ArcPoint(dOuter, Math.PI / 2 - j * dStep)
                                AddLineBP(P2, P1)
                            Next
                        Case Else
                            AddArcBP(CbStylePt, ArcPoint(dOuter, (Math.PI / 2 + dShld) / 2), ShldStylePt)
                    End Select
                    Select Case sShape
                        Case "VeeNotched"
                            ' A notch cut a third of the width into the edge just past the shoulder.
                            P1 = ArcPoint(dOuter - dWidth / 3, dShld - 0.5 / dOuter)
                            P0 = Offset(ShldStylePt, dShld, 0, 1)
                            AddLineBP(ShldStylePt, P1)
                            AddLineBP(P1, P0)
                        Case "VeeWing"
                            ' The wing stands out half a width beyond the edge at the shoulder.
                            P0 = Offset(ShldStylePt, dShld, dWidth / 2, dWidth / 2)
                            AddLineBP(ShldStylePt, P0)
                    End Select
                    P1 = ArcPoint(dRadius + dWidth / 2, (dShld + dCF) / 2)
                    If sShape = "SailorInset" Then
                        ' The inset fills the front, so the collar ends at half its width.
                        P2 = ArcPoint(dRadius + dWidth / 2, dCF)
                        P1 = ArcPoint(dRadius + dWidth * 0.75, (dShld + dCF) / 2)
                        AddArcBP(P0, P1, P2)
                        AddLineBP(P2, CfNeckPt)
                    Else
                        AddArcBP(P0, P1, CfNeckPt)
                    End If
            End Select

            'centre back
            If dTurn > Math.PI Then
                AddLineBP(CbNeckPt, CbStylePt)
                P0.X = 0.125 : P0.Y = CbNeckPt.Y + 0.25
                DrawCBText(P0)
            Else
                P0.X = 0 : P0.Y = CbNeckPt.Y - udtSetting.SeamAll
                P1.X = 0 : P1.Y = CbStylePt.Y + udtSetting.SeamAll
                DrawCB(P0, P1)
                gActiveCAD.Last(lEHandle)
                SetMirrorLineXData(lEHandle)
                P0.X = 0.125 : P0.Y = CbNeckPt.Y + dWidth / 2
                DrawPlaceOnFoldText(P0, gdRAngle)
            End If

            'grainline, text, seams
            P0.X = Math.Min(0.75, dWidth / 4) : P0.Y = dRadius + dWidth * 0.2
            P1.X = P0.X : P1.Y = dRadius + dWidth * 0.8
            DrawGrainline(P0, P1)
            gsPieceName = sName
            DrawText(ArcPoint(dRadius + dWidth / 3, Math.PI / 2 - dTurn / 3), 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a straight collar strip named sName dWidth wide whose neck edge is dRatio times the
    ''' neckline, to be gathered (or, with bPleats, laid in pleats: two fold lines for each inch of
    ''' neckline) to it. Centre back is on the fold; the shoulder and centre front are marked at
    ''' dRatio times their neckline lengths.
    ''' </summary>
    Private Sub DraftCollarStrip(ByVal sName As String, ByVal dRatio As Double, ByVal dWidth As Double, ByVal bPleats As Boolean)
        Dim dFront, dBack, dLength As Double
        Dim CbNeckPt, CbStylePt, CfNeckPt, CfStylePt, P0, P1 As Point2d
        Dim lEHandle As Long = -1
        Dim j As Integer
        Try
            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)

            GetNeckLengths(0, dFront, dBack)
            dLength = (dFront + dBack) * dRatio
            CbNeckPt = Origin(0, 0)
            CbStylePt = Origin(0, dWidth)
            CfNeckPt = Origin(dLength, 0)
            CfStylePt = Origin(dLength, dWidth)
            AddLineBP(CbNeckPt, CfNeckPt)
            AddLineBP(CfNeckPt, CfStylePt)
            AddLineBP(CfStylePt, CbStylePt)
            FilledRectangleMarking(Origin(dBack * dRatio, 0))
            DrawDiamondMarking(CfNeckPt)
            If bPleats Then
                For j = 1 To Int(dFront + dBack)
                    DrawNotch(Origin((j - 1) * dRatio + 1, 0), Origin((j - 1) * dRatio + 1, dWidth))
                    DrawNotch(Origin((j - 1) * dRatio + 2, 0), Origin((j - 1) * dRatio + 2, dWidth))
                Next
            End If

            P0.X = 0 : P0.Y = -udtSetting.SeamAll
            P1.X = 0 : P1.Y = dWidth + udtSetting.SeamAll
            DrawCB(P0, P1)
            gActiveCAD.Last(lEHandle)
            SetMirrorLineXData(lEHandle)
            DrawPlaceOnFoldText(Origin(0.125, dWidth / 2), gdRAngle)

            DrawGrainline(Origin(0.5, dWidth * 0.2), Origin(0.5, dWidth * 0.8))
            gsPieceName = sName
            DrawText(Origin(dLength * 0.3, dWidth / 2), 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
