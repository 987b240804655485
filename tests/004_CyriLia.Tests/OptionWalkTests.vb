Imports System.Reflection
Imports System.Windows.Forms
Imports CyriLia

''' <summary>
''' Each design screen as the home screen opens it: every option a user can see and reach, clicked
''' once from the screen's first style on its tab page, then each style button: each runs its rules
''' and redraws without an error.
''' </summary>
Public Class OptionWalkTests

    Private Shared ReadOnly fVisible As FieldInfo = GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function OpenScreen(sButton As String) As Form
        ' A new process has no controls in the arrays of screens not opened yet.
        For Each f In GetType(modControlArrays).GetFields(BindingFlags.NonPublic Or BindingFlags.Static)
            If f.FieldType.IsArray Then
                Array.Clear(CType(f.GetValue(Nothing), Array), 0, CType(f.GetValue(Nothing), Array).Length)
            ElseIf GetType(Control).IsAssignableFrom(f.FieldType) Then
                f.SetValue(Nothing, Nothing)
            End If
        Next
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        oForms.frmMain.Show()
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        ' With the main window hidden an error's dialog does not wait, and error.txt still takes it.
        oForms.frmMain.Hide()
        Return Application.OpenForms(modGlobals.gsFormFlag)
    End Function

    ''' <summary>Shows the option's tab page as a user would; True when the option is then shown and enabled.</summary>
    Private Shared Function Reach(o As Control) As Boolean
        Dim c As Control = o
        Do While c IsNot Nothing AndAlso Not TypeOf c Is Form
            Dim p = TryCast(c, DevExpress.XtraTab.XtraTabPage)
            If p IsNot Nothing Then
                CType(p.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = p
            ElseIf Not CBool(fVisible.GetValue(c)) Then
                Return False
            End If
            c = c.Parent
        Loop
        Return o.Enabled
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

    Private Shared Function Group(o As Control) As String
        Return o.Name.TrimEnd("0123456789".ToCharArray())
    End Function

    ''' <summary>The index of the tab page the option sits on, -1 where it sits on none.</summary>
    Private Shared Function PageIndex(o As Control) As Integer
        Do While o IsNot Nothing AndAlso Not TypeOf o Is DevExpress.XtraTab.XtraTabPage
            o = o.Parent
        Loop
        Return If(o Is Nothing, -1, CType(o.Parent, TabControl).TabPages.IndexOf(CType(o, TabPage)))
    End Function

    Private Shared Sub AssertNoError(sAfter As String)
        Dim sErr = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        If File.Exists(sErr) Then Assert.Fail(sAfter & ": " & File.ReadAllText(sErr))
    End Sub

    <Theory>
    <InlineData("btnActivewear")>
    <InlineData("btnFoundation")>
    <InlineData("btnSwimwear")>
    <InlineData("btnPants")>
    <InlineData("btnSkirts")>
    <InlineData("btnFitGarments")>
    <InlineData("btnAccessories")>
    Public Sub EveryOptionOfTheScreenRunsWithoutAnError(sButton As String)
        Dim frm = OpenScreen(sButton)
        AssertNoError(frm.Name)
        ' The options in group order, the style buttons last.
        Dim opts = Options(frm).OrderBy(Function(o) Group(o) = "optStyle").ThenBy(Function(o) PageIndex(o)).ThenBy(Function(o) Group(o)).ThenBy(Function(o) Val(o.Name.Substring(Group(o).Length))).ToList()
        Dim iClicked = 0
        For Each o In opts
            If Not Reach(o) Then Continue For
            Click(o)
            iClicked += 1
            AssertNoError(frm.Name & " " & o.Name & " (" & o.Text & ")")
        Next
        Assert.True(iClicked > 5)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
    End Sub

End Class
