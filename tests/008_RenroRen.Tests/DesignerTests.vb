Imports System.Data.SqlServerCe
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
        Assert.Equal({"Classic", "SideDartR", "SideDartL"}, Symbols(Forms.frmWDesigner.CAD2).Take(3).ToArray())
        Assert.Equal({"Classic", "BShoulderDartsR", "BShoulderDartsL"}, Symbols(Forms.frmWDesigner.CAD3).Take(3).ToArray())

        ' Picking Peplum in the Style gallery (the gallery's ItemClick handler's call) redraws both views.
        modVELROVEXDesignerForm.VELROVEXDesignerGalleryItemClick("Style", 2, "Peplum")
        Assert.Contains("FittedWaistline", Symbols(Forms.frmWDesigner.CAD2))
        Assert.Contains("FittedWaistline", Symbols(Forms.frmWDesigner.CAD3))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SelectingAGalleryItemChecksItAndKeepsItShown()
        OpenWomenDesigner()
        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmWDesigner.galleryStyle.Gallery.Groups(0)
        Dim peplum As DevExpress.XtraBars.Ribbon.GalleryItem = g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).First(Function(i) i.Caption = "Peplum")
        modGalleryItems.SetGalleryItemSelected(g, CInt(peplum.Tag), True)
        Assert.True(peplum.Checked)
        modGalleryItems.SetGalleryItemSelected(g, CInt(peplum.Tag), False)
        Assert.False(peplum.Checked)
        Assert.True(peplum.Visible)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>Garment types whose reset keeps the upper length at no waistline: its name says so too.</summary>
    <Theory>
    <InlineData(GarmentTypes.PantStyle)>
    <InlineData(GarmentTypes.BlouseStyle)>
    Public Sub ResetGivesTheUpperLengthTheNameOfItsCode(ByVal iType As Integer)
        StartTests.StartUp()
        modGlobals.giGarmentType = iType
        modResetComponentOptions.ResetStructures()
        Assert.Equal(CInt(UpperLength.NO_WAISTLINE), CInt(modStructures.udtStyle.ULength))
        Assert.Equal("No Waistline", modStructures.udtStyleText.ULength)
    End Sub

    ''' <summary>
    ''' A top taken through every Next Option step: on each step, picking its shown options (the
    ''' gallery's ItemClick handler's call) changes the front or the back sketch.
    ''' </summary>
    <Theory>
    <InlineData(0, "Classic")>
    <InlineData(0, "Raglan")>
    <InlineData(2, "Classic")>
    <InlineData(2, "Tee Shirt")>
    Public Sub EveryOptionStepChangesTheSketch(ByVal iBody As Integer, ByVal sStyle As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Dim btnNext As DevExpress.XtraBars.BarButtonItem, galleries() As DevExpress.XtraBars.Ribbon.GalleryControl
        Dim cadFront As CADEngine.NET.CADControl, cadBack As CADEngine.NET.CADControl
        If iBody = 0 Then
            Forms.frmWelcome.btnWomen.PerformClick()
            With Forms.frmWDesigner
                galleries = {.galleryStyle, .galleryOptions1, .galleryOptions2, .galleryOptions3}
                btnNext = .btnNext : cadFront = .CAD2 : cadBack = .CAD3
            End With
        Else
            Forms.frmWelcome.btnChildren.PerformClick()
            With Forms.frmCDesigner
                galleries = {.galleryStyle, .galleryOptions1, .galleryOptions2, .galleryOptions3}
                btnNext = .btnNext : cadFront = .CAD2 : cadBack = .CAD3
            End With
        End If
        Dim Pick = Sub(g As String, i As DevExpress.XtraBars.Ribbon.GalleryItem)
                       If iBody = 0 Then
                           modVELROVEXDesignerForm.VELROVEXDesignerGalleryItemClick(g, CInt(i.Tag), i.Caption)
                       Else
                           modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick(g, CInt(i.Tag), i.Caption)
                       End If
                   End Sub
        Pick("Style", galleries(0).Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).First(Function(i) i.Caption = sStyle))
        Dim sSteps As New List(Of String)
        Do
            btnNext.PerformClick()
            If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
            sSteps.Add(modGlobals.gsCurrentNav)
            Dim sBefore As String = String.Join(",", Symbols(cadFront)) & "|" & String.Join(",", Symbols(cadBack))
            Dim iChanges As Integer = 0
            For Each g As DevExpress.XtraBars.Ribbon.GalleryItemGroup In galleries.SelectMany(Function(c) c.Gallery.Groups.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItemGroup)).ToList()
                For Each i As DevExpress.XtraBars.Ribbon.GalleryItem In g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Where(Function(x) x.Visible).ToList()
                    Pick(g.Caption, i)
                    Dim sAfter As String = String.Join(",", Symbols(cadFront)) & "|" & String.Join(",", Symbols(cadBack))
                    If sAfter <> sBefore Then iChanges += 1
                    sBefore = sAfter
                Next
            Next
            Assert.True(iChanges > 0, modGlobals.gsCurrentNav & " leaves the sketch as it was")
        Loop
        ' The children's last yoke seam picked is Chest under a back yoke, which has no Back Darts step.
        Assert.True(sSteps.Count >= If(iBody = 0, 15, 14), String.Join(",", sSteps))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Every garment button and style of a designer, stepped through every Next Option step with
    ''' each shown option clicked once (a click on the gallery item, which the form's ItemClick
    ''' handler takes), leaves no error.
    ''' </summary>
    <Theory>
    <InlineData(0, "btnBlouses,btnDresses,btnJackets,btnJumpsuits,btnPants,btnSheaths,btnSkirts,btnAccessories,btnFoundation,btnActivewear,btnSwimwear")>
    <InlineData(1, "btnShirts,btnJackets,btnJumpsuits,btnPants,btnAccessories")>
    <InlineData(2, "btnBlouses,btnDresses,btnJackets,btnJumpsuits,btnPants,btnSkirts,btnSwimwear,btnToddlers,btnInfants,btnAccessories")>
    Public Sub EveryGarmentAndStyleStepsThroughWithoutAnError(ByVal iBody As Integer, ByVal sButtons As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Dim frm As System.Windows.Forms.Form = {Forms.frmWDesigner, Forms.frmMDesigner, Forms.frmCDesigner}(iBody)
        Dim btnBody As System.Windows.Forms.Button = {Forms.frmWelcome.btnWomen, Forms.frmWelcome.btnMen, Forms.frmWelcome.btnChildren}(iBody)
        btnBody.PerformClick()
        Dim Member = Function(s As String) frm.GetType().GetProperty(s, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
        Dim galleries() As DevExpress.XtraBars.Ribbon.GalleryControl = {"galleryStyle", "galleryOptions1", "galleryOptions2", "galleryOptions3"}.Select(Function(s) CType(Member(s), DevExpress.XtraBars.Ribbon.GalleryControl)).ToArray()
        Dim Click = Sub(gc As DevExpress.XtraBars.Ribbon.GalleryControl, i As DevExpress.XtraBars.Ribbon.GalleryItem)
                        GetType(DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).GetMethod("Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gc.Gallery, {i})
                    End Sub
        Dim buttons() As DevExpress.XtraBars.BarItem = sButtons.Split(","c).Select(Function(s) CType(Member(s), DevExpress.XtraBars.BarItem)).ToArray()
        For Each btn As DevExpress.XtraBars.BarItem In buttons
            Dim other As DevExpress.XtraBars.BarItem = If(btn Is buttons(0), buttons(1), buttons(0))
            other.PerformClick() : btn.PerformClick()
            For Each sStyle As String In galleries(0).Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption).ToList()
                other.PerformClick() : btn.PerformClick() ' the garment afresh
                Click(galleries(0), galleries(0).Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).First(Function(i) i.Caption = sStyle))
                Dim sSteps As New List(Of String)
                Do
                    CType(Member("btnNext"), DevExpress.XtraBars.BarItem).PerformClick()
                    If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
                    sSteps.Add(modGlobals.gsCurrentNav)
                    For Each gc As DevExpress.XtraBars.Ribbon.GalleryControl In galleries
                        For Each i As DevExpress.XtraBars.Ribbon.GalleryItem In gc.Gallery.Groups.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItemGroup).Where(Function(g) g.Visible).SelectMany(Function(g) g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)).Where(Function(x) x.Visible).ToList()
                            Click(gc, i)
                        Next
                    Next
                Loop
                StartTests.AssertNoErrors()
            Next
        Next
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Tops, Peasant, then Next Option: the Yokes step shows its front and back yoke items.
    ''' </summary>
    <Fact>
    Public Sub ChildrenPeasantGoesOnToYokes()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick("Style", 3, "Peasant")
        Forms.frmCDesigner.btnNext.PerformClick()

        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmCDesigner.galleryStyle.Gallery.Groups(0)
        Assert.Equal("Yokes", g.Caption)
        Assert.Equal(3, g.Items.Count)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children, Tops, Peasant with a back yoke on a chest yoke seam: the back has no darts, so
    ''' Next Option goes on without a Back Darts step.
    ''' </summary>
    <Fact>
    Public Sub ChildrenBackYokeOnChestSeamOffersNoBackDarts()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick("Style", 3, "Peasant")
        Forms.frmCDesigner.btnNext.PerformClick()
        Dim Pick = Sub(gc As DevExpress.XtraBars.Ribbon.GalleryControl, iTag As Integer)
                       Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = gc.Gallery.Groups(0)
                       Dim i As DevExpress.XtraBars.Ribbon.GalleryItem = g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).First(Function(x) CInt(x.Tag) = iTag)
                       modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick(g.Caption, iTag, i.Caption)
                   End Sub
        Pick(Forms.frmCDesigner.galleryStyle, 2) ' the back yoke
        Forms.frmCDesigner.btnNext.PerformClick()
        Assert.Equal("Yoke Seam", modGlobals.gsCurrentNav)
        Pick(Forms.frmCDesigner.galleryOptions1, 3) ' Chest
        Dim sSteps As New List(Of String)
        Do
            Forms.frmCDesigner.btnNext.PerformClick()
            If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
            sSteps.Add(modGlobals.gsCurrentNav)
        Loop

        Assert.DoesNotContain("Back Darts", sSteps)
        Assert.Equal(0, modStructures.udtStyle.BDarts)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Tops, its third style, Next Option, Previous Option: the style step shows the styles again,
    ''' and the style picked there goes on to the same step as the first time.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub PreviousOptionBackToTheStyleStepShowsTheStyles(ByVal iBody As Integer)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Dim btnBody As System.Windows.Forms.Button = {Forms.frmWelcome.btnWomen, Forms.frmWelcome.btnMen, Forms.frmWelcome.btnChildren}(iBody)
        btnBody.PerformClick()
        Dim frm As System.Windows.Forms.Form = {Forms.frmWDesigner, Forms.frmMDesigner, Forms.frmCDesigner}(iBody)
        Dim Member = Function(s As String) frm.GetType().GetProperty(s, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
        Dim gc As DevExpress.XtraBars.Ribbon.GalleryControl = CType(Member("galleryStyle"), DevExpress.XtraBars.Ribbon.GalleryControl)
        Dim sStyles As String = String.Join(",", gc.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption))
        Dim PickThirdAndGoOn = Function() As String
                                   GetType(DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).GetMethod("Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gc.Gallery, {gc.Gallery.Groups(0).Items(2)})
                                   CType(Member("btnNext"), DevExpress.XtraBars.BarItem).PerformClick()
                                   Return modGlobals.gsCurrentNav
                               End Function
        Dim sStep As String = PickThirdAndGoOn()
        CType(Member("btnBack"), DevExpress.XtraBars.BarItem).PerformClick()

        Assert.Equal("Style", gc.Gallery.Groups(0).Caption)
        Assert.Equal(sStyles, String.Join(",", gc.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption)))
        Assert.Equal(sStep, PickThirdAndGoOn())
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children, garment menu Accessories: an accessory has no option steps and no back view, so
    ''' Next Option is off and the back view hidden; Blouses again brings both back.
    ''' </summary>
    <Fact>
    Public Sub ChildrenAccessoriesFromTheGarmentMenuHasNoNextOptionNorBackView()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        Forms.frmCDesigner.btnAccessories.PerformClick()

        Assert.Equal(9, modGlobals.giGarmentType)
        Assert.False(Forms.frmCDesigner.btnNext.Enabled)
        Assert.False(Forms.frmCDesigner.pnlCAD3.Visible)
        Forms.frmCDesigner.btnBlouses.PerformClick()
        Assert.True(Forms.frmCDesigner.btnNext.Enabled)
        Assert.True(Forms.frmCDesigner.pnlCAD3.Visible)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children, Pants, Classic: a short length picked on the Pant Length step is still the one
    ''' checked when Previous Option and Next Option come back to that step.
    ''' </summary>
    <Fact>
    Public Sub ChildrenClassicPantsKeepTheLengthPicked()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        Forms.frmCDesigner.btnPants.PerformClick()
        modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick("Style", 1, "Classic")
        Assert.Equal("Classic", modStructures.udtStyleText.LStyle)
        Do Until modGlobals.gsCurrentNav = "Pant Length"
            Dim sStep As String = modGlobals.gsCurrentNav
            Forms.frmCDesigner.btnNext.PerformClick()
            Assert.NotEqual(sStep, modGlobals.gsCurrentNav)
        Loop
        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmCDesigner.galleryStyle.Gallery.Groups(0)
        Dim i As DevExpress.XtraBars.Ribbon.GalleryItem = g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).First(Function(x) CInt(x.Tag) = 2)
        modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick(g.Caption, 2, i.Caption)
        Forms.frmCDesigner.btnBack.PerformClick()
        Forms.frmCDesigner.btnNext.PerformClick()

        Assert.Equal("Pant Length", modGlobals.gsCurrentNav)
        Assert.Equal(2, modStructures.udtStyle.PantLenOption)
        g = Forms.frmCDesigner.galleryStyle.Gallery.Groups(0)
        Assert.Equal(i.Caption, g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Single(Function(x) x.Checked).Caption)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children, Pants, Classic with hemline 3 kept and no step before the skort panel offered:
    ''' Next Option on the Style step goes on to the Skort Panel step.
    ''' </summary>
    <Fact>
    Public Sub ChildrenPantsWithHemlineThreeGoOnFromTheStyleStep()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        Forms.frmCDesigner.btnPants.PerformClick()
        modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick("Style", 1, "Classic")
        With modStructures.udtCount
            .DartStyle = False : .LWaist = False : .LClosure = False : .PantLegStyle = False
            .NumFWaistDarts = False : .NumBWaistDarts = False : .PantsHemline = False
        End With
        modStructures.udtStyle.PantsHemline = 3
        Forms.frmCDesigner.btnNext.PerformClick()

        Assert.Equal("Skort Panel", modGlobals.gsCurrentNav)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Men's pants, a style on the zipper waistband and one on the full elastic waist: the front
    ''' sketch draws the waist each style starts with.
    ''' </summary>
    <Theory>
    <InlineData(1, "Classic", "ZipperWaist")>
    <InlineData(2, "Side Placket", "ElasticWaist")>
    Public Sub MenPantsDrawTheWaistTheyStartWith(ByVal iTag As Integer, ByVal sStyle As String, ByVal sWaist As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnMen.PerformClick()
        Forms.frmMDesigner.btnPants.PerformClick()
        modCYVERADesignerForm.CYVERADesignerGalleryItemClick("Style", iTag, sStyle)

        Assert.Contains(sWaist, Symbols(Forms.frmMDesigner.CAD2))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Men's Panel and children's Running Shorts pants on the waistband, then Next Option to the
    ''' Waistline step: the waist checked is one the step shows, the full elastic waist.
    ''' </summary>
    <Theory>
    <InlineData(1, "Panel")>
    <InlineData(2, "Running Shorts")>
    Public Sub PantsThatHideTheWaistbandCheckAShownWaist(ByVal iBody As Integer, ByVal sStyle As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Dim btnNext As DevExpress.XtraBars.BarItem, gc As DevExpress.XtraBars.Ribbon.GalleryControl
        If iBody = 1 Then
            Forms.frmWelcome.btnMen.PerformClick()
            Forms.frmMDesigner.btnPants.PerformClick()
            modCYVERADesignerForm.CYVERADesignerGalleryItemClick("Style", 2, sStyle)
            btnNext = Forms.frmMDesigner.btnNext : gc = Forms.frmMDesigner.galleryStyle
        Else
            Forms.frmWelcome.btnChildren.PerformClick()
            Forms.frmCDesigner.btnPants.PerformClick()
            modVELSANIADesignerForm.VELSANIADesignerGalleryItemClick("Style", 2, sStyle)
            btnNext = Forms.frmCDesigner.btnNext : gc = Forms.frmCDesigner.galleryStyle
        End If
        modStructures.udtStyle.LWaist = 1 ' the waistband, which both styles hide
        Do Until modGlobals.gsCurrentNav = "Waistline"
            Dim sStep As String = modGlobals.gsCurrentNav
            btnNext.PerformClick()
            Assert.NotEqual(sStep, modGlobals.gsCurrentNav)
        Loop

        Dim i As DevExpress.XtraBars.Ribbon.GalleryItem = gc.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Single(Function(x) x.Checked)
        Assert.True(i.Visible)
        Assert.Equal(3, modStructures.udtStyle.LWaist)
        Assert.Equal("Full Elastic", modStructures.udtStyleText.LWaistline)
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

    ''' <summary>
    ''' Men, Jumpsuits, the first style, then Next Option to the last step, picking the first
    ''' front dart shown on the way: every step the style offers is reached, the torso dart steps
    ''' after the front darts and Pant Length after Hemline.
    ''' </summary>
    <Theory>
    <InlineData(False, "Pant Length")>
    <InlineData(True, "Number Front Torso Darts")>
    Public Sub MenJumpsuitNextOptionReachesEveryOfferedStep(ByVal bPickFrontDart As Boolean, ByVal sStep As String)
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnMen.PerformClick()
        With Forms.frmMDesigner
            .btnJumpsuits.PerformClick()
            Dim Click = Sub(i As DevExpress.XtraBars.Ribbon.GalleryItem)
                            GetType(DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).GetMethod("Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.galleryStyle.Gallery, {i})
                        End Sub
            Click(.galleryStyle.Gallery.Groups(0).Items(0))
            Dim sSteps As New List(Of String)
            Do
                .btnNext.PerformClick()
                If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
                sSteps.Add(modGlobals.gsCurrentNav)
                If bPickFrontDart AndAlso modGlobals.gsCurrentNav = "Front Darts" Then Click(.galleryStyle.Gallery.Groups(0).Items(0))
            Loop
            Assert.True(sSteps.Contains(sStep), String.Join(",", sSteps))
        End With
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children, Jumpsuits, a style whose option counts offer no pant style
    ''' (JumpsuitOptionCounts.LStyle 0): Next Option from the Collar Style step goes on to the pant
    ''' steps still offered, up to Pant Length.
    ''' </summary>
    <Fact>
    Public Sub ChildrenJumpsuitWithoutPantStyleGoesOnFromCollarToPantLength()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        Using cn As New SqlCeConnection(modGlobals.gsCDesignerData)
            cn.Open()
            Call New SqlCeCommand("UPDATE JumpsuitOptionCounts SET LStyle = 0", cn).ExecuteNonQuery()
        End Using
        Forms.frmCDesigner.btnJumpsuits.PerformClick()
        Dim sSteps As New List(Of String)
        Do
            Forms.frmCDesigner.btnNext.PerformClick()
            If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
            sSteps.Add(modGlobals.gsCurrentNav)
        Loop

        Assert.True(sSteps.IndexOf("Collar Style") >= 0 And sSteps.IndexOf("Pant Length") > sSteps.IndexOf("Collar Style"), String.Join(",", sSteps))
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>Men, Accessories, then Shirts: the back sketch is shown again.</summary>
    <Fact>
    Public Sub MenShirtsAfterAccessoriesShowTheBackSketch()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnMen.PerformClick()
        Forms.frmMDesigner.btnAccessories.PerformClick()
        Assert.False(Forms.frmMDesigner.pnlCAD3.Visible)

        Forms.frmMDesigner.btnShirts.PerformClick()
        Assert.True(Forms.frmMDesigner.pnlCAD3.Visible)
        Assert.True(Forms.frmMDesigner.btnNext.Enabled)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Jackets, then Next Option: a jacket whose option counts offer the center back style
    ''' (JacketOptionCounts.CbStyle) goes on to the Center Back Style step first.
    ''' </summary>
    <Fact>
    Public Sub JacketGoesOnToCenterBackStyle()
        OpenWomenDesigner()
        Forms.frmWDesigner.btnJackets.PerformClick()
        Forms.frmWDesigner.btnNext.PerformClick()

        Assert.Equal("Center Back Style", modGlobals.gsCurrentNav)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Accessories from the garment menu hide the back sketch and the option steps; a garment
    ''' picked after them shows both again.
    ''' </summary>
    <Fact>
    Public Sub AccessoriesHideTheBackSketchAndSteps()
        OpenWomenDesigner()
        Forms.frmWDesigner.btnAccessories.PerformClick()

        Assert.False(Forms.frmWDesigner.pnlCAD3.Visible)
        Assert.False(Forms.frmWDesigner.btnNext.Enabled)
        Forms.frmWDesigner.btnBlouses.PerformClick()
        Assert.True(Forms.frmWDesigner.pnlCAD3.Visible)
        Assert.True(Forms.frmWDesigner.btnNext.Enabled)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FoundationGarmentUsesTheBLBDesigner()
        OpenWomenDesigner()
        Forms.frmWDesigner.btnFoundation.PerformClick()

        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmWDesigner.galleryStyle.Gallery.Groups(0)
        Assert.Equal({"Underwire Bra", "Teddy", "Paneled Corset"}, g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Select(Function(i) i.Caption).ToArray())
        Assert.Equal(10, modGlobals.giGarmentType)
        Assert.Equal("Foundation" & modStructures.udtStyleText.UStyle.Replace(" ", ""), Symbols(Forms.frmWDesigner.CAD2)(0))
        ' A style the foundation navigation lists offers its option steps.
        Assert.True(Forms.frmWDesigner.btnNext.Enabled)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Activewear, Tank, whose option counts offer no closure: picking front neckline 1 on the
    ''' way leaves the Closure step out.
    ''' </summary>
    <Fact>
    Public Sub ActivewearFrontNecklineKeepsTheClosureCount()
        OpenWomenDesigner()
        Using cn As New SqlCeConnection(modGlobals.gsVDesignerData)
            cn.Open()
            Call New SqlCeCommand("UPDATE ActivewearOptionCounts SET Closure = 0 WHERE Tag = 2", cn).ExecuteNonQuery()
        End Using
        Forms.frmWDesigner.btnActivewear.PerformClick()
        modBLBDesignerForm.BLBDesignerGalleryItemClick("Style", 2, "Tank")
        Dim sSteps As New List(Of String)
        Do
            Forms.frmWDesigner.btnNext.PerformClick()
            If sSteps.Contains(modGlobals.gsCurrentNav) Then Exit Do
            sSteps.Add(modGlobals.gsCurrentNav)
            If modGlobals.gsCurrentNav = "Front Neckline" Then modBLBDesignerForm.BLBDesignerGalleryItemClick("Front Neckline", 1, "FNeck 1")
        Loop

        Assert.Contains("Front Neckline", sSteps)
        Assert.DoesNotContain("Closure", sSteps)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Swimwear, then Next Option to the last step without picking a style: the steps follow the
    ''' first style shown, Maillot.
    ''' </summary>
    <Fact>
    Public Sub SwimwearStepsFollowTheFirstStyleShown()
        OpenWomenDesigner()
        Forms.frmWDesigner.btnSwimwear.PerformClick()
        Assert.Equal("Maillot", modStructures.udtStyleText.UStyle)
        Do While Forms.frmWDesigner.btnNext.Enabled
            Forms.frmWDesigner.btnNext.PerformClick()
        Loop

        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Bodywear pants navigation, on the Style or Waist Fit step with hemline 3 and no step before
    ''' the pant length offered: Next goes on to the Pant Length step.
    ''' </summary>
    <Theory>
    <InlineData("Style")>
    <InlineData("Waist Fit")>
    Public Sub BodywearPantsWithHemlineThreeGoOnToPantLength(ByVal sStep As String)
        OpenWomenDesigner()
        modStructures.udtStyleText.LStyle = "Classic"
        With modStructures.udtCount
            .WaistFit = False : .LWaist = False : .LClosure = False : .PantLegStyle = False
            .PantsHemline = False : .SkortPanel = False : .PantLenOption = True
        End With
        modStructures.udtStyle.HemlineTreatment = 3
        modGlobals.gsCurrentNav = sStep
        modBLBSetNavigationItems.BLBGetPantsCurrentNavItem()

        Assert.Equal("Pant Length", modGlobals.gsCurrentNav)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Children fit garment dart options with two front torso darts stored: the Two Darts item is
    ''' the one checked.
    ''' </summary>
    <Fact>
    Public Sub ChildrenFitGarmentDartOptionsCheckTheStoredDartCount()
        StartTests.StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnChildren.PerformClick()
        modStructures.udtStyle.NumFWaistDarts = 2
        modGlobals.gsCurrentNav = "Number Front Waist Darts"
        modVELSANIADesignerDB.VELSANIALoadFitGarmentDartOptions(Forms.frmCDesigner.galleryStyle, "FWaistDarts")

        Dim g As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Forms.frmCDesigner.galleryStyle.Gallery.Groups.Last()
        Assert.Equal("Number Front Torso Darts", g.Caption)
        Assert.Equal({"Two Darts"}, g.Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem).Where(Function(i) i.Checked).Select(Function(i) i.Caption).ToArray())
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EvaluationModeRefusesDesignerSave()
        OpenWomenDesigner()
        modMenuItems.GarmentToolbars("tbSave")

        Assert.Contains("evaluation mode", StartTests.Messages.Last())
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

    <Fact>
    Public Sub SaveThatWritesNothingSaysSoAndStaysOnTheSaveForm()
        OpenWomenDesigner()
        modGlobals.gbRetailMode = True   ' behind the licence check
        Directory.Delete(Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women"), True)
        modMenuItems.GarmentToolbars("tbSave")
        Forms.frmSave.txtFileName.Text = "My Top"
        Forms.frmSave.btnSave.PerformClick()

        Assert.Contains("could not be saved", StartTests.Messages.Last())
        Assert.False(Forms.frmSaveNext.Visible)
        StartTests.AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

End Class
