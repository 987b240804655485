' Applies the knock-on effects of one style choice to the rest of the garment style screen. Each
' Set... routine reads the shared records udtStyle, udtStyleText and udtSetting, along with
' giGarmentType, then enables or disables dependent controls. Where a current choice is no longer
' allowed, it replaces that choice with a fallback. A typical fallback updates three things in
' step: the numeric field in udtStyle, its display text in udtStyleText, and the Checked state of
' the matching button in a control array. The routines call one another and many Enable...
' helpers. The flags gbSetHemShape, gbSetHemTreatment, gbSetFrontClosure and gbSetBackClosure are
' checked before the matching ...ByStyle helper runs, so a routine already working on that option
' is not overridden; this module raises gbSetHemShape and gbSetHemTreatment itself.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modSetComponentOptions

    ''' <summary>
    ''' Sets the skirt, waist and dart options that depend on the dress bodice length in
    ''' udtStyle.ULength. A case below decides the waist-area groups for each handled length, and
    ''' the dart rules after the Select run for every length.
    ''' </summary>
    Friend Sub SetDressBodiceLengthOptions()
        ' While a saved style is being loaded, the saved skirt choices are kept and only the
        ' enabling below runs. Otherwise, a bodice-length change resets the skirt to Classic with
        ' a straight sweep, no hem treatment, a straight hem shape and zero blousing, setting both
        ' the record value and its control.
        If Not gbLoadStyle Then
            udtStyle.LStyle = eDress.Classic
            udtStyleText.LStyle = "Classic"
            DressSkirtBtns(1).Checked = True
            udtStyle.HemlineSweep = eHemSweep.Straight
            udtStyleText.HemlineSweep = "Straight"
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            udtStyle.HemlineTreatment = eHemTreatment.None
            udtStyleText.HemlineTreatment = "None"
            HemBtns(udtStyle.HemlineTreatment).Checked = True
            udtStyle.HemShape = eHemShape.Straight
            udtStyleText.HemShape = "Straight"
            HemShapeBtns(udtStyle.HemShape).Checked = True
            udtSetting.Blousing = 0
            cmbBlousing.Text = "0"
        End If

        ' Each upper length decides which of midriff, dress-waist shape, torso darts, raised
        ' waistline, blousing and waist pleats are offered.
        Select Case udtStyle.ULength
            ' A long bodice has no midriff or dress-waist shaping and cannot raise the waistline,
            ' but it allows blousing and waist pleats. A waist dart count of 0 is raised to 1, so
            ' one dart count button is checked on each side.
            Case eUpperLength.Long
                EnableMidriffStyles(False)
                EnableFrontDressWaistStyles(False)
                EnableBackDressWaistStyles(False)
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                EnableWaistFitByStyle()
                cmbRaiseWaistline.Enabled = False
                cmbBlousing.Enabled = True
                chkFWaistPleats.Enabled = True
                chkBWaistPleats.Enabled = True
                If udtStyle.NumFWaistDarts = 0 Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(1).Checked = True
                End If
                If udtStyle.NumBWaistDarts = 0 Then
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(1).Checked = True
                End If

            ' Like Long, except that midriff styles are offered and the waistline can be raised
            ' instead of bloused. ChangeRaiseWaistline runs before EnableWaistFitByStyle here.
            Case eUpperLength.Handkerchief
                EnableFrontDressWaistStyles(False)
                EnableBackDressWaistStyles(False)
                EnableMidriffStyles(True)
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                ChangeRaiseWaistline()
                EnableWaistFitByStyle()
                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False
                chkFWaistPleats.Enabled = True
                chkBWaistPleats.Enabled = True
                If udtStyle.NumFWaistDarts = 0 Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                End If
                If udtStyle.NumBWaistDarts = 0 Then
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End If

            ' Bolero turns torso darts off on both sides. Front dress-waist shapes are offered
            ' only when the front dart is not one of the listed bust or shoulder-neck styles, and
            ' back shapes only when the back dart is not CB.
            Case eUpperLength.Bolero
                EnableMidriffStyles(False)
                EnableFrontTorsoDarts(False, 1)
                EnableBackTorsoDarts(False, 1)
                ChangeRaiseWaistline()
                EnableWaistFitByStyle()
                Select Case udtStyle.FDarts
                    Case eDart.CurveBust, eDart.BustFitted, eDart.CurveBustDifference, _
                          eDart.CurveBustInterlocking, eDart.ShoulderNeck, eDart.ShoulderNeckWaist
                        EnableFrontDressWaistStyles(False)
                    Case Else
                        EnableFrontDressWaistStyles(True)
                        ' With a Strapless upper style, the second front waist shape button stays
                        ' disabled even when its group is enabled; the back group follows the same
                        ' rule below.
                        If udtStyleText.UStyle = "Strapless" Then
                            FWaistShapeBtns(2).Enabled = False
                        Else
                            FWaistShapeBtns(2).Enabled = True
                        End If
                End Select

                Select Case udtStyle.BDarts
                    Case eDart.CB
                        EnableBackDressWaistStyles(False)
                    Case Else
                        EnableBackDressWaistStyles(True)
                        If udtStyleText.UStyle = "Strapless" Then
                            BWaistShapeBtns(2).Enabled = False
                        Else
                            BWaistShapeBtns(2).Enabled = True
                        End If
                End Select

                ' Bolero clears waist pleats in the checkboxes and in udtStyle together, disables
                ' both upper waist dart groups, and sets one waist dart front and back whatever
                ' the earlier count was.
                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
                udtStyle.FWaistPleats = False
                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
                udtStyle.BWaistPleats = False

                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)

                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False
                ' Pocket value 11 is not kept with this bodice length; it falls back to 0, shown
                ' as No Pocket, and that pocket button is checked.
                If udtStyle.LPocket = 11 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If

            ' Brief keeps torso darts under the style rules and offers dress-waist shapes by the
            ' same dart tests as Bolero, but without the Strapless exception.
            Case eUpperLength.Brief
                EnableMidriffStyles(False)
                ChangeRaiseWaistline()
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                EnableWaistFitByStyle()
                Select Case udtStyle.FDarts
                    Case eDart.CurveBust, eDart.BustFitted, eDart.CurveBustDifference, _
                          eDart.CurveBustInterlocking, eDart.ShoulderNeck, eDart.ShoulderNeckWaist
                        EnableFrontDressWaistStyles(False)
                    Case Else
                        EnableFrontDressWaistStyles(True)
                End Select

                Select Case udtStyle.BDarts
                    Case eDart.CB
                        EnableBackDressWaistStyles(False)
                    Case Else
                        EnableBackDressWaistStyles(True)
                End Select

                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False
                chkFWaistPleats.Enabled = True
                chkBWaistPleats.Enabled = True

                ' Waist dart counts copy the torso dart counts directly. For example, two front
                ' torso darts check front waist dart button 2, and zero back torso darts check
                ' back button 0.
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                ' A brief bodice cannot take the PedestalBase hem shape; the button is disabled
                ' and a current PedestalBase falls back to Straight.
                HemShapeBtns(eHemShape.PedestalBase).Enabled = False
                If udtStyle.HemShape = eHemShape.PedestalBase Then
                    udtStyle.HemShape = eHemShape.Straight
                    udtStyleText.HemShape = "Straight"
                    HemShapeBtns(udtStyle.HemShape).Checked = True
                End If
                If udtStyle.LPocket = 11 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If

        End Select
        ' These run after the Select for any bodice length, including lengths with no case above,
        ' so they see the dart counts and flags that the case has just set.
        EnableFrontDartsByStyle()
        EnableBackDartsByStyle()
        EnableDressDartsByBodiceLength()

        ' A Point front neckline disables front dart buttons 6 and 7. If the current front dart is
        ' CurveNeckShoulder2 or CurveArmholeShoulder, ResetFrontDartOption chooses a replacement.
        If udtStyle.FNeckline = eNeckline.Point Then
            UFDartBtns(6).Enabled = False
            UFDartBtns(7).Enabled = False
            If (udtStyle.FDarts = eDart.CurveNeckShoulder2 Or udtStyle.FDarts = eDart.CurveArmholeShoulder) Then
                ResetFrontDartOption()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the side box pleat setting (udtStyle.SsBoxPleat) to the hem treatment group, the
    ''' tapered sweep button and the pleat width box.
    ''' </summary>
    Friend Sub SetSideBoxPleats()

        Try

            If udtStyle.SsBoxPleat = True Then
                ' Side box pleats exclude hem treatments and the tapered hem sweep (the screens'
                ' Hem Sweep option Tapered), and a tapered sweep falls back to Straight.
                EnableHemTreatment(False)
                HemSweepBtns(eHemSweep.Tapered).Enabled = False
                If udtStyle.HemlineSweep = eHemSweep.Tapered Then
                    udtStyle.HemlineSweep = eHemSweep.Straight
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If

                ' Pleat width is editable whenever any box pleat is on.
                cmbPleatWidth.Enabled = True
            Else
                ' Turning side pleats off returns hem treatments to the style rules and re-offers
                ' the tapered sweep. Pleat width stays enabled while CFBoxPleat or CbBoxPleat is
                ' still set.
                EnableHemlineTreatmentByStyle()
                HemSweepBtns(eHemSweep.Tapered).Enabled = True
                If udtStyle.CFBoxPleat = False And udtStyle.CbBoxPleat = False Then
                    cmbPleatWidth.Enabled = False
                End If
            End If

        Catch ex As Exception

            ' GetCurrentMethod returns this routine's own name, so GeneralError can report where
            ' the exception came from without a hard-coded string.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Works in two independent passes over giGarmentType. The first limits waistlines for pants
    ''' and shorts; the second limits hem and train options for dresses and shorts. Shorts go
    ''' through both passes.
    ''' </summary>
    Friend Sub SetWrapShape()

        Select Case giGarmentType

            Case eGarmentType.Pants, eGarmentType.Shorts

                ' This pass tests the wrap shape by its text in udtStyleText, while the second
                ' pass tests the numeric udtStyle value, so the two fields must agree for the
                ' passes to match.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        ' All waistlines are disabled first and the allowed ones are re-enabled. A
                        ' Straight wrap allows Waistband, SelfBelt and WidthSelection; any other
                        ' wrap allows Waistband and WidthSelection.
                        EnableWaistlines(False)
                        WaistBtns(eWaistline.Waistband).Enabled = True
                        WaistBtns(eWaistline.SelfBelt).Enabled = True
                        WaistBtns(eWaistline.WidthSelection).Enabled = True
                    Case Else
                        EnableWaistlines(False)
                        WaistBtns(eWaistline.Waistband).Enabled = True
                        WaistBtns(eWaistline.WidthSelection).Enabled = True
                End Select

                ' Any current waistline other than Waistband or WidthSelection is replaced by
                ' Waistband in the record, the text and the button.
                Select Case udtStyle.LWaist
                    Case eWaistline.Waistband, eWaistline.WidthSelection
                    Case Else
                        udtStyle.LWaist = eWaistline.Waistband
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

        End Select

        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.Shorts
                Select Case udtStyle.SkirtWrapShape
                    ' A gathered wrap removes hem shape, hem treatment, the Wrap train and the
                    ' side box pleat. The train becomes None, and the side pleat is cleared both
                    ' in udtStyle and in its checkbox.
                    Case eWrapShape.Gathered
                        EnableHemShape(False)
                        EnableHemTreatment(False)

                        TrainStyleBtns(eTrain.Wrap).Enabled = False
                        udtStyle.TrainStyle = eTrain.None
                        udtStyleText.TrainStyle = "None"
                        TrainStyleBtns(udtStyle.TrainStyle).Checked = True

                        udtStyle.SsBoxPleat = False
                        chkSfBoxPleat.Enabled = False
                        chkSfBoxPleat.Checked = False

                    ' Other wrap shapes return hem shape, hem treatment and trains to their
                    ' ...ByStyle rules.
                    Case Else
                        EnableHemShapeByStyle()
                        EnableHemlineTreatmentByStyle()
                        EnableTrainsByStyle()
                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the skirt-related options after a dress waist or skirt style change. It runs the
    ''' ...ByStyle enablers in a fixed sequence and finishes with the dart rules in
    ''' SetDressWaistSkirtDarts.
    ''' </summary>
    Friend Sub SetDressWaistSkirtStyles()

        Try

            EnableSkirtStyleSettings()
            EnableHemSweepByStyle()

            ' Hem shape and hem treatment enabling are skipped while SetHemShapeOptions or
            ' SetHemTreatmentOptions has its flag raised, so this call does not redo what that
            ' routine is in the middle of setting.
            If gbSetHemShape = False Then
                EnableHemShapeByStyle()
            End If
            If gbSetHemTreatment = False Then
                EnableHemlineTreatmentByStyle()
            End If

            EnableCenterExtensionByStyle()

            ' Trains are re-evaluated only for Dress and DressJumper.
            If giGarmentType = eGarmentType.Dress Or giGarmentType = eGarmentType.DressJumper Then
                EnableTrainsByStyle()
            End If

            EnableDressSkirtPleatsByStyle()
            EnableInitialSkirtStyleSettings()
            ' Waist darts are set after the enablers above, so the dart rules run on whatever
            ' state those calls leave.
            SetDressWaistSkirtDarts()

            ' Skirt style 18 turns the wrap shape options on here. For any other style, this
            ' routine leaves the wrap shape group as it was; SetHemSweepOptions is where dresses
            ' have it turned off.
            If udtStyle.LStyle = 18 Then
                EnableSkirtWrapShape(True)
            End If

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Decides which upper waist dart groups are offered, and what the front and back waist dart
    ''' counts must be, from the waist fit, skirt style, sweep and bodice length. Both groups are
    ''' disabled first, so any path below that does not re-enable a group leaves it off.
    ''' </summary>
    Friend Sub SetDressWaistSkirtDarts()

        Try

            EnableUpperFrontWaistDarts(False)
            EnableUpperBackWaistDarts(False)

            Select Case udtStyle.WaistFit

                ' With a Normal waist fit, only Classic and DressSlit have dart rules; other
                ' styles keep both groups disabled. A side with no torso darts gets 0 waist darts.
                ' A side with torso darts cannot have 0: button 0 is disabled and a count of 0
                ' becomes 1.
                Case eWaistFit.Normal

                    Select Case udtStyle.LStyle
                        Case eDress.Classic, eDress.DressSlit
                            If udtStyle.NumFTorsoDarts = 0 Then
                                udtStyle.NumFWaistDarts = 0
                                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            Else
                                ' Front upper waist darts need a non-flared sweep and a
                                ' Handkerchief or Long bodice. Back ones, below, need only the
                                ' non-flared sweep.
                                If udtStyle.HemlineSweep <> eHemSweep.Flared Then
                                    Select Case udtStyle.ULength
                                        Case eUpperLength.Handkerchief, eUpperLength.Long
                                            EnableUpperFrontWaistDarts(True)
                                    End Select
                                End If
                                FWaistDartBtns(0).Enabled = False
                                If udtStyle.NumFWaistDarts = 0 Then
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                End If
                            End If
                            If udtStyle.NumBTorsoDarts = 0 Then
                                udtStyle.NumBWaistDarts = 0
                                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                            Else
                                If udtStyle.HemlineSweep <> eHemSweep.Flared Then
                                    EnableUpperBackWaistDarts(True)
                                End If
                                BWaistDartBtns(0).Enabled = False
                                If udtStyle.NumBWaistDarts = 0 Then
                                    udtStyle.NumBWaistDarts = 1
                                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                                End If
                            End If
                    End Select

                ' For any waist fit other than Normal, only the four style groups below have
                ' rules. A waist dart count is zeroed only where its torso count is 0, and no
                ' minimum of one is applied.
                Case Else

                    Select Case udtStyle.LStyle

                        Case eDress.Classic
                            ' Classic offers both upper waist dart groups only for Handkerchief or
                            ' Long bodices with a non-flared sweep.
                            If udtStyle.HemlineSweep <> eHemSweep.Flared Then
                                Select Case udtStyle.ULength
                                    Case eUpperLength.Handkerchief, eUpperLength.Long
                                        EnableUpperFrontWaistDarts(True)
                                        EnableUpperBackWaistDarts(True)
                                End Select
                            End If
                            If udtStyle.NumFTorsoDarts = 0 Then
                                udtStyle.NumFWaistDarts = 0
                                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            End If
                            If udtStyle.NumBTorsoDarts = 0 Then
                                udtStyle.NumBWaistDarts = 0
                                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                            End If

                        ' DressSlit offers back upper waist darts unless the bodice is Bolero. It
                        ' sets one front waist dart whatever the torso dart count.
                        Case eDress.DressSlit
                            If udtStyle.ULength <> eUpperLength.Bolero Then
                                EnableUpperBackWaistDarts(True)
                            End If
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True

                        ' The column, flare and godet styles offer both groups for Handkerchief or
                        ' Long bodices without checking the sweep.
                        Case eDress.ColumnGored, eDress.ColumnFlare, eDress.BodiceFlare, _
                              eDress.GodetAccent
                            Select Case udtStyle.ULength
                                Case eUpperLength.Handkerchief, eUpperLength.Long
                                    EnableUpperFrontWaistDarts(True)
                                    EnableUpperBackWaistDarts(True)
                            End Select

                            If udtStyle.NumFTorsoDarts = 0 Then
                                udtStyle.NumFWaistDarts = 0
                                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            End If
                            If udtStyle.NumBTorsoDarts = 0 Then
                                udtStyle.NumBWaistDarts = 0
                                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                            End If

                    End Select

            End Select

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the peplum style to front and back closures, belts, ruffle gathers and hem
    ''' treatments. Back closures are first re-evaluated by style unless their own routine has
    ''' gbSetBackClosure raised.
    ''' </summary>
    Friend Sub SetPeplumStyles()

        If gbSetBackClosure = False Then
            EnableBackClosuresByStyle()
        End If

        ' With a peplum, the front closure may not be No Closure or Frog; a current choice of
        ' either goes to ResetFrontClosureOption.
        UClosureBtns(eClosure.NoClosure).Enabled = False
        UClosureBtns(eClosure.Frog).Enabled = False
        Select Case udtStyle.UClosure
            Case eClosure.NoClosure, eClosure.Frog
                ResetFrontClosureOption()
        End Select

        ' Ruffle gathers are disabled unless the midriff is Gathered or the hem treatment is
        ' Ruffle. The Gathered peplum case below turns them back on.
        If udtStyleText.MidriffStyle <> "Gathered" And udtStyleText.HemlineTreatment <> "Ruffle" Then
            cmbRuffleGathers.Enabled = False
        End If

        Select Case udtStyleText.PeplumStyle

            ' A Waistband peplum removes hem treatments and both belts, clearing the belt flags in
            ' udtStyle as well as the checkboxes.
            Case "Waistband"
                EnableHemTreatment(False)

                chkBeltBack.Enabled = False
                chkBeltFront.Enabled = False
                chkBeltBack.Checked = False
                chkBeltFront.Checked = False
                udtStyle.BeltedBack = False
                udtStyle.BeltedFront = False

            ' Graduated and Handkerchief peplums also disable back closures. Like the next group,
            ' they remove hem treatments but allow belts.
            Case "Graduated", "Handkerchief"
                EnableBackClosures(False)
                EnableHemTreatment(False)

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            Case "Flounce", "Pleated", "Split", "Petal"
                EnableHemTreatment(False)

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            ' Only a Straight peplum returns hem treatments to the style rules, and it skips that
            ' while SetHemTreatmentOptions is running.
            Case "Straight"
                If gbSetHemTreatment = False Then
                    EnableHemlineTreatmentByStyle()
                End If
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            ' A Gathered peplum allows only the None and Ruffle treatments. A treatment whose enum
            ' value is above Ruffle is reset to None.
            Case "Gathered"
                EnableHemTreatment(False)
                HemBtns(eHemTreatment.None).Enabled = True
                HemBtns(eHemTreatment.Ruffle).Enabled = True
                If udtStyle.HemlineTreatment > eHemTreatment.Ruffle Then
                    udtStyle.HemlineTreatment = eHemTreatment.None
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True
                cmbRuffleGathers.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' For dresses, jumpers and vests, sets the front closure choices and front neck depth from the
    ''' styleline. Other garment types are left unchanged.
    ''' </summary>
    Friend Sub SetStylelineOptions()

        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.DressJumper
                Select Case udtStyle.Styleline
                    ' On a dress, Bodice1 allows only No Closure and Frog at the front. All front
                    ' closures are disabled, those two are re-enabled, and any other choice
                    ' becomes No Closure. Front neck depth is locked.
                    Case eStyleline.Bodice1
                        EnableFrontClosures(False)
                        If gbSetBackClosure = False Then
                            EnableBackClosuresByStyle()
                        End If
                        UClosureBtns(eClosure.NoClosure).Enabled = True
                        UClosureBtns(eClosure.Frog).Enabled = True
                        Select Case udtStyle.UClosure
                            Case eClosure.NoClosure, eClosure.Frog
                            Case Else
                                udtStyle.UClosure = eClosure.NoClosure
                                udtStyleText.UClosure = "No Closure"
                                UClosureBtns(udtStyle.UClosure).Checked = True
                        End Select
                        cmbFNeckDepth.Enabled = False
                    ' Yoke2 gets the front closures from the style rules but no neck depth; other
                    ' stylelines get both.
                    Case eStyleline.Yoke2
                        If gbSetFrontClosure = False Then
                            EnableFrontClosuresByStyle()
                        End If
                        cmbFNeckDepth.Enabled = False
                    Case Else
                        If gbSetFrontClosure = False Then
                            EnableFrontClosuresByStyle()
                        End If
                        cmbFNeckDepth.Enabled = True
                End Select

            ' On a vest, Bodice1 disables every front closure and the neck depth. Yoke2 and the
            ' other stylelines forbid No Closure, passing it to ResetFrontClosureOption, and
            ' differ only in whether neck depth is editable.
            Case eGarmentType.Vest
                Select Case udtStyle.Styleline
                    Case eStyleline.Bodice1
                        cmbFNeckDepth.Enabled = False
                        EnableFrontClosures(False)

                    Case eStyleline.Yoke2
                        cmbFNeckDepth.Enabled = False

                        If gbSetFrontClosure = False Then
                            EnableFrontClosuresByStyle()
                        End If
                        UClosureBtns(eClosure.NoClosure).Enabled = False
                        If udtStyle.UClosure = eClosure.NoClosure Then
                            ResetFrontClosureOption()
                        End If

                    Case Else
                        cmbFNeckDepth.Enabled = True

                        If gbSetFrontClosure = False Then
                            EnableFrontClosuresByStyle()
                        End If
                        UClosureBtns(eClosure.NoClosure).Enabled = False
                        If udtStyle.UClosure = eClosure.NoClosure Then
                            ResetFrontClosureOption()
                        End If
                End Select
        End Select

    End Sub

    Friend Sub SetSkirtFlounceStyles()

    End Sub

    ''' <summary>
    ''' Applies the chosen hem treatment to the hem shape group, the godet style buttons and the
    ''' godet and ruffle size boxes.
    ''' </summary>
    Friend Sub SetHemTreatmentOptions()

        Try

            ' The flag stays raised while the body runs. Routines in this module that check it
            ' skip EnableHemlineTreatmentByStyle meanwhile, so a call made from here does not
            ' re-run the treatment enabling this routine is applying.
            gbSetHemTreatment = True

            ' All four size boxes start disabled, and the Select further down turns on only those
            ' the treatment uses. Ruffle gets gathers and width, the band-like and gathered
            ' treatments get width only, and Godet gets height and width.
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            ' Hem shapes are offered only when there is no treatment; any treatment disables the
            ' whole hem shape group.
            Select Case udtStyle.HemlineTreatment
                Case eHemTreatment.None
                    EnableHemShapeByStyle()
                Case Else
                    EnableHemShape(False)
            End Select

            ' Godet style buttons 1 to 3 are enabled exactly when the treatment is Godet.
            If udtStyle.HemlineTreatment = eHemTreatment.Godet Then
                GodetStyleBtns(1).Enabled = True
                GodetStyleBtns(2).Enabled = True
                GodetStyleBtns(3).Enabled = True
            Else
                GodetStyleBtns(1).Enabled = False
                GodetStyleBtns(2).Enabled = False
                GodetStyleBtns(3).Enabled = False
            End If

            Select Case udtStyle.HemlineTreatment

                Case eHemTreatment.Ruffle
                    cmbRuffleGathers.Enabled = True
                    cmbRuffleWidth.Enabled = True

                Case eHemTreatment.Bubble, eHemTreatment.Folds, eHemTreatment.HemBand, _
                     eHemTreatment.Rouleau, eHemTreatment.Shirring, eHemTreatment.Tuck
                    cmbRuffleWidth.Enabled = True

                ' Gathered and Tier use the same width box as the treatments in the case above.
                Case eHemTreatment.Gathered, eHemTreatment.Tier
                    cmbRuffleWidth.Enabled = True

                Case eHemTreatment.Godet
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
            End Select

            ' Lowering the flag lets later calls from other routines re-run the treatment
            ' enabling.
            gbSetHemTreatment = False

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the hemline sweep to the wrap shape, pleats, hem shape, flare boxes and Wrap train.
    ''' For dresses with Handkerchief or Long bodices, it also reapplies the waist dart rules.
    ''' </summary>
    Friend Sub SetHemSweepOptions()

        Try

            ' For dresses, the wrap shape group is on only for skirt style 18 and off for every
            ' other style.
            If giGarmentType = eGarmentType.Dress Then
                If udtStyle.LStyle = 18 Then
                    EnableSkirtWrapShape(True)
                Else
                    EnableSkirtWrapShape(False)
                End If
            End If

            ' Dresses use the dress-specific pleat rules; Skirt, Tunic and DressJumper use the
            ' general ones.
            Select Case giGarmentType
                Case eGarmentType.Dress
                    EnableDressSkirtPleatsByStyle()
                Case eGarmentType.Skirt, eGarmentType.Tunic, eGarmentType.DressJumper
                    EnablePleatsByStyle()
            End Select

            Select Case udtStyle.HemlineSweep

                ' Straight and Bell sweeps have no flare, so both flare boxes are disabled. A
                ' DressJumper gets back the Wrap train, which the Flared case removes.
                Case eHemSweep.Straight, eHemSweep.Bell

                    If gbSetHemShape = False Then
                        EnableHemShapeByStyle()
                    End If
                    cmbFlare.Enabled = False
                    cmbFlareDepth.Enabled = False
                    If giGarmentType = eGarmentType.DressJumper Then
                        TrainStyleBtns(eTrain.Wrap).Enabled = True
                    End If

                ' A flared sweep rules out hem shapes and enables flare; hem treatments return to
                ' the style rules unless SetHemTreatmentOptions is running.
                Case eHemSweep.Flared
                    EnableHemShape(False)
                    If gbSetHemTreatment = False Then
                        EnableHemlineTreatmentByStyle()
                    End If
                    cmbFlare.Enabled = True
                    ' Flare depth is offered only when the finished length exceeds hip depth by
                    ' more than 1, and it is clamped to FinLength - 3. For example, with FinLength
                    ' 30 and HipDepth 8, 30 > 9 so the box is enabled, and a FlareDepth of 29
                    ' becomes 27. With FinLength 9 and HipDepth 8, the box is disabled and
                    ' FlareDepth is left unchanged.
                    If udtSetting.FinLength > udtSetting.HipDepth + 1 Then
                        cmbFlareDepth.Enabled = True
                        If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                            udtSetting.FlareDepth = udtSetting.FinLength - 3
                            ' The box shows the stored value multiplied by udtGlobal.dUnits and
                            ' rounded by CInt; udtSetting keeps the unscaled number.
                            cmbFlareDepth.Text = CStr(CInt(udtSetting.FlareDepth * udtGlobal.dUnits))
                        End If
                    Else
                        cmbFlareDepth.Enabled = False
                    End If

                    ' A zero hem flare becomes 2 so that a flared sweep has some flare. For
                    ' example, with dUnits 1 the box shows 2.
                    If udtSetting.HemFlare = 0 Then
                        udtSetting.HemFlare = 2
                        cmbFlare.Text = CStr(CInt(udtSetting.HemFlare * udtGlobal.dUnits))
                    End If

                    Select Case giGarmentType
                        Case eGarmentType.Dress
                            ' A flared dress with a double-breasted closure cannot have a gathered
                            ' wrap. The Gathered button is disabled and the wrap shape is set to
                            ' Straight.
                            If udtStyle.UClosure = eClosure.DoubleBreasted Then
                                WrapShapeBtns(eWrapShape.Gathered).Enabled = False
                                udtStyle.SkirtWrapShape = eWrapShape.Straight
                                udtStyleText.SkirtWrapShape = "Straight"
                                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
                            End If
                    End Select

                    Select Case giGarmentType
                        Case eGarmentType.Dress, eGarmentType.DressJumper

                            ' A flared sweep excludes the Wrap train for dresses and jumpers; a
                            ' current Wrap train becomes None.
                            TrainStyleBtns(eTrain.Wrap).Enabled = False
                            If udtStyle.TrainStyle = eTrain.Wrap Then
                                udtStyle.TrainStyle = eTrain.None
                                udtStyleText.TrainStyle = "No Train"
                                TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                            End If
                    End Select
            End Select

            ' The waist dart rules depend on whether the sweep is Flared, so they are reapplied
            ' for dresses with Handkerchief or Long bodices.
            If giGarmentType = eGarmentType.Dress Then
                Select Case udtStyle.ULength
                    Case eUpperLength.Handkerchief, eUpperLength.Long
                        SetDressWaistSkirtDarts()
                End Select
            End If

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Any UYoke above 0 counts as an applied yoke. The yoke depths become editable, back dart
    ''' buttons 2 to 4 and the back neckline styles are disabled, but back neck depth, neck width
    ''' and neck point stay adjustable.
    ''' </summary>
    Friend Sub SetAppliedYokes()

        If udtStyle.UYoke > 0 Then

            cmbFYokeDepth.Enabled = True
            cmbBYokeDepth.Enabled = True

            UBDartBtns(2).Enabled = False
            UBDartBtns(3).Enabled = False
            UBDartBtns(4).Enabled = False

            EnableBackNecklines(False)
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
        Else
            cmbFYokeDepth.Enabled = False
            cmbBYokeDepth.Enabled = False

            ' Without a yoke, back dart buttons 2 to 4 are re-enabled only for the Classic,
            ' Sleeveless and Swing upper styles. For other styles they keep their current state,
            ' and the back necklines are re-enabled.
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Swing"
                    UBDartBtns(2).Enabled = True
                    UBDartBtns(3).Enabled = True
                    UBDartBtns(4).Enabled = True
            End Select

            EnableBackNecklines(True)
        End If

    End Sub

    ''' <summary>
    ''' Applies the waist fit to flare, dress skirt styles and the Criss Cross front darts. Hem
    ''' shapes are re-evaluated first unless SetHemShapeOptions is running.
    ''' </summary>
    Friend Sub SetWaistFitOptions()

        If gbSetHemShape = False Then
            EnableHemShapeByStyle()
        End If

        Select Case udtStyle.WaistFit

            ' Fitted and semi-fitted waists allow flare, and a Criss Cross upper style gets front
            ' dart buttons 0 and 1 back.
            Case eWaistFit.Fitted, eWaistFit.SemiFitted
                cmbFlare.Enabled = True
                Select Case udtStyleText.UStyle
                    Case "Criss Cross"
                        UFDartBtns(0).Enabled = True
                        UFDartBtns(1).Enabled = True
                End Select

            ' A Normal fit re-offers dress skirt styles for Handkerchief or Long bodices. For
            ' Criss Cross, it disables front dart buttons 0 and 1 and sets the front dart to None.
            Case eWaistFit.Normal

                Select Case udtStyle.ULength
                    Case eUpperLength.Handkerchief, eUpperLength.Long
                        EnableDressSkirtStyles()
                End Select

                Select Case udtStyleText.UStyle
                    Case "Criss Cross"
                        UFDartBtns(0).Enabled = False
                        UFDartBtns(1).Enabled = False
                        udtStyle.FDarts = eDart.None
                        udtStyleText.FDarts = "No Darts"
                        UFDartBtns(udtStyle.FDarts).Checked = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Applies the front belt setting. It narrows the front dart styles and, together with the back
    ''' belt, decides midriff styles, belt width and the raised waistline.
    ''' </summary>
    Friend Sub SetBeltFrontStyles()

        EnableFrontTorsoDartsByStyle()

        ' A front belt excludes the CenterSide, SeventhDartHalter and CurveNeck darts; a current
        ' choice among them becomes Shoulder.
        If udtStyle.BeltedFront = True Then
            UFDartBtns(eDart.CenterSide).Enabled = False
            UFDartBtns(eDart.SeventhDartHalter).Enabled = False
            UFDartBtns(eDart.CurveNeck).Enabled = False
            Select Case udtStyle.FDarts
                Case eDart.CenterSide, eDart.CurveNeck, eDart.SeventhDartHalter
                    udtStyle.FDarts = eDart.Shoulder
                    udtStyleText.FDarts = "Shoulder"
                    UFDartBtns(udtStyle.FDarts).Checked = True
            End Select
        Else
            ' Without a front belt, EnableFrontDartsByStyle restores the front dart choices from
            ' the style rules.
            EnableFrontDartsByStyle()
        End If

        ' Either belt turns on midriff styles and belt width, and locks the raised waistline at 0
        ' in both udtSetting and the box.
        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then
            EnableMidriffStyles(True)
            cmbBeltWidth.Enabled = True
            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = 0
            cmbRaiseWaistline.Text = "0"
        Else
            EnableMidriffStyles(False)
            cmbBeltWidth.Enabled = False
        End If

        ' With no belts and a Peplum upper style, the raised waistline is re-enabled. For other
        ' styles this routine leaves the box as it was.
        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False And udtStyleText.UStyle = "Peplum" Then
            cmbRaiseWaistline.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the back belt setting with the same belt rules as SetBeltFrontStyles, but
    ''' re-evaluates back torso darts and adds no dart restrictions. Either belt drives the shared
    ''' midriff and waistline state, so the two routines must stay in step.
    ''' </summary>
    Friend Sub SetBeltBackStyles()

        EnableBackTorsoDartsByStyle()

        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then
            EnableMidriffStyles(True)
            cmbBeltWidth.Enabled = True
            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = 0
            cmbRaiseWaistline.Text = "0"
        Else
            EnableMidriffStyles(False)
            cmbBeltWidth.Enabled = False
        End If

        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False And udtStyleText.UStyle = "Peplum" Then
            cmbRaiseWaistline.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the hem shape for each garment family, then resets pleats, the side box pleat and
    ''' front hem depth. gbSetHemShape stays raised during this work, so routines that check it skip
    ''' EnableHemShapeByStyle.
    ''' </summary>
    Friend Sub SetHemShapeOptions()

        Try

            gbSetHemShape = True

            Select Case giGarmentType

                Case eGarmentType.Skirt, eGarmentType.Tunic, eGarmentType.DressJumper

                    ' Closures are first re-evaluated by style, unless their own routines have
                    ' gbSetFrontClosure or gbSetBackClosure raised, so that the shape cases below
                    ' can then narrow them.
                    If gbSetFrontClosure = False Then
                        EnableFrontClosuresByStyle()
                    End If

                    If gbSetBackClosure = False Then
                        EnableBackClosuresByStyle()
                    End If

                    Select Case udtStyle.HemShape

                        ' A Straight hem returns sweep, treatment and the center extensions to
                        ' their style rules, and enables the length options.
                        Case eHemShape.Straight
                            EnableWaistFitByStyle()
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then
                                EnableHemlineTreatmentByStyle()
                            End If
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)

                        ' A Bell hem removes the sweep, treatment and both center extensions.
                        Case eHemShape.Bell
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)

                        ' The tapered family keeps only the back extension, and it drops front
                        ' torso darts when the finished length does not exceed the front dart
                        ' length.
                        Case eHemShape.Tapered, eHemShape.Abbreviated, eHemShape.Flared, eHemShape.Train
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            ' Negating both sides flips the comparison, so the test means
                            ' FinLength <= LFDartLength. For example, with FinLength 20 and
                            ' LFDartLength 22, -20 >= -22, so front torso dart buttons 1 and 2 are
                            ' disabled and a non-zero count becomes None. With FinLength 24 they
                            ' are re-enabled.
                            If (-udtSetting.FinLength) >= (-udtSetting.LFDartLength) Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> eFrontTorsoDarts.None Then
                                    udtStyle.NumFTorsoDarts = eFrontTorsoDarts.None
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If

                        ' Gamine allows only the Single Breasted, Double Breasted and
                        ' Asymmetrically front closures; any other closure becomes Single
                        ' Breasted.
                        Case eHemShape.Gamine
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableFrontClosures(False)
                            EnableLengthOptions(True)
                            UClosureBtns(eClosure.SingleBreasted).Enabled = True
                            UClosureBtns(eClosure.DoubleBreasted).Enabled = True
                            UClosureBtns(eClosure.Asymmetrically).Enabled = True
                            Select Case udtStyle.UClosure
                                Case eClosure.SingleBreasted, eClosure.DoubleBreasted, eClosure.Asymmetrically
                                Case Else
                                    udtStyle.UClosure = eClosure.SingleBreasted
                                    udtStyleText.UClosure = "Single Breasted"
                                    UClosureBtns(udtStyle.UClosure).Checked = True
                            End Select

                        ' Mermaid keeps the front extension and allows only back closure buttons 0
                        ' to 2. A current AsymmetricTie or SingleSide back closure goes to
                        ' ResetBackClosureOption.
                        Case eHemShape.Mermaid
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableBackClosures(False)
                            EnableLengthOptions(True)
                            BClosureBtns(0).Enabled = True
                            BClosureBtns(1).Enabled = True
                            BClosureBtns(2).Enabled = True
                            Select Case udtStyle.BClosure
                                Case eClosure.AsymmetricTie, eClosure.SingleSide
                                    ResetBackClosureOption()
                            End Select

                            ' This is the same negated comparison as for the front, but it uses
                            ' LBDartLength and the back torso dart buttons.
                            If (-udtSetting.FinLength) >= (-udtSetting.LBDartLength) Then
                                BTorsoDartBtns(1).Enabled = False
                                BTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumBTorsoDarts <> eBackTorsoDarts.None Then
                                    udtStyle.NumBTorsoDarts = eBackTorsoDarts.None
                                    BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                                End If

                            Else
                                BTorsoDartBtns(1).Enabled = True
                                BTorsoDartBtns(2).Enabled = True
                            End If

                        ' PedestalBase fixes the length at floor. FinLength becomes the default
                        ' sheath floor length, the length options are locked, and sheath length
                        ' option 6, shown as Floor, is checked.
                        Case eHemShape.PedestalBase
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableBackClosures(False)
                            EnableLengthOptions(False)
                            ResetFrontClosureOption()
                            ResetBackClosureOption()

                            udtSetting.FinLength = udtDefault.SheathFloorLen
                            ' The displayed length adds the rounded CB measure to FinLength before
                            ' scaling. For example, with Cb 16.4, FinLength 40 and dUnits 1,
                            ' CInt(16.4) is 16 and the box shows 56.
                            cmbLength.Text = CStr(CInt(((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits)))
                            udtStyle.SheathLenOption = 6
                            udtStyleText.SheathLenOption = "Floor"
                            SheathLengthBtns(udtStyle.SheathLenOption).Checked = True

                        ' Pegged keeps the sweep group but not Flared; a flared sweep falls back
                        ' to Straight.
                        Case eHemShape.Pegged
                            EnableWaistFitByStyle()
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                    End Select

                ' Dresses follow the same shape families, but keep the sweep group for the
                ' tapered, mermaid and pegged shapes while banning Flared. Their floor length
                ' comes from SkirtFloorLen without adding the CB measure.
                Case eGarmentType.Dress

                    If gbSetFrontClosure = False Then
                        EnableFrontClosuresByStyle()
                    End If

                    If gbSetBackClosure = False Then
                        EnableBackClosuresByStyle()
                    End If

                    Select Case udtStyle.HemShape

                        Case eHemShape.Straight
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then
                                EnableHemlineTreatmentByStyle()
                            End If
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)

                            ' Straight re-enables front torso dart buttons 1 and 2, which the
                            ' tapered and mermaid cases may have disabled.
                            FTorsoDartBtns(1).Enabled = True
                            FTorsoDartBtns(2).Enabled = True

                            ' With a straight hem, Brief bodices regain the Normal waist fit
                            ' button.
                            If udtStyle.ULength = eUpperLength.Brief Then
                                WaistFitBtns(eWaistFit.Normal).Enabled = True
                            End If

                        Case eHemShape.Tapered, eHemShape.Abbreviated, eHemShape.Flared, eHemShape.Train

                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)

                            ' Both flare boxes are disabled directly, because the Flared sweep is
                            ' removed just below.
                            cmbFlare.Enabled = False
                            cmbFlareDepth.Enabled = False
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If

                            If (-udtSetting.FinLength) >= (-udtSetting.LFDartLength) Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> eFrontTorsoDarts.None Then
                                    udtStyle.NumFTorsoDarts = eFrontTorsoDarts.None
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If

                        Case eHemShape.Mermaid
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If

                            If (-udtSetting.FinLength) >= (-udtSetting.LFDartLength) Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> eFrontTorsoDarts.None Then
                                    udtStyle.NumFTorsoDarts = eFrontTorsoDarts.None
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If

                        ' A pedestal-base dress loses every front and back closure before the
                        ' reset routines choose replacements. Its length is locked to the skirt
                        ' floor default, and the hem treatment is set to None.
                        Case eHemShape.PedestalBase
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableFrontClosures(False)
                            EnableBackClosures(False)
                            EnableLengthOptions(False)
                            ResetFrontClosureOption()
                            ResetBackClosureOption()
                            udtSetting.FinLength = udtDefault.SkirtFloorLen
                            cmbLength.Text = CStr(CInt((udtSetting.FinLength * udtGlobal.dUnits)))
                            udtStyle.SkirtLenOption = eLength.Floor
                            udtStyleText.SkirtLenOption = "Floor"
                            SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
                            udtStyle.HemlineTreatment = eHemTreatment.None
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True

                        Case eHemShape.Pegged
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                    End Select

                ' Shorts use the lower closure group instead of the front and back closures, and
                ' they have no Bell, Gamine or Flared shape case.
                Case eGarmentType.Shorts
                    Select Case udtStyle.HemShape

                        Case eHemShape.Straight
                            EnableLowerClosures(True)
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then
                                EnableHemlineTreatmentByStyle()
                            End If
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)

                        Case eHemShape.Tapered, eHemShape.Abbreviated, eHemShape.Train
                            EnableLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If

                        Case eHemShape.Mermaid
                            EnableLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If

                        ' A pedestal base on shorts allows only the AsymmetricTie, SingleSide and
                        ' DoubleSide lower closures. Any other closure becomes SingleSide, whose
                        ' display text is Back Zipper.
                        Case eHemShape.PedestalBase
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLowerClosures(False)
                            EnableLengthOptions(False)
                            LClosureBtns(eClosure.AsymmetricTie).Enabled = True
                            LClosureBtns(eClosure.SingleSide).Enabled = True
                            LClosureBtns(eClosure.DoubleSide).Enabled = True
                            If udtStyle.LClosure <> eClosure.SingleSide And udtStyle.LClosure <> eClosure.AsymmetricTie And udtStyle.LClosure <> eClosure.DoubleSide Then
                                udtStyle.LClosure = eClosure.SingleSide
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                            End If

                            udtSetting.FinLength = udtDefault.SkirtFloorLen
                            cmbLength.Text = CStr(CInt((udtSetting.FinLength * udtGlobal.dUnits)))
                            udtStyle.SkirtLenOption = eLength.Floor
                            udtStyleText.SkirtLenOption = "Floor"
                            SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True

                        Case eHemShape.Pegged
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLowerClosures(True)
                            EnableLengthOptions(True)
                            HemSweepBtns(eHemSweep.Flared).Enabled = False
                            If udtStyle.HemlineSweep = eHemSweep.Flared Then
                                udtStyle.HemlineSweep = eHemSweep.Straight
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                    End Select
            End Select

            ' Pleats are re-evaluated after the shape for each family; Shorts use
            ' EnableSkirtPleatsByStyle.
            Select Case giGarmentType
                Case eGarmentType.Dress
                    EnableDressSkirtPleatsByStyle()
                Case eGarmentType.Shorts
                    EnableSkirtPleatsByStyle()
                Case eGarmentType.Skirt, eGarmentType.Tunic, eGarmentType.DressJumper
                    EnablePleatsByStyle()
            End Select

            ' Any hem shape whose enum value is above Straight rules out the side box pleat, which
            ' is cleared in the checkbox and in udtStyle.
            If udtStyle.HemShape > eHemShape.Straight Then
                chkSfBoxPleat.Enabled = False
                chkSfBoxPleat.Checked = False
                udtStyle.SsBoxPleat = False
            End If

            ' Front hem depth is editable only for the shaped hems listed. Straight, Bell, Gamine,
            ' PedestalBase and any other shape disable it.
            Select Case udtStyle.HemShape
                Case eHemShape.Tapered, eHemShape.Abbreviated, eHemShape.Flared, eHemShape.Mermaid, eHemShape.Pegged, eHemShape.Train
                    cmbFHemDepth.Enabled = True
                Case Else
                    cmbFHemDepth.Enabled = False
            End Select

            ' Lowering the flag at the end lets later calls from other routines run
            ' EnableHemShapeByStyle again.
            gbSetHemShape = False

        Catch ex As Exception

            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try

    End Sub

End Module
