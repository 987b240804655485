Imports CameoGRD7
Imports System.Windows.Forms

''' <summary>
''' A CALRAFEN rule table created from a template on frmCreateCALRAFENTable.
''' </summary>
Public Class RuleTableTests

    Private Shared Function Forms() As CameoGRD7.My.MyProject.MyForms
        Return Global.CameoGRD7.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' A Women's range 8, 10, 12 (base 10) saved on frmSizeRanges.
    ''' </summary>
    Friend Shared Sub AddSizeRange()
        Dim frm As frmSizeRanges = Forms.frmSizeRanges
        frm.Show()
        SizeRangeTests.FillRange(frm, "Misses")
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the form as a user would and presses Save, answering Yes to "Create new grade rule table".
    ''' </summary>
    Friend Shared Function CreateTable(sName As String, sType As String) As frmCreateCALRAFENTable
        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        frm.cboSizeRange.Text = "Misses"
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Misses")
        StartTests.Click(frm.optTemplate1)
        frm.cboTableType.SelectedIndex = frm.cboTableType.Properties.Items.IndexOf(sType)
        frm.txtTableName.Text = sName
        StartTests.Answer = 2
        frm.btnSave.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub SaveCreatesSkirtTableFromTemplate()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        AddSizeRange()
        Dim frm = CreateTable("SkirtRules", "Skirt")

        Assert.Equal(3L, CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT SizeCount FROM RuleTables WHERE TableName = 'SkirtRules'")))
        ' the template seeds X and Y rows for rule 0 and the skirt points
        Assert.True(CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT COUNT(*) FROM [SkirtRules]")) > 2)
        ' the base size never moves
        Assert.Equal(0.0, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT MAX(ABS([Size_10])) FROM [SkirtRules]")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A size above the base takes its step from the gap between it and the base: with 8 to 10
    ''' at 2 and 10 to 12 at 3, size 12 moves twice as far as size 8 at the pants Center at Waist.
    ''' </summary>
    <Fact>
    Public Sub LargerSizeGradesFromItsOwnIncrement()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        AddSizeRange()
        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        frm.cboSizeRange.Text = "Misses"
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Misses")
        StartTests.Click(frm.optTemplate1)
        frm.cboTableType.SelectedIndex = frm.cboTableType.Properties.Items.IndexOf("Pants")
        frm.cboInc0.Text = "2"
        frm.cboInc1.Text = "3"
        frm.txtTableName.Text = "PantsSteps"
        StartTests.Answer = 2
        frm.btnSave.PerformClick()

        Dim dSmaller As Double = CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_8] FROM [PantsSteps] WHERE Rules = 1 AND XY = 'Y'"))
        Dim dLarger As Double = CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_12] FROM [PantsSteps] WHERE Rules = 1 AND XY = 'Y'"))
        Assert.NotEqual(0.0, dSmaller)
        Assert.Equal(-2 * dSmaller, dLarger)
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Next opens the table in frmGridCALRAFEN; the ASTM export writes the D6673 text file.
    ''' </summary>
    <Fact>
    Public Sub GridExportsTableAsASTM()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        AddSizeRange()
        Dim frm = CreateTable("PantsRules", "Pants")
        frm.btnNext.PerformClick()
        Dim grid As frmGridCALRAFEN = Forms.frmGridCALRAFEN
        ' The export then opens the file with Process.Start, which fails where no program is
        ' associated with .txt files.
        Record.Exception(Sub() grid.btnExportASTM.PerformClick())

        Dim sFile As String = Path.Combine(gsSystemPath, "Styles", "Reports", "Rule Tables", "PantsRules_ASTM.txt")
        Assert.True(File.Exists(sFile))
        Dim sText As String = File.ReadAllText(sFile)
        Assert.StartsWith("ASTM VERSION: ASTM/D13: D 6673 - 01", sText)
        Assert.Contains("SAMPLE SIZE: 10", sText)

        ' Print shows the preview of the table (the stand-in writes its pages as PNG files)
        Dim sPrintDir As String = Path.Combine(gsSystemPath, "PrintedTables")
        Directory.CreateDirectory(sPrintDir)
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        grid.btnPrint.PerformClick()
        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
        grid.Dispose()
    End Sub

    ''' <summary>
    ''' A grade typed into the grid and not yet saved stays when the user then adds or deletes a
    ''' rule, both of which reload the table from the database.
    ''' </summary>
    <Fact>
    Public Sub AddAndDeleteRuleKeepUnsavedEdits()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        AddSizeRange()
        StartTests.ShowMain()
        Dim frm = CreateTable("EditedRules", "Skirt")
        frm.btnNext.PerformClick()
        Dim grid As frmGridCALRAFEN = Forms.frmGridCALRAFEN
        Dim v = grid.GridView1
        Dim sGrade As String = "SELECT [Size_8] FROM [EditedRules] WHERE Rules = 1 AND XY = '{0}'"
        Dim RowOf = Function(sXY As String) Enumerable.Range(0, v.RowCount).First(Function(i) CInt(v.GetRowCellValue(i, "Rules")) = 1 AndAlso CStr(v.GetRowCellValue(i, "XY")) = sXY)

        v.SetRowCellValue(RowOf("X"), "Size_8", 0.25)
        grid.btnAddRule.PerformClick()
        Assert.Equal(0.25, CDbl(SizeRangeTests.Scalar(gsGradingData, String.Format(sGrade, "X"))))

        v.SetRowCellValue(RowOf("Y"), "Size_8", -0.5)
        v.FocusedRowHandle = v.RowCount - 1
        grid.btnDeleteRule.PerformClick()
        Assert.Equal(-0.5, CDbl(SizeRangeTests.Scalar(gsGradingData, String.Format(sGrade, "Y"))))
        Assert.Contains(StartTests.Messages, Function(m) m.StartsWith("This command CANNOT be undone.  Delete grade rule"))
        StartTests.AssertNoErrors()
        grid.Dispose()
    End Sub

    ''' <summary>
    ''' Import on the rule table screen reads an ASTM .rul table of five sizes (picked in the
    ''' file dialog): its size range joins the list with its increments, and Save makes the table
    ''' with the file's rules.
    ''' </summary>
    <Fact>
    Public Sub ImportMakesTableFromASTMFile()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        StartTests.ShowMain()
        Dim sFile As String = Path.Combine(gsSystemPath, "Import5.rul")
        File.WriteAllLines(sFile, {"VERSION: D 6673-04", "AUTHOR: STUDIO", "CREATION DATE: 14-12-2026", "CREATION TIME: 12:00",
            "UNITS: ENGLISH", "UNIT FORMAT: 16", "GRADE RULE TABLE: Import5", "SAMPLE SIZE: 10", "NUMBER OF SIZES: 5",
            "SIZE LIST: 6 8 10 12 14", "RULE: DELTA 1,-8,-4,0,4,8,", "RULE: DELTA 1,-2,-1,0,1,2,"})
        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        ' the file typed into the dialog's file name box, then Open
        StartTests.OnDialog = Sub(f)
                                  f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                                  CType(f.AcceptButton, Button).PerformClick()
                              End Sub
        frm.btnImport.PerformClick()

        Assert.Equal("ASTM Import 6-14", frm.cboSizeRange.Text)
        Assert.Equal("2", frm.cboInc3.Text)
        frm.btnSave.PerformClick()
        Assert.Equal(8.0, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_14] FROM [Import5] WHERE Rules = 1 AND XY = 'X'")))
        Assert.Equal(-1.0, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_8] FROM [Import5] WHERE Rules = 1 AND XY = 'Y'")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' DELTA lines whose last value has no separator after it are read whole: Save makes the
    ''' table with the file's rules, the last size included.
    ''' </summary>
    <Fact>
    Public Sub ImportReadsRuleLinesWithoutTrailingSeparator()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        StartTests.ShowMain()
        Dim sFile As String = Path.Combine(gsSystemPath, "Import3.rul")
        File.WriteAllLines(sFile, {"VERSION: D 6673-04", "AUTHOR: STUDIO", "CREATION DATE: 14-12-2026", "CREATION TIME: 12:00",
            "UNITS: ENGLISH", "UNIT FORMAT: 16", "GRADE RULE TABLE: Import3", "SAMPLE SIZE: 10", "NUMBER OF SIZES: 3",
            "SIZE LIST: 8 10 12", "RULE: DELTA 1,-4,0,4", "RULE: DELTA 1,-1,0,1"})
        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        StartTests.OnDialog = Sub(f)
                                  f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFile
                                  CType(f.AcceptButton, Button).PerformClick()
                              End Sub
        frm.btnImport.PerformClick()
        frm.btnSave.PerformClick()

        Assert.Equal(4.0, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_12] FROM [Import3] WHERE Rules = 1 AND XY = 'X'")))
        Assert.Equal(1.0, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_12] FROM [Import3] WHERE Rules = 1 AND XY = 'Y'")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Each size step adds its own band: with 6 to 8 at 2, 8 to 10 at 3, 10 to 12 at 2 and 12 to
    ''' 14 at 4 (base 10), size 6 moves the 3 band plus the 2 band, not twice the 3 band.
    ''' </summary>
    <Fact>
    Public Sub SizeTwoStepsFromTheBaseAddsEachStepsBand()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        Dim frmRange As frmSizeRanges = Forms.frmSizeRanges
        frmRange.Show()
        frmRange.txtSizeRangeName.Text = "Steps"
        frmRange.txtNumSizes.Text = "5"
        frmRange.txtBaseSize.Text = "10"
        frmRange.txtSize0.Text = "6"
        frmRange.txtSize1.Text = "8"
        frmRange.txtSize2.Text = "10"
        frmRange.txtSize3.Text = "12"
        frmRange.txtSize4.Text = "14"
        frmRange.btnSave.PerformClick()
        frmRange.Dispose()
        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        frm.cboSizeRange.Text = "Steps"
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Steps")
        StartTests.Click(frm.optTemplate1)
        frm.cboTableType.SelectedIndex = frm.cboTableType.Properties.Items.IndexOf("Pants")
        frm.cboInc0.Text = "2"
        frm.cboInc1.Text = "3"
        frm.cboInc2.Text = "2"
        frm.cboInc3.Text = "4"
        frm.txtTableName.Text = "PantsBands"
        StartTests.Answer = 2
        frm.btnSave.PerformClick()

        Dim dSize(4) As Double
        For i As Integer = 0 To 4
            dSize(i) = CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_" & (6 + 2 * i) & "] FROM [PantsBands] WHERE Rules = 1 AND XY = 'Y'"))
        Next
        Assert.Equal(1.5 * dSize(1), dSize(0))
        Assert.Equal(5 * dSize(3), dSize(4))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Renumber on a table whose rules run from the highest number down: the first pair's new
    ''' number 0 is still the last pair's old number, and each pair keeps a number of its own.
    ''' </summary>
    <Fact>
    Public Sub RenumberKeepsPairsApartWhenNumbersRunDown()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        AddSizeRange()
        Dim frm = CreateTable("DownRules", "Skirt")
        SizeRangeTests.Scalar(gsGradingData, "UPDATE [DownRules] SET Rules = (SELECT MAX(Rules) FROM [DownRules]) - Rules")
        Dim nRows As Long = CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT COUNT(*) FROM [DownRules]"))
        Assert.True(nRows > 2)

        StartTests.Answer = 2
        frm.btnRenumber.PerformClick()

        Assert.Equal(nRows \ 2, CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT COUNT(DISTINCT Rules) FROM [DownRules]")))
        Assert.Equal(nRows \ 2 - 1, CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT MAX(Rules) FROM [DownRules]")))
        Assert.Equal("Zero", CStr(SizeRangeTests.Scalar(gsGradingData, "SELECT Description FROM [DownRules] WHERE Rules = 0 AND XY = 'X'")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A size range whose last two sizes are both named 10 gives two Size_10 columns, so the rule
    ''' table can't be made: Save then leaves no RuleTables entry for it and seeds no template rules.
    ''' </summary>
    <Fact>
    Public Sub FailedTableLeavesNoEntryAndNoTemplateRules()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        Dim frmRange As frmSizeRanges = Forms.frmSizeRanges
        frmRange.Show()
        frmRange.txtSizeRangeName.Text = "SameSizes"
        frmRange.txtNumSizes.Text = "3"
        frmRange.txtBaseSize.Text = "8"
        frmRange.txtSize0.Text = "8"
        frmRange.txtSize1.Text = "10"
        frmRange.txtSize2.Text = "10"
        frmRange.btnSave.PerformClick()
        frmRange.Dispose()
        Assert.Equal("10", CStr(SizeRangeTests.Scalar(gsGradingData, "SELECT Size2 FROM SizeRanges WHERE SizeRangeName = 'SameSizes'")))

        Dim frm As frmCreateCALRAFENTable = Forms.frmCreateCALRAFENTable
        frm.Show()
        frm.cboSizeRange.Text = "SameSizes"
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("SameSizes")
        StartTests.Click(frm.optTemplate1)
        frm.cboTableType.SelectedIndex = frm.cboTableType.Properties.Items.IndexOf("Skirt")
        frm.txtTableName.Text = "SameSizeRules"
        StartTests.Answer = 2
        frm.btnSave.PerformClick()

        Assert.Equal(0L, CLng(SizeRangeTests.Scalar(gsGradingData, "SELECT COUNT(*) FROM RuleTables WHERE TableName = 'SameSizeRules'")))
        ' the failed CREATE TABLE is the one error; no template rule insert was tried after it
        Dim sLog As String = File.ReadAllText(Path.Combine(gsSystemPath, "error.txt"))
        Assert.Contains("CreateNewCALRAFENTable", sLog)
        Assert.DoesNotContain("AddNewCALRAFENRow", sLog)
        frm.Dispose()
    End Sub

End Class
