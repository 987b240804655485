''' <summary>
''' All working points are module-level fields that both subs share, so overlapping calls would
''' overwrite each other's values.
''' </summary>
Module modShawlCollars
    Private CfNeckPt As modStructures.Point2d
    Private CbNeckPt As modStructures.Point2d
    Private CbStylePt As modStructures.Point2d
    Private dRollAmount As Double
    Private dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    Private LegLength As Double
    Private FNeckPt As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d
    Private P7 As modStructures.Point2d
    Private P8 As modStructures.Point2d
    Private P9 As modStructures.Point2d
    Private P10 As modStructures.Point2d
    Private TopNotch As modStructures.Point2d
    Private BotNotch As modStructures.Point2d
    Private NotchPt As modStructures.Point2d
    Private MidNotch As modStructures.Point2d
    Private dAngle As Double
    Private FExtension As Double
    Private BExtension As Double

    '*********************************************************************
    'Purpose: Generates bodice neckline and collar for shawl collar styles
    'Parameters: BustAdj->if a bust adjustment has been made, the adjusted amount; else 0
    'Returns: Nothing
    '
    'Assumptions: set pattern, technique, style, and measurements
    'Effects: none
    'Note: *** If modified the Neckline of Front-Onto-Back needs to be corrected to reflect any changes
    '
    '*********************************************************************
    Friend Sub ShelleyNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        'set layer
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colUFront)

        'Set amount of roll
        dRollAmount = -0.5
        GetExtensions(FExtension, BExtension)

        'Gets FNeckPt for the back to match to
        CfNeckPt.X = 0
        ' Each unit of BustAdj moves the front neck point by two, e.g. Cf 14, FNeckDepth 3 and
        ' BustAdj 0.25 give Y = 11.5.
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2) 'extend FNeck to increase dart size

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        gdFNeckLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        ' P6 lies on the line from CfNeckPt through gdpFNeckPt, gdBNeckLength past gdpFNeckPt; the
        ' roll angle below is taken against this line.
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)             'BNeckPt 

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        dpP1.X = CbNeckPt.X
        ' The back neck point shifts by the same BustAdj * 2 as the front, so the front and back
        ' necklines still match after a bust adjustment.
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)

        ' This places the point again at gdBNeckLength along the shifted direction, so the Y shift
        ' changes the direction of the back neck but not its length.
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        'Collar Width
        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' For BClosure 3 or 4, the BExtension from GetExtensions is replaced; with ButtonWidth 1
        ' it becomes 1.0.
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            'account for button on extension; add .5 for room on en
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5

            DrawCB(CbStylePt, CbNeckPt)

            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)
            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)

        Else
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

        Dim dpIntPt As modStructures.Point2d
        Select Case udtStyle.UClosure
            Case ClosureType.Button, ClosureType.HiddenZipper
                'Closure Type: ClosureType.Button , Assume Center Front Closure
                'add center front
                If udtStyleText.UStyle = "Bodysuit" Then
                    AddLineBP(CbStylePt, CfNeckPt)
                Else
                    DrawCF(CbStylePt, CfNeckPt)
                End If

                'Add seam line not at bodysuit
                If (udtSetting.SeamAll > 0) And (udtStyleText.UStyle <> "Bodysuit") Then
                    Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
                    LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, P0)

                    Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
                    LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)

                    ' dpP1 is reused here; (FExtension, 0) is the far end of the centre front
                    ' extension that the seam line is cut against.
                    dpP1.X = FExtension
                    dpP1.Y = 0
                    FindInt(P0, P1, CfNeckPt, dpP1, dpIntPt)
                    DrawHemlineSeam(P1, dpIntPt)
                    DrawCF(CfNeckPt, dpIntPt)

                    Locate(P1, P0, -udtSetting.SeamAll, P0)
                    DrawHemlineSeam(P1, P0)
                    LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    DrawHemlineSeam(P0, P1)
                End If 'not bodysuit
            Case Else
                AddLineBP(CbStylePt, CfNeckPt)
        End Select

    End Sub

    Friend Sub SallyNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        'Set layer
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colUFront)

        'Set default extensions
        GetExtensions(FExtension, BExtension)

        'Gets NeckPts for the front and back to match to
        CfNeckPt.X = FExtension
        ' Unlike ShelleyNeckline, the centre front sits at FExtension rather than 0.
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2) 'extend FNeck to increase dart size
        P1.X = gdpFNeckPt.X
        P1.Y = gdpFNeckPt.Y + gdBNeckLength
        Call AddLineBP(gdpFNeckPt, P1)

        ' P1, P2 and P3 outline a collar band CollarWidth wide and gdBNeckLength long.
        P2.X = P1.X + udtSetting.CollarWidth
        P2.Y = P1.Y
        Call AddLineBP(P1, P2)

        P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
        P3.Y = gdpFNeckPt.Y
        Call AddLineBP(P2, P3)

        P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(CfNeckPt, P4)
        Call AddLineBP(P3, P4)

    End Sub

End Module
