Imports AltaTia

''' <summary>
''' The back necklines drawn by name: each one its own outline, from the neck point to the centre
''' back line the bodice draws.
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
        modStructures.udtSetting.BNeckDepth = 4
        modStructures.udtSetting.ButtonWidth = 0.5
        modGlobals.gdpBNeckPt.X = -6 : modGlobals.gdpBNeckPt.Y = 17
        modStructures.udtStyle.BClosure = 0
    End Sub

    <Fact>
    Public Sub EachBackNecklineDrawsItsOwnShapeFromTheNeckPointToCentreBack()
        Dim seen As New HashSet(Of String)
        Dim dpCb As New modStructures.Point2d
        For Each iStyle As Integer In {8, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46}
            SetUp()
            modStructures.udtStyle.BNeckline = iStyle
            modNecklineShapesBack.DrawBackNeckline(0, 104, modLayerConstants.colUBack)
            Dim s As String = Outline(modGlobals.gActiveCAD)
            Assert.True(seen.Add(s), "BNeckline " & iStyle & " repeats another shape")
            modNecklineCalculations.GetCbNeckPoint(dpCb)
            Assert.Contains(Pt(modGlobals.gdpBNeckPt), s)
            Assert.Contains(Pt(dpCb), s)
            Assert.True(modGlobals.gdBNeckLength >= modCalculations.LINELENGTH(dpCb, modGlobals.gdpBNeckPt) - 0.001, "BNeckline " & iStyle)
        Next
        ' An opening on the centre back stores its bottom for the facings: 16 - 4 - 1.5 - 4.
        Assert.Equal(6.5, modGlobals.gdpCbWaistPt.Y, 6)
    End Sub

    ''' <summary>
    ''' The right front's extended armscye (19) and stepped (26) necklines lie on the right of centre
    ''' front, as its neck point does (their corners were drawn on the left).
    ''' </summary>
    <Theory>
    <InlineData(19)>
    <InlineData(26)>
    Public Sub RightFrontNecklineStaysRightOfCentreFront(iStyle As Integer)
        SetUp()
        modStructures.udtMeas.Cf = 14
        modGlobals.gdpFNeckPt.X = -3 : modGlobals.gdpFNeckPt.Y = 16
        modStructures.udtStyle.FNeckline = iStyle
        modNecklineShapesFront.DrawRightFrontNeckline(-10)
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, x As Double, y As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim i As Integer = 0
            Do While cad.GetPoint(h, i, x, y)
                Assert.True(x > -0.001, Outline(cad))
                i += 1
            Loop
            bMore = cad.Next(h)
        Loop
    End Sub

End Class
