Imports CyriLia
Imports System.Windows.Forms

''' <summary>
''' The design jobs as the home screen starts them: a garment button opens its screen, which drafts
''' the default style of that garment from the sample chart into the pattern view; option buttons
''' then change what is drawn.
''' </summary>
Public Class DesignTests

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Sub Home()
        StartTests.StartUp()
        modLicense.StartProgram()
        Global.CyriLia.My.MyProject.Forms.frmMain.Show()
    End Sub

    <Theory>
    <InlineData("btnFitGarments", 1, "frmSlopers")>
    <InlineData("btnPants", 6, "frmPants")>
    <InlineData("btnSkirts", 8, "frmSkirts")>
    <InlineData("btnFoundation", 10, "frmFoundation")>
    <InlineData("btnSwimwear", 12, "frmSwimwear")>
    Public Sub GarmentButtonOpensItsScreenAndDraftsTheDefaultStyle(sButton As String, iGarment As Integer, sForm As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Assert.Equal(sForm, modGlobals.gsFormFlag)
        Dim f As Form = Application.OpenForms(sForm)
        Assert.True(f.Visible)
        Assert.Equal(iGarment, modGlobals.giGarmentType)
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnPants", "optStyle2", "Princess")>
    <InlineData("btnSkirts", "optStyle2", "Circle")>
    <InlineData("btnFitGarments", "optStyle3", "Fitting Top")>
    Public Sub StyleButtonRedraftsTheGarmentUnderItsName(sButton As String, sOption As String, sStyle As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Assert.Equal(sStyle, modStructures.udtStyle.StyleName)
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ActivewearDraftsTheBodiceThenTheChosenSleeveAndCuff()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The classic bodice: front and back pieces on their layers, with seam allowances.
        Assert.True(f.CAD1.GetLayerHasData(lyUFront))
        Assert.True(f.CAD1.GetLayerHasData(lyUBack))
        f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
        Assert.Equal(PatternOptions.iSleevePattern, modGlobals.giComponentFlag)
        Click(f.optSleeve2)
        Assert.Equal(FITTED_SLEEVE, modStructures.udtStyle.SleeveStyle)
        Assert.True(f.CAD1.GetLayerHasData(lySleeve))
        Assert.False(f.CAD1.GetLayerHasData(lyCuff))
        Click(f.optSlvCuff1)
        Assert.Equal("Barrel", modStructures.udtStyleText.SleeveCuff)
        Assert.True(f.CAD1.GetLayerHasData(lyCuff))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
