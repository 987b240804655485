Imports System.Reflection
Imports AltaTia

''' <summary>
''' A hem shape clicked on the skirts screen runs the skirts branch of SetHemShapeStyles (the lower
''' closures), not the dress branch whose back neckline buttons the skirts screen lacks.
''' </summary>
Public Class SkirtHemShapeTests

    <Fact>
    Public Sub VFrontOnSkirtsEnablesHemDepthWithoutError()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSkirts.PerformClick()
        Dim frm = oForms.frmSkirts
        ' Checked first: the dress branch would stop on an error dialog.
        Assert.Equal(CInt(modEnumerations.ENM_Garment.gbShorts), modGlobals.giGarmentType)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optHemShape3, New Object() {EventArgs.Empty})
        Assert.Equal(3, modStructures.udtStyle.HemShape)
        Assert.True(frm.cmbFHemDepth.Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A back side vent with no seam allowance draws no hem seam lines, whatever its hem shape: shapes 4
    ''' and 6 draw as many entities as the straight hem 1.
    ''' </summary>
    <Fact>
    Public Sub BackSideVentWithoutSeamAllowanceDrawsNoHemSeams()
        Dim waist, hip, hem As New modStructures.Point2d
        waist.X = -8 : hip.X = -9 : hip.Y = -7 : hem.X = -9 : hem.Y = -20
        Dim counts As New List(Of Integer)
        For Each iShape As Integer In {1, 4, 6}
            modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
            modStructures.udtSetting.SeamAll = 0
            modStructures.udtSetting.HemWidth = 1
            modStructures.udtSetting.KickPleatHeight = 3
            modStructures.udtSetting.PleatWidth = 1
            modStructures.udtSetting.TummyAdj = 0
            modStructures.udtSetting.CbExtension = 0
            modStructures.udtStyle.HemlineTreatment = 0
            modStructures.udtStyleText.UStyle = "Sheath"
            modStructures.udtStyle.HemShape = iShape
            modMarkings.DrawBackSideVent(hem.Y, waist, hip, hem, 104, modLayerConstants.colUBack)
            counts.Add(JobTests.EntityCount(modGlobals.gActiveCAD))
        Next
        Assert.Equal({counts(0), counts(0), counts(0)}, counts.ToArray)
    End Sub

    ''' <summary>
    ''' The yoked flared skirt back, drafted on its own from the skirts screen: a hem flare of 2 swings the
    ''' side seam's hem end 2 out from where it ends with no flare.
    ''' </summary>
    <Fact>
    Public Sub FlaredYokeBackFlaresItsSideSeamByTheHemFlare()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSkirts.PerformClick()
        Dim cad = modGlobals.gActiveCAD
        Dim dSides As New List(Of Double)
        For Each dFlare In {0.0, 2.0}
            cad.ClearDrawing()
            modStructures.udtSetting.HemFlare = dFlare
            modSkirtsFlared.FlaredYokeSkirtBack()
            ' The side seam ends at the hem's side end: the farthest end near the hem line of the seams
            ' running down from the hip.
            Dim dSide = Double.MinValue, h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim x0, y0, x1, y1 As Double
                If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) AndAlso Math.Abs(y0 - y1) > 5 Then
                    If y0 < 1 Then dSide = Math.Max(dSide, x0)
                    If y1 < 1 Then dSide = Math.Max(dSide, x1)
                End If
                bMore = cad.Next(h)
            Loop
            dSides.Add(dSide)
        Next
        Assert.InRange(dSides(1) - dSides(0), 1.9, 2.1)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
