Imports RenroRen

''' <summary>
''' The women's designer: its galleries from CameoLFLWDesigner, the sketch it composes, saving the
''' sketch as .tdr drawings and opening them in the editor.
''' </summary>
Public Class DesignerTests

    Private Shared ReadOnly Property Forms As Global.RenroRen.My.MyProject.MyForms
        Get
            Return StartTests.Forms
        End Get
    End Property

    ''' <summary>The symbol names placed in a drawing, in order.</summary>
    Private Shared Function Symbols(ByVal cad As CADEngine.NET.CADControl) As List(Of String)
        Dim l As New List(Of String)
        Dim h As Long = 0
        Dim b As Boolean = cad.First(h)
        Do While b
            If cad.GetKind(h) = 14 Then l.Add(cad.GetSymbolName(h))
            b = cad.Next(h)
        Loop
        Return l
    End Function

    ''' <summary>Home screen Women button: the designer opens on tops.</summary>
    Private Shared Sub OpenWomenDesigner()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnWomen.PerformClick()
    End Sub

    <Fact>
    Public Sub WomenDesignerShowsStylesAndSketch()
        OpenWomenDesigner()

        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmWDesigner.galleryStyle.Gallery.Groups(0)
        Assert.Equal({"Classic", "Peplum", "Raglan"}, g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption).ToArray())
        Assert.Equal(2, modGlobals.giGarmentType)
        Assert.Equal("Classic", modStructures.udtStyleText.UStyle)
        Assert.Equal({"TopClassic", "TopShort"}, Symbols(Forms.frmWDesigner.CAD2).Take(2).ToArray())
        Assert.Equal({"TopClassicBack", "TopShortBack"}, Symbols(Forms.frmWDesigner.CAD3).Take(2).ToArray())

        ' Picking Peplum in the Style gallery (the gallery's ItemClick handler's call) redraws both views.
        modVELROVEXDesignerForm.VELROVEXDesignerGalleryItemClick("Style", 2, "Peplum")
        Assert.Equal("TopPeplum", Symbols(Forms.frmWDesigner.CAD2)(0))
        Assert.Equal("TopPeplumBack", Symbols(Forms.frmWDesigner.CAD3)(0))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData(1, "Classic,Dress Shirt,Tee Shirt")>
    <InlineData(2, "Classic,Tee Shirt,Peasant")>
    Public Sub MenAndChildrenDesignersShowStylesAndSketch(ByVal iBody As Integer, ByVal sStyles As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        If iBody = 1 Then Forms.frmWelcome.btnMen.PerformClick() Else Forms.frmWelcome.btnChildren.PerformClick()

        Dim gc As DevExpress.XtraBars.Ribbon.GalleryControl = If(iBody = 1, Forms.frmMDesigner.galleryStyle, Forms.frmCDesigner.galleryStyle)
        Dim cad As CADEngine.NET.CADControl = If(iBody = 1, Forms.frmMDesigner.CAD2, Forms.frmCDesigner.CAD2)
        Assert.Equal(sStyles, String.Join(",", gc.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption)))
        Assert.NotEmpty(Symbols(cad))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FoundationGarmentUsesTheBLBDesigner()
        OpenWomenDesigner()
        Forms.frmWDesigner.btnFoundation.PerformClick()

        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmWDesigner.galleryStyle.Gallery.Groups(0)
        Assert.Equal({"Classic", "Bralette", "Corset"}, g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption).ToArray())
        Assert.Equal(10, modGlobals.giGarmentType)
        Assert.Equal("Foundation" & modStructures.udtStyleText.UStyle.Replace(" ", ""), Symbols(Forms.frmWDesigner.CAD2)(0))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EvaluationModeRefusesDesignerSave()
        OpenWomenDesigner()
        Forms.frmMain.Hide() ' so CustomBox shows its message modeless
        modMenuItems.GarmentToolbars("tbSave")

        Assert.Contains("evaluation mode", Forms.frmDialog.lblInfo.Text)
        Assert.False(Forms.frmSave.Created)
        Assert.Empty(Directory.GetFiles(Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women"), "*_FRONT.tdr"))
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SavedSketchOpensInEditorAndSavesBack()
        OpenWomenDesigner()
        modGlobals.gbRetailMode = True   ' behind the licence check
        modMenuItems.GarmentToolbars("tbSave")
        Forms.frmSave.txtFileName.Text = "My Top"
        Forms.frmSave.btnSave.PerformClick()

        Dim sFront As String = Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women", "My_Top_FRONT.tdr")
        Assert.True(File.Exists(sFront))
        Assert.True(File.Exists(sFront.Replace("_FRONT", "_BACK")))
        Assert.True(Forms.frmSaveNext.Visible)

        Forms.frmSaveNext.btnFront.PerformClick()
        Assert.Equal("My_Top.tdr", modGlobals.gsDrawingName)
        Assert.False(Forms.frmEditor.CAD1.IsDrawingEmpty())

        ' Save writes the opened sketch back beside the saved drawings.
        Forms.frmEditor.btnSave.PerformClick()
        Assert.True(File.Exists(sFront.Replace("_FRONT", "")))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub PrintSendsFrontAndBackToPrinter()
        Dim sPrintDir As String = Path.Combine(Path.GetTempPath(), "renroren-print-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        OpenWomenDesigner()
        modGlobals.gbRetailMode = True   ' behind the licence check
        Forms.frmWDesigner.btnPrint.PerformClick()
        Forms.frmPrint.btnPrint.PerformClick()

        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", "TempPrint.pat")))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

End Class
