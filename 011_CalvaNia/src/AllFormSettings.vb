' Drives which pattern-style controls on the form are enabled and keeps the chosen style in step
' with them, keyed on the garment type in giGarmentType and the selected style in udtStyle
' (numeric codes) and udtStyleText (display names). Most procedures follow one pattern: set
' Enabled on an indexed button array or combo box, and when a group is turned off while
' gbLoadStyle is False, move the selection to a default by updating the code, the text and the
' checked button together. gbLoadStyle therefore lets a loaded style keep its values while control
' states are still recalculated. Procedures call one another in chains: train settings drive hem
' treatment, hem shape, closures and pleats, and yoke settings re-derive darts and necklines
' unless a gbSet flag is set. Settings held in udtSetting are shown in combo boxes multiplied by
' udtGlobal.dUnits, and errors are reported with the failing method's name through GeneralError or
' GeneralErrorNoDialog.
Imports System.Reflection

Module AllFormSettings

    ''' <summary>
    ''' Prepares the bodice settings in two phases. Unless a style is loading, it resets the style
    ''' name, necklines, darts, closures, collar and sleeve to their defaults, and for garments
    ''' other than MENS_PANT it also resets the hemline sweep to Straight. It then enables a broad
    ''' set of fit, neck, shoulder, dart and length combo boxes and switches off the flare and
    ''' yoke-gather boxes. The garment-type and closure rules come last, so they override that
    ''' baseline. Any exception is reported through GeneralError with this method's name.
    ''' </summary>
    Friend Sub EnableUpperStyleSettings()
        Dim StrName As String

        Try
            'The following blocks the defaulting of the global settings each time the
            'Bodice button is selected to make changes, such as waist shape.
            If Not gbLoadStyle Then
                ResetStyleName(True)
                ResetFrontNecklineOption()
                ResetBackNecklineOption()
                ResetFrontDartOption()
                ResetBackDartOption()
                ResetFrontClosureOption()
                ResetBackClosureOption()
                ResetCollarOption()
                ResetSleeveOption()
                ' The stored code, its display text and the checked button are updated together so
                ' the three agree. HemSweepBtns is indexed by the sweep value itself, so the
                ' Straight value must be a valid index into that array.
                If giGarmentType <> MENS_PANT Then
                    udtStyle.HemlineSweep = enumHemlineSweep.Straight
                    udtStyleText.HemlineSweep = "Straight"
                    ' Jumpsuits have no hemline sweep buttons.
                    If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If
            End If

            ' gbFlareCf is cleared on every call. EnableInitialStyleSettings sets it again only
            ' for the Belted style, so when both run this one has to come first for the flag to
            ' survive.
            gbFlareCf = False
            ' Only kimono style buttons 1 and 2 are disabled; a button at index 0, if present,
            ' keeps its state.
            KimonoStyleBtns(1).Enabled = False
            KimonoStyleBtns(2).Enabled = False
            ' This is the baseline: nearly every bodice measurement box is enabled here. The
            ' garment-type checks below, EnableInitialStyleSettings and the yoke procedures then
            ' switch individual boxes off or on for particular styles.
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = True
            cmbHipEase.Enabled = True
            cmbFNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbNeckSplit.Enabled = True
            cmbSideArmPoint.Enabled = True
            cmbSideWaistPoint.Enabled = True
            cmbSideHipPoint.Enabled = True
            cmbLength.Enabled = True
            ' Flare and flare depth start disabled. EnableHemlineSweep enables both again only
            ' when the hemline sweep code is 2.
            cmbFlare.Enabled = False
            cmbFlareDepth.Enabled = False
            ' Yoke gathers start disabled. The yoke procedures re-enable the box when a yoke is
            ' on, and EnableInitialStyleSettings re-enables it for the Inset Yoke style.
            cmbYokeGathers.Enabled = False
            cmbArmhole.Enabled = True
            cmbShoulderHeight.Enabled = True
            cmbShoulderLength.Enabled = True
            cmbShoulderPoint.Enabled = True
            cmbHipDepth.Enabled = True
            cmbCfExtension.Enabled = True
            cmbCbExtension.Enabled = True
            cmbDartOverride.Enabled = True
            cmbBShoulderDartLen.Enabled = True
            cmbShoulderDartPos.Enabled = True
            cmbDartPtVert.Enabled = True
            cmbDartPtHorz.Enabled = True
            cmbFLDartLength.Enabled = True
            cmbBLDartLength.Enabled = True
            cmbFUDartLength.Enabled = True
            cmbBUDartLength.Enabled = True
            cmbLPocketHeight.Enabled = True
            cmbLPocketHeight.Enabled = True

            ' For DRESS the centre-front and centre-back waist depth boxes and the raise-waistline
            ' box are disabled. EnableFrontDressWaistStyles, EnableBackDressWaistStyles and
            ' EnableDressWaistLengths decide them later.
            If giGarmentType = DRESS Then
                cmbCfWaistDepth.Enabled = False
                cmbCbWaistDepth.Enabled = False
                cmbRaiseWaistline.Enabled = False
            End If
            ' MENS_PANT gets the crotch ease box and loses the raise-waistline and pant flare
            ' boxes.
            If giGarmentType = MENS_PANT Then
                cmbRaiseWaistline.Enabled = False
                cmbPantFlare.Enabled = False
                cmbCrotchEase.Enabled = True
            End If

            ' For NURSING_TOP the facings and hem width boxes are not touched at all, so they keep
            ' whatever state an earlier call left.
            If giGarmentType <> NURSING_TOP Then
                cmbFacings.Enabled = True
            End If
            If giGarmentType <> NURSING_TOP Then
                cmbHemWidth.Enabled = True
            End If
            ' Jumpsuits have no kick pleat or pleat width boxes.
            If Not giGarmentType = MENS_PANT And cmbKickPleat IsNot Nothing Then
                cmbKickPleat.Enabled = False
            End If
            If Not giGarmentType = MENS_PANT And cmbPleatWidth IsNot Nothing Then
                cmbPleatWidth.Enabled = False
            End If
            If giGarmentType = LADIES_PANT Or giGarmentType = KIDS_PANT Then
                cmbBeltWidth.Enabled = False
            End If

            ' The button box is enabled only for upper closure codes 1, 2 and 8. For example, the
            ' corset styles set UClosure to 0 (Cut On Fold), so a later call here disables the
            ' button box for them.
            Select Case udtStyle.UClosure
                Case 1, 2, 8
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            ' For the two pant types, both belt checkboxes and the matching stored flags are
            ' cleared together, so the form and udtStyle agree about belts.
            Select Case giGarmentType
                Case LADIES_PANT, KIDS_PANT
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
            End Select
        Catch ex As Exception
            ' The method name is read by reflection at run time, so the error report keeps the
            ' correct name if the method is renamed.
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies per-style overrides on top of the baseline from EnableUpperStyleSettings, keyed on
    ''' the style's display name in udtStyleText.UStyle. The checks are a series of independent
    ''' Select Case blocks, so one style can match several of them. Bolero, for example, disables
    ''' the length box, turns off the length options and disables the kick pleat box. Any assignment
    ''' that is not inside a Not gbLoadStyle test happens even while a saved style is loading.
    ''' </summary>
    Friend Sub EnableInitialStyleSettings()
        Try
            ' Both pant types get the same treatment: peplum styles and belt controls are disabled
            ' and both belt flags are cleared. Because this block runs first, the Peplum block
            ' below can enable peplum styles again for a pant garment.
            Select Case giGarmentType
                Case LADIES_PANT
                    EnablePeplumStyles(False)
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
                Case KIDS_PANT
                    EnablePeplumStyles(False)
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
            End Select

            ' gbLengthChanged is set for these styles even while loading, but the finished length
            ' is changed only when not loading. Bustier and Victorian change it only for
            ' LADIES_PANT, passing 4 and 3 instead of 2.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Box", "Jeans", "Motorcycle"
                    gbLengthChanged = True
                    If Not gbLoadStyle Then ChangeFinishedSheathLength(2)
                Case "Bustier"
                    gbLengthChanged = True
                    If Not gbLoadStyle And giGarmentType = LADIES_PANT Then ChangeFinishedSheathLength(4)
                Case "Victorian"
                    gbLengthChanged = True
                    If Not gbLoadStyle And giGarmentType = LADIES_PANT Then ChangeFinishedSheathLength(3)
            End Select

            ' These styles have the length box disabled.
            Select Case udtStyleText.UStyle
                Case "Tie Front", "Bolero Vest", "Shrug", "Bolero", "Crop Top", "Waistband", _
                        "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                    cmbLength.Enabled = False
            End Select

            ' These styles also lose the length option buttons through EnableLengthOptions.
            Select Case udtStyleText.UStyle
                Case "Box", "Jeans", "Motorcycle", "Bolero", "Capelet", "Shrug"
                    EnableLengthOptions(False)
            End Select

            ' Yoked Swing forces a gathered yoke with a back yoke depth of 3. EnableYokes skips
            ' its reset to a straight yoke for this one style, so the gathered choice survives a
            ' later call there.
            Select Case udtStyleText.UStyle
                Case "Yoked Swing"
                    udtStyle.YokeStyle = GATHERED
                    udtSetting.BYokeDepth = 3
                Case "Peplum"
                    EnablePeplumStyles(True)
                    udtSetting.RaiseWaist = 0
            End Select

            ' Corsets, Bustier and Victorian lose the facings and hem width boxes that
            ' EnableUpperStyleSettings enabled.
            Select Case udtStyleText.UStyle
                Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier", "Victorian"
                    cmbFacings.Enabled = False
                    cmbHemWidth.Enabled = False
            End Select

            ' Every corset sets the upper closure to code 0 (Cut On Fold) and the back closure to
            ' the centre-back zipper, and checks the matching buttons, even while a style is
            ' loading. The measurement defaults that would overwrite loaded values sit inside the
            ' Not gbLoadStyle tests.
            Select Case udtStyleText.UStyle
                Case "Corset 1", "Corset 2"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = CBZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtSetting.FNeckDepth = 5
                    ' Settings are kept in base units and shown multiplied by udtGlobal.dUnits,
                    ' rounded to udtGlobal.RoundUnits decimals. With a factor of 2.5 and one
                    ' decimal, a depth of 5 shows as 12.5.
                    cmbFNeckDepth.Text = Math.Round(CDbl(udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                    udtSetting.StrapWidth = 0.5
                    cmbDartOverride.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        ' Front length is two thirds of the centre-front measurement, rounded by
                        ' CInt to the nearest whole number, with halves going to even. A Cf of 15
                        ' gives 10.05, stored as 10; a Cf of 16 gives 10.72, stored as 11.
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        udtSetting.CfWaistDepth = 3
                        ' The waist depth text uses CInt rather than Math.Round, so it always
                        ' shows a whole number. With a factor of 2.5, 3 × 2.5 = 7.5 and shows as
                        ' 8.
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString()
                        udtSetting.ChestEase = 0
                        ' Ease is displayed with CDbl and no rounding, so zero ease shows as 0.
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                    End If
                ' Corset 3 fixes the armhole, the neckline codes and one torso dart on each side,
                ' regardless of loading. Front neck depth is first set to 0. When not loading, the
                ' inner block sets it to 5 and fills the boxes, so a loading style ends with 0 and
                ' a new one with 5.
                Case "Corset 3"
                    udtStyle.ArmholeType = 1
                    udtStyle.FNeckline = 1
                    udtStyle.BNeckline = 6
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = CBZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    udtSetting.FNeckDepth = 0
                    udtSetting.BNeckDepth = 7
                    udtSetting.NeckWidth = 4
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtSetting.FNeckDepth = 5
                        cmbFNeckDepth.Text = Math.Round(CDbl(udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.BNeckDepth = 7
                        cmbBNeckDepth.Text = Math.Round(CDbl(udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.NeckWidth = 4
                        cmbNeckWidth.Text = Math.Round(CDbl(udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.CfWaistDepth = 5
                        cmbCfWaistDepth.Text = CDbl(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString()
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                    End If
                ' Corset 4 leaves the neckline as it is. When not loading it sets a centre-front
                ' waist depth of 3, a front length of two thirds of Cf and zero ease, as Corset 1
                ' and 2 do.
                Case "Corset 4"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = CBZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString()
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                    End If
                ' Corset 5 sets a scoop front neckline, code 2, which EnableNeckShape counts as a
                ' neckline with an adjustable shape. When not loading it also sets front dart code
                ' 9, which makes EnableHemShape disable hem shapes 8 and 9.
                Case "Corset 5"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = CBZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyleText.FNeckline = "Scoop Neck"
                    udtStyle.FNeckline = 2
                    udtStyle.BNeckline = 2
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtStyle.FDarts = 9
                        udtSetting.FNeckDepth = 4
                        cmbFNeckDepth.Text = Math.Round(CDbl(udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.NeckWidth = 1
                        cmbNeckWidth.Text = Math.Round(CDbl(udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.BNeckDepth = 5
                        cmbBNeckDepth.Text = Math.Round(CDbl(udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                    End If
                ' Corset 6 is the only corset that also enables the centre-back waist depth box.
                ' When not loading, it sets both waist depths to 3 base units.
                Case "Corset 6"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "Cut On Fold"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = CBZIPPER
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    cmbDartOverride.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtSetting.StrapWidth = 0.5
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                        udtSetting.CfLength = CInt(udtMeas.Cf * 0.67)
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString()
                        udtSetting.CbWaistDepth = 3
                        cmbCbWaistDepth.Text = CInt(udtSetting.CbWaistDepth * udtGlobal.dUnits).ToString()
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = CDbl(udtSetting.ChestEase * udtGlobal.dUnits).ToString()
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = CDbl(udtSetting.WaistEase * udtGlobal.dUnits).ToString()
                    End If
            End Select
            ' This block runs after the per-corset settings, so Corset 1 and Corset 2 end with a
            ' strap width of 0.25 even though their own branch set 0.5.
            Select Case udtStyleText.UStyle
                Case "Corset 1", "Corset 2", "Corset 3", "Corset 4"
                    cmbCfWaistDepth.Enabled = True
                    udtSetting.StrapWidth = 0.25
            End Select

            ' Corset 6 gets a strap width of 0.5 here whether or not a style is loading, unlike
            ' the assignment inside its branch above.
            Select Case udtStyleText.UStyle
                Case "Corset 6"
                    udtSetting.StrapWidth = 0.5
                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
            End Select

            ' Yoked hands off to EnableYokesByStyle. Strapless turns on the styleline buttons, and
            ' that call also decides the front neck depth box from the current styleline.
            Select Case udtStyleText.UStyle
                Case "Yoked"
                    Call EnableYokesByStyle()
                Case "Strapless"
                    Call EnableStylelines(True)
            End Select

            ' The styles listed here have the kick pleat box disabled.
            Select Case udtStyleText.UStyle
                Case "Box", "Jeans", "Shrug", "Motorcycle", "Capelet", "Layered Cape", _
                     "Poncho", "Petal Capelet", "Evening Cloak", "Deco Cape", _
                      "Pleated Capelet", "Wench Cape", "Crossover Wrap", "Hoodie", "Hooded Wrap"
                    cmbKickPleat.Enabled = False
            End Select

            Select Case udtStyleText.UStyle
                ' Chemise always ends at sheath length option 6 with its button checked, even
                ' while loading, and it loses the chest ease box.
                Case "Chemise"
                    'For the Chemise, set the option to Floor length.
                    EnableLengthOptions(False)
                    udtStyle.SheathLenOption = 6
                    udtStyleText.SheathLenOption = "Floor"
                    SheathLengthBtns(udtStyle.SheathLenOption).Checked = True
                    cmbChestEase.Enabled = False
                Case "Kimono Robe"
                    chkShoulderPlacket.Enabled = False
                ' Dress Shirt allows only the back yoke depth; EnableYokes applies the same rule
                ' to the back depth box when it runs.
                Case "Dress Shirt"
                    cmbBYokeDepth.Enabled = True
                    cmbFYokeDepth.Enabled = False
                Case "Inset Yoke"
                    cmbYokeGathers.Enabled = True
            End Select

            ' Within this module gbFlareCf is set to True only here, and EnableUpperStyleSettings
            ' clears it.
            If udtStyleText.UStyle = "Belted" Then
                gbFlareCf = True
            End If

        Catch ex As Exception
            Dim StrName As String
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the five upper length buttons and keeps the length choice valid. The buttons and
    ''' the forced choices change only when no style is loading, while the raise-waistline and
    ''' blousing boxes below are set on every call. When lengths are disabled, DRESS falls back to
    ''' Waist Length (code 1) and MENS_PANT falls back to No Waistline (code 0).
    ''' </summary>
    Friend Sub EnableDressWaistLengths(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try

            If Not gbLoadStyle Then
                ULengthBtns(0).Enabled = bEnabled
                ULengthBtns(1).Enabled = bEnabled
                ULengthBtns(2).Enabled = bEnabled
                ULengthBtns(3).Enabled = bEnabled
                ULengthBtns(4).Enabled = bEnabled

                Select Case giGarmentType
                    Case DRESS
                        If bEnabled = False And Not gbLoadStyle Then
                            If Not udtStyle.ULength = 1 Then
                                udtStyle.ULength = 1
                                udtStyleText.ULength = "Waist Length"
                                ULengthBtns(udtStyle.ULength).Checked = True
                            End If
                        End If
                        ' A Yoked dress cannot use length 2 even when lengths are enabled. Midriff
                        ' styles and button 2 are turned off, and a current length of 2 moves to
                        ' 1.
                        Select Case udtStyleText.UStyle
                            Case "Yoked"
                                Call EnableMidriffStyles(False)
                                ULengthBtns(2).Enabled = False
                                If udtStyle.ULength = 2 Then
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                                End If
                        End Select
                    Case MENS_PANT
                        If bEnabled = False And Not gbLoadStyle Then
                            If Not udtStyle.ULength = 0 Then
                                udtStyle.ULength = 0
                                udtStyleText.ULength = "No Waistline"
                                ULengthBtns(udtStyle.ULength).Checked = True
                            End If
                        End If
                End Select

            End If

            ' Blousing belongs to length 1 only. For any other length, the raise-waistline box is
            ' enabled and blousing is forced to 0 in both the setting and its box. For example,
            ' after the Yoked rule moves length 2 to 1, blousing becomes available and
            ' raise-waistline is disabled.
            Select Case udtStyle.ULength
                Case 1

                    cmbRaiseWaistline.Enabled = False
                    cmbBlousing.Enabled = True
                Case Else

                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"

            End Select
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the dress skirt buttons from index 1 up, skipping empty slots. Index 0
    ''' is never touched, and an empty collection makes the loop run zero times.
    ''' </summary>
    Friend Sub EnableDressSkirts(ByVal bEnabled As Boolean)
        Dim iNum As Integer = 0
        Dim StrName As String

        Try
            For iNum = 1 To DressSkirtBtns.Count - 1
                If Not DressSkirtBtns(iNum) Is Nothing Then
                    DressSkirtBtns(iNum).Enabled = bEnabled
                End If
            Next
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets peplum buttons 1 to 10 and the belt controls to the same state. It does not clear the
    ''' current peplum or belt choices; EnableInitialStyleSettings clears the belt flags itself.
    ''' Errors go to GeneralErrorNoDialog rather than GeneralError.
    ''' </summary>
    Friend Sub EnablePeplumStyles(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try

            PeplumBtns(1).Enabled = bEnabled
            PeplumBtns(2).Enabled = bEnabled
            PeplumBtns(3).Enabled = bEnabled
            PeplumBtns(4).Enabled = bEnabled
            PeplumBtns(5).Enabled = bEnabled
            PeplumBtns(6).Enabled = bEnabled
            PeplumBtns(7).Enabled = bEnabled
            PeplumBtns(8).Enabled = bEnabled
            PeplumBtns(9).Enabled = bEnabled
            PeplumBtns(10).Enabled = bEnabled
            chkBeltBack.Enabled = bEnabled
            chkBeltFront.Enabled = bEnabled
            cmbBeltWidth.Enabled = bEnabled
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the two centre-back style buttons. When they are turned off outside loading, a
    ''' Shaped back reverts to Straight (code 1). The test reads the display text, so it depends on
    ''' udtStyleText.CbBackStyle holding exactly Shaped.
    ''' </summary>
    Friend Sub EnableCbShape(ByVal bEnabled As Boolean)

        CbStyleBtns(1).Enabled = bEnabled
        CbStyleBtns(2).Enabled = bEnabled

        If bEnabled = False And Not gbLoadStyle Then
            If udtStyleText.CbBackStyle = "Shaped" Then
                udtStyle.CbBackStyle = 1
                udtStyleText.CbBackStyle = "Straight"
                CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles styleline buttons 1 to 4. When enabling, styleline codes 1 and 4 disable the front
    ''' neck depth box, and codes 2 and 3 enable it. Disabling, or any other code, leaves that box
    ''' as it was.
    ''' </summary>
    Friend Sub EnableStylelines(ByVal bEnabled As Boolean)

        StylelineBtns(1).Enabled = bEnabled
        StylelineBtns(2).Enabled = bEnabled
        StylelineBtns(3).Enabled = bEnabled
        StylelineBtns(4).Enabled = bEnabled

        If bEnabled Then
            Select Case udtStyle.Styleline
                Case 1, 4
                    cmbFNeckDepth.Enabled = False
                Case 2, 3
                    cmbFNeckDepth.Enabled = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Decides which hem shapes are allowed. Pant and garter garments with front dart code 3 or 16
    ''' are forced to disabled, except for the Criss Cross style. MENS_PANT leaves the method with
    ''' nothing changed. This first check sits outside the Try block.
    ''' </summary>
    Friend Sub EnableHemShape(ByVal bEnabled As Boolean)
        Dim iNum As Integer = 1

        Select Case giGarmentType
            Case LADIES_PANT, KIDS_PANT, GARTER
                If Not udtStyleText.UStyle = "Criss Cross" Then
                    If udtStyle.FDarts = 3 Or udtStyle.FDarts = 16 Then
                        bEnabled = False
                    End If
                End If
            Case MENS_PANT
                Exit Sub
        End Select

        Try
            ' The master switch comes first. The rules below can only turn individual shapes off
            ' again, and any rule that removes the current shape moves it to LINEAR, shown as
            ' Straight.
            For iNum = 1 To HemShapeBtns.Count - 1
                If Not HemShapeBtns(iNum) Is Nothing Then
                    HemShapeBtns(iNum).Enabled = bEnabled
                End If
            Next

            ' A dress at upper length 4 cannot use hem shape 8.
            Select Case giGarmentType
                Case DRESS
                    If udtStyle.ULength = 4 Then
                        HemShapeBtns(8).Enabled = False
                        Select Case udtStyle.HemShape
                            Case 8
                                udtStyle.HemShape = LINEAR
                                udtStyleText.HemShape = "Straight"
                                HemShapeBtns(udtStyle.HemShape).Checked = True
                        End Select

                    End If
            End Select

            ' Example: front dart code 9, as Corset 5 sets, together with hem shape 9 disables
            ' buttons 8 and 9 and moves the shape to LINEAR. Back dart codes 5 to 8 and front
            ' neckline codes 21 and 40 apply the same rule, while necklines 13 and 14 remove only
            ' shape 6.
            Select Case udtStyle.FDarts
                Case 8, 9, 12, 13
                    HemShapeBtns(9).Enabled = False
                    HemShapeBtns(8).Enabled = False
                    Select Case udtStyle.HemShape
                        Case 8, 9
                            udtStyle.HemShape = LINEAR
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select

            Select Case udtStyle.BDarts
                Case 5, 6, 7, 8
                    HemShapeBtns(9).Enabled = False
                    HemShapeBtns(8).Enabled = False
                    Select Case udtStyle.HemShape
                        Case 8, 9
                            udtStyle.HemShape = LINEAR
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select

            Select Case udtStyle.FNeckline
                Case 13, 14
                    HemShapeBtns(6).Enabled = False
                    Select Case udtStyle.HemShape
                        Case 6
                            udtStyle.HemShape = LINEAR
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
                Case 21, 40
                    HemShapeBtns(9).Enabled = False
                    HemShapeBtns(8).Enabled = False
                    Select Case udtStyle.HemShape
                        Case 8, 9
                            udtStyle.HemShape = LINEAR
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select

            ' The front hem depth box is enabled only for shapes 3, 4, 5, 7, 9 and 10, using the
            ' shape left by the rules above.
            Select Case udtStyle.HemShape
                Case 3, 4, 5, 7, 9, 10
                    cmbFHemDepth.Enabled = True
                Case Else
                    cmbFHemDepth.Enabled = False
            End Select

            ' When the whole group is off, including the forced case for pant darts above, a call
            ' outside loading resets the shape to LINEAR.
            If Not gbLoadStyle And bEnabled = False Then
                udtStyle.HemShape = LINEAR
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If
        Catch ex As Exception
            Dim StrName As String
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles every hem treatment button from index 0. When disabling outside loading, it sets the
    ''' treatment to 0 (None). All godet and ruffle controls are then switched off, and only those
    ''' that the current treatment uses are switched back on.
    ''' </summary>
    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)
        Dim iNum As Integer = 0
        Dim StrName As String

        Try
            For iNum = 0 To HemBtns.Count - 1
                If Not HemBtns(iNum) Is Nothing Then
                    HemBtns(iNum).Enabled = bEnabled
                End If
            Next

            If bEnabled = False And Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            ' Treatment 6 enables the godet buttons and sizes; 1 enables ruffle width and gathers;
            ' 2, 3 and 7 to 10 enable ruffle width only. After a disable resets the treatment to
            ' 0, none of them stay on.
            Select Case udtStyle.HemlineTreatment
                Case 6
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                Case 1
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                Case 2, 3, 7, 8, 9, 10
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the three waist fit buttons and the waist ease box together. iSelect is applied only
    ''' outside loading and only when it is FITTED, SEMIFITTED or UNFITTED; any other value keeps
    ''' the current fit.
    ''' </summary>
    Friend Sub EnableWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)
        WaistFitBtns(FITTED).Enabled = bEnabled
        WaistFitBtns(UNFITTED).Enabled = bEnabled
        WaistFitBtns(SEMIFITTED).Enabled = bEnabled
        cmbWaistEase.Enabled = bEnabled

        If Not gbLoadStyle Then
            Select Case iSelect
                Case FITTED
                    udtStyle.WaistFit = FITTED
                    udtStyleText.WaistFit = "Fitted"
                Case SEMIFITTED
                    udtStyle.WaistFit = SEMIFITTED
                    udtStyleText.WaistFit = "Semi-Fitted"
                Case UNFITTED
                    udtStyle.WaistFit = UNFITTED
                    udtStyleText.WaistFit = "Unfitted"
            End Select
        End If
        ' The checked button is refreshed even while loading, so a loaded fit is shown on the
        ' form. WaistFit must be a valid index into WaistFitBtns.
        WaistFitBtns(udtStyle.WaistFit).Checked = True
    End Sub
    ''' <summary>
    ''' Toggles hemline sweep buttons 1 to 3 for every garment except MENS_PANT, which is left
    ''' untouched. Disabling outside loading resets the sweep to STRAIGHT and turns off the flare
    ''' boxes, and a sweep code of 2 then turns both boxes on. With any other code and no reset, the
    ''' flare boxes keep their previous state.
    ''' </summary>
    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try
            If Not giGarmentType = MENS_PANT Then
                HemSweepBtns(1).Enabled = bEnabled
                HemSweepBtns(2).Enabled = bEnabled
                HemSweepBtns(3).Enabled = bEnabled

                If bEnabled = False And Not gbLoadStyle Then
                    udtStyle.HemlineSweep = STRAIGHT
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    cmbFlare.Enabled = False
                    cmbFlareDepth.Enabled = False
                End If
                If udtStyle.HemlineSweep = 2 Then
                    cmbFlare.Enabled = True
                    cmbFlareDepth.Enabled = True
                End If
            End If
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles skirt yoke buttons 1 to 7, and when disabling outside loading it resets the lower
    ''' yoke to STRAIGHT. The yoke depth box follows the lower style name, not bEnabled: Yoked,
    ''' Tiered, Chevron and Stretch Yoke enable it. Errors go to GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub EnableSkirtYokeStyles(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try

            SkirtYokeBtns(1).Enabled = bEnabled
            SkirtYokeBtns(2).Enabled = bEnabled
            SkirtYokeBtns(3).Enabled = bEnabled
            SkirtYokeBtns(4).Enabled = bEnabled
            SkirtYokeBtns(5).Enabled = bEnabled
            SkirtYokeBtns(6).Enabled = bEnabled
            SkirtYokeBtns(7).Enabled = bEnabled

            If Not gbLoadStyle And bEnabled = False Then
                udtStyle.LYoke = STRAIGHT
                udtStyleText.LYoke = "Straight"
                SkirtYokeBtns(udtStyle.LYoke).Checked = True
            End If

            Select Case udtStyleText.LStyle
                Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                    cmbLYokeDepth.Enabled = True
                Case Else
                    cmbLYokeDepth.Enabled = False
            End Select

        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles wrap shape buttons 1 to 6. The Gored lower style always loses shape 6, while for
    ''' other styles the Else branch repeats the master setting. Disabling outside loading resets
    ''' the wrap shape to STRAIGHT.
    ''' </summary>
    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)

        WrapShapeBtns(1).Enabled = bEnabled
        WrapShapeBtns(2).Enabled = bEnabled
        WrapShapeBtns(3).Enabled = bEnabled
        WrapShapeBtns(4).Enabled = bEnabled
        WrapShapeBtns(5).Enabled = bEnabled
        WrapShapeBtns(6).Enabled = bEnabled

        Select Case udtStyleText.LStyle
            Case "Gored"
                WrapShapeBtns(6).Enabled = False
            Case Else
                WrapShapeBtns(6).Enabled = bEnabled
        End Select

        If bEnabled = False And Not gbLoadStyle Then
            udtStyle.SkirtWrapShape = STRAIGHT
            udtStyleText.SkirtWrapShape = "Straight"
            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Only DRESS and GARTER have train buttons, so for other garment types nothing changes.
    ''' Disabling outside loading resets the train to NO_TRAIN.
    ''' </summary>
    Friend Sub EnableTrainStyles(ByVal bEnabled As Boolean)
        Select Case giGarmentType
            Case DRESS, GARTER
                TrainStyleBtns(0).Enabled = bEnabled
                TrainStyleBtns(1).Enabled = bEnabled
                TrainStyleBtns(2).Enabled = bEnabled

                If Not gbLoadStyle And bEnabled = False Then
                    udtStyle.TrainStyle = NO_TRAIN
                    udtStyleText.TrainStyle = "No Train"
                    TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Reconfigures the form for the current train style, then re-evaluates pleats for the garment
    ''' type. With no train or an evening train, hem treatment and hem shape are re-derived from the
    ''' style unless gbSetHemTreatment or gbSetHemShape is set, and closures come from the skirt or
    ''' back closure rules. A bustle train instead disables hem treatment and hem shape, narrows the
    ''' closures and fixes the train waist and hemline.
    ''' </summary>
    Friend Sub EnableTrainStyleSettings()

        Select Case udtStyle.TrainStyle
            Case NO_TRAIN
                If Not gbSetHemTreatment Then EnableHemlineTreatmentByStyle()
                If Not gbSetHemShape Then EnableHemShapeByStyle()
                Select Case giGarmentType
                    Case SKIRT
                        EnableSkirtClosuresByStyle()
                    Case Else
                        EnableBackClosuresByStyle()
                End Select
                ' With no train, the train length box, the flare depth box and all train hem and
                ' waist buttons are off.
                cmbFlareDepth.Enabled = False
                cmbTrainLength.Enabled = False
                TrainHemBtns(TRAINHEM_CONSTANT).Enabled = False
                TrainHemBtns(TRAINHEM_CONTOURED).Enabled = False
                TrainHemBtns(TRAINHEM_SHAPED).Enabled = False
                TrainWaistBtns(TRAINWAIST_CONSTANT).Enabled = False
                TrainWaistBtns(TRAINWAIST_SHAPED).Enabled = False
                TrainWaistBtns(TRAINWAIST_CONSTSHAPED).Enabled = False
            Case BUSTLE_TRAIN
                ' Disabling both groups also resets them outside loading: the treatment goes to
                ' None and the hem shape to LINEAR.
                Call EnableHemTreatment(False)
                Call EnableHemShape(False)
                cmbFlareDepth.Enabled = True
                cmbTrainLength.Enabled = True
                TrainHemBtns(TRAINHEM_CONSTANT).Enabled = False
                TrainHemBtns(TRAINHEM_CONTOURED).Enabled = False
                TrainHemBtns(TRAINHEM_SHAPED).Enabled = False
                TrainWaistBtns(TRAINWAIST_CONSTANT).Enabled = False
                TrainWaistBtns(TRAINWAIST_SHAPED).Enabled = False
                TrainWaistBtns(TRAINWAIST_CONSTSHAPED).Enabled = False
                ' Dress and garter keep only No Closure and the centre-back zipper. All back
                ' closures are disabled, those two are re-enabled, and any other choice moves to
                ' No Closure. Other garments lose lower closure 4, which moves to 5 (Side Zipper).
                Select Case giGarmentType
                    Case DRESS, GARTER
                        EnableBackClosures(False)
                        BClosureBtns(NOCLOSURE).Enabled = True
                        BClosureBtns(CBZIPPER).Enabled = True
                        If Not udtStyle.BClosure = CBZIPPER Then
                            udtStyle.BClosure = NOCLOSURE
                            udtStyleText.BClosure = "No Closure"
                            BClosureBtns(udtStyle.BClosure).Checked = True
                        End If
                    Case Else
                        LClosureBtns(4).Enabled = False
                        If udtStyle.LClosure = 4 Then
                            udtStyle.LClosure = 5
                            udtStyleText.LClosure = "Side Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        End If
                End Select

                ' The train waist (1, Fitted) and the train hemline (constant, Straight) are fixed
                ' for a bustle regardless of gbLoadStyle.
                udtStyle.TrainWaist = 1
                udtStyleText.TrainWaist = "Fitted"
                TrainWaistBtns(udtStyle.TrainWaist).Checked = True
                udtStyle.TrainHemline = TRAINHEM_CONSTANT
                udtStyleText.TrainHemline = "Straight"
                TrainHemBtns(udtStyle.TrainHemline).Checked = True
            ' An evening train follows the no-train setup but enables the train length box and all
            ' train hem and waist buttons. It leaves the flare depth box as it was.
            Case EVENING_TRAIN
                If Not gbSetHemTreatment Then EnableHemlineTreatmentByStyle()
                If Not gbSetHemShape Then EnableHemShapeByStyle()
                Select Case giGarmentType
                    Case SKIRT
                        EnableSkirtClosuresByStyle()
                    Case Else
                        EnableBackClosuresByStyle()
                End Select
                cmbTrainLength.Enabled = True
                TrainHemBtns(TRAINHEM_CONSTANT).Enabled = True
                TrainHemBtns(TRAINHEM_CONTOURED).Enabled = True
                TrainHemBtns(TRAINHEM_SHAPED).Enabled = True
                TrainWaistBtns(TRAINWAIST_CONSTANT).Enabled = True
                TrainWaistBtns(TRAINWAIST_SHAPED).Enabled = True
                TrainWaistBtns(TRAINWAIST_CONSTSHAPED).Enabled = True
        End Select

        ' The pleat rules run after the train setup for DRESS, SKIRT and GARTER; other garment
        ' types skip them.
        Select Case giGarmentType
            Case DRESS
                Call EnableDressSkirtPleatsByStyle()
            Case SKIRT
                Call EnableSkirtPleatsByStyle()
            Case GARTER
                Call EnablePleatsByStyle()
        End Select

    End Sub
    ''' <summary>
    ''' Toggles the four midriff style buttons, and when disabling outside loading it resets the
    ''' midriff to STRAIGHT. EnableDressWaistLengths and EnableYokeSeams call this with False to
    ''' remove midriffs.
    ''' </summary>
    Friend Sub EnableMidriffStyles(ByVal bEnabled As Boolean)
        MidriffBtns(STRAIGHT).Enabled = bEnabled
        MidriffBtns(TAPERED).Enabled = bEnabled
        MidriffBtns(FLARED).Enabled = bEnabled
        MidriffBtns(OVAL).Enabled = bEnabled

        If bEnabled = False And Not gbLoadStyle Then
            udtStyle.MidriffStyle = STRAIGHT
            udtStyleText.MidriffStyle = "Straight"
            MidriffBtns(udtStyle.MidriffStyle).Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Works only for DRESS. It toggles the three front waist shape buttons and the centre-front
    ''' waist depth box, and when disabling outside loading it resets the front waist to STRAIGHT.
    ''' The early Exit Sub leaves the controls of other garments untouched.
    ''' </summary>
    Friend Sub EnableFrontDressWaistStyles(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try

            If giGarmentType <> DRESS Then
                Exit Sub
            End If

            FWaistShapeBtns(STRAIGHT).Enabled = bEnabled
            FWaistShapeBtns(TAPERED).Enabled = bEnabled
            FWaistShapeBtns(FLARED).Enabled = bEnabled
            cmbCfWaistDepth.Enabled = bEnabled
            If bEnabled = False And Not gbLoadStyle Then
                udtStyle.FWaistStyle = STRAIGHT
                udtStyleText.FWaistStyle = "Straight"
                FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
            End If
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back-waist counterpart of EnableFrontDressWaistStyles, acting on the back waist shape
    ''' buttons and the centre-back waist depth box.
    ''' </summary>
    Friend Sub EnableBackDressWaistStyles(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try

            If giGarmentType <> DRESS Then
                Exit Sub
            End If

            BWaistShapeBtns(STRAIGHT).Enabled = bEnabled
            BWaistShapeBtns(TAPERED).Enabled = bEnabled
            BWaistShapeBtns(FLARED).Enabled = bEnabled
            cmbCbWaistDepth.Enabled = bEnabled
            If bEnabled = False And Not gbLoadStyle Then
                udtStyle.BWaistStyle = STRAIGHT
                udtStyleText.BWaistStyle = "Straight"
                BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
            End If
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the shoulder placket only for an allowlisted upper style, then vetoes it for certain
    ''' front necklines. Example: Tank with front neckline 7 starts enabled and is then vetoed.
    ''' Outside loading, the placket is also unchecked and udtStyle.ShoulderPlacket is cleared.
    ''' </summary>
    Friend Sub EnableShoulderPlacketByStyle()
        'Use this procedure when the shoulder placket will be enabled by having
        'a closure style or neckline that will have a placket at the neckline.
        Dim bEnable As Boolean = False
        Dim StrName As String

        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Swing", "Tank", "Crop Top", _
                    "Criss Cross", "Dolman", "Waistband", "Peplum", "Side Placket", "Jumper"
                    bEnable = True
            End Select

            ' The neckline veto runs after the style check, so it wins over any style in the list.
            Select Case udtStyle.FNeckline
                Case 7, 8, 12, 14, 15, 20, 21, 22, 23, 34, 35
                    bEnable = False
            End Select

            chkShoulderPlacket.Enabled = bEnable
            If bEnable = False And Not gbLoadStyle Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches both yokes at once: enabling turns on and checks the front and back yoke, and
    ''' disabling turns both off. The flags are set even while loading. The seam is always reset to
    ''' 1 (Armscye), and the yoke style is reset to STRAIGHT except for Yoked Swing, whose gathered
    ''' style from EnableInitialStyleSettings is kept.
    ''' </summary>
    Friend Sub EnableYokes(ByVal bEnabled As Boolean)
        Dim StrName As String

        Try
            cmbFYokeDepth.Enabled = bEnabled
            cmbBYokeDepth.Enabled = bEnabled
            chkFYoke.Enabled = bEnabled
            chkBYoke.Enabled = bEnabled

            udtStyle.FYoke = bEnabled
            udtStyle.BYoke = bEnabled
            chkFYoke.Checked = bEnabled
            chkBYoke.Checked = bEnabled

            YokeStyleBtns(STRAIGHT).Enabled = bEnabled
            YokeStyleBtns(GATHERED).Enabled = bEnabled
            YokeStyleBtns(FLARED).Enabled = bEnabled

            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            YokeSeamBtns(5).Enabled = bEnabled

            If udtStyleText.UStyle <> "Yoked Swing" Then
                udtStyle.YokeStyle = STRAIGHT
                udtStyleText.YokeStyle = "Straight"
                YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            End If
            udtStyle.YokeSeam = 1
            udtStyleText.YokeSeam = "Armscye"
            YokeSeamBtns(udtStyle.YokeSeam).Checked = True

            ' Dress Shirt keeps its back yoke depth box enabled even when yokes are disabled,
            ' matching EnableInitialStyleSettings.
            If udtStyleText.UStyle = "Dress Shirt" Then
                cmbBYokeDepth.Enabled = True
            End If
        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the controls after the front yoke checkbox changes. A Yoked style needs both
    ''' yokes, so outside loading an unchecked back yoke is turned on. A front yoke limits front
    ''' darts to no dart, 1 and 8; otherwise darts come from the style rules. Yoke style and seam
    ''' buttons follow either yoke, seam 5 follows the front yoke alone, and necklines are
    ''' re-derived unless gbSetFrontNeck is set.
    ''' </summary>
    Friend Sub EnableFrontYokes()
        Dim bYokeEnabled As Boolean = False
        Dim StrName As String

        Try

            If udtStyleText.UStyle = "Yoked" And udtStyle.BYoke = False Then
                If Not gbLoadStyle Then
                    udtStyle.BYoke = True
                    chkBYoke.Checked = True
                End If
            End If

            ' EnableFrontDarts(False) disables the dart buttons first. The three allowed buttons
            ' are then re-enabled before ResetFrontDartOption runs.
            If udtStyle.FYoke = True Then

                Call EnableFrontDarts(False)
                UFDartBtns(NODART).Enabled = True
                UFDartBtns(1).Enabled = True
                UFDartBtns(8).Enabled = True
                Call ResetFrontDartOption()
            Else
                Call EnableFrontDartsByStyle()
            End If

            If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                bYokeEnabled = True
            End If

            YokeStyleBtns(STRAIGHT).Enabled = bYokeEnabled
            YokeStyleBtns(GATHERED).Enabled = bYokeEnabled
            YokeStyleBtns(FLARED).Enabled = bYokeEnabled

            YokeSeamBtns(3).Enabled = bYokeEnabled
            YokeSeamBtns(2).Enabled = bYokeEnabled
            YokeSeamBtns(1).Enabled = bYokeEnabled
            YokeSeamBtns(4).Enabled = bYokeEnabled

            YokeSeamBtns(5).Enabled = udtStyle.FYoke

            ' Seam 5 needs a front yoke. Without one, a selected seam 5 falls back to 1 (Armscye),
            ' which also disables the front depth box below.
            If udtStyle.FYoke = False And udtStyle.YokeSeam = 5 Then
                udtStyle.YokeSeam = 1
                udtStyleText.YokeSeam = "Armscye"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            End If

            cmbYokeGathers.Enabled = bYokeEnabled

            ' Seam 1 has no adjustable front depth. Other seams enable the box whenever either
            ' yoke is on.
            If udtStyle.YokeSeam = 1 Then
                cmbFYokeDepth.Enabled = False
            Else
                cmbFYokeDepth.Enabled = bYokeEnabled
            End If

            If Not gbSetFrontNeck Then
                Call EnableFrontNecklinesByStyle()
            End If

        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of EnableFrontYokes, run when the back yoke checkbox changes. A Yoked style
    ''' turns the front yoke on outside loading, and a back yoke limits back darts to no dart, 1 and
    ''' 5. Back necklines are re-derived unless gbSetBackNeck is set. It also re-enables all back
    ''' closures, then blocks closure 4 while the back yoke is on.
    ''' </summary>
    Friend Sub EnableBackYokes()
        Dim bYokeEnabled As Boolean = False
        Dim StrName As String

        Try

            If udtStyleText.UStyle = "Yoked" And udtStyle.FYoke = False Then
                If Not gbLoadStyle Then
                    udtStyle.FYoke = True
                    chkFYoke.Checked = True
                End If
            End If

            If udtStyle.BYoke = True Then

                Call EnableBackDarts(False)
                UBDartBtns(BACKNODART).Enabled = True
                UBDartBtns(1).Enabled = True
                UBDartBtns(5).Enabled = True
                Call ResetBackDartOption()
            Else
                Call EnableBackDartsByStyle()
            End If

            If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                bYokeEnabled = True
            End If

            YokeStyleBtns(STRAIGHT).Enabled = bYokeEnabled
            YokeStyleBtns(GATHERED).Enabled = bYokeEnabled
            YokeStyleBtns(FLARED).Enabled = bYokeEnabled

            YokeSeamBtns(3).Enabled = bYokeEnabled
            YokeSeamBtns(2).Enabled = bYokeEnabled
            YokeSeamBtns(1).Enabled = bYokeEnabled
            YokeSeamBtns(4).Enabled = bYokeEnabled

            YokeSeamBtns(5).Enabled = udtStyle.FYoke
            ' Back closures are re-enabled on every call, so turning the back yoke off brings
            ' closure 4 back. With the yoke on, a selected closure 4 moves to No Closure outside
            ' loading.
            Call EnableBackClosures(True)
            BClosureBtns(4).Enabled = Not (udtStyle.BYoke)
            If udtStyle.BYoke And udtStyle.BClosure = 4 And Not gbLoadStyle Then
                udtStyle.BClosure = NOCLOSURE
                udtStyleText.BClosure = "No Closure"
                BClosureBtns(NOCLOSURE).Checked = True
            End If
            cmbYokeGathers.Enabled = bYokeEnabled
            If udtStyle.YokeSeam = 1 Then
                cmbBYokeDepth.Enabled = False
            Else
                cmbBYokeDepth.Enabled = bYokeEnabled
            End If
            If Not gbSetBackNeck Then
                Call EnableBackNecklinesByStyle()
            End If

        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-applies the dart rules (unless gbSetFrontDarts or gbSetBackDarts is set) and
    ''' ChangeFrontYokeDepth. It then configures depths, gathers, yoke styles and upper lengths for
    ''' the selected yoke seam, and finally re-derives front necklines unless gbSetFrontNeck is set.
    ''' None of the resets in the seam branches check gbLoadStyle.
    ''' </summary>
    Friend Sub EnableYokeSeams()
        Dim StrName As String

        Try
            If Not gbSetFrontDarts Then Call EnableFrontDartsByStyle()
            If Not gbSetBackDarts Then Call EnableBackDartsByStyle()
            Call ChangeFrontYokeDepth()

            Select Case udtStyle.YokeSeam
                Case 5
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = False
                    YokeStyleBtns(STRAIGHT).Enabled = True
                    YokeStyleBtns(GATHERED).Enabled = True
                    YokeStyleBtns(FLARED).Enabled = True

                    If udtStyle.FYoke = True Then
                        Call ResetFrontDartOption()
                    End If
                    ' Seam 5 sets the front yoke depth to half the centre-front measurement, so a
                    ' Cf of 14 gives 7. It also clears yoke gathers to 0.
                    udtSetting.FYokeDepth = udtMeas.Cf / 2
                    cmbFYokeDepth.Text = Math.Round(CDbl(udtSetting.FYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                    udtSetting.YokeGathers = 0
                    cmbYokeGathers.Text = "0"
                    cmbShoulderDartPos.Enabled = True
                    ' For DRESS and MENS_PANT, seams 5 and 3 remove midriffs and upper lengths 2
                    ' and 3. A current length of 2 or 3 moves to 1 (Waist Length).
                    Select Case giGarmentType
                        Case DRESS, MENS_PANT
                            Call EnableMidriffStyles(False)
                            ULengthBtns(3).Enabled = False
                            ULengthBtns(2).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select
                    End Select

                ' Seam 4 locks the yoke settings: both depth boxes and all yoke style buttons are
                ' disabled, and the style is forced to STRAIGHT.
                Case 4
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    YokeStyleBtns(STRAIGHT).Enabled = False
                    YokeStyleBtns(FLARED).Enabled = False
                    YokeStyleBtns(GATHERED).Enabled = False
                    udtStyle.YokeStyle = STRAIGHT
                    udtStyleText.YokeStyle = "Straight"
                    YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                Case 1
                    YokeStyleBtns(STRAIGHT).Enabled = True
                    YokeStyleBtns(FLARED).Enabled = True
                    YokeStyleBtns(GATHERED).Enabled = True

                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False

                    ' At seam 1, yoke gathers are allowed only when there is no front dart (FDarts
                    ' 0).
                    If udtStyle.FDarts = 0 Then
                        cmbYokeGathers.Enabled = True
                    Else
                        cmbYokeGathers.Enabled = False
                    End If
                Case 3
                    YokeStyleBtns(STRAIGHT).Enabled = True
                    YokeStyleBtns(FLARED).Enabled = True
                    YokeStyleBtns(GATHERED).Enabled = True

                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True

                    ' Yoke depths outside 3 to 5 are reset to 3, so 2.5 and 6 both become 3 while
                    ' 4 is kept. The boxes are then refreshed in display units.
                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then
                        udtSetting.FYokeDepth = 3
                    End If
                    cmbFYokeDepth.Text = Math.Round(CDbl(udtSetting.FYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then
                        udtSetting.BYokeDepth = 3
                    End If
                    cmbBYokeDepth.Text = Math.Round(CDbl(udtSetting.BYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()

                    ' At seam 3, a yoked side loses its torso darts and its dart choice is
                    ' cleared. Seam 2 below clears the dart choice but leaves the torso darts
                    ' alone.
                    If udtStyle.FYoke Then
                        EnableFrontTorsoDarts(False, NODART)
                        Call ResetFrontDartOption()
                    End If
                    If udtStyle.BYoke Then
                        Call EnableBackTorsoDarts(False, BACKNODART)
                        udtStyle.BDarts = NODART
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If

                    Select Case giGarmentType
                        Case DRESS, MENS_PANT
                            Call EnableMidriffStyles(False)
                            ULengthBtns(2).Enabled = False
                            ULengthBtns(3).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select

                    End Select
                Case 2
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True
                    YokeStyleBtns(STRAIGHT).Enabled = True
                    YokeStyleBtns(GATHERED).Enabled = True
                    ' Seam 2 does not allow a flared yoke, so a flared choice moves to STRAIGHT.
                    YokeStyleBtns(FLARED).Enabled = False

                    If udtStyle.YokeStyle = FLARED Then
                        udtStyle.YokeStyle = STRAIGHT
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then
                        udtSetting.FYokeDepth = 3
                    End If
                    cmbFYokeDepth.Text = Math.Round(CDbl(udtSetting.FYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then
                        udtSetting.BYokeDepth = 3
                    End If
                    cmbBYokeDepth.Text = Math.Round(CDbl(udtSetting.BYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()

                    If udtStyle.FYoke Then
                        Call ResetFrontDartOption()
                    End If
                    If udtStyle.BYoke Then
                        udtStyle.BDarts = NODART
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If
            End Select

            If Not gbSetFrontNeck Then
                Call EnableFrontNecklinesByStyle()
            End If

        Catch ex As Exception
            StrName = MethodBase.GetCurrentMethod().Name
            GeneralError(StrName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A gathered or flared yoke removes the darts on whichever sides are yoked, setting the code,
    ''' the text and the checked button. Straight yokes and unyoked sides are untouched, and
    ''' gbLoadStyle is not checked.
    ''' </summary>
    Friend Sub EnableYokeSeamStyles()
        Select Case udtStyle.YokeStyle
            Case GATHERED, FLARED
                If udtStyle.FYoke Then
                    udtStyle.FDarts = NODART
                    udtStyleText.FDarts = "No Darts"
                    UFDartBtns(udtStyle.FDarts).Checked = True
                End If
                If udtStyle.BYoke Then
                    udtStyle.BDarts = NODART
                    udtStyleText.BDarts = "No Darts"
                    UBDartBtns(udtStyle.BDarts).Checked = True
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Sets the pleat boxes from the pleat flags. The box pleat test runs second and decides the
    ''' pleat width box on its own, so with only a kick pleat the kick pleat box is on and the width
    ''' box ends off. Any box pleat disables hem treatments, resetting to None outside loading;
    ''' otherwise treatments come from the style.
    ''' </summary>
    Friend Sub EnablePleatSettings()

        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
            cmbKickPleat.Enabled = True
            cmbPleatWidth.Enabled = True
        Else
            cmbKickPleat.Enabled = False
            cmbPleatWidth.Enabled = False
        End If

        If udtStyle.CbBoxPleat = True Or udtStyle.CFBoxPleat = True Or udtStyle.SsBoxPleat = True Then
            cmbPleatWidth.Enabled = True
        Else
            cmbPleatWidth.Enabled = False
        End If

        If udtStyle.CbBoxPleat = True Or udtStyle.CFBoxPleat = True Or udtStyle.SsBoxPleat = True Then
            Call EnableHemTreatment(False)
        Else
            Call EnableHemlineTreatmentByStyle()
        End If

        ' For KIDS_PANT, the back kick pleat and the centre-back box pleat exclude each other.
        ' Example: with the back kick pleat on, the box pleat checkbox is disabled and unchecked
        ' and its flag is cleared. Here the box pleat checkbox is enabled only when there is no
        ' back kick pleat and no back closure.
        If giGarmentType = KIDS_PANT Then
            If udtStyle.BKickPleat = False And udtStyle.BClosure = NOCLOSURE Then
                chkCbBoxPleat.Enabled = True
            End If
            If udtStyle.CbBoxPleat = False Then
                chkBKickPleat.Enabled = True
            End If
            If udtStyle.BKickPleat Then
                chkCbBoxPleat.Enabled = False
                chkCbBoxPleat.Checked = False
                udtStyle.CbBoxPleat = False
            ElseIf udtStyle.CbBoxPleat Then
                chkBKickPleat.Enabled = False
                chkBKickPleat.Checked = False
                udtStyle.BKickPleat = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the front and back armhole spin edits and reset buttons together. Disabling outside
    ''' loading restores the default armhole shape.
    ''' </summary>
    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)
        btnFArmReset.Enabled = bEnabled
        btnBArmReset.Enabled = bEnabled
        seFArmLeftRight.Enabled = bEnabled
        seBArmLeftRight.Enabled = bEnabled
        seFArmUpDown.Enabled = bEnabled
        seBArmUpDown.Enabled = bEnabled
        If bEnabled = False And Not gbLoadStyle Then
            ResetArmShape()
        End If
    End Sub
    ''' <summary>
    ''' Crotch counterpart of EnableArmShape: disabling outside loading restores the default crotch
    ''' shape.
    ''' </summary>
    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)
        btnFPantReset.Enabled = bEnabled
        btnBPantReset.Enabled = bEnabled
        seFPantLeftRight.Enabled = bEnabled
        seBPantLeftRight.Enabled = bEnabled
        seFPantUpDown.Enabled = bEnabled
        seBPantUpDown.Enabled = bEnabled
        If bEnabled = False And Not gbLoadStyle Then
            Call ResetCrotchShape()
        End If
    End Sub
    ''' <summary>
    ''' The neck shape tools are enabled for front neckline codes 2, 5, 6, 16, 17, 19, 28 and 35, or
    ''' for the Wrap style whatever the neckline. Otherwise they are disabled, and outside loading
    ''' the neck shape returns to its defaults.
    ''' </summary>
    Friend Sub EnableNeckShape()
        Dim bEnable As Boolean = False

        Select Case udtStyle.FNeckline
            Case 2, 5, 6, 16, 17, 19, 28, 35
                bEnable = True
        End Select

        Select Case udtStyleText.UStyle
            Case "Wrap"
                bEnable = True
        End Select

        btnFNeckReset.Enabled = bEnable
        btnBNeckReset.Enabled = bEnable
        seFNeckLeftRight.Enabled = bEnable
        seBNeckLeftRight.Enabled = bEnable
        seFNeckUpDown.Enabled = bEnable
        seBNeckUpDown.Enabled = bEnable
        If bEnable = False And Not gbLoadStyle Then
            Call ResetNeckShape()
        End If

    End Sub
    ''' <summary>
    ''' Copies the default front and back neck height and width from udtDefault into udtSetting and
    ''' the spin edits. The spin edits receive the raw values, not values multiplied by
    ''' udtGlobal.dUnits as the combo boxes get. Does nothing while loading, so a loaded shape is
    ''' kept.
    ''' </summary>
    Friend Sub ResetNeckShape()
        If Not gbLoadStyle Then
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString()
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString()
            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString()
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString()
        End If
    End Sub
    ''' <summary>
    ''' Restores the armhole chest level and width from udtDefault in the same way, and also clears
    ''' gbArmholeFlag.
    ''' </summary>
    Friend Sub ResetArmShape()
        If Not gbLoadStyle Then
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString()
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString()

            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString()
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString()
            gbArmholeFlag = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the crotch height and width from udtDefault in the same way, and also clears
    ''' gbCrotchToolFlag.
    ''' </summary>
    Friend Sub ResetCrotchShape()
        If Not gbLoadStyle Then
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString()
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString()

            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString()
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString()
            gbCrotchToolFlag = False
        End If
    End Sub

End Module
