Imports System.Reflection
Imports AltaTia

''' <summary>
''' The infant and toddler screens on the sample charts: the Jewel neck (Tag 1) keeps the fit
''' defaults' neck depths, the toddler Jeans draw their crotch curves from the mid hip down, Tops
''' after the infants screen draw as they did first, and a picked style gives the style its name.
''' </summary>
Public Class ChildrenDraftTests

    <Fact>
    Public Sub InfantAndToddlerJewelNecksKeepTheirDefaultDepths()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        oForms.frmWelcome.btnInfants.PerformClick()
        Assert.Equal("Shirt", modStructures.udtStyleText.UStyle)
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        Assert.Equal(modDefaultsStructures.udtDefault.FNeckDepth, modStructures.udtSetting.FNeckDepth)
        Assert.Equal(modDefaultsStructures.udtDefault.BNeckDepth, modStructures.udtSetting.BNeckDepth)
        oForms.frmInfants.Dispose()
        oForms.frmMain.Dispose()

        oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        Assert.Equal("Shirt", modStructures.udtStyleText.UStyle)
        Assert.Equal(1.0, modStructures.udtSetting.FNeckDepth)
        Assert.True(modStructures.udtSetting.BNeckDepth <= 1.5)
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ToddlerJeansCrotchCurvesAreShort()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmToddlers.optStyle13, New Object() {EventArgs.Empty})
        Assert.Equal("Jeans", modStructures.udtStyleText.UStyle)
        ' Front and back crotch (centre waist to mid hip, then the curve) stay within the body's crotch length.
        Assert.True(modGlobals.gdFCrotchLength > 0 And modGlobals.gdBCrotchLength > 0)
        Assert.True(modGlobals.gdFCrotchLength + modGlobals.gdBCrotchLength < modStructures.udtMeas.CrotchLength + 2,
                    modGlobals.gdFCrotchLength & " + " & modGlobals.gdBCrotchLength)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The toddler Sweat Pants back sketch takes the back crotch, not the front one, and toddler Jeans get no sleeves.</summary>
    <Fact>
    Public Sub ToddlerPantsBacksTakeTheBackCrotchAndNoSleeves()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmToddlers.optStyle33, New Object() {EventArgs.Empty})
        Assert.Equal("Sweat Pants", modStructures.udtStyleText.UStyle)
        Dim sBack As String = BackSymbols(oForms.frmToddlers.CAD3)
        Assert.Contains(" BackCrotch ", sBack)
        Assert.DoesNotContain(" FrontCrotch ", sBack)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmToddlers.optStyle13, New Object() {EventArgs.Empty})
        Assert.Equal("Jeans", modStructures.udtStyleText.UStyle)
        Dim sJeans As String = BackSymbols(oForms.frmToddlers.CAD3)
        modStructures.udtStyle.SleeveStyle = 2
        modStructures.udtStyle.SleeveLenOption = 1
        modDrawingsBack.GetToddlerBackDrawing()
        Assert.Equal(sJeans, BackSymbols(oForms.frmToddlers.CAD3))
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The symbols a back sketch places, in order, each between spaces.</summary>
    Private Shared Function BackSymbols(cad As CADEngine.NET.CADControl) As String
        Dim sb As New System.Text.StringBuilder(" ")
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            sb.Append(cad.GetSymbolName(h) & " ")
            bMore = cad.Next(h)
        Loop
        Return sb.ToString
    End Function

    ''' <summary>Tops after the infants screen (Bunting) opens without an error box and draws as it did first.</summary>
    <Fact>
    Public Sub TopsAfterInfantsDrawAsFirst()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        ' An error box is answered OK, as a user would.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn0.PerformClick()
        t.Start()
        oForms.frmWelcome.btnBlouses.PerformClick()
        Dim n As Integer = JobTests.EntityCount(oForms.frmBlouses.CAD1)
        modMenuItems.GarmentToolbars("tbHome")
        oForms.frmWelcome.btnInfants.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmInfants.optStyle20, New Object() {EventArgs.Empty})
        modMenuItems.GarmentToolbars("tbHome")
        oForms.frmWelcome.btnBlouses.PerformClick()
        t.Stop()
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Assert.Equal(n, JobTests.EntityCount(oForms.frmBlouses.CAD1))
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>One Piece Dress (Toddlers) and Sundress (Infants) show their own name in the status bar, not Shirt's.</summary>
    <Fact>
    Public Sub ToddlerAndInfantStylesTakeTheirNames()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmToddlers.optStyle7, New Object() {EventArgs.Empty})
        Assert.Equal("Style Name: One Piece Dress", oForms.frmMain.sbStyleName.Caption)
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()

        oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        oForms.frmWelcome.btnInfants.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmInfants.optStyle10, New Object() {EventArgs.Empty})
        Assert.Equal("Style Name: Sundress", oForms.frmMain.sbStyleName.Caption)
        oForms.frmInfants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The infant Shrug back drops its neckline once by the back neck depth, from Cb.</summary>
    <Fact>
    Public Sub InfantShrugBackNeckDropsOnceByTheBackNeckDepth()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        oForms.frmWelcome.btnInfants.PerformClick()
        modStructures.udtSetting.SeamAll = 0
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmInfants.optStyle19, New Object() {EventArgs.Empty})
        Assert.Equal("Shrug", modStructures.udtStyleText.UStyle)
        Dim dDepth As Double = modStructures.udtSetting.BNeckDepth
        Assert.True(dDepth > 0)
        ' The back's centre back line and neck arc meet at Cb less the depth, not less twice the depth.
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, x As Double, y As Double
        Dim iOnce As Integer = 0, iTwice As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = 104 Then
                For i As Integer = 0 To 1
                    If cad.GetPoint(h, i, x, y) Then
                        If Math.Abs(y - (modStructures.udtMeas.Cb - dDepth)) < 0.001 Then iOnce += 1
                        If Math.Abs(y - (modStructures.udtMeas.Cb - 2 * dDepth)) < 0.001 Then iTwice += 1
                    End If
                Next
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(0, iTwice)
        Assert.True(iOnce >= 2, iOnce.ToString)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmInfants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>A yoked toddler skirt with the Handkerchief yoke, as with the Circle yoke, closes with a back zipper and greys out the closures.</summary>
    <Fact>
    Public Sub ToddlerHandkerchiefYokeTakesTheBackZipper()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        Dim frm = oForms.frmToddlers
        For Each opt In {frm.optStyle12, frm.optSkirt3, frm.optSkirtYoke3}
            GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Next
        Assert.Equal("Handkerchief", modStructures.udtStyleText.LYoke)
        Assert.Equal(4, modStructures.udtStyle.UClosure)
        Assert.Equal("Back Zipper", modStructures.udtStyleText.LClosure)
        Assert.False(modControlArrays.UClosureBtns(1).Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
