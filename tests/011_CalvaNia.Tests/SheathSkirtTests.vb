Imports CalvaNia

''' <summary>
''' Sheath skirt pieces drafted on their own from the sheath screen's first style: each seam ends on the
''' hem it runs to.
''' </summary>
Public Class SheathSkirtTests

    Private Shared Function OpenSheaths() As Global.CalvaNia.My.MyProject.MyForms
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSheaths
        modStartUp.ChangeGarmentType()
        modGlobals.gActiveCAD.ClearDrawing()
        modStructures.udtSetting.SeamAll = 0
        Return oForms
    End Function

    ''' <summary>The far ends of the lines drawn from a point.</summary>
    Private Shared Function LineEndsFrom(cad As CADEngine.NET.CADControl, x As Double, y As Double) As List(Of Double())
        Dim ends As New List(Of Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then
                If Math.Abs(x0 - x) < 0.001 AndAlso Math.Abs(y0 - y) < 0.001 Then ends.Add({x1, y1})
                If Math.Abs(x1 - x) < 0.001 AndAlso Math.Abs(y1 - y) < 0.001 Then ends.Add({x0, y0})
            End If
            bMore = cad.Next(h)
        Loop
        Return ends
    End Function

    ''' <summary>
    ''' A princess straight skirt back whose hem lies above the back dart end (and so above the hip line):
    ''' its straight side seam runs from the side waist down to the side hem, not on to the hip line below.
    ''' </summary>
    <Fact>
    Public Sub PrincessStraightSkirtBackSideSeamStopsAtAHemAboveTheDart()
        Dim oForms = OpenSheaths()
        modStructures.udtStyle.WaistFit = 1
        modStructures.udtStyle.TrainStyle = 0
        modStructures.udtSetting.HipDepth = 8
        modStructures.udtSetting.LBDartLength = 6
        modStructures.udtSetting.FinLength = 4
        Dim dFHip, dBHip As Double
        modDartCalculations.GetHip(dFHip, dBHip)
        Dim side, dart, rightLeg, leftLeg As modStructures.Point2d
        side.X = -(modGlobals.gdBodyWidth - dBHip) + 0.5 : side.Y = 0
        dart.X = -(modGlobals.gdBodyWidth - 3) : dart.Y = -6
        rightLeg.X = dart.X + 0.5 : leftLeg.X = dart.X - 0.5
        modSheathSkirts.SheathPrincessStraightSkirtBack(dart, rightLeg, leftLeg, side, dBHip)
        Dim ends = LineEndsFrom(modGlobals.gActiveCAD, side.X, side.Y)
        Assert.NotEmpty(ends)
        Assert.All(ends, Sub(e) Assert.InRange(e(1), -4.5, -3.5))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A princess panel flared skirt back whose flare starts above the back dart end: at each dart end
    ''' the two panels meeting there flare apart, so their legs end on two different hem points.
    ''' </summary>
    <Fact>
    Public Sub PrincessPanelFlaredSkirtBackPanelsFlareApartAtEachDart()
        Dim oForms = OpenSheaths()
        modStructures.udtSetting.HipDepth = 8
        modStructures.udtSetting.LBDartLength = 6
        modStructures.udtSetting.FlareDepth = 3
        modStructures.udtSetting.FinLength = 24
        modStructures.udtSetting.HemFlare = 2
        Dim dFHip, dBHip As Double
        modDartCalculations.GetHip(dFHip, dBHip)
        Dim side, dart, sideDart, rightLeg, leftLeg, sideRightLeg, sideLeftLeg As modStructures.Point2d
        side.X = -(modGlobals.gdBodyWidth - dBHip) + 0.5 : side.Y = 0
        dart.X = -(modGlobals.gdBodyWidth - 3)
        sideDart.X = -(modGlobals.gdBodyWidth - 6.5)
        rightLeg.X = dart.X + 0.5 : leftLeg.X = dart.X - 0.5
        sideRightLeg.X = sideDart.X + 0.5 : sideLeftLeg.X = sideDart.X - 0.5
        modSheathSkirts.SheathPrincessPanelFlaredSkirtBack(dart, sideDart, leftLeg, rightLeg, sideRightLeg, sideLeftLeg, side, dBHip)
        For Each x In {dart.X, sideDart.X}
            Dim legs = LineEndsFrom(modGlobals.gActiveCAD, x, -6).Where(Function(e) e(1) < -20).ToList()
            Assert.Equal(2, legs.Count)
            Assert.True(Math.Abs(legs(0)(0) - legs(1)(0)) > 0.1, "both legs from the dart at " & x & " end at " & legs(0)(0))
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The collections' princess flared skirt back, its flare starting above the back dart end and no train:
    ''' the side panel's dart leg from the waist is drawn once, and the back hemline total is the length of
    ''' both panels' hems as drawn (the side panel's and the centre back panel's).
    ''' </summary>
    <Fact>
    Public Sub CollectionsPrincessFlaredSkirtBackDrawsItsDartLegOnceAndTotalsBothPanelHems()
        Dim oForms = OpenSheaths()
        modStructures.udtStyle.TrainStyle = 0
        modStructures.udtSetting.HipDepth = 8
        modStructures.udtSetting.LBDartLength = 6
        modStructures.udtSetting.FlareDepth = 3
        modStructures.udtSetting.FinLength = 24
        modStructures.udtSetting.HemFlare = 2
        modStructures.udtSetting.CbExtension = 0
        modGlobals.gdBHemlineExt = 0
        Dim dFHip, dBHip As Double
        modDartCalculations.GetHip(dFHip, dBHip)
        Dim side, dart, rightLeg, leftLeg As modStructures.Point2d
        side.X = -(modGlobals.gdBodyWidth - dBHip) + 0.5 : side.Y = 0
        dart.X = -(modGlobals.gdBodyWidth - 3) : dart.Y = -2
        rightLeg.X = dart.X + 0.5 : leftLeg.X = dart.X - 0.5
        modCollectionsSheathsSkirts.CollectionsSheathPrincessFlaredSkirtBack(dart, leftLeg, rightLeg, side, dBHip)
        Dim cad = modGlobals.gActiveCAD
        Assert.Single(LineEndsFrom(cad, rightLeg.X, 0).Where(Function(e) Math.Abs(e(0) - dart.X) < 0.001 AndAlso Math.Abs(e(1) + 6) < 0.001))
        ' The hems: the lines lying along the lowest level drawn.
        Dim lines As New List(Of Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then lines.Add({x0, y0, x1, y1})
            bMore = cad.Next(h)
        Loop
        Dim dHemY = lines.Min(Function(l) Math.Min(l(1), l(3)))
        Dim dHems = lines.Where(Function(l) Math.Abs(l(1) - dHemY) < 0.001 AndAlso Math.Abs(l(3) - dHemY) < 0.001).
            Sum(Function(l) Math.Abs(l(2) - l(0)))
        Assert.True(dHems > 0)
        Assert.Equal(dHems, modGlobals.gdBHemline, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The drop-waist flared hip yoke skirt back with a raised waist: the lower back's top edge runs level from its
    ''' side hip to centre back, so every long upright edge of that piece starts at one height.
    ''' </summary>
    <Fact>
    Public Sub FlaredHipYokeLowerBackTopEdgeIsLevel()
        Dim oForms = OpenSheaths()
        ' The drop skirts of the PMB05 collection (ULength 4).
        Dim iULength = modStructures.udtStyle.ULength, dRaise = modStructures.udtSetting.RaiseWaist
        modGlobals.giGarmentType = 16
        modStructures.udtStyle.ULength = 4
        modStructures.udtStyle.WaistFit = 1
        modStructures.udtSetting.HipDepth = 8
        modStructures.udtSetting.RaiseWaist = 1
        modStructures.udtSetting.LYokeDepth = 4
        modStructures.udtSetting.FinLength = 24
        ' The front goes first, as the collection drafts it; only the back is looked at.
        modDecoDressSkirts.DressFlaredHipYokeFront()
        modGlobals.gActiveCAD.ClearDrawing()
        modDecoDressSkirts.DressFlaredHipYokeBack()
        modStructures.udtStyle.ULength = iULength : modStructures.udtSetting.RaiseWaist = dRaise
        ' The upright edges that reach down to the hem are those of the lower back: centre back, side and the
        ' edge at the flare.
        Dim edges As New List(Of Double())
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) AndAlso
                Math.Abs(x1 - x0) < 0.001 AndAlso Math.Abs(y1 - y0) > 1 Then edges.Add({Math.Min(y0, y1), Math.Max(y0, y1)})
            bMore = cad.Next(h)
        Loop
        Dim dHem = edges.Min(Function(e) e(0))
        Dim tops = edges.Where(Function(e) Math.Abs(e(0) - dHem) < 0.001).Select(Function(e) e(1)).ToList()
        Assert.True(tops.Count >= 3, tops.Count & " upright edges reach the hem")
        Assert.All(tops, Sub(y) Assert.Equal(tops(0), y, 3))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Stepped Yoke lower style: its hem depths and its drop-waist dress yoke take a yoke depth of 8 of
    ''' their own, and the yoke depth setting stays as the user set it for every later style.
    ''' </summary>
    <Fact>
    Public Sub SteppedYokeLeavesTheYokeDepthSettingAsSet()
        Dim oForms = OpenSheaths()
        Dim sLStyle = modStructures.udtStyleText.LStyle, iULength = modStructures.udtStyle.ULength
        modStructures.udtStyleText.LStyle = "Stepped Yoke"
        modStructures.udtSetting.LYokeDepth = 5
        Dim dFront, dBack As Double
        modCalcSkirtLengths.GetFinLengthByStyle(dFront, dBack)
        Assert.Equal(-4 + Math.Abs(modGlobals.gdpFSideWaist.X) / 6 * 4, dFront, 6)
        Assert.Equal(5.0, modStructures.udtSetting.LYokeDepth)
        ' The drop skirts of the PMB05 collection (ULength 4) draft the dress's stepped yoke.
        modGlobals.giGarmentType = 16
        modStructures.udtStyle.ULength = 4
        modDecoDressSkirts.DressSteppedSkirtYokeFront()
        modDecoDressSkirts.DressSteppedSkirtYokeBack()
        modStructures.udtStyleText.LStyle = sLStyle : modStructures.udtStyle.ULength = iULength
        Assert.Equal(5.0, modStructures.udtSetting.LYokeDepth)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A dress's skirt (the Skirt tab) with a V-Front hem, at Empire Waist and at Drop Waist: its back and
    ''' side back hem depths are the finished length, as at the other lengths, not the Fish Tail hem's depths
    ''' worked out just before.
    ''' </summary>
    <Fact>
    Public Sub VFrontHemSetsItsBackHemDepthsAfterAFishTailHem()
        Dim oForms = OpenSheaths()
        Dim iGarment = modGlobals.giGarmentType, iULength = modStructures.udtStyle.ULength
        Dim iHemShape = modStructures.udtStyle.HemShape, iComponent = modGlobals.giComponentFlag
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modGlobals.giComponentFlag = 5
        modStructures.udtSetting.FinLength = 20
        modStructures.udtSetting.KneeDepth = 22
        For Each iLength In {3, 4}
            modStructures.udtStyle.ULength = iLength
            Dim dFront, dBack, dSideFront, dSideBack As Double
            modStructures.udtStyle.HemShape = 8
            modCalcSkirtLengths.GetSkirtFinLength(dFront, dBack, dSideFront, dSideBack)
            modStructures.udtStyle.HemShape = 3
            modCalcSkirtLengths.GetSkirtFinLength(dFront, dBack, dSideFront, dSideBack)
            Assert.Equal(-20.0, dBack)
            Assert.Equal(-20.0, dSideBack)
        Next
        modGlobals.giGarmentType = iGarment : modStructures.udtStyle.ULength = iULength
        modStructures.udtStyle.HemShape = iHemShape : modGlobals.giComponentFlag = iComponent
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A drop-waist dress's flapper skirt at ankle length, drafted after one at skirt length: its back hem
    ''' lies level with its front hem, not where the skirt-length back left it.
    ''' </summary>
    <Fact>
    Public Sub FlapperSkirtBackAtAnkleLengthHemsLevelWithItsFront()
        Dim oForms = OpenSheaths()
        Dim iGarment = modGlobals.giGarmentType, iULength = modStructures.udtStyle.ULength
        Dim iHemShape = modStructures.udtStyle.HemShape, iComponent = modGlobals.giComponentFlag
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modGlobals.giComponentFlag = 5
        modStructures.udtStyle.HemShape = 1
        modStructures.udtSetting.FinLength = 20
        modStructures.udtSetting.CfExtension = 0
        modStructures.udtSetting.CbExtension = 0
        modStructures.udtStyle.ULength = 4
        modDecoSheathSkirts.DressFlapperSkirtBack()
        modGlobals.gActiveCAD.ClearDrawing()
        modStructures.udtStyle.ULength = 0
        modDecoSheathSkirts.DressFlapperSkirtFront()
        modDecoSheathSkirts.DressFlapperSkirtBack()
        modGlobals.giGarmentType = iGarment : modStructures.udtStyle.ULength = iULength
        modStructures.udtStyle.HemShape = iHemShape : modGlobals.giComponentFlag = iComponent
        ' The centre front hem starts at X = 0 and the centre back hem at X = -gdBodyWidth.
        Dim cad = modGlobals.gActiveCAD
        Dim hemY = Function(x As Double) LineEndsFrom(cad, x, 0).Concat(LineEndsFrom(cad, x, -20)).
            Where(Function(e) e(1) = 0 OrElse e(1) = -20).Select(Function(e) e(1)).Distinct().ToList()
        Assert.Equal(hemY(0.0), hemY(-modGlobals.gdBodyWidth))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
