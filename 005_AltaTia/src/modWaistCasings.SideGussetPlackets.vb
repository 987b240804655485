' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modWaistCasings

    ''' <summary>
    ''' Side gusset: a triangle on layer 143 with its apex at the origin. The base corners start 3
    ''' either side at HipDepth and are pulled back so each slanted side is HipDepth long. With
    ''' HipDepth 8 they start about 8.54 away and end near (±2.81, 7.49).
    ''' </summary>
    Friend Sub DrawSideGusset()
        Dim LineLen As Double = 0.0

        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        LineLen = 6

        dpP0.X = 0.0 : dpP0.Y = 0
        dpP1.X = -LineLen / 2.0 : dpP1.Y = udtSetting.HipDepth
        dpP2.X = LineLen / 2.0 : dpP2.Y = udtSetting.HipDepth
        Locate(dpP0, dpP1, udtSetting.HipDepth, dpP1)
        Locate(dpP0, dpP2, udtSetting.HipDepth, dpP2)
        AddLineBP(dpP0, dpP1)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)

        ' The label sits at X -0.5, 1 less in Y than the base.
        dpP0.X = -0.5 : dpP0.Y = dpP1.Y - 1
        gsPieceName = "Side Gusset"
        DrawText(dpP0, 143)
        ' Seams are added only when SeamAll is positive.
        If udtSetting.SeamAll > 0.0 Then AddSeams(143, colStraps, True)

        ' The piece is moved after drawing. Skirts go to FinLength - 5, at X 15 for Puzzle and X
        ' 10 otherwise; other garments go to gdSideseam - 5 at X 10.
        Select Case giGarmentType
            Case 8
                If udtStyleText.LStyle = "Puzzle" Then
                    dpP0.X = 15
                    dpP0.Y = udtSetting.FinLength - 5
                Else
                    dpP0.X = 10
                    dpP0.Y = udtSetting.FinLength - 5
                End If
            Case Else
                dpP0.X = 10 : dpP0.Y = gdSideseam - 5
        End Select
        SeparatePieces(143, dpP0)

    End Sub

    ''' <summary>
    ''' Front side placket closure: it is 1 wide, and the back version is 2. It writes the module
    ''' SsTopPt, which later drawing may read.
    ''' </summary>
    Friend Sub FrontSidePlacketClosure(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        Dim P2, P4 As Point2d
        Dim Extra As Double = 1.0

        If (udtSetting.CfDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(FSideWaist, FSideHip, Extra, SsTopPt)
            LinePt(FSideWaist, SsTopPt, Extra, -gdRAngle, SsTopPt)
        Else
            SsTopPt.X = FSideWaist.X - Extra
            SsTopPt.Y = FSideWaist.Y
        End If

        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, Extra, P2)                               ' Apply angle
            LinePt(FSideHip, P2, Extra, gdRAngle, P2)
        Else
            P2.X = FSideHip.X - Extra
            P2.Y = FSideHip.Y
        End If
        AddLineBP(SsTopPt, FSideWaist)
        Select Case udtStyle.WaistFit
            Case 1
                ' A fitted waist (1) without the sweep curves the closure edge through a point
                ' 0.25 above hip level. Every other combination draws it straight.
                If udtStyle.HemlineSweep = 2 Then
                    AddLineBP(SsTopPt, P2)           ' Top line of the closure
                Else
                    P4.X = FSideHip.X - Extra
                    P4.Y = FSideHip.Y + 0.25
                    AddArcBP(SsTopPt, P4, P2)      ' Top line of the closure
                End If
            Case Else
                AddLineBP(SsTopPt, P2)           ' Top line of the closure
        End Select

        AddLineBP(FSideHip, P2)                     ' Waist casing
    End Sub

    ''' <summary>
    ''' Back side placket closure: it is 2 wide and mirrors the front in X.
    ''' </summary>
    Friend Sub BackSidePlacketClosure(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        Dim P2, P4 As Point2d
        Dim Extra As Double = 2.0

        If (udtSetting.CbDrop <> udtSetting.SsDrop) Or udtStyle.HemlineSweep = 2 Then
            Locate(BSideWaist, BSideHip, Extra, SsTopPt)
            LinePt(BSideWaist, SsTopPt, Extra, gdRAngle, SsTopPt)
        Else
            SsTopPt.X = BSideWaist.X + Extra
            SsTopPt.Y = BSideWaist.Y
        End If

        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, Extra, P2)                               ' Apply angle
            LinePt(BSideHip, P2, Extra, -gdRAngle, P2)
        Else
            P2.X = BSideHip.X + Extra
            P2.Y = BSideHip.Y
        End If
        ' P4 guides the arc: it is Extra more in X than the hip and 0.25 above it.
        P4.X = BSideHip.X + Extra
        P4.Y = BSideHip.Y + 0.25
        AddLineBP(SsTopPt, BSideWaist)
        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.HemlineSweep = 2 Then
                    AddLineBP(SsTopPt, P2)           ' Top line of the closure
                Else
                    AddArcBP(SsTopPt, P4, P2)      ' Top line of the closure
                End If
            Case Else
                AddLineBP(SsTopPt, P2)           ' Top line of the closure
        End Select
        AddLineBP(BSideHip, P2)                 ' Waist casing
    End Sub

End Module
