''' <summary>
''' Works out which toddler pattern controls are enabled and fills in default style values whenever
''' the upper style held in udtStyleText.UStyle is reset. ResetToddlerStyles is the entry point. It
''' first calls EnableToddlerSettings for a baseline enabled state, then runs the pleat and armhole
''' helpers, then a series of Select Case blocks on UStyle that switch feature groups on or off, and
''' last calls EnableToddlerInitialStyleSettings for per-style defaults. Every step shares the
''' global udtStyle, udtStyleText and udtSetting records. gbLoadStyle keeps most stored values from
''' being overwritten while a saved style loads, and gbToddlerStyleChanged limits the resets to a
''' real style change. Order matters because each later step overrides the Enabled states and values
''' set by earlier ones.
''' </summary>
Module modToddlerNavigation
    Friend Sub ResetToddlerStyles()
        Dim Style As String
        ' The baseline must run first, so each later block only has to change the controls it
        ' cares about; calling it later would undo every style-specific Enabled state set below.
        EnableToddlerSettings()

        ' For "Skirt" the pleat check reads LStyle, which EnableToddlerSettings has just reset to
        ' "Straight" when the style changed outside a load.
        EnableToddlerPleatsByStyle()
        ' Besides enabling arm shape, this zeroes ArmDropSetting on a style change, so the
        ' "ArmDropSetting = 0" tests for Vest and Jumper in EnableToddlerInitialStyleSettings then
        ' apply their 0.5 default.
        EnableToddlerArmshapeByStyle()

        AllFormSettings.EnableNeckShape()

        ' UStyle is read again before each Select, but nothing between these blocks writes it, so
        ' every block sees the same style.
        Style = udtStyleText.UStyle
        Select Case Style
            Case "Skirt"
                EnableToddlerDressSkirts(True)
                ' Yoke styles are offered only for a skirt whose lower-style text is exactly
                ' "Yoked"; any other skirt, and every non-skirt style, has them turned off.
                If udtStyleText.LStyle = "Yoked" Then
                    EnableToddlerSkirtYokeStyles(True)
                Else
                    EnableToddlerSkirtYokeStyles(False)
                End If
            Case Else
                EnableToddlerDressSkirts(False)
                EnableToddlerSkirtYokeStyles(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            ' The shoulder placket stays available only for these styles; for all others it is
            ' disabled and, unless a saved style is loading, unchecked with its stored flag
            ' cleared.
            Case "Shirt", "Tee Shirt", "Tank", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Jumper"
                chkShoulderPlacket.Enabled = True
            Case Else
                chkShoulderPlacket.Enabled = False
                If Not gbLoadStyle Then
                    chkShoulderPlacket.Checked = False
                    udtStyle.ShoulderPlacket = False
                End If
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Shirt", "Tee Shirt", "Tank", "Vest", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Jumper", "Pinafore", "Princess"
                cmbShoulderLength.Enabled = True
            Case Else
                ' Both the disable and the reset sit inside the load check, so while a style
                ' outside this list loads, the combo keeps the Enabled = True set by
                ' EnableToddlerSettings, and the stored shoulder length is kept.
                If Not gbLoadStyle Then
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0#
                End If
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Classic Pants", "Playsuit", "Overalls", "Panel Pants", "Sleeper"
                ' Crotch shape applies only to the garments in this list that have a crotch seam.
                AllFormSettings.EnableCrotchShape(True)
            Case Else
                AllFormSettings.EnableCrotchShape(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            ' These five styles get no hem treatment choices; every other style has them enabled.
            Case "Shrug", "Bloomers", "Bolero", "Leotard", "Briefs"
                EnableToddlerHemTreatment(False)
            Case Else
                EnableToddlerHemTreatment(True)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            ' For a skirt, the allowed waistlines depend on the lower skirt style, so the choice
            ' goes to EnableToddlerSkirtWaistlinesByStyle instead of a plain on/off.
            Case "Skirt"
                EnableToddlerSkirtWaistlinesByStyle()
            Case "Classic Pants", "Jeans", "Culottes"
                EnableToddlerWaistlines(True)
            Case Else
                EnableToddlerWaistlines(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Classic Pants", "Jeans", "Panel Pants", "Tights", "Culottes", "Sweat Pants", "Skort", "Playsuit", "Overalls", "Bib Top"
                ' Length options are switched on only for the pants and legged styles listed here.
                EnableLengthOptions(True)
            Case Else
                EnableLengthOptions(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Skirt", "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top", "Sweatshirt", "Cape", "Capelet", "One Piece Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress", "Yoked Dress", "Jumper", "Pinafore", "Princess"
                EnableToddlerClosures(True)
            Case Else
                EnableToddlerClosures(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Dress Shirt", "Raglan", "Kimono", "Yoked Dress", "Sundress", "Skirt", "Playsuit", "Overalls", "Sleeper", "Shrug", "Classic Pants", "Jeans", "Bloomers", "Panel Pants", "Briefs", "Tights", "Culottes", "Sweat Pants", "Skort"
                ' This list disables front necklines; the Case Else turns them on for every style
                ' not named.
                EnableToddlerFrontNecklines(False)
            Case Else
                EnableToddlerFrontNecklines(True)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Shirt", "Tee Shirt", "Tank", "One Piece Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress", "Yoked Dress", "Jumper", "Princess", "Sundress"
                EnableToddlerHemlineSweep(True)
            ' A skirt offers hemline sweep only when its lower style is "Straight" or "Gored";
            ' other skirt cuts have it disabled.
            Case "Skirt"
                Select Case udtStyleText.LStyle
                    Case "Straight", "Gored"
                        EnableToddlerHemlineSweep(True)
                    Case Else
                        EnableToddlerHemlineSweep(False)
                End Select
            Case Else
                EnableToddlerHemlineSweep(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            ' Jumpsuit gets the pants leg style choices here along with the three lower-body pants
            ' styles.
            Case "Classic Pants", "Jeans", "Skort", "Jumpsuit"
                EnableToddlerPantsLegStyle(True)
            Case Else
                EnableToddlerPantsLegStyle(False)
        End Select

        Style = udtStyleText.UStyle
        Select Case Style
            Case "Leotard"
                AllFormSettings.EnableLeotardLegStyle(True)
                ' The crotch width combo is enabled directly for Leotard, because the baseline in
                ' EnableToddlerSettings disables it for every style.
                cmbCrotchWidth.Enabled = True
            Case Else
                AllFormSettings.EnableLeotardLegStyle(False)
        End Select

        ' This runs last, so its per-style Enabled changes and default values win over everything
        ' set above.
        EnableToddlerInitialStyleSettings()
    End Sub
    ''' <summary>
    ''' Sets the defaults for each upper style. Numeric ArmholeType and SleeveStyle codes are
    ''' written with any matching text, and the stored measurements are shown in the combos
    ''' multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals. For example,
    ''' with dUnits 2 and RoundUnits 1 a shoulder length of 0.5 would display as "1". Any exception
    ''' is passed to GeneralErrorNoDialog, and the steps after the failing one are skipped.
    ''' </summary>
    Friend Sub EnableToddlerInitialStyleSettings()
        Dim Style As String
        Try
            Style = udtStyleText.UStyle
            Select Case Style
                Case "Shirt", "Princess", "Bolero"
                    '   armhole defaults to standard
                    If Not gbLoadStyle Then
                        ' Standard armhole type 1 and the default shoulder length are applied only
                        ' when not loading, so a loaded style keeps its own values.
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Leotard"
                    If Not gbLoadStyle Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Tee Shirt"
                    ' The armhole type is forced even during a load, but the shoulder length is
                    ' raised to 0.5 only when it is zero or negative. For example, -0.75 left over
                    ' from a Tank becomes 0.5, while 0.8 is kept.
                    udtStyle.ArmholeType = 2
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 0.5
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                Case "Tank"
                    udtStyle.ArmholeType = 4
                    ' There is no load check here, so any shoulder length of zero or more,
                    ' including a loaded value, becomes -0.75. A length of 0 turns into -0.75, but
                    ' -0.2 is left as it is.
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.75
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Raglan"
                    ' The numeric sleeve and raglan codes are set together with their text fields
                    ' so both records name the same choice; the armhole combo is re-enabled for
                    ' this style.
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 30
                    cmbArmhole.Enabled = True
                    udtStyle.RaglanStyle = 1
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                Case "Kimono"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 31
                    cmbArmhole.Enabled = True
                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                    ' The shoulder and armhole defaults are applied only outside a load. The
                    ' ribbing hem treatment (code 10 with its text) is applied even while loading.
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 0.5
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                        '   set the armhole depth
                        udtSetting.ArmDropSetting = 0.5
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                    udtStyle.HemlineTreatment = 10
                    udtStyleText.HemlineTreatment = "Ribbing"
                Case "Vest"
                    udtStyle.ArmholeType = 4
                    ' After a style change EnableToddlerArmshapeByStyle has zeroed ArmDropSetting,
                    ' so a new Vest always gets the 0.5 armhole drop; a nonzero drop is kept.
                    If udtSetting.ArmDropSetting = 0 Then
                        udtSetting.ArmDropSetting = 0.5
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                    '   set the length of the blouse
                    udtSetting.FinLength = 0
                    ' The length combo shows Cb minus BNeckDepth, scaled by dUnits and rounded to
                    ' a whole number by CInt. Vest is not in the fin-length Select at the end, so
                    ' this zero fin length is kept.
                    cmbLength.Text = CInt((udtMeas.Cb - udtSetting.BNeckDepth) * udtGlobal.dUnits).ToString
                Case "Dress Shirt"
                    udtStyle.ArmholeType = 2
                    ' Dress Shirt always gets closure code 1 with the matching "Front Button"
                    ' text.
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Button"
                Case "Shrug"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 31
                    ' Shrug uses kimono codes 7 and 31 like Kimono but turns off the hem width,
                    ' armhole, length and button combos.
                    cmbHemWidth.Enabled = False
                    cmbArmhole.Enabled = False
                    cmbLength.Enabled = False
                    cmbButton.Enabled = False
                Case "Jumpsuit"
                    ' Jumpsuit resets to armhole 1 and a zero shoulder only outside a load. It
                    ' then enables the crotch and pant-length controls that the baseline disabled,
                    ' and turns off the top-only hem width and length combos.
                    If Not gbLoadStyle Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = 0.0#
                        cmbShoulderLength.Text = "0"
                    End If
                    SetToddlerPantLegStyles()
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbHemWidth.Enabled = False
                    cmbLength.Enabled = False
                Case "Playsuit"
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbHemWidth.Enabled = False
                    cmbLength.Enabled = False
                Case "Overalls"
                    cmbHemWidth.Enabled = False
                    cmbLength.Enabled = False
                    cmbButton.Enabled = False
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                Case "Sleeper"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 30
                    cmbHemWidth.Enabled = False
                    cmbArmhole.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbLength.Enabled = False
                Case "One Piece Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                    udtStyle.ArmholeType = 1
                Case "Yoked Dress"
                    udtStyle.ArmholeType = 1
                    cmbArmhole.Enabled = False
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True
                Case "Jumper"
                    udtStyle.ArmholeType = 4
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.75
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                    If udtSetting.ArmDropSetting = 0 Then
                        udtSetting.ArmDropSetting = 0.5
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Pinafore"
                    udtStyle.ArmholeType = 4
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.5
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Skirt"
                    ' Skirt defaults are applied only on a real style change outside a load.
                    ' DressSkirtBtns and WaistBtns are indexed by the numeric codes just set, so
                    ' button 1 and button 3 are checked.
                    If Not gbLoadStyle And gbToddlerStyleChanged Then
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Straight"
                        DressSkirtBtns(udtStyle.LStyle).Checked = True

                        udtStyle.WaistFit = 3
                        udtStyleText.WaistFit = "Unfitted"

                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"

                        udtStyle.LWaist = 3
                        udtStyleText.LWaistline = "Full Elastic"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                    ' A skirt uses the skirt length combo in place of the general length combo.
                    cmbSkirtLength.Enabled = True
                    cmbLength.Enabled = False
                Case "Classic Pants"
                    ' Each pants style copies UStyle into LStyle, so the lower-style text names
                    ' the garment itself; later skirt-only checks that read LStyle will not match
                    ' these names.
                    udtStyleText.LStyle = udtStyleText.UStyle
                    SetToddlerPantLegStyles()
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbWaistband.Enabled = True
                    cmbLength.Enabled = False
                Case "Jeans"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    ' Jeans force closure code 3 ("Front Zipper") and WaistFit 3 on every reset,
                    ' whether or not a style is loading.
                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"
                    udtStyle.WaistFit = 3
                    SetToddlerPantLegStyles()
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbWaistband.Enabled = True
                    cmbLength.Enabled = False
                Case "Bloomers"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    cmbCrotchWidth.Enabled = True
                    cmbWaistband.Enabled = False
                    cmbLength.Enabled = False
                    cmbHemWidth.Enabled = False
                Case "Panel Pants"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    ' Panel Pants fix leg style code 4 and record the panel text before
                    ' SetToddlerPantLegStyles is called, so that call sees the new code.
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PanelStyle = "Straight Cut"
                    SetToddlerPantLegStyles()
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbWaistband.Enabled = True
                    cmbLength.Enabled = False
                    cmbHemWidth.Enabled = False
                Case "Briefs"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    cmbLength.Enabled = False
                    cmbHemWidth.Enabled = False
                Case "Tights"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    cmbPantLength.Enabled = True
                    cmbHemWidth.Enabled = False
                    cmbHemCir.Enabled = True
                    cmbLength.Enabled = False
                Case "Culottes"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    cmbWaistband.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbLength.Enabled = False
                    cmbHemWidth.Enabled = False
                Case "Sweat Pants"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    cmbPantLength.Enabled = True
                    cmbHemWidth.Enabled = False
                    cmbLength.Enabled = False
                    cmbWaistband.Enabled = True
                Case "Skort"
                    udtStyleText.LStyle = udtStyleText.UStyle
                    ' Skort sets a fitted waist, a front zipper and straight leg code 4, each with
                    ' its matching text, then enables the same crotch and waistband controls as
                    ' the other pants.
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.LClosure = 3
                    udtStyleText.LClosure = "Front Zipper"
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
                    SetToddlerPantLegStyles()
                    cmbBCrotchExt.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbWaistband.Enabled = True
                    cmbLength.Enabled = False
            End Select

            ' On every style change the lower pocket resets to code 0 with "No Pocket", whether or
            ' not a style is loading; LPockets(0) is checked so the buttons match.
            If gbToddlerStyleChanged Then
                udtStyle.LPocket = 0
                udtStyleText.LPocket = "No Pocket"
                LPockets(udtStyle.LPocket).Checked = True
            End If
            '   set fin length
            Style = udtStyleText.UStyle
            ' Tops get hip depth and dresses get knee depth as the fin length, converted to a
            ' whole number by CInt. For example, HipDepth 4.6 gives 5; with Cb 10 and dUnits 1 the
            ' combo shows "15". Styles not listed keep any fin length set earlier.
            Select Case Style
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Sweatshirt", "Dress Shirt"
                    udtSetting.FinLength = CInt(udtDefault.HipDepth)
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                Case "One Piece Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress", "Yoked Dress", "Jumper", "Princess", "Sundress"
                    udtSetting.FinLength = CInt(udtDefault.KneeDepth)
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Reports the failure under this method's name without a dialog, so a bad control
            ' index or value stops only the rest of this method.
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the full set of toddler controls to a common starting point. On a real style change
    ''' outside a load it also resets the style codes and their radio buttons. The block of Enabled
    ''' assignments after that runs every time, and later routines turn on only what each style
    ''' needs.
    ''' </summary>
    Friend Sub EnableToddlerSettings()
        Try
            If Not gbLoadStyle And gbToddlerStyleChanged Then
                ' LStyle is cleared here and then set to "Straight" a few steps below, so it is
                ' never left empty once this block finishes.
                udtStyleText.LStyle = ""

                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.NumFWaistDarts = 0
                udtStyle.NumBWaistDarts = 0
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0

                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Straight"
                ' Each button array is indexed by the numeric code just stored, so the checked
                ' radio button always matches the code. Codes 1, 1, 0, 0 and 0 pick the first or
                ' default buttons.
                DressSkirtBtns(udtStyle.LStyle).Checked = True
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True

                udtStyle.CollarStyle = 0
                udtStyleText.CollarStyle = "No Collar"
                CollarBtns(udtStyle.CollarStyle).Checked = True

                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True

                ' A default fin length is filled in only when none is set. For tops and dresses,
                ' EnableToddlerInitialStyleSettings later replaces it with hip or knee depth.
                If udtSetting.FinLength = 0 Then
                    udtSetting.FinLength = udtDefault.SheathShortLen
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                End If
            End If

            ' These Enabled states are applied on every call, loads included. The style-specific
            ' routines that run afterwards depend on this fixed baseline.
            cmbHemWidth.Enabled = True
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = False
            cmbCrotchEase.Enabled = False

            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbLength.Enabled = True
            cmbSkirtLength.Enabled = False
            cmbFlare.Enabled = False
            cmbArmhole.Enabled = True
            cmbShoulderLength.Enabled = True

            cmbButton.Enabled = False
            cmbWaistband.Enabled = False
            cmbSkirtGathers.Enabled = False

            cmbSleeveLength.Enabled = False
            cmbSleeveHemCir.Enabled = False

            cmbSleeveCapHeight.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False
            cmdCapUp.Enabled = False

            cmbCollar.Enabled = False
            cmbCollarBandHeight.Enabled = False
            cmbCollarBandWidth.Enabled = False

            cmbRuffleGathers.Enabled = False
            cmbRuffleWidth.Enabled = False

            cmbFootLength.Enabled = False

            cmbPleatWidth.Enabled = False
            cmbPantLength.Enabled = False
            cmbBCrotchExt.Enabled = False
            cmbFCrotchExt.Enabled = False
            cmbCrotchWidth.Enabled = False

            cmbHemCir.Enabled = False
            cmbKneeDepth.Enabled = False
            cmbKneeWidth.Enabled = False
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' There is no Try block here, so an exception from these controls goes to ResetToddlerStyles.
    ''' The first Select clears the armhole for the listed styles that have none, setting type 0, a
    ''' zero drop and "0" in the combo.
    ''' </summary>
    Friend Sub EnableToddlerArmshapeByStyle()
        Select Case udtStyleText.UStyle
            Case "Tie Top", "Cape", "Capelet", "Playsuit", "Overalls", "Bib Top", "Sundress", "Skirt", "Classic Pants", "Jeans", "Bloomers", "Panel Pants", "Briefs", "Tights", "Culottes", "Sweat Pants", "Skort"
                udtStyle.ArmholeType = 0
                cmbArmhole.Enabled = False
                udtSetting.Armdrop = 0
                cmbArmhole.Text = "0"
        End Select

        Select Case udtStyleText.UStyle
            Case "Shirt", "Tank", "Vest", "Dress Shirt", "Bolero", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Jumper", "Pinafore", "Princess", "Jumpsuit"
                ' Arm shape choices are offered only for the fitted-armhole styles in this list;
                ' every other style has them disabled.
                AllFormSettings.EnableArmShape(True)
            Case Else
                AllFormSettings.EnableArmShape(False)
        End Select

        ' A style change zeroes both drop fields for every style. This lets the later
        ' "ArmDropSetting = 0" checks supply fresh per-style defaults.
        If gbToddlerStyleChanged Then
            udtSetting.ArmDropSetting = 0
            udtSetting.Armdrop = 0
            cmbArmhole.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Chooses the skirt waistline options from the lower skirt style, then sets WaistFit from the
    ''' waistline code that results. cmbWaistband is always enabled for skirts.
    ''' </summary>
    Friend Sub EnableToddlerSkirtWaistlinesByStyle()
        cmbWaistband.Enabled = True
        Select Case udtStyleText.LStyle
            Case "Straight", "Yoked", "Gored"
                EnableToddlerWaistlines(True)
            Case "Gathered", "Tiered", "Flounced"
                EnableToddlerWaistlines(False)
                ' Gathered, tiered and flounced skirts first have all waistlines disabled, then
                ' get only buttons 1 and 3 back.
                WaistBtns(1).Enabled = True
                WaistBtns(3).Enabled = True
            Case "Circle", "Handkerchief"
                EnableToddlerWaistlines(False)

                ' Circle and handkerchief skirts are forced to waistline code 1 ("Waistband") and
                ' its button is checked, so the fit Select below always marks them Fitted.
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Waistband"
                WaistBtns(udtStyle.LWaist).Checked = True
        End Select

        '   waistline style
        '   set the waistline fit by kind of skirt style
        Select Case udtStyle.LWaist
            ' Codes 1 and 4 make the waist fitted and codes 3, 10 and 12 make it unfitted; both
            ' refresh the waistband width display. Code 2 and any other code leave WaistFit as it
            ' is. For example, a Circle skirt gets LWaist 1 and then "Fitted".
            Case 1, 4
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Case 3, 10, 12
                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Case 2
        End Select
    End Sub
    ''' <summary>
    ''' Center-front and center-back box pleat boxes depend on the upper closure code. Code 0 allows
    ''' both, codes 1 and 3 allow only center back, and codes 4 and 6 allow only center front. Any
    ''' other code leaves both boxes as they were.
    ''' </summary>
    Friend Sub EnableToddlerPleatsByStyle()
        '   enable the controls that adjust the pleats
        Select Case udtStyleText.UStyle
            Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Tie Top", "Kimono", "Sweatshirt", "Yoked Dress", "One Piece Dress", "Sundress", "Jumper", "Princess"
                Select Case udtStyle.UClosure
                    Case 0
                        chkCfBoxPleat.Enabled = True
                        chkCbBoxPleat.Enabled = True
                    Case 1
                        chkCfBoxPleat.Enabled = False
                        chkCbBoxPleat.Enabled = True
                    Case 3
                        chkCfBoxPleat.Enabled = False
                        chkCbBoxPleat.Enabled = True
                    Case 6
                        chkCfBoxPleat.Enabled = True
                        chkCbBoxPleat.Enabled = False
                    Case 4
                        chkCfBoxPleat.Enabled = True
                        chkCbBoxPleat.Enabled = False
                End Select
                '   pleats available with skirts
            Case "Skirt"
                Select Case udtStyleText.LStyle
                    ' These full-cut skirts disable both pleat boxes but do not clear their
                    ' Checked state or the stored pleat flags, unlike the Case Else below.
                    Case "Circle", "Handkerchief", "Gathered", "Tiered", "Flounced"
                        chkCfBoxPleat.Enabled = False
                        chkCbBoxPleat.Enabled = False
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0
                                chkCfBoxPleat.Enabled = True
                                chkCbBoxPleat.Enabled = True
                            Case 1
                                chkCfBoxPleat.Enabled = False
                                chkCbBoxPleat.Enabled = True
                            Case 3
                                chkCfBoxPleat.Enabled = False
                                chkCbBoxPleat.Enabled = True
                            Case 6
                                chkCfBoxPleat.Enabled = True
                                chkCbBoxPleat.Enabled = False
                            Case 4
                                chkCfBoxPleat.Enabled = True
                                chkCbBoxPleat.Enabled = False
                        End Select
                End Select
                '   default to disabled
            Case Else
                ' Styles without pleats have both boxes disabled and unchecked and both stored
                ' flags cleared, so no pleat value is carried into a style that cannot use it.
                chkCfBoxPleat.Enabled = False
                chkCbBoxPleat.Enabled = False
                chkCfBoxPleat.Checked = False
                chkCbBoxPleat.Checked = False
                udtStyle.CFBoxPleat = False
                udtStyle.CbBoxPleat = False
        End Select
    End Sub
    ''' <summary>
    ''' The pleat width combo is enabled when either stored box-pleat flag is set and disabled only
    ''' when both are False.
    ''' </summary>
    Friend Sub EnableToddlerPleatSettings()
        '   enable the depth control based on the pleat styles
        If udtStyle.CbBoxPleat Or udtStyle.CFBoxPleat Then
            cmbPleatWidth.Enabled = True
        Else
            cmbPleatWidth.Enabled = False
        End If
    End Sub
End Module
