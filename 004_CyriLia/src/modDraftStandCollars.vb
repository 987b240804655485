Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Stand, band and shirt collars, ties, cowls, hoods and the knit cuff the pattern screens call by
''' name. Each collar is drafted on the collar layer (116) from the neckline it is sewn to: half
''' the collar runs from centre back along the back neck (gdBNeckLength, shoulder notch) and the
''' front neck (gdFNeckLength, centre front diamond), with the shape its name gives at the free
''' end and the other end cut on the fold. Bands cut on the straight, knit bands and the cuff are
''' strips folded along their length. When no neckline has been drafted yet the neck lengths come
''' from the neck measurement.
''' </summary>
Module modDraftStandCollars

    ''' <summary>
    ''' Returns the back and front neck lengths of half the neckline: those CalcNeckLength left in
    ''' gdBNeckLength/gdFNeckLength, or else two and three tenths of half the neck measurement.
    ''' </summary>
    Private Sub StandNeckLengths(ByRef dBack As Double, ByRef dFront As Double)
        dBack = gdBNeckLength
        dFront = gdFNeckLength
        If dBack <= 0 Or dFront <= 0 Then
            dBack = NonZero(udtMeas.NeckCir, 14) / 2 * 0.4
            dFront = NonZero(udtMeas.NeckCir, 14) / 2 * 0.6
        End If
    End Sub

    ''' <summary>
    ''' Adds the edge from dpP0 through dpP1 to dpP2: an arc, or a line when the three points lie
    ''' on one line.
    ''' </summary>
    Private Sub AddStandEdge(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        If Math.Abs((dpP1.X - dpP0.X) * (dpP2.Y - dpP0.Y) - (dpP1.Y - dpP0.Y) * (dpP2.X - dpP0.X)) < 0.000001 Then
            AddLineBP(dpP0, dpP2)
        Else
            AddArcBP(dpP0, dpP1, dpP2)
        End If
    End Sub

    ''' <summary>
    ''' Drafts half a stand or fall collar on layer 116, dWidth deep, its lower edge dYOffset up.
    ''' The neck edge runs straight from centre back for the back neck length to the shoulder
    ''' notch, then curves up dRise over the front neck length to the centre front. sEnd shapes
    ''' the free end (see DrawStandEnd; dPoint is the point angle in degrees, or a tie's length);
    ''' the other end is cut on the fold: centre back, or centre front when bOpenBack, the collar
    ''' then opening at the back. Returns the centre front neck point.
    ''' </summary>
    Private Function DraftStandPiece(ByVal sName As String, ByVal sEnd As String, ByVal bOpenBack As Boolean, ByVal dWidth As Double, ByVal dRise As Double, ByVal dYOffset As Double, Optional ByVal dPoint As Double = 0) As Point2d
        Dim CbNeck, ShNeck, CfNeck, CbTop, ShTop, CfTop, dpThrough, dpP0, dpP1 As Point2d
        Dim dBack, dFront As Double
        Try
            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)
            StandNeckLengths(dBack, dFront)

            'neck edge
            CbNeck = Origin(0, dYOffset)
            ShNeck = Origin(dBack, dYOffset)
            dpThrough = Origin(dBack + 0.25, dYOffset)
            If dRise > 0 Then
                dpP0 = Origin(dBack + dFront + 1, dYOffset + dRise)
                LocatePtArc(ShNeck, dpThrough, dpP0, dFront, CfNeck)
            Else
                CfNeck = Origin(dBack + dFront, dYOffset)
            End If
            AddLineBP(CbNeck, ShNeck)
            AddStandEdge(ShNeck, dpThrough, CfNeck)

            'ends: one shaped, one on the fold, the fold line running a seam allowance past both edges
            CbTop = Origin(0, dYOffset + dWidth)
            ShTop = Origin(dBack, dYOffset + dWidth)
            CfTop = Origin(CfNeck.X - dRise, CfNeck.Y + dWidth)
            If bOpenBack Then
                CbTop = DrawStandEnd(CbNeck, CbTop, -1, sEnd, dPoint)
                Locate(CfNeck, CfTop, -udtSetting.SeamAll, dpP0)
                Locate(CfTop, CfNeck, -udtSetting.SeamAll, dpP1)
                DrawCF(dpP0, dpP1)
                dpP0 = Origin(CfNeck.X - 0.375, CfNeck.Y + dWidth / 2)
                DrawPlaceOnFoldText(dpP0, gdRAngle)
            Else
                CfTop = DrawStandEnd(CfNeck, CfTop, 1, sEnd, dPoint)
                dpP0 = Origin(0, dYOffset - udtSetting.SeamAll)
                dpP1 = Origin(0, dYOffset + dWidth + udtSetting.SeamAll)
                DrawCB(dpP0, dpP1)
                dpP0 = Origin(0.125, dYOffset + dWidth / 2)
                DrawPlaceOnFoldText(dpP0, gdRAngle)
            End If

            'outer edge
            AddLineBP(CbTop, ShTop)
            dpThrough = Origin(dBack + 0.25, ShTop.Y)
            AddStandEdge(ShTop, dpThrough, CfTop)

            FilledRectangleMarking(ShNeck)
            DrawDiamondMarking(CfNeck)
            dpP0 = Origin(dBack / 2, dYOffset + dWidth * 0.3)
            dpP1 = Origin(dBack + dFront / 2, dYOffset + dWidth * 0.3)
            DrawGrainline(dpP0, dpP1)
            dpP0 = Origin(1, dYOffset + dWidth * 0.6)
            gsPieceName = sName
            DrawText(dpP0, 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
        Return CfNeck
    End Function

    ''' <summary>
    ''' Draws a collar's free end from its neck point dpNeck to its outer edge, iDir 1 at centre
    ''' front and -1 at centre back, and returns where the outer edge meets it. Square runs
    ''' straight across; Slant leans out half the width (a band cut on with the bodice); Round
    ''' curves the whole end back half the width; Corner rounds only the outer corner; Extension
    ''' adds the button extension past the centre line (as the plackets take it) with a rounded
    ''' end; Point runs CollarPoint out at dPoint degrees to the collar point; Wing adds the turned
    ''' down wing with its fold line; Tie carries the neck and outer edges on dPoint further as a
    ''' tie with a slanted end.
    ''' </summary>
    Private Function DrawStandEnd(ByVal dpNeck As Point2d, ByVal dpTop As Point2d, ByVal iDir As Integer, ByVal sEnd As String, ByVal dPoint As Double) As Point2d
        Dim dpA, dpB, dpM As Point2d
        Dim dWidth As Double = LINELENGTH(dpNeck, dpTop)
        Dim dLength As Double = NonZero(udtSetting.CollarPoint, 3)
        Dim dExtension As Double
        Select Case sEnd
            Case "Slant"
                dpB = Origin(dpTop.X + iDir * dWidth / 2, dpTop.Y)
                AddLineBP(dpNeck, dpB)
                Return dpB
            Case "Round"
                dpB = Origin(dpTop.X - iDir * dWidth / 2, dpTop.Y)
                dpM = Origin((dpNeck.X + dpTop.X) / 2 + iDir * dWidth * 0.15, (dpNeck.Y + dpTop.Y) / 2)
                AddArcBP(dpNeck, dpM, dpB)
                Return dpB
            Case "Corner"
                Locate(dpNeck, dpTop, dWidth * 2 / 3, dpA)
                dpB = Origin(dpTop.X - iDir * dWidth / 3, dpTop.Y)
                dpM = Origin((dpTop.X + (dpA.X + dpB.X) / 2) / 2, (dpTop.Y + (dpA.Y + dpB.Y) / 2) / 2)
                AddLineBP(dpNeck, dpA)
                AddArcBP(dpA, dpM, dpB)
                Return dpB
            Case "Extension"
                If udtSetting.ButtonWidth < 0.75 Then dExtension = 0.25 Else dExtension = 0.5
                dExtension = udtSetting.ButtonWidth / 2 + dExtension
                dpA = Origin(dpNeck.X + iDir * dExtension, dpNeck.Y)
                dpM = Origin(dpA.X, dpA.Y + dWidth / 2)
                AddLineBP(dpNeck, dpA)
                AddArcBP(dpA, dpM, dpTop)
                DrawCF(dpNeck, dpTop)
                Return dpTop
            Case "Point"
                dpB = Origin(dpNeck.X + iDir * dLength * Math.Sin(DEG2RAD(dPoint)), dpNeck.Y + dLength * Math.Cos(DEG2RAD(dPoint)))
                AddLineBP(dpNeck, dpB)
                Return dpB
            Case "Wing"
                Locate(dpNeck, dpTop, dWidth * 0.4, dpA)
                dpB = Origin(dpTop.X + iDir * dLength / 2, dpNeck.Y + dWidth * 0.2)
                AddLineBP(dpNeck, dpA)
                AddLineBP(dpA, dpB)
                AddLineBP(dpB, dpTop)
                dpM = Origin(dpTop.X - iDir * dLength / 2, dpTop.Y)
                DrawMarkings(dpA, dpM)
                Return dpTop
            Case "Tie"
                dpA = Origin(dpNeck.X + iDir * dPoint, dpNeck.Y)
                dpB = Origin(dpTop.X + iDir * (dPoint - dWidth), dpTop.Y)
                AddLineBP(dpNeck, dpA)
                AddLineBP(dpA, dpB)
                AddLineBP(dpB, dpTop)
                DrawMarkings(dpNeck, dpTop)
                Return dpTop
            Case Else
                AddLineBP(dpNeck, dpTop)
                Return dpTop
        End Select
    End Function

    ''' <summary>
    ''' Drafts a band dLength long cut double its finished width dFinished on layer 116 and folded
    ''' along the marked centre line. dFlare brings both ends out to a point on the fold (a vee
    ''' band's mitre, a cowl's drape); bBias slants both ends the same way for a bias strip. The
    ''' shoulder notches go dShoulder each side of the middle (none when 0); the centre front
    ''' diamond goes in the middle when bFrontMiddle, else at both ends of the neck edge.
    ''' </summary>
    Private Sub DraftKnitStrip(ByVal sName As String, ByVal dLength As Double, ByVal dFinished As Double, ByVal dFlare As Double, ByVal bBias As Boolean, ByVal dShoulder As Double, ByVal bFrontMiddle As Boolean)
        Dim P0, P1, P2, P3, PL, PR, dpP0, dpP1 As Point2d
        Dim dHeight As Double
        Try
            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)
            dHeight = dFinished * 2
            P0 = Origin(0, 0)
            P1 = Origin(dLength, 0)
            P2 = Origin(dLength, dHeight)
            P3 = Origin(0, dHeight)
            If bBias Then
                P2.X = P2.X + dHeight
                P3.X = P3.X + dHeight
            End If
            PL = Origin((P0.X + P3.X) / 2 - dFlare, dFinished)
            PR = Origin((P1.X + P2.X) / 2 + dFlare, dFinished)
            AddLineBP(P0, P1)
            AddLineBP(P2, P3)
            If dFlare > 0 Then
                AddLineBP(P1, PR)
                AddLineBP(PR, P2)
                AddLineBP(P3, PL)
                AddLineBP(PL, P0)
            Else
                AddLineBP(P1, P2)
                AddLineBP(P3, P0)
            End If
            DrawMarkings(PL, PR)

            If bFrontMiddle Then
                dpP0 = Origin(dLength / 2, 0)
                DrawDiamondMarking(dpP0)
            Else
                DrawDiamondMarking(P0)
                DrawDiamondMarking(P1)
            End If
            If dShoulder > 0 Then
                dpP0 = Origin(dLength / 2 - dShoulder, 0)
                FilledRectangleMarking(dpP0)
                dpP0.X = dLength / 2 + dShoulder
                FilledRectangleMarking(dpP0)
            End If
            dpP0 = Origin(dLength / 4, dHeight * 0.2)
            dpP1 = Origin(dLength / 4, dHeight * 0.8)
            DrawGrainline(dpP0, dpP1)
            dpP0 = Origin(dLength / 4 + 0.5, dHeight * 0.6)
            gsPieceName = sName
            DrawText(dpP0, 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a hood side on layer 116 in the form of the historic hoods: the back neck straight
    ''' from centre back to the shoulder notch, the front neck curving down 1.25 over the front
    ''' neck length to the centre front, the face edge straight up for three quarters of the back
    ''' length. Fitted rounds the back from halfway across the crown and marks the casing; Draped
    ''' runs the crown straight back to a point and curves the back seam up to it; Sport rounds
    ''' the back as Fitted and adds a turned back face band one unit wide.
    ''' </summary>
    Private Sub DraftHoodPiece(ByVal sName As String, ByVal sShape As String)
        Dim CbNeck, ShNeck, CfNeck, CfTop, dpP0, dpP1, dpP2 As Point2d
        Dim dBack, dFront, dLength As Double
        Try
            gActiveCAD.SetLayer(-1, 116)
            gActiveCAD.SetColor(-1, colUCollar)
            StandNeckLengths(dBack, dFront)
            dLength = NonZero(udtMeas.Cb, 16) * 0.75

            'neck
            CbNeck = Origin(0, 0)
            ShNeck = Origin(dBack, 0)
            AddLineBP(CbNeck, ShNeck)
            FilledRectangleMarking(ShNeck)
            dpP1 = Origin(dBack + 0.25, 0)
            dpP2 = Origin(dFront + dBack, -1.25)
            If sShape = "Draped" Then dpP2.X = dpP2.X + 3
            LocatePtArc(ShNeck, dpP1, dpP2, dFront, CfNeck)
            AddArcBP(ShNeck, dpP1, CfNeck)
            DrawDiamondMarking(CfNeck)

            'face edge
            CfTop = Origin(CfNeck.X, dLength)
            If sShape = "Sport" Then
                DrawMarkings(CfNeck, CfTop)
                CfNeck.X = CfNeck.X + 1
                CfTop.X = CfTop.X + 1
                dpP0 = Origin(CfNeck.X - 1, CfNeck.Y)
                AddLineBP(dpP0, CfNeck)
            End If
            AddLineBP(CfNeck, CfTop)

            'crown and back
            If sShape = "Draped" Then
                dpP0 = Origin(-dLength, dLength)
                AddLineBP(CfTop, dpP0)
                dpP1 = Origin(-0.125, 0.25)
                AddArcBP(CbNeck, dpP1, dpP0)
            Else
                dpP0 = Origin(dBack + dFront, dLength)
                dpP0.X = dpP0.X / 2
                AddLineBP(CfTop, dpP0)
                dpP1 = Origin(dpP0.X - 0.25, dLength)
                dpP2 = Origin(-0.5, dLength / 2)
                AddArcBP(dpP0, dpP1, dpP2)
                dpP1 = Origin(0, 0.25)
                AddArcBP(CbNeck, dpP1, dpP2)
                If sShape = "Fitted" Then
                    dpP0 = Origin(CfNeck.X - 0.5, CfNeck.Y + 2)
                    CircleMarking(dpP0)
                End If
            End If

            dpP0 = Origin(dBack, dLength * 0.3)
            dpP1 = Origin(dBack, dLength * 0.7)
            DrawGrainline(dpP0, dpP1)
            dpP0 = Origin(4, dLength / 2)
            gsPieceName = sName
            DrawText(dpP0, 116)
            If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The whole neck edge, both halves of the back and front neck.
    ''' </summary>
    Private Function StandNeckEdge() As Double
        Dim dBack, dFront As Double
        StandNeckLengths(dBack, dFront)
        Return (dBack + dFront) * 2
    End Function

    ''' <summary>
    ''' How much of a band dLength long, laid round the whole neck, the front neck (bFront) or
    ''' the back neck takes on each side.
    ''' </summary>
    Private Function StandNeckShare(ByVal dLength As Double, ByVal bFront As Boolean) As Double
        Dim dBack, dFront As Double
        StandNeckLengths(dBack, dFront)
        If bFront Then Return dLength * dFront / (2 * (dBack + dFront))
        Return dLength * dBack / (2 * (dBack + dFront))
    End Function

    ''' <summary>
    ''' With no closure the band goes on whole: cut on the fold at centre front, seamed at centre back.
    ''' </summary>
    Friend Sub BandCollarForNoClosure()
        DraftStandPiece("Band Collar For No Closure", "Square", True, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    Friend Sub BandCollarOpenBack()
        DraftStandPiece("Band Collar Open Back", "Square", True, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    ''' <summary>
    ''' Bias binding for the whole neckline, folded in two, its ends cut on the bias.
    ''' </summary>
    Friend Sub BindingCollar()
        Dim dLength As Double = StandNeckEdge()
        DraftKnitStrip("Binding Collar", dLength, NonZero(udtSetting.CollarWidth, 0.5), 0, True, StandNeckShare(dLength, True), True)
    End Sub

    ''' <summary>
    ''' The stand under a shirt collar (or a band with a closure), at most 1.25 deep, drafted below
    ''' the collar with the button extension past centre front.
    ''' </summary>
    Friend Sub CollarStand()
        Dim dStand As Double = Math.Min(NonZero(udtSetting.CollarWidth, 1.25), 1.25)
        DraftStandPiece("Collar Stand", "Extension", False, dStand, 0.5, -(dStand + 1.5))
    End Sub

    Friend Sub ConvertibleCollar()
        DraftStandPiece("Convertible Collar", "Point", False, NonZero(udtSetting.CollarWidth, 3), 0.375, 0, 20)
    End Sub

    ''' <summary>
    ''' A cowl is a tube for the whole neckline, folded in two, flaring out to the fold so it drapes.
    ''' </summary>
    Friend Sub CowlCollar()
        Dim dLength As Double = StandNeckEdge()
        DraftKnitStrip("Cowl Collar", dLength, NonZero(udtSetting.CollarWidth, 3) * 2, NonZero(udtSetting.CollarWidth, 3), False, StandNeckShare(dLength, True), True)
    End Sub

    Friend Sub CutOnBandCollar()
        DraftStandPiece("Cut On Band Collar", "Slant", False, NonZero(udtSetting.CollarWidth, 1.5), 0, 0)
    End Sub

    Friend Sub CutOnBandCollarOpenBack()
        DraftStandPiece("Cut On Band Collar Open Back", "Slant", True, NonZero(udtSetting.CollarWidth, 1.5), 0, 0)
    End Sub

    Friend Sub DrapedHood()
        DraftHoodPiece("Draped Hood", "Draped")
    End Sub

    Friend Sub FittedHood()
        DraftHoodPiece("Fitted Hood", "Fitted")
    End Sub

    ''' <summary>
    ''' An inset cowl fills the front neckline only, so it is as long as both front neck halves.
    ''' </summary>
    Friend Sub InsetCowlCollar()
        Dim dBack, dFront As Double
        StandNeckLengths(dBack, dFront)
        DraftKnitStrip("Inset Cowl Collar", dFront * 2, NonZero(udtSetting.CollarWidth, 3) * 2, NonZero(udtSetting.CollarWidth, 3) / 2, False, 0, True)
    End Sub

    ''' <summary>
    ''' Knit bands are the whole neck edge less the knit's stretch reduction, folded in two.
    ''' </summary>
    Friend Sub KnitBand()
        Dim dLength As Double = StandNeckEdge() * NonZero(udtSetting.StretchReduction, 0.9)
        DraftKnitStrip("Knit Band", dLength, NonZero(udtSetting.CollarWidth, 1), 0, False, StandNeckShare(dLength, True), True)
    End Sub

    Friend Sub MandarinCollar()
        DraftStandPiece("Mandarin Collar", "Round", False, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    Friend Sub MandarinCollarOpenBack()
        DraftStandPiece("Mandarin Collar Open Back", "Round", True, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    Friend Sub MockTurtleNeckCollar()
        Dim dLength As Double = StandNeckEdge() * NonZero(udtSetting.StretchReduction, 0.9)
        DraftKnitStrip("Mock Turtle Neck Collar", dLength, NonZero(udtSetting.CollarWidth, 2), 0, False, StandNeckShare(dLength, True), True)
    End Sub

    Friend Sub NehruCollar()
        DraftStandPiece("Nehru Collar", "Corner", False, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    Friend Sub NehruCollarOpenBack()
        DraftStandPiece("Nehru Collar Open Back", "Corner", True, NonZero(udtSetting.CollarWidth, 1.5), 0.5, 0)
    End Sub

    Friend Sub RibbingCollar()
        Dim dLength As Double = StandNeckEdge() * NonZero(udtSetting.StretchReduction, 0.9)
        DraftKnitStrip("Ribbing Collar", dLength, NonZero(udtSetting.CollarWidth, 1), 0, False, StandNeckShare(dLength, True), True)
    End Sub

    Friend Sub ShirtCollar()
        DraftStandPiece("Shirt Collar", "Point", False, NonZero(udtSetting.CollarWidth, 3), 0.25, 0, 30)
    End Sub

    Friend Sub SportCollar()
        DraftStandPiece("Sport Collar", "Point", False, NonZero(udtSetting.CollarWidth, 3), 0.375, 0, 40)
    End Sub

    Friend Sub SportHood()
        DraftHoodPiece("Sport Hood", "Sport")
    End Sub

    ''' <summary>
    ''' Stand and fall cut in one, the roll line marked 1.25 up from the neck edge.
    ''' </summary>
    Friend Sub StandFallCollar()
        Dim CfNeck, dpP0 As Point2d
        CfNeck = DraftStandPiece("Stand Fall Collar", "Point", False, NonZero(udtSetting.CollarWidth, 3) + 1.25, 0.5, 0, 30)
        dpP0 = Origin(CfNeck.X, CfNeck.Y + 1.25)
        DrawMarkings(Origin(0, 1.25), dpP0)
    End Sub

    ''' <summary>
    ''' The pointed tab that buttons the collar, drafted beside the collar it goes with.
    ''' </summary>
    Friend Sub TabCollar()
        Dim dBack, dFront As Double
        StandNeckLengths(dBack, dFront)
        DraftShapedPiece("Tab Collar", Origin(dBack + dFront + 4, 0), NonZero(udtSetting.ButtonWidth, 0.75) * 2, NonZero(udtSetting.CollarWidth, 3), 116, colUCollar, "Pointed")
    End Sub

    ''' <summary>
    ''' The band runs on past centre front as a tie one and a quarter times the neck long.
    ''' </summary>
    Friend Sub TieCollar()
        DraftStandPiece("Tie Collar", "Tie", False, NonZero(udtSetting.CollarWidth, 1.5), 0.25, 0, NonZero(udtMeas.NeckCir, 14) * 1.25)
    End Sub

    ''' <summary>
    ''' The ties leave the band at centre back; centre front is on the fold.
    ''' </summary>
    Friend Sub TieCollarOpenBack()
        DraftStandPiece("Tie Collar Open Back", "Tie", True, NonZero(udtSetting.CollarWidth, 1.5), 0.25, 0, NonZero(udtMeas.NeckCir, 14) * 1.25)
    End Sub

    ''' <summary>
    ''' A turtle neck turns down on itself, so it is cut twice the collar width each side of the fold.
    ''' </summary>
    Friend Sub TurtleNeckCollar()
        Dim dLength As Double = StandNeckEdge() * NonZero(udtSetting.StretchReduction, 0.9)
        DraftKnitStrip("Turtle Neck Collar", dLength, NonZero(udtSetting.CollarWidth, 3) * 2, 0, False, StandNeckShare(dLength, True), True)
    End Sub

    Friend Sub WingCollar()
        DraftStandPiece("Wing Collar", "Wing", False, NonZero(udtSetting.CollarWidth, 2), 0.5, 0)
    End Sub

    ''' <summary>
    ''' The tie runs on 25 past centre front, as long as the wrapped tie end the collections draft.
    ''' </summary>
    Friend Sub WrappedTieCollar()
        DraftStandPiece("Wrapped Tie Collar", "Tie", False, NonZero(udtSetting.CollarWidth, 1.5), 0.25, 0, 25)
    End Sub

    ''' <summary>
    ''' Ribbing for a vee neckline, its ends mitred to meet at the point of the vee.
    ''' </summary>
    Friend Sub VeeRibbingCollar()
        Dim dLength As Double = StandNeckEdge() * NonZero(udtSetting.StretchReduction, 0.9)
        DraftKnitStrip("Vee Ribbing Collar", dLength, NonZero(udtSetting.CollarWidth, 1), NonZero(udtSetting.CollarWidth, 1), False, StandNeckShare(dLength, False), False)
    End Sub

    ''' <summary>
    ''' A knit cuff is the sleeve hem less the knit's stretch reduction and one unit, cut double its
    ''' finished width and folded along the centre marking, on the cuff layer like the other cuffs.
    ''' </summary>
    Friend Sub KnitCuff()
        Dim dpP0, dpP1 As Point2d
        Dim dLength, dWidth As Double
        Try
            dLength = NonZero(udtSetting.SleeveHemCir, 10) * NonZero(udtSetting.StretchReduction, 1) - 1
            dWidth = NonZero(udtSetting.SleeveCuffWidth, 2) * 2
            DraftBlockPiece("Knit Cuff", Origin(0, 0), dLength, dWidth, 124, colCuff)
            gActiveCAD.SetLayer(-1, 124)
            gActiveCAD.SetColor(-1, colCuff)
            dpP0.X = 0 : dpP0.Y = dWidth / 2
            dpP1.X = dLength : dpP1.Y = dWidth / 2
            DrawMarkings(dpP0, dpP1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
