' Tests that drive the editor the way a user would: they open it from the home screen, press its
' toolbar buttons and feed points to the CAD view through ClickAt, then check the entities,
' selection counts, prompt text and files that result. Every test reaches the form through the
' Editor property, which reads the shared StartTests.Forms collection, so OpenEditor (or the same
' start-up calls made by hand) must run first. Each test ends with StartTests.AssertNoErrors and
' disposes the main form, so the next test starts from fresh forms.
Imports RenroRen

''' <summary>
''' The CAD editor's tools, driven by its menu items and points given to its CAD view.
''' </summary>
Public Class EditorTests

    ''' <summary>
    ''' Reads StartTests.Forms on each access instead of caching the form, so a test gets the editor
    ''' instance that is current after the forms are recreated.
    ''' </summary>
    Private Shared ReadOnly Property Editor As frmEditor
        Get
            Return StartTests.Forms.frmEditor
        End Get
    End Property

    ''' <summary>Home screen Editor button: in evaluation mode the editor opens TechDrawings\Women\Demo_Skirt.tdr.</summary>
    Friend Shared Sub OpenEditor()
        ' Order matters: start-up state first, then the main form, and only then the welcome
        ' screen's button that opens the editor.
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnEditor.PerformClick()
    End Sub

    ''' <summary>The end points of the first (or last) line drawn.</summary>
    Private Shared Function LinePoints(ByVal bLast As Boolean) As Double()
        ' The handle starts at zero and is filled by First or Last, and the assertion makes the
        ' test fail if that walk reports no entity; a kind other than 1 also fails here.
        Dim h As Long = 0
        Dim d(3) As Double
        Assert.True(If(bLast, Editor.CAD1.Last(h), Editor.CAD1.First(h)))
        Assert.Equal(1, Editor.CAD1.GetKind(h))
        ' Vertex 0 fills d(0), d(1) and vertex 1 fills d(2), d(3), so callers compare against {x1,
        ' y1, x2, y2}.
        Editor.CAD1.GetPoint(h, 0, d(0), d(1))
        Editor.CAD1.GetPoint(h, 1, d(2), d(3))
        Return d
    End Function

    <Fact>
    Public Sub LineToolDrawsLineThroughTwoPoints()
        OpenEditor()
        Assert.Equal("Demo_Skirt", modGlobals.gsDrawingName)
        ' The undo level is read before drawing, so the file checked later is named after it: a
        ' level of 3 means TempUndo3.pat.
        Dim iUndo As Integer = modGlobals.giUndoLevel

        Editor.btnLine.PerformClick()
        Editor.CAD1.ClickAt(0, 0)
        Editor.CAD1.ClickAt(4, 2)

        ' Compared exactly, without rounding, because both clicks are whole numbers that the line
        ' stores unchanged.
        Assert.Equal({0.0, 0.0, 4.0, 2.0}, LinePoints(True))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", "Undo", "TempUndo" & iUndo & ".pat")))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ArcPickedAsPromptedPassesThroughItsMidPoint()
        OpenEditor()
        Editor.btnArc.PerformClick()
        Assert.Equal("Arc: pick the start point.", Editor.lblCmd.Text)
        Editor.CAD1.ClickAt(0, 30)
        Assert.Equal("Arc: pick the end point.", Editor.lblCmd.Text)
        Editor.CAD1.ClickAt(4, 30)
        Assert.Equal("Arc: pick a point the arc passes through.", Editor.lblCmd.Text)
        Editor.CAD1.ClickAt(2, 32)

        ' The half circle over (2, 30) up to (2, 32), not the three-quarter circle through (4, 30).
        Dim h As Long = 0
        Dim d(3) As Double
        Assert.True(Editor.CAD1.Last(h))
        ' The result is compared after rounding because extents of an arc come from its centre and
        ' radius: centre (2, 30) and radius 2 give x 0 to 4 and y 30 to 32.
        Editor.CAD1.GetEntityExtents(h, d(0), d(1), d(2), d(3))
        Assert.Equal({0.0, 30.0, 4.0, 32.0}, d.Select(Function(v) Math.Round(v, 3)).ToArray())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SelectCrossingAndAdjoiningLeaveTheirObjectsSelectedForCopy()
        OpenEditor()
        Editor.btnSelectCrossing.PerformClick()
        ' The two corners make a band from y 11 to 13, 60 units wide, across the middle of the
        ' skirt.
        Editor.CAD1.ClickAt(-30, 11)
        Editor.CAD1.ClickAt(30, 13)
        Assert.Equal(2, Editor.CAD1.GetSelectionCount())   ' the sides crossing the box, no end in it

        Editor.btnSelectAdjoining.PerformClick()
        Editor.CAD1.ClickAt(0, 0)
        Assert.Equal(4, Editor.CAD1.GetSelectionCount())   ' in place of the box's: the hem and the outline joined to it end to end
        Editor.btnCopy.PerformClick()
        Assert.Equal("Copy: type the number of copies, then click Apply.", Editor.lblCmd.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub RotateAndCopyPromptsMoveOnAfterClickSelection()
        OpenEditor()
        ' With no tool active, a click at a point on the waist picks that line as the selection
        ' for the next tool.
        Editor.CAD1.ClickAt(0, 24)   ' the waist line
        Editor.btnRotate.PerformClick()
        Editor.CAD1.ClickAt(0, 0)
        Assert.Equal("Rotate: pick a point to turn from, then the point to turn it to.", Editor.lblCmd.Text)
        ' Turning about (0, 0) from (1, 0) to (0, 1) is a quarter turn.
        Editor.CAD1.ClickAt(1, 0)
        Editor.CAD1.ClickAt(0, 1)

        Editor.CAD1.ClickAt(0, 0)    ' the hem line
        Editor.btnCopy.PerformClick()
        ' The copy count goes into the docker and is applied before the base point is clicked;
        ' only after that does the prompt ask for the destination.
        StartTests.Forms.frmDocker.txtCO.Text = "1"
        StartTests.Forms.frmDocker.cmdCOApply.PerformClick()
        Editor.CAD1.ClickAt(0, 0)
        Assert.Equal("Copy: pick the point to copy to.", Editor.lblCmd.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub MirrorPromptFollowsTheMirror()
        OpenEditor()
        Editor.CAD1.ClickAt(0, 24)   ' the waist line
        Editor.btnMirror.PerformClick()
        Assert.Equal("Mirror: pick the line to mirror about.", Editor.lblCmd.Text)
        Editor.CAD1.ClickAt(0, 0)    ' about the hem line

        Assert.Equal("Mirror: done; press Escape to end the tool.", Editor.lblCmd.Text)
        ' The waist from (-7, 24) to (7, 24), mirrored about the hem at y 0, lands at y -24;
        ' rounding to 6 places absorbs floating-point residue from the reflection.
        Assert.Equal({-7.0, -24.0, 7.0, -24.0}, LinePoints(True).Select(Function(v) Math.Round(v, 6)).ToArray())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>Settings Rotation 15 (in degrees) is saved first: the new text stands at 15 degrees.</summary>
    <Fact>
    Public Sub TextToolPlacesTypedTextAtClick()
        ' Settings are saved before the editor opens, so the text tool already reads the 15-degree
        ' rotation when the text is placed.
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnSettings.PerformClick()
        StartTests.Forms.frmSettings.txtRotation.Text = "15"
        StartTests.Forms.frmSettings.btnSave.PerformClick()
        StartTests.Forms.frmSettings.btnDone.PerformClick()
        StartTests.Forms.frmWelcome.btnEditor.PerformClick()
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
        ' 15 * pi / 180 is about 0.2618 radians, checked to 10 decimal places.
        Assert.Equal(15 * Math.PI / 180, Editor.CAD1.GetTextAngle(h), 10)

        ' With the skirt's lines selected too, Text replaces only the text, at its own point.
        Editor.CAD1.SelectAll()
        Editor.btnText.PerformClick()
        StartTests.Forms.frmTextEditor.txtText.Text = "BACK"
        StartTests.Forms.frmTextEditor.btnOK.PerformClick()
        Assert.True(Editor.CAD1.Last(h))
        Assert.Equal("BACK", Editor.CAD1.GetTextString(h))
        Editor.CAD1.GetPoint(h, 0, d(0), d(1))
        Assert.Equal({2.0, 3.0}, d)
        Assert.Equal(15 * Math.PI / 180, Editor.CAD1.GetTextAngle(h), 10)
        ' Called only for its assertions: the first entity must still be a kind-1 line, so the
        ' skirt's lines survived the second Text command.
        LinePoints(False)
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
        ' Flipping about the centre of a 0 to 24 span maps y to 24 - y, so the waist at 24 goes to
        ' 0.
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

        ' Undo has to restore the erased entities in their old order, since the first entity is
        ' expected to be the waist line again.
        Editor.btnUndo.PerformClick()
        Assert.Equal({-7.0, 24.0, 7.0, 24.0}, LinePoints(False))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub PrintSendsGroupedDrawingToPrinter()
        ' A new GUID in "N" form makes a folder name unique to this run, so the PNG search only
        ' sees this test's print; the variable is set before the editor opens.
        Dim sPrintDir As String = Path.Combine(Path.GetTempPath(), "renroren-print-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        OpenEditor()
        ' Set after OpenEditor, so only the print path sees retail mode.
        modGlobals.gbRetailMode = True   ' behind the licence check
        ' Grouped first, so the print has no ungrouped objects to ask about.
        Editor.btnSelectAll.PerformClick()
        Editor.btnGroup.PerformClick()
        Editor.btnPrint.PerformClick()

        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "Demo_Skirt_*.png"))
        ' Printing must not leave a saved copy of the drawing in Contents.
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
        ' First returns a skirt line, because the point drawn just before was added last.
        Editor.CAD1.First(h)
        Editor.CAD1.SetSelected(h, True)   ' the user picks one line of the skirt
        Editor.btnObjectFilter.PerformClick()

        ' The skirt's four lines are selected, the point is not.
        Editor.CAD1.Last(h)
        ' The last entity is the point just placed; a count of 4 shows that the filter took only
        ' the skirt's lines.
        Assert.Equal(2, Editor.CAD1.GetKind(h))
        Assert.Equal(4, Editor.CAD1.GetSelectionCount())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>Home, Yes to saving: a save that fails (its folder is gone) keeps the editor and its drawing open.</summary>
    <Fact>
    Public Sub HomeKeepsEditorOpenWhenTheSaveFails()
        OpenEditor()
        Dim ed As frmEditor = Editor
        ed.btnLine.PerformClick()
        ed.CAD1.ClickAt(0, 0)
        ed.CAD1.ClickAt(4, 2)
        ' Points the save at a folder that does not exist, and Answer 2 scripts the Yes reply that
        ' the summary describes, so the save is attempted and fails.
        modStructures.udtGlobal.CurrPath = modGlobals.gsSystemPath & "\NoSuchFolder\"
        StartTests.Answer = 2
        ed.btnHome.PerformClick()

        ' The form is held in ed before Home is pressed, so this checks the same instance even if
        ' the forms collection would hand out a new one.
        Assert.False(ed.IsDisposed)
        Assert.True(modGlobals.gbDrawingHasChanged)
        Assert.Equal({0.0, 0.0, 4.0, 2.0}, LinePoints(True))
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EvaluationModeRefusesEditorSave()
        OpenEditor()
        Editor.btnSave.PerformClick()

        Assert.Contains("evaluation mode", StartTests.Messages.Last())
        ' The Women folder must still hold only the demo drawing, so the refused save wrote no
        ' file.
        Assert.Equal({"Demo_Skirt.tdr"}, Directory.GetFiles(Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women"), "*.tdr").Select(Function(s) Path.GetFileName(s)).ToArray())
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub OffsetDockerOpensAfterEscapeClosedTheCopyDocker()
        OpenEditor()
        Editor.CAD1.ClickAt(0, 24)   ' the waist line
        Editor.btnCopy.PerformClick()
        Dim dk As frmDocker = StartTests.Forms.frmDocker
        Assert.True(dk.fraCO.Visible)
        ' Control.OnKeyDown is protected, so reflection calls it on the docker with Escape, as a
        ' real key press would.
        GetType(System.Windows.Forms.Control).GetMethod("OnKeyDown", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(dk, {New System.Windows.Forms.KeyEventArgs(System.Windows.Forms.Keys.Escape)})
        Assert.True(dk.IsDisposed)

        Editor.btnOffset.PerformClick()
        ' Reads the forms collection again instead of dk, which was disposed, so a new docker has
        ' to appear with the offset frame shown.
        Assert.True(StartTests.Forms.frmDocker.Visible)
        Assert.True(StartTests.Forms.frmDocker.fraOF.Visible)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ScaleUpButtonStartsFromOneWhenTheBoxIsEmpty()
        OpenEditor()
        Editor.CAD1.ClickAt(0, 24)   ' the waist line
        Editor.btnScale.PerformClick()
        Dim dk As frmDocker = StartTests.Forms.frmDocker
        dk.txtSZ0.Text = ""
        ' With the box empty, the up button gives "1" rather than failing to parse the text.
        dk.cmdSZUp0.PerformClick()
        Assert.Equal("1", dk.txtSZ0.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub OffsetPresetFillsTheEmptyDistanceBox()
        OpenEditor()
        Editor.btnOffset.PerformClick()
        Dim dk As frmDocker = StartTests.Forms.frmDocker
        dk.txtOF.Text = ""
        ' The preset is a checkbox with no PerformClick, so its protected OnClick is invoked
        ' through reflection.
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(dk.chkOF3, {EventArgs.Empty})
        ' The expected text is the caption run through CDbl and CStr, so a caption such as "0.50"
        ' is expected as "0.5".
        Assert.Equal(CStr(CDbl(dk.chkOF3.Text)), dk.txtOF.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

End Class
