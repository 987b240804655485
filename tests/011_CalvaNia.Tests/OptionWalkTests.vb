' Opens each design screen on the sample chart and clicks its options through reflection. After
' each click the test looks for error.txt in the system path, which is how a failed rule or redraw
' shows up. OpenScreen clears the hem sweep button array, switches the garment type, hides the
' main window and returns the screen. Options and Shown collect the visible opt and chk check
' edits, and Close disposes the screen, the dialog and the main form so the next test starts on
' fresh forms. The targeted tests check what particular option pairs enable, disable or reset in
' udtStyle.
Imports System.Reflection
Imports System.Windows.Forms
Imports CalvaNia

''' <summary>
''' Each design screen's option groups, every option a user can click clicked once from the screen's
''' first style: each runs its rules and redraws without an error.
''' </summary>
Public Class OptionWalkTests

    ''' <summary>
    ''' Control.Visible is false whenever a parent is hidden, and OpenScreen hides frmMain. So the
    ''' control's own visible flag is read from this private field instead.
    ''' </summary>
    Private Shared ReadOnly fVisible As FieldInfo = GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Function OpenScreen(iGarment As Integer, sForm As String) As Form
        Dim oForms = SloperTests.OpenChart()
        ' A new process has no buttons in the arrays of screens not opened yet.
        Array.Clear(modControlArrays.HemSweepBtns, 0, modControlArrays.HemSweepBtns.Length)
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        ' With the main window hidden an error's dialog does not wait, and error.txt still takes it.
        oForms.frmMain.Hide()
        ' Single throws if the screen did not open as an MDI child of frmMain, or opened twice.
        Return oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
    End Function

    Private Shared Function Opt(frm As Form, sName As String) As DevExpress.XtraEditors.CheckEdit
        ' Public is included alongside NonPublic so a control is found however it is declared; an
        ' unknown name gives Nothing from GetProperty, and GetValue then throws.
        Return CType(frm.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
    End Function

    ''' <summary>
    ''' Checked is not set first, so any change of check state comes from the control's own click
    ''' handling. The sideseam pleat test clicks a check box twice to turn it on and then off.
    ''' </summary>
    Private Shared Sub Click(opt As DevExpress.XtraEditors.CheckEdit)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>A control shown on its tab page: it and its parents up to the form are not hidden.</summary>
    Private Shared Function Shown(c As Control) As Boolean
        ' Tab pages are passed over because only the selected page reports visible, and options on
        ' the other pages still have to be walked.
        Do While c IsNot Nothing AndAlso Not TypeOf c Is Form
            If Not TypeOf c Is TabPage AndAlso Not TypeOf c Is DevExpress.XtraTab.XtraTabPage AndAlso Not CBool(fVisible.GetValue(c)) Then Return False
            c = c.Parent
        Loop
        Return True
    End Function

    Private Shared Iterator Function Options(c As Control) As IEnumerable(Of DevExpress.XtraEditors.CheckEdit)
        ' A depth-first walk: each opt or chk check edit is yielded, then the controls nested
        ' under it. Check edits with other names are skipped.
        For Each k As Control In c.Controls
            Dim o = TryCast(k, DevExpress.XtraEditors.CheckEdit)
            If o IsNot Nothing AndAlso (o.Name.StartsWith("opt") OrElse o.Name.StartsWith("chk")) Then Yield o
            For Each g In Options(k)
                Yield g
            Next
        Next
    End Function

    ''' <summary>
    ''' The contents of error.txt go into the failure message after sAfter, which names the click
    ''' that caused it.
    ''' </summary>
    Private Shared Sub AssertNoError(sAfter As String)
        Dim sErr = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        If File.Exists(sErr) Then Assert.Fail(sAfter & ": " & File.ReadAllText(sErr))
    End Sub

    ''' <summary>
    ''' frmDialog is disposed too, so a dialog left open by one test does not carry over to the
    ''' next.
    ''' </summary>
    Private Shared Sub Close(frm As Form)
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmDialog.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData(modGlobals.Garment.eSlopers, "frmSlopers")>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses")>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits")>
    <InlineData(modGlobals.Garment.ePants, "frmPants")>
    <InlineData(modGlobals.Garment.eSheaths, "frmSheaths")>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts")>
    Public Sub EveryOptionOfTheScreenRunsWithoutAnError(iGarment As Integer, sForm As String)
        Dim frm = OpenScreen(iGarment, sForm)
        ' Options are ordered by name with trailing digits trimmed, then by the number those
        ' digits give through Val. So optStyle2 (prefix optStyle, 2) comes before optStyle10
        ' (prefix optStyle, 10), not after it as a plain string sort would put it.
        Dim opts = Options(frm).Where(Function(o) Shown(o)).OrderBy(Function(o) o.Name.TrimEnd("0123456789".ToCharArray())).ThenBy(Function(o) Val(o.Name.Substring(o.Name.TrimEnd("0123456789".ToCharArray()).Length))).ToList()
        Dim iClicked = 0
        For Each o In opts
            ' Enabled is checked at each step because earlier clicks switch options on and off.
            ' Clicks are not undone, so each runs on the style the clicks before it left.
            If Not o.Enabled Then Continue For
            Click(o)
            iClicked += 1
            ' Checked after every click, so a failure names the first option that wrote error.txt.
            AssertNoError(sForm & " " & o.Name & " (" & o.Text & ")")
        Next
        ' More than 10 clicks proves the walk found the screen's options, rather than passing on a
        ' nearly empty list.
        Assert.True(iClicked > 10)
        Close(frm)
    End Sub

    <Fact>
    Public Sub FreshScreenShowsItsStoredSettingsAndTheJumpsuitHemlinesReadTheLength()
        Dim frm = OpenScreen(modGlobals.Garment.eJumpsuits, "frmJumpsuits")
        Dim dLength = modStructures.udtSetting.PantsFinLength
        Assert.True(dLength > 0)
        ' The length box shows the stored length times dUnits, converted by CInt; for example,
        ' 38.4 with dUnits 1 shows "38". The seam box rounds to RoundUnits decimals instead.
        Assert.Equal(CInt(dLength * modStructures.udtGlobal.dUnits).ToString(), modControlArrays.cmbLength.Text)
        Assert.Equal(Math.Round(modStructures.udtSetting.SeamAll * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString(), modControlArrays.cmbSeams.Text)
        Click(Opt(frm, "optHem1"))
        AssertNoError("Jumpsuit hemline")
        ' Clicking a hemline must leave the stored pants length as it was.
        Assert.Equal(dLength, modStructures.udtSetting.PantsFinLength)
        Close(frm)
    End Sub

    <Fact>
    Public Sub ArmscyeBackDartKeepsTheBackArmholeToItsDraft()
        Dim frm = OpenScreen(modGlobals.Garment.eSlopers, "frmSlopers")
        Click(Opt(frm, "optBDarts3"))
        AssertNoError("Armscye back dart")
        ' The armhole is measured round the drafted back, not from dart legs left at the centre back.
        Assert.InRange(modGlobals.gdBArmLength, modGlobals.gdFArmLength - 2, modGlobals.gdFArmLength + 2)
        Close(frm)
    End Sub

    <Fact>
    Public Sub BoxJacketLeavesTheChartForTheNextScreen()
        Dim frm = OpenScreen(modGlobals.Garment.eJackets, "frmJackets")
        Dim dCb = modStructures.udtMeas.Cb
        Click(Opt(frm, "optStyle3"))
        ' Picking the Box style must not change the chart's Cb measure.
        Assert.Equal(dCb, modStructures.udtMeas.Cb)
        frm.Dispose()
        ' Fitting Garments from the garments menu drafts from the same chart.
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        ' The main window is shown while the slopers screen opens and hidden again afterwards, the
        ' same order OpenScreen uses.
        oForms.frmMain.Show()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSlopers
        modStartUp.ChangeGarmentType()
        oForms.frmMain.Hide()
        AssertNoError("Box, then Fitting Garments")
        Assert.False(Double.IsNaN(modGlobals.gdFShLth))
        ' Close is given the slopers screen, since the jackets screen is already disposed.
        Close(oForms.frmSlopers)
    End Sub

    <Theory>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "optStyle28")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "optStyle12")>
    Public Sub PeplumOptionsKeepAFrontOpening(iGarment As Integer, sForm As String, sPeplum As String)
        Dim frm = OpenScreen(iGarment, sForm)
        ' Closure 5 is picked before the peplum style, so the peplum has to move the closure off
        ' it.
        Click(Opt(frm, "optClosure5"))
        Click(Opt(frm, sPeplum))
        For i = 1 To 10
            Click(Opt(frm, "optPeplum" & i))
            AssertNoError(sForm & " optPeplum" & i)
            ' No Closure and Side Zipper leave a peplum without a front opening.
            Assert.False(Opt(frm, "optClosure0").Enabled)
            Assert.False(Opt(frm, "optClosure5").Enabled)
            Assert.NotEqual(5, modStructures.udtStyle.UClosure)
        Next
        Close(frm)
    End Sub

    <Fact>
    Public Sub FlaredDoubleBreastedDressTakesTheStraightWrap()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optClosure2"))
        Click(Opt(frm, "optHemSweep2"))
        AssertNoError("Double Breasted, Flared")
        ' Double Breasted with a flared sweep must set wrap shape 1 and check its button.
        Assert.Equal(1, modStructures.udtStyle.SkirtWrapShape)
        Assert.True(Opt(frm, "optWrapShape1").Checked)
        Close(frm)
    End Sub

    <Fact>
    Public Sub DropWaistSkirtTabTakesThePleatedSkirtOff()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optDressSkirt23"))
        Assert.Equal("Pleated", modStructures.udtStyleText.LStyle)
        Click(Opt(frm, "optBodLength4"))
        Dim tabSkirt = CType(frm.GetType().GetProperty("tabSkirt", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraTab.XtraTabPage)
        ' The Skirt tab is selected through its parent tab control; the checks that follow cover
        ' what the screen does once that tab is shown after Drop Waist.
        CType(tabSkirt.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = tabSkirt
        AssertNoError("Drop Waist, Skirt tab")
        Assert.False(Opt(frm, "optDressSkirt23").Enabled)
        ' The pleated skirt is disabled, and LStyle returns to 1 with its button checked.
        Assert.Equal(1, modStructures.udtStyle.LStyle)
        Assert.True(Opt(frm, "optDressSkirt1").Checked)
        Close(frm)
    End Sub

    <Fact>
    Public Sub SideseamPleatTakesTheTaperedSweepOffTheSkirt()
        Dim frm = OpenScreen(modGlobals.Garment.eSkirts, "frmSkirts")
        Click(Opt(frm, "optHemSweep3"))
        Assert.Equal("Tapered", modStructures.udtStyleText.HemlineSweep)
        Click(Opt(frm, "chkSFPleat"))
        Assert.True(modStructures.udtStyle.SsBoxPleat)
        Assert.False(Opt(frm, "optHemSweep3").Enabled)
        Assert.Equal(1, modStructures.udtStyle.HemlineSweep)
        Assert.True(Opt(frm, "optHemSweep1").Checked)
        ' Taking the pleat off offers the tapered sweep again.
        Click(Opt(frm, "chkSFPleat"))
        Assert.True(Opt(frm, "optHemSweep3").Enabled)
        AssertNoError("Sideseam")
        Close(frm)
    End Sub

    <Fact>
    Public Sub DressHemSweepAndHemlineSetTheStyle()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optHemSweep2"))
        Assert.Equal(2, modStructures.udtStyle.HemlineSweep)
        Assert.Equal("Flared", modStructures.udtStyleText.HemlineSweep)
        ' The sweep goes back to 1 before the ruffle hemline is picked.
        Click(Opt(frm, "optHemSweep1"))
        Click(Opt(frm, "optHem1"))
        Assert.Equal(1, modStructures.udtStyle.HemlineTreatment)
        Assert.Equal("Ruffle", modStructures.udtStyleText.HemlineTreatment)
        AssertNoError("Dress hem")
        Close(frm)
    End Sub

    <Fact>
    Public Sub AsymmetricFrontDartsDraftTheDressBodice()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optFDarts14"))
        Assert.Equal(14, modStructures.udtStyle.FDarts)
        AssertNoError("Asymmetric")
        ' The side seam is measured to a drafted point, from the left side's dart point.
        Assert.False(Double.IsNaN(modGlobals.gdFSideseamLength))
        Close(frm)
    End Sub

    <Fact>
    Public Sub JumpsuitVeeFrontKeepsToItsScreenWithoutAHemSweep()
        Dim frm = OpenScreen(modGlobals.Garment.eJumpsuits, "frmJumpsuits")
        Click(Opt(frm, "optFNeck29"))
        ' The Vee front neck sets the upper closure to 11 by itself.
        Assert.Equal(11, modStructures.udtStyle.UClosure)
        Click(Opt(frm, "optFDarts2"))
        Assert.Equal(2, modStructures.udtStyle.FDarts)
        AssertNoError("Vee Front, French dart")
        Close(frm)
    End Sub

    <Fact>
    Public Sub SquareBackNeckDraftsTheBoxJacket()
        Dim frm = OpenScreen(modGlobals.Garment.eJackets, "frmJackets")
        Click(Opt(frm, "optStyle3"))
        Assert.Equal("Box", modStructures.udtStyleText.UStyle)
        Click(Opt(frm, "optBNeck6"))
        Assert.Equal(6, modStructures.udtStyle.BNeckline)
        AssertNoError("Box, Square back neck")
        ' NaN here would mean the back armhole was never measured on the Box body.
        Assert.False(Double.IsNaN(modGlobals.gdBArmLength))
        Close(frm)
    End Sub

    <Fact>
    Public Sub SloperBackAndWaistDartsSetTheStyle()
        Dim frm = OpenScreen(modGlobals.Garment.eSlopers, "frmSlopers")
        Click(Opt(frm, "optBDarts2"))
        Assert.Equal(2, modStructures.udtStyle.BDarts)
        ' Back dart 2 is stored as the number and also as the text "Neckline".
        Assert.Equal("Neckline", modStructures.udtStyleText.BDarts)
        Click(Opt(frm, "optFWaistDarts2"))
        Assert.Equal(2, modStructures.udtStyle.NumFWaistDarts)
        Click(Opt(frm, "optBWaistDarts3"))
        Assert.Equal(3, modStructures.udtStyle.NumBWaistDarts)
        AssertNoError("Sloper darts")
        Close(frm)
    End Sub

End Class
