' Keeps the historic-collection style form in step with the user's choices. It decides which
' option buttons, lists and combo boxes are enabled, fills in default measurements and style
' indexes, and forces a dependent choice when another selection rules it out.
' SetHistoricStyleOptions and EnableHistoricSettingsByStyle are the entry points: each routes a
' style group name to its handler and then asks for the style to be redrawn. A "Style" change runs
' the full reset. That reset disables everything, reloads defaults unless gbLoadStyle is set,
' re-enables controls for the collection and finally records which controls ended up enabled.
' State is shared through the udtStyle indexes, their udtStyleText labels, the udtSetting values
' and the form controls, and these must agree with one another.
Option Explicit On

Imports DevExpress.XtraEditors

Module modHistoricNavigation
	''' <summary>
	''' Routes a style group name to the handler for that group. For example, "BClosure" and
	''' "UClosure" both run the closure handler. A name that matches no case runs no handler but
	''' still reaches the redraw at the end.
	''' </summary>
	Friend Sub SetHistoricStyleOptions(ByVal sStyleGroup As String)

		Select Case sStyleGroup
			Case "Style"
				ResetHistoricStyles()
			Case "BClosure", "UClosure"
				SetHistoricClosureStyles()
            Case "CollarStyle"
                SetHistoricCollarStyles()
            ' A front neckline change recalculates the neck depth first. The Houppelande collar
            ' and the neck finishes are then worked out from the new udtStyle.FNeckline.
            Case "FNeck"
                modHistoricChangeSettings.ChangeHistoricFrontNeckDepth()
                SetHistoricCollarStylesByNeckline()
                EnableNeckFinishesByNeckline()
			Case "HemSweep"
				SetHistoricHemSweepOptions()
			Case "SleeveStyle"
				SetHistoricSleeveStyles()
			Case "SleeveSeam"
				SetHistoricSleeveSeams()
			Case "SleeveCuffs"
				SetHistoricSleeveCuffStyles()
		End Select

		' Runs for every group name, matched or not, so the drawing reflects whatever state the
		' handler left behind.
		modCollectionsDraw.UpdateHistoricStyle()

	End Sub

    ''' <summary>
    ''' Same dispatch pattern for the length and shoulder combos. "ShoulderHeight" matches a case
    ''' that does nothing, so for that group only the redraw happens.
    ''' </summary>
    Friend Sub EnableHistoricSettingsByStyle(ByVal sStyleGroup As String)

        Select Case sStyleGroup
            Case "ComboLength"
                SetComboGarmentLength()

            Case "ShoulderHeight"

            Case "ShoulderLength"
                SetCollectionsComboShoulderLength()

            Case "ShoulderPoint"
                SetCollectionsComboShoulderPoint()

        End Select

        UpdateHistoricStyle()

    End Sub

    ''' <summary>
    ''' Full reset for a new garment style. Controls are disabled, defaults are written, the lists
    ''' are refilled, the collection's controls are re-enabled, and the summary flags are captured
    ''' from the result.
    ''' </summary>
    Private Sub ResetHistoricStyles()

        EnableHistoricStyleSettings()
        SetInitialHistoricOptions()

        LoadHistoricSleevesListBox() ' Add sleeve styles to list
        LoadHistoricSleeveCuffsListBox() ' Add cuff styles to list
        LoadHistoricCollarsListBox() ' Add collar styles to list

        ' Each collection name runs its Enable...Controls routine every time. Its Initial...
        ' defaults and ...OptionsByStyle calls run only when gbLoadStyle is False, so values
        ' already in place are not overwritten. PMB01 also re-evaluates neck finishes from the
        ' neckline, and PMB04 has no options-by-style call. A name matching none of the four
        ' leaves every control as EnableHistoricStyleSettings left it, which is disabled.
        Select Case udtStyle.CollectionName
            Case "PMB01-C"
                EnableHistoricPMB01Controls()
                If Not gbLoadStyle Then
                    InitialHistoricPMB01Settings()
                    EnableHistoricPMB01OptionsByStyle()
                    EnableNeckFinishesByNeckline()
                End If
            Case "PMB02-C"
                EnableHistoricPMB02Controls()
                If Not gbLoadStyle Then
                    InitialHistoricPMB02Settings()
                    EnableHistoricPMB02OptionsByStyle()
                End If
            Case "PMB03-C"
                EnableHistoricPMB03Controls()
                If Not gbLoadStyle Then
                    InitialHistoricPMB03Settings()
                    EnableHistoricPMB03OptionsByStyle()
                End If
            Case "PMB04-C"
                EnableHistoricPMB04Controls()
                If Not gbLoadStyle Then InitialHistoricPMB04Settings()
        End Select

        ' Must stay last because it reads the Enabled state the calls above produced. Run earlier,
        ' it would record the all-disabled state.
        SetHistoricSummaryDetails()

    End Sub

    ''' <summary>
    ''' Starts every style change from a blank slate by disabling every button group, combo and text
    ''' box the historic form uses. The collection routines that run afterwards enable only what the
    ''' chosen style needs. If any line throws, the controls after it keep their previous state and
    ''' the error goes to GeneralError.
    ''' </summary>
    Private Sub EnableHistoricStyleSettings()

        Try

            EnableHistoricFrontClosures(False)
            EnableHistoricBackClosures(False)
            EnableHistoricNecklines(False)
            EnableHistoricNeckFinishes(False)
            EnableHistoricHemSweep(False)
            EnableHistoricCollars(False)
            EnableHistoricSleeveSeams(False)
            AllFormSettings.EnableArmShape(False)
            AllFormSettings.EnableNeckShape()
            lstSleeveStyles.Enabled = False
            lstSleeveCuffStyles.Enabled = False
            cmbChestEase.Enabled = False
            cmbWaistEase.Enabled = False
            cmbHipEase.Enabled = False
            cmbCrotchEase.Enabled = False
            cmbFNeckDepth.Enabled = False
            cmbBNeckDepth.Enabled = False
            cmbNeckWidth.Enabled = False
            cmbCollar.Enabled = False
            cmbShoulderHeight.Enabled = False
            cmbShoulderLength.Enabled = False
            cmbShoulderPoint.Enabled = False
            cmbBodiceLength.Enabled = False
            cmbCfLength.Enabled = False
            cmbSkirtLength.Enabled = False
            txtTrainLength.Enabled = False
            cmbArmhole.Enabled = False
            cmbRaiseWaistline.Enabled = False
            cmbTorsoCir.Enabled = False
            cmbBustCupAdj.Enabled = False
            cmbButton.Enabled = False
            cmbBodiceGathers.Enabled = False
            cmbSkirtGathers.Enabled = False
            cmbCfWaistDepth.Enabled = False
            cmbCbWaistDepth.Enabled = False
            cmbFlare.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbSideArmPoint.Enabled = False
            cmbSideWaistPoint.Enabled = False
            cmbSideHipPoint.Enabled = False
            cmbFlare.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbFUDartLength.Enabled = False
            cmbFLDartLength.Enabled = False
            cmbBUDartLength.Enabled = False
            cmbBLDartLength.Enabled = False
            cmbDartPtVert.Enabled = False
            cmbDartPtHorz.Enabled = False
            cmbDartOverride.Enabled = False
            cmbBustCupAdj.Enabled = False
            txtSleeveLength.Enabled = False
            txtSleeveHemCir.Enabled = False
            cmbSleeveCapHeight.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveGathers.Enabled = False
            cmbSleeveCuffWidth.Enabled = False
            cmbSleeveCuffLength.Enabled = False
            cmbALength.Enabled = False
            cmbAWidth.Enabled = False
            cmbACircum.Enabled = False
            cmbAHeight.Enabled = False
            cmbADepth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            ' Only tab buttons 1 and 2 are disabled; any other index in CorsetTabBtns keeps its
            ' state.
            CorsetTabBtns(1).Enabled = False
            CorsetTabBtns(2).Enabled = False
            chkLacingAdj.Enabled = False

        Catch excep As Exception

            ' The running method's name is passed with the exception so the error report shows
            ' where it happened.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Copies the upper style label into LStyle on every call. Only when gbLoadStyle is False does
    ''' it write the default for each style index, label and setting and push each one into its
    ''' control. A numeric udtStyle value doubles as the index into its button array, so
    ''' UClosureBtns(udtStyle.UClosure) checks the button that matches the stored value. The text
    ''' label is set beside it and must name the same choice.
    ''' </summary>
    Private Sub SetInitialHistoricOptions()

        ' Runs even when gbLoadStyle is set, so LStyle matches UStyle after every reset.
        udtStyleText.LStyle = udtStyleText.UStyle

        If Not gbLoadStyle Then

            udtSetting.StretchReduction = 1
            udtStyleText.StretchFactor = "No Stretch"

            udtStyle.FDarts = Nothing
            udtStyle.BDarts = Nothing

            ' Reset Hem Width to SeamAll
            udtSetting.HemWidth = udtSetting.SeamAll

            'set godet size default setting to the equivalent of a large skirt segment
            udtSetting.GodetHeight = gdSideseam / 2
            ' The godet height above is half of gdSideseam, so 60 gives 30. The width defaults to
            ' 3 whatever the measurements are.
            udtSetting.GodetWidth = 3

            udtStyle.BDarts = Nothing
            udtStyleText.BDarts = "No Darts"

            ' Set Closure
            udtStyle.UClosure = 0
            udtStyleText.UClosure = "Cut on Fold"
            ' The index just set picks the button to check. For both closure arrays, 0 is the
            ' cut-on-fold choice, as the label shows.
            UClosureBtns(udtStyle.UClosure).Checked = True

            udtStyle.BClosure = 0
            udtStyleText.BClosure = "Cut on Fold"
            BClosureBtns(udtStyle.BClosure).Checked = True

            ' Set Hem Sweep
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
            ' The button is checked through a literal 2 rather than through udtStyle.HemlineSweep,
            ' so this line and the assignment above must change together.
            HemSweepBtns(2).Checked = True

            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = "Round"
            FNeckBtns(udtStyle.FNeckline).Checked = True

            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Round"

            udtStyle.NeckFinish = 0
            udtStyleText.NeckFinish = "No Finish"
            NeckFinishBtns(udtStyle.NeckFinish).Checked = True

            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            ' The collar has no button array, so the list entry is selected by its text rather
            ' than by an index.
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

            ' Set initial style selections for historic styles

            udtStyle.SleeveSeam = 7
            udtStyleText.SleeveSeam = "Cut On"
            ' Seam 7 is the cut-on choice, and its button is checked through that index.
            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

            udtStyle.SleeveCuff = 0
            udtStyleText.SleeveCuff = "No Finish"
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

            udtStyle.CorsetTabs = 1
            udtStyleText.CorsetTabs = "Sewn On"
            ' The corset tab button is checked even though EnableHistoricStyleSettings has just
            ' disabled it. Checking does not depend on the enabled state.
            CorsetTabBtns(udtStyle.CorsetTabs).Checked = True

            udtStyle.SleeveHemShape = 1
            udtStyleText.SleeveHemShape = "Straight"
            udtStyle.HemlineTreatment = Nothing
            udtStyleText.HemlineTreatment = ""

            udtStyle.ArmholeType = 1
            udtStyle.DolmanSleeveStyle = 1
            udtStyle.ULength = 1

            udtStyle.FWaistStyle = 1
            udtStyle.BWaistStyle = 1

            udtStyle.KimonoStyle = 1

            udtStyle.NumFTorsoDarts = 1
            udtStyle.NumBTorsoDarts = 1

            ' These are module-level globals, not udtStyle fields, and they are reset together
            ' with the style.
            giArmPieceType = 1 ' Set arm piece type to 1 as default
            giNeckPieceType = 1 ' Set neck piece type to 1 as default

            ' The bust cup box takes the measured cup size text directly, with no unit conversion.
            cmbBustCupAdj.Text = udtMeas.BraCupSize 'set bust cup size
            ' The neck depths are recalculated here, before the default depth settings further
            ' down overwrite udtSetting.FNeckDepth and BNeckDepth.
            ChangeHistoricFrontNeckDepth()
            ChangeHistoricBackNeckDepth()

            ' The finished length is recalculated only when gbLengthChanged is set.
            If gbLengthChanged Then ChangeHistoricFinishedLength()

            ' Set default ease settings for the specific style selected. Update menu settings accordingly 
            udtSetting.ChestEase = udtDefault.ChestEase ' Default ease at bust
            udtSetting.WaistEase = udtDefault.WaistEase ' Default ease at waist
            udtSetting.HipEase = udtDefault.HipEase ' Default ease at hip
            ' Each ease box shows the setting × dUnits rounded to RoundUnits decimals. For
            ' example, 10 with dUnits 2.54 and RoundUnits 1 shows "25.4".
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            udtSetting.FNeckDepth = udtDefault.FNeckDepth ' Default neckline front depth
            udtSetting.BNeckDepth = udtDefault.BNeckDepth ' Default neckline back depth
            udtSetting.NeckWidth = udtDefault.NeckWidth ' Default neckline width
            ' The neck values are shown without rounding, unlike the ease boxes above.
            cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
            cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
            cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString

            udtSetting.SSMove = 0
            udtSetting.CfDrop = 0
            udtSetting.CbDrop = 0
            udtSetting.SsDrop = 0

            ' The dart counts end at 0 here, after the 1 written earlier in this block.
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0

            udtSetting.ShoulderHeight = udtDefault.ShoulderHeight ' Default shoulder height
            udtSetting.ShoulderLength = udtDefault.ShoulderLength ' Default shoulder length
            udtSetting.ShoulderPoint = udtDefault.ShoulderPoint ' Default shoulder point
            cmbShoulderHeight.Text = (udtSetting.ShoulderHeight * udtGlobal.dUnits).ToString
            cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
            cmbShoulderPoint.Text = (udtSetting.ShoulderPoint * udtGlobal.dUnits).ToString

            udtSetting.Armdrop = 0
            ' With no arm drop the box shows a literal "0", which needs no unit conversion.
            cmbArmhole.Text = "0"

            udtSetting.SleeveLength = udtDefault.SleeveWristLen ' Default wrist sleeve length
            txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            udtSetting.SleeveHemCir = udtDefault.SleeveWristHem ' Default wrist hem circumference
            txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            udtSetting.TrainLength = 0
            ' CInt rounds to a whole number, so the train length never shows decimals.
            txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString

            ' Default finished length added to either the bust circumference measurement (for tops and dresses) or the center back body measurement (for skirts)
            udtSetting.FinLength = udtDefault.FinLength ' Default finished length 
            ' The bodice length box shows Cb plus the default finished length, converted and
            ' rounded to an integer. For example, Cb 40 and FinLength 60 with dUnits 1 give "100".
            cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString ' Default body length

        End If

    End Sub

    ''' <summary>
    ''' Enables the cuff size boxes by cuff index. Indexes 1 and 3 use both length and width; 5, 11,
    ''' 16, 21 and 22 use width only; any other index, 0 included, disables both. For example, the
    ''' Ruffle cuff 16 set by the 19th Early Gown sleeve handler gets a width box but no length box.
    ''' </summary>
    Friend Sub SetHistoricSleeveCuffStyles()
        Select Case udtStyle.SleeveCuff
            Case 1, 3
                cmbSleeveCuffLength.Enabled = True
                cmbSleeveCuffWidth.Enabled = True
            Case 5, 11, 16, 21, 22
                cmbSleeveCuffLength.Enabled = False
                cmbSleeveCuffWidth.Enabled = True
            Case Else
                cmbSleeveCuffLength.Enabled = False
                cmbSleeveCuffWidth.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Refills the collar list on every call, then sets the collar width combo and the list to the
    ''' same enabled state.
    ''' </summary>
    Friend Sub EnableHistoricCollars(ByVal bEnabled As Boolean)

        Try

            LoadHistoricCollarsListBox() ' Add collar styles to list
            cmbCollar.Enabled = bEnabled
            lstCollarStyles.Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Toggles neck finish buttons 0 to 3 as a group. EnableNeckFinishesByNeckline uses it for the
    ''' all-on and all-off cases and sets individual buttons itself in the others.
    ''' </summary>
    Friend Sub EnableHistoricNeckFinishes(ByVal bEnabled As Boolean)

        Try

            NeckFinishBtns(0).Enabled = bEnabled
            NeckFinishBtns(1).Enabled = bEnabled
            NeckFinishBtns(2).Enabled = bEnabled
            NeckFinishBtns(3).Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Only front neckline buttons 1, 2, 3, 5, 6, 28 and 37 are touched; other FNeckBtns indices
    ''' keep their state. EnableNeckShape is called whatever bEnabled is.
    ''' </summary>
    Friend Sub EnableHistoricNecklines(ByVal bEnabled As Boolean)

        Try

            FNeckBtns(1).Enabled = bEnabled
            FNeckBtns(2).Enabled = bEnabled
            FNeckBtns(3).Enabled = bEnabled
            FNeckBtns(5).Enabled = bEnabled
            FNeckBtns(6).Enabled = bEnabled
            FNeckBtns(28).Enabled = bEnabled
            FNeckBtns(37).Enabled = bEnabled
            AllFormSettings.EnableNeckShape()

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Only seam buttons 7, 8 and 9 are touched. Index 7 is the cut-on seam and 8 the sewn-on seam
    ''' chosen in SetHistoricSleeveStyles.
    ''' </summary>
    Friend Sub EnableHistoricSleeveSeams(ByVal bEnabled As Boolean)

        Try

            SleeveSeamBtns(7).Enabled = bEnabled
            SleeveSeamBtns(8).Enabled = bEnabled
            SleeveSeamBtns(9).Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Toggles a fixed subset of front closure buttons, including index 0, the cut-on-fold default
    ''' checked in SetInitialHistoricOptions.
    ''' </summary>
    Friend Sub EnableHistoricFrontClosures(ByVal bEnabled As Boolean)

        Try

            UClosureBtns(0).Enabled = bEnabled
            UClosureBtns(3).Enabled = bEnabled
            UClosureBtns(1).Enabled = bEnabled
            UClosureBtns(18).Enabled = bEnabled
            UClosureBtns(17).Enabled = bEnabled
            UClosureBtns(15).Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Toggles a fixed subset of back closure buttons. The set differs from the front one, and
    ''' index 0 is again the cut-on-fold default.
    ''' </summary>
    Friend Sub EnableHistoricBackClosures(ByVal bEnabled As Boolean)

        Try

            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(16).Enabled = bEnabled
            BClosureBtns(20).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Only sweep buttons 1, 2 and 4 are touched. Of these, 2 and 4 are the values
    ''' SetHistoricHemSweepOptions ties to the flare and godet controls.
    ''' </summary>
    Friend Sub EnableHistoricHemSweep(ByVal bEnabled As Boolean)

        Try

            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled
            HemSweepBtns(4).Enabled = bEnabled

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Works in two passes. First the hem sweep index decides which skirt-width combos are
    ''' editable: 2 enables flare, 4 enables godet height and width, and anything else enables none.
    ''' Second, for the listed gown styles only, the sweep decides the train length; other garments
    ''' leave the train untouched.
    ''' </summary>
    Private Sub SetHistoricHemSweepOptions()

        Try

            ' Set options depending on current hemline sweep selection
            Select Case udtStyle.HemlineSweep
                Case 2
                    cmbFlare.Enabled = True
                    cmbGodetHeight.Enabled = False
                    cmbGodetWidth.Enabled = False
                Case 4
                    cmbFlare.Enabled = False
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                Case Else
                    cmbFlare.Enabled = False
                    cmbGodetHeight.Enabled = False
                    cmbGodetWidth.Enabled = False
            End Select

            ' Set hem sweep depending on historic garment style selection or if user had previously selected options
            ' for each style
            Select Case udtStyleText.UStyle
                Case "12th Bliaut 2", "12th Bliaut 3", "12th Early Gown", "12th Late Gown", "13th Gown",
                     "14th Side Lace Gown", "14th Sideless Gown 1", "14th Sideless Gown 2",
                     "15th Houppelande", "15th Gown", "15th Kirtle", "15th Late Gown", "Cyclas", "16th Early Gown",
                     "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Mid Gown",
                     "18th Early Gown", "18th Late Gown", "19th Early Gown", "19th Late Gown"
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            ' Comparing TrainLength with Nothing tests for its default, which is
                            ' zero for a number. A train the user has already set is kept, and
                            ' only an empty one becomes 8. For example, 8 with dUnits 2.5 shows
                            ' "20".
                            If udtSetting.TrainLength = Nothing Then udtSetting.TrainLength = 8
                            txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                        Case Else
                            ' Any sweep other than 2 clears the train to its default, so the box
                            ' shows "0".
                            udtSetting.TrainLength = Nothing
                            txtTrainLength.Text = CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString
                    End Select
            End Select

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Derives the button, zipper and neck finish 2 states from the two closure indices. The button
    ''' combo is on when UClosure is 1 or BClosure is 3. The BClosure test runs after the UClosure
    ''' Select, so it can only turn the combo on, never off. The zipper type is on for UClosure 3 or
    ''' 5, or BClosure 1.
    ''' </summary>
    Private Sub SetHistoricClosureStyles()

        Try

            Select Case udtStyle.UClosure
                Case 1
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            If udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Or udtStyle.BClosure = 1 Then
                cmbZipperType.Enabled = True
            Else
                cmbZipperType.Enabled = False
            End If

            Select Case udtStyle.BClosure
                Case 3
                    cmbButton.Enabled = True
            End Select

            ' Neck finish 2, the ribbons, is offered only when both closures are 0. Otherwise it
            ' is disabled, and a current finish 2 is moved to 1 "Neck Facing" so the stored finish
            ' does not point at the disabled button.
            If udtStyle.UClosure = 0 And udtStyle.BClosure = 0 Then
                NeckFinishBtns(2).Enabled = True
            Else
                NeckFinishBtns(2).Enabled = False

                If udtStyle.NeckFinish = 2 Then

                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True

                End If

            End If

        Catch excep As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, excep)

        End Try

    End Sub

    ''' <summary>
    ''' Sets sleeve values for the chosen sleeve, branching first on the garment (UStyle) and then
    ''' on the sleeve index or, for the 19th Early Gown, on the sleeve label. The sleeve list is
    ''' refilled on entry and the cuff list on exit, after any cuff change made here. Garments not
    ''' named in the Select leave every sleeve setting as it was.
    ''' </summary>
    Private Sub SetHistoricSleeveStyles()

        Dim bSleeveChanged As Boolean = False

        LoadHistoricSleevesListBox() ' Add sleeve styles to list

        ' Copied before the Select so that the 11th/12th gown branch reads the sleeve just chosen
        ' through DolmanSleeveStyle.
        udtStyle.DolmanSleeveStyle = udtStyle.SleeveStyle

        Select Case udtStyleText.UStyle
            Case "Classic Chemise"
                ' For the Classic Chemise, each listed sleeve is 6 longer than the wrist default.
                ' Style 2 also gets hem shape 3 with gathers of 2, and style 3 gets an editable
                ' hem circumference.
                Select Case udtStyle.SleeveStyle
                    Case 1
                        udtStyle.SleeveHemShape = 1
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 6
                        txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                    Case 2
                        udtStyle.SleeveHemShape = 3
                        cmbSleeveGathers.Enabled = True
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 6
                        txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.SleeveGathers = 2
                        ' CInt rounds the display to a whole number, so 2 × 2.54 = 5.08 shows "5".
                        cmbSleeveGathers.Text = CInt(udtSetting.SleeveGathers * udtGlobal.dUnits).ToString 
                    Case 3
                        udtStyle.SleeveHemShape = 1
                        txtSleeveHemCir.Enabled = True
                        udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 6
                        txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            Case "Shift"
                ' For the Shift, styles 1 and 2 set different seam indices (2 and 1) and enable
                ' the length box. Only style 2 gets a hem circumference and a length 6 beyond the
                ' wrist default. Style 3 just clears the hem shape label.
                Select Case udtStyle.SleeveStyle
                    Case 1
                        bSleeveChanged = True
                        udtStyleText.SleeveHemShape = "Gathered"
                        udtStyle.SleeveSeam = 2
                        txtSleeveLength.Enabled = True
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        cmbSleeveGathers.Enabled = True
                    Case 2
                        bSleeveChanged = True
                        udtStyle.SleeveSeam = 1
                        txtSleeveLength.Enabled = True
                        txtSleeveHemCir.Enabled = True
                        udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 6
                        txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    Case 3
                        udtStyleText.SleeveHemShape = ""
                End Select
            ' These gowns default to the cut-on seam 7, an editable hem circumference and the
            ' wrist sleeve length, which is shown unrounded.
            Case "11th Gown", "12th Early Gown"
                EnableHistoricSleeveSeams(True)
                udtStyle.SleeveSeam = 7 ' 7 indicates cut on sleeve
                udtStyleText.SleeveSeam = "Cut On"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                txtSleeveHemCir.Enabled = True ' Enable sleeve hem circumference until later when new style settings are determined
                cmbSleeveGathers.Enabled = False
                udtSetting.SleeveLength = udtDefault.SleeveWristLen ' Default wrist sleeve length
                txtSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString

                Select Case udtStyle.DolmanSleeveStyle
                    Case 1 ' Short Sleeve
                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown"
                                ' For the 12th Early Gown, the short, elbow and 3/4 sleeves all
                                ' use a hem circumference of twice (SheathKneeLen + Cb), for
                                ' example (50 + 40) × 2 = 180, and flare is turned off. Other
                                ' gowns use the wrist default, 35 or 40.
                                udtSetting.SleeveHemCir = (udtDefault.SheathKneeLen + udtMeas.Cb) * 2
                                cmbFlare.Enabled = False
                            Case Else
                                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                        End Select
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    Case 2 ' Elbow Length
                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown"
                                udtSetting.SleeveHemCir = (udtDefault.SheathKneeLen + udtMeas.Cb) * 2
                                cmbFlare.Enabled = False
                            Case Else
                                udtSetting.SleeveHemCir = 35 ' Default elbow length sleeve hem circumference
                        End Select
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                    Case 3 ' 3/4 Length
                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown"
                                udtSetting.SleeveHemCir = (udtDefault.SheathKneeLen + udtMeas.Cb) * 2
                                cmbFlare.Enabled = False
                            Case Else
                                udtSetting.SleeveHemCir = 40 ' Default 3/4 length sleeve hem circumference
                        End Select
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                    ' The cap sleeve length is the wrist default plus 15 and its hem circumference
                    ' is 15. For the 12th Early Gown the skirt flare combo is re-enabled with a
                    ' flare of 20.
                    Case 4 ' Cap Sleeve
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 15
                        txtSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString 
                        udtSetting.SleeveHemCir = 15 ' Default cap sleeve hem circumference
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 

                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown"
                                cmbFlare.Enabled = True
                                udtSetting.HemFlare = 20
                                cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                        End Select
                    Case 5 ' Shirred Cap
                        ' The shirred cap is the only case that disables the seam buttons and
                        ' forces the sewn-on seam 8, replacing the cut-on default set above. The
                        ' 12th Early Gown again gets flare 20.
                        EnableHistoricSleeveSeams(False) ' Disable cut on sleeve seam option
                        txtSleeveHemCir.Enabled = False
                        cmbSleeveGathers.Enabled = True
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 5 ' 5 is the length of the shirred folded cap
                        txtSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString 
                        udtStyle.SleeveSeam = 8 ' 8 indicates sewn on sleeve
                        udtStyleText.SleeveSeam = "Sewn On"
                        SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                        Select Case udtStyleText.UStyle
                            Case "12th Early Gown"
                                cmbFlare.Enabled = True
                                udtSetting.HemFlare = 20
                                cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                        End Select
                End Select
            ' For the 16th Empire Gown, each change starts from elbow depth on, flare and elbow
            ' circumference off, and wrist hem and length. The sleeve index then adjusts this: 3
            ' and 7 drop elbow depth; 8 also sets hem 40; 9 sets hem 40 and takes elbow depth and
            ' circumference from the short-sleeve defaults; 10 swaps hem circumference for a
            ' sleeve flare of 25 and a length of wrist plus 10.
            Case "16th Empire Gown"
                cmbSleeveElbowDepth.Enabled = True
                cmbSleeveFlare.Enabled = False
                cmbSleeveElbowCir.Enabled = False
                txtSleeveHemCir.Enabled = True
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                txtSleeveLength.Enabled = True
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                txtSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                Select Case udtStyle.SleeveStyle
                    Case 3, 7 '"Short Sleeve"
                        cmbSleeveElbowDepth.Enabled = False
                    Case 8 ' Cap Sleeve
                        cmbSleeveElbowDepth.Enabled = False
                        udtSetting.SleeveHemCir = 40
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                    Case 9 ' Open Sleeve
                        cmbSleeveElbowCir.Enabled = True
                        udtSetting.SleeveHemCir = 40
                        txtSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                        udtSetting.SleeveElbowDepth = udtDefault.SleeveShortLen 'Elbow depth measured from underarm
                        cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                        udtSetting.SleeveElbowCir = udtDefault.SleeveShortHem
                        cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 
                    Case 10 ' Bell
                        txtSleeveHemCir.Enabled = False
                        cmbSleeveFlare.Enabled = True
                        cmbSleeveElbowCir.Enabled = True
                        udtSetting.SleeveFlare = 25
                        ' CInt followed by CDec leaves a whole number, so Round changes nothing.
                        ' For example, 25 × 1.5 = 37.5 becomes 38.
                        cmbSleeveFlare.Text = Math.Round(CDec(CInt(udtSetting.SleeveFlare * udtGlobal.dUnits)), udtGlobal.RoundUnits).ToString
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen + 10
                        txtSleeveLength.Text = Math.Round(CDec(CInt(udtSetting.SleeveLength * udtGlobal.dUnits)), udtGlobal.RoundUnits).ToString
                End Select
            ' For the 19th Early Gown, the cuff, hem shape and seam are reset first and the sleeve
            ' label then refines them. Gathered adds the Ruffle cuff 16 and a gathered hem,
            ' Shirred gathers with seam 2, Juliet re-enables elbow depth, and Cut On Cuff keeps
            ' the reset values. Because this branch matches labels, an entry renamed in the list
            ' would no longer match.
            Case "19th Early Gown"
                bSleeveChanged = True
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Finish"
                udtStyleText.SleeveHemShape = "Straight"
                cmbSleeveElbowDepth.Enabled = False
                udtStyle.SleeveSeam = 1
                Select Case udtStyleText.SleeveStyle
                    Case "Gathered"
                        udtStyle.SleeveCuff = 16
                        udtStyleText.SleeveCuff = "Ruffle"
                        udtStyleText.SleeveHemShape = "Gathered"
                    Case "Shirred"
                        udtStyleText.SleeveHemShape = "Gathered"
                        udtStyle.SleeveSeam = 2
                    Case "Cut On Cuff"
                    Case "Juliet"
                        cmbSleeveElbowDepth.Enabled = True
                End Select
        End Select

        ' Refilled last so that it reflects any cuff chosen above.
        LoadHistoricSleeveCuffsListBox() ' Add cuff styles to list

    End Sub

    ''' <summary>
    ''' Keeps the neckline indices consistent with the collar. "Cut On Stand" forces front neckline
    ''' 39 and back neckline 19. Any other collar turns 39 and 19 back to 1 and leaves every other
    ''' neckline alone. The collar width combo is enabled for any nonzero CollarStyle. The stand
    ''' test reads the label while the enable test reads the index, so both must be set before this
    ''' runs.
    ''' </summary>
    Private Sub SetHistoricCollarStyles()

        If udtStyleText.CollarStyle = "Cut On Stand" Then
            ' If a cut-on stand is selected, then change the front and back necklines to either a high or low
            ' cut-on neckline. Don't allow FNeck = 1 (round) or BNeck = 1 (stand) to be selected
            udtStyle.FNeckline = 39
            udtStyle.BNeckline = 19
        Else
            ' If another collar type is selected, check to see if the neckline type is cut-on. If so, reset the neckline
            ' settings so that both round or scoop necklines can be selected
            If udtStyle.FNeckline = 39 Then udtStyle.FNeckline = 1
            If udtStyle.BNeckline = 19 Then udtStyle.BNeckline = 1
        End If

        ' Enable collar width combo box only if a collar is selected.
        Select Case udtStyle.CollarStyle
            Case 0
                cmbCollar.Enabled = False
            Case Else
                cmbCollar.Enabled = True
        End Select


    End Sub

    ''' <summary>
    ''' Only the 15th Houppelande ties its collar to the neckline. Front neckline 1 gets collar 13
    ''' "Flat", and any other neckline clears the collar to 0 with an empty label. Other garments
    ''' are untouched.
    ''' </summary>
    Private Sub SetHistoricCollarStylesByNeckline()

        Select Case udtStyleText.UStyle
            Case "15th Houppelande"
                If udtStyle.FNeckline = 1 Then
                    udtStyle.CollarStyle = 13
                    udtStyleText.CollarStyle = "Flat"

                Else
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = ""
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enables neck finishes by front neckline index and moves the stored finish off a disabled
    ''' choice. Neckline 1 and any unlisted neckline allow all four finishes. Neckline 2 drops
    ''' finish 2 and moves a stored 2 to 1. Neckline 37 drops finish 0 and moves a stored 0 to 1.
    ''' Necklines 3, 5, 6 and 28 disable all four finishes and force facing 1, checked while
    ''' disabled. For example, switching from round with ribbons to square leaves facing 1 checked.
    ''' </summary>
    Private Sub EnableNeckFinishesByNeckline()

        Select Case udtStyle.FNeckline
            Case 1
                EnableHistoricNeckFinishes(True)
            Case 2
                NeckFinishBtns(0).Enabled = True
                NeckFinishBtns(1).Enabled = True
                NeckFinishBtns(2).Enabled = False ' No neck ribbons when square neck selected
                NeckFinishBtns(3).Enabled = True

                If udtStyle.NeckFinish = 2 Then
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True
                End If

            Case 37
                NeckFinishBtns(0).Enabled = False
                NeckFinishBtns(1).Enabled = True
                NeckFinishBtns(2).Enabled = True
                NeckFinishBtns(3).Enabled = True
                If udtStyle.NeckFinish = 0 Then
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True
                End If

            Case 3, 5, 6, 28
                EnableHistoricNeckFinishes(False)
                udtStyle.NeckFinish = 1
                udtStyleText.NeckFinish = "Neck Facing"
                NeckFinishBtns(udtStyle.NeckFinish).Checked = True

            Case Else
                EnableHistoricNeckFinishes(True)
        End Select

    End Sub

    ''' <summary>
    ''' For the 12th Early Gown, flare is editable only with seam 8 or 9, not with the cut-on seam
    ''' 7. Other garments are not changed here.
    ''' </summary>
    Private Sub SetHistoricSleeveSeams()

        Select Case udtStyleText.UStyle
            Case "12th Early Gown"
                If udtStyle.SleeveSeam >= 8 And udtStyle.SleeveSeam <= 9 Then
                    cmbFlare.Enabled = True
                Else
                    cmbFlare.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Copies the Enabled state of each setting control into the matching udtSumDetails flag, and
    ''' that of the accessory combos into udtAccess. The summary therefore lists exactly the
    ''' settings that are currently editable. It reads only control state, so it must run after all
    ''' enabling for the style.
    ''' </summary>
    Private Sub SetHistoricSummaryDetails()

        udtSumDetails.Seams = cmbSeams.Enabled
        udtSumDetails.ChestEase = cmbChestEase.Enabled
        udtSumDetails.WaistEase = cmbWaistEase.Enabled
        udtSumDetails.HipEase = cmbHipEase.Enabled
        udtSumDetails.CrotchEase = cmbCrotchEase.Enabled
        udtSumDetails.FNeckDepth = cmbFNeckDepth.Enabled
        udtSumDetails.BNeckDepth = cmbBNeckDepth.Enabled
        udtSumDetails.NeckWidth = cmbNeckWidth.Enabled
        udtSumDetails.CollarWidth = cmbCollar.Enabled

        udtSumDetails.ShoulderHeight = cmbShoulderHeight.Enabled
        udtSumDetails.ShoulderLength = cmbShoulderLength.Enabled
        udtSumDetails.ShoulderPoint = cmbShoulderPoint.Enabled
        udtSumDetails.Armhole = cmbArmhole.Enabled

        udtSumDetails.RaiseWaistline = cmbRaiseWaistline.Enabled
        udtSumDetails.Button = cmbButton.Enabled
        udtSumDetails.BodiceGathers = cmbBodiceGathers.Enabled
        udtSumDetails.SkirtGathers = cmbSkirtGathers.Enabled
        udtSumDetails.BodiceLength = cmbBodiceLength.Enabled
        udtSumDetails.CfLength = cmbCfLength.Enabled ' CF skirt length measured from front waistline to hem
        udtSumDetails.SkirtLength = cmbSkirtLength.Enabled
        udtSumDetails.TrainLength = txtTrainLength.Enabled

        udtSumDetails.Flare = cmbFlare.Enabled
        udtSumDetails.GodetHeight = cmbGodetHeight.Enabled
        udtSumDetails.GodetWidth = cmbGodetWidth.Enabled
        udtSumDetails.CfWaistDepth = cmbCfWaistDepth.Enabled
        udtSumDetails.CbWaistDepth = cmbCbWaistDepth.Enabled

        udtSumDetails.FLDartLength = cmbFLDartLength.Enabled
        udtSumDetails.FUDartLength = cmbFUDartLength.Enabled
        udtSumDetails.BLDartLength = cmbBLDartLength.Enabled
        udtSumDetails.BUDartLength = cmbBUDartLength.Enabled
        udtSumDetails.DartPtVert = cmbDartPtVert.Enabled
        udtSumDetails.DartPtHorz = cmbDartPtHorz.Enabled

        udtSumDetails.SleeveHemCir = txtSleeveHemCir.Enabled
        udtSumDetails.SleeveLength = txtSleeveLength.Enabled

        udtSumDetails.SleeveCuffWidth = cmbSleeveCuffWidth.Enabled
        udtSumDetails.SleeveCuffLength = cmbSleeveCuffLength.Enabled
        udtSumDetails.SleeveCapHeight = cmbSleeveCapHeight.Enabled
        udtSumDetails.SleeveGathers = cmbSleeveGathers.Enabled
        udtSumDetails.SleeveFlare = cmbSleeveFlare.Enabled
        udtSumDetails.SleeveElbowCir = cmbSleeveElbowCir.Enabled
        udtSumDetails.SleeveElbowDepth = cmbSleeveElbowDepth.Enabled

        udtSumDetails.RuffleWidth = cmbRuffleWidth.Enabled
        udtSumDetails.RuffleGathers = cmbRuffleGathers.Enabled

        udtAccess.bWidth = cmbAWidth.Enabled
        udtAccess.bLength = cmbALength.Enabled
        udtAccess.bCircum = cmbACircum.Enabled
        udtAccess.bDepth = cmbADepth.Enabled
        udtAccess.bHeight = cmbAHeight.Enabled

    End Sub

End Module
