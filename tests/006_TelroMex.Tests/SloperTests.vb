Imports System.Windows.Forms
Imports TelroMex

''' <summary>
''' Each sloper screen opens from frmWelcome on the sample chart of its body type, drafts the
''' pieces into CAD1 and writes the summary; another style button redraws them.
''' </summary>
Public Class SloperTests

    Friend Shared ReadOnly Property Forms As Global.TelroMex.My.MyProject.MyForms
        Get
            Return Global.TelroMex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs a private event handler of a form, as the control's event would.</summary>
    Friend Shared Sub Raise(ByVal oForm As Object, ByVal sHandler As String, ByVal oSender As Object, ByVal oArgs As EventArgs)
        oForm.GetType().GetMethod(sHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oForm, New Object() {oSender, oArgs})
    End Sub

    ''' <summary>While the returned timer runs, each CustomBox dialog is answered with OK and its text kept in oTexts.</summary>
    Friend Shared Function AnswerDialogs(ByVal oTexts As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmDialog.Visible Then
                                   oTexts.Add(Forms.frmDialog.lblInfo.Text)
                                   Forms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>A control of a form by its name.</summary>
    Friend Shared Function Control(ByVal oForm As Form, ByVal sName As String) As Control
        Return oForm.Controls.Find(sName, True)(0)
    End Function

    ''' <summary>No entity of the drawing has a NaN extent.</summary>
    Friend Shared Sub AssertNoNaN(ByVal cad As CADEngine.NET.CADControl, ByVal sWhat As String)
        Dim x0, y0, x1, y1 As Double
        For h As Integer = 1 To cad.GetLastHandle()
            If cad.IsValid(h) AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then Assert.False(Double.IsNaN(x0 + y0 + x1 + y1), sWhat & " entity " & h)
        Next
    End Sub

    ''' <summary>Starts with the body type the settings hold, clicks the welcome button, then a second style.</summary>
    Private Shared Sub DraftAndRestyle(ByVal iBodyType As Integer, ByVal sChart As String, ByVal oButton As Func(Of frmWelcome, Button), ByVal oScreen As Func(Of Form))
        StartTests.StartUp(iBodyType)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Assert.Equal(sChart, modStructures.udtMeas.ChartName)
            oButton(Forms.frmWelcome).PerformClick()
            Dim f As Form = oScreen()
            Dim cad As CADEngine.NET.CADControl = CType(Control(f, "CAD1"), CADEngine.NET.CADControl)
            Assert.True(f.Visible)
            Assert.Same(cad, modGlobals.gActiveCAD)
            Dim iFirst As Integer = cad.GetEntityCount()
            Assert.True(iFirst > 20, "pieces drawn: " & iFirst)
            ' the fit, design and factory defaults reached the settings and the armholes were measured for the sleeve
            Assert.True(modStructures.udtSetting.HipDepth > 0 AndAlso modStructures.udtSetting.KneeDepth > 0 AndAlso modStructures.udtSetting.PantsFinLength > 0 AndAlso modStructures.udtSetting.PantHemCir > 0 AndAlso modStructures.udtSetting.KneeCir = 0.5 AndAlso modStructures.udtSetting.SleeveHemCir = 9)
            AssertNoNaN(cad, modStructures.udtStyleText.UStyle)
            Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents/HTML/Summary.htm")))
            Dim sFirst As String = modStructures.udtStyleText.UStyle
            Raise(f, "optStyleBtns", Control(f, "optStyle2"), EventArgs.Empty)
            Assert.NotEqual(sFirst, modStructures.udtStyleText.UStyle)
            Assert.NotEqual(iFirst, cad.GetEntityCount())
            AssertNoNaN(cad, modStructures.udtStyleText.UStyle)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WomenSlopersDraftTheSampleChart()
        DraftAndRestyle(0, "Cameo_Sample_Client_Women", Function(w) w.btnWFitGarments, Function() Forms.frmWSlopers)
    End Sub

    <Fact>
    Public Sub MenSlopersDraftTheSampleChart()
        DraftAndRestyle(1, "Cameo_Sample_Client_Men", Function(w) w.btnMFitGarments, Function() Forms.frmMSlopers)
    End Sub

    <Fact>
    Public Sub ChildrenSlopersDraftTheSampleChart()
        DraftAndRestyle(2, "Cameo_Sample_Client_Child", Function(w) w.btnCFitGarments, Function() Forms.frmCSlopers)
    End Sub

    ''' <summary>The men's Shirt summary opens each row once and writes its dividers as well-formed img tags.</summary>
    <Fact>
    Public Sub MenShirtSummaryRowsAndDividersAreWellFormed()
        StartTests.StartUp(1)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnMFitGarments.PerformClick()
            Assert.Equal("Shirt", modStructures.udtStyleText.UStyle)
            Dim sHTML As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents/HTML/Summary.htm"))
            Assert.DoesNotContain("<tr>" & vbCrLf & "<tr>", sHTML)
            Assert.Equal(Split(sHTML, "<tr").Length, Split(sHTML, "</tr>").Length)
            Assert.Contains(""" class=""center"" alt="""" />", sHTML)
            Assert.DoesNotContain("alt=""""""", sHTML)
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>Restyling the open women's screen (Sheath again, Princess, Bodysuit, Bra) drafts no NaN point and raises no error: the fit defaults, stretch factor and factory bra settings reach the settings.</summary>
    <Fact>
    Public Sub WomenRestylesDraftNoNaNPoint()
        StartTests.StartUp()
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Dim f As Form = Forms.frmWSlopers
            Dim cad As CADEngine.NET.CADControl = CType(Control(f, "CAD1"), CADEngine.NET.CADControl)
            Assert.Equal(modStructures.udtSetting.HipDepth, modStructures.udtSetting.FinLength) ' the first Sheath's hem at the hip, not the waist
            For Each sStyle As String In {"optStyle1", "optStyle2", "optStyle11", "optStyle12"}
                Raise(f, "optStyleBtns", Control(f, sStyle), EventArgs.Empty)
                AssertNoNaN(cad, sStyle)
            Next
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The lower left corner of the pieces on a layer.</summary>
    Private Shared Function Corner(ByVal cad As CADEngine.NET.CADControl, ByVal iLayer As Integer) As String
        Dim x0, y0, x1, y1 As Double, dX As Double = Double.MaxValue, dY As Double = Double.MaxValue
        For h As Integer = 1 To cad.GetLastHandle()
            If cad.IsValid(h) AndAlso cad.GetLayer(h) = iLayer AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dX = Math.Min(dX, x0) : dY = Math.Min(dY, y0)
        Next
        Return dX.ToString("0.00") & ", " & dY.ToString("0.00")
    End Function

    ''' <summary>A hem sweep other than 1, 2 or 3 (a new style's 0) moves the Sheath back and the Corset side front where the straight sweep does, not by their label positions.</summary>
    <Fact>
    Public Sub AnotherSweepSeparatesPiecesAsTheStraightOne()
        StartTests.StartUp()
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            For Each oPiece In {Tuple.Create("Sheath", 1), Tuple.Create("Corset", 4)}
                modStructures.udtStyleText.UStyle = oPiece.Item1
                modStructures.udtStyle.HemlineSweep = 1
                modPatterns.DrawWomenSlopers()
                Dim sStraight As String = Corner(modGlobals.gActiveCAD, oPiece.Item2)
                modStructures.udtStyle.HemlineSweep = 0
                modPatterns.DrawWomenSlopers()
                Assert.Equal(sStraight, Corner(modGlobals.gActiveCAD, oPiece.Item2))
            Next
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>In centimetres, a Sheath length picked from the list is drafted that long: Cb plus the stored finished length is the pick in inches, to the nearest inch.</summary>
    <Fact>
    Public Sub WomenMetricLengthDraftsThePickedLength()
        StartTests.StartUp(0, 1)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Dim f As frmWSlopers = Forms.frmWSlopers
            Assert.Equal("cm", modStructures.udtGlobal.sUnitsAbr)
            f.cmbLength.SelectedIndex = 0
            Dim dPicked As Double = CDbl(f.cmbLength.Text) / 2.54
            Assert.InRange(modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength, dPicked - 0.5, dPicked + 0.5)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>After Unfitted on the children's Top, the Skirt shows Fitted checked, as its stored waist fit says.</summary>
    <Fact>
    Public Sub ChildrenSkirtAfterUnfittedTopShowsFitted()
        StartTests.StartUp(2)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnCFitGarments.PerformClick()
            Dim c As frmCSlopers = Forms.frmCSlopers
            c.optWaistFit3.Checked = True
            Raise(c, "optWaistFit", c.optWaistFit3, EventArgs.Empty)
            Assert.Equal(3, modStructures.udtStyle.WaistFit)
            Raise(c, "optStyleBtns", c.optStyle3, EventArgs.Empty)
            Assert.Equal("Skirt", modStructures.udtStyleText.UStyle)
            Assert.Equal(1, modStructures.udtStyle.WaistFit)
            Assert.True(c.optWaistFit1.Checked)
            Assert.False(c.optWaistFit3.Checked)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>The symbol names placed on a drawing.</summary>
    Private Shared Function SymbolNames(ByVal cad As CADEngine.NET.CADControl) As List(Of String)
        Dim oNames As New List(Of String)
        For h As Integer = 1 To cad.GetLastHandle()
            If cad.IsValid(h) AndAlso cad.GetSymbolName(h) <> "" Then oNames.Add(cad.GetSymbolName(h))
        Next
        Return oNames
    End Function

    ''' <summary>Men's Slacks with one front and two back waist darts: the back view shows two darts, the front view one.</summary>
    <Fact>
    Public Sub MenSlacksBackViewTakesTheBackDartCount()
        StartTests.StartUp(1)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnMFitGarments.PerformClick()
            Dim f As frmMSlopers = Forms.frmMSlopers
            Raise(f, "optStyleBtns", f.optStyle2, EventArgs.Empty)
            Assert.Equal("Slacks", modStructures.udtStyleText.UStyle)
            Raise(f, "optFrontDarts", f.optFWaistDarts1, EventArgs.Empty)
            Raise(f, "optBackDarts", f.optBWaistDarts2, EventArgs.Empty)
            Assert.Contains("WaistDart1", SymbolNames(f.CAD2))
            Assert.Contains("WaistDart2", SymbolNames(f.CAD3))
            Assert.DoesNotContain("WaistDart1", SymbolNames(f.CAD3))
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>A front crotch nudge on the women's Slacks writes its summary row with each div closed.</summary>
    <Fact>
    Public Sub WomenCrotchNudgeSummaryClosesItsDivs()
        StartTests.StartUp()
        Dim oDialogs As New List(Of String)
        Dim t As Timer = AnswerDialogs(oDialogs)
        Try
            Forms.frmWelcome.btnWFitGarments.PerformClick()
            Dim f As frmWSlopers = Forms.frmWSlopers
            Raise(f, "optStyleBtns", f.optStyle5, EventArgs.Empty)
            Assert.Equal("Slacks", modStructures.udtStyleText.UStyle)
            f.seFPantUpDown.UpButton()
            Dim sHTML As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents/HTML/Summary.htm"))
            Assert.Contains("Front Crotch Shape Up:", sHTML)
            Assert.Equal(Split(sHTML, "<div").Length, Split(sHTML, "</div>").Length)
            Assert.Equal("", String.Join(vbLf, oDialogs))
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
