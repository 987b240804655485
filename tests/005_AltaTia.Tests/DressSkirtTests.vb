Imports System.Reflection
Imports AltaTia

''' <summary>
''' The dress skirt as its Skirt tab draws it: a waist-length Classic skirt keeps its hip width down
''' to the hem (stretch factor from the factory defaults, hem points for the dress garment type);
''' a screen redrawn after Defaults, Done, draws what its first visit drew.
''' </summary>
Public Class DressSkirtTests

    ''' <summary>True when the CAD view holds a line spanning exactly these extents.</summary>
    Private Shared Function HasLine(cad As CADEngine.NET.CADControl, x0 As Double, y0 As Double, x1 As Double, y1 As Double) As Boolean
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim a, b, c, d As Double
            If cad.GetKind(h) = 1 AndAlso cad.GetEntityExtents(h, a, b, c, d) AndAlso
                Math.Abs(a - x0) < 0.01 AndAlso Math.Abs(b - y0) < 0.01 AndAlso Math.Abs(c - x1) < 0.01 AndAlso Math.Abs(d - y1) < 0.01 Then Return True
            bMore = cad.Next(h)
        Loop
        Return False
    End Function

    <Fact>
    Public Sub WaistLengthSkirtSideSeamRunsStraightToTheHem()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        frm.optBodLength1.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optBodLength1, New Object() {EventArgs.Empty})
        frm.tabAll.SelectedTabPage = frm.tabSkirt
        Assert.Equal(5, modGlobals.giComponentFlag)
        ' Front hip: (27 + 2) / 4 (hip ease 2, the factory fit default) with no stretch reduction; the skirt's hip line lies HipDepth below its waist.
        Dim dHip As Double = modGlobals.gdFrontHip
        Assert.Equal(7.25, dHip, 3)
        Dim dHipY As Double = modStructures.udtSetting.SkirtFinLength - modStructures.udtSetting.HipDepth
        Assert.True(HasLine(frm.CAD1, -dHip, 0, -dHip, dHipY), "side seam from hip to hem")
        Assert.True(HasLine(frm.CAD1, -dHip, 0, 0, 0), "hem line from side seam to centre front")
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>Defaults, then Done, redraws the toddler screen from the same chart: the same pieces.</summary>
    <Fact>
    Public Sub ToddlerRedrawAfterDefaultsDoneKeepsTheChartAndThePieces()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        Dim n As Integer = JobTests.EntityCount(oForms.frmToddlers.CAD1)
        Dim dCb As Double = modStructures.udtMeas.Cb
        ' Done asks whether to leave unsaved settings: YES.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn2.PerformClick()
        t.Start()
        modMenuItems.GarmentToolbars("tbDefaults")
        oForms.frmDefaults.btnDone.PerformClick()
        t.Stop()
        Assert.Equal(dCb, modStructures.udtMeas.Cb)
        Assert.Equal(n, JobTests.EntityCount(oForms.frmToddlers.CAD1))
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>A Tapered sweep (tag 3) pulls the front skirt's side hem 1 inside the hip, as the Waist Length skirt's own draft does.</summary>
    <Theory>
    <InlineData("optBodLength3")>
    <InlineData("optBodLength1")>
    Public Sub TaperedSweepPullsTheSideHemInsideTheHip(sLength As String)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        For Each sName In {sLength, "optWaistFit1", "optDressSkirt1", "optHemSweep3"}
            Dim opt = CType(frm.GetType().GetField("_" & sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
            Dim page = opt.Parent
            Do Until TypeOf page Is DevExpress.XtraTab.XtraTabPage
                page = page.Parent
            Loop
            CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
            GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Next
        ' The side seam runs from the side hip down to the side hem.
        Dim dHip As Double = -modGlobals.gdFrontHip, dHem As Double = Double.NaN
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            If frm.CAD1.GetLayer(h) = 108 AndAlso frm.CAD1.GetKind(h) = 1 AndAlso frm.CAD1.GetPoint(h, 0, x0, y0) AndAlso frm.CAD1.GetPoint(h, 1, x1, y1) AndAlso
                Math.Abs(x0 - dHip) < 0.001 AndAlso y1 < y0 - 1 Then dHem = x1
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.Equal(dHip + 1, dHem, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>A fitted waist-length Gored skirt without torso darts draws the 8 Gore pieces for 8 Gore (tag 1) and the more pieces of the 10 Gore for 10 Gore (tag 2).</summary>
    <Fact>
    Public Sub DartlessGoredSkirtDrawsTheGoreCountPicked()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        Dim nLayers As New List(Of Integer)
        For Each sGores In {"optGores1", "optGores2"}
            modStructures.udtStyle.NumFTorsoDarts = 0
            For Each sName In {"optBodLength1", "optWaistFit1", "optDressSkirt5", "optHemSweep1", sGores}
                Dim opt = CType(frm.GetType().GetField("_" & sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
                Dim page = opt.Parent
                Do Until TypeOf page Is DevExpress.XtraTab.XtraTabPage
                    page = page.Parent
                Loop
                CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
                GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
            Next
            Assert.Equal("Gored", modStructures.udtStyleText.LStyle)
            Dim layers As New HashSet(Of Integer)
            Dim h As Long = -1
            Dim bMore As Boolean = frm.CAD1.First(h)
            Do While bMore
                layers.Add(frm.CAD1.GetLayer(h))
                bMore = frm.CAD1.Next(h)
            Loop
            nLayers.Add(layers.Count)
        Next
        Assert.True(nLayers(0) < nLayers(1), "8 Gore " & nLayers(0) & " layers, 10 Gore " & nLayers(1))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A dress skirt front with four waist darts, each a quarter of the front's waist-to-hip difference, draws
    ''' four: its sewn waist is the dress's front waist (it drew three and kept one dart's width).
    ''' </summary>
    <Fact>
    Public Sub FourFrontWaistDartsTakeInTheWholeFrontWaist()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        modStructures.udtStyle.NumFWaistDarts = 4
        modGlobals.gActiveCAD.ClearDrawing()
        modCalcSkirtDarts.DrawFourFrontSkirtDarts()
        Dim dFWaist, dBWaist As Double
        modDartCalculations.GetWaist(dFWaist, dBWaist)
        Assert.Equal(dFWaist, modGlobals.gdFWaistLength, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmDresses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Box Pleats dress skirt back: its waist from centre back to the dart and on from the pleat beside it
    ''' to the side is the back waist (it took off the front's dart position, not the back's).
    ''' </summary>
    <Fact>
    Public Sub BoxPleatedBackWaistMeasuresTheBackWaist()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        For Each sName In {"optBodLength1", "optWaistFit1", "optDressSkirt20"}
            Dim opt = CType(frm.GetType().GetField("_" & sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
            Dim page = opt.Parent
            Do Until TypeOf page Is DevExpress.XtraTab.XtraTabPage
                page = page.Parent
            Loop
            CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
            GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Next
        Assert.Equal("Box Pleats", modStructures.udtStyleText.LStyle)
        Dim fld = Function(s As String) GetType(modSkirtsFlared).GetField(s, BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' The back (layer 112) was moved aside by the offset left in dpP0.
        Dim dCwd = CDbl(fld("BCwd")), rDart = CType(fld("RDart1"), modStructures.Point2d), dpOff = CType(fld("dpP0"), modStructures.Point2d)
        Assert.True(Math.Abs(dCwd - CDbl(fld("FCwd"))) > 0.1, "the front and back darts sit alike")
        Dim dWaist As Double = Double.NaN
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            If frm.CAD1.GetLayer(h) = 112 AndAlso frm.CAD1.GetKind(h) = 1 AndAlso frm.CAD1.GetPoint(h, 0, x0, y0) AndAlso frm.CAD1.GetPoint(h, 1, x1, y1) AndAlso
                Math.Abs(x0 - rDart.X - 6 - dpOff.X) < 0.0001 AndAlso Math.Abs(y0 - rDart.Y - dpOff.Y) < 0.0001 Then dWaist = Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2)
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.Equal(modGlobals.gdBWaistLength, dCwd + dWaist, 4)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
