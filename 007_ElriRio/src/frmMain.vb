Imports System.Reflection
Imports DevExpress.XtraEditors

Public Class frmMain
    Dim bIsLoading As Boolean = False

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle
            LoadMainControlArrays()

            ' The pattern pieces are drafted into CADPattern, the style sketch into CADFront and
            ' CADBack.
            gActiveCAD = CADPattern
            gsDrawFrontCAD = CADFront
            gsDrawBackCAD = CADBack
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' The style option controls that the navigation modules enable, read and reset, laid out
    ''' plainly in pnlOptions (one group for each control array) and joined to the control arrays.
    ''' </summary>
    Private Sub LoadMainControlArrays()
        Dim i As Integer
        Dim grp As FlowLayoutPanel
        grp = NewGroup("FNeckBtns")
        For i = 0 To 40
            FNeckBtns(i) = NewOption(grp, "FNeckBtns", i)
        Next
        grp = NewGroup("BNeckBtns")
        For i = 0 To 20
            BNeckBtns(i) = NewOption(grp, "BNeckBtns", i)
        Next
        grp = NewGroup("UClosureBtns")
        For i = 0 To 25
            UClosureBtns(i) = NewOption(grp, "UClosureBtns", i)
        Next
        grp = NewGroup("BClosureBtns")
        For i = 0 To 25
            BClosureBtns(i) = NewOption(grp, "BClosureBtns", i)
        Next
        grp = NewGroup("LClosureBtns")
        For i = 0 To 25
            LClosureBtns(i) = NewOption(grp, "LClosureBtns", i)
        Next
        grp = NewGroup("UFDartBtns")
        For i = 0 To 16
            UFDartBtns(i) = NewOption(grp, "UFDartBtns", i)
        Next
        grp = NewGroup("UBDartBtns")
        For i = 0 To 12
            UBDartBtns(i) = NewOption(grp, "UBDartBtns", i)
        Next
        grp = NewGroup("YokeStyleBtns")
        For i = 0 To 4
            YokeStyleBtns(i) = NewOption(grp, "YokeStyleBtns", i)
        Next
        grp = NewGroup("YokeSeamBtns")
        For i = 0 To 5
            YokeSeamBtns(i) = NewOption(grp, "YokeSeamBtns", i)
        Next
        grp = NewGroup("HemSweepBtns")
        For i = 0 To 5
            HemSweepBtns(i) = NewOption(grp, "HemSweepBtns", i)
        Next
        grp = NewGroup("DressSkirtBtns")
        For i = 0 To 25
            DressSkirtBtns(i) = NewOption(grp, "DressSkirtBtns", i)
        Next
        grp = NewGroup("FWaistShapeBtns")
        For i = 0 To 3
            FWaistShapeBtns(i) = NewOption(grp, "FWaistShapeBtns", i)
        Next
        grp = NewGroup("BWaistShapeBtns")
        For i = 0 To 3
            BWaistShapeBtns(i) = NewOption(grp, "BWaistShapeBtns", i)
        Next
        grp = NewGroup("LiningBtns")
        For i = 0 To 2
            LiningBtns(i) = NewOption(grp, "LiningBtns", i)
        Next
        grp = NewGroup("SkirtYokeBtns")
        For i = 0 To 7
            SkirtYokeBtns(i) = NewOption(grp, "SkirtYokeBtns", i)
        Next
        grp = NewGroup("SkirtFlounceBtns")
        For i = 0 To 5
            SkirtFlounceBtns(i) = NewOption(grp, "SkirtFlounceBtns", i)
        Next
        grp = NewGroup("InsetBtns")
        For i = 0 To 2
            InsetBtns(i) = NewOption(grp, "InsetBtns", i)
        Next
        grp = NewGroup("TierBtns")
        For i = 0 To 3
            TierBtns(i) = NewOption(grp, "TierBtns", i)
        Next
        grp = NewGroup("GoreBtns")
        For i = 0 To 2
            GoreBtns(i) = NewOption(grp, "GoreBtns", i)
        Next
        grp = NewGroup("WrapShapeBtns")
        For i = 0 To 6
            WrapShapeBtns(i) = NewOption(grp, "WrapShapeBtns", i)
        Next
        grp = NewGroup("WaistBtns")
        For i = 0 To 12
            WaistBtns(i) = NewOption(grp, "WaistBtns", i)
        Next
        grp = NewGroup("SleeveBtns")
        For i = 0 To 50
            SleeveBtns(i) = NewOption(grp, "SleeveBtns", i)
        Next
        grp = NewGroup("SleeveSeamBtns")
        For i = 0 To 10
            SleeveSeamBtns(i) = NewOption(grp, "SleeveSeamBtns", i)
        Next
        grp = NewGroup("SleeveHemShapeBtns")
        For i = 0 To 10
            SleeveHemShapeBtns(i) = NewOption(grp, "SleeveHemShapeBtns", i)
        Next
        grp = NewGroup("SleeveLengthBtns")
        For i = 0 To 4
            SleeveLengthBtns(i) = NewOption(grp, "SleeveLengthBtns", i)
        Next
        grp = NewGroup("SleeveCuffBtns")
        For i = 0 To 25
            SleeveCuffBtns(i) = NewOption(grp, "SleeveCuffBtns", i)
        Next
        grp = NewGroup("SleeveRaglanBtns")
        For i = 0 To 3
            SleeveRaglanBtns(i) = NewOption(grp, "SleeveRaglanBtns", i)
        Next
        grp = NewGroup("SleeveGodetBtns")
        For i = 0 To 3
            SleeveGodetBtns(i) = NewOption(grp, "SleeveGodetBtns", i)
        Next
        grp = NewGroup("SleevePlacketBtns")
        For i = 0 To 3
            SleevePlacketBtns(i) = NewOption(grp, "SleevePlacketBtns", i)
        Next
        grp = NewGroup("CollarBtns")
        For i = 0 To 46
            CollarBtns(i) = NewOption(grp, "CollarBtns", i)
        Next
        grp = NewGroup("CollarStyleBtns")
        For i = 0 To 23
            CollarStyleBtns(i) = NewOption(grp, "CollarStyleBtns", i)
        Next
        grp = NewGroup("CollarShawlBtns")
        For i = 0 To 4
            CollarShawlBtns(i) = NewOption(grp, "CollarShawlBtns", i)
        Next
        grp = NewGroup("CollarShawlNotchBtns")
        For i = 0 To 3
            CollarShawlNotchBtns(i) = NewOption(grp, "CollarShawlNotchBtns", i)
        Next
        grp = NewGroup("CollarRollBtns")
        For i = 0 To 4
            CollarRollBtns(i) = NewOption(grp, "CollarRollBtns", i)
        Next
        grp = NewGroup("LPockets")
        For i = 0 To 12
            LPockets(i) = NewOption(grp, "LPockets", i)
        Next
        grp = NewGroup("FTorsoDartBtns")
        For i = 0 To 5
            FTorsoDartBtns(i) = NewOption(grp, "FTorsoDartBtns", i)
        Next
        grp = NewGroup("BTorsoDartBtns")
        For i = 0 To 5
            BTorsoDartBtns(i) = NewOption(grp, "BTorsoDartBtns", i)
        Next
        grp = NewGroup("HemBtns")
        For i = 0 To 10
            HemBtns(i) = NewOption(grp, "HemBtns", i)
        Next
        grp = NewGroup("HemShapeBtns")
        For i = 0 To 10
            HemShapeBtns(i) = NewOption(grp, "HemShapeBtns", i)
        Next
        grp = NewGroup("GodetStyleBtns")
        For i = 0 To 3
            GodetStyleBtns(i) = NewOption(grp, "GodetStyleBtns", i)
        Next
        grp = NewGroup("TrainStyleBtns")
        For i = 0 To 3
            TrainStyleBtns(i) = NewOption(grp, "TrainStyleBtns", i)
        Next
        grp = NewGroup("TrainHemBtns")
        For i = 0 To 3
            TrainHemBtns(i) = NewOption(grp, "TrainHemBtns", i)
        Next
        grp = NewGroup("TrainWaistBtns")
        For i = 0 To 3
            TrainWaistBtns(i) = NewOption(grp, "TrainWaistBtns", i)
        Next
        grp = NewGroup("PanelStyleBtns")
        For i = 0 To 2
            PanelStyleBtns(i) = NewOption(grp, "PanelStyleBtns", i)
        Next
        grp = NewGroup("Settings")
        cmbFTorsoDartPosition = NewCombo(grp, "cmbFTorsoDartPosition")
        seBNeckLeftRight = NewSpin(grp, "seBNeckLeftRight")
        seBNeckUpDown = NewSpin(grp, "seBNeckUpDown")
        seFNeckLeftRight = NewSpin(grp, "seFNeckLeftRight")
        seFNeckUpDown = NewSpin(grp, "seFNeckUpDown")
        btnFNeckReset = NewButton(grp, "btnFNeckReset")
        btnBNeckReset = NewButton(grp, "btnBNeckReset")
        cmbFNeckDepth = NewCombo(grp, "cmbFNeckDepth")
        cmbBNeckDepth = NewCombo(grp, "cmbBNeckDepth")
        cmbNeckPoint = NewCombo(grp, "cmbNeckPoint")
        cmbNeckWidth = NewCombo(grp, "cmbNeckWidth")
        cmbButton = NewCombo(grp, "cmbButton")
        cmbShoulderDartPos = NewCombo(grp, "cmbShoulderDartPos")
        cmbFLDartLength = NewCombo(grp, "cmbFLDartLength")
        cmbBLDartLength = NewCombo(grp, "cmbBLDartLength")
        cmbFUDartLength = NewCombo(grp, "cmbFUDartLength")
        cmbBUDartLength = NewCombo(grp, "cmbBUDartLength")
        cmbFDartPosition = NewCombo(grp, "cmbFDartPosition")
        cmbBDartPosition = NewCombo(grp, "cmbBDartPosition")
        cmbBTorsoDartPosition = NewCombo(grp, "cmbBTorsoDartPosition")
        cmbShoulderLength = NewCombo(grp, "cmbShoulderLength")
        cmbFYokeDepth = NewCombo(grp, "cmbFYokeDepth")
        cmbBYokeDepth = NewCombo(grp, "cmbBYokeDepth")
        cmbLYokeDepth = NewCombo(grp, "cmbLYokeDepth")
        cmbCfWaistDepth = NewCombo(grp, "cmbCfWaistDepth")
        cmbCbWaistDepth = NewCombo(grp, "cmbCbWaistDepth")
        cmbHipDepth = NewCombo(grp, "cmbHipDepth")
        cmbKickPleat = NewCombo(grp, "cmbKickPleat")
        cmbSleeveHemCir = NewCombo(grp, "cmbSleeveHemCir")
        cmbSleeveCuffWidth = NewCombo(grp, "cmbSleeveCuffWidth")
        cmbSleeveCuffLength = NewCombo(grp, "cmbSleeveCuffLength")
        cmbSleeveLength = NewCombo(grp, "cmbSleeveLength")
        cmbSleeveHemWidth = NewCombo(grp, "cmbSleeveHemWidth")
        cmbSleeveGathers = NewCombo(grp, "cmbSleeveGathers")
        cmbSleeveFlare = NewCombo(grp, "cmbSleeveFlare")
        cmbSleeveElbowCir = NewCombo(grp, "cmbSleeveElbowCir")
        cmbSleeveElbowDepth = NewCombo(grp, "cmbSleeveElbowDepth")
        cmbSleevePleatWidth = NewCombo(grp, "cmbSleevePleatWidth")
        cmbCollarBandWidth = NewCombo(grp, "cmbCollarBandWidth")
        cmbCollarBandHeight = NewCombo(grp, "cmbCollarBandHeight")
        cmbCollar = NewCombo(grp, "cmbCollar")
        cmbCollarPoints = NewCombo(grp, "cmbCollarPoints")
        cmbCollarSpread = NewCombo(grp, "cmbCollarSpread")
        cmbNotchWidth = NewCombo(grp, "cmbNotchWidth")
        cmbNotchDepth = NewCombo(grp, "cmbNotchDepth")
        cmbSsMove = NewCombo(grp, "cmbSsMove")
        cmbCfDrop = NewCombo(grp, "cmbCfDrop")
        cmbCbDrop = NewCombo(grp, "cmbCbDrop")
        cmbSsDrop = NewCombo(grp, "cmbSsDrop")
        cmbLowWaist = NewCombo(grp, "cmbLowWaist")
        cmbPleatWidth = NewCombo(grp, "cmbPleatWidth")
        cmbSkirtGathers = NewCombo(grp, "cmbSkirtGathers")
        cmbGodetHeight = NewCombo(grp, "cmbGodetHeight")
        cmbGodetWidth = NewCombo(grp, "cmbGodetWidth")
        cmbRuffleWidth = NewCombo(grp, "cmbRuffleWidth")
        cmbRuffleGathers = NewCombo(grp, "cmbRuffleGathers")
        cmbTrainLength = NewCombo(grp, "cmbTrainLength")
        cmbFHemDepth = NewCombo(grp, "cmbFHemDepth")
        cmbHipEase = NewCombo(grp, "cmbHipEase")
        cmbYokeGathers = NewCombo(grp, "cmbYokeGathers")
        chkDetachableSleeve = NewCheck(grp, "chkDetachableSleeve")
        chkSleeveGusset = NewCheck(grp, "chkSleeveGusset")
        chkShoulderPlacket = NewCheck(grp, "chkShoulderPlacket")
        chkCfBoxPleat = NewCheck(grp, "chkCfBoxPleat")
        chkCbBoxPleat = NewCheck(grp, "chkCbBoxPleat")
        chkSfBoxPleat = NewCheck(grp, "chkSfBoxPleat")
        chkFKickPleat = NewCheck(grp, "chkFKickPleat")
        chkBKickPleat = NewCheck(grp, "chkBKickPleat")
        cmbHemWidth = NewCombo(grp, "cmbHemWidth")
        chkFYoke = NewCheck(grp, "chkFYoke")
        chkBYoke = NewCheck(grp, "chkBYoke")
        chkCollarBand = NewCheck(grp, "chkCollarBand")
        chkFWaistPleats = NewCheck(grp, "chkFWaistPleats")
        chkBWaistPleats = NewCheck(grp, "chkBWaistPleats")
        cmdCapReset = NewButton(grp, "cmdCapReset")
        cmdCapUp = NewButton(grp, "cmdCapUp")
        cmdCapDown = NewButton(grp, "cmdCapDown")
        cmbFlare = NewCombo(grp, "cmbFlare")
        cmbFlareDepth = NewCombo(grp, "cmbFlareDepth")
        cmbWaistband = NewCombo(grp, "cmbWaistband")
        cmbSleeveCapHeight = NewCombo(grp, "cmbSleeveCapHeight")
        cmbCfExtension = NewCombo(grp, "cmbCfExtension")
        cmbCbExtension = NewCombo(grp, "cmbCbExtension")
        For i = 0 To FNeckBtns.GetUpperBound(0)
            AddHandler FNeckBtns(i).CheckedChanged, AddressOf FNeckBtns_CheckedChanged
        Next
        For i = 0 To BNeckBtns.GetUpperBound(0)
            AddHandler BNeckBtns(i).CheckedChanged, AddressOf BNeckBtns_CheckedChanged
        Next
        For Each arr As CheckEdit() In {UClosureBtns, BClosureBtns, CollarBtns, SleeveBtns, SleeveSeamBtns, SleeveHemShapeBtns, SleeveCuffBtns, GoreBtns, HemSweepBtns, WaistBtns, SkirtYokeBtns}
            For Each opt As CheckEdit In arr
                AddHandler opt.CheckedChanged, AddressOf StyleBtns_CheckedChanged
            Next
        Next
    End Sub

    Private Function NewGroup(ByVal sName As String) As FlowLayoutPanel
        Dim grp As New FlowLayoutPanel With {.Name = "grp" & sName, .AutoSize = True, .BorderStyle = BorderStyle.FixedSingle}
        grp.Controls.Add(New Label With {.Text = sName, .AutoSize = True})
        pnlOptions.Controls.Add(grp)
        Return grp
    End Function

    ''' <summary>
    ''' An option button of a group: its Tag is its index in the control array.
    ''' </summary>
    Private Function NewOption(ByVal grp As FlowLayoutPanel, ByVal sName As String, ByVal i As Integer) As CheckEdit
        Dim opt As New CheckEdit With {.Name = sName & i, .Text = CStr(i), .Tag = i, .Width = 40}
        opt.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        opt.Properties.RadioGroupIndex = 1
        grp.Controls.Add(opt)
        Return opt
    End Function

    Private Function NewCheck(ByVal grp As FlowLayoutPanel, ByVal sName As String) As CheckEdit
        Dim chk As New CheckEdit With {.Name = sName, .Text = sName}
        grp.Controls.Add(chk)
        Return chk
    End Function

    Private Function NewCombo(ByVal grp As FlowLayoutPanel, ByVal sName As String) As ComboBoxEdit
        Dim cmb As New ComboBoxEdit With {.Name = sName, .Width = 80}
        grp.Controls.Add(cmb)
        Return cmb
    End Function

    Private Function NewButton(ByVal grp As FlowLayoutPanel, ByVal sName As String) As SimpleButton
        Dim btn As New SimpleButton With {.Name = sName, .Text = sName}
        grp.Controls.Add(btn)
        Return btn
    End Function

    Private Function NewSpin(ByVal grp As FlowLayoutPanel, ByVal sName As String) As SpinEdit
        Dim se As New SpinEdit With {.Name = sName, .Width = 60}
        grp.Controls.Add(se)
        Return se
    End Function

    ''' <summary>
    ''' A front neckline chosen: the back neckline, collars and closures follow it.
    ''' </summary>
    Private Sub FNeckBtns_CheckedChanged(sender As Object, e As EventArgs)
        Dim opt As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Or Not opt.Checked Then Exit Sub
        udtStyle.FNeckline = CInt(opt.Tag)
        SetFrontNeckStyles()
    End Sub

    ''' <summary>
    ''' A back neckline chosen.
    ''' </summary>
    Private Sub BNeckBtns_CheckedChanged(sender As Object, e As EventArgs)
        Dim opt As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Or Not opt.Checked Then Exit Sub
        udtStyle.BNeckline = CInt(opt.Tag)
        SetBackNeckStyles()
    End Sub

    ''' <summary>
    ''' An option chosen in a group whose rules the navigation modules keep: the style takes the
    ''' option's index, then that group's rules run.
    ''' </summary>
    Private Sub StyleBtns_CheckedChanged(sender As Object, e As EventArgs)
        Dim opt As CheckEdit = CType(sender, CheckEdit)
        If bIsLoading Or Not opt.Checked Then Exit Sub
        Dim i As Integer = CInt(opt.Tag)
        Try
            Select Case opt.Parent.Name
                Case "grpUClosureBtns" : udtStyle.UClosure = i : SetFrontClosureStyles()
                Case "grpBClosureBtns" : udtStyle.BClosure = i : SetBackClosureStyles()
                Case "grpCollarBtns" : udtStyle.CollarStyle = i : SetCollarStyles()
                Case "grpSleeveBtns" : udtStyle.SleeveStyle = i : SetSleeveStyles()
                Case "grpSleeveSeamBtns" : udtStyle.SleeveSeam = i : SetSleeveUnderarmStyles()
                Case "grpSleeveHemShapeBtns" : udtStyle.SleeveHemShape = i : SetSleeveHemShape()
                Case "grpSleeveCuffBtns" : udtStyle.SleeveCuff = i : SetSleeveCuffStyles()
                Case "grpGoreBtns" : udtStyle.NumGores = i : SetSkirtGores()
                Case "grpHemSweepBtns" : udtStyle.HemlineSweep = i : SetSkirtHemSweepOptions()
                Case "grpWaistBtns" : udtStyle.LWaist = i : SetSkirtWaistlineOptions()
                Case "grpSkirtYokeBtns" : udtStyle.LYoke = i : SetSkirtYokeOptions()
            End Select
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the factory fit defaults (and any saved for the chart) into the shell settings.
    ''' </summary>
    Private Sub btnFitDefaults_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitDefaults.ItemClick
        Try
            LoadFactoryFitDefaultsSettings()
            LoadShellDefaultSettings()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the bodice front and back edges for the chosen neckline and closures from the
    ''' measurements: the neck and shoulder points first, then the centre front and centre back.
    ''' </summary>
    Private Sub btnDraft_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDraft.ItemClick
        Dim BustAdj As Double = 0
        Dim FExtension As Double = 0
        Dim BExtension As Double = 0
        Dim HemAllowance As Double = 0
        Try
            gActiveCAD.ClearDrawing()

            CalcNeckline()
            BustCupAdjustment(BustAdj)
            CalcNeckShoulderPoints(BustAdj)
            GetExtensions(FExtension, BExtension)
            GetHemAllowance(HemAllowance)

            DrawCenterFront(0, BustAdj, udtSetting.FinLength, FExtension, HemAllowance, lyUFront, colUFront)
            DrawCenterBack(udtSetting.FinLength, HemAllowance, BExtension, lyUBack, colUBack)

            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the style sketch: the neckline extension and hemline treatment symbols on the front
    ''' view, the peplum darts, hemline treatment and train symbols on the back view.
    ''' </summary>
    Private Sub btnSketch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSketch.ItemClick
        Dim iLength As Integer = 0
        Try
            gsDrawFrontCAD.ClearDrawing()
            gsDrawBackCAD.ClearDrawing()

            PMBGetNecklineExtensionDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatment()

            If udtStyleText.UStyle = "Peplum" Then PMBGetPeplumBackDartsDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatmentBackDrawing()
            If udtStyle.TrainStyle > 0 Then PMBGetSkirtTrainBackDrawing(iLength)

            gsDrawFrontCAD.ZoomAllTool()
            gsDrawBackCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

End Class
