' Sets up the men's sloper form and handles its resize, selection, tab, style-option and
' crotch-reset events. Load does its full setup only when gbHideForm is false. It points the
' shared CAD globals at the form's three drawing controls and loads the control arrays and
' defaults. Unless a saved style is being loaded, it resets the settings and style to a fresh
' shirt sloper, then enables controls and draws through UpdateStyle. bIsLoading stays true across
' that setup so the reset buttons return without redrawing, and every other handler changes the
' shared udtSetting or udtStyle records before calling UpdateStyle.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public Class frmMSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmMSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is true all setup is skipped, but the window sizing and zoom
            ' requests below still run, and the flag is cleared so the next load does the full
            ' setup.
            If Not gbHideForm Then

                ' While this is true, both crotch reset handlers return at once instead of
                ' redrawing.
                bIsLoading = True
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                gbPatternsSaved = False

                'set global pointers
                gActiveCAD = Me.CAD1
                ' These globals are assigned first, ahead of every loading and drawing call below;
                ' CAD2 takes the front drawing and CAD3 the back.
                gsDrawFrontCAD = Me.CAD2
                gsDrawBackCAD = Me.CAD3
                gsFormFlag = Me.Name
                giGarmentType = 1
                giComponentFlag = 1
                gsPrevFormLoadedFlag = "frmMSlopers"


                ' A zero length is the only case given the 3.0 fallback, so any nonzero value
                ' already in the settings is kept.
                If (udtSetting.BShoulderDartLength = 0) Then 'Changed code so backshoulder dart length is retained when switching garment components. 
                    udtSetting.BShoulderDartLength = 3.0#
                End If


                Call LoadMSloperControlArrays()

                ' Factory defaults load first, and for a fresh sloper the fit and design records
                ' load after them and overwrite them, before stretch reduction and the combo boxes
                ' are filled.
                Call LoadMenFactoryDefaultSettings()
                ' A fresh sloper takes its fit and design defaults into the settings, as the women's screen does.
                If gbLoadStyle = False Then
                    Call LoadFitDefaultsRecord(eGarmentType.Man)
                    Call LoadDesignDefaultsRecord(eGarmentType.Man)
                End If
                Call GetStretchReduction()
                Call LoadMenSloperComboBoxes()

                ' With gbLoadStyle true this whole block is skipped, so the values of a loaded
                ' style survive.
                If gbLoadStyle = False Then 'can comment this if you want to test current load style

                    udtSetting.SSMove = 0
                    udtSetting.CfDrop = 0
                    udtSetting.CbDrop = 0
                    udtSetting.SsDrop = 0
                    udtSetting.FCrotchHeight = 0
                    udtSetting.BCrotchHeight = 0
                    udtSetting.FCrotchWidth = 0
                    udtSetting.BCrotchWidth = 0
                    udtSetting.FCrotchExt = 0
                    udtSetting.BCrotchExt = 0

                    udtStyle.UStyle = 1
                    udtStyle.UClosure = 3
                    udtStyle.LClosure = 3
                    udtStyle.FNeckline = 1
                    udtStyle.BNeckline = 1
                    udtStyle.FDarts = 0
                    udtStyle.BDarts = 1
                    udtSetting.DartWidth = 0.5
                    udtStyle.LWaist = 1
                    ' The waist fit of a fresh start, not the one a women's style leaves.
                    udtStyle.WaistFit = 0
                    udtSetting.ShoulderLength = 0
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1

                    udtSetting.SleeveCapHeight = 0
                    giArmPieceType = 1
                    giPantPieceType = 1
                    giNeckPieceType = 1

                    udtStyle.LeotardLegStyle = 1
                    udtStyle.LStyle = 1
                    udtStyle.HemlineSweep = 1
                    udtStyle.HemShape = 1
                    udtStyle.LeotardLegStyle = 1
                    udtStyle.CrotchPanel = True

                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyle.SleeveHemShape = 1
                    udtStyle.ArmholeType = 1

                    udtStyleText.UStyle = "Shirt"
                    udtStyleText.UClosure = "Front Zipper"
                    udtStyleText.FNeckline = "Jewel"
                    udtStyleText.BNeckline = "Jewel"
                    udtStyleText.FDarts = "Waist Darts"
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyleText.SleeveHemShape = "Straight"
                    udtStyleText.LClosure = "Back Zipper"
                    udtStyleText.StretchFactor = "No Stretch"
                    udtStyleText.BDarts = "Shoulder"

                End If

                ' The style's rules run once the style is set, as a style click runs them.
                Call EnableSloperControls()

                gbArmholeFlag = False
                gbCrotchToolFlag = False


                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName
                ' Both preview canvases are cleared and purged before the symbol definitions are
                ' loaded, so symbols from an earlier drawing do not linger.
                Me.CAD2.ClearDrawing()
                Me.CAD2.PurgeErased()
                Me.CAD2.UnloadUnusedSymbolDefinitions()
                Me.CAD3.ClearDrawing()
                Me.CAD3.PurgeErased()
                Me.CAD3.UnloadUnusedSymbolDefinitions()
                ' Both preview canvases load their symbols from the same file, built from the
                ' drawings folder, the fixed name and the drawings extension.
                Dim sDXFileName As String = gsDrawingsPath & "MenSloperSymbols" & gsDrawingsExt
                Dim bRetVal As Boolean
                bRetVal = Me.CAD2.LoadDXFDefs(sDXFileName)
                bRetVal = Me.CAD3.LoadDXFDefs(sDXFileName)


                ' CAD1 keeps preview mode off, while CAD2 and CAD3 are switched into preview mode
                ' below.
                Me.CAD1.SetConstructionPoint(False)
                Me.CAD1.SetHandlePoint(False)
                Me.CAD1.SetPreviewMode(False)
                Me.CAD1.ShowScrollBars(False)

                Me.CAD2.SetConstructionPoint(False)
                Me.CAD2.SetHandlePoint(False)
                Me.CAD2.SetPreviewMode(True)
                Me.CAD2.ShowScrollBars(False)
                '=============================================================================
                Me.CAD3.SetConstructionPoint(False)
                Me.CAD3.SetHandlePoint(False)
                Me.CAD3.SetPreviewMode(True)
                Me.CAD3.ShowScrollBars(False)

                Call UpdateStyle()

                bIsLoading = False

            End If

            ' Only displays narrower than 1200 are affected: a width of 1024 gives a maximized
            ' window without a control box, while 1280 keeps the form's own size.
            If udtDisplay.Width < 1200 Then
                Me.WindowState = FormWindowState.Maximized
                Me.ControlBox = False
            End If

            frmMain.Cursor = Cursors.Default
            gbHideForm = False
            ' Each canvas asks for a zoom-all with a delay of 50, the same request that Resize
            ' makes.
            Me.CAD1.DelayZoomAllTool(50)
            Me.CAD2.DelayZoomAllTool(50)
            Me.CAD3.DelayZoomAllTool(50)

        Catch ex As Exception

            ' The cursor is restored here too, because the reset above is never reached when setup
            ' throws.
            frmMain.Cursor = Cursors.Default
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProc, ex)

        End Try

    End Sub

    Private Sub frmSlopers_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        Me.CAD1.DelayZoomAllTool(50)
        Me.CAD2.DelayZoomAllTool(50)
        Me.CAD3.DelayZoomAllTool(50)

    End Sub

    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent

        ' Clearing the selection blanks the measurement caption.
        frmMain.sbShowMeas.Caption = ""

    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' The caption is blanked first, so only what GetSelectedLengths produces for the new
        ' selection shows.
        frmMain.sbShowMeas.Caption = ""
        Call GetSelectedLengths()

    End Sub

    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sFile As String = ""

        Try

            ' The first page needs no work; the second rebuilds the design summary and shows
            ' Summary.htm only if the file exists, otherwise the browser keeps its earlier
            ' content.
            If e.Page Is tabPatterns.TabPages(0) Then

            ElseIf e.Page Is tabPatterns.TabPages(1) Then


                sFile = gsSystemPath & "\Contents\HTML\Summary.htm"

                Call HTMLDesignSettings()

                If IO.File.Exists(sFile) Then webSummary.Navigate(sFile)


            End If


        Catch ex As Exception

            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProc, ex)

        End Try

    End Sub

    Private Sub optStyleBtns(sender As Object, e As EventArgs) Handles optStyle1.Click, optStyle2.Click,
        optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click

        ' Each style option's Tag must hold its style number as text CInt can convert, since it
        ' becomes udtStyle.UStyle directly.
        Dim iTag As Integer = CInt(CType(sender, CheckEdit).Tag)
        Dim sText As String = CType(sender, CheckEdit).Text

        udtStyle.UStyle = iTag
        udtStyleText.UStyle = sText

        ' Controls are enabled for the new style before redrawing, in the same order Load uses.
        Call EnableSloperControls()
        Call UpdateStyle()

    End Sub

    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click

        If bIsLoading Then Exit Sub

        ' The settings and the spin editors are both zeroed, so the controls match what
        ' UpdateStyle redraws.
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        Me.seFPantUpDown.Value = 0
        Me.seFPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        UpdateStyle()

    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click

        If bIsLoading Then Exit Sub

        ' Mirrors the front reset for the back crotch height and width.
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0
        Me.seBPantUpDown.Value = 0
        Me.seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        UpdateStyle()

    End Sub

End Class
