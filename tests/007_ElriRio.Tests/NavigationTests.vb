Imports ElriRio

''' <summary>
''' J1: choosing style options on frmMain keeps the others consistent.
''' </summary>
Public Class NavigationTests

    Private Shared Sub Click(c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The shirt front neckline (31) forces its back neckline (17); another front neckline
    ''' resets that back neckline again.
    ''' </summary>
    <Fact>
    Public Sub ShirtFrontNecklineForcesItsBackNeckline()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        Click(modControlArrays.FNeckBtns(31))
        Assert.Equal(31, modStructures.udtStyle.FNeckline)
        Assert.Equal(17, modStructures.udtStyle.BNeckline)

        Click(modControlArrays.FNeckBtns(1))
        Assert.NotEqual(17, modStructures.udtStyle.BNeckline)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
