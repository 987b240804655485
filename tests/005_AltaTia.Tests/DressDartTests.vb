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

End Class
