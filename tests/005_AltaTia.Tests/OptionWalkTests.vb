Imports System.Reflection
Imports System.Windows.Forms
Imports AltaTia

''' <summary>
''' Each design screen's option groups, every option a user can click clicked once (its tab opened first)
''' from the screen's first style on the sample chart of its age: each runs its rules and redraws without an error.
''' </summary>
Public Class OptionWalkTests

    Private Shared ReadOnly fVisible As FieldInfo = GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Function OpenScreen(iGarment As Integer, sForm As String) As Form
        ' A new process holds no controls of the screens not opened yet.
        For Each f In GetType(modControlArrays).GetFields(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
            If f.FieldType.IsArray AndAlso f.GetValue(Nothing) IsNot Nothing Then
                Array.Clear(CType(f.GetValue(Nothing), Array), 0, CType(f.GetValue(Nothing), Array).Length)
            ElseIf GetType(Control).IsAssignableFrom(f.FieldType) Then
                f.SetValue(Nothing, Nothing)
            End If
        Next
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_" & If(iGarment = 13, "Infant", If(iGarment = 14, "Toddler", "Child")))
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        ' With the main window hidden an error's dialog does not wait, and error.txt still takes it.
        oForms.frmMain.Hide()
        Return oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
    End Function

    Private Shared Function Opt(frm As Form, sName As String) As DevExpress.XtraEditors.CheckEdit
        Return CType(frm.GetType().GetField("_" & sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
    End Function

    Private Shared Sub Click(opt As DevExpress.XtraEditors.CheckEdit)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>A control shown on its tab page: it and its parents up to the form are not hidden.</summary>
    Private Shared Function Shown(c As Control) As Boolean
        Do While c IsNot Nothing AndAlso Not TypeOf c Is Form
            If Not TypeOf c Is TabPage AndAlso Not TypeOf c Is DevExpress.XtraTab.XtraTabPage AndAlso Not CBool(fVisible.GetValue(c)) Then Return False
            c = c.Parent
        Loop
        Return True
    End Function

    Private Shared Iterator Function Options(c As Control) As IEnumerable(Of DevExpress.XtraEditors.CheckEdit)
        For Each k As Control In c.Controls
            Dim o = TryCast(k, DevExpress.XtraEditors.CheckEdit)
            If o IsNot Nothing AndAlso (o.Name.StartsWith("opt") OrElse o.Name.StartsWith("chk")) Then Yield o
            For Each g In Options(k)
                Yield g
            Next
        Next
    End Function

    Private Shared Sub AssertNoError(sAfter As String)
        Dim sErr = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        If File.Exists(sErr) Then Assert.Fail(sAfter & ": " & File.ReadAllText(sErr))
    End Sub

    Private Shared Sub Close(frm As Form)
        frm.Dispose()
        Global.AltaTia.My.MyProject.Forms.frmDialog.Dispose()
        Global.AltaTia.My.MyProject.Forms.frmMain.Dispose()
        ' The sloper screen's arrays make the hidden defaults window (LoadSloperControlArrays).
        Global.AltaTia.My.MyProject.Forms.frmDefaults = Nothing
    End Sub

    <Theory>
    <InlineData(1, "frmSlopers")>
    <InlineData(2, "frmBlouses")>
    <InlineData(3, "frmDresses")>
    <InlineData(4, "frmJackets")>
    <InlineData(5, "frmJumpsuits")>
    <InlineData(6, "frmPants")>
    <InlineData(8, "frmSkirts")>
    <InlineData(12, "frmSwimwear")>
    <InlineData(9, "frmAccessories")>
    <InlineData(14, "frmToddlers")>
    <InlineData(13, "frmInfants")>
    Public Sub EveryOptionOfTheScreenRunsWithoutAnError(iGarment As Integer, sForm As String)
        Dim frm = OpenScreen(iGarment, sForm)
        AssertNoError(sForm)
        Dim opts = Options(frm).OrderBy(Function(o) o.Name.TrimEnd("0123456789".ToCharArray())).ThenBy(Function(o) Val(o.Name.Substring(o.Name.TrimEnd("0123456789".ToCharArray()).Length))).ToList()
        Dim iClicked = 0
        For Each o In opts
            ' An option the user can see and reach at the time of its click.
            If Not Shown(o) Then Continue For
            ' The user opens the option's tab first, which sets the tab's options.
            Dim page = o.Parent
            Do Until page Is Nothing OrElse TypeOf page Is DevExpress.XtraTab.XtraTabPage
                page = page.Parent
            Loop
            If page IsNot Nothing AndAlso CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage IsNot page Then
                CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
                AssertNoError(sForm & " " & page.Name)
            End If
            If Not o.Enabled Then Continue For
            Click(o)
            iClicked += 1
            AssertNoError(sForm & " " & o.Name & " (" & o.Text & ")")
        Next
        Assert.True(iClicked >= 4)
        Close(frm)
    End Sub

    <Fact>
    Public Sub TopsHemlineKeepsTheFinishedLength()
        Dim frm = OpenScreen(2, "frmBlouses")
        Dim dLength = modStructures.udtSetting.FinLength
        ' The length box shows the finished length from the back neck, as the hemline rule reads it back.
        Assert.Equal(CInt(modStructures.udtMeas.Cb) + dLength, CDbl(modControlArrays.cmbLength.Text))
        Click(Opt(frm, "optHem1"))
        Assert.Equal("Ruffle", modStructures.udtStyleText.HemlineTreatment)
        Assert.Equal(dLength, modStructures.udtSetting.FinLength)
        AssertNoError("Ruffle")
        Close(frm)
    End Sub

    <Fact>
    Public Sub DressTuxedoYokeSeamKeepsTheMidriffStraight()
        Dim frm = OpenScreen(3, "frmDresses")
        Click(Opt(frm, "chkFYoke"))
        Click(Opt(frm, "optYokeSeam5"))
        Assert.Equal(5, modStructures.udtStyle.YokeSeam)
        AssertNoError("Tuxedo")
        Assert.Equal(1, modStructures.udtStyle.MidriffStyle)
        Assert.True(Opt(frm, "optMidriffStyle1").Checked)
        Assert.False(Opt(frm, "optMidriffStyle2").Enabled)
        Close(frm)
    End Sub

    <Fact>
    Public Sub DressPuffSleeveKeepsItsDroppedShoulder()
        Dim frm = OpenScreen(3, "frmDresses")
        Dim tab = CType(frm.GetType().GetField("_tabSleeve", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraTab.XtraTabPage)
        CType(tab.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = tab
        Click(Opt(frm, "optSleeve8"))
        AssertNoError("Puff")
        ' The Puff sleeve drops the shoulder to -0.5; the shoulder rule keeps it and the set-in armhole.
        Assert.Equal(-0.5, modStructures.udtSetting.ShoulderLength)
        Assert.Equal(8, modStructures.udtStyle.SleeveStyle)
        Assert.Equal(1, modStructures.udtStyle.ArmholeType)
        Close(frm)
    End Sub

End Class
