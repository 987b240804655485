Imports RenroRen

''' <summary>
''' The CAD editor's tools, driven by its menu items and points given to its CAD view.
''' </summary>
Public Class EditorTests

    Private Shared ReadOnly Property Editor As frmEditor
        Get
            Return StartTests.Forms.frmEditor
        End Get
    End Property

    ''' <summary>Home screen Editor button: in evaluation mode the editor opens TechDrawings\Women\Demo_Skirt.tdr.</summary>
    Private Shared Sub OpenEditor()
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnEditor.PerformClick()
    End Sub

    ''' <summary>The end points of the first (or last) line drawn.</summary>
    Private Shared Function LinePoints(ByVal bLast As Boolean) As Double()
        Dim h As Long = 0
        Dim d(3) As Double
        Assert.True(If(bLast, Editor.CAD1.Last(h), Editor.CAD1.First(h)))
        Assert.Equal(1, Editor.CAD1.GetKind(h))
        Editor.CAD1.GetPoint(h, 0, d(0), d(1))
        Editor.CAD1.GetPoint(h, 1, d(2), d(3))
        Return d
    End Function

    <Fact>
    Public Sub LineToolDrawsLineThroughTwoPoints()
        OpenEditor()
        Assert.Equal("Demo_Skirt", modGlobals.gsDrawingName)
        Dim iUndo As Integer = modGlobals.giUndoLevel

        Editor.btnLine.PerformClick()
        Editor.CAD1.ClickAt(0, 0)
        Editor.CAD1.ClickAt(4, 2)

        Assert.Equal({0.0, 0.0, 4.0, 2.0}, LinePoints(True))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", "Undo", "TempUndo" & iUndo & ".pat")))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ArcToolPromptsForEachPick()
        OpenEditor()
        Editor.btnArc.PerformClick()
        Dim sStart As String = Editor.lblCmd.Text
        Editor.CAD1.ClickAt(0, 0)

        Assert.NotEqual("", sStart)
        Assert.NotEqual("", Editor.lblCmd.Text)
        Assert.NotEqual(sStart, Editor.lblCmd.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub TextToolPlacesTypedTextAtClick()
        OpenEditor()
        Editor.btnText.PerformClick()
        Editor.CAD1.ClickAt(2, 3)
        Assert.True(StartTests.Forms.frmTextEditor.Visible)

        StartTests.Forms.frmTextEditor.txtText.Text = "FRONT"
        StartTests.Forms.frmTextEditor.btnOK.PerformClick()

        Dim h As Long = 0
        Dim d(1) As Double
        Assert.True(Editor.CAD1.Last(h))
        Assert.Equal(7, Editor.CAD1.GetKind(h))
        Assert.Equal("FRONT", Editor.CAD1.GetTextString(h))
        Editor.CAD1.GetPoint(h, 0, d(0), d(1))
        Assert.Equal({2.0, 3.0}, d)
        Assert.Equal(modStructures.udtText.FontName, Editor.CAD1.GetTextFont(h))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FlipMirrorsSelectionAboutItsCentre()
        OpenEditor()
        Editor.CAD1.SelectAll()
        Editor.btnFlipH.PerformClick()

        ' The demo skirt spans Y 0 to 24: its waist line at Y 24 now lies at Y 0.
        Dim d() As Double = LinePoints(False)
        Assert.Equal({-7.0, 0.0, 7.0, 0.0}, d.Select(Function(v) Math.Round(v, 6)).ToArray())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub UndoBringsBackErasedSelection()
        OpenEditor()
        Editor.btnSelectAll.PerformClick()
        Editor.btnErase.PerformClick()
        Assert.True(Editor.CAD1.IsDrawingEmpty())

        Editor.btnUndo.PerformClick()
        Assert.Equal({-7.0, 24.0, 7.0, 24.0}, LinePoints(False))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub PrintSendsGroupedDrawingToPrinter()
        Dim sPrintDir As String = Path.Combine(Path.GetTempPath(), "renroren-print-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        OpenEditor()
        modGlobals.gbRetailMode = True   ' behind the licence check
        ' Grouped first, so the print has no ungrouped objects to ask about.
        Editor.btnSelectAll.PerformClick()
        Editor.btnGroup.PerformClick()
        Editor.btnPrint.PerformClick()

        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "Demo_Skirt_*.png"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", "Demo_Skirt.tdr")))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ObjectFilterSelectsObjectsOfTheSelectedKind()
        OpenEditor()
        Editor.btnPoint.PerformClick()
        Editor.CAD1.ClickAt(1, 1)
        Dim h As Long = 0
        Editor.CAD1.First(h)
        Editor.CAD1.SetSelected(h, True)   ' the user picks one line of the skirt
        Editor.btnObjectFilter.PerformClick()

        ' The skirt's four lines are selected, the point is not.
        Editor.CAD1.Last(h)
        Assert.Equal(2, Editor.CAD1.GetKind(h))
        Assert.Equal(4, Editor.CAD1.GetSelectionCount())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EvaluationModeRefusesEditorSave()
        OpenEditor()
        StartTests.Forms.frmMain.Hide() ' so CustomBox shows its message modeless
        Editor.btnSave.PerformClick()

        Assert.Contains("evaluation mode", StartTests.Forms.frmDialog.lblInfo.Text)
        Assert.Equal({"Demo_Skirt.tdr"}, Directory.GetFiles(Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women"), "*.tdr").Select(Function(s) Path.GetFileName(s)).ToArray())
        StartTests.Forms.frmMain.Dispose()
    End Sub

End Class
