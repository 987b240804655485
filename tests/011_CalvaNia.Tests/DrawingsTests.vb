Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Pieces drawn for a style's details: a front shoulder keeps its fractional length for the back to match, the back
''' shirt tail hem curves on from the end of its flat bottom, and the Warm Up sketch places each of its pieces once.
''' </summary>
Public Class DrawingsTests

    ''' <summary>
    ''' A shoulder placket on a straight front shoulder dart (4) whose legs add up to 5.45: the front shoulder length is
    ''' kept as 5.45 (not rounded to 5), so a back shoulder of the same 5.45 gets no ease marks, only the two legs.
    ''' </summary>
    <Fact>
    Public Sub PlacketDartFrontShoulderKeepsItsFractionalLength()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtStyle.ShoulderPlacket = True
        modStructures.udtStyle.FDarts = 4
        modStructures.udtStyle.FDartShape = 1
        modStructures.udtStyle.BDarts = 0
        modStructures.udtSetting.ShoulderLength = 0
        Dim Pt = Function(x As Double, y As Double) New modStructures.Point2d With {.X = x, .Y = y}
        modGlobals.gdpBNeckPt = Pt(-20, 17)
        modGlobals.gdpBShldPt = Pt(-14.55, 17)
        Dim dpNeck = Pt(-3, 17), dpShoulder = Pt(-9, 17), dpRight = Pt(-5.45, 17), dpLeft = Pt(-6, 17)
        modDrawShoulderlines.DrawFrontShoulderLine(dpNeck, dpShoulder, dpRight, dpLeft)
        Assert.Equal(5.45, modGlobals.gdFShLth, 3)
        Assert.Equal(2, modGlobals.gActiveCAD.GetEntityCount())
    End Sub

    ''' <summary>
    ''' A sheath's back shirt tail hem with a centre back extension of 1 and none at the front: the hem curve starts
    ''' where the flat bottom ends, 1 below the finished length, so the outline does not break there.
    ''' </summary>
    <Fact>
    Public Sub BackShirtTailCurveStartsAtTheEndOfItsFlatBottom()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtSetting.FinLength = 24
        modStructures.udtSetting.CbExtension = 1
        modStructures.udtSetting.CfExtension = 0
        modStructures.udtStyle.WaistFit = 1
        modGlobals.gdBodyWidth = 20
        Dim dpSideWaist As New modStructures.Point2d With {.X = -11, .Y = 0}
        modDrawHemShapes.SheathShirtTailHemShapeBack(dpSideWaist, 9)
        Dim cad = modGlobals.gActiveCAD
        Dim flatEnd As Double() = Nothing
        Dim arcEnds As New List(Of Double())
        Dim h As Long = -1, bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            cad.GetPoint(h, 0, x0, y0)
            cad.GetPoint(h, 1, x1, y1)
            If cad.GetKind(h) = 8 Then
                arcEnds.Add({x0, y0}) : arcEnds.Add({x1, y1})
            ElseIf y0 = y1 Then
                ' The flat bottom runs from centre back (-20) to 3 along.
                flatEnd = If(x0 = -20, {x1, y1}, {x0, y0})
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal({-17.0, -26.0}, flatEnd.Select(Function(d) Math.Round(d, 6)))
        Assert.Contains(arcEnds, Function(p) Math.Abs(p(0) - flatEnd(0)) < 0.000001 AndAlso Math.Abs(p(1) - flatEnd(1)) < 0.000001)
    End Sub

    ''' <summary>
    ''' The Warm Up jacket: its front and back sketches place each neckline and sleeve piece once; the neckline and sleeve
    ''' the style places over its raglan body are not placed a second time by the general passes.
    ''' </summary>
    <Fact>
    Public Sub WarmUpSketchPlacesEachPieceOnce()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJackets
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmJackets
        Dim opt = frm.optStyle19
        opt.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal("Warm Up", modStructures.udtStyleText.UStyle)
        Assert.True(modStructures.udtStyle.SleeveStyle > 0)
        For Each cad In {modGlobals.gsDrawFrontCAD, modGlobals.gsDrawBackCAD}
            Dim names As New List(Of String)
            Dim h As Long = -1, bMore As Boolean = cad.First(h)
            Do While bMore
                If cad.GetKind(h) = 14 Then names.Add(cad.GetSymbolName(h))
                bMore = cad.Next(h)
            Loop
            Assert.NotEmpty(names)
            ' Only the raglan jewel neck is there twice on the front: the Warm Up body and the raglan sleeve's neck piece
            ' share that name.
            Dim twice = names.GroupBy(Function(s) s).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key).Except({"RaglanJewelNeck"})
            Assert.Empty(twice)
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
