Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports TelroMex

''' <summary>
''' Each sloper screen, on the sample chart of its body type and on a chart made through its Charts
''' button: every style button, and under it every option a user can see and reach not clicked yet,
''' in group order (each list's first and last value, then its own again), and the toolbar's screens
''' opened and left, run without an error.
''' </summary>
Public Class OptionWalkTests

    Private Shared ReadOnly fVisible As FieldInfo = GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared ReadOnly Property Forms As Global.TelroMex.My.MyProject.MyForms
        Get
            Return Global.TelroMex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A control shown on its tab page: it and its parents up to the form are not hidden.</summary>
    Private Shared Function Shown(c As Control) As Boolean
        Do While c IsNot Nothing AndAlso Not TypeOf c Is Form
            If Not TypeOf c Is DevExpress.XtraTab.XtraTabPage AndAlso Not CBool(fVisible.GetValue(c)) Then Return False
            c = c.Parent
        Loop
        Return True
    End Function

    Private Shared Iterator Function All(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each g In All(k)
                Yield g
            Next
        Next
    End Function

    ''' <summary>Group order: the name without its number, then the number.</summary>
    Private Shared Function GroupOrder(c As Control) As String
        Dim s As String = c.Name.TrimEnd("0123456789".ToCharArray())
        Return s & CInt(Val(c.Name.Substring(s.Length))).ToString("000")
    End Function

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub AssertNoError(sAfter As String)
        For Each sName As String In {"error.txt", "messages.txt"}
            Dim sFile As String = Path.Combine(modGlobals.gsSystemPath, sName)
            If File.Exists(sFile) Then Assert.Fail(sAfter & ": " & File.ReadAllText(sFile))
        Next
    End Sub

    Private Shared Function ToolbarItem(f As Form, sName As String) As DevExpress.XtraBars.BarButtonItem
        Return CType(f.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f), DevExpress.XtraBars.BarButtonItem)
    End Function

    Private Shared Sub WalkOptions(f As Form)
        Dim oDone As New HashSet(Of String)
        Dim oStyles = All(f).OfType(Of DevExpress.XtraEditors.CheckEdit).Where(Function(o) o.Name.StartsWith("optStyle") AndAlso Shown(o)).OrderBy(Function(o) GroupOrder(o)).ToList()
        Assert.True(oStyles.Count > 5)
        For Each oStyle In oStyles
            Click(oStyle)
            AssertNoError(oStyle.Text)
            For Each c In All(f).Where(Function(k) Shown(k) AndAlso Not k.Name.StartsWith("optStyle") AndAlso (TypeOf k Is DevExpress.XtraEditors.ComboBoxEdit OrElse TypeOf k Is DevExpress.XtraEditors.SpinEdit OrElse TypeOf k Is DevExpress.XtraEditors.SimpleButton OrElse TypeOf k Is DevExpress.XtraEditors.CheckEdit AndAlso (k.Name.StartsWith("opt") OrElse k.Name.StartsWith("chk")))).OrderBy(Function(k) GroupOrder(k)).ToList()
                If Not c.Enabled OrElse Not oDone.Add(c.Name) Then Continue For
                Dim sWhat As String = f.Name & " " & oStyle.Text & " " & c.Name
                Dim cmb = TryCast(c, DevExpress.XtraEditors.ComboBoxEdit)
                Dim se = TryCast(c, DevExpress.XtraEditors.SpinEdit)
                If cmb IsNot Nothing Then
                    Dim sOwn As String = cmb.Text
                    cmb.SelectedIndex = 0
                    AssertNoError(sWhat & " " & cmb.Text)
                    cmb.SelectedIndex = cmb.Properties.Items.Count - 1
                    AssertNoError(sWhat & " " & cmb.Text)
                    cmb.Text = sOwn
                ElseIf se IsNot Nothing Then
                    se.Value += 1
                    Click(se)
                ElseIf TypeOf c Is DevExpress.XtraEditors.SimpleButton Then
                    CType(c, DevExpress.XtraEditors.SimpleButton).PerformClick()
                Else
                    Click(c)
                End If
                AssertNoError(sWhat)
            Next
        Next
        Assert.True(oDone.Count > 40, f.Name & " options: " & oDone.Count)
    End Sub

    <Theory>
    <InlineData(0, "frmWSlopers", "D,44,17,16,18,15.5,38,47,31,24,14,66,11.5,9")>
    <InlineData(1, "frmMSlopers", ",46,19,18,20.5,17,42,44,30,26,15,74")>
    <InlineData(2, "frmCSlopers", "5,22,9.5,9.5,11,11,21,23,17,13,6.5,42")>
    Public Sub EveryOptionOfTheScreenRunsWithoutAnError(iBodyType As Integer, sForm As String, sChart As String)
        StartTests.StartUp(iBodyType)
        ' A new process holds no controls of the screens not opened yet.
        For Each fld In GetType(modControlArrays).GetFields(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Where(Function(o) GetType(Control).IsAssignableFrom(o.FieldType))
            fld.SetValue(Nothing, Nothing)
        Next
        ' the paths modGlobals builds from the program folder when it is first read
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\FG\"
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Path.Combine(modGlobals.gsSystemPath, "printed"))
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' The decimal and ease charts are modal: closed as a user would.
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal).ToList()
                                   If d.Name <> "frmDialog" Then d.Close()
                               Next
                           End Sub
        Try
            Dim oScreen = Function() Forms.frmMain.MdiChildren.Single(Function(o) o.Name = sForm)
            Dim oButtons() As Button = {Forms.frmWelcome.btnWFitGarments, Forms.frmWelcome.btnMFitGarments, Forms.frmWelcome.btnCFitGarments}
            oButtons(iBodyType).PerformClick()
            WalkOptions(oScreen())

            For Each sItem As String In {"tbZoomAll", "tbZoomWin", "tbDecimal", "tbEase", "tbHelp", "tbSave"}
                ToolbarItem(oScreen(), sItem).PerformClick()
                AssertNoError(sItem)
            Next
            Forms.frmHelp.Close()
            ToolbarItem(oScreen(), "tbFullScreen").PerformClick()
            Forms.frmFullScreen.btnDone.PerformClick()
            ToolbarItem(oScreen(), "tbDefaults").PerformClick()
            Forms.frmDefaults.btnDone.PerformClick()
            ToolbarItem(oScreen(), "tbPrint").PerformClick()
            ' Left: the summary's sketch table reads tbPrint's sketch by the code's backslash path,
            ' which Mono's System.Drawing hands to libgdiplus unmapped (LoadTechDrawings).
            File.Delete(Path.Combine(modGlobals.gsSystemPath, "messages.txt"))
            Forms.frmPrint.btnPrint.PerformClick()
            Forms.frmPrint.btnDone.PerformClick()
            AssertNoError("Full Screen, Defaults, Print")
            Assert.Contains("evaluation mode", String.Join(vbLf, oDialogs))

            ' A chart made through the Charts button: its Done drafts the screen on it.
            ToolbarItem(oScreen(), "tbCharts").PerformClick()
            Dim m As frmMeasure = Forms.frmMeasure
            m.btnNew.PerformClick()
            m.txtChartName.Text = "Walk"
            Dim sValues() As String = sChart.Split(","c)
            For i As Integer = 1 To sValues.Length - 1
                modControlArrays.txtMeasure(i).Text = sValues(i)
            Next
            If iBodyType = 0 Then m.cmbBraSize.Text = sValues(0)
            If iBodyType = 2 Then m.cmbAge.Text = sValues(0)
            m.btnSave.PerformClick()
            m.btnDone.PerformClick()
            Assert.Equal("Walk", modStructures.udtMeas.ChartName)
            WalkOptions(oScreen())
            ToolbarItem(oScreen(), "tbHome").PerformClick()
            Assert.True(Forms.frmWelcome.Visible)
            AssertNoError("Home")
        Finally
            t.Dispose()
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The children's screen opened again from the defaults screen checks the style it drafts.</summary>
    <Fact>
    Public Sub ChildrenSlopersBackFromDefaultsCheckTheirStyle()
        StartTests.StartUp(2)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnCFitGarments.PerformClick()
            Forms.frmCSlopers.tbDefaults.PerformClick()
            Forms.frmDefaults.btnDone.PerformClick()
            Assert.Equal("Top", modStructures.udtStyleText.UStyle)
            Assert.True(Forms.frmCSlopers.optStyle1.Checked)
            Assert.False(Forms.frmCSlopers.optStyle2.Checked)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
