Option Strict Off
Option Explicit On

Partial Module modSlackStyles

    ''' <summary>
    ''' Chevron front side seam and inseam. The leg is split at the knee points SsAtKnee and
    ''' InseamAtKnee (GetFrontKneeLine) by a chevron seam that points up 1.5 at the middle of the
    ''' leg: the upper front (layer 108) runs from the hip and crotch down to the chevron, the lower
    ''' front (layer 109) from the chevron down to the hem.
    ''' </summary>
    Friend Sub DrawChevronPantsFrontSSInseam(ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double,
                                             ByRef Ss As Point2d, ByRef Inseam As Point2d)
        Try
            DrawChevronLeg(FSideHip, FCrotchExt, FCrotchPt, Ss, Inseam, 108, colLFront, 109, colLSFront)
            If udtMeas.SeatedFigure = False Then gdFHemline = LINELENGTH(Ss, Inseam)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chevron back side seam and inseam, as the front: upper back on layer 112, lower back on 113.
    ''' </summary>
    Friend Sub DrawChevronPantsBackSSInseam(ByVal BSideHip As Point2d, ByVal BSideWaist As Point2d, ByVal BCrotchExt As Double, ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double,
                                            ByRef Ss As Point2d, ByRef Inseam As Point2d)
        Try
            DrawChevronLeg(BSideHip, BCrotchExt, BCrotchPt, Ss, Inseam, 112, colLBack, 113, colLSBack)
            If udtMeas.SeatedFigure = False Then gdBHemline = LINELENGTH(Ss, Inseam)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub DrawChevronLeg(ByVal SideHip As Point2d, ByVal CrotchExt As Double, ByVal CrotchPt As Point2d, ByVal Ss As Point2d, ByVal Inseam As Point2d,
                               ByVal iUpperLayer As Integer, ByVal colUpper As System.Drawing.Color, ByVal iLowerLayer As Integer, ByVal colLower As System.Drawing.Color)
        Dim dpCrotch, dpCurve, dpChevron As Point2d

        dpChevron.X = (SsAtKnee.X + InseamAtKnee.X) / 2
        dpChevron.Y = SsAtKnee.Y + 1.5

        gActiveCAD.SetLayer(-1, iUpperLayer)
        gActiveCAD.SetColor(-1, colUpper)
        AddLineBP(SideHip, SsAtKnee)
        dpCrotch.X = CrotchExt
        dpCrotch.Y = CrotchPt.Y
        dpCurve.X = InseamAtKnee.X
        dpCurve.Y = InseamAtKnee.Y + 0.25
        AddArcBP(dpCrotch, dpCurve, InseamAtKnee)
        If udtStyle.PantGusset Then
            LocatePtArc(dpCrotch, dpCurve, InseamAtKnee, gdGussetLength / 2, P0)
            FilledCircleMarking(P0)
            CircleMarking(CrotchPt)
        End If
        AddLineBP(SsAtKnee, dpChevron)
        AddLineBP(dpChevron, InseamAtKnee)
        CircleMarking(dpChevron)

        gActiveCAD.SetLayer(-1, iLowerLayer)
        gActiveCAD.SetColor(-1, colLower)
        AddLineBP(SsAtKnee, dpChevron)
        AddLineBP(dpChevron, InseamAtKnee)
        CircleMarking(dpChevron)
        AddLineBP(SsAtKnee, Ss)
        AddLineBP(InseamAtKnee, Inseam)
        If udtMeas.SeatedFigure = False Then DrawHemline(Ss, Inseam)
    End Sub

End Module
