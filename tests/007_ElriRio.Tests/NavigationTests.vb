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

    ''' <summary>
    ''' A back closure of 4 takes the collar back to none; two
    ''' gores on a skirt take away the cut-on train.
    ''' </summary>
    <Fact>
    Public Sub ClosureAndGoreRulesFollowTheChosenOptions()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        Click(modControlArrays.CollarBtns(5))
        Assert.Equal(5, modStructures.udtStyle.CollarStyle)
        Click(modControlArrays.BClosureBtns(4))
        Assert.Equal(0, modStructures.udtStyle.CollarStyle)

        modGlobals.giGarmentType = 8
        modStructures.udtStyle.TrainStyle = 1
        Click(modControlArrays.GoreBtns(2))
        Assert.Equal(0, modStructures.udtStyle.TrainStyle)
        Assert.False(modControlArrays.TrainStyleBtns(1).Enabled)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
