Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Dress pieces drafted from the sample chart: the gathered sundress back, the gathered and the
''' ten-gore drop-skirt backs, the box-pleated skirt back, a skirt front with four darts.
''' </summary>
Public Class DressDraftTests

    ''' <summary>Opens the sample chart on dresses, with no seam allowance, on a fresh CAD view.</summary>
    Private Shared Sub OpenDresses()
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modStartUp.ChangeGarmentType()
        modStructures.udtSetting.SeamAll = 0
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
    End Sub

    ''' <summary>The lines of one layer, each as its two end points (x0, y0, x1, y1).</summary>
    Private Shared Function Lines(cad As CADEngine.NET.CADControl, iLayer As Integer) As List(Of Double())
        Dim lst As New List(Of Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 1 Then
                Dim x0, y0, x1, y1 As Double
                cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                lst.Add({x0, y0, x1, y1})
            End If
            bMore = cad.Next(h)
        Loop
        Return lst
    End Function

    <Fact>
    Public Sub GatheredSundressBackRunsItsSideSeamOutToTheHipOnAFirstDraft()
        OpenDresses()
        ' A first draft: no earlier draft has left a hip width in the module.
        For Each sField In {"FHip", "BHip"}
            GetType(modDressSundresses).GetField(sField, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0.0)
        Next
        modDressSundresses.DressSundressGathersFront()
        ' The back's chest line runs level from centre back to the arm point; the side seam runs
        ' down from there out toward the side waist, not back across the piece.
        Dim lst = Lines(modGlobals.gActiveCAD, 104)
        Dim dChestY As Double = lst.Max(Function(l) Math.Max(l(1), l(3)))
        Dim chest = lst.Single(Function(l) Math.Abs(l(1) - dChestY) < 0.0001 AndAlso Math.Abs(l(3) - dChestY) < 0.0001)
        Dim dArmX As Double = Math.Max(chest(0), chest(2))
        Dim side = lst.Single(Function(l) l IsNot chest AndAlso ((Math.Abs(l(0) - dArmX) < 0.0001 AndAlso Math.Abs(l(1) - dChestY) < 0.0001) Xor (Math.Abs(l(2) - dArmX) < 0.0001 AndAlso Math.Abs(l(3) - dChestY) < 0.0001)))
        Dim dWaistX As Double = If(Math.Abs(side(1) - dChestY) < 0.0001, side(2), side(0))
        Assert.True(dWaistX > dArmX, String.Format("side waist at {0}, arm point at {1}", dWaistX, dArmX))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub GatheredDropSkirtBackDrawsEachLineOnce()
        OpenDresses()
        modDressDropSkirts.DropSkirtGatheredFront()
        modDressDropSkirts.DropSkirtGatheredBack()
        ' Centre back, its fold tag and the hem are drawn once each: no line of the back lies
        ' twice.
        Dim lst = Lines(modGlobals.gActiveCAD, 104).Select(Function(l) String.Join(" ", l.Select(Function(d) d.ToString("0.0000")))).ToList()
        Assert.NotEmpty(lst)
        Assert.Equal(lst.Count, lst.Distinct().Count())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub TenGoreDropSkirtBackSplitsTheWaistEvenlyBetweenItsSidePanels()
        OpenDresses()
        ' A level back waist.
        modStructures.udtStyle.BWaistStyle = 0
        modDressDropSkirts.DropSkirtTenGoredFront()
        modDressDropSkirts.DropSkirtTenGoredBack()
        ' The right dart sits halfway between the left dart and the side, as on a shaped waist:
        ' the centre back panel (between the darts) and the side back panel are as wide at the
        ' waist.
        Dim cad = modGlobals.gActiveCAD
        Dim widths = Function(iLayer As Integer) Lines(cad, iLayer).Where(Function(l) Math.Abs(l(1) - l(3)) < 0.0001).Select(Function(l) Math.Abs(l(2) - l(0))).ToList()
        Dim centre = widths(105), side = widths(114)
        Assert.NotEmpty(centre)
        Assert.NotEmpty(side)
        Assert.Equal(centre.Max(), side.Max(), 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub BoxPleatedBackWaistMeasuresTheBackWaist()
        OpenDresses()
        modSkirtsFlared.FlaredPleatedSkirtBack()
        ' The back waist runs from centre back to the dart, and on from the pleat beside it to the side.
        Dim fld = Function(s As String) GetType(modSkirtsFlared).GetField(s, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim dCwd = CDbl(fld("BCwd")), dFCwd = CDbl(fld("FCwd")), rDart = CType(fld("RDart1"), modStructures.Point2d)
        Assert.True(Math.Abs(dCwd - dFCwd) > 0.1, "the front and back darts sit alike")
        Dim waist = Lines(modGlobals.gActiveCAD, CInt(fld("iLayerNum"))).Where(Function(l) Math.Abs(l(0) - rDart.X - 6) < 0.0001 AndAlso Math.Abs(l(1) - rDart.Y) < 0.0001).ToList()
        Assert.Single(waist)
        Assert.Equal(modGlobals.gdBWaistLength, dCwd + Math.Sqrt((waist(0)(2) - waist(0)(0)) ^ 2 + (waist(0)(3) - waist(0)(1)) ^ 2), 4)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub FourFrontSkirtDartsTakeTheWaistInToTheFrontWaist()
        OpenDresses()
        Dim iDarts = modStructures.udtStyle.NumFWaistDarts, dBustPoint = modStructures.udtMeas.BustPoint
        modStructures.udtStyle.NumFWaistDarts = 4
        modStructures.udtMeas.BustPoint = 3.5 ' room between the first dart and the side for four
        Dim dFWaist, dBWaist As Double
        modDartCalculations.GetWaist(dFWaist, dBWaist)
        ' Four darts, each a quarter of the intake, leave the front waist at its measure.
        modHistoricCalcSkirtDarts.HistoricDrawFourFrontSkirtDarts()
        Dim dHistoric = modGlobals.gdFWaistLength
        modCalcSkirtDarts.DrawFourFrontSkirtDarts()
        modStructures.udtStyle.NumFWaistDarts = iDarts : modStructures.udtMeas.BustPoint = dBustPoint
        Assert.Equal(dFWaist, dHistoric, 6)
        Assert.Equal(dFWaist, modGlobals.gdFWaistLength, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
