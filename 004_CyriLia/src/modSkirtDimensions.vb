Option Strict Off
Option Explicit On
''' <summary>
''' Skirt waist, hip and dart dimensions for the pieces drafted on the skirt block (pockets),
''' as the sibling programs' modCalcSkirtDarts works them out, and the containment waist dart.
''' </summary>
Module modSkirtDimensions
    Private FHip As Double           'Front Hip plus ease divided by 4
    Private BHip As Double           'Back Hip plus ease divided by 4
    Private FWaist As Double         'Front Error formerly fWaist
    Private BWaist As Double         'Back Error formerly bWaist
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    Private WaistLen1 As Double      'Error formerly WaistLen01
    Private WaistLen2 As Double      'Error formerly WaistLen02
    Private FSideWaist As Point2d    'Error formerly F0
    Private BSideWaist As Point2d    'Error formerly B0
    Private FSideHip As Point2d      'Error formerly W6
    Private BSideHip As Point2d      'Error formerly V6
    Private CfWaistPt As Point2d     'Front wasistline current armscye location Error formerly C3
    Private CbWaistPt As Point2d     'Back waistline current armscye location Error formerly D3
    Private FCwd As Double           'formerly fC3 from fC
    Private BCwd As Double           'formerly bC3
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private LeftTop As Point2d
    Private LeftBot As Point2d
    Private RightTop As Point2d
    Private RightBot As Point2d
    Private MidHip As Point2d
    Private BDart As Double
    Private FDart As Double
    Private SDart As Double        'Error'added Dec/2005
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private RDartLen As Double
    Private LDartLen As Double
    Private RDart1 As Point2d, LDart1 As Point2d, DartPt1 As Point2d
    Private RDart2 As Point2d, LDart2 As Point2d, DartPt2 As Point2d
    Private RDart3 As Point2d, LDart3 As Point2d, DartPt3 As Point2d
    Private MidDart1 As Point2d      'May 10/2022
    Private MidDart2 As Point2d
    Private MidDart3 As Point2d
    Private Waist1 As Double         'Oct 1/2022
    Private Waist2 As Double         'Oct 1/2022
    Private FWaistLen As Double      'Calculated front waist length
    Private BWaistLen As Double      'Calculated back waist length
    Private CenterWaist As Point2d   'Point between center front and center back
    Private LegLength As Double
    ''' <summary>
    ''' These ByRef parameters have the same names as the module fields and hide them inside this
    ''' sub. Every caller in this module passes those same fields, so the results land in the module
    ''' state that the draw routines read next.
    ''' </summary>
    Friend Sub GetSkirtDimensions _
        (ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
         ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
         ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double,
         ByRef FDart As Double, ByRef BDart As Double) 'formerly Sub GetSkirtDimensions

        ' A LowWaist of zero means no low waist was set. The waist circumference is written back
        ' into udtSetting, and this must happen before CalcSkirtDartUptake, which reads LowWaist
        ' for every garment type except 5.
        If udtSetting.LowWaist = 0.0 Then udtSetting.LowWaist = udtMeas.WaistCir
        Sideseam = udtSetting.FinLength
        FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
        BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
        ' Both non-zero branches add SSMove to the front quarter and take the same amount off the
        ' back, so FWaist + BWaist does not change. With LowWaist 28, WaistEase 1 and SSMove 0.5:
        ' 29 / 4 = 7.25, giving front 7.75 and back 6.75.
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If
        ' The hip quarters get the same shift as the waist, so SSMove leaves each side's
        ' hip-minus-waist difference unchanged.
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip += udtSetting.SSMove
            BHip += Math.Abs(udtSetting.SSMove)
        End If
        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength
        Sideseam = udtSetting.FinLength

        gdFrontHip = FHip                'May 1/2023
        gdBackHip = BHip                'May 1/2023

        ' This local hides the module-level SDart. The side share found here only places the side
        ' waist points and is not kept.
        Dim SDart As Double
        Call CalcSkirtDartUptake(FDart, BDart, SDart)
        FCwd = udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition
        CfWaistPt.X = 0.0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        ' The side waist sits one side-dart width in from the hip line. FHip 10 with SDart 1.1
        ' puts the front side waist at X = -8.9. Center front is X = 0 and center back is X =
        ' -gdBodyWidth, so back points are measured from -gdBodyWidth.
        FSideWaist.X = -(FHip - SDart)   'May 3/2022 Error formerly -(FHip - FDart)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))   'May 3/2022
        BSideWaist.Y = Sideseam
        FSideHip.X = -(FHip)
        FSideHip.Y = (FSideWaist.Y - udtSetting.HipDepth)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = (BSideWaist.Y - udtSetting.HipDepth)

        ' WaistFit 3 puts the side waist straight above the side hip, which removes the side-seam
        ' shaping.
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
        End If

        ' Taken before the drops below move the waist points.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        If udtSetting.CfDrop <> 0.0 Then
            CfWaistPt.X = 0.0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If
        If udtSetting.CbDrop <> 0.0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If
        If udtSetting.SsDrop <> 0.0 Then
            ' dpP0 is 0.25 straight above the hip point, which gives LocatePtArc a vertical
            ' reference through the hip.
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        ' The drafted waist is the seam from centre to side less the dart intakes.
        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist) - FDart * udtStyle.NumFWaistDarts
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist) - BDart * udtStyle.NumBWaistDarts
        ' Any gap between the drafted waist and the target quarter is shared equally among the
        ' darts, and a longer drafted waist widens each dart. FWaistLen 8.0 against FWaist 7.25
        ' with two front darts adds 0.375 to each dart. A dart count of zero leaves that side's
        ' dart as it was.
        If (FWaistLen = FWaist) And (BWaistLen = BWaist) Then
        Else
            If udtStyle.NumFWaistDarts > 0 Then
                FDart += (FWaistLen - FWaist) / udtStyle.NumFWaistDarts
            End If
            If udtStyle.NumBWaistDarts > 0 Then
                BDart += (BWaistLen - BWaist) / udtStyle.NumBWaistDarts
            End If
        End If

    End Sub













    ''' <summary>
    ''' Splits the half-body hip-to-waist difference between the front darts, the back darts and the
    ''' side seam. Hip 38 + ease 2 and waist 28 + ease 1 give RSWC = 20 - 14.5 = 5.5. With no
    ''' side-seam move that is 1.65 for the front, 1.65 for the back and 2.2 for the side. The side
    ''' share is halved to 1.1 because it is taken at both the front and back side waist.
    ''' </summary>
    Friend Sub CalcSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim RSWC As Double
        Dim RFDartPercent As Double, RBDartPercent As Double, RSDartPercent As Double

        ' Garment type 5 works from the natural waist circumference; every other type uses
        ' LowWaist.
        Select Case giGarmentType
            Case 5
                RSWC = ((udtMeas.HipCir + udtSetting.HipEase) / 2.0) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2.0)
            Case Else
                RSWC = ((udtMeas.HipCir + udtSetting.HipEase) / 2.0) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2.0)
        End Select
        ' The three shares always add up to 1.0. A negative SSMove gives the front darts 0.4 and a
        ' positive one gives the back darts 0.4; the side always keeps 0.4.
        If udtSetting.SSMove = 0 Then
            RFDartPercent = 0.3
            RBDartPercent = 0.3
            RSDartPercent = 0.4
        ElseIf udtSetting.SSMove < 0 Then
            RFDartPercent = 0.4
            RBDartPercent = 0.2
            RSDartPercent = 0.4
        ElseIf udtSetting.SSMove > 0 Then
            RFDartPercent = 0.2
            RBDartPercent = 0.4
            RSDartPercent = 0.4
        End If
        ' With no front (back) darts, FDart (BDart) keeps whatever value it came in with.
        If udtStyle.NumFWaistDarts > 0 Then
            FDart = Math.Round((RSWC * RFDartPercent) / udtStyle.NumFWaistDarts, 3)
        End If
        If udtStyle.NumBWaistDarts > 0 Then
            BDart = Math.Round((RSWC * RBDartPercent) / udtStyle.NumBWaistDarts, 3)
        End If
        SDart = Math.Round((RSWC * RSDartPercent) / 2.0, 3)

    End Sub

    ''' <summary>
    ''' A table of the containment dart width, rising 1/8" per band of waist, with each band's
    ''' upper bound included. For example, 29 falls in the band over 28.5 up to 30.5 and gives
    ''' 2.75.
    ''' </summary>
    Friend Function CWDart(ByVal WaistCir As Double) As Double
        'Calculates the containment dart width allowance for a given waist
        'from the Containment dart sizing chart
        'August 7, 1997
        'If the CWD > bust diff, probelm as front top dart point moves too far to side and completely fouls
        'Maybe need to decrease Cwd value for larger sizes so don't cross bust pt at waist level
        'As of this writing, only a bustpoint 4.5 to 5 works

        CWDart = 0

        If WaistCir = 0 Then
            CWDart = 0
        End If

        If WaistCir <= 17.5 Then
            CWDart = 1.625
        End If

        If WaistCir > 17.5 And WaistCir <= 19 Then
            CWDart = 1.75
        End If

        If WaistCir > 19 And WaistCir <= 21.5 Then
            CWDart = 1.875
        End If

        If WaistCir > 21.5 And WaistCir <= 22.5 Then
            CWDart = 2
        End If

        If WaistCir > 22.5 And WaistCir <= 23.5 Then
            CWDart = 2.125
        End If

        If WaistCir > 23.5 And WaistCir <= 24.5 Then
            CWDart = 2.25
        End If

        If WaistCir > 24.5 And WaistCir <= 25.5 Then
            CWDart = 2.375
        End If

        If WaistCir > 25.5 And WaistCir <= 26.5 Then
            CWDart = 2.5
        End If

        If WaistCir > 26.5 And WaistCir <= 28.5 Then
            CWDart = 2.625
        End If

        If WaistCir > 28.5 And WaistCir <= 30.5 Then
            CWDart = 2.75
        End If

        If WaistCir > 30.5 And WaistCir <= 32.5 Then
            CWDart = 2.875
        End If

        If WaistCir > 32.5 And WaistCir <= 34.5 Then
            CWDart = 3
        End If

        If WaistCir > 34.5 And WaistCir <= 36.5 Then
            CWDart = 3.125
        End If

        If WaistCir > 36.5 And WaistCir <= 38.5 Then
            CWDart = 3.25
        End If

        If WaistCir > 38.5 And WaistCir <= 40.5 Then
            CWDart = 3.375
        End If

        If WaistCir > 40.5 And WaistCir <= 42.5 Then
            CWDart = 3.5
        End If

        If WaistCir > 42.5 And WaistCir <= 44.5 Then
            CWDart = 3.625
        End If

        If WaistCir > 44.5 And WaistCir <= 46.5 Then
            CWDart = 3.75
        End If

        If WaistCir > 46.5 And WaistCir <= 48.5 Then
            CWDart = 3.875
        End If

        If WaistCir > 48.5 And WaistCir <= 50.5 Then
            CWDart = 4
        End If

        If WaistCir > 50.5 And WaistCir <= 52.5 Then
            CWDart = 4.125
        End If

        If WaistCir > 52.5 And WaistCir <= 54.5 Then
            CWDart = 4.25
        End If

        If WaistCir > 54.5 And WaistCir <= 56.5 Then
            CWDart = 4.375
        End If

        If WaistCir > 56.5 And WaistCir <= 58.5 Then
            CWDart = 4.5
        End If

        If WaistCir > 58.5 Then
            CWDart = 4.625
        End If
        ' The result is kept 1/8" short of BustPoint. For example, BustPoint 2.5 with a 40"
        ' waist turns 3.375 into 2.375.
        If CWDart >= udtMeas.BustPoint Then
            CWDart = udtMeas.BustPoint - 0.125
        End If

    End Function

End Module
