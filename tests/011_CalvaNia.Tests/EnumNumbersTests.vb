' Opens the Blouses screen on the sample chart, clicks its option buttons by name through
' reflection, and checks the settings and front sketch symbols each click leaves. Call OpenBlouses
' first: Click looks up the named control on the form it returns. Sketches reads gsDrawFrontCAD,
' so it must come after the click that redraws the sketch.
Imports System.Reflection
Imports CalvaNia

''' <summary>
''' The option numbers the blouse drafts compare with are the screen's Tags: the crew neck (33) keeps the shallow default
''' neck depth, a shirt tail hem (2) and a ruffle on the straight sweep (1, 1) place their own sketch symbols.
''' </summary>
Public Class EnumNumbersTests

    Private Shared Function OpenBlouses() As System.Windows.Forms.Form
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eBlouses
        modStartUp.ChangeGarmentType()
        ' The screen is an MDI child of frmMain; Single throws unless exactly one child has that
        ' name.
        Return Global.CalvaNia.My.MyProject.Forms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmBlouses")
    End Function

    Private Shared Sub Click(frm As System.Windows.Forms.Form, sOpt As String)
        ' NonPublic and Instance are given because the option controls are read as non-public
        ' properties of the form.
        Dim opt = CType(frm.GetType().GetProperty(sOpt, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
        opt.Checked = True
        ' Setting Checked alone does not run the click rules; invoking the protected OnClick
        ' raises Click as a user's click would.
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Sketches() As List(Of String)
        Dim names As New List(Of String)
        Dim h As Long = -1
        Dim bMore = modGlobals.gsDrawFrontCAD.First(h)
        Do While bMore
            ' Every entity's symbol name is collected, whatever its kind.
            names.Add(modGlobals.gsDrawFrontCAD.GetSymbolName(h))
            bMore = modGlobals.gsDrawFrontCAD.Next(h)
        Loop
        Return names
    End Function

    <Fact>
    Public Sub CrewNeckKeepsTheDefaultFrontNeckDepth()
        Dim frm = OpenBlouses()
        ' This is the front neck length the screen drew before the click; the crew neck may be up
        ' to 1 longer than it, no more.
        Dim dJewel = modGlobals.gdFNeckLength
        Click(frm, "optFNeck33")
        Assert.Equal(modDefaultsStructures.udtDefault.FNeckDepth, modStructures.udtSetting.FNeckDepth)
        Assert.InRange(modGlobals.gdFNeckLength, dJewel, dJewel + 1)
        frm.Dispose()
        ' Both forms are disposed, so the next access through My.Forms builds fresh instances.
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ShirtTailAndStraightRuffleHemsPlaceTheirSketches()
        Dim frm = OpenBlouses()
        Click(frm, "optHemShape2")
        Assert.Contains("ShirtTailFrontShort", Sketches())
        ' Hem shape 1 is clicked before the ruffle so the ruffle goes onto that shape; the
        ' StartsWith match accepts any StraightRuffle symbol.
        Click(frm, "optHemShape1")
        Click(frm, "optHem1")
        Assert.Contains(Sketches(), Function(n) n.StartsWith("StraightRuffle"))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

End Class
