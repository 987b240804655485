' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Math

Partial Module modWaistlines

    ''' <summary>
    ''' Cut-on fly drawn straight down a fixed zipper length of 7. With CF at (0, 0) it runs from
    ''' (1.5, 0) down to (1.5, -6), then curves through (0.25, -7) to (0, -7), where a circle marks
    ''' the zipper end.
    ''' </summary>
    Friend Sub SkirtCutOnFlyFront(CfWaistPt As Point2d)
        ' PURPOSE: This draws the skirt cut on flyfront pattern.
        ' PARAMETERS: CfWaistPt - Center Front punctuation at the waist
        ' RETURNS: Nothing
        ' CALLED BY: DrawGarmentPattern
        Dim dFlyWidth As Double
        Dim dZipperLength As Double

        Call gActiveCAD.SetLayer(-1, 108)
        Call gActiveCAD.SetColor(-1, colLFront)

        '---------------------------------------------------------------------------------------------------
        '''   cut on front fly
        '---------------------------------------------------------------------------------------------------
        dFlyWidth = 1.5        '   width of the flyfront is 1 1/2"
        dZipperLength = 7
        '   draws the front fly for men or boys for cut on fly
        dpP1.x = CfWaistPt.x + dFlyWidth : dpP1.y = CfWaistPt.y
        Call AddLineBP(CfWaistPt, dpP1) '   draw a straight line from point to point
        dpP0.x = CfWaistPt.x + dFlyWidth : dpP0.y = CfWaistPt.y
        dpP1.x = CfWaistPt.x + dFlyWidth : dpP1.y = CfWaistPt.y - (dZipperLength - 1)
        Call AddLineBP(dpP0, dpP1)  '   draw a straight line from point to point
        dpP0.x = CfWaistPt.x + dFlyWidth : dpP0.y = CfWaistPt.y - (dZipperLength - 1)
        dpP1.x = CfWaistPt.x + 0.25 : dpP1.y = CfWaistPt.y - dZipperLength
        dpP2.x = CfWaistPt.x : dpP2.y = CfWaistPt.y - dZipperLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call CircleMarking(dpP2)
    End Sub

End Module
