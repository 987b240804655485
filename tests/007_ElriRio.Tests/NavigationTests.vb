Imports ElriRio

''' <summary>
''' Choosing style options on frmMain keeps the others consistent, and the screen shows it.
''' </summary>
Public Class NavigationTests

    ''' <summary>
    ''' The Victorian front neckline (31) forces its back neckline, Crew (17), whose button then
    ''' shows chosen; another front neckline resets that back neckline again.
    ''' </summary>
    <Fact>
    Public Sub VictorianFrontNecklineForcesItsBackNeckline()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        StartTests.Click(StartTests.Opt(f, "FNeckline", "Victorian"))
        Assert.Equal(31, modStructures.udtStyle.FNeckline)
        Assert.Equal(17, modStructures.udtStyle.BNeckline)
        Assert.Same(modControlArrays.BNeckBtns(17), StartTests.Opt(f, "BNeckline", "Crew"))
        Assert.True(modControlArrays.BNeckBtns(17).Checked)

        StartTests.Click(StartTests.Opt(f, "FNeckline", "Jewel"))
        Assert.NotEqual(17, modStructures.udtStyle.BNeckline)
        Assert.False(modControlArrays.BNeckBtns(17).Checked)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The Shawl neckline takes the shawl collar and the closure the rules give it; the Surplice
    ''' neckline takes the surplice closure and another neckline takes it back to single
    ''' breasted; two gores on a skirt take away the cut-on train. Each forced choice shows on its
    ''' button, and the text of each choice is its button's caption.
    ''' </summary>
    <Fact>
    Public Sub NecklineClosureAndGoreRulesFollowTheChosenOptions()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        Assert.Equal(2, modGlobals.giGarmentType)
        Assert.Equal("Classic", modStructures.udtStyleText.UStyle)

        StartTests.Click(StartTests.Opt(f, "FNeckline", "Shawl"))
        Assert.Equal(27, modStructures.udtStyle.CollarStyle)
        Assert.True(StartTests.Opt(f, "CollarStyle", "Shawl").Checked)
        Assert.True(modControlArrays.UClosureBtns(modStructures.udtStyle.UClosure).Checked)

        StartTests.Click(StartTests.Opt(f, "FNeckline", "Surplice"))
        Assert.Equal(12, modStructures.udtStyle.UClosure)
        Assert.True(StartTests.Opt(f, "UClosure", "Surplice").Checked)
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Jewel"))
        Assert.Equal(3, modStructures.udtStyle.UClosure)
        Assert.True(StartTests.Opt(f, "UClosure", "Single Breasted").Checked)
        Assert.True(StartTests.Opt(f, "CollarStyle", "No Collar").Checked)

        StartTests.Click(StartTests.Opt(f, "GarmentType", "Skirts"))
        StartTests.Click(StartTests.Opt(f, "TrainStyle", "Cut On"))
        Assert.Equal(1, modStructures.udtStyle.TrainStyle)
        StartTests.Click(StartTests.Opt(f, "NumGores", "10 Gore"))
        Assert.Equal(0, modStructures.udtStyle.TrainStyle)
        Assert.False(StartTests.Opt(f, "TrainStyle", "Cut On").Enabled)
        Assert.True(StartTests.Opt(f, "TrainStyle", "No Train").Checked)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' A crew neck chosen before the Tank style: Tank takes the crew neck away, so the front
    ''' neckline goes back to its default and the disabled button no longer shows chosen.
    ''' </summary>
    <Fact>
    Public Sub TankTakesAwayAChosenCrewNeck()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "FNeckline", "Crew Neck"))
        Assert.Equal(33, modStructures.udtStyle.FNeckline)

        StartTests.Click(StartTests.Opt(f, "UStyle", "Tank"))

        Assert.False(StartTests.Opt(f, "FNeckline", "Crew Neck").Enabled)
        Assert.NotEqual(33, modStructures.udtStyle.FNeckline)
        Assert.False(StartTests.Opt(f, "FNeckline", "Crew Neck").Checked)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' A style that takes away the chosen closure or sleeve moves the stored number, its text and
    ''' its button together: the Wrap skirt to its wrap closure (4), the Shoulder Cut Out and Off
    ''' Shoulder bodies from a Bell sleeve to No Sleeve.
    ''' </summary>
    <Fact>
    Public Sub AStyleThatForcesAClosureOrSleeveKeepsNumberTextAndButtonTogether()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        modStructures.udtStyleText.LStyle = "Wrap"
        modSkirtNavigation.EnableSkirtClosuresByStyle()
        Assert.Equal(4, modStructures.udtStyle.LClosure)
        Assert.Equal("Wrap Front", modStructures.udtStyleText.LClosure)
        Assert.True(modControlArrays.LClosureBtns(4).Checked)
        Assert.False(modControlArrays.LClosureBtns(0).Checked)

        For Each sBody As String In {"Shoulder Cut Out", "Off Shoulder"}
            modStructures.udtStyleText.UStyle = sBody
            modStructures.udtStyle.SleeveStyle = 5
            modStructures.udtStyleText.SleeveStyle = "Bell"
            modSleevesNavigation.EnableSleeveStyles()
            Assert.Equal(0, modStructures.udtStyle.SleeveStyle)
            Assert.Equal("No Sleeve", modStructures.udtStyleText.SleeveStyle)
            Assert.True(modControlArrays.SleeveBtns(0).Checked, sBody)
            Assert.False(modControlArrays.SleeveBtns(5).Checked, sBody)
        Next
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Armhole type 5 gives the Pleated Tunic No Sleeve with its styles to pick, and any other
    ''' body the caftan sleeve (20), its only button: number, text and button agree.
    ''' </summary>
    <Fact>
    Public Sub ArmholeTypeFiveGivesOtherBodiesTheCaftanSleeve()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        modStructures.udtStyle.ArmholeType = 5
        modStructures.udtStyleText.UStyle = "Caftan"
        modStructures.udtStyle.SleeveStyle = 0
        modSleevesNavigation.EnableSleeveStyles()
        Assert.Equal(20, modStructures.udtStyle.SleeveStyle)
        Assert.Equal(modControlArrays.SleeveBtns(20).Text, modStructures.udtStyleText.SleeveStyle)
        Assert.True(modControlArrays.SleeveBtns(20).Enabled)
        Assert.True(modControlArrays.SleeveBtns(20).Checked)

        modStructures.udtStyleText.UStyle = "Pleated Tunic"
        modSleevesNavigation.EnableSleeveStyles()
        Assert.Equal(0, modStructures.udtStyle.SleeveStyle)
        Assert.Equal("No Sleeve", modStructures.udtStyleText.SleeveStyle)
        Assert.True(modControlArrays.SleeveBtns(0).Checked)
        Assert.True(modControlArrays.SleeveBtns(1).Enabled)
        modStructures.udtStyle.ArmholeType = 0
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The wrist dart, elbow dart and flared seams of a Set In sleeve set its length to the wrist
    ''' length (the shoulder-to-wrist length less 6), and the length box shows the length the sleeve
    ''' now has, not the one typed before.
    ''' </summary>
    <Fact>
    Public Sub SeamsFourToSixShowTheWristLengthTheySet()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        StartTests.Click(StartTests.Opt(f, "SleeveStyle", "Set In"))

        For Each sSeam As String In {"Wrist Dart", "Elbow Dart", "Flared"}
            StartTests.Click(StartTests.Opt(f, "SleeveSeam", "Tapered"))
            modControlArrays.cmbSleeveLength.Text = "12"
            modStructures.udtSetting.SleeveLength = 12
            StartTests.Click(StartTests.Opt(f, "SleeveSeam", sSeam))
            Assert.Equal(modGlobals.gdShWrist - 6, modStructures.udtSetting.SleeveLength)
            Assert.Equal(Math.Round(modStructures.udtSetting.SleeveLength * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString, modControlArrays.cmbSleeveLength.Text)
        Next
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The Wing Tip hem (8) on a tapered Set In sleeve sets its length to the wrist default, and
    ''' the length box shows the length the sleeve now has, not the one typed before.
    ''' </summary>
    <Fact>
    Public Sub WingTipHemShowsTheWristLengthItSets()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        StartTests.Click(StartTests.Opt(f, "UStyle", "Classic"))
        StartTests.Click(StartTests.Opt(f, "SleeveStyle", "Set In"))
        StartTests.Click(StartTests.Opt(f, "SleeveSeam", "Tapered"))
        modControlArrays.cmbSleeveLength.Text = "12"
        modStructures.udtSetting.SleeveLength = 12

        StartTests.Click(StartTests.Opt(f, "SleeveHemShape", "Wing Tip"))
        Assert.Equal(modStructures.udtDefault.SleeveWristLen, modStructures.udtSetting.SleeveLength)
        Assert.Equal(Math.Round(modStructures.udtSetting.SleeveLength * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString, modControlArrays.cmbSleeveLength.Text)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
