Imports CameoGRD7
Imports System.Data.SqlServerCe

''' <summary>
''' A size range typed into frmSizeRanges and saved.
''' </summary>
Public Class SizeRangeTests

    Private Shared Function Forms() As CameoGRD7.My.MyProject.MyForms
        Return Global.CameoGRD7.My.MyProject.Forms
    End Function

    Friend Shared Function Scalar(sConn As String, sSql As String) As Object
        Using cn As New SqlCeConnection(sConn)
            cn.Open()
            Using cmd As New SqlCeCommand(sSql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Friend Shared Sub FillRange(frm As frmSizeRanges, sName As String)
        frm.txtSizeRangeName.Text = sName
        frm.txtNumSizes.Text = "3"
        frm.txtBaseSize.Text = "10"
        frm.txtSize0.Text = "8"
        frm.txtSize1.Text = "10"
        frm.txtSize2.Text = "12"
        frm.btnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveIsRefusedInEvaluationMode()
        StartTests.StartUp()
        modGlobals.gbRetailMode = False
        Dim frm As frmSizeRanges = Forms.frmSizeRanges
        frm.Show()
        FillRange(frm, "Talls")
        Assert.Equal(0L, CLng(Scalar(modGlobals.gsGradingData, "SELECT COUNT(*) FROM SizeRanges WHERE SizeRangeName = 'Talls'")))
        Assert.Contains("evaluation mode", Forms.frmDialog.lblInfo.Text)
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' More than twenty sizes typed and the box left: the count is refused, and a body type
    ''' clicked after it still clears the screen and reloads the list.
    ''' </summary>
    <Fact>
    Public Sub SizeCountAboveTwentyIsRefused()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        Dim frm As frmSizeRanges = Forms.frmSizeRanges
        frm.Show()
        frm.txtNumSizes.Text = "25"
        GetType(System.Windows.Forms.Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.txtNumSizes, {EventArgs.Empty})
        Assert.Contains("more than 20 sizes", Forms.frmDialog.lblInfo.Text)
        StartTests.Click(frm.optBodyType0)
        Assert.Equal("", frm.txtNumSizes.Text)
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub SaveWritesTheSizeRange()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        Dim frm As frmSizeRanges = Forms.frmSizeRanges
        frm.Show()
        FillRange(frm, "Petites")
        Assert.Equal("12", CStr(Scalar(modGlobals.gsGradingData, "SELECT Size2 FROM SizeRanges WHERE SizeRangeName = 'Petites'")))
        Assert.Equal(1L, CLng(Scalar(modGlobals.gsGradingData, "SELECT iBaseSize FROM SizeRanges WHERE SizeRangeName = 'Petites'")))
        frm.txtNumSizes.Text = "2"
        frm.btnSave.PerformClick()
        Assert.Equal(2L, CLng(Scalar(modGlobals.gsGradingData, "SELECT SizeCount FROM SizeRanges WHERE SizeRangeName = 'Petites'")))
        StartTests.AssertNoErrors()
        frm.Dispose()
    End Sub

End Class
