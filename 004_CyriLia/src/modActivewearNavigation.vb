''' <summary>
''' Controls which activewear pattern options can be picked. Whenever the upper style, bodice style,
''' bodice length, lower style, hem shape, hem sweep or leotard leg cut changes, these routines
''' enable or disable controls and force dependent choices into allowed values. They share the
''' udtStyle (numeric choices), udtStyleText (their labels) and udtSetting records with the
''' controls, and keep index, label and checked button in step. ResetActivewearStyles runs
''' EnableActivewearStyleSettings, which resets values unless gbLoadStyle is set and turns on a
''' broad control set, before EnableInitialActivewearStyleSettings, which narrows that set by upper
''' style. Five of the routines catch exceptions and pass them to GeneralError with their own name.
''' </summary>
Module modActivewearNavigation
    ''' <summary>
    ''' Order matters: the second call disables what the current upper style does not allow, so
    ''' running it first would let the broad enable in EnableActivewearStyleSettings turn those
    ''' controls back on.
    ''' </summary>
    Friend Sub ResetActivewearStyles()
        EnableActivewearStyleSettings()
        EnableInitialActivewearStyleSettings()
    End Sub
    ''' <summary>
    ''' Narrows the controls to the current upper style and forces dependent selections (lower
    ''' style, waist, casing, extensions, side points) into values that style permits. It matches on
    ''' the label text udtStyleText.UStyle, so a label that matches no Case string falls through to
    ''' the Case Else branches.
    ''' </summary>
    Friend Sub EnableInitialActivewearStyleSettings()
        Try
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If
            If gbSetBackNeck = False Then
                EnableBackNecklinesByStyle()
            End If
            If gbSetFrontDarts = False Then
                EnableFrontDartsByStyle()
            End If
            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If
            If gbSetFrontClosure = False Then
                EnableClosuresByStyle()
            End If
            EnableArmShapeByStyle()

            ' First pass: chooses between leotard body, pant body and plain top, and sets the
            ' lower style with its label and checked button so the three agree.
            Select Case udtStyleText.UStyle

                Case "Leotard"
                    EnableLeotardStyle(True)
                    EnableLeotardLegStyle(True)
                    EnableActivewearPantStyles(False)
                    EnablePantsLegStyle(False)

                    ' For a leotard the skirt group is offered only when there is a waistline
                    ' (ULength not 0), yet the lower style is still reset to 0 "No Skirt" either
                    ' way.
                    Select Case udtStyle.ULength
                        Case 0
                            EnableLeotardSkirt(False)
                        Case Else
                            EnableLeotardSkirt(True)
                    End Select

                    udtStyle.LStyle = 0
                    udtStyleText.LStyle = "No Skirt"
                    SkirtBtns(udtStyle.LStyle).Checked = True


                Case "Bodysuit"
                    EnableLeotardStyle(True)
                    EnablePantsLegStyle(True)
                    EnableLeotardSkirt(False)

                    chkPantGusset.Enabled = True

                    ' Closure button 0 is withheld for bodysuits, and ResetFrontClosureOption is
                    ' called when the current closure index is 0.
                    UClosureBtns(0).Enabled = False

                    If udtStyle.UClosure = 0 Then
                        ResetFrontClosureOption()
                    End If

                    ' Bodysuits get waistline 1 labelled "Casing" and pant style 1 "Classic";
                    ' PantStyleBtns is checked at the same index so button and record agree.
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Casing"

                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Classic"

                    PantStyleBtns(udtStyle.LStyle).Checked = True

                    ' With no waistline (ULength 0) and any front or back dart above 0, no pant
                    ' style is offered. With no waistline and no darts, pant styles 2 and 5 are
                    ' withheld, and with any waistline all are offered. Example: ULength 0, FDarts
                    ' 0, BDarts 2 disables the whole group. SetActivewearBodiceLength repeats this
                    ' rule.
                    Select Case udtStyle.ULength
                        Case 0
                            If (udtStyle.FDarts > 0) Or (udtStyle.BDarts > 0) Then
                                EnableActivewearPantStyles(False)
                            Else
                                EnableActivewearPantStyles(True)
                                PantStyleBtns(2).Enabled = False
                                PantStyleBtns(5).Enabled = False
                            End If
                        Case Else
                            EnableActivewearPantStyles(True)
                    End Select


                Case Else
                    ' Among the remaining upper styles only "Classic" keeps the leotard style
                    ' group enabled.
                    If udtStyleText.UStyle = "Classic" Then
                        EnableLeotardStyle(True)
                    Else
                        EnableLeotardStyle(False)
                    End If

                    EnableLeotardLegStyle(False)
                    EnableLeotardSkirt(False)

                    EnableActivewearPantStyles(False)
                    EnablePantsLegStyle(False)

                    udtStyle.LWaist = 1

                    udtStyle.LStyle = 0
                    udtStyleText.LStyle = "No Skirt"

                    SkirtBtns(udtStyle.LStyle).Checked = True

            End Select

            ' Each of the following Select blocks switches one option group by a fixed list of
            ' upper styles, and the lists differ. "Warm Up" loses hemline sweep but keeps hem
            ' shape and hem treatment. "Panel Shirt", "Hoodie" and "Bodysuit" lose hem shape and
            ' sweep but keep hem treatment.
            Select Case udtStyleText.UStyle
                Case "Scarf Wrap", "Sweatshirt", "Sports Top", "Bike Shirt", "Yoga Top", "Panel Shirt", "Hoodie", "Bodysuit", "Leotard"
                    EnableHemShape(False)

                Case Else
                    EnableHemShape(True)
            End Select

            Select Case udtStyleText.UStyle
                Case "Scarf Wrap", "Sweatshirt", "Sports Top", "Bike Shirt", "Yoga Top", "Leotard"
                    EnableHemTreatment(False)

                Case Else
                    EnableHemTreatment(True)
            End Select

            Select Case udtStyleText.UStyle
                Case "Sweatshirt", "Warm Up", "Bike Shirt", "Yoga Top", "Panel Shirt", "Hoodie", "Bodysuit", "Leotard", "Sports Top"
                    EnableHemlineSweep(False)

                Case Else
                    EnableHemlineSweep(True)
            End Select

            ' Sports Top, Yoga Top, Leotard and Bike Shirt get no sheath, pant or skirt lengths,
            ' Bodysuit gets pant lengths only, and all other labels get every length group through
            ' EnableLengthOptions. EnableActivewearSkirtStyles reuses this table.
            Select Case udtStyleText.UStyle
                Case "Sports Top", "Yoga Top", "Leotard", "Bike Shirt"
                    EnableSheathLengthOptions(False)
                    EnablePantLengthOptions(False)
                    EnableSkirtLengthOptions(False)

                Case "Bodysuit"
                    EnableSheathLengthOptions(False)
                    EnablePantLengthOptions(True)
                    EnableSkirtLengthOptions(False)

                Case Else
                    EnableLengthOptions(True)
            End Select

            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Tank", "Bodysuit", "Leotard"
                    EnableWaistLengths(True)

                Case Else
                    EnableWaistLengths(False)
            End Select

            ' Waist fit is disabled for the listed styles; the second argument is 3 for
            ' Sweatshirt, Yoga Top and Hoodie and 1 for all other labels.
            Select Case udtStyleText.UStyle
                Case "Sweatshirt", "Yoga Top", "Hoodie"
                    EnableWaistFit(False, 3)

                Case "Panel Shirt", "Bodysuit", "Leotard", "Sports Top"
                    EnableWaistFit(False, 1)

                Case Else
                    EnableWaistFit(True, 1)

            End Select

            Select Case udtStyleText.UStyle
                Case "Bike Shirt", "Sports Top", "Yoga Top", "Hoodie", "Bodysuit", "Leotard"
                    EnableCbShape(False)

                Case Else
                    EnableCbShape(True)
            End Select

            ' Turns the gusset off for every style after the first pass; only the Bodysuit case
            ' below turns it back on, so moving this line below the Select would remove the gusset
            ' from bodysuits.
            chkPantGusset.Enabled = False

            ' Final pass adjusts individual combo boxes per upper style. Where a measurement is
            ' disabled, both the combo text and the matching udtSetting field are zeroed so the
            ' shown value and the stored value agree. Labels not listed keep the state left by the
            ' earlier steps.
            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Tank"
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbLength.Enabled = True

                Case "Sweatshirt"
                    cmbRuffleWidth.Enabled = True
                    ' The armhole default of 1 is applied only to a fresh style; while a saved
                    ' style is loading (gbLoadStyle True) the loaded armhole value is kept.
                    If gbLoadStyle = False Then
                        cmbArmhole.Text = 1
                        udtSetting.ArmDropSetting = 1
                    End If

                Case "Sports Top"
                    ' Sets waistline 2 directly in udtStyle for Sports Top; ULengthBtns and the
                    ' ULength label are not touched here.
                    udtStyle.ULength = 2
                    cmbRaiseWaist.Enabled = True
                    cmbHipDepth.Enabled = False

                    ' Casing is cleared in three places together: the checkbox's Enabled state,
                    ' its Checked state and udtStyle.Casing. The same pattern recurs through the
                    ' module so the controls and the record do not disagree.
                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False

                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideHipPoint.Enabled = False

                    cmbSideHipPoint.Text = 0
                    udtSetting.SideHipPoint = 0

                    udtSetting.SideHipPoint = 0


                Case "Warm Up"
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False

                    cmbSideArmPoint.Text = 0
                    cmbSideWaistPoint.Text = 0
                    cmbSideHipPoint.Text = 0

                    udtSetting.SideArmPoint = 0
                    udtSetting.SideWaistPoint = 0
                    udtSetting.SideHipPoint = 0

                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderPoint.Enabled = False

                Case "Bike Shirt"
                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False

                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                Case "Yoga Top"
                    cmbSideArmPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False

                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbLength.Enabled = False
                    cmbHipDepth.Enabled = False

                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False
                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                Case "Panel Shirt"
                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False

                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                Case "Dolman"
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False

                Case "Hoodie"
                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False

                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbHipDepth.Enabled = False

                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                Case "Bodysuit"
                    ' Bodice buttons 4 and 5 are withheld for bodysuits; a current bodice label of
                    ' "Ballerina" or "One Shoulder" falls back to index 1 "Classic" with its
                    ' button checked.
                    BodiceStyleBtns(4).Enabled = False
                    BodiceStyleBtns(5).Enabled = False


                    If (udtStyleText.BodiceStyle = "Ballerina") Or (udtStyleText.BodiceStyle = "One Shoulder") Then
                        udtStyle.BodiceStyle = 1
                        udtStyleText.BodiceStyle = "Classic"
                        BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
                    End If

                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Classic"
                    PantStyleBtns(udtStyle.LStyle).Checked = True

                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False

                    chkPantGusset.Enabled = True

                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbArmhole.Enabled = True

                    cmbButton.Enabled = False

                    ' For the bodysuit the top length combo is closed and the pant measurements
                    ' (crotch ease and extensions, hem move, pant length, knee, hem circumference)
                    ' are opened; crotch width and flare stay off.
                    cmbLength.Enabled = False
                    cmbCrotchEase.Enabled = True
                    cmbCrotchWidth.Enabled = False
                    cmbFCrotchExt.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    cmbPantHemMove.Enabled = True
                    cmbPantLength.Enabled = True
                    cmbFlare.Enabled = False
                    cmbKneeWidth.Enabled = True
                    cmbHemCir.Enabled = True
                    cmbKneeDepth.Enabled = True

                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                Case "Leotard"
                    ' Crotch panel is enabled unless the leg style label is "Little Boy"; no
                    ' branch here disables it, so otherwise it keeps its previous state.
                    If udtStyleText.LeotardLegStyle <> "Little Boy" Then
                        chkCrotchPanel.Enabled = True
                    End If

                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False
                    chkPantGusset.Enabled = False

                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0

                    cmbCbExtension.Enabled = False
                    udtSetting.CbExtension = 0
                    cmbCbExtension.Text = 0

                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbArmhole.Enabled = True
                    cmbHipDepth.Enabled = False

                    cmbButton.Enabled = False
                    cmbLength.Enabled = False
                    cmbCrotchWidth.Enabled = True

            End Select
        Catch ex As Exception
            ' An exception skips the remaining steps, so controls can be left partly updated.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the lower (pant) style named in udtStyleText.LStyle. Common defaults come first,
    ''' then each style withholds leg cuts, lengths or hem treatments and moves the current choice
    ''' to an allowed one. Labels not listed get only the common defaults.
    ''' </summary>
    Friend Sub SetActivewearPantStyles()
        Try

            ' Leg cut and leg style groups are recalculated before the per-style Select, so the
            ' restrictions below override them.
            SetPantLegCutByInseamLength()

            EnablePantsLegsByStyle()

            ' Hem treatment and gusset are enabled for every pant style up front, and the branches
            ' below turn them off where needed.
            EnableHemTreatment(True)

            chkPantGusset.Enabled = True

            Select Case udtStyleText.LStyle
                Case "Classic"
                    EnablePantLengthOptions(True)

                    ' Chevron and Princess disable hem buttons 1 and 5, so Classic explicitly
                    ' re-enables them when the user switches back.
                    HemBtns(1).Enabled = True
                    HemBtns(5).Enabled = True

                ' Bike pants clear the gusset in both checkbox and record and force leg style 1
                ' "Slim Cut".
                Case "Bike Pants"
                    chkPantGusset.Enabled = False
                    chkPantGusset.Checked = False
                    udtStyle.PantGusset = False
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True

                Case "Chevron"
                    EnablePantLengthOptions(True)

                    PantLegStyleBtns(2).Enabled = False
                    PantLegStyleBtns(4).Enabled = False

                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"

                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True

                    ' Chevron withholds pant length buttons 1 to 3; a current option below 4 moves
                    ' to 5 "Pant". Example: PantLenOption 2 becomes 5 with button 5 checked, while
                    ' 4 and above are kept.
                    PantLengthBtns(1).Enabled = False
                    PantLengthBtns(2).Enabled = False
                    PantLengthBtns(3).Enabled = False

                    If udtStyle.PantLenOption < 4 Then
                        udtStyle.PantLenOption = 5
                        PantLengthBtns(5).Checked = True
                        udtStyleText.PantLenOption = "Pant"
                    End If

                    HemBtns(1).Enabled = False
                    HemBtns(5).Enabled = False

                    ' Treatment 0 "None" is forced because buttons 1 and 5 were just withheld, and
                    ' button 0 is checked to match.
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"

                    HemBtns(udtStyle.HemlineTreatment).Checked = True

                Case "Booty Shorts", "Briefs"
                    ' Briefs and booty shorts get no length, leg style or hem treatment groups,
                    ' and the pant length, hem and knee combos are closed.
                    EnablePantLengthOptions(False)
                    EnablePantsLegStyle(False)
                    EnableHemTreatment(False)

                    cmbPantLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False

                Case "Princess"
                    EnablePantLengthOptions(True)

                    HemBtns(1).Enabled = False
                    HemBtns(5).Enabled = False

                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"

                    HemBtns(udtStyle.HemlineTreatment).Checked = True

                Case "Side Panel"
                    EnablePantLengthOptions(True)
                    EnableHemTreatment(False)

                    ' Side Panel withholds leg styles 3 and 5; if one of them is current it falls
                    ' back to 1 "Slim Cut", and any other leg style is kept.
                    PantLegStyleBtns(3).Enabled = False
                    PantLegStyleBtns(5).Enabled = False

                    Select Case udtStyle.PantLegStyle
                        Case 3, 5

                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select

            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hem shape 1 shows the hemline sweep, hem shape 2 hides it and clears casing, and other
    ''' values change nothing. Because sweep 2 in SetActivewearHemSweepOptions disables hem shape,
    ''' each of these two choices locks out the other group.
    ''' </summary>
    Friend Sub SetActivewearHemShapeOptions()
        Select Case udtStyle.HemShape
            Case 1
                ' Show Hemline Sweep
                EnableHemlineSweep(True)
            Case 2
                EnableHemlineSweep(False)
                chkCasing.Enabled = False
                chkCasing.Checked = False
                udtStyle.Casing = False
        End Select

    End Sub
    ''' <summary>
    ''' Sweep 2 withholds hem shape, clears casing and opens the flare combo. Any other sweep
    ''' restores hem shape and the casing checkbox's availability but not its checked state, and
    ''' closes flare.
    ''' </summary>
    Friend Sub SetActivewearHemSweepOptions()
        Select Case udtStyle.HemlineSweep
            Case 2
                EnableHemShape(False)
                chkCasing.Enabled = False
                chkCasing.Checked = False
                udtStyle.Casing = False
                cmbFlare.Enabled = True

                ' A zero flare gets the default 3, shown as CInt(3 * udtGlobal.dUnits). CInt
                ' rounds halves to even, so with dUnits 2.5 the value is 7.5 and the box shows 8.
                ' A non-zero flare is kept as is.
                If udtSetting.HemFlare = 0 Then
                    udtSetting.HemFlare = 3
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits)
                End If

            Case Else
                EnableHemShape(True)
                chkCasing.Enabled = True
                cmbFlare.Enabled = False

        End Select

    End Sub
    ''' <summary>
    ''' Applies a bodice style change by adjusting which waistline options and leotard leg cuts are
    ''' allowed. It then re-runs the same flag-gated neckline, dart and closure refresh and the
    ''' arm-shape refresh used by EnableInitialActivewearStyleSettings.
    ''' </summary>
    Friend Sub SetActivewearBodiceStyles()
        Try

            Select Case udtStyleText.BodiceStyle
                Case "Classic", "Halter", "Bandeau"

                    ' Waistline button 2 is enabled for every listed bodice style except
                    ' Ballerina.
                    ULengthBtns(2).Enabled = True

                    If udtStyleText.UStyle = "Leotard" Then
                        LeotardLegCutBtns(5).Enabled = True
                        LeotardLegCutBtns(6).Enabled = True
                    End If

                Case "One Shoulder"

                    ULengthBtns(2).Enabled = True

                    ' One Shoulder and Ballerina withhold leotard leg cuts 5 and 6; a current leg
                    ' style above 4 falls back to 1 "Hip Cut". Example: LeotardLegStyle 6 becomes
                    ' 1, while 3 is kept.
                    If udtStyleText.UStyle = "Leotard" Then
                        LeotardLegCutBtns(5).Enabled = False
                        LeotardLegCutBtns(6).Enabled = False

                        If udtStyle.LeotardLegStyle > 4 Then
                            udtStyle.LeotardLegStyle = 1
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                        End If
                    End If

                    EnableHemShape(False)

                Case "Ballerina"
                    ULengthBtns(2).Enabled = False

                    ' With button 2 withheld, a current ULength of 2 drops to 0 "No Waistline"
                    ' rather than to 1.
                    If udtStyle.ULength = 2 Then
                        udtStyle.ULength = 0
                        udtStyleText.ULength = "No Waistline"
                        ULengthBtns(udtStyle.ULength).Checked = True
                    End If

                    If udtStyleText.UStyle = "Leotard" Then
                        LeotardLegCutBtns(5).Enabled = False
                        LeotardLegCutBtns(6).Enabled = False

                        If udtStyle.LeotardLegStyle > 4 Then
                            udtStyle.LeotardLegStyle = 1
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                        End If
                    End If

                    EnableHemShape(False)

                Case "Spaghetti Strap"
                    ULengthBtns(2).Enabled = True

                    If udtStyleText.UStyle = "Leotard" Then
                        LeotardLegCutBtns(5).Enabled = True
                        LeotardLegCutBtns(6).Enabled = True
                    End If

                Case "Raglan"
                    ULengthBtns(2).Enabled = True
                    If udtStyleText.UStyle = "Leotard" Then
                        LeotardLegCutBtns(5).Enabled = True
                        LeotardLegCutBtns(6).Enabled = True
                    End If

            End Select

            ' Unlisted bodice labels skip the Select above and come straight to this refresh.
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If

            If gbSetBackNeck = False Then
                EnableBackNecklinesByStyle()
            End If

            If gbSetFrontDarts = False Then
                EnableFrontDartsByStyle()
            End If
            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If

            If gbSetFrontClosure = False Then
                EnableClosuresByStyle()
            End If

            EnableArmShapeByStyle()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Applies a waistline (ULength) change for the current upper style. Raise-waist, gusset and
    ''' casing are first cleared for every style, and then only what the style and length allow is
    ''' re-opened, so anything not re-enabled below stays off.
    ''' </summary>
    Friend Sub SetActivewearBodiceLength()
        Try

            cmbRaiseWaist.Enabled = False
            chkPantGusset.Enabled = False
            chkPantGusset.Checked = False
            udtStyle.PantGusset = False
            chkCasing.Enabled = False
            chkCasing.Checked = False
            udtStyle.Casing = False

            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Tank"
                    ' Without a waistline the top keeps hem controls, sheath lengths and casing.
                    ' Waistline 1 or 2 adds a skirt, drops hem shape, CB shape and sheath lengths,
                    ' withholds "No Skirt" (button 0) and forces lower style 1 "Classic".
                    ' Waistline 2 also drops hemline sweep and opens raise-waist.
                    Select Case udtStyle.ULength
                        Case 0
                            EnableLeotardSkirt(False)
                            EnableHemlineSweep(True)
                            EnableHemShape(True)
                            EnableCbShape(True)
                            EnableSheathLengthOptions(True)
                            EnableSkirtLengthOptions(False)
                            chkCasing.Enabled = True

                        Case 1
                            EnableLeotardSkirt(True)
                            EnableHemlineSweep(True)
                            EnableHemShape(False)
                            EnableCbShape(False)
                            EnableSheathLengthOptions(False)
                            EnableSkirtLengthOptions(True)

                            SkirtBtns(0).Enabled = False

                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            SkirtBtns(udtStyle.LStyle).Checked = True

                        Case 2
                            EnableLeotardSkirt(True)
                            EnableHemlineSweep(False)
                            EnableHemShape(False)
                            EnableCbShape(False)
                            EnableSheathLengthOptions(False)
                            EnableSkirtLengthOptions(True)
                            cmbRaiseWaist.Enabled = True

                            SkirtBtns(0).Enabled = False

                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            SkirtBtns(udtStyle.LStyle).Checked = True

                    End Select

                ' Bodysuit never gets hemline sweep, skirt, panty, hem shape or CB shape here.
                ' Pant styles follow the same waistline-and-dart rule as in
                ' EnableInitialActivewearStyleSettings, and the gusset cleared above is not
                ' re-enabled.
                Case "Bodysuit"
                    EnableHemlineSweep(False)
                    EnableLeotardSkirt(False)
                    EnablePantyStyle(False)
                    EnableHemShape(False)
                    EnableCbShape(False)

                    Select Case udtStyle.ULength
                        Case 0
                            If (udtStyle.FDarts > 0) Or (udtStyle.BDarts > 0) Then
                                EnableActivewearPantStyles(False)
                            Else
                                EnableActivewearPantStyles(True)
                                PantStyleBtns(2).Enabled = False
                                PantStyleBtns(5).Enabled = False
                            End If
                        Case Else
                            EnableActivewearPantStyles(True)
                    End Select

                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Classic"

                    PantStyleBtns(udtStyle.LStyle).Checked = True

                    If udtStyle.ULength = 2 Then
                        cmbRaiseWaist.Enabled = True
                    End If

                    If udtStyleText.LStyle = "Classic" Then

                        HemBtns(0).Enabled = True
                        HemBtns(1).Enabled = True
                    End If

                ' Leotard with no waistline gets no skirt or panty. Waistline 1 or 2 opens both
                ' and, unlike the tops above, keeps "No Skirt" (button 0) available. Only
                ' waistline 2 opens raise-waist.
                Case "Leotard"
                    EnableHemlineSweep(False)
                    EnableCbShape(False)
                    EnableHemShape(False)
                    EnableSkirtLengthOptions(False)

                    Select Case udtStyle.ULength

                        Case 0
                            EnableLeotardSkirt(False)
                            EnablePantyStyle(False)
                        Case 1
                            EnableLeotardSkirt(True)
                            EnablePantyStyle(True)
                            SkirtBtns(0).Enabled = True
                        Case 2
                            EnableLeotardSkirt(True)
                            EnablePantyStyle(True)
                            SkirtBtns(0).Enabled = True
                            cmbRaiseWaist.Enabled = True
                    End Select
            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' "No Skirt" offers the panty style and no skirt lengths. Any other skirt hides the panty
    ''' style, reapplies the length table from EnableInitialActivewearStyleSettings, and allows
    ''' hemline treatments only for lower style 1 or 2.
    ''' </summary>
    Friend Sub EnableActivewearSkirtStyles()
        Select Case udtStyleText.LStyle
            Case "No Skirt"

                EnableSkirtLengthOptions(False)
                EnablePantyStyle(True)

            Case Else
                Select Case udtStyleText.UStyle
                    Case "Sports Top", "Yoga Top", "Leotard", "Bike Shirt"
                        EnableSheathLengthOptions(False)
                        EnablePantLengthOptions(False)
                        EnableSkirtLengthOptions(False)

                    Case "Bodysuit"
                        EnableSheathLengthOptions(False)
                        EnablePantLengthOptions(True)
                        EnableSkirtLengthOptions(False)

                    Case Else
                        EnableLengthOptions(True)
                End Select

                EnablePantyStyle(False)

                Select Case udtStyle.LStyle
                    Case 1, 2
                        EnableHemlineTreatments(True)
                    Case Else
                        EnableHemlineTreatments(False)
                End Select

        End Select
    End Sub
    ''' <summary>
    ''' Sets the baseline for activewear. When no saved style is loading, it resets neckline, dart,
    ''' closure, collar and sleeve options and sets default choices. In every case it then enables
    ''' the general bodice measurements and disables the pant-only ones, leaving later routines to
    ''' narrow or widen the set.
    ''' </summary>
    Friend Sub EnableActivewearStyleSettings()
        Try

            If gbLoadStyle = False Then
                ResetStyleName(True)
                ResetFrontNecklineOption()
                ResetBackNecklineOption()
                ResetFrontDartOption()
                ResetBackDartOption()
                ResetFrontClosureOption()
                ResetCollarOption()
                ResetSleeveOption()

                ' Each default writes the index and its label and checks the button at that index:
                ' sweep 1 "Straight", waist fit 1 "Fitted", lower darts 0 "None", waistline 0 "No
                ' Waistline".
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                WaistFitBtns(udtStyle.WaistFit).Checked = True

                chkCasing.Checked = False
                udtStyle.Casing = False
                chkPantGusset.Checked = False
                udtStyle.PantGusset = False

                udtSetting.PantHemMove = udtDefault.PantHemMove
                ' The shown value is the setting times dUnits, rounded to one decimal. Example: a
                ' default of 1.25 with dUnits 2 shows "2.5", while udtSetting keeps 1.25.
                cmbPantHemMove.Text = System.Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, 1).ToString

                udtSetting.ShoulderLength = 0
                cmbShoulderLength.Text = 0

                udtStyle.LDarts = 0
                udtStyleText.LDarts = "None"
                LDartBtns(udtStyle.LDarts).Checked = True

                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                ULengthBtns(udtStyle.ULength).Checked = True

                EnableNeckShape()

            End If

            ' These Enabled changes also run while a saved style is loading, so a loaded style
            ' starts from the same control set.
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = True
            cmbHipEase.Enabled = True
            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbSideArmPoint.Enabled = True
            cmbSideWaistPoint.Enabled = True
            cmbSideHipPoint.Enabled = True

            cmbLength.Enabled = True
            cmbPantLength.Enabled = False
            cmbSkirtLength.Enabled = False
            cmbFlare.Enabled = True
            cmbPantFlare.Enabled = False
            cmbArmhole.Enabled = True
            cmbButton.Enabled = True
            cmbDartOverride.Enabled = True

            cmbShoulderPoint.Enabled = True
            cmbShoulderLength.Enabled = True
            cmbShoulderHeight.Enabled = True
            cmbHipDepth.Enabled = True
            cmbCfExtension.Enabled = True
            cmbCbExtension.Enabled = True
            cmbLPocketHeight.Enabled = True
            cmbLPocketHeight.Enabled = True
            chkCasing.Enabled = True

            ' Lower dart buttons 0 and 1 and the pant measurement controls start disabled; the
            ' Bodysuit, pant style and leotard leg routines turn on the ones that apply.
            LDartBtns(0).Enabled = False
            LDartBtns(1).Enabled = False
            cmbCrotchEase.Enabled = False
            cmbCrotchWidth.Enabled = False
            cmbPantLength.Enabled = False
            cmbPantHemMove.Enabled = False
            cmbPantFlare.Enabled = False
            cmbKneeWidth.Enabled = False
            cmbKneeDepth.Enabled = False
            cmbHemCir.Enabled = False
            chkCrotchPanel.Enabled = False

            cmbFCrotchExt.Enabled = False
            cmbBCrotchExt.Enabled = False
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles a leotard leg cut change. Leg styles 5 and 6 remove crotch width, crotch panel and
    ''' lower darts, resetting darts to 0 "None". Other leg styles open crotch width and panel, and
    ''' open lower darts only when there is a waistline.
    ''' </summary>
    Friend Sub SetActivewearLeotardLegStyleOptions()
        Select Case udtStyle.LeotardLegStyle
            Case 5, 6

                cmbCrotchWidth.Enabled = False
                chkCrotchPanel.Enabled = False
                udtStyle.CrotchPanel = False

                LDartBtns(0).Enabled = False
                LDartBtns(1).Enabled = False
                LDartBtns(2).Enabled = False
                udtStyle.LDarts = 0
                udtStyleText.LDarts = "None"
                LDartBtns(udtStyle.LDarts).Checked = True

            Case Else
                cmbCrotchWidth.Enabled = True
                chkCrotchPanel.Enabled = True
                ' Example: leg style 2 with ULength 0 disables dart buttons 0 to 2 and forces
                ' LDarts 0; the same leg style with ULength 1 enables them and keeps the current
                ' dart choice.
                Select Case udtStyle.ULength
                    Case 1, 2
                        LDartBtns(0).Enabled = True
                        LDartBtns(1).Enabled = True
                        LDartBtns(2).Enabled = True
                    Case Else
                        LDartBtns(0).Enabled = False
                        LDartBtns(1).Enabled = False
                        LDartBtns(2).Enabled = False
                        udtStyle.LDarts = 0
                        udtStyleText.LDarts = "None"
                        LDartBtns(udtStyle.LDarts).Checked = True
                End Select
        End Select

    End Sub

End Module
