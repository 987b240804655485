' These tests drive frmCreateMGRTable and frmGridMGR through their buttons as a user would, then
' read the grading database back with SQL to check what was written. Each test first calls
' StartTests.StartUp, turns on retail mode and adds the Misses range and the Base10 chart, all
' before the form is shown. Combos are then set by looking up their item text. StartTests.Answer
' is set before each Save to answer the prompt it raises, and AssertNoErrors closes the checks.
Imports CameoGRD7
Imports System.Data.SqlServerCe

''' <summary>
''' An MGR size table made on frmCreateMGRTable from a base measurement chart.
''' </summary>
Public Class MGRTableTests

    ''' <summary>
    ''' A Women's base chart (ChartType 2, inches), as the measurement program stores it.
    ''' </summary>
    Friend Shared Sub AddBaseChart()
        ' The chart row goes into the styles database (gsStylesData), while every assert reads the
        ' grading database (gsGradingData).
        Using cn As New SqlCeConnection(gsStylesData)
            cn.Open()
            ' Chest 36 is the value the chest row of the size table is built from, so the asserts
            ' below depend on it.
            Using cmd As New SqlCeCommand("INSERT INTO Charts (ChartName, BodyType, ChartType, Units, Chest, Waist, Hip, Neck, Cb, BWidth, BSlope, CrotchLength, ShWrist, Bicep, Height, ChartActive) VALUES ('Base10', 0, 2, 0, 36, 28, 38, 14, 16.5, 14, 1.5, 27, 23, 11, 65, 1)", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SaveCreatesSizeTableFromChart()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        AddBaseChart()
        Dim frm As frmCreateMGRTable = Global.CameoGRD7.My.MyProject.Forms.frmCreateMGRTable
        frm.Show()
        ' IndexOf returns -1 when the text is not listed, which would leave the combo with no
        ' selection rather than failing here.
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Misses")
        frm.cboBaseChart.SelectedIndex = frm.cboBaseChart.Properties.Items.IndexOf("Base10")
        frm.txtTableName.Text = "MissesMGR"
        ' Setting Answer must come before the click, since Save asks its question during
        ' PerformClick.
        StartTests.Answer = 2
        frm.btnSave.PerformClick()

        ' chest 36 at the base size, one increment (2) less at size 8 and more at 12
        Dim sConn As String = modGlobals.gsGradingData
        ' Row ID 1 holds chest; with base size 10 and a step of 2, the columns hold 36, 34 and 38.
        Assert.Equal(36.0, CDbl(SizeRangeTests.Scalar(sConn, "SELECT [Size_10] FROM [MissesMGR] WHERE ID = 1")))
        Assert.Equal(34.0, CDbl(SizeRangeTests.Scalar(sConn, "SELECT [Size_8] FROM [MissesMGR] WHERE ID = 1")))
        Assert.Equal(38.0, CDbl(SizeRangeTests.Scalar(sConn, "SELECT [Size_12] FROM [MissesMGR] WHERE ID = 1")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Next opens the size table in frmGridMGR; an edited measurement is saved back and the
    ''' table exports as HTML.
    ''' </summary>
    <Fact>
    Public Sub GridSavesEditedMeasurement()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        AddBaseChart()
        StartTests.ShowMain()
        Dim frm As frmCreateMGRTable = Global.CameoGRD7.My.MyProject.Forms.frmCreateMGRTable
        frm.Show()
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Misses")
        frm.cboBaseChart.SelectedIndex = frm.cboBaseChart.Properties.Items.IndexOf("Base10")
        frm.txtTableName.Text = "GridMGR"
        StartTests.Answer = 2
        frm.btnSave.PerformClick()
        ' Next opens the saved table in frmGridMGR, which the following lines take from the Forms
        ' collection.
        frm.btnNext.PerformClick()

        Dim grid As frmGridMGR = Global.CameoGRD7.My.MyProject.Forms.frmGridMGR
        ' The edit goes into the DataTable bound to the grid, so Save must write from that data
        ' source; row 0 is the row with ID 1.
        Dim tbl As DataTable = CType(grid.tblRules.DataSource, DataTable)
        tbl.Rows(0)("Size_12") = 39.5
        grid.btnSave.PerformClick()
        ' 39.5 replaces the 38 that creation wrote, so a match proves the save rather than the
        ' create.
        Assert.Equal(39.5, CDbl(SizeRangeTests.Scalar(gsGradingData, "SELECT [Size_12] FROM [GridMGR] WHERE ID = 1")))

        grid.btnExportHTML.PerformClick()
        ' The export is named after the table and placed under the Rule Tables reports folder.
        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Reports", "Rule Tables", "GridMGR.htm")))
        grid.Dispose()
    End Sub

    ''' <summary>
    ''' Copy of a size table whose first row was deleted: every row left is copied once, in order.
    ''' </summary>
    <Fact>
    Public Sub CopyTakesEveryRowAfterADeletedOne()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        AddBaseChart()
        StartTests.ShowMain()
        Dim frm As frmCreateMGRTable = Global.CameoGRD7.My.MyProject.Forms.frmCreateMGRTable
        frm.Show()
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Misses")
        frm.cboBaseChart.SelectedIndex = frm.cboBaseChart.Properties.Items.IndexOf("Base10")
        frm.txtTableName.Text = "GapMGR"
        StartTests.Answer = 2
        frm.btnSave.PerformClick()
        Dim sConn As String = modGlobals.gsGradingData
        ' Deleting ID 1 leaves the surviving IDs starting at 2, the gap the copy must cope with.
        SizeRangeTests.Scalar(sConn, "DELETE FROM [GapMGR] WHERE ID = 1")

        frm.txtTableName.Text = "GapMGR"
        ' The copy's new name comes from frmInput, filled and confirmed by this handler, not from
        ' txtTableName.
        StartTests.OnDialog = Sub(f)
                                  Dim inp As frmInput = CType(f, frmInput)
                                  inp.txtInput.Text = "CopyMGR"
                                  inp.btnSelect.PerformClick()
                              End Sub
        frm.btnCopy.PerformClick()

        ' Joins each row as Measurement:Size_8:Size_12 in ID order, so a skipped, repeated or
        ' reordered row changes the string.
        Dim sOld As String = "SELECT GROUP_CONCAT(Measurement || ':' || [Size_8] || ':' || [Size_12], '|') FROM (SELECT * FROM [{0}] ORDER BY ID)"
        Assert.Equal(CStr(SizeRangeTests.Scalar(sConn, String.Format(sOld, "GapMGR"))), CStr(SizeRangeTests.Scalar(sConn, String.Format(sOld, "CopyMGR"))))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' A range whose base is its third size: the 'to' label that shows the base size is marked.
    ''' </summary>
    <Fact>
    Public Sub BaseSizeToLabelIsMarked()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        Dim sr As frmSizeRanges = Global.CameoGRD7.My.MyProject.Forms.frmSizeRanges
        sr.Show()
        ' FillRange gives the sizes 8, 10 and 12, and base 12 then makes the third size the base,
        ' saved as a new range.
        SizeRangeTests.FillRange(sr, "Misses")
        sr.txtBaseSize.Text = "12"
        sr.txtSizeRangeName.Text = "Juniors"
        sr.btnSave.PerformClick()
        sr.Dispose()
        StartTests.ShowMain()
        Dim frm As frmCreateMGRTable = Global.CameoGRD7.My.MyProject.Forms.frmCreateMGRTable
        frm.Show()
        frm.cboSizeRange.SelectedIndex = frm.cboSizeRange.Properties.Items.IndexOf("Juniors")

        ' lblSizeTo1 shows the base size and is marked DarkBlue, while lblSizeTo0 stays Black.
        Assert.Equal("12", frm.lblSizeTo1.Text)
        Assert.Equal(Drawing.Color.DarkBlue, frm.lblSizeTo1.ForeColor)
        Assert.Equal(Drawing.Color.Black, frm.lblSizeTo0.ForeColor)
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

End Class
