Imports CameoGRD7

''' <summary>
''' J3: a CALRAFEN rule table created from a template on frmCreateCALRAFENTable.
''' </summary>
Public Class RuleTableTests

    Private Shared Function Forms() As CameoGRD7.My.MyProject.MyForms
        Return Global.CameoGRD7.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' A Women's range 8, 10, 12 (base 10) saved through the size range records.
    ''' </summary>
    Friend Shared Sub AddSizeRange()
        udtGlobal.BodyType = 0
        udtSizeRange.SizeRangeName = "Misses"
        udtSizeRange.BaseSizeName = "10"
        udtSizeRange.iBaseSize = 1
        udtSizeRange.SizeCount = 3
        udtSizeRange.Sizes = {"8", "10", "12", ""}
        udtSizeRange.Colors = {System.Drawing.Color.Red, System.Drawing.Color.Green, System.Drawing.Color.Blue, System.Drawing.Color.Black}
        modSizeRangesDBRecords.SaveSizeRangeRecord()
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
        modGlobals.intMsgReturn = 2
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

End Class
