''' <summary>
''' Draws the neckline curves and the center-front and center-back closures of a garment pattern,
''' choosing the finished length from the garment type and style settings. Each routine first runs
''' the calculations in modNecklineCalculations, then draws a neckline shape and then the matching
''' center closure. DrawNecklineFront and DrawNecklineBack handle one side each, while
''' RaglanNecklines and OversizedShirtNecklines draw both sides in one call. The front and back
''' extension values are module fields that each routine passes to GetExtensions and then hands to
''' the closure drawing. Lengths are shortened by the CfExtension or CbExtension setting except in
''' the cases that keep the full length.
''' </summary>
Module modNecklines
#Region "Variable Declarations "
    ' Point2d
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private BNeckPt As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d

    'Boolean
    Private bReturnVal As Boolean = False

    ' Long
    Private lReturnVal As Long = 0

    'Double
    Private Depth As Double = 0
    ''' <summary>
    ''' FExtension and BExtension are shared by every routine here: each routine passes them to
    ''' GetExtensions before drawing and then hands them on to the center-front or center-back
    ''' closure call.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private LegLength As Double = 0
    Private dAngle As Double = 0
    Private HemAllowance As Double = 0
#End Region
    Friend Sub DrawNecklineFront(ByVal FrontFinLength As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' The calculation calls come before any drawing call in every routine; RaglanNecklines and
        ' OversizedShirtNecklines run GetExtensions last instead of first.
        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineCalculations.CalcNeckline()
        modNecklineCalculations.CalcNeckShoulderPoints()

        Select Case modStructures.udtStyle.FNeckline
            ' An unfinished sweetheart draws no front neckline shape, but the center front below
            ' is still drawn unless the style is Puzzle.
            Case modEnumeratedTypes.Necklines.UnfinishedSweetheart

            Case Else
                ' Only the two top-bottom length options keep the full finished length; any other
                ' option shortens it by CfExtension, so a length of 20 with CfExtension 1.5 draws
                ' the neckline at 18.5.
                If (modStructures.udtStyle.ULength = modEnumeratedTypes.ULengthAdjustmentEffects.TopBottomBoth) Or
                   (modStructures.udtStyle.ULength = modEnumeratedTypes.ULengthAdjustmentEffects.TopBottomNeckEffect) Then
                    modNecklineShapesFront.DrawFrontNeckline(FrontFinLength, iLayerNum, LayerColor)
                Else
                    modNecklineShapesFront.DrawFrontNeckline(FrontFinLength - modStructures.udtSetting.CfExtension, iLayerNum, LayerColor)
                End If

        End Select

        Select Case modStructures.udtStyleText.UStyle
            ' Puzzle styles stop after the neckline shape, so no center-front closure is drawn for
            ' them.
            Case Is = "Puzzle"
                Exit Sub
            Case Else
                ' The closure chooses the full length by garment type (coats and dresses), unlike
                ' the neckline shape above, which chooses it by the length option.
                If (giGarmentType = modEnumeratedTypes.GarmentType.Coats) Or
                   (giGarmentType = modEnumeratedTypes.GarmentType.Dresses) Then
                    modNecklineClosuresFront.DrawCenterFront(FrontFinLength, FExtension, HemAllowance, iLayerNum, LayerColor)
                Else
                    modNecklineClosuresFront.DrawCenterFront(FrontFinLength - modStructures.udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)
                End If
        End Select
    End Sub

    Friend Sub DrawNecklineBack(ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineCalculations.CalcNeckline()
        modNecklineCalculations.CalcNeckShoulderPoints()

        ' Coats keep the full back length for both the neckline and the center back; every other
        ' garment type subtracts CbExtension from both.
        If giGarmentType = modEnumeratedTypes.GarmentType.Coats Then
            modNecklineShapesBack.DrawBackNeckline(BackFinLength, iLayerNum, LayerColor)
        Else
            modNecklineShapesBack.DrawBackNeckline(BackFinLength - modStructures.udtSetting.CbExtension, iLayerNum, LayerColor)
        End If

        If (giGarmentType = modEnumeratedTypes.GarmentType.Coats) Then
            modNecklineClosuresBack.DrawCenterBack(BackFinLength, HemAllowance, BExtension, iLayerNum, LayerColor)
        Else
            Select Case modStructures.udtStyleText.UStyle
                ' Tie Front replaces the passed hem allowance with the HemWidth setting; the
                ' parameter is ByVal, so the caller's value is unchanged. DrawCenterBack takes the
                ' hem allowance before the extension, the reverse of DrawCenterFront.
                Case "Tie Front"
                    HemAllowance = modStructures.udtSetting.HemWidth
            End Select
            modNecklineClosuresBack.DrawCenterBack(BackFinLength - modStructures.udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)

        End If

    End Sub

    Friend Sub RaglanNecklines(ByVal FinLength As Double,
                              ByVal BackFinLength As Double,
                              ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer,
                              ByVal LayerColor As System.Drawing.Color)
        CalcNeckline()
        CalcNeckShoulderPoints()
        modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' The front neckline is skipped for an unfinished sweetheart, and the center front always
        ' subtracts CfExtension whatever the garment type.
        If modStructures.udtStyle.FNeckline <> modEnumeratedTypes.Necklines.UnfinishedSweetheart Then
            modNecklineShapesFront.DrawRaglanFrontNeckline(FinLength, iLayerNum, LayerColor)
        End If
        modNecklineClosuresFront.DrawCenterFront(FinLength - modStructures.udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)

        modNecklineShapesBack.DrawRaglanBackNeckline()

        ' The center back is drawn on layer 104 in colUBack regardless of the iLayerNum and
        ' LayerColor passed in.
        modNecklineClosuresBack.DrawCenterBack(BackFinLength - modStructures.udtSetting.CbExtension, HemAllowance, BExtension, 104, modLayerConstants.colUBack)

    End Sub

    Friend Sub OversizedShirtNecklines(ByVal FrontFinLength As Double,
                                       ByVal BackFinLength As Double,
                                       ByVal HemAllowance As Double)

        modNecklineCalculations.CalcNeckline()
        modNecklineCalculations.CalcNeckShoulderPoints()
        modNecklineCalculations.GetExtensions(FExtension, BExtension)

        ' Levels the back neck point to the front neck point's height; it comes after the
        ' calculation calls, so the drawing calls below see the levelled value.
        modGlobals.gdpBNeckPt.Y = modGlobals.gdpFNeckPt.Y

        If modStructures.udtStyle.FNeckline <> modEnumeratedTypes.Necklines.UnfinishedSweetheart Then
            ' The front uses layer 100 and colUFront with the full FrontFinLength for both shape
            ' and closure, while both back calls subtract CbExtension on layer 104.
            modNecklineShapesFront.DrawFrontNeckline(FrontFinLength, 100, modLayerConstants.colUFront)
        End If
        modNecklineClosuresFront.DrawCenterFront(FrontFinLength, FExtension, HemAllowance, 100, modLayerConstants.colUFront)

        modNecklineShapesBack.DrawBackNeckline(BackFinLength - modStructures.udtSetting.CbExtension, 104, modLayerConstants.colUBack)

        modNecklineClosuresBack.DrawCenterBack(BackFinLength - modStructures.udtSetting.CbExtension, HemAllowance, BExtension, 104, modLayerConstants.colUBack)

    End Sub
End Module
