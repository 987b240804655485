' Keeps the pant drafting form's controls consistent with the chosen lower-garment style,
' waistline, closure, darts, leg style, length and hemline. State is shared through the udtStyle
' numeric codes, the udtStyleText labels, the udtSetting measurements and control arrays such as
' WaistBtns, LClosureBtns and PantHemBtns; a code stored in udtStyle is also the index of the
' button that gets checked. ResetPantStyles makes the full pass. It first restores a baseline,
' then applies style restrictions, then waistlines, legs, darts, length and hemlines, so later
' calls can undo enabling done by earlier ones. The Set* procedures each react to a single user
' choice. gbLoadStyle suppresses most default-resetting, so the choices of a style being loaded
' survive these passes.
Imports DevExpress.XtraEditors

Module modPantsNavigation

    '**************************************************************************************
    ''' <summary>
    ''' ResetPantStyles
    ''' </summary>
    ''' <remarks>
    ''' This procedure enables or disables form controls depending on garment style
    '''
    '''  Calls:          EnablePantStyleSettings            EnableInitialPantStyleSettings
    '''                  EnablePantWaistlinesByStyle        EnablePantLegsByStyle
    '''                  EnablePantDartsByStyle             SetPantHemlinesByLegStyle
    ''' </remarks>
    '**************************************************************************************
    Friend Sub ResetPantStyles()
        ' Runs first because it enables nearly every combo and restores default drops, side seam
        ' move and a cleared skort panel. The style-specific disabling that follows is then
        ' applied to a known baseline. Swapping the two calls would re-enable controls a style had
        ' just turned off.
        EnablePantStyleSettings()
        EnableInitialPantStyleSettings()
        ' Waistlines must be settled before darts. This call can rewrite udtStyle.LWaist, and
        ' EnablePantDartsByStyle branches on LWaist to decide which waist darts are allowed.
        EnablePantWaistlinesByStyle()
        ' Can change udtStyle.PantLegStyle (for example to Tapered or Straight), and
        ' SetPantHemlinesByLegStyle below reads that value to decide the hemline, knee, hip and
        ' flare controls.
        EnablePantLegsByStyle()
        EnablePantDartsByStyle()
        ChangeFinishedPantLength()

        ' The listed styles get every hemline button disabled. All other styles derive the hemline
        ' controls from the leg style. EnablePantsHemlines also resets the hemline to None when no
        ' style is loading, whichever branch is taken.
        Select Case udtStyleText.LStyle   ' These styles have no hemline choices
            Case "Contoured", "Briefs", "Running Shorts", "Bloomers",
                      "Boxers", "Tiered", "Tap Shorts", "Puzzle", "Side Placket", "Wrap Pants"
                EnablePantsHemlines(False)
            Case Else
                SetPantHemlinesByLegStyle()
        End Select

    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' EnableInitialPantStyleSettings - formerly EnableStyleControls
    ''' </summary>
    ''' <remarks>
    ''' This procedure disables form controls depending on garment style.  Some of the case statements
    ''' enable a control, again, depending on the garment style.
    '''
    ''' Called By:    ResetPantStyles
    ''' </remarks>
    Friend Sub EnableInitialPantStyleSettings()

        ' This select statement deals with all unique styles
        Select Case udtStyleText.LStyle
            ' Jeans and hip huggers impose equal drops at the centre front, centre back and side
            ' seam. The drops are written only when gbLoadStyle is False, so loading a saved style
            ' keeps its stored drops. ResetWaistDropCombos takes them in CF, CB, SS order.
            Case "Classic Jeans"
                If Not gbLoadStyle Then
                    udtSetting.SsDrop = 1.5
                    udtSetting.CfDrop = 1.5
                    udtSetting.CbDrop = 1.5
                    ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If

            Case "Hip Huggers"
                If Not gbLoadStyle Then
                    udtSetting.SsDrop = 3
                    udtSetting.CfDrop = 3
                    udtSetting.CbDrop = 3
                    ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If

            ' Contoured pants are fixed at the default ankle length with length, hem width and hem
            ' circumference locked. Only the flare combo stays open, seeded at 3 before unit
            ' conversion. Example: PantAnkleLen 40 with dUnits 2.54 gives CInt(101.6) = 102 in
            ' cmbLength.
            Case "Contoured"
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbPantFlare.Enabled = True
                ' CInt rounds to the nearest integer, using banker's rounding for exact halves, so
                ' the length combo always shows a whole number. The flare combo below is rounded
                ' to udtGlobal.RoundUnits decimals instead.
                cmbLength.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantFlare = 3
                cmbPantFlare.Text = Math.Round(udtSetting.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            Case "Pegged"
                cmbHipShape.Enabled = False
                cmbWaistEase.Enabled = False
                cmbLowWaist.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False

            ' A convertible pant must be at least ankle length. A shorter finished length is
            ' raised to PantAnkleLen, and a longer one is kept. The length option is forced to 5
            ' ("Pant"), and that code is also the index of the radio button checked.
            Case "Convertible"
                cmbLength.Enabled = False
                If udtSetting.PantsFinLength < udtDefault.PantAnkleLen Then
                    cmbLength.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                End If
                udtSetting.ShortsInseamLength = udtDefault.PantShortsLen
                udtStyle.PantLenOption = 5
                udtStyleText.PantLenOption = "Pant"
                PantLengthBtns(udtStyle.PantLenOption).Checked = True

            ' The yoke depth becomes all three waist drops. Example: LYokeDepth 4 sets CfDrop =
            ' CbDrop = SsDrop = 4. The drop combos are then disabled so the three values cannot
            ' drift apart from the yoke.
            Case "Stretch Yoke"
                If Not gbLoadStyle Then
                    udtSetting.SsDrop = udtSetting.LYokeDepth
                    udtSetting.CfDrop = udtSetting.LYokeDepth
                    udtSetting.CbDrop = udtSetting.LYokeDepth
                    ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If
                cmbLowWaist.Enabled = False
                cmbWaistEase.Enabled = False
                cmbLYokeDepth.Enabled = True
                cmbWaistband.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False

            ' These pull-on styles lose most shaping controls. Their drops are reset to zero on
            ' every pass, loading or not, unlike the jeans cases above, which keep loaded drops.
            Case "Side Placket", "Sweat Pants", "Panel", "Work Out"

                cmbWaistEase.Enabled = False
                cmbHemCir.Enabled = False
                cmbHemWidth.Enabled = False
                cmbLowWaist.Enabled = False
                cmbHipShape.Enabled = False
                cmbHipDepth.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False

                Call ResetWaistDropCombos(0, 0, 0)

                ' The panel width combo is disabled in the baseline and reopened only for the
                ' Panel style within this shared group.
                If udtStyleText.LStyle = "Panel" Then cmbPanelWidth.Enabled = True

            Case "Wrap Pants"
                cmbHipShape.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False

            ' Sailor resets the front dart position to its default on every pass, including when a
            ' style is loading. The combo shows it converted by dUnits and rounded to RoundUnits
            ' decimals.
            Case "Sailor"
                udtSetting.FDartPosition = udtDefault.FDartPosition
                cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            Case "Boyfriend", "No Sideseam", "No Ss Boyfriend"
                cmbHipShape.Enabled = False

            Case "Tiered"
                cmbHemCir.Enabled = False
                cmbHemWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False

            Case "Puzzle"
                cmbKneeDepth.Enabled = False

            Case "Culottes"
                cmbHemCir.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False

            Case "Tights"
                cmbHemWidth.Enabled = False
                cmbWaistEase.Enabled = False
                cmbCrotchEase.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                cmbSsMove.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False

            Case "Briefs"
                cmbHemWidth.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False

            Case "Running Shorts"
                cmbHemWidth.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbWaistband.Enabled = False
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False

            ' Shorts-type styles lock nearly every measurement combo, including length. Hip ease,
            ' which the baseline enabled, stays open only for Boxers and Tap Shorts and is closed
            ' for Bloomers.
            Case "Boxers", "Bloomers", "Tap Shorts"
                cmbHemWidth.Enabled = False
                cmbWaistEase.Enabled = False
                cmbCrotchEase.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                cmbSsMove.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = False
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbWaistband.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                If udtStyleText.LStyle = "Boxers" Or udtStyleText.LStyle = "Tap Shorts" Then
                    cmbHipEase.Enabled = True
                Else
                    cmbHipEase.Enabled = False
                End If
        End Select

        ' Styles in this list cannot use the wild cut. The checkbox is disabled, and a wild cut
        ' already set is cleared in both udtStyle and the control so the two agree. Styles not
        ' listed keep the baseline state, in which the checkbox is enabled.
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Culottes",
                                 "Classic Jeans", "Stretch Yoke",
                                 "Contoured", "Hip Huggers",
                                 "Sweat Pants", "Pegged",
                                 "Work Out", "Panel",
                                 "Tap Shorts", "Wrap Pants",
                                 "Running Shorts",
                                 "Boxers", "Bloomers", "Tights"
                chkWildCut.Enabled = False
                If udtStyle.WildCut Then
                    udtStyle.WildCut = False
                    chkWildCut.Checked = False
                End If
        End Select

        ' Crotch cut buttons and crotch shape are switched as a pair. When they are disabled and
        ' no style is loading, EnablePantsCrotchCut also resets the cut to 1 ("Slack Cut").
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Culottes",
                                   "Sweat Pants", "Pegged",
                                   "Briefs", "Work Out",
                                   "Panel", "Tap Shorts",
                                   "Running Shorts", "Boxers",
                                   "Bloomers", "Tights"
                EnablePantsCrotchCut(False)
                AllFormSettings.EnableCrotchShape(False)
            Case Else
                EnablePantsCrotchCut(True)
                AllFormSettings.EnableCrotchShape(True)
        End Select

        Select Case udtStyleText.LStyle
            Case "Side Placket", "Sweat Pants",
                                           "Inset Panel", "Work Out",
                                           "Panel", "Tap Shorts",
                                           "Stretch Yoke", "Wrap Pants",
                                           "Running Shorts", "Boxers",
                                           "Bloomers", "Tights"

                ' EnableLowerClosures(False) can itself switch a closure of 0 to Back Zipper when
                ' no style is loading. The explicit reset to 0 ("No Closure") on the next lines
                ' must therefore come after the call, or those pull-on styles would end up with a
                ' back zipper.
                EnableLowerClosures(False)
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True

            ' Culottes allow every closure except the elastic casing closure (15). A current
            ' closure of 15 is replaced by Front Zipper (3), and button 3 is checked so the radio
            ' group matches udtStyle.
            Case "Culottes" ' deal with lower closure controls
                EnableLowerClosures(True)
                LClosureBtns(15).Enabled = False ' disable elastic casing closure
                Select Case udtStyle.LClosure
                    Case Is = 15
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(3).Checked = True
                End Select 'udtStyle.LClosure

            Case Else
                EnableLowerClosures(True)
        End Select

        ' These styles have no length choice. EnableLengthOptions(False) is called, and
        ' SetPantHemlinesByLegStyle later skips re-enabling length options for them so this state
        ' is kept.
        Select Case udtStyleText.LStyle
            Case "Contoured", "Briefs", "Convertible",
                                  "Tap Shorts", "Running Shorts",
                                  "Boxers", "Bloomers"
                EnableLengthOptions(False)
            ' Only the length options 4 and 5 remain. A current option outside those two is
            ' replaced by 5 ("Pant"), GetPantLength is called, and then the length and hem
            ' circumference combos are rewritten from udtSetting. Example: PantHemCir 16 with
            ' dUnits 1 shows "16".
            Case "Tiered", "Puzzle", "Pegged"
                EnableLengthOptions(False)
                PantLengthBtns(4).Enabled = True
                PantLengthBtns(5).Enabled = True
                If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
            Case Else
                EnableLengthOptions(True)
        End Select

    End Sub 'EnableInitialPantStyleSettings

    '**************************************************************************************
    ''' <summary>
    ''' SetPantWaistlineOptions - formerly SetPantWaistlineOptionsSU
    ''' </summary>
    ''' <remarks>
    ''' This procedure is called when users select a pant waist style from the btnGroupWaist group.
    ''' Calls:     EnablePantDartsByStyle
    ''' </remarks>
    Friend Sub SetPantWaistlineOptions()

        ' Errors anywhere in the waistline update are reported through GeneralError under this
        ' method's own name, taken by reflection. The remaining steps are skipped.
        Try

            ' Each waistline starts from a fitted range (1) with facings off and yoke depth off.
            ' The casing and low-hip branches overwrite WaistFit with 3, and
            ' EnablePantDartsByStyle at the end may change it again.
            udtStyle.WaistFit = 1 'range
            cmbFacings.Enabled = False
            cmbWaistEase.Enabled = True
            cmbLYokeDepth.Enabled = False
            cmbHipDepth.Enabled = True
            cmbWaistband.Enabled = True
            ' The snap closure (16) is re-enabled on every call, so a waistline that disabled it
            ' earlier does not leave it off. The casing, low-hip and panties branches disable it
            ' again where needed.
            LClosureBtns(16).Enabled = True 'snap closure

            ' The elastic casing closure (15) is only allowed with waistline 3. For any other
            ' waistline it is disabled, and a current closure of 15 falls back to No Closure (0).
            If udtStyle.LWaist <> 3 Then ' the elastic casing closure is only available for casings
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case Is = 15
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(0).Checked = True
                End Select
            End If

            ' udtStyle.LWaist codes, as the inline labels name them: 1 waistband, 2 facing, 3
            ' elastic casing, 4 contour band, 5 straight band, 6 contour waistband, 7 waistband
            ' insert, 8 two darts, 9 yoke, 10 low hip, 11 deep pediment, 12 panties. Any other
            ' code gets only the baseline above.
            Select Case udtStyle.LWaist

                Case Is = 1, 2, 6 'Waistband, Facing, Contour Waistband

                    ' The skort panel is offered only for Classic and Hip Huggers with these
                    ' waistlines. For every other style the checkbox, its checked state and
                    ' udtStyle.SkortPanel are all cleared together.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Hip Huggers"
                            chkSkortPanel.Enabled = True
                        Case Else
                            chkSkortPanel.Enabled = False
                            chkSkortPanel.Checked = False
                            udtStyle.SkortPanel = False
                    End Select 'udtStyleText.LStyle

                    If udtStyle.LWaist = 2 Then 'facing
                        cmbFacings.Enabled = True
                    End If

                    Select Case udtStyleText.LStyle ' Deal with special cases
                        Case "Side Placket", "Culottes",
                                      "Classic Jeans", "Hip Huggers",
                                      "Sweat Pants", "Contoured",
                                      "Pegged", "Work Out", "Panel"
                            chkWildCut.Enabled = False
                        Case Else
                            chkWildCut.Enabled = True

                    End Select 'udtStyleText.LStyle

                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    ' Culottes with a waistband, facing or contour waistband get exactly one front
                    ' and one back waist dart. Lower-dart buttons 1 and 3 are enabled along with
                    ' all dart length and position combos.
                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            LDartBtns(1).Enabled = True
                            LDartBtns(3).Enabled = True
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = True
                            cmbSsDrop.Enabled = True
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            udtStyle.NumBWaistDarts = 1
                            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                            cmbFDartPosition.Enabled = True
                            cmbBDartPosition.Enabled = True
                            cmbFLDartLength.Enabled = True
                            cmbBLDartLength.Enabled = True

                        Case "Classic"
                            EnableLowerDarts(True)
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = True
                            cmbSsDrop.Enabled = True

                            'trouser pleats have only one left and right front dart
                            FWaistDartBtns(1).Enabled = True
                            FWaistDartBtns(2).Enabled = True
                            ' Trouser pleats allow only front dart counts 1 and 2. Buttons 0 and 3
                            ' are disabled, and the count is set to 1 with its button checked.
                            If udtStyleText.LDarts = "Trouser Pleats" Then
                                FWaistDartBtns(0).Enabled = False
                                FWaistDartBtns(3).Enabled = False
                                udtStyle.NumFWaistDarts = 1
                                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            End If

                            If udtStyle.NumFWaistDarts > 0 Then
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                                cmbFDartPosition.Enabled = True
                                cmbBDartPosition.Enabled = True
                            End If

                            ' A skort panel turns off the lower-dart choice. When no style is
                            ' loading, EnableLowerDarts(False) also resets LDarts to 1 ("Darts").
                            ' Zero front darts is then disallowed: if button 0 was checked, the
                            ' count moves to 1.
                            If udtStyle.SkortPanel Then
                                EnableLowerDarts(False)
                                EnablePantFrontWaistDarts(True)
                                EnablePantBackWaistDarts(True)
                                cmbCfDrop.Enabled = True
                                cmbCbDrop.Enabled = True
                                cmbSsDrop.Enabled = True
                                FWaistDartBtns(0).Enabled = False
                                If FWaistDartBtns(0).Checked Then
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                End If

                                cmbFDartPosition.Enabled = True
                                cmbBDartPosition.Enabled = True
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                            End If

                        ' Jeans keep centre front and side seam drops adjustable but lock the
                        ' centre back drop.
                        Case "Classic Jeans"
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = False
                            cmbSsDrop.Enabled = True

                        Case "Convertible", "Briefs", "No Sideseam", "Hip Huggers", "Contoured"
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = True
                            cmbSsDrop.Enabled = True
                    End Select

                Case Is = 7 'waistband insert
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False

                ' Elastic casing removes all darts and makes the waist unfitted (WaistFit 3), so
                ' waist ease is disabled. The skort panel is cleared, while all three drops stay
                ' adjustable.
                Case Is = 3 'elastic casing
                    EnableLowerDarts(False)
                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    udtStyle.WaistFit = 3
                    cmbWaistEase.Enabled = False
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True

                    ' These styles cannot use a snap closure with a casing. A current snap (16)
                    ' becomes Back Zipper (4), with the matching radio button checked.
                    Select Case udtStyleText.LStyle
                        Case "Side Placket", "Stretch Yoke",
                                              "Pegged", "Side Panel",
                                              "Tights", "No Sideseam",
                                              "Sweat Pants", "Wrap Shorts",
                                              "Hip Huggers", "Classic Jeans",
                                              "Contoured", "Tiered", "Puzzle"
                            LClosureBtns(16).Enabled = False  ' disable snap closure
                            Select Case udtStyle.LClosure ' reset the closure if it is set to snap closure
                                Case 16
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                    LClosureBtns(udtStyle.LClosure).Checked = True
                            End Select

                    End Select 'udtStyleText.LStyle

                    ' For the listed styles the elastic casing closure is removed, and 15 becomes
                    ' No Closure (0). Every other style with a casing gets closure 15 enabled.
                    If udtStyle.WaistFit = 3 Then
                        Select Case udtStyleText.LStyle
                            Case "Culottes", "Tiered", "No Sideseam",
                                              "Running Shorts", "Boxers",
                                              "Bloomers", "Tights"
                                LClosureBtns(15).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 15
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(udtStyle.LClosure).Checked = True
                                End Select
                            Case Else
                                LClosureBtns(15).Enabled = True
                        End Select
                    Else
                        LClosureBtns(15).Enabled = False
                    End If

                    ' With a casing, the wild cut stays available only for Pull On and No
                    ' Sideseam. For any other style a set wild cut is cleared in both state and
                    ' checkbox.
                    If udtStyleText.LStyle = "Pull On" Or udtStyleText.LStyle = "No Sideseam" Then
                        chkWildCut.Enabled = True
                    Else
                        chkWildCut.Enabled = False
                        If udtStyle.WildCut Then
                            udtStyle.WildCut = False
                            chkWildCut.Checked = False
                        End If
                    End If

                ' Low hip behaves like the casing branch: no waist darts, no waist ease, WaistFit
                ' 3 and no skort panel. Here a snap closure falls back to No Closure (0), whereas
                ' in the casing branch it falls back to Back Zipper.
                Case 10  'low hip

                    Call EnableFrontWaistDarts(False)
                    Call EnableBackWaistDarts(False)
                    cmbWaistEase.Enabled = False ' low hip has no waist ease
                    udtStyle.WaistFit = 3
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True

                    Select Case udtStyleText.LStyle
                        Case "No Sideseam"
                            chkWildCut.Enabled = True
                        Case Else ' For all other styles
                            chkWildCut.Enabled = False
                            If udtStyle.WildCut Then
                                udtStyle.WildCut = False
                                chkWildCut.Checked = False
                            End If
                    End Select
                    LClosureBtns(16).Enabled = False  ' disable snap closure

                    Select Case udtStyle.LClosure ' reset the closure if it is set to snap closure
                        Case 16
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(0).Checked = True
                    End Select

                ' A contour band never allows back waist darts. Whether front darts stay open then
                ' depends on the style branches below.
                Case Is = 4 'contour band

                    EnablePantBackWaistDarts(False)

                    Select Case udtStyleText.LStyle
                        Case "Side Placket", "Culottes",
                                               "Classic Jeans", "Hip Huggers",
                                               "Sweat Pants",
                                               "Contoured", "Pegged",
                                               "Work Out", "Panel"
                            chkWildCut.Enabled = False
                        Case Else
                            chkWildCut.Enabled = True
                    End Select

                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            EnablePantFrontWaistDarts(False)
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            cmbFLDartLength.Enabled = True
                            cmbFDartPosition.Enabled = True

                        ' Classic with a contour band reopens front darts and all four lower-dart
                        ' buttons. With a skort panel, a front dart count of 0 is raised to 1 and
                        ' button 0 is disabled.
                        Case "Classic"
                            EnablePantFrontWaistDarts(True)
                            LDartBtns(1).Enabled = True
                            LDartBtns(2).Enabled = True
                            LDartBtns(3).Enabled = True
                            LDartBtns(4).Enabled = True
                            If udtStyle.SkortPanel Then
                                FWaistDartBtns(0).Enabled = False
                                If udtStyle.NumFWaistDarts = 0 Then
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                End If
                                cmbFLDartLength.Enabled = True
                                cmbFDartPosition.Enabled = True
                            End If

                        Case "Briefs" 'contour band doesn't allow front or back darts
                            EnablePantFrontWaistDarts(False)
                            EnablePantBackWaistDarts(False)

                        Case "Sailor" 'Sailor contour band doesn't allow back darts
                            EnablePantBackWaistDarts(False)

                    End Select

                ' A straight band has a horizontal waistline, so drops are zeroed and locked,
                ' darts and wild cut are removed, and the waistband combo is disabled. Dart counts
                ' are still set to 1 so the dart button groups have a valid checked item.
                Case Is = 5 'straight band
                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = False ' can't have a drop because of horizontal waistline
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    ResetWaistDropCombos(0, 0, 0)
                    chkWildCut.Enabled = False
                    chkWildCut.Checked = False
                    udtStyle.WildCut = False
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbWaistband.Enabled = False

                ' Two darts means exactly one front and one back dart. The dart buttons are
                ' disabled, and each count is rewritten and its button checked only when it
                ' differs from 1.
                Case Is = 8 'two darts
                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    If udtStyle.NumFWaistDarts <> 1 Then
                        udtStyle.NumFWaistDarts = 1 ' set the front waist dart number to 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    End If

                    If udtStyle.NumBWaistDarts <> 1 Then
                        udtStyle.NumBWaistDarts = 1 ' Set the back waist dart number to 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If

                ' The yoke replaces hip depth with yoke depth and disables the waistband combo. As
                ' with the two-darts waistline, dart counts are pinned to 1 and the wild cut is
                ' cleared.
                Case Is = 9 'yoke

                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    cmbWaistband.Enabled = False
                    cmbLYokeDepth.Enabled = True 'Set the yoke depth to vary
                    cmbHipDepth.Enabled = False
                    If udtStyle.NumFWaistDarts <> 1 Then
                        udtStyle.NumFWaistDarts = 1 ' set the front waist dart number to 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    End If

                    If udtStyle.NumBWaistDarts <> 1 Then
                        udtStyle.NumBWaistDarts = 1 ' Set the back waist dart number to 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If

                    chkWildCut.Enabled = False ' a yoke can't be wild
                    chkWildCut.Checked = False

                ' A deep pediment ties all drops to the centre front drop. Example: CfDrop 2 gives
                ' CbDrop = SsDrop = 2. Only the CF combo stays enabled, and the combos are
                ' refreshed to match.
                Case Is = 11 'deep pediment
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    udtSetting.CbDrop = udtSetting.CfDrop
                    udtSetting.SsDrop = udtSetting.CfDrop
                    Call ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)

                ' Panties allow neither the elastic casing closure (15) nor the snap (16). Either
                ' one becomes No Closure (0) before both buttons are disabled.
                Case Is = 12 'panties
                    EnableFrontWaistDarts(False)
                    EnableBackWaistDarts(False)
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True

                    Select Case udtStyle.LClosure ' reset the closure if it is set to elastic casing closure or snap closure
                        Case Is = 15, 16
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(0).Checked = True
                    End Select 'udtStyle.LClosure
                    LClosureBtns(15).Enabled = False
                    LClosureBtns(16).Enabled = False  ' disable snap closure

            End Select 'udtStyle.LWaist

            ' Belt loops only make sense with a waistband (1). For every other waistline the
            ' option is disabled and cleared in both state and checkbox.
            If udtStyle.LWaist = 1 Then 'Waistband
                chkBeltLoops.Enabled = True
            Else
                chkBeltLoops.Enabled = False
                udtStyle.BeltLoops = False
                chkBeltLoops.Checked = False
            End If

            ' Runs last, so its style rules override the dart enabling done above. Example: for
            ' Culottes with a waistband, lower-dart buttons 1 and 3 are enabled above. Then
            ' EnableLowerDarts(False) disables all four, and the Culottes case re-enables 1 and 3.
            EnablePantDartsByStyle()

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' EnablePantDartsByStyle - formerly EnablePantDarts
    ''' </summary>
    ''' <remarks>
    ''' Each waistline picked from btnGroupWaist calls this procedure from within SetPantWaistlineOptions.
    ''' It enables the front and back waistline darts based on the garment style and waistband style.
    ''' </remarks>
    Friend Sub EnablePantDartsByStyle()

        ' Lower-dart choices (buttons 1 to 4) are open only for Classic without an elastic casing.
        ' Disabling them resets LDarts to 1 when no style is loading.
        If udtStyleText.LStyle = "Classic" And udtStyle.LWaist <> 3 Then 'If the style is classic and not elastic casing ...
            EnableLowerDarts(True)
        Else
            EnableLowerDarts(False)
        End If

        Select Case udtStyleText.LStyle 'Enable waist darts - darts dependent upon garment style
            Case "Classic", "Convertible", "No Sideseam", "Boyfriend",
                                       "No Ss Boyfriend", "Puzzle", "Tiered"
                ' For dart-capable styles the waistline decides. Casing (3) removes darts and sets
                ' WaistFit to 3. Low hip and panties remove darts. Insert (7) allows only back
                ' darts. Every other code allows front darts, allows back darts unless it is the
                ' contour band (4), sets WaistFit to 1 and enables the skort checkbox.
                Select Case udtStyle.LWaist 'Enable waist darts - darts dependent upon waistband style
                    Case 3 'elastic casing
                        EnablePantFrontWaistDarts(False)
                        EnablePantBackWaistDarts(False)
                        udtStyle.WaistFit = 3 'unfitted
                    Case 10, 12  'low hip, panties
                        EnablePantFrontWaistDarts(False)
                        EnablePantBackWaistDarts(False)
                    Case 7 'waistband insert
                        EnablePantFrontWaistDarts(False)
                        If udtStyleText.LStyle <> "Culottes" Then
                            EnablePantBackWaistDarts(True)
                        End If
                    Case Else
                        EnablePantFrontWaistDarts(True)
                        If udtStyle.LWaist <> 4 Then 'contour band renders back darts unavailable
                            EnablePantBackWaistDarts(True)
                        Else
                            EnablePantBackWaistDarts(False)
                        End If
                        udtStyle.WaistFit = 1 'range
                        chkSkortPanel.Enabled = True

                End Select

            ' Order matters here. EnablePantFrontWaistDarts(False) sets both dart counts to 1 when
            ' no style is loading, and the lines after it then set jeans to zero front darts and
            ' one back dart. Index 0 of FWaistDartBtns is the zero-dart choice.
            Case "Classic Jeans"
                EnablePantFrontWaistDarts(False)
                EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 0
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True

            ' Hip huggers always get one front and one back dart, with both dart groups locked.
            Case "Hip Huggers"

                EnablePantFrontWaistDarts(False)
                EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True

            ' These pull-on and shorts styles never offer waist darts. Disabling front darts also
            ' resets both counts to 1 when no style is loading.
            Case "Side Placket", "Sweat Pants",
                                       "Pegged", "Briefs", "Work Out",
                                       "Panel", "Tap Shorts",
                                       "Stretch Yoke", "Wrap Pants",
                                       "Running Shorts", "Boxers",
                                       "Bloomers", "Tights"
                EnablePantFrontWaistDarts(False)
                EnablePantBackWaistDarts(False)

            Case "Contoured"
                EnablePantFrontWaistDarts(True)
                EnablePantBackWaistDarts(False)

            Case "Sailor"
                EnablePantFrontWaistDarts(False)
                EnablePantBackWaistDarts(True)

            ' Culottes are fixed at one dart front and back. Only lower-dart choices 1 and 3 are
            ' allowed; a current choice of 2 or 4 is replaced by 1 ("Darts") with its button
            ' checked.
            Case "Culottes"

                EnablePantFrontWaistDarts(False)
                EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                LDartBtns(1).Enabled = True
                LDartBtns(2).Enabled = False
                LDartBtns(3).Enabled = True
                LDartBtns(4).Enabled = False
                Select Case udtStyle.LDarts
                    Case 2, 4
                        udtStyle.LDarts = 1
                        udtStyleText.LDarts = "Darts"
                        LDartBtns(udtStyle.LDarts).Checked = True
                End Select 'udtStyle.LDarts

        End Select 'udtStyleText.LStyle

    End Sub

    '***************************************************************************************
    ''' <summary>
    ''' EnablePantWaistlinesByStyle - formerly EnableWaistlineOptions
    ''' </summary>
    ''' <remarks>
    ''' Enables the waistline choices that the garment style allows, sets a default waistline
    ''' where needed and removes the elastic casing closure for styles that can't use it.
    ''' </remarks>
    Friend Sub EnablePantWaistlinesByStyle()

        Try
            ' For each style this chooses the allowed waistline buttons and a default waistline.
            ' It also blocks the elastic casing closure (15), usually replacing it with Front
            ' Zipper (3). The default waistline is guarded by gbLoadStyle in some cases, but in
            ' others, such as Running Shorts, Pegged, Sailor and Wrap Pants, it is always written.
            Select Case udtStyleText.LStyle
                Case "Culottes"
                    EnableWaistlines(True)
                    WaistBtns(5).Enabled = False  ' disable straight band
                    WaistBtns(9).Enabled = False  ' disable yoke
                    WaistBtns(11).Enabled = False ' disable pediment
                    If Not gbLoadStyle Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        ' eliminate the elastic casing closure
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                ' Princess darts restrict Classic to waistlines 1, 2, 3, 4 and 6, defaulting to
                ' Waistband when no style is loading. Other dart types leave every waistline open.
                Case "Classic"
                    Select Case udtStyleText.LDarts
                        Case "Princess"
                            EnableWaistlines(False)
                            WaistBtns(1).Enabled = True
                            WaistBtns(2).Enabled = True
                            WaistBtns(3).Enabled = True
                            WaistBtns(4).Enabled = True
                            WaistBtns(6).Enabled = True
                            If Not gbLoadStyle Then
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                            End If

                        Case Else
                            EnableWaistlines(True)
                    End Select

                    ' The skort panel overrides the dart-based restriction: all waistlines are
                    ' re-enabled and then 3, 5, 7, 9 and 11 are disabled. ResetPantStyles clears
                    ' SkortPanel in EnablePantStyleSettings before calling here, so this branch
                    ' takes effect through SetPantClosureOptions.
                    If udtStyle.SkortPanel Then

                        EnableWaistlines(True)
                        WaistBtns(3).Enabled = False
                        WaistBtns(5).Enabled = False
                        WaistBtns(7).Enabled = False
                        WaistBtns(9).Enabled = False
                        WaistBtns(11).Enabled = False
                        If Not gbLoadStyle Then
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                        End If
                    End If

                Case "Classic Jeans"
                    EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(6).Enabled = True
                    If Not gbLoadStyle Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "Hip Huggers"
                    EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(2).Enabled = True
                    WaistBtns(6).Enabled = True
                    If Not gbLoadStyle Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        ' eliminate the elastic casing closure
                        ' which is only available for casings
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                ' Running shorts are forced to a casing waistline (3), with low hip (10) as the
                ' only alternative. The casing closure button is still disabled, and a closure of
                ' 15 becomes Front Zipper.
                Case "Running Shorts"
                    EnableWaistlines(False)
                    WaistBtns(3).Enabled = True ' casing
                    WaistBtns(10).Enabled = True ' low hip waistline
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                    WaistBtns(udtStyle.LWaist).Checked = True

                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                ' These styles have no waistline choice at all. The waistline is forced to casing
                ' (3) with an unfitted waist (3), whether or not a style is loading.
                Case "Side Placket", "Sweat Pants", "Bloomers", "Boxers",
                                     "Tights", "Tap Shorts", "Stretch Yoke",
                                     "Panel", "Work Out"
                    EnableWaistlines(False)
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                    WaistBtns(udtStyle.LWaist).Checked = True
                    udtStyle.WaistFit = 3
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "Contoured"
                    EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(2).Enabled = True
                    WaistBtns(6).Enabled = True
                    If Not gbLoadStyle Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "Pegged"
                    EnableWaistlines(False)
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    WaistBtns(udtStyle.LWaist).Checked = True
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "Convertible"
                    EnableWaistlines(True)

                ' Briefs allow waistlines 1, 3, 4, 6, 7 and 10. A current waistline of 2, 5, 9 or
                ' 11 is replaced by Waistband, even while loading.
                Case "Briefs"
                    EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(3).Enabled = True
                    WaistBtns(10).Enabled = True
                    WaistBtns(4).Enabled = True
                    WaistBtns(7).Enabled = True
                    WaistBtns(6).Enabled = True
                    Select Case udtStyle.LWaist
                        Case 2, 5, 9, 11
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                    End Select
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "No Sideseam"
                    EnableWaistlines(True)
                    WaistBtns(5).Enabled = False
                    WaistBtns(9).Enabled = False
                    WaistBtns(11).Enabled = False
                    If Not gbLoadStyle Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case "Sailor"
                    EnableWaistlines(False)
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Facing"
                    WaistBtns(udtStyle.LWaist).Checked = True
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                ' Wrap pants never call EnableWaistlines, so the waistline buttons keep whatever
                ' enabled state earlier calls left. Only the selection is forced to Waistband.
                Case "Wrap Pants"
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    WaistBtns(udtStyle.LWaist).Checked = True
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                ' The yoke (9) is the only waistline these styles exclude. A current yoke becomes
                ' Waistband, and any other choice is kept.
                Case "Puzzle", "Boyfriend", "Tiered"
                    EnableWaistlines(True)
                    WaistBtns(9).Enabled = False ' disable yoke
                    If udtStyle.LWaist = 9 Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                Case "No Ss Boyfriend"
                    EnableWaistlines(True)
                    WaistBtns(9).Enabled = False ' disable yoke
                    If udtStyle.LWaist = 9 Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case Else
                    EnableWaistlines(True)
            End Select 'udtStyleText.LStyle

            ' Repeats the belt-loop rule from SetPantWaistlineOptions, because this procedure can
            ' change LWaist without going through it.
            If udtStyle.LWaist = 1 Then 'Waistband
                chkBeltLoops.Enabled = True
            Else
                chkBeltLoops.Enabled = False
                udtStyle.BeltLoops = False
                chkBeltLoops.Checked = False
            End If


        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub ' EnablePantWaistlinesByStyle - formerly EnableWaistlineOptions

    '**************************************************************************************
    ''' <summary>
    ''' EnablePantLegsByStyle
    ''' </summary>
    ''' <remarks>
    ''' Enables the pant leg styles that the garment style allows.
    ''' </remarks>
    Friend Sub EnablePantLegsByStyle()
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Culottes", "Sweat Pants",
                                           "Contoured", "Pegged", "Briefs",
                                           "Work Out", "Panel", "Tap Shorts",
                                           "Boyfriend", "No Ss Boyfriend",
                                           "Running Shorts", "Tiered",
                                           "Boxers", "Bloomers", "Puzzle",
                                           "Tights"
                EnablePantsLegStyle(False)
            Case "No Sideseam", "Wrap Pants"
                EnablePantsLegStyle(False)  ' disable all leg choices
                PantLegStyleBtns(2).Enabled = True '  enable tapered leg
                PantLegStyleBtns(4).Enabled = True '  enable straight leg
                Select Case udtStyle.PantLegStyle
                    Case 1, 3, 5 ' if the style was set to one of these
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select

            Case Else
                EnablePantsLegStyle(True)

        End Select

    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantClosureOptions
    ''' </summary>
    ''' <remarks>
    ''' Restricts the waistline choices according to the selected lower closure.
    ''' </remarks>
    Friend Sub SetPantClosureOptions()
        ' gbLoadStyle is forced True so that the guarded waistline defaults inside
        ' EnablePantWaistlinesByStyle do not replace the user's waistline. Only the button
        ' enabling is refreshed. The flag's previous value is then restored. Exceptions inside
        ' that call are caught there, so the restore line is still reached.
        Dim bLoading As Boolean = gbLoadStyle
        gbLoadStyle = True
        EnablePantWaistlinesByStyle()
        gbLoadStyle = bLoading

        ' After the style's waistline rules are reapplied, the chosen closure narrows them
        ' further. A front zipper (3) excludes the insert (7), a back zipper (4) excludes the
        ' contour band (4), and closures 9 and 10 allow only waistlines 1, 4, 6 and 8. A waistline
        ' that is no longer allowed falls back to Waistband.
        Select Case udtStyle.LClosure
            Case 3 'front zipper
                WaistBtns(7).Enabled = False
                Select Case udtStyle.LWaist
                    Case 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

            Case 4 'back zipper
                WaistBtns(4).Enabled = False
                Select Case udtStyle.LWaist
                    Case 4
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

            Case 9, 10
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(6).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(8).Enabled = True
                Select Case udtStyle.LWaist
                    ' This empty branch keeps a waistline that is already allowed. Only other
                    ' codes are replaced.
                    Case 1, 4, 6, 8
                    Case Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

            ' The elastic casing closure requires the casing waistline. Choosing it forces LWaist
            ' 3 and an unfitted WaistFit 3. When the waistline is already 3, WaistFit is left
            ' unchanged.
            Case 15 'elastic casing closure
                If udtStyle.LWaist <> 3 Then
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                    WaistBtns(udtStyle.LWaist).Checked = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Each button and combo is checked against Nothing before use, so unfilled slots in the arrays
    ''' are skipped. Any other error is reported through GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub EnablePantFrontWaistDarts(bEnabled As Boolean)
        Try
            If FWaistDartBtns(0) IsNot Nothing Then FWaistDartBtns(0).Enabled = bEnabled
            If FWaistDartBtns(1) IsNot Nothing Then FWaistDartBtns(1).Enabled = bEnabled
            If FWaistDartBtns(2) IsNot Nothing Then FWaistDartBtns(2).Enabled = bEnabled
            If FWaistDartBtns(3) IsNot Nothing Then FWaistDartBtns(3).Enabled = bEnabled
            If cmbFLDartLength IsNot Nothing Then cmbFLDartLength.Enabled = bEnabled
            If cmbFDartPosition IsNot Nothing Then cmbFDartPosition.Enabled = bEnabled

            ' Disabling front darts while no style is loading resets both front and back dart
            ' counts to 1. EnablePantBackWaistDarts has no reset of its own, so back counts only
            ' change here or where callers set them.
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, Ex)
        End Try
    End Sub

    Friend Sub EnablePantBackWaistDarts(bEnabled As Boolean)
        Try
            ' Only back buttons 1 to 3 are switched; index 0 of BWaistDartBtns is never touched
            ' here.
            If BWaistDartBtns(1) IsNot Nothing Then BWaistDartBtns(1).Enabled = bEnabled
            If BWaistDartBtns(2) IsNot Nothing Then BWaistDartBtns(2).Enabled = bEnabled
            If BWaistDartBtns(3) IsNot Nothing Then BWaistDartBtns(3).Enabled = bEnabled
            If cmbBLDartLength IsNot Nothing Then cmbBLDartLength.Enabled = bEnabled
            If cmbBDartPosition IsNot Nothing Then cmbBDartPosition.Enabled = bEnabled

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only lower-dart buttons 1 to 4 are switched. Disabling them while no style is loading resets
    ''' LDarts to 1 ("Darts"), which callers then rely on as the default.
    ''' </summary>
    Friend Sub EnableLowerDarts(bEnabled As Boolean)
        LDartBtns(1).Enabled = bEnabled
        LDartBtns(2).Enabled = bEnabled
        LDartBtns(3).Enabled = bEnabled
        LDartBtns(4).Enabled = bEnabled

        If Not bEnabled And Not gbLoadStyle Then
            udtStyle.LDarts = 1
            udtStyleText.LDarts = "Darts"
            LDartBtns(udtStyle.LDarts).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only closure buttons 0 to 5, 7 to 10, 15 and 16 are switched, and the others keep their
    ''' state. The closure is then corrected in order: No Closure becomes Back Zipper, then style
    ''' limits apply, then the elastic casing closure is removed unless the waist is unfitted.
    ''' </summary>
    Friend Sub EnableLowerClosures(bEnabled As Boolean)
        LClosureBtns(0).Enabled = bEnabled
        LClosureBtns(1).Enabled = bEnabled
        LClosureBtns(2).Enabled = bEnabled
        LClosureBtns(3).Enabled = bEnabled
        LClosureBtns(4).Enabled = bEnabled
        LClosureBtns(5).Enabled = bEnabled
        LClosureBtns(7).Enabled = bEnabled
        LClosureBtns(8).Enabled = bEnabled
        LClosureBtns(9).Enabled = bEnabled
        LClosureBtns(10).Enabled = bEnabled
        LClosureBtns(15).Enabled = bEnabled
        LClosureBtns(16).Enabled = bEnabled

        ' Runs whether bEnabled is True or False. A closure of 0 while no style is loading becomes
        ' Back Zipper (4), so callers that want No Closure must set it after this call.
        If Not gbLoadStyle And udtStyle.LClosure = 0 Then
            udtStyle.LClosure = 4
            udtStyleText.LClosure = "Back Zipper"
            LClosureBtns(udtStyle.LClosure).Checked = True
        End If

        Select Case udtStyleText.LStyle
            ' For these styles the snap closure (16) is unavailable, and a current snap becomes
            ' Back Zipper (4).
            Case "Stretch Yoke", "Pegged", "Sweat Pants",
                                "Wrap Shorts", "Tiered", "Puzzle"
                LClosureBtns(16).Enabled = False  ' disable snap closure
                Select Case udtStyle.LClosure
                    Case 16
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            ' These styles lose closures 5, 15 and 16. Any of them falls back to Front Zipper (3),
            ' with radio button 3 checked directly.
            Case "Side Placket", "Side Panel", "Leggings",
                                "No Sideseam", "No Ss Boyfriend"
                LClosureBtns(16).Enabled = False
                LClosureBtns(5).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 5, 15, 16
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(3).Checked = True
                End Select
        End Select

        ' Example: WaistFit 1 (range) with closure 15 gives closure 0 and "No Closure". With
        ' WaistFit 3 the button keeps the state set earlier in this procedure.
        If udtStyle.WaistFit <> 3 Then ' the elastic casing closure needs an unfitted waist
            LClosureBtns(15).Enabled = False
            Select Case udtStyle.LClosure
                Case 15
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only crotch cut buttons 1 to 3 are switched. Disabling them while no style is loading puts
    ''' the cut back to 1 ("Slack Cut") so a hidden choice cannot remain selected.
    ''' </summary>
    Friend Sub EnablePantsCrotchCut(bEnabled As Boolean)
        CrotchCutBtns(1).Enabled = bEnabled
        CrotchCutBtns(2).Enabled = bEnabled
        CrotchCutBtns(3).Enabled = bEnabled

        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.CrotchCut = 1
            udtStyleText.CrotchCut = "Slack Cut"
            CrotchCutBtns(udtStyle.CrotchCut).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Flare is always disabled here, even when bEnabled is True. SetPantHemlinesByLegStyle turns
    ''' it back on only for leg styles 3 and 5.
    ''' </summary>
    Friend Sub EnablePantsLegStyle(bEnabled As Boolean)
        PantLegStyleBtns(1).Enabled = bEnabled
        PantLegStyleBtns(2).Enabled = bEnabled
        PantLegStyleBtns(4).Enabled = bEnabled
        PantLegStyleBtns(3).Enabled = bEnabled
        PantLegStyleBtns(5).Enabled = bEnabled
        cmbPantFlare.Enabled = False

        ' These styles are always Straight (4), even while loading. Exit Sub skips the Slim Cut
        ' reset below, so that reset can never overwrite Straight for them.
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Sweat Pants", "Panel", "Work Out", "Panel Pants"
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                Exit Sub
        End Select

        ' Disabling leg styles while no style is loading defaults to Slim Cut (1). The default is
        ' not applied when LDarts is 3, because SetPantDartOptions sets Straight itself for that
        ' dart type.
        If Not bEnabled And Not gbLoadStyle And udtStyle.LDarts <> 3 Then
            udtStyle.PantLegStyle = 1
            udtStyleText.PantLegStyle = "Slim Cut"
            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
        End If
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantHemlinesByLegStyle
    ''' </summary>
    ''' <remarks>
    ''' Enables hemline, hem circumference, knee, hip and flare controls depending on the pant leg style.
    ''' </remarks>
    Friend Sub SetPantHemlinesByLegStyle()
        ' Errors are reported through GeneralError under this method's name, and the remaining
        ' control updates are skipped.
        Try
            ' Styles whose length options EnableInitialPantStyleSettings narrows keep that state.
            Select Case udtStyleText.LStyle
                Case "Contoured", "Briefs", "Convertible",
                                  "Tap Shorts", "Running Shorts",
                                  "Boxers", "Bloomers",
                                  "Tiered", "Puzzle", "Pegged"
                Case Else
                    EnableLengthOptions(True)
            End Select

            ' Leg style codes are those the module writes with text: 1 Slim Cut, 2 Tapered, 4
            ' Straight. Hemline buttons are offered for 1, 2 and 4 and turned off for 3 and 5.
            ' Both calls reset the hemline to None when no style is loading.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4
                    EnablePantsHemlines(True)
                Case 3, 5
                    EnablePantsHemlines(False)
            End Select

            ' Hem circumference is editable for leg styles 1, 2 and 5 and locked for 3 and 4. Knee
            ' width and depth follow a different set: 1, 3 and 5.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    cmbHemCir.Enabled = True
                Case 3, 4
                    cmbHemCir.Enabled = False
            End Select

            Select Case udtStyle.PantLegStyle
                Case 1, 3, 5
                    cmbKneeWidth.Enabled = True
                    cmbKneeDepth.Enabled = True
                Case Else
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
            End Select

            ' A straight leg (4) disables hip depth and hip shape for every style. For other leg
            ' styles only the listed styles keep them off.
            If udtStyle.PantLegStyle = 4 Then
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
            Else
                Select Case udtStyleText.LStyle
                    Case "No Sideseam", "Boyfriend", "No Ss Boyfriend",
                                       "Culottes", "Side Placket", "Sweat Pants",
                                       "Panel", "Work Out", "Wrap Pants", "Tights"
                        cmbHipDepth.Enabled = False
                        cmbHipShape.Enabled = False
                    Case Else
                        cmbHipDepth.Enabled = True
                        cmbHipShape.Enabled = True
                End Select
            End If

            cmbPantFlare.Enabled = False
            If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then cmbPantFlare.Enabled = True

            ' When a style is loading, EnablePantsHemlines keeps the stored hemline. This line
            ' then re-enables the cuff width combo for hemline 5.
            If udtStyle.PantsHemline = 5 Then cmbCuffWidth.Enabled = True

            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4
                    ' Lower-dart type 4, or a style text of Princess, removes hemlines 1 and 5
                    ' from the choices. A current 1 or 5 becomes 0 ("None").
                    If udtStyle.LDarts = 4 Or udtStyleText.LStyle = "Princess" Then
                        EnablePantsHemlines(True)
                        PantHemBtns(1).Enabled = False
                        PantHemBtns(5).Enabled = False
                        Select Case udtStyle.PantsHemline
                            Case 1, 5
                                udtStyle.PantsHemline = 0
                                udtStyleText.PantsHemline = "None"
                                PantHemBtns(udtStyle.PantsHemline).Checked = True
                        End Select
                    End If
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try
    End Sub

    Friend Sub EnablePantsHemlines(bEnabled As Boolean)
        Try
            ' A seated figure overrides the caller: every hemline button is disabled, whatever
            ' bEnabled was.
            If udtMeas.SeatedFigure Then bEnabled = False

            PantHemBtns(0).Enabled = bEnabled
            PantHemBtns(1).Enabled = bEnabled
            PantHemBtns(2).Enabled = bEnabled
            PantHemBtns(3).Enabled = bEnabled
            PantHemBtns(4).Enabled = bEnabled
            PantHemBtns(5).Enabled = bEnabled
            PantHemBtns(6).Enabled = bEnabled
            PantHemBtns(7).Enabled = bEnabled
            PantHemBtns(8).Enabled = bEnabled
            PantHemBtns(9).Enabled = bEnabled
            PantHemBtns(10).Enabled = bEnabled
            PantHemBtns(11).Enabled = bEnabled
            PantHemBtns(12).Enabled = bEnabled

            Select Case udtStyleText.LStyle
                ' Boyfriend styles exclude hemline 1. A current 1 is replaced by 0 ("None"), which
                ' is also the button index checked.
                Case "Boyfriend", "No Ss Boyfriend"
                    PantHemBtns(1).Enabled = False
                    Select Case udtStyle.PantsHemline
                        Case 1
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select

                ' Sweat pants offer hemlines 0, 2 and 10. Buttons 12 and the rest not listed keep
                ' the state set by the loop above.
                Case "Sweat Pants"
                    PantHemBtns(0).Enabled = True
                    PantHemBtns(2).Enabled = True
                    PantHemBtns(10).Enabled = True
                    PantHemBtns(3).Enabled = False
                    PantHemBtns(1).Enabled = False
                    PantHemBtns(4).Enabled = False
                    PantHemBtns(5).Enabled = False
                    PantHemBtns(9).Enabled = False
                    PantHemBtns(11).Enabled = False
                    PantHemBtns(6).Enabled = False
                    PantHemBtns(7).Enabled = False
                    PantHemBtns(8).Enabled = False

                ' These styles exclude hemlines 1 and 5, and a current 1 or 5 falls back to 0
                ' ("None").
                Case "Convertible", "Panel", "Sailor", "Tights"
                    PantHemBtns(1).Enabled = False
                    PantHemBtns(5).Enabled = False
                    Select Case udtStyle.PantsHemline
                        Case 1, 5
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select

                ' Culottes always reset the hemline to None, even while a style is loading, unlike
                ' the general reset at the end of this procedure.
                Case "Culottes"
                    PantHemBtns(1).Enabled = False
                    PantHemBtns(2).Enabled = False
                    PantHemBtns(4).Enabled = False
                    PantHemBtns(5).Enabled = False
                    PantHemBtns(9).Enabled = False
                    PantHemBtns(10).Enabled = False
                    PantHemBtns(11).Enabled = False
                    udtStyle.PantsHemline = 0
                    udtStyleText.PantsHemline = "None"
                    PantHemBtns(udtStyle.PantsHemline).Checked = True
            End Select

            ' A skort panel excludes hemlines 1 and 5, whatever the style, using the same fallback
            ' to None.
            If udtStyle.SkortPanel Then
                PantHemBtns(1).Enabled = False
                PantHemBtns(5).Enabled = False
                Select Case udtStyle.PantsHemline
                    Case 1, 5
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                        PantHemBtns(udtStyle.PantsHemline).Checked = True
                End Select
            End If

            ' Outside loading, the hemline always returns to None and every hemline detail control
            ' (godet, ruffle, cuff) is disabled, even when bEnabled is True. SetPantsHemlines
            ' reopens the controls for the hemline chosen next.
            If Not gbLoadStyle Then
                udtStyle.PantsHemline = 0
                udtStyleText.PantsHemline = "None"
                PantHemBtns(udtStyle.PantsHemline).Checked = True
                cmbGodetWidth.Enabled = False
                cmbGodetHeight.Enabled = False
                cmbRuffleWidth.Enabled = False
                cmbCuffWidth.Enabled = False
                cmbRuffleGathers.Enabled = False
                GodetStyleBtns(1).Enabled = False
                GodetStyleBtns(2).Enabled = False
                GodetStyleBtns(3).Enabled = False
            End If

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches waistline buttons 1 to 7, 9, 10 and 11. Buttons 8 and 12 are never touched here, so
    ''' they keep their state. Callers that restrict waistlines call this with False and then
    ''' re-enable the buttons they allow.
    ''' </summary>
    Friend Sub EnableWaistlines(bEnabled As Boolean)
        WaistBtns(1).Enabled = bEnabled
        WaistBtns(2).Enabled = bEnabled
        WaistBtns(3).Enabled = bEnabled
        WaistBtns(4).Enabled = bEnabled
        WaistBtns(5).Enabled = bEnabled
        WaistBtns(6).Enabled = bEnabled
        WaistBtns(7).Enabled = bEnabled
        WaistBtns(10).Enabled = bEnabled
        WaistBtns(9).Enabled = bEnabled
        WaistBtns(11).Enabled = bEnabled

        ' Disabling while no style is loading resets the waistline to Waistband (1). A casing-only
        ' closure (15) cannot stay with it, so it becomes Front Zipper (3).
        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Waistband"
            WaistBtns(udtStyle.LWaist).Checked = True
            If udtStyle.LClosure = 15 Then
                udtStyle.LClosure = 3
                udtStyleText.LClosure = "Front Zipper"
                LClosureBtns(udtStyle.LClosure).Checked = True
            End If
        End If
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantLegStyleByInseam
    ''' </summary>
    ''' <remarks>
    ''' Enables or disables leg styles and the stirrup hem depending on the finished pant length.
    ''' </remarks>
    Friend Sub SetPantLegStyleByInseam()
        ' Short lengths rule out leg styles 1 and 3. Example: KneeDepth 22 and gdCrotchDepth 10
        ' give a limit of 22 - 10 + 5 = 17, so a finished length of 17 or less disables both and
        ' changes 1 or 3 to Tapered (2).
        If udtSetting.PantsFinLength <= udtSetting.KneeDepth - gdCrotchDepth + 5 Then
            PantLegStyleBtns(1).Enabled = False
            PantLegStyleBtns(3).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 1, 3
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
        Else
            ' Above the limit, leg styles 1 and 3 are reopened only for styles whose leg choices
            ' EnablePantLegsByStyle leaves open. The listed styles keep those buttons as they
            ' were.
            Select Case udtStyleText.LStyle
                Case "Side Placket", "Culottes", "Sweat Pants",
                                           "Contoured", "Pegged", "Briefs",
                                           "Work Out", "Panel", "Tap Shorts",
                                           "Boyfriend", "No Ss Boyfriend",
                                           "Running Shorts", "Tiered",
                                           "Boxers", "Bloomers", "Puzzle",
                                           "Tights"
                    ' these styles keep their leg style settings
                Case Else
                    PantLegStyleBtns(1).Enabled = True
                    PantLegStyleBtns(3).Enabled = True
            End Select
        End If

        ' Leg style 5 and hem button 1 need nearly full length. Example: giInseam 30 gives a limit
        ' of 27, so a length of 26 disables both, changes 5 to Tapered and clears a Stirrups
        ' hemline to None.
        If udtSetting.PantsFinLength < giInseam - 3 Then
            PantLegStyleBtns(5).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
            PantHemBtns(1).Enabled = False
            If udtStyleText.PantsHemline = "Stirrups" Then
                udtStyle.PantsHemline = 0
                udtStyleText.PantsHemline = "None"
                PantHemBtns(udtStyle.PantsHemline).Checked = True
            End If
        Else
            ' At full length, hem button 1 is reopened only for leg styles 1 and 2 and never for a
            ' seated figure. Leg style 5 is reopened for all.
            Select Case udtStyle.PantLegStyle
                Case 1, 2
                    If Not udtMeas.SeatedFigure Then PantHemBtns(1).Enabled = True
            End Select
            PantLegStyleBtns(5).Enabled = True
        End If
    End Sub

    Friend Sub SetPantHemTreatmentOptions()
        ' Converts the length combo back to stored units and rounds to a whole number. Example:
        ' "102" with dUnits 2.54 gives CInt(40.16) = 40. Text that CInt cannot convert, such as an
        ' empty combo, throws here, because this procedure has no Try.
        udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
        SetPantsHemlines()
    End Sub

    Friend Sub SetSkortOptions()
        ' The skirt wrap shape controls follow the skort flag directly.
        AllFormSettings.EnableSkirtWrapShape(udtStyle.SkortPanel)

        ' Without a skort panel, hemlines return and the shape resets to Straight (1).
        ' EnablePantsHemlines(True) also resets the hemline to None when no style is loading.
        ' Waistlines are fully reopened only for Classic and Hip Huggers, the styles that offer
        ' the skort panel.
        If Not udtStyle.SkortPanel Then
            EnablePantsHemlines(True)
            Select Case udtStyleText.LStyle
                Case "Classic", "Hip Huggers"
                    EnableWaistlines(True)
            End Select
            udtStyle.SkirtWrapShape = 1
            udtStyleText.SkirtWrapShape = "Straight"
            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
        Else
            EnablePantsHemlines(False)
            WaistBtns(3).Enabled = False
            WaistBtns(5).Enabled = False
            WaistBtns(7).Enabled = False
            WaistBtns(9).Enabled = False
            WaistBtns(11).Enabled = False
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Waistband"
            WaistBtns(udtStyle.LWaist).Checked = True
        End If
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantDartOptions
    ''' </summary>
    ''' <remarks>
    ''' Sets the waistline and waist dart controls for the selected lower dart type.
    ''' </remarks>
    Friend Sub SetPantDartOptions()
        Try
            ' Every dart type starts from all waistlines enabled. When no style is loading this
            ' does not reset the waistline, because only EnableWaistlines(False) does. The cases
            ' then narrow from there.
            EnableWaistlines(True)

            Select Case udtStyle.LDarts
                ' Ordinary darts (1) reopen front darts and, unless the waist is a contour band
                ' (4), back darts too. Pleat width is turned off.
                Case 1 'darts
                    EnablePantFrontWaistDarts(True)
                    If udtStyle.LWaist <> 4 Then EnablePantBackWaistDarts(True)
                    cmbPleatWidth.Enabled = False
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True

                ' Lower-dart type 2 allows waistlines 1, 2, 4 and 6, and moves any other waistline
                ' to Waistband. The front dart count is fixed at 2 with only buttons 1 and 2
                ' enabled, and pleat width is opened.
                Case 2
                    EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(2).Enabled = True
                    WaistBtns(6).Enabled = True
                    WaistBtns(4).Enabled = True
                    Select Case udtStyle.LWaist
                        Case 1, 2, 4, 6
                        Case Else
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                    End Select
                    FWaistDartBtns(0).Enabled = False
                    FWaistDartBtns(1).Enabled = True
                    FWaistDartBtns(2).Enabled = True
                    FWaistDartBtns(3).Enabled = False
                    FWaistDartBtns(2).Checked = True
                    udtStyle.NumFWaistDarts = 2
                    cmbPleatWidth.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True

                ' Lower-dart type 3 forces a Straight leg (4), one dart front and back, and
                ' waistlines 1, 2 and 6 only. When no style is loading, EnableWaistlines(False)
                ' first resets the waistline to Waistband.
                Case 3
                    EnablePantsLegStyle(False)
                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    EnableWaistlines(False)
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbPleatWidth.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    WaistBtns(1).Enabled = True
                    WaistBtns(2).Enabled = True
                    WaistBtns(6).Enabled = True

                ' Lower-dart type 4 limits waistlines to 1, 2, 3 and 6 except for Sailor, whose
                ' waistline was fixed by EnablePantWaistlinesByStyle. In every case dart buttons
                ' are locked at one front and one back, with their length and position combos left
                ' open.
                Case 4
                    If udtStyleText.LStyle <> "Sailor" Then
                        EnableWaistlines(False)
                        WaistBtns(1).Enabled = True
                        WaistBtns(2).Enabled = True
                        WaistBtns(3).Enabled = True
                        WaistBtns(6).Enabled = True
                        Select Case udtStyle.LWaist
                            Case 1, 2, 3, 6, 10
                            Case Else
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    End If
                    EnablePantFrontWaistDarts(False)
                    EnablePantBackWaistDarts(False)
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantsHemlines
    ''' </summary>
    ''' <remarks>
    ''' Enables the controls that belong to the selected pant hemline and fills in default widths.
    ''' </remarks>
    Friend Sub SetPantsHemlines()
        Try
            ' Same conversion as SetPantHemTreatmentOptions. Text that CInt cannot convert throws
            ' and is reported by GeneralError, and the controls below then keep their previous
            ' state.
            udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)

            ' All hemline detail controls are closed first, so each case below only opens what its
            ' hemline needs. Switching hemlines therefore never leaves the previous hemline's
            ' controls enabled.
            cmbGodetWidth.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbCuffWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            cmbHemCir.Enabled = True
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False

            Select Case udtStyle.PantsHemline
                ' Hemline 1 needs a full pant length and a close leg. The length option is forced
                ' to 5 ("Pant"), and leg styles 3, 4 and 5 become Slim Cut (1) before
                ' SetPantLengthOptions runs. Hem circumference is then locked.
                Case 1
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    Select Case udtStyle.PantLegStyle
                        Case 3, 4, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                    SetPantLengthOptions()
                    cmbHemCir.Enabled = False

                Case 2
                    cmbCuffWidth.Enabled = True
                    ' A zero cuff width is replaced by 1 before display, so the combo never shows
                    ' zero for a cuffed hem. With dUnits 2.54 and RoundUnits 1, that shows "2.5".
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 3
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    ' Godets default to height 5 and width 3 when unset. Each value is checked
                    ' separately, so a stored height with no width keeps the height and fills in
                    ' only the width.
                    If udtSetting.GodetHeight = 0 Then udtSetting.GodetHeight = 5
                    If udtSetting.GodetWidth = 0 Then udtSetting.GodetWidth = 3
                    cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 4
                    cmbRuffleWidth.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 5
                    cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 5
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                ' Unlike hemline 4, this case rewrites the ruffle width text only when it fills in
                ' the default of 5. A stored width is left as the combo already shows it.
                Case 6
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' Hemlines 7 and 8 use a fixed ruffle width. The combo stays disabled, but an
                ' unset width is still given 2 so later steps have a value.
                Case 7, 8
                    cmbRuffleWidth.Enabled = False
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 2
                        cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                Case 9, 10, 11
                    cmbRuffleWidth.Enabled = True
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)
        End Try
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' EnablePantStyleSettings
    ''' </summary>
    ''' <remarks>
    ''' Returns the pant style controls to their initial state before the style specific settings are applied.
    ''' </remarks>
    Friend Sub EnablePantStyleSettings()
        ' Returns the form to the state every style starts from before
        ' EnableInitialPantStyleSettings narrows it. A crotch cut of 0 becomes 1, because
        ' EnablePantsCrotchCut only handles buttons 1 to 3.
        AllFormSettings.EnableSkirtWrapShape(False)
        If udtStyle.CrotchCut = 0 Then udtStyle.CrotchCut = 1

        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        ' Drops and side seam move go back to their defaults on every reset, loading or not. The
        ' jeans and yoke cases then overwrite the drops only when no style is loading.
        ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)

        cmbSsMove.Enabled = True
        udtSetting.SSMove = udtDefault.SSMove
        cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        ' The skort panel is cleared here on every reset. SetPantWaistlineOptions and
        ' EnablePantDartsByStyle reopen the checkbox for the styles and waistlines that allow it.
        chkSkortPanel.Enabled = False
        chkSkortPanel.Checked = False
        udtStyle.SkortPanel = False
        chkWildCut.Enabled = True

        cmbHemWidth.Enabled = True
        cmbFacings.Enabled = False
        cmbWaistEase.Enabled = True
        cmbHipEase.Enabled = True
        cmbCrotchEase.Enabled = True
        cmbLowWaist.Enabled = True
        cmbHipDepth.Enabled = True
        cmbHipShape.Enabled = True
        cmbFCrotchExt.Enabled = True
        cmbBCrotchExt.Enabled = True
        cmbLength.Enabled = True
        cmbHemCir.Enabled = True
        cmbKneeDepth.Enabled = True
        cmbKneeWidth.Enabled = True
        cmbFLDartLength.Enabled = True
        cmbBLDartLength.Enabled = True
        cmbPantFlare.Enabled = False
        cmbCuffWidth.Enabled = False
        cmbRuffleWidth.Enabled = False
        cmbGodetHeight.Enabled = False
        cmbPanelWidth.Enabled = False
        cmbPleatWidth.Enabled = False
        cmbLYokeDepth.Enabled = False
    End Sub

    '**************************************************************************************
    ''' <summary>
    ''' SetPantsWaistFitOptions
    ''' </summary>
    ''' <remarks>
    ''' Enables waistlines and closures according to the selected waist fit.
    ''' </remarks>
    Friend Sub SetPantsWaistFitOptions()
        ' WaistFit codes: 1 range, 2, and any other value, including 3, treated as unfitted as the
        ' callers label it. Fitted waists (1 and 2) need a real closure, so No Closure (0) and the
        ' casing closure (15) are disabled and replaced by Back Zipper (4).
        Select Case udtStyle.WaistFit
            Case 1 'range
                WaistBtns(3).Enabled = True
                WaistBtns(1).Enabled = True
                WaistBtns(10).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(5).Enabled = True
                WaistBtns(12).Enabled = True
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
                cmbWaistEase.Enabled = True

            ' Fit 2 keeps only the elastic-style waistlines 3, 10 and 12 among those it switches.
            ' Waistband, facing and straight band (1, 2, 5) become casing (3).
            Case 2
                WaistBtns(3).Enabled = True
                WaistBtns(10).Enabled = True
                WaistBtns(12).Enabled = True
                WaistBtns(1).Enabled = False
                WaistBtns(2).Enabled = False
                WaistBtns(5).Enabled = False
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
                Select Case udtStyle.LWaist
                    Case 1, 2, 5
                        udtStyle.LWaist = 3
                        udtStyleText.LWaistline = "Full Elastic"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

            ' An unfitted waist allows No Closure and blocks waistlines 1, 2 and 5, moving them to
            ' casing (3). The casing closure is then offered only with a casing waistline and not
            ' for the listed styles; otherwise 15 falls back to No Closure. Waist ease is turned
            ' off because the waist is not fitted.
            Case Else
                LClosureBtns(0).Enabled = True
                WaistBtns(1).Enabled = False
                WaistBtns(2).Enabled = False
                WaistBtns(5).Enabled = False
                Select Case udtStyle.LWaist
                    Case 1, 2, 5
                        udtStyle.LWaist = 3
                        udtStyleText.LWaistline = "Full Elastic"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

                Select Case udtStyle.LWaist
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Contoured", "Side Panel", "No Sideseam",
                                           "Palazzo", "Yoked", "Stretch Yoke"
                                LClosureBtns(15).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 15
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(0).Checked = True
                                End Select
                            Case Else
                                LClosureBtns(15).Enabled = True
                        End Select
                    Case Else
                        LClosureBtns(15).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 15
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(0).Checked = True
                        End Select
                End Select
                cmbWaistEase.Enabled = False
        End Select
    End Sub

End Module
