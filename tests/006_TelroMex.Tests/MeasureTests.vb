' Tests that drive the program's forms in process, clicking buttons, typing into the chart boxes
' and checking what the clicks leave behind: the module globals in modStructures, the Charts
' table, the CAD drawings and the texts of any dialogs shown. Every test calls StartTests.StartUp,
' points gsMeasHelpHTML at the help page, opens a screen from frmWelcome, and disposes frmMain in
' a Finally block so a failed assertion still ends the session. The forms are reached through the
' default instances in My.Forms, so each click and each check acts on the same shared form and the
' same globals. A chart is made in a fixed order: New, name, the txtMeasure boxes, Save, then
' Done. Several tests treat disposing frmMain and calling StartUp again as a restart, and compare
' the drawing made in one long session with the drawing made after that restart.
Imports System.Windows.Forms
Imports System.Linq
Imports TelroMex

''' <summary>
''' The charts screen opened from frmWelcome shows the loaded chart; a new chart typed in is
''' saved with the bust measures it leaves to be derived, and Done goes back home.
''' </summary>
Public Class MeasureTests

    <Fact>
    Public Sub NewChartIsSavedWithDerivedBustMeasures()
        ' Starts a fresh session before any form is touched; the help path on the next line is set
        ' only after this call.
        StartTests.StartUp()
        ' the path modGlobals builds from the program folder when it is first read
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        ' Each property of the My.Forms collection returns one shared default instance, so f below
        ' is the same frmMeasure that the welcome button showed.
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Try
            Forms.frmWelcome.btnMeasurements.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            ' The New button has not been clicked yet, so this box still holds the chart loaded
            ' when the screen opened.
            Assert.Equal("36", f.txtChest.Text)
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Jane"
            Dim sValues() As String = {"38", "16.5", "15", "17.5", "14.5", "30", "40", "28", "23", "11.5", "65", "10", "8.5"}
            ' The control array is 1-based: sValues(0) goes to txtMeasure(1) and sValues(12) to
            ' txtMeasure(13), which fills all 13 boxes of a women's chart.
            For i As Integer = 0 To 12
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.cmbBraSize.Text = "C"
            f.btnSave.PerformClick()
            ' The list shows names as objects, so each item is turned into a string before the
            ' saved name is looked for.
            Assert.Contains("Jane", f.lstCharts.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            ' Clearing the field first means the value checked below can only come from
            ' LoadMeasurementChart reading the saved chart, not from a value the save left in
            ' memory.
            modStructures.udtMeas.BraBustCir = 0
            modMeasuresDB.LoadMeasurementChart()
            ' chest 38, cup C: underbust 32, bra bust 39 + 6 / 8
            Assert.Equal(39.75, modStructures.udtMeas.BraBustCir)
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWelcome.Visible)
            ' A logged error would appear as error.txt in the program folder, so its absence shows
            ' the save, the load and Done ran without one.
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            ' The form is disposed in Finally so the next test starts from a fresh session even
            ' when an assertion above fails.
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The men's button with the women's chart loaded opens the charts on the men's charts; a men's chart
    ''' made there is saved under body type 1, and Done drafts the men's slopers on it.
    ''' </summary>
    <Fact>
    Public Sub MenChartMadeFromTheMenButtonDraftsTheMensSlopers()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        ' AnswerDialogs returns a timer and puts the text of each dialog it meets into oDialogs;
        ' the timer is disposed in Finally, and the test ends by checking that the list is empty.
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnMFitGarments.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            ' Opened from the men's button, the list holds exactly one name, the men's sample
            ' chart; no women's chart appears in it.
            Assert.Equal({"Cameo_Sample_Client_Men"}, f.lstCharts.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Bob"
            ' Only 11 values are typed here, so txtMeasure(1) to txtMeasure(11) are filled,
            ' against 13 for the women's chart above.
            Dim sValues() As String = {"40", "17.5", "16", "18.5", "15.5", "34", "40", "27", "24", "13", "70"}
            For i As Integer = 0 To 10
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.btnSave.PerformClick()
            Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
                cn.Open()
                ' The row is read straight from the database named by gsStylesData, so the check
                ' does not rest on what the form or the globals show.
                Assert.Equal(1, CInt(New System.Data.SqlServerCe.SqlCeCommand("SELECT BodyType FROM Charts WHERE ChartName = 'Bob'", cn).ExecuteScalar()))
            End Using
            f.btnDone.PerformClick()
            Assert.True(Forms.frmMSlopers.Visible)
            Assert.Equal("Bob", modStructures.udtMeas.ChartName)
            Assert.Equal(40.0, modStructures.udtMeas.ChestCir)
            ' A count above 20 entities shows that Done really drafted slopers onto the CAD
            ' control; an empty drawing would fail here.
            Assert.True(Forms.frmMSlopers.CAD1.GetEntityCount() > 20)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The first shirt drafted on a men's chart made through Charts reaches as low as the shirt drafted again after Slacks.</summary>
    <Fact>
    Public Sub FirstShirtOnANewMensChartHasItsFullLength()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' Lowest gives the smallest bottom edge y0 over handles 1 to GetLastHandle. Handles that
        ' are not valid, or whose extents cannot be read, give Double.MaxValue and so never win. A
        ' drawing with no handles makes Min run over an empty range, which throws.
        Dim Lowest = Function(cad As CADEngine.NET.CADControl) Enumerable.Range(1, cad.GetLastHandle()).Min(Function(h)
                                                                                                                Dim x0, y0, x1, y1 As Double
                                                                                                                Return If(cad.IsValid(h) AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1), y0, Double.MaxValue)
                                                                                                            End Function)
        Try
            Forms.frmWelcome.btnMFitGarments.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Ben"
            Dim sValues() As String = {"42", "18", "17", "19", "16", "36", "42", "28", "25", "14", "72"}
            For i As Integer = 0 To 10
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.btnSave.PerformClick()
            f.btnDone.PerformClick()
            Dim m As frmMSlopers = Forms.frmMSlopers
            ' The first draft made on the new chart is measured before any other style has been
            ' drawn in this session.
            Dim dFirst As Double = Lowest(m.CAD1)
            ' Switching to the second style and back to the first redraws the first style from a
            ' state that another style has already changed; the two lowest points must then match.
            SloperTests.Raise(m, "optStyleBtns", m.optStyle2, EventArgs.Empty)
            SloperTests.Raise(m, "optStyleBtns", m.optStyle1, EventArgs.Empty)
            Assert.Equal(Lowest(m.CAD1), dFirst)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The extents of every entity of the drawing, rounded, in handle order.</summary>
    Private Shared Function Extents(ByVal cad As CADEngine.NET.CADControl) As String
        Return String.Join(";", Enumerable.Range(1, cad.GetLastHandle()).Select(Function(h)
                                                                                  Dim x0, y0, x1, y1 As Double
                                                                                  Return If(cad.IsValid(h) AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1), String.Join(",", Math.Round(x0, 3), Math.Round(y0, 3), Math.Round(x1, 3), Math.Round(y1, 3)), Nothing)
                                                                              End Function).Where(Function(s) s IsNot Nothing))
    End Function

    ''' <summary>The first Top drafted on a children's chart made through Charts is the Top drafted again after Dress, with the same Waist Fit and controls.</summary>
    <Fact>
    Public Sub FirstTopOnANewChildsChartIsTheTopAfterDress()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' The empty string passed first makes the flags start with a comma, giving for example
        ' "...;3.5,1,True,False,False,False": WaistFit, whether the first Waist Fit option is
        ' checked, then whether the front darts, back darts and wild cut controls are enabled.
        Dim State = Function(c As frmCSlopers) Extents(c.CAD1) &
                                                   String.Join(",", "", modStructures.udtStyle.WaistFit, c.optWaistFit1.Checked, c.optFWaistDarts2.Enabled, c.optBWaistDarts2.Enabled, c.chkWildCut.Enabled)
        Try
            Forms.frmWelcome.btnCFitGarments.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Amy"
            ' The age is typed after the eleven boxes; children's charts use cmbAge where women's
            ' charts use cmbBraSize.
            Dim sValues() As String = {"23", "10", "9.5", "11.5", "11", "21.5", "23.5", "18", "13.5", "7", "43"}
            For i As Integer = 0 To 10
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.cmbAge.Text = "5"
            f.btnSave.PerformClick()
            f.btnDone.PerformClick()
            Dim c As frmCSlopers = Forms.frmCSlopers
            Dim sFirst As String = State(c)
            SloperTests.Raise(c, "optStyleBtns", c.optStyle2, EventArgs.Empty)
            SloperTests.Raise(c, "optStyleBtns", c.optStyle1, EventArgs.Empty)
            Assert.Equal(State(c), sFirst)
            ' This pins the first draft itself: WaistFit is 1, the first Waist Fit option is
            ' checked, and the two dart options and the wild cut box are all disabled.
            Assert.EndsWith(",1,True,False,False,False", sFirst)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>A second children's chart made in one session drafts its Dress (to its knee depth) and Slacks (to its inseam) as they are after a restart.</summary>
    <Fact>
    Public Sub SecondChildsChartInOneSessionDraftsAsAfterARestart()
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' Drafts makes one chart, then draws optStyle9 and then optStyle4. For each it records
        ' "KneeDepth;PantsFinLength;extents", and the two records are joined with "|", so settings
        ' left over from an earlier chart show up in either record.
        Dim Drafts = Function(sName As String, sValues() As String, sAge As String)
                         Dim f As frmMeasure = Forms.frmMeasure
                         f.btnNew.PerformClick()
                         f.txtChartName.Text = sName
                         For i As Integer = 0 To 10
                             modControlArrays.txtMeasure(i + 1).Text = sValues(i)
                         Next
                         f.cmbAge.Text = sAge
                         f.btnSave.PerformClick()
                         f.btnDone.PerformClick()
                         Dim c As frmCSlopers = Forms.frmCSlopers
                         Return String.Join("|", {c.optStyle9, c.optStyle4}.Select(Function(o)
                                                                                      SloperTests.Raise(c, "optStyleBtns", o, EventArgs.Empty)
                                                                                      Return String.Join(";", modStructures.udtSetting.KneeDepth, modStructures.udtSetting.PantsFinLength, Extents(c.CAD1))
                                                                                  End Function))
                     End Function
        ' Start stands for opening the program: a fresh session, the help path, then the
        ' children's button, which opens the charts screen that Drafts expects.
        Dim Start = Sub()
                        StartTests.StartUp()
                        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
                        Forms.frmWelcome.btnCFitGarments.PerformClick()
                    End Sub
        Dim sB() As String = {"21", "10", "9", "10.5", "10.5", "20", "22", "15", "12", "6.5", "38.5"}
        Try
            Start()
            Drafts("Ann", {"28", "12", "11", "12.5", "12", "24", "29", "21", "17", "8", "54"}, "10")
            ' The Charts toolbar button goes back to the charts screen within the same session, so
            ' the second chart follows whatever state the first chart "Ann" left behind.
            Forms.frmCSlopers.tbCharts.PerformClick()
            Dim sSecond As String = Drafts("Bea", sB, "3")
            ' Disposing the main form ends the session; the Start call that follows gives the
            ' restart the second chart is compared with.
            Forms.frmMain.Dispose()
            Start()
            Dim sRestarted As String = Drafts("Bea", sB, "3")
            ' The first field of the restarted string is KneeDepth under optStyle9; pinning it to
            ' 13.25 keeps the comparison below from passing when both sessions are wrong in the
            ' same way.
            Assert.StartsWith("13.25;", sRestarted)
            Assert.Equal(sRestarted, sSecond)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A men's chart made after a women's Slacks in one session drafts its Shirt and Slacks as they are
    ''' after a restart; a children's chart its Slacks and Knit Pants. The women's chart is saved with
    ''' Seated Figure ticked first: the new chart is saved unticked and drafts standing slacks.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub MensOrChildsChartAfterAWomensDraftsAsAfterARestart(ByVal bChild As Boolean)
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' Drafts opens the charts screen for the body type chosen by bChild, makes the chart
        ' "Ben", and returns two drawings joined with "|": for a child, optStyle4 and then
        ' optStyle5; for a man, the Shirt drawn by Done and then optStyle2.
        Dim Drafts = Function()
                         If bChild Then Forms.frmWelcome.btnCFitGarments.PerformClick() Else Forms.frmWelcome.btnMFitGarments.PerformClick()
                         Dim f As frmMeasure = Forms.frmMeasure
                         f.btnNew.PerformClick()
                         f.txtChartName.Text = "Ben"
                         Dim sValues() As String = If(bChild, {"21", "10", "9", "10.5", "10.5", "20", "22", "15", "12", "6.5", "38.5"}, {"42", "18", "17", "19", "16", "36", "42", "28", "25", "14", "72"})
                         For i As Integer = 0 To 10
                             modControlArrays.txtMeasure(i + 1).Text = sValues(i)
                         Next
                         If bChild Then f.cmbAge.Text = "3"
                         f.btnSave.PerformClick()
                         Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
                             cn.Open()
                             ' Seated Figure was saved as ticked on the women's chart just before,
                             ' so reading the new row shows whether that tick carried over to the
                             ' men's or children's chart.
                             Assert.False(CBool(New System.Data.SqlServerCe.SqlCeCommand("SELECT SeatedFigure FROM Charts WHERE ChartName = 'Ben'", cn).ExecuteScalar()))
                         End Using
                         f.btnDone.PerformClick()
                         If bChild Then
                             Dim c As frmCSlopers = Forms.frmCSlopers
                             Return String.Join("|", {c.optStyle4, c.optStyle5}.Select(Function(o)
                                                                                      SloperTests.Raise(c, "optStyleBtns", o, EventArgs.Empty)
                                                                                      Return Extents(c.CAD1)
                                                                                  End Function))
                         End If
                         Dim m As frmMSlopers = Forms.frmMSlopers
                         Dim sShirt As String = Extents(m.CAD1)
                         SloperTests.Raise(m, "optStyleBtns", m.optStyle2, EventArgs.Empty)
                         Return sShirt & "|" & Extents(m.CAD1)
                     End Function
        Dim Start = Sub()
                        StartTests.StartUp()
                        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
                    End Sub
        Try
            Start()
            ' This women's session runs before Drafts only in the first run. It saves the loaded
            ' chart with Seated Figure ticked, drafts optStyle5, and goes home, leaving its state
            ' behind.
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Forms.frmWSlopers.tbCharts.PerformClick()
            Forms.frmMeasure.chkSeated.Checked = True
            Forms.frmMeasure.cmbBraSize.Text = "C"
            Forms.frmMeasure.btnSave.PerformClick()
            Forms.frmMeasure.btnDone.PerformClick()
            SloperTests.Raise(Forms.frmWSlopers, "optStyleBtns", Forms.frmWSlopers.optStyle5, EventArgs.Empty)
            Forms.frmWSlopers.tbHome.PerformClick()
            Dim sAfterWomens As String = Drafts()
            ' Restarting, then making the same chart with no women's session first, gives the
            ' drawing the first run must equal.
            Forms.frmMain.Dispose()
            Start()
            Assert.Equal(Drafts(), sAfterWomens)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Leaving a box checks the box left, whichever box was entered last, against the ranges of the
    ''' chart's body type (a child's chest of 25 passes, 5 does not); leaving the chart-name box keeps
    ''' its letters, numbers, underscore and spaces.
    ''' </summary>
    <Fact>
    Public Sub LeavingABoxChecksThatBox()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnCFitGarments.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            f.btnNew.PerformClick()
            ' Neck is given a value, but its Leave is never raised, so it produces no dialog; only
            ' the chest box is checked below.
            f.txtNeck.Text = "34"
            ' The index is set as though another box had been entered last. The check must still
            ' use the box actually left, txtChest, and not this index.
            modGlobals.giMeasIndex = 5
            f.txtChest.Text = "25"
            SloperTests.Raise(f, "MeasureBoxLeave", f.txtChest, EventArgs.Empty)
            Assert.Equal("", String.Join(vbLf, oDialogs))
            ' A chest of 5 is outside the children's range, so leaving the box adds a dialog
            ' containing "likely incorrect" to oDialogs.
            f.txtChest.Text = "5"
            SloperTests.Raise(f, "MeasureBoxLeave", f.txtChest, EventArgs.Empty)
            Assert.Contains("likely incorrect", String.Join(vbLf, oDialogs))
            ' The apostrophe and the slash are dropped, while the letters, the digit and the space
            ' stay, so "Tim's/Chart 2" becomes "TimsChart 2".
            f.txtChartName.Text = "Tim's/Chart 2"
            SloperTests.Raise(f, "txtChartName_Leave", f.txtChartName, EventArgs.Empty)
            Assert.Equal("TimsChart 2", f.txtChartName.Text)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "messages.txt")))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A women's chart saved with Seated Figure ticked opens again ticked (the sample chart opened
    ''' between shows it unticked, New clears it), and its Slacks get the seated knee markings that the
    ''' chart unticked leaves out.
    ''' </summary>
    <Fact>
    Public Sub SeatedFigureIsSavedWithTheChartAndDraftsSeatedSlacks()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        ' Open selects the name in the list and raises the double-click handler, which is how this
        ' screen loads a saved chart. A name not in the list gives index -1 and so no selection.
        Dim Open = Sub(f As frmMeasure, sName As String)
                       f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf(sName)
                       SloperTests.Raise(f, "lstCharts_DoubleClick", f.lstCharts, EventArgs.Empty)
                   End Sub
        ' Slacks draws optStyle5 on the women's screen and returns the number of entities in the
        ' drawing, which is compared between the seated and standing drafts.
        Dim Slacks = Function()
                         SloperTests.Raise(Forms.frmWSlopers, "optStyleBtns", Forms.frmWSlopers.optStyle5, EventArgs.Empty)
                         Return Forms.frmWSlopers.CAD1.GetEntityCount()
                     End Function
        Try
            Forms.frmWelcome.btnMeasurements.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Sue"
            Dim sValues() As String = {"38", "16.5", "15", "17.5", "14.5", "30", "40", "28", "23", "11.5", "65", "10", "8.5"}
            For i As Integer = 0 To 12
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.cmbBraSize.Text = "C"
            f.chkSeated.Checked = True
            f.btnSave.PerformClick()
            ' The sample chart is opened between the two checks, so the tick seen on "Sue"
            ' afterwards must come from the saved chart and not from the box left ticked.
            Open(f, "Cameo_Sample_Client_Women")
            Assert.False(f.chkSeated.Checked)
            Open(f, "Sue")
            Assert.True(f.chkSeated.Checked)
            f.btnDone.PerformClick()
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Dim iSeated As Integer = Slacks()
            Forms.frmWSlopers.tbCharts.PerformClick()
            ' The tick is cleared and Done is clicked without saving, so the standing draft uses
            ' the chart in memory while the saved row stays ticked.
            Forms.frmMeasure.chkSeated.Checked = False
            Forms.frmMeasure.btnDone.PerformClick()
            ' the two arcs marked across the back knee line
            Assert.Equal(Slacks() + 2, iSeated)
            Forms.frmWSlopers.tbCharts.PerformClick()
            Open(Forms.frmMeasure, "Sue")
            ' "Sue" is opened ticked just before New, so an unticked box afterwards shows that New
            ' clears it.
            Forms.frmMeasure.btnNew.PerformClick()
            Assert.False(Forms.frmMeasure.chkSeated.Checked)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>A women's chart whose back shoulder slope is 3 above centre back is drafted with the slope at the 2 limit, not below it.</summary>
    <Fact>
    Public Sub WomensBackSlopeAboveTheLimitIsDraftedAtTheLimit()
        StartTests.StartUp()
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Forms.frmWSlopers.tbCharts.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Kay"
            ' This chart differs from the one in the first test only in the fourth value, 19.5
            ' against 17.5.
            Dim sValues() As String = {"38", "16.5", "15", "19.5", "14.5", "30", "40", "28", "23", "11.5", "65", "10", "8.5"}
            For i As Integer = 0 To 12
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.cmbBraSize.Text = "C"
            f.btnSave.PerformClick()
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWSlopers.Visible)
            Assert.Equal("Kay", modStructures.udtMeas.ChartName)
            ' The drafted value is 18.5, one less than the 19.5 typed in the fourth box.
            Assert.Equal(18.5, modStructures.udtMeas.BSlope)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
