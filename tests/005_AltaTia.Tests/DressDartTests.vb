Imports System.Reflection
Imports AltaTia

''' <summary>
''' The Classic dress bodice places its front waist dart a quarter of the front width in from
''' centre front (the part's factory fit default), not on the centre front line.
''' </summary>
Public Class DressDartTests

    <Fact>
    Public Sub WaistLengthFrontDartSitsAQuarterOfTheFrontWidthFromCentreFront()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        frm.optBodLength1.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optBodLength1, New Object() {EventArgs.Empty})
        ' Front width 10: 10 / 4 = 2.5 in from centre front.
        Assert.Equal(2.5, modStructures.udtSetting.FTorsoDartPosition)
        ' The dart centre line rises from the waist at X -2.5; none stands on centre front (X 0).
        Dim bDart As Boolean = False
        Dim h As Long = -1
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            Dim a, b, c, d As Double
            If frm.CAD1.GetKind(h) = 1 AndAlso frm.CAD1.GetLayer(h) = 100 AndAlso frm.CAD1.GetEntityExtents(h, a, b, c, d) AndAlso
                a = c AndAlso b = 0 AndAlso d > 3 AndAlso d < 4.5 Then
                Assert.NotEqual(0.0, a)
                If Math.Abs(a + 2.5) < 0.001 Then bDart = True
            End If
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.True(bDart, "front dart centre line at X -2.5")
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Cowl front, drafted with blousing 1 as the first piece of the session, runs both side seams
    ''' from the arm depth (X -7 and 7 at Y 4.66) to the side waist lowered once by the blousing (Y -1).
    ''' </summary>
    <Fact>
    Public Sub CowlFrontSideSeamsMeetTheBlousedWaistOnBothHalves()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim frm = oForms.frmDresses
        frm.optBodLength1.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optBodLength1, New Object() {EventArgs.Empty})
        modStructures.udtSetting.Blousing = 1
        frm.optFNeck20.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optFNeck20, New Object() {EventArgs.Empty})
        Assert.Equal(20, modStructures.udtStyle.FNeckline)
        Dim lstLines As New List(Of String)
        Dim h As Long = -1
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            Dim a, b, c, d As Double
            If frm.CAD1.GetKind(h) = 1 AndAlso frm.CAD1.GetLayer(h) = 100 AndAlso frm.CAD1.GetPoint(h, 0, a, b) AndAlso frm.CAD1.GetPoint(h, 1, c, d) Then
                lstLines.Add(Math.Round(a, 3) & "," & Math.Round(b, 3) & " " & Math.Round(c, 3) & "," & Math.Round(d, 3))
            End If
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.Contains("-7,4.66 -6.5,-1", lstLines)
        Assert.Contains("7,4.66 6.5,-1", lstLines)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Princess fronts that close the side bust dart into their seam, the Halter dress's armscye princess and
    ''' the jacket's shoulder princess lining, turn the side front's seam off the front's by the side dart: the
    ''' side front's seam line, 2 short of the bust point, no longer runs parallel to the front's (the angle was
    ''' left at zero, so the dart never opened).
    ''' </summary>
    <Theory>
    <InlineData(3, 2, 100, 102)>
    <InlineData(4, 1, 129, 177)>
    Public Sub PrincessFrontsOpenTheSideDartIntoTheirSeam(iGarment As Integer, iFDarts As Integer, iFront As Integer, iSide As Integer)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        If iGarment = 3 Then oForms.frmWelcome.btnDresses.PerformClick() Else oForms.frmWelcome.btnJackets.PerformClick()
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtStyle.FDarts = iFDarts
        If iGarment = 3 Then modDressHalters.DressHalterArmscyePrincessFront() Else modJacketLinings.JacketLiningShoulderPrincessFront()
        Dim dp, dpLower As modStructures.Point2d
        modDartCalculations.GetFrontDartPoint(dp, dpLower)
        Dim lstLines As New List(Of Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then lstLines.Add({cad.GetLayer(h), x0, y0, x1, y1})
            bMore = cad.Next(h)
        Loop
        ' The front's seam runs down into the bust point; the side front's runs as far, less 2, toward it.
        Dim f = lstLines.Single(Function(l) l(0) = iFront AndAlso Math.Abs(l(3) - dp.X) < 0.001 AndAlso Math.Abs(l(4) - dp.Y) < 0.001 AndAlso l(2) > dp.Y)
        Dim dLength As Double = Math.Sqrt((f(3) - f(1)) ^ 2 + (f(4) - f(2)) ^ 2)
        Dim angles = lstLines.Where(Function(l) l(0) = iSide AndAlso Math.Abs(Math.Sqrt((l(3) - l(1)) ^ 2 + (l(4) - l(2)) ^ 2) - (dLength - 2)) < 0.005).
            Select(Function(l) Math.Abs(Math.Atan2(l(4) - l(2), l(3) - l(1)) - Math.Atan2(f(4) - f(2), f(3) - f(1)))).ToList()
        Assert.NotEmpty(angles)
        Assert.True(angles.Min() > 0.05, "side front seam turned by " & angles.Min())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The halter sheath's armscye princess front with no front torso darts (a count it checks for itself)
    ''' takes no waist intake: every point drawn is finite (it divided by the 0 darts).
    ''' </summary>
    <Fact>
    Public Sub HalterArmscyePrincessFrontDraftsWithNoTorsoDarts()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtStyle.NumFTorsoDarts = 0
        modSheathHalters.HalterSheathArmscyePrincessFront()
        Dim n As Integer = 0
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                n += 1
                Assert.True({x0, y0, x1, y1}.All(Function(d) Not Double.IsNaN(d) AndAlso Not Double.IsInfinity(d)))
            End If
            bMore = cad.Next(h)
        Loop
        Assert.True(n > 10)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.Dispose()
    End Sub

End Class
