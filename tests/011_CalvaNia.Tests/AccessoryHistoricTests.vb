Imports System.Reflection
Imports CalvaNia

''' <summary>
''' The accessories screen and the historic collections screen, opened from the home screen.
''' </summary>
Public Class AccessoryHistoricTests

    Private Shared Function Open(iGarment As Integer) As Global.CalvaNia.My.MyProject.MyForms
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Return oForms
    End Function

    <Fact>
    Public Sub AccessoriesDraftTheBathWrapAndRedraftOnAnotherStyle()
        Dim oForms = Open(modGlobals.Garment.eAccessory)
        Assert.Equal("Bath Wrap", modStructures.udtStyleText.UStyle)
        Assert.NotEmpty(SloperTests.LayerCounts(modGlobals.gActiveCAD))

        Dim opt = oForms.frmAccessories.optStyle3
        opt.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal(opt.Text, modStructures.udtStyleText.UStyle)
        Assert.NotEmpty(SloperTests.LayerCounts(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmAccessories.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub HistoricCollectionListsItsStylesAndDraftsTheFirst()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        oForms.frmHistoric.btnPMB02.PerformClick()
        Assert.Equal("16th Early Gown", modStructures.udtStyleText.UStyle)
        Assert.Contains("16th Early Gown", oForms.frmHistoric.lstStyles.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.NotEmpty(SloperTests.LayerCounts(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EleventhCenturyTunicKeepsItsMidiLength()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        Dim frm = oForms.frmHistoric
        frm.btnPMB01.PerformClick()
        frm.lstStyles.SelectedIndex = frm.lstStyles.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList().IndexOf("11th Tunic")
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.lstStyles, New Object() {EventArgs.Empty})
        Assert.Equal("11th Tunic", modStructures.udtStyleText.UStyle)
        Assert.Equal(modDefaultsStructures.udtDefault.SheathMidiLen, modStructures.udtSetting.FinLength)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Style Summary of the undergarments collection (PMB-03) lists the body measurements, as the
    ''' first two collections' summaries do.
    ''' </summary>
    <Fact>
    Public Sub UndergarmentsSummaryListsTheBodyMeasurements()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        Dim frm = oForms.frmHistoric
        Dim sCollection = modStructures.udtStyle.CollectionName
        frm.btnPMB03.PerformClick()
        Assert.Equal("Classic Chemise", modStructures.udtStyleText.UStyle)
        frm.tabPatterns.SelectedTabPage = frm.tabPatterns.TabPages(1)
        Dim sText = System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Summary.htm")), "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains(" Body Measurements ", sText)
        ' The next screens open on the collection they start with.
        modStructures.udtStyle.CollectionName = sCollection : modGlobals.gsCollection = sCollection
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Historic design settings of a style with a ruffled hem: the Skirt Length row shows the skirt
    ''' finish length plus the ruffle, not the bodice finish length plus the ruffle.
    ''' </summary>
    <Fact>
    Public Sub HistoricSkirtLengthWithARuffleAddsItToTheSkirtLength()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        oForms.frmHistoric.btnPMB02.PerformClick()
        modStructures.udtSumDetails.SkirtLength = True
        modStructures.udtStyle.HemlineTreatment = 1
        modStructures.udtSetting.SkirtFinLength = 30
        modStructures.udtSetting.FinLength = 16
        modStructures.udtSetting.RuffleWidth = 2
        modStructures.udtGlobal.dUnits = 1
        Dim sBody As String = ""
        modHistoricDesignSettingsHTML.HistoricPMB02DesignSettingsHTML(sBody)
        Dim sText = System.Text.RegularExpressions.Regex.Replace(sBody, "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains("Skirt Length: 32 ", sText)
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub HistoricPointedCollarDrawsItsTipDownToTheFrontNeck()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        oForms.frmHistoric.btnPMB02.PerformClick()
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        Dim dSeam As Double = modStructures.udtSetting.SeamAll
        modStructures.udtSetting.SeamAll = 0
        modHistoricCollars.PointedCollar()
        modStructures.udtSetting.SeamAll = dSeam
        ' Besides the centre back fold line (on X = 0) and the short marking strokes, the collar
        ' has one straight edge: from its pointed tip down to the front neck point.
        Dim nLong As Integer = 0
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetLayer(h) = lyUCollar AndAlso cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then
                If Math.Abs(x0) + Math.Abs(x1) > 0.001 AndAlso Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2) > 1 Then nLong += 1
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(1, nLong)
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The 16th century late gown's princess bodice with blousing: the front's side seam takes the
    ''' blousing below its waist, and the back's, matched to the front's length, does the same, so the
    ''' back arm depth stays where it is without blousing (not raised by it).
    ''' </summary>
    <Fact>
    Public Sub SixteenthCenturyPrincessBackTakesTheBlousingBelowItsWaist()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        oForms.frmHistoric.btnPMB02.PerformClick()
        Dim dArmDepth As New List(Of Double)
        For Each dBlousing In {0.0, 2.0}
            modGlobals.gActiveCAD.ClearDrawing()
            modStructures.udtSetting.Blousing = dBlousing
            modSixteenStyles.SixteenKirtlePrincessBodiceFront()
            modSixteenStyles.SixteenKirtlePrincessBodiceBack()
            dArmDepth.Add(modGlobals.gdpBArmDepth.Y)
        Next
        Assert.InRange(dArmDepth(1) - dArmDepth(0), -0.25, 0.25)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The 12th century hip girdle: its top and bottom edges bow 0.125 past the straight line, at the
    ''' middle of the band, not some 2 near its left end.
    ''' </summary>
    <Fact>
    Public Sub HipGirdleEdgesBowAnEighthAtTheirMiddle()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtSetting.SeamAll = 0
        modTwelveStyles.HipGirdle()
        ' The two long arcs are the edges: the height of each bow over its chord.
        Dim nEdges As Integer = 0
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim cx, cy, r, a0, span As Double
            If cad.GetLayer(h) = lyLFront AndAlso cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, r, a0, span) AndAlso 2 * r * Math.Sin(Math.Abs(span) / 2) > 20 Then
                nEdges += 1
                Assert.Equal(0.125, r * (1 - Math.Cos(span / 2)), 3)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(2, nEdges)
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The sleeveless chemise: the front and the back outline each close, the armhole running from
    ''' the shoulder down to the underarm, where the side seam starts.
    ''' </summary>
    <Fact>
    Public Sub SleevelessChemiseOutlinesCloseRoundTheirArmholes()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtSetting.SeamAll = 0
        modUndergarments.SleevelessChemiseFront()
        modUndergarments.SleevelessChemiseBack()
        For Each iLayer In {lyUFront, lyUBack}
            ' Every end of the piece's lines and arcs (markings, drawn in black, aside) meets another.
            Dim ends As New Dictionary(Of String, Integer)
            Dim h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim r, g, b As Integer
                cad.GetColorRGB(h, r, g, b)
                If cad.GetLayer(h) = iLayer AndAlso (cad.GetKind(h) = 1 OrElse cad.GetKind(h) = 8) AndAlso r + g + b > 0 Then
                    For i = 0 To 1
                        Dim x, y As Double
                        cad.GetPoint(h, i, x, y)
                        Dim sKey = Math.Round(x, 3).ToString() & "," & Math.Round(y, 3).ToString()
                        ends(sKey) = If(ends.ContainsKey(sKey), ends(sKey), 0) + 1
                    Next
                End If
                bMore = cad.Next(h)
            Loop
            Assert.True(ends.Count > 4)
            Assert.Empty(ends.Where(Function(o) o.Value < 2).Select(Function(o) iLayer & ": " & o.Key))
        Next
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A pocket picked on the accessories screen while the units are centimetres: its size boxes show
    ''' the pocket's default size in centimetres, so the pocket is drafted at that default size in
    ''' inches, not 2.54 times smaller.
    ''' </summary>
    <Fact>
    Public Sub PocketPickedInCentimetresKeepsItsDefaultSize()
        Dim oForms = Open(modGlobals.Garment.eAccessory)
        Dim frm = oForms.frmAccessories
        With modStructures.udtGlobal
            .iUnits = 1
            .dUnits = 2.54
            .RoundUnits = 1
        End With
        ' The flap boxes as an earlier flap pick left them (the pick reads both slots' boxes).
        frm.cmbPktHeight5.Text = "6.4"
        frm.cmbPktWidth5.Text = "15.2"
        frm.cmbPocket1.SelectedIndex = frm.cmbPocket1.Properties.Items.IndexOf("Jeans")
        Assert.Equal("Jeans", frm.cmbPocket1.Text)
        ' Jeans pockets are 6 by 5.5 inches: 15.2 by 14 in the boxes.
        Assert.Equal("15.2", frm.cmbPktHeight1.Text)
        Assert.Equal(6.0, modStructures.udtSetting.PktHeight1, 1)
        Assert.Equal(5.5, modStructures.udtSetting.PktWidth1, 1)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A style opened from the catalogue keeps its godet height and width: the historic screen fills
    ''' its lists without putting them back to half the side seam and 3.
    ''' </summary>
    <Fact>
    Public Sub HistoricScreenKeepsAnOpenedStylesGodetSize()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eHistoric
        modStructures.udtSetting.GodetHeight = 12
        modStructures.udtSetting.GodetWidth = 5
        ' Set by the catalogue's Open before the design screen loads.
        modGlobals.gbLoadStyle = True
        Try
            modStartUp.ChangeGarmentType()
        Finally
            modGlobals.gbLoadStyle = False
        End Try
        Assert.Equal(12.0, modStructures.udtSetting.GodetHeight)
        Assert.Equal(5.0, modStructures.udtSetting.GodetWidth)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Surcote 3 with a bust adjustment, which lifts the front arm depth: the back side seam is as
    ''' long as the front's, as the lining's is.
    ''' </summary>
    <Fact>
    Public Sub SurcoteThreeBackSideSeamMatchesTheFront()
        Dim oForms = Open(modGlobals.Garment.eHistoric)
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtSetting.BustCupAdj = 0.5
        modSurcotes.Surcote3Front()
        modSurcotes.Surcote3Back()
        Dim lengths As New List(Of Double)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetLayer(h) = lyUBack AndAlso cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then lengths.Add(Math.Round(Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2), 6))
            bMore = cad.Next(h)
        Loop
        Assert.Contains(Math.Round(modGlobals.gdFSideseamLength, 6), lengths)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
