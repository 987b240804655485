Imports CalvaNia

''' <summary>
''' The necklines and hem shapes drawn by name: each one its own outline, from the neck point to the
''' centre line the bodice draws.
''' </summary>
Public Class DraftNecklinesTests

    ''' <summary>Every entity's points, in drawing order.</summary>
    Private Shared Function Outline(cad As CADEngine.NET.CADControl) As String
        Dim sb As New System.Text.StringBuilder
        Dim h As Long = -1, x As Double, y As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim i As Integer = 0
            Do While cad.GetPoint(h, i, x, y)
                sb.AppendFormat("({0:0.00},{1:0.00})", x, y)
                i += 1
            Loop
            sb.Append("|")
            bMore = cad.Next(h)
        Loop
        Return sb.ToString
    End Function

    Private Shared Function Pt(p As modStructures.Point2d) As String
        Return String.Format("({0:0.00},{1:0.00})", p.X, p.Y)
    End Function

    Private Shared Sub SetUp()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modGlobals.giGarmentType = 2
        modGlobals.gdBodyWidth = 9
        modStructures.udtMeas.Cb = 16
        modStructures.udtMeas.Cf = 14
        modStructures.udtMeas.BustPoint = 3.5
        modStructures.udtSetting.BNeckDepth = 4
        modStructures.udtSetting.FNeckDepth = 4
        modStructures.udtSetting.ButtonWidth = 0.5
        modStructures.udtSetting.FacingWidth = 2.5
        modGlobals.gdpBNeckPt.X = -6 : modGlobals.gdpBNeckPt.Y = 17
        modGlobals.gdpFNeckPt.X = -3 : modGlobals.gdpFNeckPt.Y = 17
        modStructures.udtStyle.BClosure = 0
        modStructures.udtStyle.UClosure = 0
    End Sub

    <Fact>
    Public Sub EachBackNecklineDrawsItsOwnShapeFromTheNeckPointToCentreBack()
        Dim seen As New HashSet(Of String)
        Dim dpCb As New modStructures.Point2d
        For Each iStyle As Integer In {8, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46}
            SetUp()
            modStructures.udtStyle.BNeckline = iStyle
            modNecklineShapesBack.DrawBackNeckline(0, modLayerConstants.lyUBack, modLayerConstants.colUBack)
            Dim s As String = Outline(modGlobals.gActiveCAD)
            Assert.True(seen.Add(s), "BNeckline " & iStyle & " repeats another shape")
            modNecklineCalculations.GetCbNeckPoint(dpCb)
            Assert.Contains(Pt(modGlobals.gdpBNeckPt), s)
            Assert.Contains(Pt(dpCb), s)
            Assert.True(modGlobals.gdBNeckLength >= modCalculations.LINELENGTH(dpCb, modGlobals.gdpBNeckPt) - 0.001, "BNeckline " & iStyle)
        Next
        ' An opening on the centre back stores its bottom for the facings: 16 - 0.5 - 1.5 - 4.
        Assert.Equal(10.0, modGlobals.gdpCbWaistPt.Y, 6)
    End Sub

    <Fact>
    Public Sub SquareBackNecklineOnTheMirroredSideDrawsItsShoulderLineAndArc()
        SetUp()
        modGlobals.gdpBShldPt.X = -2 : modGlobals.gdpBShldPt.Y = 18
        modStructures.udtStyle.BNeckline = 13
        modGlobals.giBBodySide = 1
        Try
            modNecklineShapesBack.DrawBackNeckline(0, modLayerConstants.lyUBack, modLayerConstants.colUBack)
        Finally
            modGlobals.giBBodySide = 0
        End Try
        ' The shoulder (-2, 18) mirrored about the centre back at -9 lands at -16; the line runs
        ' 1 toward the centre and the arc joins it to the centre back neck (-9, 16.5).
        Dim s As String = Outline(modGlobals.gActiveCAD)
        Assert.Contains("(-16.00,18.00)(-15.00,18.00)|", s)
        Assert.Contains("(-9.00,16.50)", s)
    End Sub

    <Fact>
    Public Sub EachFrontNecklineAndHemShapeDrawsItsOwnShape()
        Dim seen As New HashSet(Of String)
        For Each iStyle As Integer In {40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 59}
            SetUp()
            modStructures.udtStyle.FNeckline = iStyle
            modNecklineShapesFront.DrawFrontNeckline(0, 0, 0, modLayerConstants.lyUFront, modLayerConstants.colUFront)
            Dim s As String = Outline(modGlobals.gActiveCAD)
            Assert.True(seen.Add(s), "FNeckline " & iStyle & " repeats another shape")
        Next
        seen.Clear()
        For Each draw As Action(Of Double) In {New Action(Of Double)(AddressOf modDraftNecklines.DrawVFrontHemShape), AddressOf modDraftNecklines.DrawWeskitHemShape, AddressOf modDraftNecklines.DrawRoundFrontHemShape, AddressOf modDraftNecklines.DrawStraightFrontHemShapeForZipper}
            SetUp()
            modStructures.udtStyle.FNeckline = 1
            draw(-2)
            Assert.True(seen.Add(Outline(modGlobals.gActiveCAD)))
        Next
    End Sub

End Class
