Imports System.Reflection
Imports System.Windows.Forms
Imports AltaTia

''' <summary>
''' Controls of the garment screens that take the user's pick into the style and redraw it: the
''' sleeve cap buttons, check boxes, options and lists of each screen, as the user clicks them.
''' </summary>
Public Class ScreenControlTests

    ''' <summary>Home on the sample chart of the garment's age, then the garment's screen.</summary>
    Private Shared Function OpenScreen(iGarment As Integer) As Form
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_" & If(iGarment = 13, "Infant", If(iGarment = 14, "Toddler", "Child")))
        Select Case iGarment
            Case 2 : oForms.frmWelcome.btnBlouses.PerformClick() : Return oForms.frmBlouses
            Case 3 : oForms.frmWelcome.btnDresses.PerformClick() : Return oForms.frmDresses
            Case 4 : oForms.frmWelcome.btnJackets.PerformClick() : Return oForms.frmJackets
            Case 5 : oForms.frmWelcome.btnJumpsuits.PerformClick() : Return oForms.frmJumpsuits
            Case 6 : oForms.frmWelcome.btnPants.PerformClick() : Return oForms.frmPants
            Case 8 : oForms.frmWelcome.btnSkirts.PerformClick() : Return oForms.frmSkirts
            Case 13 : oForms.frmWelcome.btnInfants.PerformClick() : Return oForms.frmInfants
            Case 14 : oForms.frmWelcome.btnToddlers.PerformClick() : Return oForms.frmToddlers
        End Select
        Return Nothing
    End Function

    Private Shared Function Field(frm As Form, sName As String) As Control
        Return CType(frm.GetType().GetField("_" & sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Control)
    End Function

    ''' <summary>A click on an option or button, as the mouse gives it.</summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The tab page holding a control, opened as the user opens it.</summary>
    Private Shared Sub OpenTab(c As Control)
        Dim page = c.Parent
        Do Until TypeOf page Is DevExpress.XtraTab.XtraTabPage
            page = page.Parent
        Loop
        CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
    End Sub

    ''' <summary>The summed length of every entity drawn in a CAD view.</summary>
    Private Shared Function DrawnLength(cad As CADEngine.NET.CADControl) As Double
        Dim h As Long, dLength, dSum As Double
        Dim bOK As Boolean = cad.First(h)
        While bOK
            If cad.EntityLength(h, dLength) Then dSum += dLength
            bOK = cad.Next(h)
        End While
        Return Math.Round(dSum, 3)
    End Function

    Private Shared Sub CloseAll(frm As Form)
        Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        frm.Dispose()
        Global.AltaTia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Unfitted (WaistFit 3 on 005's screens) bodices drop their side seam straight, as the ported routines
    ''' meant by 011's WaistFit 2: Dresses Sundress's back (it ran to -10, past the hip), Halter's front (bent
    ''' at the waist), the Jumpsuits Dolman back (slanted to the waist) and the Jumpsuits Waist Length pant front
    ''' (curved in from the hip to -6.5).
    ''' </summary>
    <Theory>
    <InlineData(3, "optStyle6,optBodLength1,optWaistFit3,optHemSweep1", 112, "-16.75,14 -16.75,0")>
    <InlineData(3, "optStyle7,optBodLength0,optWaistFit3,optHemSweep2", 100, "-6.756,5.833 -9.243,-13.85")>
    <InlineData(5, "optStyle8,optBodLength3,optWaistFit3", 104, "-40.563,2 -40.563,2.42")>
    <InlineData(5, "optStyle1,optBodLength1,optWaistFit3", 108, "-7.25,-5 -7.25,-9.8")>
    <InlineData(3, "optStyle7,optBodLength0,optWaistFit3,optBDarts1", 105, "-10.814,5.793 -10.814,0")>
    Public Sub UnfittedSideSeamRunsStraight(iGarment As Integer, sPicks As String, iLayer As Integer, sLine As String)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sPicks.Split(","c)
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim lstLines As New List(Of String)
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then
                lstLines.Add(Math.Round(x0, 3) & "," & Math.Round(y0, 3) & " " & Math.Round(x1, 3) & "," & Math.Round(y1, 3))
                lstLines.Add(Math.Round(x1, 3) & "," & Math.Round(y1, 3) & " " & Math.Round(x0, 3) & "," & Math.Round(y0, 3))
            End If
            bMore = cad.Next(h)
        Loop
        Assert.True(lstLines.Contains(sLine), "no side seam " & sLine & " on " & iLayer)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Saved Unfitted (WaistFit 3) jacket linings and Tie Top facings drop their side straight, as the ported
    ''' routines meant by 011's WaistFit 2: the Dolman lining front's waist at the arm depth's X, the lining
    ''' skirt back's hip below the side waist, the Peplum princess side front, the Tie Top back facing one
    ''' facing width deep (it ran to the waist). The Dolman lining front lies on 177 and its lining back on
    ''' 139 with the skirt back, whose side goes on from the back's side at the waist (they lay on 2 and 4,
    ''' the skirt back left apart on 139); the lining skirt front's side panel goes with the Lining Front on
    ''' 177, its dart leg running from the waist (it lay on 102 without the leg, the Lining Front open).
    ''' </summary>
    <Theory>
    <InlineData(4, "optStyle13,optLining2,optWaistFit3,optHemSweep1", 177, "-10,0 -9.75,2.167")>
    <InlineData(4, "optStyle13,optLining2,optWaistFit3,optHemSweep1", 139, "-40.6,0 -40.6,-4.8")>
    <InlineData(4, "optStyle13,optLining2,optWaistFit3,optHemSweep1", 177, "-5.562,0 -5.5,-2")>
    <InlineData(4, "optStyle12,optFDarts1,optLining2,optWaistFit3", 177, "-11.76,4.893 -11.76,0")>
    <InlineData(2, "optStyle24,optWaistFit3", 139, "-10.75,4.628 -10.75,3.628")>
    Public Sub UnfittedLiningAndFacingSidesRunStraight(iGarment As Integer, sPicks As String, iLayer As Integer, sLine As String)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sPicks.Split(","c)
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        modMenuItems.GarmentToolbars("tbSave")
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "AltaTia_facing_" & Guid.NewGuid().ToString("N") & ".las")
        modControlArrays.CADFacing.SaveLAS(sFile)
        Global.AltaTia.My.MyProject.Forms.frmSave.btnSave.PerformClick()
        Dim lstLines As New List(Of String)
        For Each f In File.ReadAllLines(sFile).Select(Function(s) s.Split(" "c)).Where(Function(e) e(0) = "E" AndAlso e(1) = "1" AndAlso e(2) = CStr(iLayer))
            Dim p = f.Skip(14).Take(4).Select(Function(v) Math.Round(Double.Parse(v, Globalization.CultureInfo.InvariantCulture), 3)).ToArray()
            lstLines.Add(p(0) & "," & p(1) & " " & p(2) & "," & p(3))
            lstLines.Add(p(2) & "," & p(3) & " " & p(0) & "," & p(1))
        Next
        Assert.True(lstLines.Contains(sLine), "no side " & sLine & " on " & iLayer)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants and Toddlers Tights and the Jumpsuits Bodysuit draw whole legs down to the hem: the
    ''' legs reach the hem, the crotch depth plus the pant length below the waist (they were
    ''' near-full circles, or crossing lines at the waist, with the hem ends left at the origin).
    ''' </summary>
    <Theory>
    <InlineData(6, "optStyle19")>
    <InlineData(14, "optStyle20")>
    <InlineData(5, "optStyle20")>
    Public Sub TightsAndBodysuitDrawWholeLegs(iGarment As Integer, sStyle As String)
        Dim frm = OpenScreen(iGarment)
        Dim opt = Field(frm, sStyle)
        OpenTab(opt)
        Click(opt)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dBottom As Double = Double.MaxValue
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then dBottom = Math.Min(dBottom, Math.Min(y0, y1))
            bMore = cad.Next(h)
        Loop
        ' The waist lies at Y 0; the hems at the crotch depth plus the pant length below it.
        Dim dHem As Double = modGlobals.gdCrotchDepth + modStructures.udtSetting.PantsFinLength
        Assert.True(dBottom <= -dHem, dBottom & " above " & -dHem)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' A Set In sleeve: Cap Up twice, Down once, then Reset; the cap ease steps 0.1, 0.2, 0.1, 0, the
    ''' cap difference (the Style Summary's Sleeve Cap Ease) and the drawn sleeve follow each click,
    ''' and Reset gives back the first draft.
    ''' </summary>
    <Theory>
    <InlineData(2)>
    <InlineData(14)>
    Public Sub CapButtonsStepTheSleeveCapEase(iGarment As Integer)
        Dim frm = OpenScreen(iGarment)
        Dim opt = Field(frm, "optSleeve2")
        OpenTab(opt)
        Click(opt)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dDiff As Double = modGlobals.gdCapDiff, dLength As Double = DrawnLength(cad)
        Dim lst As New List(Of Double)
        For Each sButton As String In {"cmdCapUp", "cmdCapUp", "cmdCapDown", "cmdCapReset"}
            CType(Field(frm, sButton), DevExpress.XtraEditors.SimpleButton).PerformClick()
            lst.Add(modStructures.udtSetting.SleeveCapEase)
            If sButton <> "cmdCapReset" Then
                Assert.True(modGlobals.gdCapDiff > dDiff, sButton & " " & modGlobals.gdCapDiff)
                Assert.NotEqual(dLength, DrawnLength(cad))
            End If
        Next
        Assert.Equal({0.1, 0.2, 0.1, 0.0}, lst.ToArray())
        Assert.Equal(dDiff, modGlobals.gdCapDiff)
        Assert.Equal(dLength, DrawnLength(cad))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Tops and Jackets Classic: Waistline Casing ticked draws the casing; Infants Shirt: Lapped
    ''' Shoulder ticked draws the lapped shoulder. Unticked, the first draft comes back.
    ''' </summary>
    <Theory>
    <InlineData(2, "chkCasing")>
    <InlineData(4, "chkCasing")>
    <InlineData(13, "chkLapShoulder")>
    Public Sub TickedDetailIsDrawn(iGarment As Integer, sBox As String)
        Dim frm = OpenScreen(iGarment)
        Dim chk = CType(Field(frm, sBox), DevExpress.XtraEditors.CheckEdit)
        OpenTab(chk)
        Assert.True(chk.Enabled)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dLength As Double = DrawnLength(cad)
        chk.Checked = True
        Assert.True(If(sBox = "chkCasing", modStructures.udtStyle.Casing, modStructures.udtStyle.LappedShoulder))
        Assert.NotEqual(dLength, DrawnLength(cad))
        chk.Checked = False
        Assert.Equal(dLength, DrawnLength(cad))
        CloseAll(frm)
    End Sub

    ''' <summary>The Style Summary page as its tab writes it, then the patterns shown again.</summary>
    Private Shared Function Summary(frm As Form) As String
        Dim tab = CType(Field(frm, "tabPatterns"), DevExpress.XtraTab.XtraTabControl)
        tab.SelectedTabPage = CType(Field(frm, "tabSummary"), DevExpress.XtraTab.XtraTabPage)
        tab.SelectedTabPage = tab.TabPages(0)
        Return File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm"))
    End Function

    ''' <summary>The pattern as the place of each entity it draws, the sketches as the symbols they place.</summary>
    Private Shared Function Drawings(frm As Form) As String
        Dim sb As New System.Text.StringBuilder
        For Each s As String In {"CAD1", "CAD2", "CAD3"}
            Dim cad = CType(Field(frm, s), CADEngine.NET.CADControl)
            Dim h As Long = -1, x0, y0, x1, y1 As Double
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                If s <> "CAD1" Then
                    sb.Append(" " & cad.GetSymbolName(h))
                ElseIf cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                    sb.Append(" " & Math.Round(x0, 3) & "," & Math.Round(y0, 3) & "," & Math.Round(x1, 3) & "," & Math.Round(y1, 3))
                End If
                bMore = cad.Next(h)
            Loop
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Options once left out of their group's handler (Pants styles and closures, Jackets' Front
    ''' Opening, Tie Front yokes, Footies, Mittens, the yoke skirts) and the leotard leg cuts and
    ''' toddler and infant skirts: after the style that offers them, one option of the group and then
    ''' the other is clicked; the pattern or the sketches change, and the second option's name shows
    ''' on the Style Summary where the summary lists its group.
    ''' </summary>
    <Theory>
    <InlineData(6, "", "optStyle22", "optStyle24", True)>
    <InlineData(6, "optWaist3", "optClosure15", "optClosure16", True)>
    <InlineData(4, "", "optClosure1", "optClosure17", True)>
    <InlineData(2, "chkFYoke", "optYokeStyle1", "optYokeStyle4", False)>
    <InlineData(3, "chkFYoke", "optYokeStyle1", "optYokeStyle4", False)>
    <InlineData(5, "chkFYoke", "optYokeStyle1", "optYokeStyle4", False)>
    <InlineData(14, "optStyle14", "optHem0", "optHem12", False)>
    <InlineData(13, "optStyle11", "optHem0", "optHem12", False)>
    <InlineData(14, "optSleeve2", "optSlvCuff1", "optSlvCuff20", True)>
    <InlineData(13, "optSleeve2", "optSlvCuff1", "optSlvCuff20", True)>
    <InlineData(14, "optStyle12,optSkirt3", "optSkirtYoke2", "optSkirtYoke1", False)>
    <InlineData(3, "optDressSkirt6", "optSkirtYoke2", "optSkirtYoke1", True)>
    <InlineData(5, "optStyle19", "optLeotardLegCut3", "optLeotardLegCut4", False)>
    <InlineData(14, "optStyle28", "optLeotardLegCut3", "optLeotardLegCut4", False)>
    <InlineData(14, "optStyle8", "optSkirt2", "optSkirt4", True)>
    <InlineData(13, "optStyle8", "optSkirt1", "optSkirt2", True)>
    Public Sub OptionTakesItsStyle(iGarment As Integer, sSetup As String, sFirst As String, sSecond As String, bOnSummary As Boolean)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sSetup.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim c = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(c)
            Assert.True(c.Enabled, sName)
            If sName.StartsWith("chk") Then c.Checked = True Else Click(c)
        Next
        Dim lst As New List(Of String)
        For Each sName In {sFirst, sSecond}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
            lst.Add(Summary(frm))
            lst.Add(Drawings(frm))
        Next
        If bOnSummary Then Assert.Contains(">" & CType(Field(frm, sSecond), Control).Text & "<", lst(2))
        Assert.NotEqual(lst(1), lst(3))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Applied Pockets: a pocket (slot 1) or flap (slot 5) picked on the Pocket tab shows on the Style
    ''' Summary and in the drafts (Pants and Skirts place it on the sketch), and a size typed into its
    ''' height or width box is taken into the summary and the draft.
    ''' </summary>
    <Theory>
    <InlineData(2, 1)>
    <InlineData(14, 5)>
    <InlineData(6, 1)>
    Public Sub PocketPickAndSizeReachTheDraft(iGarment As Integer, iSlot As Integer)
        Dim frm = OpenScreen(iGarment)
        OpenTab(modControlArrays.cmbPocket(iSlot))
        Dim lst As New List(Of String) From {Summary(frm), Drawings(frm)}
        modControlArrays.cmbPocket(iSlot).SelectedIndex = modControlArrays.cmbPocket(iSlot).Properties.Items.IndexOf("Pointed")
        lst.AddRange({Summary(frm), Drawings(frm)})
        Dim cmbSize = If(iSlot < 5, modControlArrays.cmbPocketHeight(iSlot), modControlArrays.cmbPocketWidth(iSlot))
        Assert.True(cmbSize.Enabled)
        cmbSize.Text = "9"
        lst.AddRange({Summary(frm), Drawings(frm)})
        Assert.Contains(">Pointed<", lst(2))
        Assert.NotEqual(lst(1), lst(3))
        Assert.Contains(">9<", lst(4))
        If iGarment <> 6 Then Assert.NotEqual(lst(3), lst(5))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Lists with no handler once: after the style that enables a list, a size picked from it is
    ''' taken into the draft (the torso dart moves, the sleeve, skirt, legs or panel take the size)
    ''' and, where the Style Summary lists the setting, into the summary.
    ''' </summary>
    <Theory>
    <InlineData(2, "optFTorsoDarts1", "cmbFTorsoDartPos", "2", False)>
    <InlineData(3, "", "cmbFTorsoDartPos", "2", False)>
    <InlineData(2, "optSleeve2,optUnderarmSeam5", "cmbSleeveElbow", "6", True)>
    <InlineData(2, "optSleeve2", "cmbSleeveHemCir", "13", False)>
    <InlineData(3, "optBodLength3,optFWaistStyle2", "cmbCfWaistDepth", "6", True)>
    <InlineData(3, "optBodLength3,optBWaistStyle2", "cmbCbWaistDepth", "6", True)>
    <InlineData(3, "optDressSkirt7", "cmbNumPleats", "6", True)>
    <InlineData(3, "optDressSkirt4", "cmbSkirtGathers", "5", True)>
    <InlineData(3, "optBodLength1", "cmbSkirtLength", "16", False)>
    <InlineData(6, "optStyle10", "cmbPanelWidth", "6", False)>
    <InlineData(8, "", "cmbSkirtLength", "16", False)>
    <InlineData(14, "", "cmbEase", "3.250", True)>
    <InlineData(14, "optStyle11", "cmbPantLength", "19", False)>
    <InlineData(14, "optStyle12,optSkirt1", "cmbSkirtLength", "16.5", False)>
    <InlineData(13, "optStyle11", "cmbPantLength", "13", True)>
    <InlineData(13, "optSleeve2", "cmbSleeveHemCir", "6", True)>
    Public Sub ListTakesItsSize(iGarment As Integer, sSetup As String, sList As String, sSize As String, bOnSummary As Boolean)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sSetup.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cmb = CType(Field(frm, sList), DevExpress.XtraEditors.ComboBoxEdit)
        OpenTab(cmb)
        Assert.True(cmb.Enabled)
        Dim lst As New List(Of String) From {Summary(frm), Drawings(frm)}
        Assert.NotEqual(-1, cmb.Properties.Items.IndexOf(sSize))
        cmb.SelectedIndex = cmb.Properties.Items.IndexOf(sSize)
        lst.AddRange({Summary(frm), Drawings(frm)})
        Assert.NotEqual(lst(1), lst(3))
        If bOnSummary Then Assert.NotEqual(lst(0), lst(2))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Options whose handler once named a rule its screen's style routine has under another name: after
    ''' the clicks (a check box ticked, an option clicked, the tab of the last control opened), the rule
    ''' has set the control it governs: a cuff opens the sleeve plackets, the Skirt tab offers the skirts
    ''' of the bodice length, a curved yoke clears the front styleline, trouser pleats keep two front
    ''' darts, a closure opens or shuts the button size, a collar its width, a cuff its length, a
    ''' jumpsuit with no waistline puts a Gathered pant style back to Classic, a skirt waistline moves a
    ''' closure it shuts to Back Zipper.
    ''' </summary>
    <Theory>
    <InlineData(2, "optSleeve2,optSlvCuff1", "optPlacket1.Enabled", True)>
    <InlineData(3, "", "optDressSkirt20.Enabled", False)>
    <InlineData(2, "optFDarts1,chkFYoke,optYokeStyle2", "optFDarts0.Checked", True)>
    <InlineData(4, "optSleeve2,optSlvCuff1", "optPlacket1.Enabled", True)>
    <InlineData(5, "optSleeve2,optSlvCuff1", "optPlacket1.Enabled", True)>
    <InlineData(5, "optBodLength3,optPStyle3,optBodLength0", "optPStyle1.Checked", True)>
    <InlineData(6, "optLDarts2", "optFWaistDarts0.Enabled", False)>
    <InlineData(14, "optClosure1", "cmbButton.Enabled", True)>
    <InlineData(14, "optCollar14", "cmbCollar.Enabled", True)>
    <InlineData(14, "optSleeve2,optSlvCuff1", "cmbSleeveCuffLength.Enabled", True)>
    <InlineData(13, "optClosure3", "cmbButton.Enabled", False)>
    <InlineData(13, "optCollar14", "cmbCollar.Enabled", True)>
    <InlineData(13, "optSleeve2,optSlvCuff1", "cmbSleeveCuffLength.Enabled", True)>
    <InlineData(8, "optClosure1,optWaist11", "optClosure4.Checked", True)>
    Public Sub OptionRunsItsRule(iGarment As Integer, sClicks As String, sCheck As String, bExpected As Boolean)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sClicks.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim c = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(c)
            Assert.True(c.Enabled, sName)
            If sName.StartsWith("chk") Then c.Checked = True Else Click(c)
        Next
        Dim sControl As String = sCheck.Split("."c)(0)
        OpenTab(Field(frm, sControl))
        Assert.Equal(bExpected, CBool(CallByName(Field(frm, sControl), sCheck.Split("."c)(1), CallType.Get)))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Shirt, Collar tab: each collar whose width the screen offers is drawn, and a width picked
    ''' from its list redraws it (the collar tab stayed empty for these collars).
    ''' </summary>
    <Theory>
    <InlineData("optCollar2")>
    <InlineData("optCollar13")>
    <InlineData("optCollar14")>
    <InlineData("optCollar15")>
    <InlineData("optCollar35")>
    Public Sub ToddlerCollarIsDrawnToItsWidth(sCollar As String)
        Dim frm = OpenScreen(14)
        Dim opt = Field(frm, sCollar)
        OpenTab(opt)
        Click(opt)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dLength As Double = DrawnLength(cad)
        Assert.True(dLength > 0, sCollar)
        Dim cmb = CType(Field(frm, "cmbCollar"), DevExpress.XtraEditors.ComboBoxEdit)
        Assert.True(cmb.Enabled)
        cmb.SelectedIndex = cmb.Properties.Items.IndexOf("1")
        Assert.NotEqual(dLength, DrawnLength(cad))
        CloseAll(frm)
    End Sub

    ''' <summary>The layers a CAD view draws on, in order; each pattern piece has a layer of its own.</summary>
    Private Shared Function Layers(cad As CADEngine.NET.CADControl) As String
        Dim lst As New SortedSet(Of Integer)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            lst.Add(cad.GetLayer(h))
            bMore = cad.Next(h)
        Loop
        Return String.Join(",", lst)
    End Function

    ''' <summary>
    ''' Tops Classic: a front or back yoke at the seam picked is drawn with the rest of its side, beside
    ''' the other side (the yoked side was left off): the front (layer 100), the back (104) and the
    ''' front or back yoke (131, 132). The other yoke box is ticked and cleared first.
    ''' </summary>
    <Theory>
    <InlineData("chkFYoke", "chkBYoke", "optYokeSeam1", "100,104,131")>
    <InlineData("chkFYoke", "chkBYoke", "optYokeSeam4", "100,104,131")>
    <InlineData("chkBYoke", "chkFYoke", "optYokeSeam1", "100,104,132")>
    Public Sub YokeIsDrawnWithItsSide(sYoke As String, sOther As String, sSeam As String, sLayers As String)
        Dim frm = OpenScreen(2)
        Dim chk = CType(Field(frm, sOther), DevExpress.XtraEditors.CheckEdit)
        chk.Checked = True
        chk.Checked = False
        CType(Field(frm, sYoke), DevExpress.XtraEditors.CheckEdit).Checked = True
        Click(Field(frm, sSeam))
        Assert.Equal(sLayers, Layers(CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' A fresh Tops or Jumpsuits screen shows the torso dart positions it drafts with in its Torso
    ''' Dart Position lists, as its other lists show their settings.
    ''' </summary>
    <Theory>
    <InlineData(2)>
    <InlineData(5)>
    Public Sub TorsoDartPositionsShowOnAFreshScreen(iGarment As Integer)
        Dim frm = OpenScreen(iGarment)
        Dim lst As New List(Of String)
        For Each d In {modStructures.udtSetting.FTorsoDartPosition, modStructures.udtSetting.BTorsoDartPosition}
            lst.Add(Math.Round(d * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString)
        Next
        Assert.DoesNotContain("0", lst)
        Assert.Equal(lst, {Field(frm, "cmbFTorsoDartPos").Text, Field(frm, "cmbBTorsoDartPos").Text})
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' The front and back stylelines of the Darts tab are drawn with their pieces: a princess seam
    ''' parts its side in two (front 100 and side front 102, back 104 and side back 105; Tops drew
    ''' neither seam, its styles matching the options by other numbers); an Armscye
    ''' Princess back takes its neckline dart to the back shoulder dart length of the fit defaults (at 0
    ''' the dart's points fell together and its lines had no place, so the view stayed empty); the
    ''' Tops and Jackets Kimono and Dolman backs lie on the back's layer (some of their lines were on
    ''' layer 0, apart from the back), and their Shoulder Princess side fronts, and the Dresses Dolman
    ''' and Kimono ones of Dress Length and the Jumpsuits ones, on the side front's (its shoulder and
    ''' princess lines were on the facing side front layer 177, left behind when the side front was
    ''' moved apart). Every line drawn has a place, and each piece is whole: its outline and its seam
    ''' allowance run round it with no loose end but at the hem or fold (the Dolman Shoulder Princess
    ''' front and back had no shoulder, and their side pieces' top line ran on to the neck); a
    ''' Jumpsuits side front of No Waistline meets its princess pant at the waist (the pant's side seam
    ''' began 0.75 inside an Unfitted bodice's, the Dolman and Kimono side fronts lay 1 apart from
    ''' theirs, and 0.11 at an Unfitted side waist, which their side bust dart moved); at Unfitted the
    ''' Classic front, back and side back meet their pants there too (they were open 0.75), and the
    ''' Toddlers Jumpsuit back its bodice (its seam allowance, iEnds 4, overlaps itself at the side
    ''' waist and centre, as the front's does), and the Jumpsuits Halter front and back (their side waist
    ''' was moved in 0.49 and 0.55 from the pant's). The Halter, which offers no
    ''' front styleline, is drawn with the front and back of the other styles (it lay on layers 3 and
    ''' 11, its skirt apart from its bodice) and its front has its armhole; its tie (for a neckline
    ''' other than the halter ones) lies on the straps layer 140 with its seam allowance; its Back
    ''' Shoulder Princess parts the back into a back and a side back (105) as the other styles do (the
    ''' plain back was drawn). With bHem, the Halter's hem allowance is joined at both ends, to the
    ''' fold and the front edge too (it ended there loose, the fold and front edge not drawn down to it;
    ''' on the Dresses Dress Length Back Shoulder Princess back the fold ran 0.625 past it).
    ''' No seam allowance runs below its piece's hem allowance: a centre piece left open at its fold and
    ''' at its hem (Tops Classic Back Shoulder Princess, Dresses Classic Front Shoulder Princess, Toddlers
    ''' Skirt Gored) had its allowance end on the line between those ends, down past the hem allowance.
    ''' Pants Culottes with
    ''' Full Elastic and Drawstring, and Toddlers Culottes with Full Elastic, have their front (108) and back
    ''' (112) closed at the top by the casing (the front had no waist line, and the back a plain one); with
    ''' Elastic Back the back has its waist line for the elastic waistband (its top was open), and Elastic
    ''' Front keeps its front's waist line. Toddlers Two Piece, Empire and Drop Waist Dress draw their Gored
    ''' and Straight skirt at the Straight and Flared sweep (no skirt at Straight; the Gored lay partly on
    ''' layer -1, without a place). Each piece has its seam allowance: the Dresses Drop Length skirt front
    ''' (Classic Straight and Flared, Gathered, Draped, 8 Gore Straight and Flared) lies on its skirt layers
    ''' 108 and 109 (it lay on the bodice's 100 and 102, its name and seam allowance asked of 108 and 109,
    ''' so it had none); the 10 Gore Straight front's panels lie each on its own layer 108, 109 and 110
    ''' (the centre and middle panels' seams and hems lay on the side panel's 110), and each front draws
    ''' its back, as 011's does: 112 (Classic, Gathered and Draped), 112 and 113 (8 Gore), 112, 113 and
    ''' 114 (10 Gore) (no back was drawn). Pants Tiered with its
    ''' Waistband and front dart has its front's waist start at the centre front (it started 0.41 beside it,
    ''' leaving the front and its allowance open).
    ''' Pants Sailor with a Tapered leg draws its back's side seam, inseam and hem (the back had none).
    ''' Pants Classic with a Tapered leg: with bHem, each skirt or pant piece has its hem allowance; the back's
    ''' (112) is 1 deep as the front's (it had none, its seam allowance running round its hem).
    ''' Dresses Waist Length Circle lies on the skirt front's 108 (it lay on layer 1); Eight Panel has its seam
    ''' allowance on 108 and its facing 129, and their names lie on them (on layers 1 to 7 and 0 to 4).
    ''' After Save or Print (tb...) the Dresses Skirt tab draws the skirt (the bodice was drawn: the
    ''' save's drafts left their component flag).
    ''' Dresses Empire Length Classic and Flounced draw their skirt front and back whole on 108 and 112 with
    ''' their allowance and names (they lay flat on y 0, with names, darts and Flounced's lines on layers 0 and 1).
    ''' </summary>
    <Theory>
    <InlineData(4, "optStyle1", "optFDarts0", "optBDarts2", "100,104,105")>
    <InlineData(2, "optStyle1", "optFDarts1", "optBDarts2", "100,102,104,105")>
    <InlineData(2, "optStyle22", "optFDarts0", "optBDarts0", "100,104")>
    <InlineData(4, "optStyle13", "optFDarts0", "optBDarts0", "100,104")>
    <InlineData(2, "optStyle22", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(2, "optStyle20", "optFDarts1", "optBDarts1", "100,102,104,105")>
    <InlineData(4, "optStyle15", "optFDarts1", "optBDarts1", "100,102,104,105")>
    <InlineData(4, "optStyle13", "optFDarts1", "optBDarts1", "100,102,104,105")>
    <InlineData(3, "optStyle8", "optFDarts1", "optBDarts1", "100,102,104,105")>
    <InlineData(3, "optStyle8,optBodLength0", "optFDarts1", "optBDarts1", "100,102,104,105")>
    <InlineData(3, "optStyle10,optBodLength0", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(2, "optStyle16", "optFNeck4", "optBDarts0", "100,104,140", 2, True)>
    <InlineData(3, "optStyle7,optBodLength0", "optFNeck4", "optBDarts0", "100,104,140", 2, True)>
    <InlineData(2, "optStyle16", "optFNeck1", "optBDarts0", "100,104", 2, True)>
    <InlineData(3, "optStyle7,optBodLength0", "optFNeck1", "optBDarts0", "100,104,140", 2, True)>
    <InlineData(6, "optStyle24,optClosure0", "optWaist7", "optWaist3", "108,112")>
    <InlineData(6, "optStyle24,optClosure0", "optWaist3", "optWaist10", "108,112")>
    <InlineData(6, "optStyle24", "optClosure0", "optWaist7", "108,112,135,136")>
    <InlineData(6, "optStyle24", "optClosure0", "optWaist4", "108,112,135,136")>
    <InlineData(14, "optStyle32", "optWaist1", "optWaist3", "108,112")>
    <InlineData(5, "optStyle8,optBodLength0,optWaistFit1", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(5, "optStyle8,optBodLength0", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(5, "optStyle9,optBodLength0", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(5, "optStyle1,optBodLength0", "optFDarts0", "optBDarts0", "100,104")>
    <InlineData(5, "optStyle1,optBodLength0", "optFDarts0", "optBDarts1", "100,104,105")>
    <InlineData(5, "optStyle5,optBodLength0", "optWaistFit3", "optBDarts0", "100,104,140")>
    <InlineData(5, "optStyle1,optBodLength1,optWaistFit3", "optPStyle2", "tbSave", "100,104,108,109,112,113")>
    <InlineData(14, "optStyle27", "optPantLength3", "optPantLength5", "100,104", 4)>
    <InlineData(2, "optStyle16", "optFNeck1", "optBDarts1", "100,104,105", 2, True)>
    <InlineData(3, "optStyle7,optBodLength0", "optFNeck4", "optBDarts1", "100,104,105,140", 2, True)>
    <InlineData(3, "optStyle7,optBodLength4", "optFNeck4", "optBDarts1", "100,104,105,140")>
    <InlineData(14, "optStyle8", "optSkirt4", "optHemSweep1", "100,104,108,109,112,113")>
    <InlineData(14, "optStyle30", "optSkirt4", "optHemSweep2", "100,104,108,109,112,113")>
    <InlineData(14, "optStyle36", "optSkirt1", "optHemSweep1", "100,104,108,112")>
    <InlineData(2, "optStyle1", "optFDarts0", "optBDarts1", "100,104,105")>
    <InlineData(3, "optStyle1,optBodLength0", "optFDarts1", "optBDarts0", "100,102,104")>
    <InlineData(14, "optStyle12", "optSkirt1", "optSkirt4", "108,109,112,113")>
    <InlineData(3, "optBodLength4", "optDressSkirt1", "optHemSweep1", "108,112", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt1", "optHemSweep2", "108,112", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt1", "optDressSkirt4", "108,112", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt1", "optDressSkirt17", "108,112", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt5", "optGores1", "108,109,112,113", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt5,optHemSweep2", "optGores1", "108,109,112,113", 2, True)>
    <InlineData(3, "optBodLength4", "optDressSkirt5", "optGores2", "108,109,110,112,113,114")>
    <InlineData(3, "optBodLength4", "optDressSkirt5,optHemSweep2", "optGores2", "108,109,110,112,113,114", 2, True)>
    <InlineData(3, "optStyle1,optBodLength1", "optDressSkirt5", "optGores2", "108,109,110,112,113,114", 2, True)>
    <InlineData(3, "optStyle1,optBodLength1", "optWaistFit1,optDressSkirt1", "optHemSweep3", "108,112", 2, True)>
    <InlineData(3, "optStyle1,optBodLength1", "optWaistFit1,optDressSkirt2", "optHemSweep1", "108,112", 2, True)>
    <InlineData(3, "optStyle1,optBodLength1", "optWaistFit1,optDressSkirt18", "optWrapShape2", "108,112,129")>
    <InlineData(3, "optStyle1,optBodLength1", "optWaistFit1", "optDressSkirt14", "108,109,112,129,139,142")>
    <InlineData(8, "optStyle1", "optHemSweep1", "optStyle13", "108,109,112,135")>
    <InlineData(3, "optStyle1,optBodLength1,optDressSkirt1,tbSave", "optDressSkirt5", "optGores2", "108,109,110,112,113,114", 2, True)>
    <InlineData(3, "optStyle1,optBodLength1,optDressSkirt1,tbPrint", "optDressSkirt5", "optGores2", "108,109,110,112,113,114", 2, True)>
    <InlineData(6, "optStyle6", "optWaist1", "optFWaistDarts1", "108,112,135")>
    <InlineData(6, "optStyle1", "optWaist1", "optFWaistDarts2", "108,112,135")>
    <InlineData(6, "optStyle13", "optWaist1", "optWaist3", "108,112", 4)>
    <InlineData(6, "optStyle17", "optPantLength5", "optLegCut2", "108,109,112,129,131,139")>
    <InlineData(6, "optStyle1", "optPantLength5", "optLegCut2", "108,112,135", 2, True)>
    <InlineData(3, "optBodLength0", "optBodLength1", "optDressSkirt3", "108")>
    <InlineData(3, "optBodLength1", "optDressSkirt15", "optDressSkirt15", "108,129")>
    <InlineData(3, "optBodLength3", "optWaistFit1,optDressSkirt1", "optHemSweep1", "108,112", 2, True)>
    <InlineData(3, "optBodLength3", "optWaistFit3,optDressSkirt1", "optHemSweep1", "108,112", 2, True)>
    <InlineData(3, "optBodLength3", "optDressSkirt16", "optFlounce2", "108,112,142")>
    <InlineData(3, "optBodLength3", "optDressSkirt4", "tbSave", "108,112", 2, True)>
    Public Sub StylelineIsDrawnWithItsPieces(iGarment As Integer, sStyle As String, sFront As String, sBack As String, sLayers As String, Optional iEnds As Integer = 2, Optional bHem As Boolean = False)
        Dim frm = OpenScreen(iGarment)
        For Each sName In (sStyle & "," & sFront & "," & sBack).Split(","c)
            If sName.StartsWith("tb") Then
                modMenuItems.GarmentToolbars(sName)
                If sName = "tbSave" Then Global.AltaTia.My.MyProject.Forms.frmSave.btnSave.PerformClick() Else Global.AltaTia.My.MyProject.Forms.frmPrint.btnDone.PerformClick()
                Continue For
            End If
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Assert.Equal(sLayers, Layers(cad))
        ' Each piece's outline, and its seam allowance, runs round it from hem to hem or fold to fold:
        ' a piece left open, or a line of it left apart, has more loose ends.
        For Each e In LooseEnds(cad, {modLayerConstants.colUFront, modLayerConstants.colUSFront, modLayerConstants.colUBack, modLayerConstants.colUSBack, modLayerConstants.colLFront, modLayerConstants.colLBack, modLayerConstants.colSeams})
            Assert.True(e.Value <= iEnds, "layer and colour " & e.Key & ": " & e.Value & " loose ends")
        Next
        ' The hem allowance's lowest line meets another line at both ends.
        Dim lstAll As New List(Of String), lstHem As New List(Of String), lstSeam As New List(Of String)
        Dim h As Long = -1, x0, y0 As Double, r, g, b As Integer
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            For i = 0 To If(cad.GetKind(h) = 1 Or cad.GetKind(h) = 8, 1, -1)
                cad.GetPoint(h, i, x0, y0)
                lstAll.Add(cad.GetLayer(h) & " " & Math.Round(x0, 2) & "," & Math.Round(y0, 2))
                If Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colHemline.ToArgb() Then lstHem.Add(lstAll.Last())
                If Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colSeams.ToArgb() Then lstSeam.Add(lstAll.Last())
            Next
            bMore = cad.Next(h)
        Loop
        For Each grp In lstHem.Where(Function(e) bHem).GroupBy(Function(e) e.Split(" "c)(0))
            Dim dLow As Double = grp.Min(Function(e) Val(e.Split(","c)(1)))
            For Each sEnd In grp.Where(Function(e) Val(e.Split(","c)(1)) = dLow)
                Assert.True(lstAll.Where(Function(e) e = sEnd).Count() >= 2, "hem allowance loose at " & sEnd)
            Next
        Next
        ' With bHem, each skirt or pant piece (108 to 115) has its hem allowance.
        For Each sLayer In sLayers.Split(","c).Where(Function(e) bHem AndAlso Val(e) >= 108 AndAlso Val(e) <= 115)
            Assert.True(lstHem.Any(Function(e) e.Split(" "c)(0) = sLayer), "no hem allowance on " & sLayer)
        Next
        ' Each piece has its seam allowance.
        For Each sLayer In sLayers.Split(","c)
            Assert.True(lstSeam.Any(Function(e) e.Split(" "c)(0) = sLayer), "no seam allowance on " & sLayer)
        Next
        ' The seam allowance stops at the hem allowance: none of it lies below the hem allowance's lowest line.
        For Each grp In lstHem.GroupBy(Function(e) e.Split(" "c)(0))
            Dim dLow As Double = grp.Min(Function(e) Val(e.Split(","c)(1)))
            Assert.True(lstSeam.Where(Function(e) e.Split(" "c)(0) = grp.Key).All(Function(e) Val(e.Split(","c)(1)) >= dLow), "seam allowance below the hem allowance on " & grp.Key)
        Next
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Dresses Sundress at Drop Length, drawn whole as at Dress Length, after a Jumpsuits Sundress: its centre
    ''' front and back run down to the dress's hem at -14, as its sides do (they stopped at the jumpsuit's
    ''' -HipDepth / 2, or at the waist on a fresh start: the lengths the last Sundress draft left).
    ''' </summary>
    ''' <summary>A belted peplum blouse's Style Summary shows the belt width picked in its Belt Width row.</summary>
    <Fact>
    Public Sub BeltedPeplumSummaryShowsTheBeltWidth()
        Dim frm = OpenScreen(2)
        For Each sName In {"optStyle29", "chkBeltFront"}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Click(opt)
        Next
        Dim cmb = CType(Field(frm, "cmbBeltWidth"), DevExpress.XtraEditors.ComboBoxEdit)
        cmb.SelectedIndex = cmb.Properties.Items.IndexOf("2")
        Dim sText = System.Text.RegularExpressions.Regex.Replace(Summary(frm), "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains("Belt Width: 2 ", sText)
        CloseAll(frm)
    End Sub

    <Fact>
    Public Sub SundressAtDropLengthRunsToItsHem()
        Dim frm = OpenScreen(5)
        Click(Field(frm, "optStyle6"))
        CloseAll(frm)
        frm = OpenScreen(3)
        For Each sName In {"optStyle6", "optBodLength4"}
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim lstLines As New List(Of String)
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then lstLines.Add(cad.GetLayer(h) & " " & x0 & "," & y0 & " " & x1 & "," & y1)
            bMore = cad.Next(h)
        Loop
        Assert.Contains("100 0,-14 0,7.08", lstLines)
        Assert.Contains("104 -18,7.08 -18,-14", lstLines)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Jumpsuits Coveralls: the centre back, as the centre front, stops at half the hip depth, where the
    ''' crotch curve of the slacks starts (it ran on to the full hip depth, past the back crotch).
    ''' </summary>
    <Fact>
    Public Sub CoverallsCentreBackStopsWhereTheCentreFrontDoes()
        Dim frm = OpenScreen(5)
        Click(Field(frm, "optStyle11"))
        Assert.Equal("Coveralls", modStructures.udtStyleText.UStyle)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        ' The centre front is the line at x = 0; the centre back, the leftmost upright back line from
        ' above the chest.
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim dCf As Double = 0, dCb As Double = 0, dCbX As Double = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) AndAlso Math.Abs(x0 - x1) < 0.001 Then
                If cad.GetLayer(h) = 100 AndAlso Math.Abs(x0) < 0.001 Then dCf = Math.Min(dCf, Math.Min(y0, y1))
                If cad.GetLayer(h) = 104 AndAlso Math.Max(y0, y1) > 5 AndAlso x0 < dCbX Then dCbX = x0 : dCb = Math.Min(y0, y1)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(-modStructures.udtSetting.HipDepth / 2, dCf, 3)
        Assert.Equal(dCf, dCb, 3)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Dresses Drop Length and Skirts Yoked: each skirt back piece (112 to 114) lies clear of every front
    ''' piece (108 to 110). The backs moved by the bodice back's offset: 10 Gore's 114 lay on 110, 8 Gore
    ''' Flared's 113 over 109, Flared's and Draped's 112 over 108.
    ''' </summary>
    <Theory>
    <InlineData(3, "optBodLength4,optDressSkirt5,optHemSweep1,optGores2")>
    <InlineData(3, "optBodLength4,optDressSkirt5,optHemSweep2,optGores1")>
    <InlineData(3, "optBodLength4,optDressSkirt5,optHemSweep2,optGores2")>
    <InlineData(3, "optBodLength4,optDressSkirt1,optHemSweep2")>
    <InlineData(3, "optBodLength4,optDressSkirt17")>
    <InlineData(8, "optStyle7,optSkirtYoke6")>
    Public Sub SkirtBacksLieClearOfTheFronts(iGarment As Integer, sPicks As String)
        Dim frm = OpenScreen(iGarment)
        For Each sName In sPicks.Split(","c)
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dLeft As New Dictionary(Of Integer, Double), dRight As New Dictionary(Of Integer, Double)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim l = cad.GetLayer(h)
            If l >= 108 AndAlso l <= 114 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                dLeft(l) = If(dLeft.ContainsKey(l), Math.Min(dLeft(l), x0), x0)
                dRight(l) = If(dRight.ContainsKey(l), Math.Max(dRight(l), x1), x1)
            End If
            bMore = cad.Next(h)
        Loop
        Dim sOver = ""
        For Each b In dLeft.Keys.Where(Function(k) k >= 112)
            For Each f In dLeft.Keys.Where(Function(k) k <= 110)
                If dLeft(b) < dRight(f) AndAlso dRight(b) > dLeft(f) Then sOver &= b & " over " & f & " by " & Math.Round(Math.Min(dRight(b), dRight(f)) - Math.Max(dLeft(b), dLeft(f)), 2) & "; "
            Next
        Next
        Assert.Equal("", sOver)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Skirts Classic (and Gored, 8 and 10 Gore, and Box Pleats) with the Flared sweep and a Waistband, at each
    ''' Skirt Length: the front's (108) and the back's (112) side seam (the side panels' for Gored) runs down to
    ''' the hem, ending within the hem's flare (0 to 2.5) above the centre hem at Y 0 (it was cut at the chart's FinLength, not the Skirt Length: at Mini it ran 4.8 below the
    ''' hem, at Midi it stopped 12.2 above it).
    ''' </summary>
    <Theory>
    <InlineData("optSkirtLength1")>
    <InlineData("optSkirtLength3")>
    <InlineData("optSkirtLength1", "optStyle4", "optGores1", "109,113")>
    <InlineData("optSkirtLength1", "optStyle4", "optGores2", "110,114")>
    <InlineData("optSkirtLength3", "optStyle26", "", "108,112")>
    Public Sub FlaredSkirtSideSeamReachesItsHem(sLength As String, Optional sStyle As String = "optStyle1", Optional sGores As String = "", Optional sLayers As String = "108,112")
        Dim frm = OpenScreen(8)
        For Each sName In {sStyle, "optHemSweep2", sGores, "optWaist1", sLength}.Where(Function(n) n <> "")
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer
        Dim dLow As New Dictionary(Of Integer, Double)
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            Dim iColor = Drawing.Color.FromArgb(r, g, b).ToArgb()
            If cad.GetKind(h) = 1 AndAlso Not {Drawing.Color.Black, Drawing.Color.DimGray, Drawing.Color.DarkGray, Drawing.Color.Red, Drawing.Color.Purple}.Any(Function(c) c.ToArgb() = iColor) Then
                cad.GetPoint(h, 0, x0, y0)
                cad.GetPoint(h, 1, x1, y1)
                If Math.Abs(x1 - x0) > 0.01 Then dLow(cad.GetLayer(h)) = Math.Min(If(dLow.ContainsKey(cad.GetLayer(h)), dLow(cad.GetLayer(h)), Double.MaxValue), Math.Min(y0, y1))
            End If
            bMore = cad.Next(h)
        Loop
        For Each iLayer In sLayers.Split(","c).Select(AddressOf Integer.Parse)
            Assert.True(dLow.ContainsKey(iLayer), "no side seam on " & iLayer)
            Assert.InRange(Math.Round(dLow(iLayer), 3), 0.0, 2.5)
        Next
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Dresses Drop Length Knife Pleats, at Mini: the pleated piece (108) is as long as the skirt from
    ''' the dropped waist to the Skirt Length's hem, and wider than half the hip (it was drawn flat, 0 long and
    ''' the pleats alone wide: the ported routine asked 011's garment numbers of a Dress).
    ''' </summary>
    <Fact>
    Public Sub KnifePleatedDropSkirtTakesTheSkirtsSize()
        Dim frm = OpenScreen(3)
        For Each sName In {"optBodLength4", "optDressSkirt7", "optSkirtLength1"}
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer
        Dim d() As Double = {Double.MaxValue, Double.MaxValue, Double.MinValue, Double.MinValue}
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) = 108 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colLFront.ToArgb() AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                d = {Math.Min(d(0), x0), Math.Min(d(1), y0), Math.Max(d(2), x1), Math.Max(d(3), y1)}
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(Math.Round(udtSetting.SkirtFinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist), 3), Math.Round(d(3) - d(1), 3))
        Assert.True(d(2) - d(0) > (udtMeas.HipCir + udtSetting.HipEase) / 2, "width " & (d(2) - d(0)))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Dresses Empire Length Knife Pleats at Mini: the pleated piece (108) hangs from the empire waist to the
    ''' Skirt Length's hem (it took the bodice's FinLength, the same length at every Skirt Length).
    ''' </summary>
    <Fact>
    Public Sub KnifePleatedEmpireSkirtTakesTheSkirtLength()
        Dim frm = OpenScreen(3)
        For Each sName In {"optBodLength3", "optDressSkirt7", "optSkirtLength1"}
            OpenTab(Field(frm, sName))
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1, dLow, dHigh As Double, r, g, b As Integer
        dLow = Double.MaxValue : dHigh = Double.MinValue
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) = 108 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colLFront.ToArgb() AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                dLow = Math.Min(dLow, y0) : dHigh = Math.Max(dHigh, y1)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(Math.Round(udtSetting.SkirtFinLength + udtSetting.RaiseWaist, 3), Math.Round(dHigh - dLow, 3))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' The loose ends of the lines of the given colours (the pieces' outlines and seam allowances) in a
    ''' CAD view, by layer and colour; every line drawn has a place.
    ''' </summary>
    Private Shared Function LooseEnds(cad As CADEngine.NET.CADControl, colors As Drawing.Color()) As SortedDictionary(Of String, Integer)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim r, g, b As Integer
        Dim lstColors = colors.Select(Function(c) c.ToArgb()).ToList()
        Dim ends As New Dictionary(Of String, Integer), heights As New Dictionary(Of String, Double())
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then Assert.False(Double.IsNaN(x0 + y0 + x1 + y1), "a line without a place")
            cad.GetColorRGB(h, r, g, b)
            If (cad.GetKind(h) = 1 Or cad.GetKind(h) = 8) AndAlso lstColors.Contains(Drawing.Color.FromArgb(r, g, b).ToArgb()) Then
                Dim sPiece As String = cad.GetLayer(h) & " " & r & "." & g & "." & b
                heights(sPiece) = If(heights.ContainsKey(sPiece), {Math.Min(heights(sPiece)(0), y0), Math.Max(heights(sPiece)(1), y1)}, {y0, y1})
                For i = 0 To 1
                    cad.GetPoint(h, i, x0, y0)
                    Dim sEnd As String = cad.GetLayer(h) & " " & r & "." & g & "." & b & " " & Math.Round(x0, 2) & "," & Math.Round(y0, 2)
                    ends(sEnd) = If(ends.ContainsKey(sEnd), ends(sEnd), 0) + 1
                Next
            End If
            bMore = cad.Next(h)
        Loop
        ' A piece open at its top (a waist without its line) has two loose ends in its upper half,
        ' neither level as at a hem nor one above the other as on a fold.
        Dim loose As New SortedDictionary(Of String, Integer)
        For Each grp In ends.Where(Function(e) e.Value Mod 2 = 1).GroupBy(Function(e) e.Key.Substring(0, e.Key.LastIndexOf(" ")))
            loose(grp.Key) = grp.Count()
            Dim pts = grp.Select(Function(e) e.Key.Substring(e.Key.LastIndexOf(" ") + 1).Split(","c).Select(Function(v) Val(v)).ToArray()).ToList()
            Assert.False(pts.Count = 2 AndAlso pts(0)(0) <> pts(1)(0) AndAlso pts(0)(1) <> pts(1)(1) AndAlso pts.All(Function(p) p(1) > heights(grp.Key).Average()), "layer and colour " & grp.Key & ": open at the top")
        Next
        Return loose
    End Function

    ''' <summary>The widths of the pieces of a CAD view (the lines of each layer, left to right), summed.</summary>
    Private Shared Function PieceWidths(cad As CADEngine.NET.CADControl) As Double
        Dim d As New Dictionary(Of Integer, Double())
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                Dim l As Integer = cad.GetLayer(h)
                d(l) = If(d.ContainsKey(l), {Math.Min(d(l)(0), x0), Math.Max(d(l)(1), x1)}, {x0, x1})
            End If
            bMore = cad.Next(h)
        Loop
        Return Math.Round(d.Values.Sum(Function(v) v(1) - v(0)), 3)
    End Function

    ''' <summary>
    ''' Pants Classic, Convertible, Puzzle and Boyfriend, Full Elastic, then Side Button: the front and
    ''' back take the side-button placket beside their side seam, 2 and 4 wide, up to the top of their
    ''' casing, and it closes the side above the hip: no piece's outline or seam allowance has a loose
    ''' end it had not before (Classic and Puzzle drew neither the casing nor the placket, and the
    ''' pattern did not change; Convertible drew no placket and left the casing's side open above the
    ''' waist, the Boyfriend front likewise, and its back had no casing).
    ''' </summary>
    <Theory>
    <InlineData("optStyle1")>
    <InlineData("optStyle7")>
    <InlineData("optStyle13")>
    <InlineData("optStyle23")>
    Public Sub SideButtonDrawsItsPlacket(sStyle As String)
        Dim frm = OpenScreen(6)
        For Each sName In {sStyle, "optWaist3"}
            Click(Field(frm, sName))
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim dWidths As Double = PieceWidths(cad)
        Dim colors = {modLayerConstants.colLFront, modLayerConstants.colLBack, modLayerConstants.colSeams}
        Dim loose = LooseEnds(cad, colors)
        Dim opt = CType(Field(frm, "optClosure15"), DevExpress.XtraEditors.CheckEdit)
        Assert.True(opt.Enabled)
        Click(opt)
        Assert.Equal(6.0, PieceWidths(cad) - dWidths)
        Assert.Equal(loose, LooseEnds(cad, colors))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Skirts Classic, Flared, Elastic Back, then No Closure: the back is drawn, every line in its place
    ''' (the side-button placket came with No Closure; measured from a casing this back has not, three
    ''' of its lines had no place and the view drew nothing). The elastic piece, the back of Elastic
    ''' Back (also with Back Zipper) and the front of Elastic Front, has its seam allowance (it had only
    ''' its hem allowance: its seam allowance was asked of layer 1 or 0, where no piece lies).
    ''' </summary>
    <Theory>
    <InlineData("optWaist4", "optClosure0", 112)>
    <InlineData("optWaist4", "optClosure4", 112)>
    <InlineData("optWaist7", "optClosure4", 108)>
    Public Sub NoClosureDrawsNoSideButtonPlacket(sWaist As String, sClosure As String, iElastic As Integer)
        Dim frm = OpenScreen(8)
        For Each sName In {"optStyle1", "optHemSweep2", sWaist, sClosure}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Assert.False(Double.IsNaN(PieceWidths(cad)), "a line without a place")
        Assert.Contains("112", Layers(cad).Split(","c))
        Dim h As Long = -1, r, g, b As Integer, nSeams As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) = iElastic AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colSeams.ToArgb() Then nSeams += 1
            bMore = cad.Next(h)
        Loop
        Assert.True(nSeams > 0, "no seam allowance on " & iElastic)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants Classic and Toddlers Jeans, Slim Cut, Side/Waist Drop 1: the back's knee shaping bends on its knee line, at both
    ''' ends (it bent 1 below it: its knee was taken without the drop).
    ''' </summary>
    <Theory>
    <InlineData(6, "optStyle1")>
    <InlineData(14, "optStyle13")>
    Public Sub BackKneeBendsOnItsKneeLineWithADrop(iGarment As Integer, sStyle As String)
        Dim frm = OpenScreen(iGarment)
        Click(Field(frm, sStyle))
        modStructures.udtSetting.SsDrop = 1
        Click(Field(frm, "optLegCut1"))
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0 As Double, r, g, b As Integer
        Dim lstKnee As New List(Of String), lstOutline As New List(Of String)
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            cad.GetColorRGB(h, r, g, b)
            Dim c = Drawing.Color.FromArgb(r, g, b).ToArgb()
            For i = 0 To If(cad.GetLayer(h) = 112 AndAlso cad.GetKind(h) = 1, 1, -1)
                cad.GetPoint(h, i, x0, y0)
                If c = modLayerConstants.colLBack.ToArgb() Then lstOutline.Add(Math.Round(x0, 3) & "," & Math.Round(y0, 3))
                If c = modGlobals.colMarking.ToArgb() Then lstKnee.Add(Math.Round(x0, 3) & "," & Math.Round(y0, 3))
            Next
            bMore = cad.Next(h)
        Loop
        ' the knee line is the marking across the leg: its two ends lie on one level, its width apart
        Dim dKneeWidth As Double = Math.Round(modGlobals.gdBKneeWidth, 3)
        Dim knee = lstKnee.Where(Function(e) lstKnee.Any(Function(o) o.Split(","c)(1) = e.Split(","c)(1) AndAlso Math.Round(Math.Abs(Val(o) - Val(e)), 3) = dKneeWidth)).ToList()
        Assert.Equal(2, knee.Count)
        Assert.Equal(String.Join(" ", knee), String.Join(" ", knee.Where(Function(e) lstOutline.Contains(e))))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants Tiered: the tier lines (markings) of the front and the back lie across their own leg,
    ''' within its outline (the back's were drawn where the back lay before it was moved beside the
    ''' front, two stray lines between the pieces).
    ''' </summary>
    <Fact>
    Public Sub TieredTiersLieOnTheirLeg()
        Dim frm = OpenScreen(6)
        Click(Field(frm, "optStyle6"))
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        For Each lay In {108, 112}
            Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer
            Dim lstOutline As New List(Of Double), lstMarks As New List(Of Double)
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                cad.GetColorRGB(h, r, g, b)
                If cad.GetLayer(h) = lay AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                    If Drawing.Color.FromArgb(r, g, b).ToArgb() = If(lay = 108, modLayerConstants.colLFront, modLayerConstants.colLBack).ToArgb() Then lstOutline.AddRange({x0, x1})
                    If cad.GetKind(h) = 1 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modGlobals.colMarking.ToArgb() Then lstMarks.AddRange({x0, x1})
                End If
                bMore = cad.Next(h)
            Loop
            ' the square marking the side hip stands 0.125 past the side seam
            For Each x In lstMarks
                Assert.InRange(x, lstOutline.Min() - 0.125, lstOutline.Max() + 0.125)
            Next
        Next
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Classic Pants, Straight leg: Footies draws the footie and its sole (layers 109, 113),
    ''' and a Foot Length of 3 then 1 shortens the footie; Ruffle draws its ruffle (142) and no footie
    ''' (the footie came with Ruffle, and Footies drew none).
    ''' </summary>
    <Theory>
    <InlineData("optHem12", "108,109,112,113")>
    <InlineData("optHem1", "108,112,142")>
    Public Sub HemFinishDrawsItsPieces(sHem As String, sLayers As String)
        Dim frm = OpenScreen(14)
        For Each sName In {"optStyle11", "optLegCut4", sHem}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Assert.Equal(sLayers, Layers(cad))
        Dim cmb = CType(Field(frm, "cmbFootLength"), DevExpress.XtraEditors.ComboBoxEdit)
        Assert.Equal(sHem = "optHem12", cmb.Enabled)
        If cmb.Enabled Then
            cmb.SelectedIndex = cmb.Properties.Items.IndexOf("3")
            Dim dLength As Double = DrawnLength(cad)
            cmb.SelectedIndex = cmb.Properties.Items.IndexOf("1")
            Assert.True(DrawnLength(cad) < dLength)
        End If
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Classic Pants and Culottes: each waist option draws its own waist. Waistband adds the
    ''' waistband (layer 135, 24.25 long), Ribbing the shorter ribbing band (21), and Full Elastic the
    ''' casing pieces with no band (Full Elastic drew the Elastic Back pieces with an elastic band, while
    ''' Waistband and Ribbing drew no band at all). The Skirt, Straight with the Flared sweep, likewise:
    ''' the front and back (108, 112) carry the casing, its fold marked at the waist, where there is no
    ''' band, with Full Elastic and Drawstring (Waistband drew a casing besides its band, Drawstring none).
    ''' </summary>
    <Theory>
    <InlineData("optStyle11", "optWaist1", 24.25)>
    <InlineData("optStyle11", "optWaist12", 21.0)>
    <InlineData("optStyle11", "optWaist3", 0.0)>
    <InlineData("optStyle32", "optWaist3", 0.0)>
    <InlineData("optStyle12,optSkirt1,optHemSweep2", "optWaist1", 24.25)>
    <InlineData("optStyle12,optSkirt1,optHemSweep2", "optWaist3", 0.0)>
    <InlineData("optStyle12,optSkirt1,optHemSweep2", "optWaist10", 0.0)>
    Public Sub ToddlerWaistDrawsItsBand(sStyle As String, sWaist As String, dBand As Double)
        Dim frm = OpenScreen(14)
        For Each sName In (sStyle & "," & sWaist).Split(","c)
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double, dLeft As Double = Double.MaxValue, dRight As Double = Double.MinValue, r, g, b As Integer
        Dim lstCasing As New SortedSet(Of Integer)
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = 135 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dLeft = Math.Min(dLeft, x0) : dRight = Math.Max(dRight, x1)
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) < 135 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) AndAlso y0 = y1 AndAlso x1 - x0 > 1 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modGlobals.colMarking.ToArgb() Then lstCasing.Add(cad.GetLayer(h))
            bMore = cad.Next(h)
        Loop
        Assert.Equal(dBand, Math.Round(Math.Max(dRight - dLeft, 0), 3))
        If sStyle.StartsWith("optStyle12") Then Assert.Equal(If(dBand = 0, "108,112", ""), String.Join(",", lstCasing))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Skirt, Straight and Gathered: the front and back lie on the skirt layers, the front
    ''' 108 and the back 112, each with its seam allowance (they were drawn on layer -1, their seam
    ''' allowance, name and layout asked of 108 and 112, and of 0 for the Gathered back), and a Skirt
    ''' Length of 14 then 18 lengthens the front by 4 or more (the Gathered skirt, and the Straight skirt's
    ''' Flared sweep, kept the bodice length), and the back is no wider than one and a half fronts (the
    ''' Flared back was a circle about four times the front's width).
    ''' Yoked, Gathered: the lower skirt (108) hangs from the yokes (131, 132) by the Skirt Length, with
    ''' its seam allowance (it was a sliver at the origin). Skirts Yoked, Straight and Gored (Flared
    ''' sweep): the lower skirt likewise (it kept the length of the first draft). Each lower skirt draws
    ''' its back beside it, as 011's does (112, and 113 for the Gored; none was drawn). Skirts Tiered: each
    ''' tier grows with the length below the yoke (the tiers kept one height, slivers on the chart).
    ''' </summary>
    <Theory>
    <InlineData("optSkirt1")>
    <InlineData("optSkirt6")>
    <InlineData("optSkirt1,optHemSweep2")>
    <InlineData("optSkirt3,optSkirtYoke1", "108,112,131,132")>
    <InlineData("optStyle7,optSkirtYoke1", "108,112,131,132,135", 8)>
    <InlineData("optStyle7,optSkirtYoke3,optHemSweep2", "108,109,112,113,131,132,135", 8)>
    <InlineData("optStyle15", "108,109,110,131,132,135", 8, 1)>
    Public Sub ToddlerSkirtTakesItsLengthAndLayers(sSkirt As String, Optional sLayers As String = "108,112", Optional iGarment As Integer = 14, Optional dGrow As Double = 4)
        Dim frm = OpenScreen(iGarment)
        For Each sName In (If(iGarment = 14, "optStyle12,", "") & sSkirt).Split(","c)
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim cmb = CType(Field(frm, "cmbSkirtLength"), DevExpress.XtraEditors.ComboBoxEdit)
        OpenTab(cmb)
        Dim lst As New List(Of Double)
        For Each sLength In {"14", "18"}
            cmb.SelectedIndex = cmb.Properties.Items.IndexOf(sLength)
            Assert.Equal(sLayers, Layers(cad))
            Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer
            Dim dTop As Double = Double.MinValue, dBottom As Double = Double.MaxValue, dLeft As Double = Double.MaxValue, dRight As Double = Double.MinValue
            Dim lstSeams As New SortedSet(Of Integer)
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                cad.GetColorRGB(h, r, g, b)
                If Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colSeams.ToArgb() Then lstSeams.Add(cad.GetLayer(h))
                If cad.GetLayer(h) = 108 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dTop = Math.Max(dTop, y1) : dBottom = Math.Min(dBottom, y0) : dLeft = Math.Min(dLeft, x0) : dRight = Math.Max(dRight, x1)
                bMore = cad.Next(h)
            Loop
            Assert.Equal(sLayers, String.Join(",", lstSeams))
            If sLayers = "108,112" Then Assert.True(PieceWidths(cad) <= 2.5 * (dRight - dLeft), "front " & (dRight - dLeft) & ", both " & PieceWidths(cad))
            lst.Add(dTop - dBottom)
        Next
        Assert.True(lst(1) - lst(0) >= dGrow, lst(0) & " then " & lst(1))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Skirts, opened fresh: the Skirt Length checked is the one the first draft takes, so clicking
    ''' it leaves the draft as it is (Mini showed checked while the Tiered tiers had the Knee heights).
    ''' </summary>
    <Theory>
    <InlineData("optStyle15")>
    Public Sub FreshSkirtsScreenShowsItsLength(sStyle As String)
        Dim frm = OpenScreen(8)
        Click(Field(frm, sStyle))
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim lst As New List(Of Double)
        For i = 0 To 1
            Dim h As Long = -1, x0, y0, x1, y1 As Double, dTop As Double = Double.MinValue, dBottom As Double = Double.MaxValue
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                If cad.GetLayer(h) = 108 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dTop = Math.Max(dTop, y1) : dBottom = Math.Min(dBottom, y0)
                bMore = cad.Next(h)
            Loop
            lst.Add(Math.Round(dTop - dBottom, 3))
            Dim opt = Enumerable.Range(1, 5).Select(Function(n) CType(Field(frm, "optSkirtLength" & n), DevExpress.XtraEditors.CheckEdit)).Single(Function(o) o.Checked)
            OpenTab(opt)
            Click(opt)
        Next
        ' (a length click also sets the yoke 0.055 deeper: the tier stands within 0.1)
        Assert.InRange(lst(0), lst(1) - 0.1, lst(1) + 0.1)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Empire and Drop Waist Dress: the Gored skirt's front (108) runs from the dress's waist
    ''' line to the hem as the Straight skirt's does (it hung the whole dress length from any waist).
    ''' </summary>
    <Theory>
    <InlineData("optStyle30")>
    <InlineData("optStyle36")>
    Public Sub ToddlerDressGoredSkirtIsAsLongAsTheStraight(sStyle As String)
        Dim frm = OpenScreen(14)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim lst As New List(Of Double)
        For Each sName In {sStyle, "optSkirt1", "optSkirt4"}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Click(opt)
            Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer, dTop As Double = Double.MinValue, dBottom As Double = Double.MaxValue
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                cad.GetColorRGB(h, r, g, b)
                If cad.GetLayer(h) = 108 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modLayerConstants.colLFront.ToArgb() AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dTop = Math.Max(dTop, y1) : dBottom = Math.Min(dBottom, y0)
                bMore = cad.Next(h)
            Loop
            lst.Add(Math.Round(dTop - dBottom, 3))
        Next
        Assert.Equal(lst(1), lst(2))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Dresses Waist Length, Unfitted: a 10 Gore front drafted straight after Knife Pleats has its middle
    ''' (109) and side (110) panels as wide as after 8 Gore (the draft kept the side waist the Knife
    ''' Pleats had left, 6.625 for -6.625: 109 ran 11.56 wide past the centre front and 110 lay inside
    ''' the front).
    ''' </summary>
    <Fact>
    Public Sub TenGorePanelsKeepTheirWidthAfterAnotherSkirt()
        Dim frm = OpenScreen(3)
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim lst As New List(Of String)
        For Each sName In {"optStyle1", "optBodLength1", "optWaistFit3", "optDressSkirt5", "optGores2", "optDressSkirt7", "optDressSkirt5"}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Click(opt)
            Dim sWidths As String = ""
            For Each iLayer In {109, 110}
                Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer, dLeft As Double = Double.MaxValue, dRight As Double = Double.MinValue
                Dim bMore As Boolean = cad.First(h)
                Do While bMore
                    cad.GetColorRGB(h, r, g, b)
                    If cad.GetLayer(h) = iLayer AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = If(iLayer = 109, modLayerConstants.colLSFront, modLayerConstants.colLSSFront).ToArgb() AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dLeft = Math.Min(dLeft, x0) : dRight = Math.Max(dRight, x1)
                    bMore = cad.Next(h)
                Loop
                sWidths &= iLayer & " " & Math.Round(dRight - dLeft, 3) & " "
            Next
            lst.Add(sWidths)
        Next
        Assert.Equal(lst(4), lst(6))
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants Culottes, Zipper Fly: the front (layer 108) takes the cut-on fly, its waist line 1.5 wide
    ''' beside the centre front (no fly was drawn); Front Zipper draws no fly, as on the other styles.
    ''' </summary>
    <Theory>
    <InlineData("optClosure9", True)>
    <InlineData("optClosure3", False)>
    Public Sub ZipperFlyDrawsTheCulottesFly(sClosure As String, bFly As Boolean)
        Dim frm = OpenScreen(6)
        For Each sName In {"optStyle24", "optWaist1", sClosure}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Dim cad = CType(Field(frm, "CAD1"), CADEngine.NET.CADControl)
        Dim h As Long = -1, x0, y0, x1, y1 As Double, bFound As Boolean = False
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = 108 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) AndAlso Math.Round(x1 - x0, 3) = 1.5 AndAlso y1 = y0 Then bFound = True
            bMore = cad.Next(h)
        Loop
        Assert.Equal(bFly, bFound)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants Culottes, Facing, then Side Zipper: the waistline stays Facing (the closure put it back
    ''' to Waistband).
    ''' </summary>
    <Fact>
    Public Sub ClosureKeepsThePickedWaistline()
        Dim frm = OpenScreen(6)
        For Each sName In {"optStyle24", "optWaist2", "optClosure5"}
            Dim opt = CType(Field(frm, sName), DevExpress.XtraEditors.CheckEdit)
            OpenTab(opt)
            Assert.True(opt.Enabled, sName)
            Click(opt)
        Next
        Assert.Equal(2, modStructures.udtStyle.LWaist)
        Assert.Equal("Facing", modStructures.udtStyleText.LWaistline)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Pants Convertible offers no length option (the hemline step turned the Capri and Pant lengths
    ''' back on).
    ''' </summary>
    <Fact>
    Public Sub ConvertibleOffersNoLengthOption()
        Dim frm = OpenScreen(6)
        Click(Field(frm, "optStyle7"))
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 1 To 5
            sb.Append(If(Field(frm, "optPantLength" & i).Enabled, "1", "0"))
        Next
        Assert.Equal("00000", sb.ToString)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Toddlers Sweatshirt: its box pleat boxes stay open, as on the Tee Shirt (the name was spelled
    ''' "Sweat Shirt", so both boxes were closed and cleared).
    ''' </summary>
    <Fact>
    Public Sub ToddlerSweatshirtKeepsItsBoxPleats()
        Dim frm = OpenScreen(14)
        Click(Field(frm, "optStyle22"))
        Assert.Equal("Sweatshirt", modStructures.udtStyleText.UStyle)
        Assert.True(Field(frm, "chkCfBoxPleat").Enabled Or Field(frm, "chkCbBoxPleat").Enabled)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Swimwear, High Cut leg, then the Princess styleline: the leg stays High Cut (any leg was put
    ''' back to Hip Cut, though only Little Boy is not offered with it).
    ''' </summary>
    <Fact>
    Public Sub SwimwearPrincessKeepsTheChosenLegCut()
        JobTests.OpenChart("Cameo_Sample_Client_Child").frmWelcome.btnSwimwear.PerformClick()
        Dim frm = Global.AltaTia.My.MyProject.Forms.frmSwimwear
        Click(frm.optLegCut3)
        Click(frm.optStyleline2)
        Assert.Equal(2, modStructures.udtStyle.Styleline)
        Assert.Equal(3, modStructures.udtStyle.LeotardLegStyle)
        Assert.True(frm.optLegCut3.Checked)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' Skirts with the overlay and a centre front drop: drafting again leaves the stored low waist
    ''' as it was (each draft added the drop's waist change to it, so the waist grew every time).
    ''' </summary>
    <Fact>
    Public Sub SkirtOverlayLeavesTheLowWaistAsStored()
        Dim frm = OpenScreen(8)
        Dim bShown As Boolean = modStructures.udtGlobal.ShowSloper
        If Not bShown Then modMenuItems.GarmentToolbars("tbSloper")
        modDefaultsStructures.udtShell.CfDrop = 0.5
        Click(Field(frm, "optStyle1"))
        Dim dLowWaist As Double = modDefaultsStructures.udtShell.LowWaist
        Click(Field(frm, "optStyle1"))
        Dim dAfter As Double = modDefaultsStructures.udtShell.LowWaist
        modDefaultsStructures.udtShell.CfDrop = 0
        If Not bShown Then modMenuItems.GarmentToolbars("tbSloper")
        Assert.Equal(dLowWaist, dAfter)
        CloseAll(frm)
    End Sub

    ''' <summary>
    ''' The Defaults screen's fourth pant cut (Culotte Cut), which neither the Jumpsuits nor the Pants screen
    ''' offers: the screen loads it without checking its Culottes style button, so the style it drafts stays
    ''' checked.
    ''' </summary>
    <Theory>
    <InlineData(5, "optPStyle1", "optPStyle4")>
    <InlineData(6, "optStyle1", "optStyle24")>
    Public Sub CulotteCutDefaultLeavesThePantStyleChecked(iGarment As Integer, sStyle As String, sCulottes As String)
        Dim frm = OpenScreen(iGarment)
        Dim iCut = modDefaultsStructures.udtDefault.PantCrotchCut
        Click(Field(frm, sStyle))
        modDefaultsStructures.udtDefault.PantCrotchCut = 4
        modDesignDefaultSaveGlobals.SetNewDesignGlobals()
        If iGarment = 5 Then modLoadControls.LoadJumpsuitControls() Else modLoadControls.LoadPantControls()
        modDefaultsStructures.udtDefault.PantCrotchCut = iCut
        Assert.True(CType(Field(frm, sStyle), DevExpress.XtraEditors.CheckEdit).Checked)
        Assert.False(CType(Field(frm, sCulottes), DevExpress.XtraEditors.CheckEdit).Checked)
        CloseAll(frm)
    End Sub

End Class
