Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Option rules that index the screens' option buttons by their numbers: the dress bodice lengths and
''' the front darts on Blouses and Sheaths.
''' </summary>
Public Class OptionRulesTests

    Private Shared Function OpenScreen(iGarment As Integer, sForm As String) As System.Windows.Forms.Form
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Return oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
    End Function

    Private Shared Function Opt(frm As System.Windows.Forms.Form, sName As String) As DevExpress.XtraEditors.CheckEdit
        Return CType(frm.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).GetValue(frm), DevExpress.XtraEditors.CheckEdit)
    End Function

    Private Shared Sub Click(opt As DevExpress.XtraEditors.CheckEdit)
        opt.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub DropWaistTakesThePedestalBaseHemOffTheDress()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optHemShape0"))
        Assert.Equal("Pedestal Base", modStructures.udtStyleText.HemShape)
        ' Drop Waist: the pedestal base is no longer offered and the hem returns to Straight.
        Click(Opt(frm, "optBodLength4"))
        Assert.False(Opt(frm, "optHemShape0").Enabled)
        Assert.Equal(1, modStructures.udtStyle.HemShape)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub YokedDressOffersTheWaistLengthsAWrapDressTookAway()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        ' Wrap Dress switches every waist length off; Yoked offers them all but length 2.
        Click(Opt(frm, "optStyle17"))
        Assert.False(Opt(frm, "optBodLength3").Enabled)
        Click(Opt(frm, "optStyle4"))
        Assert.True(Opt(frm, "optBodLength0").Enabled)
        Assert.True(Opt(frm, "optBodLength3").Enabled)
        Assert.False(Opt(frm, "optBodLength2").Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A Wrap Dress, like a wrap skirt, offers the Straight and the wrap hem shapes (1 and 6) and no
    ''' other.
    ''' </summary>
    <Fact>
    Public Sub WrapDressOffersTheStraightAndWrapHemShapes()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Click(Opt(frm, "optStyle17"))
        Assert.Equal("Wrap Dress", modStructures.udtStyleText.UStyle)
        Assert.True(Opt(frm, "optHemShape1").Enabled)
        Assert.True(Opt(frm, "optHemShape6").Enabled)
        Assert.False(Opt(frm, "optHemShape2").Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses")>
    <InlineData(modGlobals.Garment.eSheaths, "frmSheaths")>
    Public Sub EveryFrontDartOptionSetsItsRules(iGarment As Integer, sForm As String)
        Dim frm = OpenScreen(iGarment, sForm)
        For i = 0 To 17
            Click(Opt(frm, "optFDarts" & i))
            Assert.Equal(i, modStructures.udtStyle.FDarts)
        Next
        ' French darts take the Sweetheart neckline off and return a Sweetheart front to Jewel.
        Click(Opt(frm, "optFDarts0"))
        Click(Opt(frm, "optFNeck5"))
        Click(Opt(frm, "optFDarts2"))
        Assert.False(Opt(frm, "optFNeck5").Enabled)
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub HalterJumpsuitAtEmpireWaistClearsTheShoulderPrincessBackItTurnsOff()
        Dim frm = OpenScreen(modGlobals.Garment.eJumpsuits, "frmJumpsuits")
        Click(Opt(frm, "optStyle5"))
        Assert.Equal("Halter", modStructures.udtStyleText.UStyle)
        Click(Opt(frm, "optBodLength1"))
        Click(Opt(frm, "optBDarts5"))
        Assert.Equal(5, modStructures.udtStyle.BDarts)
        ' Empire Waist takes the Shoulder Princess back off the Halter, and the choice with it.
        Click(Opt(frm, "optBodLength3"))
        Assert.False(Opt(frm, "optBDarts5").Enabled)
        Assert.Equal(0, modStructures.udtStyle.BDarts)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub StraightFrontNecklineKeepsTheArmscyePrincessBackItOffers()
        Dim frm = OpenScreen(modGlobals.Garment.eBlouses, "frmBlouses")
        ' The Straight front neckline offers No Darts and Armscye Princess at the back.
        Click(Opt(frm, "optFNeck22"))
        Assert.True(Opt(frm, "optBDarts6").Enabled)
        Click(Opt(frm, "optBDarts6"))
        Click(Opt(frm, "optFNeck22"))
        Assert.Equal(6, modStructures.udtStyle.BDarts)
        Assert.True(Opt(frm, "optBDarts6").Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub WaistLengthDressKeepsItsSideWaistDartOffAfterABackDartPick()
        Dim frm = OpenScreen(modGlobals.Garment.eDresses, "frmDresses")
        Assert.Equal("Classic", modStructures.udtStyleText.UStyle)
        ' Waist Length takes the Side/Waist front dart off; a back dart pick runs the front dart rules
        ' again, the dress bodice-length pass last.
        Click(Opt(frm, "optBodLength1"))
        Assert.False(Opt(frm, "optFDarts16").Enabled)
        Click(Opt(frm, "optBDarts2"))
        Assert.False(Opt(frm, "optFDarts16").Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Defaults screen's fourth pant cut (Culotte Cut), which the Jumpsuits screen does not offer: the
    ''' screen loads it without checking a pant style button, so the style the jumpsuit drafts stays checked.
    ''' </summary>
    <Fact>
    Public Sub CulotteCutDefaultLeavesTheJumpsuitPantStyleChecked()
        Dim frm = OpenScreen(modGlobals.Garment.eJumpsuits, "frmJumpsuits")
        Dim iCut = modDefaultsStructures.udtDefault.PantCrotchCut
        Click(Opt(frm, "optPStyle1"))
        modDefaultsStructures.udtDefault.PantCrotchCut = 4
        modDesignDefaultSaveGlobals.SetNewDesignGlobals()
        modLoadControls.LoadJumpsuitControls()
        modDefaultsStructures.udtDefault.PantCrotchCut = iCut
        Assert.Equal(1, modStructures.udtStyle.LStyle)
        Assert.True(Opt(frm, "optPStyle1").Checked)
        Assert.False(Opt(frm, "optPStyle4").Checked)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Inset (front slanted) pocket keeps a stored bag depth that its list holds; only a depth
    ''' below the list is raised.
    ''' </summary>
    <Fact>
    Public Sub InsetPocketKeepsAStoredBagDepthFromItsList()
        Dim frm = OpenScreen(modGlobals.Garment.ePants, "frmPants")
        modStructures.udtSetting.BagDepth = 7
        Click(Opt(frm, "optLPocket11"))
        Assert.Equal(7.0, modStructures.udtSetting.BagDepth)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

End Class
