Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' The altered client pattern chosen in the edit/print setup, edited (a line and a copy
''' drawn), saved and printed.
''' </summary>
Public Class EditTests

    Private Shared ReadOnly Property ClientFile As String
        Get
            Return Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Clients/Women/SK100_Jane.mtf")
        End Get
    End Property

    ''' <summary>Start, a client pattern SK100_Jane already altered, and the setup with it chosen.</summary>
    Private Shared Sub OpenEditSetup()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.MarkAltered()
        File.WriteAllText(ClientFile, Sample.SkirtLas(False))
        modLicense.StartProgram()
        modGlobals.gbRetailMode = True
        modStructures.udtModules.MTF = True
        Forms.frmWelcome.btnEdit.PerformClick()
        Dim f As frmEditSetup = Forms.frmEditSetup
        For Each n As TreeNode In f.tvStyles.Nodes
            If CStr(n.Tag) = "SK100" Then Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Next
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("SK100_Jane")
    End Sub

    <Fact>
    Public Sub EditSavesClientPatternBackToItsFile()
        OpenEditSetup()
        Forms.frmEditSetup.btnEdit.PerformClick()
        Assert.True(Sample.LinesOnLayer(1).Contains("9.5,56 9.5,47.16"))
        File.SetLastWriteTime(ClientFile, New Date(2020, 1, 1))
        Using Sample.AnswerDialogs(0)
            Forms.frmEdit.btnSave.PerformClick()
        End Using

        Assert.True(File.GetLastWriteTime(ClientFile) > New Date(2020, 1, 2))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Clients/Women/SK100_SK100_Jane.mtf")))
    End Sub

    <Fact>
    Public Sub PrintWritesPagesOfClientPattern()
        Dim sPages As String = Path.Combine(Path.GetTempPath(), "TorreVan-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPages)
        OpenEditSetup()
        modStructures.udtPrint.PrintMarks = True
        Forms.frmEditSetup.btnPrint.PerformClick()
        Forms.frmPrint.btnPrint.PerformClick()

        Assert.NotEmpty(Directory.GetFiles(sPages, "*.png"))
        Assert.True(File.Exists(modGlobals.gsPrintHelpHTML))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents/SK100.mtf")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub PrintSettingsAddLayoutText()
        OpenEditSetup()
        Forms.frmEditSetup.btnEdit.PerformClick()
        ' In the print settings dialog the user ticks style data and style number, applies and closes.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmPrintSettings.Visible Then
                                   t.Stop()
                                   Forms.frmPrintSettings.chkPrintData.Checked = True
                                   Forms.frmPrintSettings.chkPrintStyle.Checked = True
                                   Forms.frmPrintSettings.btnApply.PerformClick()
                                   Forms.frmPrintSettings.btnDone.PerformClick()
                               End If
                           End Sub
        Using Sample.AnswerDialogs(0)
            t.Start()
            Forms.frmEdit.btnStyleText.PerformClick()
        End Using

        Assert.Contains("Style Number: SK100", Sample.Texts())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>A saved symbol Pocket picked in the place-symbol docker and placed on the opened front is drawn from its file.</summary>
    <Fact>
    Public Sub SavedSymbolIsPlacedFromItsFile()
        Dim f As frmEdit = OpenFront()
        File.WriteAllText(Path.Combine(modGlobals.gsSystemPath, "Patterns/Symbols/Pocket.sym"), "CADLAS 1" & vbLf & "E 1 1 -16777216 0 0 0 0 0 0 0 1 1 2 0 0 2 1" & vbLf)
        f.btnSymbols.PerformClick()
        Dim d As frmDocker = Forms.frmDocker
        d.cboYP.Text = "Pocket"
        d.txtYPCopies.Text = "1"
        Raise(d, "optYPDirectionButtons", d.optYPDirection0, EventArgs.Empty)
        d.cmdYPApply.PerformClick()
        f.CAD1.ClickAt(3, 30)
        d.Close()

        Dim lHandle As Long, dEx(3) As Double
        modGlobals.gActiveCAD.Last(lHandle)
        modGlobals.gActiveCAD.GetEntityExtents(lHandle, dEx(0), dEx(1), dEx(2), dEx(3))
        Assert.Equal({"Pocket", "3 30 5 31"}, {modGlobals.gActiveCAD.GetSymbolName(lHandle), String.Join(" ", dEx)})
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>Two Horizontal Buttonholes 1 long, offset 0.5, placed to the right: the second follows the first by the offset.</summary>
    <Fact>
    Public Sub HorizontalButtonholeCopiesFollowToTheRight()
        Dim f As frmEdit = OpenFront()
        f.btnSymbols.PerformClick()
        Dim d As frmDocker = Forms.frmDocker
        d.cboYP.Text = "Horizontal Buttonhole"
        d.txtYPLength.Text = "1"
        d.txtYPOffset.Text = "0.5"
        d.txtYPCopies.Text = "2"
        d.optYPDirection1.Checked = True
        Raise(d, "optYPDirectionButtons", d.optYPDirection1, EventArgs.Empty)
        d.cmdYPApply.PerformClick()
        f.CAD1.ClickAt(3, 30)
        d.Close()

        ' The first slit runs 1 left of the pick, the next starts 0.5 right of it.
        Dim lHandle As Long, dEx(3) As Double, sSlits As New List(Of String)
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(lHandle)
        Do While bMore
            modGlobals.gActiveCAD.GetEntityExtents(lHandle, dEx(0), dEx(1), dEx(2), dEx(3))
            If modGlobals.gActiveCAD.GetKind(lHandle) = 14 AndAlso modGlobals.gActiveCAD.GetSymbolName(lHandle).StartsWith("HButtonhole") Then sSlits.Add(dEx(0) & " " & dEx(2))
            bMore = modGlobals.gActiveCAD.Next(lHandle)
        Loop
        Assert.Equal({"2 3", "3.5 4.5"}, sSlits)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>On the print screen Style Text opens the print settings; toggling the registration marks does not.</summary>
    <Fact>
    Public Sub PrintScreenStyleTextOpensSettingsMarksOnlyToggle()
        OpenEditSetup()
        modStructures.udtPrint.PrintMarks = True
        Forms.frmEditSetup.btnPrint.PerformClick()
        Dim iShown As Integer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmPrintSettings.Visible Then
                                   iShown += 1
                                   Forms.frmPrintSettings.btnDone.PerformClick()
                               End If
                           End Sub
        t.Start()
        Forms.frmPrint.btnPrintMarks.PerformClick()
        Assert.Equal({"Print Registration Marks - OFF", "0"}, {Forms.frmPrint.btnPrintMarks.Caption, CStr(iShown)})
        Forms.frmPrint.btnStyleText.PerformClick()
        t.Stop()

        Assert.Equal(1, iShown)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>The client pattern as the alteration saves it (the front a symbol of its outline lines), edited, the front opened from the tree.</summary>
    Private Shared Function OpenFront() As frmEdit
        OpenEditSetup()
        Dim sLines() As String = Sample.SkirtLas(False).Split(CChar(vbLf))
        File.WriteAllText(ClientFile, "CADLAS 1" & vbLf & "DEF 0 0 0 Front" & vbLf & String.Join(vbLf, sLines, 1, 10) & vbLf & "ENDDEF" & vbLf &
                          "E 14 0 -16777216 0 0 0 0 0 0 76 1 1 1 0 0" & vbLf & "S Front" & vbLf)
        Forms.frmEditSetup.btnEdit.PerformClick()
        Dim f As frmEdit = Forms.frmEdit
        Raise(f, "tvPatterns_NodeMouseClick", f.tvPatterns, New TreeNodeMouseClickEventArgs(f.tvPatterns.Nodes(0), MouseButtons.Left, 1, 0, 0))
        Return f
    End Function

    <Fact>
    Public Sub LineAndCopyDrawnOnPieceAreSaved()
        Dim f As frmEdit = OpenFront()
        ' Tools > Line and two clicks; the new line picked, Tools > Copy, one copy, base and offset clicks.
        f.btnLine.PerformClick()
        Assert.Equal("Line: pick the first point.", f.lblCmdLine.Text)
        f.CAD1.ClickAt(3, 30)
        f.CAD1.ClickAt(3, 20)
        f.CAD1.ClickAt(3, 25)
        f.btnCopy.PerformClick()
        Forms.frmDocker.txtCO.Text = "1"
        Forms.frmDocker.cmdCOApply.PerformClick()
        f.CAD1.ClickAt(3, 30)
        f.CAD1.ClickAt(6, 30)
        Using Sample.AnswerDialogs(0)
            f.btnSave.PerformClick()
        End Using

        Dim sFile As String = File.ReadAllText(ClientFile)
        Assert.Contains(" 2 3 30 3 20" & vbLf, sFile)
        Assert.Contains(" 2 6 30 6 20" & vbLf, sFile)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' A text placed on the opened front; with Select on, the piece and the text
    ''' selected, Text changes it: the piece keeps its lines, the new text stands at the old one's point.
    ''' </summary>
    <Fact>
    Public Sub TextChangedWithPieceSelectedKeepsPiece()
        Dim f As frmEdit = OpenFront()
        f.btnText.PerformClick()
        f.CAD1.ClickAt(3, 30)
        Forms.frmTextEditor.txtText.Text = "CUT 1"
        Forms.frmTextEditor.btnOK.PerformClick()
        f.btnSelect.PerformClick()
        f.CAD1.ClickAt(3, 30)
        f.btnText.PerformClick()
        Assert.Equal("CUT 1", Forms.frmTextEditor.txtText.Text)
        Forms.frmTextEditor.txtText.Text = "CUT 2"
        Forms.frmTextEditor.btnOK.PerformClick()

        Assert.Equal(5, Sample.LinesOnLayer(1).Count)
        Dim lHandle As Long, dpP0 As Point2d
        modGlobals.gActiveCAD.Last(lHandle)
        modFunctionCalls.GetPointBP(lHandle, 0, dpP0)
        Assert.Equal({"CUT 2", "3,30"}, {Sample.Texts().Single(), dpP0.X & "," & dpP0.Y})
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>In the scale docker each down arrow lowers its typed percentage by one.</summary>
    <Fact>
    Public Sub ScaleDownArrowsLowerTheTypedPercent()
        StartTests.StartUp()
        modGlobals.glCurrUserTool = SCALE_TOOL
        modCADMouseEvents.ShowDocker()
        Dim d As frmDocker = Forms.frmDocker
        d.txtSZ0.Text = "5"
        d.txtSZ1.Text = "3"
        d.cmdSZDown0.PerformClick()
        d.cmdSZDown1.PerformClick()
        d.Close()

        Assert.Equal({"4", "2"}, {d.txtSZ0.Text, d.txtSZ1.Text})
    End Sub

End Class
