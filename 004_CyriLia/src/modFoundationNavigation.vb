' Sets up the foundation garment page by writing default choices for bras and corsets and by
' switching controls on or off to match the underlying style named in udtStyleText.UStyle. Each
' choice is kept in three places that must agree: a number in udtStyle, display text in
' udtStyleText, and the Checked state of the button at that index in one of the button arrays.
' Measurements go to udtSetting and are shown in combo boxes multiplied by udtGlobal.dUnits. When
' gbLoadStyle is set, the code leaves the existing choices in place and only changes which
' controls are enabled. ResetFoundationStyles mostly turns controls on and
' EnableFoundationControls turns the same ones off, so the result of a reset depends on which
' controls were already enabled unless EnableFoundationControls runs first. The Set...Options
' helpers apply narrower rules when one choice changes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modFoundationNavigation

    'determine options for next form based on user choices, also populate list boxes
    'And fields with default settings, check user choices etc.
    Friend Sub ResetFoundationStyles()
        Try
            ' gbLoadStyle True means the current choices are a loaded style, so this whole block
            ' of defaults is skipped and only the enabling below runs.
            If Not gbLoadStyle Then
                'foundation style parameters
                ResetStyleName(True)

                ' Index 1 picks the first option in each of these arrays, and the button at that
                ' index is checked so the form matches the number. Keep the number, text and
                ' button in step whenever a default is changed.
                udtStyle.BraUpperCupStyle = 1
                udtStyleText.BraUpperCupStyle = "Full Cup"
                BraUpperCupBtns(udtStyle.BraUpperCupStyle).Checked = True

                udtStyle.BraNumCupSeams = 1
                udtStyleText.BraNumCupSeams = "Two Piece Cup"
                BraNumSeamsBtns(udtStyle.BraNumCupSeams).Checked = True

                udtStyle.BraCupSeam = 1
                udtStyleText.BraCupSeam = "Horizontal Cut"
                BraSeamBtns(udtStyle.BraCupSeam).Checked = True

                udtStyle.BraBackStyle = 1
                udtStyleText.BraBackStyle = "Scoop"
                BraBackBtns(udtStyle.BraBackStyle).Checked = True

                udtStyle.BraLowerBand = 1
                udtStyleText.BraLowerBand = "Full Band"
                BraLowerBandBtns(udtStyle.BraLowerBand).Checked = True

                ' The cup shape default comes from udtDefault rather than a constant, so its text
                ' has to be looked up after the number is set. For example, a default of 2 gives
                ' "Oval".
                udtStyle.BraCupShape = udtDefault.BraCupShape
                GetBraCupShapeText()
                BraCupShapeBtns(udtStyle.BraCupShape).Checked = True

                udtStyle.BraClosure = 1
                udtStyleText.BraClosure = "Back Hooks"
                BraClosureBtns(udtStyle.BraClosure).Checked = True

                udtStyle.Styleline = 1
                udtStyleText.Styleline = "Straight"
                BraStyleBtns(udtStyle.Styleline).Checked = True

                udtStyle.StrapStyle = 1
                udtStyleText.StrapStyle = "Straight"
                StrapBtns(udtStyle.StrapStyle).Checked = True

                ' Nursing and mastectomy are cleared in both the model and the checkboxes. The
                ' crotch controls start disabled and only the "Body Shaper" case turns them back
                ' on.
                udtStyle.NursingStyle = False
                chkNursing.Checked = False
                chkMastectomy.Checked = False
                udtStyle.Mastectomy = False
                cmbCrotchWidth.Enabled = False
                chkCrotchPanel.Enabled = False
            End If

            'if bra style restricts cup shapes then set default cup shape
            Select Case udtStyleText.UStyle
                Case "Underwire Bra", "Unwired Bra"
                    EnableBraCupShape(True)
                Case Else
                    EnableBraCupShape(False)
            End Select

            'if bra style restricts stretch options then disable stretch amount setting
            'Otherwise default to no stretch to avoid error if user has to change stretch options settings
            Select Case udtStyleText.UStyle
                Case "No Bra", "Pasties", "Decollete", "Teddy", "Body Shaper", "Paneled Corset", "Waist Cincher"
                    EnableBraStretch(False)
                Case Else
                    EnableBraStretch(True)
            End Select

            'if bra style restricts bodice bra closures then disable setting
            'Casing stays the same and doesnt need to be disabled
            EnableBraClosures(False)
            ' The sloper tab is on by default. Only the "Corset Stay" cases turn it off.
            frmFoundation.tbSloper.Enabled = True

            'enable right bodice style options for specific bra style
            Select Case udtStyleText.UStyle
                ' "No Bra" has no straps, so all three strap buttons are disabled. Nothing else is
                ' switched on for this style.
                Case "No Bra"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False

                Case "Underwire Bra"
                    chkNursing.Enabled = True
                    chkMastectomy.Enabled = True
                    BraLowerBandBtns(1).Enabled = True
                    BraLowerBandBtns(2).Enabled = True
                    BraClosureBtns(1).Enabled = True
                    BraClosureBtns(2).Enabled = True
                    BraClosureBtns(4).Enabled = True
                    ' Closure 3 is only offered together with lower band 2. If the band is
                    ' anything else and closure 3 was chosen, it falls back to 1 "Back Hooks".
                    ' SetLowerBraBandOptions applies the same rule when the band changes.
                    If udtStyle.BraLowerBand = 2 Then
                        BraClosureBtns(3).Enabled = True
                    Else
                        BraClosureBtns(3).Enabled = False
                        If udtStyle.BraClosure = 3 Then
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                            BraClosureBtns(udtStyle.BraClosure).Checked = True
                        End If
                    End If
                    ' Closures 5 and 6 are never enabled for an underwire bra, so a loaded value
                    ' of 5 or 6 is moved back to 1.
                    Select Case udtStyle.BraClosure
                        Case 5, 6
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                            BraClosureBtns(1).Checked = True
                    End Select
                    BraUpperCupBtns(1).Enabled = True
                    BraUpperCupBtns(2).Enabled = True
                    BraUpperCupBtns(3).Enabled = True
                    BraBackBtns(1).Enabled = True
                    BraBackBtns(2).Enabled = True
                    BraBackBtns(3).Enabled = True
                    BraNumSeamsBtns(1).Enabled = True
                    BraNumSeamsBtns(2).Enabled = True
                    BraSeamBtns(1).Enabled = True
                    BraSeamBtns(2).Enabled = True

                    ' Underwire and unwired bras enable the same ten size combos. Full coverage
                    ' bras enable most of them but not the underarm height or back strap offset
                    ' combos.
                    cmbDartOverride.Enabled = True
                    cmbBraHeight.Enabled = True
                    cmbUnderarmHeight.Enabled = True
                    cmbCfHeight.Enabled = True
                    cmbCfWidth.Enabled = True
                    cmbCbHeight.Enabled = True
                    cmbStrapWidth.Enabled = True
                    cmbBraBand.Enabled = True
                    cmbFStrapOffset.Enabled = True
                    cmbBStrapOffset.Enabled = True

                Case "Unwired Bra"
                    chkNursing.Enabled = True
                    chkMastectomy.Enabled = True

                    BraSeamBtns(1).Enabled = True
                    BraSeamBtns(2).Enabled = True
                    BraNumSeamsBtns(1).Enabled = True
                    BraNumSeamsBtns(2).Enabled = True
                    BraBackBtns(1).Enabled = True
                    BraBackBtns(2).Enabled = True
                    BraBackBtns(3).Enabled = True

                    'un-wired bra band always starts out full
                    BraLowerBandBtns(1).Enabled = False
                    BraLowerBandBtns(2).Enabled = False
                    BraLowerBandBtns(1).Checked = True

                    BraClosureBtns(1).Enabled = True
                    BraClosureBtns(2).Enabled = True
                    BraClosureBtns(4).Enabled = True
                    ' For an unwired bra, closures 3, 5 and 6 all fall back to 1 "Back Hooks".
                    Select Case udtStyle.BraClosure
                        Case 3, 5, 6
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                            BraClosureBtns(1).Checked = True
                    End Select

                    BraUpperCupBtns(1).Enabled = True
                    BraUpperCupBtns(2).Enabled = True
                    BraUpperCupBtns(3).Enabled = True

                    cmbDartOverride.Enabled = True
                    cmbBraHeight.Enabled = True
                    cmbUnderarmHeight.Enabled = True
                    cmbCfHeight.Enabled = True
                    cmbCfWidth.Enabled = True
                    cmbCbHeight.Enabled = True
                    cmbStrapWidth.Enabled = True
                    cmbBraBand.Enabled = True
                    cmbFStrapOffset.Enabled = True
                    cmbBStrapOffset.Enabled = True

                    ' Cup seam 2 rules out mastectomy, which matches what SetBraSeamOptions does.
                    ' The option is cleared in both the model and the checkbox so neither one
                    ' keeps a stale True.
                    If udtStyle.BraCupSeam = 2 Then
                        chkMastectomy.Enabled = False
                        udtStyle.Mastectomy = False
                        chkMastectomy.Checked = False
                    End If

                ' This case uses the single cmbStretch combo, not the cmbBraStretch array. Nursing
                ' is not enabled for full coverage, only mastectomy.
                Case "Full Coverage Bra"
                    cmbStretch.Enabled = True
                    chkMastectomy.Enabled = True

                    BraClosureBtns(1).Enabled = True
                    BraClosureBtns(2).Enabled = True
                    BraClosureBtns(4).Enabled = True
                    Select Case udtStyle.BraClosure
                        Case 3, 5, 6
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                            BraClosureBtns(1).Checked = True
                    End Select

                    cmbDartOverride.Enabled = True
                    cmbCfWidth.Enabled = True
                    cmbCfHeight.Enabled = True
                    cmbBraHeight.Enabled = True
                    cmbCbHeight.Enabled = True
                    cmbStrapWidth.Enabled = True
                    cmbBraBand.Enabled = True
                    cmbFStrapOffset.Enabled = True

                ' The longline, seamless, pasties and decollete cases only enable a few combos.
                ' They keep every other control in whatever state it already had.
                Case "Longline Bra"
                    cmbDartOverride.Enabled = True
                    cmbStretch.Enabled = True
                    cmbFStrapOffset.Enabled = True

                Case "Seamless Bra"
                    cmbDartOverride.Enabled = True
                    cmbBraHeight.Enabled = True

                Case "Pasties"
                    cmbStretch.Enabled = True
                    cmbBraHeight.Enabled = True

                Case "Decollete"
                    cmbDartOverride.Enabled = True
                    cmbStretch.Enabled = True

                ' Teddy enables strap buttons 1 and 2 and stylelines 1 to 3. Strap button 0 is not
                ' touched here.
                Case "Teddy"
                    StrapBtns(1).Enabled = True
                    StrapBtns(2).Enabled = True
                    BraStyleBtns(1).Enabled = True
                    BraStyleBtns(2).Enabled = True
                    BraStyleBtns(3).Enabled = True
                    cmbDartOverride.Enabled = True
                    cmbStretch.Enabled = True
                    cmbStrapWidth.Enabled = True

                ' Body Shaper is the only case that turns on the leotard leg style and the crotch
                ' width and crotch panel controls.
                Case "Body Shaper"
                    EnableLeotardLegStyle(True)
                    BraStyleBtns(1).Enabled = True
                    BraStyleBtns(2).Enabled = True
                    StrapBtns(1).Enabled = True
                    StrapBtns(2).Enabled = True

                    cmbStretch.Enabled = True
                    cmbCrotchWidth.Enabled = True
                    cmbStrapWidth.Enabled = True
                    chkCrotchPanel.Enabled = True

                ' Early corsets have no straps and always use closure 5 "Back Lacing". This is set
                ' even for a loaded style, and so is StrapWidth, which becomes 0.5 regardless of
                ' gbLoadStyle.
                Case "16th Early Corset 1", "16th Early Corset 2"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    BraClosureBtns(udtStyle.BraClosure).Checked = True

                    udtSetting.StrapWidth = 0.5

                    cmbDartOverride.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True

                    If Not gbLoadStyle Then
                        ' The front length defaults to 67% of the Cf measurement. For example, Cf
                        ' = 12 with dUnits = 1 gives 8.04, which is shown as "8.04".
                        udtSetting.CfLength = udtMeas.Cf * 0.67
                        cmbCfLength.Text = (udtSetting.CfLength * udtGlobal.dUnits).ToString
                        udtSetting.CfWaistDepth = 3
                        ' CInt rounds the shown waist depth to a whole number, so 3 with dUnits
                        ' 2.54 is 7.62 and displays "8". The ease combos show the unrounded
                        ' product.
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

                Case "16th Late Corset"
                    ' The late corset sets armhole, neckline, dart counts and neck measurements
                    ' outside the gbLoadStyle check, so these values replace loaded ones. Its
                    ' front length combo is not enabled.
                    udtStyle.ArmholeType = 1
                    udtStyle.FNeckline = 1
                    udtStyle.BNeckline = 6
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    BraClosureBtns(udtStyle.BraClosure).Checked = True

                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    udtSetting.FNeckDepth = 0
                    udtSetting.BNeckDepth = 7
                    udtSetting.NeckWidth = 4
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtSetting.CfWaistDepth = 5
                        cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

                ' For this style the front length combo is filled from BustCupAdj, set to 67% of
                ' Cf, rather than from CfLength as the early corsets do.
                Case "17th Corset 1"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    BraClosureBtns(udtStyle.BraClosure).Checked = True

                    cmbCfWaistDepth.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True

                    If Not gbLoadStyle Then
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        cmbCfLength.Enabled = True
                        udtSetting.BustCupAdj = udtMeas.Cf * 0.67
                        cmbCfLength.Text = (udtSetting.BustCupAdj * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

                ' This style allows both closure 5 and closure 6, and anything else becomes 5
                ' "Back Lacing". The neckline is forced to 3 ("Scoop Neck") even when loading, but
                ' the neck measurements are only defaulted when not loading.
                Case "17th Corset 2"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    BraClosureBtns(5).Enabled = True
                    BraClosureBtns(6).Enabled = True
                    If udtStyle.BraClosure <> 5 And udtStyle.BraClosure <> 6 Then
                        udtStyle.BraClosure = 5
                        udtStyleText.BraClosure = "Back Lacing"
                        BraClosureBtns(udtStyle.BraClosure).Checked = True
                    End If

                    udtStyleText.FNeckline = "Scoop Neck"
                    udtStyle.FNeckline = 3
                    udtStyle.BNeckline = 3
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    If Not gbLoadStyle Then
                        udtStyle.FDarts = 2
                        udtSetting.FNeckDepth = 4
                        udtSetting.BNeckDepth = 4
                        udtSetting.NeckWidth = 1
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

                ' Unlike the early corsets, the 18th century corset only sets StrapWidth to 0.5
                ' when no style is loading. It also enables the back waist depth combo.
                Case "18th Corset"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    BraClosureBtns(udtStyle.BraClosure).Checked = True
                    cmbDartOverride.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True

                    If Not gbLoadStyle Then
                        udtSetting.StrapWidth = 0.5

                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                        ' BustCupAdj is 67% of Cf and is shown in the front length combo, the same
                        ' as for the other later corsets.
                        udtSetting.BustCupAdj = udtMeas.Cf * 0.67
                        cmbCfLength.Text = (udtSetting.BustCupAdj * udtGlobal.dUnits).ToString
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.CbWaistDepth = 3
                        cmbCbWaistDepth.Text = CInt(udtSetting.CbWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

                ' A paneled corset cannot use styleline 2, so a chosen 2 drops to 1 "Straight".
                ' Closures 1, 2, 5 and 6 are offered, and 3 or 4 become 5 "Back Lacing".
                ' SetBraStylelineOptions narrows the closures further when styleline 3 is picked.
                Case "Paneled Corset"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    BraStyleBtns(1).Enabled = True
                    BraStyleBtns(2).Enabled = False 'disable fitted with bust option (2) for paneled corsets (77) 
                    BraStyleBtns(3).Enabled = True
                    If udtStyle.Styleline = 2 Then
                        udtStyle.Styleline = 1
                        BraStyleBtns(1).Checked = True
                        udtStyleText.Styleline = "Straight"
                    End If

                    BraClosureBtns(1).Enabled = True
                    BraClosureBtns(5).Enabled = True
                    BraClosureBtns(6).Enabled = True
                    BraClosureBtns(2).Enabled = True
                    Select Case udtStyle.BraClosure
                        Case 3, 4
                            udtStyle.BraClosure = 5
                            udtStyleText.BraClosure = "Back Lacing"
                            BraClosureBtns(udtStyle.BraClosure).Checked = True
                    End Select

                    cmbStretch.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True

                    cmbCfWaistDepth.Enabled = True
                    cmbCbWaistDepth.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbLength.Enabled = True

                    If Not gbLoadStyle Then
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                        udtSetting.HipEase = 0
                        cmbHipEase.Text = (udtSetting.HipEase * udtGlobal.dUnits).ToString
                        udtSetting.CfWaistDepth = 3
                        cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        ' The back waist depth defaults to 1 here, whereas the 18th century corset
                        ' uses 3.
                        udtSetting.CbWaistDepth = 1
                        cmbCbWaistDepth.Text = (udtSetting.CbWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.BustCupAdj = udtMeas.Cf * 0.67
                        cmbCfLength.Text = (udtSetting.BustCupAdj * udtGlobal.dUnits).ToString
                    End If

                ' The waist cincher follows the same closure rule as the paneled corset and also
                ' enables hip ease. It has no length or waist depth combos.
                Case "Waist Cincher"
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    BraClosureBtns(1).Enabled = True
                    BraClosureBtns(5).Enabled = True
                    BraClosureBtns(6).Enabled = True
                    BraClosureBtns(2).Enabled = True
                    Select Case udtStyle.BraClosure
                        Case 3, 4
                            udtStyle.BraClosure = 5
                            udtStyleText.BraClosure = "Back Lacing"
                            BraClosureBtns(udtStyle.BraClosure).Checked = True
                    End Select

                    cmbStretch.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True

                    If Not gbLoadStyle Then
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                        udtSetting.HipEase = 0
                        cmbHipEase.Text = (udtSetting.HipEase * udtGlobal.dUnits).ToString
                    End If

                ' Corset stays are the only styles that disable the sloper tab, and they also
                ' clear udtGlobal.ShowSloper. As with "17th Corset 2", any closure other than 5 or
                ' 6 becomes 5.
                Case "Corset Stay 1", "Corset Stay 2"
                    frmFoundation.tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False
                    StrapBtns(0).Enabled = False
                    StrapBtns(1).Enabled = False
                    StrapBtns(2).Enabled = False
                    BraClosureBtns(5).Enabled = True
                    BraClosureBtns(6).Enabled = True
                    If udtStyle.BraClosure <> 5 And udtStyle.BraClosure <> 6 Then
                        udtStyle.BraClosure = 5
                        udtStyleText.BraClosure = "Back Lacing"
                        BraClosureBtns(udtStyle.BraClosure).Checked = True
                    End If
                    cmbCfWaistDepth.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True

                    If Not gbLoadStyle Then
                        udtSetting.CfWaistDepth = 5
                        cmbCfWaistDepth.Text = (udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString
                        udtSetting.BustCupAdj = udtMeas.Cf * 0.67
                        cmbCfLength.Text = (udtSetting.BustCupAdj * udtGlobal.dUnits).ToString
                        udtSetting.ChestEase = 0
                        cmbChestEase.Text = (udtSetting.ChestEase * udtGlobal.dUnits).ToString
                        udtSetting.WaistEase = 0
                        cmbWaistEase.Text = (udtSetting.WaistEase * udtGlobal.dUnits).ToString
                    End If

            End Select
            Exit Sub
        Catch ex As Exception
            ' Any exception is passed to GeneralError with this method's name and the method ends.
            ' Whatever steps had already run keep their effect.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)

        End Try

    End Sub


    ''' <summary>
    ''' Turns off every bra-only option and all the measurement combos, and turns all three strap
    ''' buttons on, so that ResetFoundationStyles can switch on just what the chosen style needs. It
    ''' does not touch the closure, cup shape or stretch controls, the sloper tab, or the crotch
    ''' controls.
    ''' </summary>
    Friend Sub EnableFoundationControls()
        EnableLeotardLegStyle(False)

        chkNursing.Enabled = False
        chkMastectomy.Enabled = False
        BraStyleBtns(1).Enabled = False  'disable fitted with bust option (1) for leos, teddies etc.
        BraStyleBtns(2).Enabled = False
        BraStyleBtns(3).Enabled = False 'disable fitted with bust option (3) for all foundation styles
        BraUpperCupBtns(1).Enabled = False
        BraUpperCupBtns(2).Enabled = False
        BraUpperCupBtns(3).Enabled = False
        BraLowerBandBtns(1).Enabled = False
        BraLowerBandBtns(2).Enabled = False
        BraNumSeamsBtns(1).Enabled = False
        BraNumSeamsBtns(2).Enabled = False
        BraSeamBtns(1).Enabled = False
        BraSeamBtns(2).Enabled = False
        BraBackBtns(1).Enabled = False
        BraBackBtns(2).Enabled = False
        BraBackBtns(3).Enabled = False
        StrapBtns(0).Enabled = True
        StrapBtns(1).Enabled = True
        StrapBtns(2).Enabled = True

        cmbBraHeight.Enabled = False
        cmbUnderarmHeight.Enabled = False
        cmbCfHeight.Enabled = False
        cmbCfWidth.Enabled = False
        cmbCbHeight.Enabled = False
        cmbStrapWidth.Enabled = False
        cmbBraBand.Enabled = False
        cmbFStrapOffset.Enabled = False
        cmbBStrapOffset.Enabled = False
        cmbStretch.Enabled = False
        cmbDartOverride.Enabled = False
        cmbCfLength.Enabled = False
        cmbCfWaistDepth.Enabled = False
        cmbCbWaistDepth.Enabled = False
        cmbChestEase.Enabled = False
        cmbWaistEase.Enabled = False
        cmbHipEase.Enabled = False
        cmbLength.Enabled = False

    End Sub

    ''' <summary>
    ''' Only acts on a paneled corset. Styleline 3 allows only closures 1 and 5, and any other
    ''' styleline allows 1, 2, 5 and 6. In both cases the straps are then forced to 0 "No Straps".
    ''' </summary>
    Friend Sub SetBraStylelineOptions()
        If udtStyleText.UStyle <> "Paneled Corset" Then
            Exit Sub
        End If
        Select Case udtStyle.Styleline
            Case 3
                ' When not loading, EnableBraClosures(False) already resets the closure to 1, so
                ' the check below only moves a loaded 2, 3, 4 or 6 to 5. Buttons 1 and 5 are
                ' turned back on after everything is disabled.
                EnableBraClosures(False)
                BraClosureBtns(2).Enabled = False
                BraClosureBtns(3).Enabled = False
                BraClosureBtns(4).Enabled = False
                BraClosureBtns(6).Enabled = False
                BraClosureBtns(5).Enabled = True
                BraClosureBtns(1).Enabled = True
                Select Case udtStyle.BraClosure
                    Case 2, 3, 4, 6
                        udtStyle.BraClosure = 5
                        udtStyleText.BraClosure = "Back Lacing"
                        BraClosureBtns(udtStyle.BraClosure).Checked = True
                End Select
            Case Else
                BraClosureBtns(5).Enabled = True
                BraClosureBtns(6).Enabled = True
                BraClosureBtns(1).Enabled = True
                BraClosureBtns(2).Enabled = True
                Select Case udtStyle.BraClosure
                    Case 3, 4
                        udtStyle.BraClosure = 5
                        udtStyleText.BraClosure = "Back Lacing"
                        BraClosureBtns(udtStyle.BraClosure).Checked = True
                End Select
        End Select

        ' Strap style 0 means "No Straps" and is checked directly. The enabled state of strap
        ' button 0 is left as it was.
        StrapBtns(1).Enabled = False
        StrapBtns(2).Enabled = False
        udtStyle.StrapStyle = 0
        udtStyleText.StrapStyle = "No Straps"
        StrapBtns(udtStyle.StrapStyle).Checked = True
    End Sub

    ''' <summary>
    ''' Seam 1 re-enables coverage top, the seam count buttons, mastectomy and nursing. Seam 2
    ''' disables all of these and clears both checkboxes and their model flags. Any other seam value
    ''' changes nothing.
    ''' </summary>
    Friend Sub SetBraSeamOptions()

        Select Case udtStyle.BraCupSeam
            Case 1 'horizontal cut across bust
                BraUpperCupBtns(3).Enabled = True
                chkMastectomy.Enabled = True
                chkNursing.Enabled = True
                BraNumSeamsBtns(1).Enabled = True
                BraNumSeamsBtns(2).Enabled = True

            Case 2 'end pieces disable coverage options (armband cup only)
                BraUpperCupBtns(3).Enabled = False
                BraNumSeamsBtns(1).Enabled = False
                BraNumSeamsBtns(2).Enabled = False
                chkMastectomy.Enabled = False
                chkMastectomy.Checked = False
                udtStyle.Mastectomy = False
                chkNursing.Enabled = False
                chkNursing.Checked = False
                udtStyle.NursingStyle = False
        End Select

    End Sub

    ''' <summary>
    ''' Full cup rules out nursing, strap tab allows both nursing and mastectomy, and coverage top
    ''' rules out seam 2, mastectomy and nursing. This matches SetNursingStyleOptions, which forces
    ''' strap tab whenever nursing is on. Any other value changes nothing.
    ''' </summary>
    Friend Sub SetUpperCupOptions()
        Select Case udtStyle.BraUpperCupStyle
            Case 1 'full cup
                BraSeamBtns(2).Enabled = True
                chkMastectomy.Enabled = True
                chkNursing.Enabled = False
                chkNursing.Checked = False
                udtStyle.NursingStyle = False
            Case 2  'strap tab
                BraSeamBtns(2).Enabled = True
                chkMastectomy.Enabled = True
                chkNursing.Enabled = True
            Case 3  'coverage top
                BraSeamBtns(2).Enabled = False
                chkMastectomy.Enabled = False
                chkMastectomy.Checked = False
                udtStyle.Mastectomy = False
                chkNursing.Enabled = False
                chkNursing.Checked = False
                udtStyle.NursingStyle = False
        End Select
    End Sub

    Friend Sub SetLowerBraBandOptions()
        Select Case udtStyle.BraLowerBand

            ' Band 1 does not allow closure 3, so a checked closure 3 button is moved to 1. Only
            ' the button is changed here, not udtStyle.BraClosure or its text.
            Case 1
                BraClosureBtns(3).Enabled = False
                If BraClosureBtns(3).Checked = True Then
                    BraClosureBtns(1).Checked = True
                End If
                cmbBraBand.Enabled = True
            Case 2
                BraClosureBtns(3).Enabled = True
                cmbBraBand.Enabled = False
                ' With band 2 the band width is fixed at 0.5 and the combo is locked. The shown
                ' value is rounded to one decimal, so dUnits 2.54 gives 1.27 and displays "1.3".
                udtSetting.BraBand = 0.5
                cmbBraBand.Text = (Math.Round(udtSetting.BraBand * udtGlobal.dUnits, 1)).ToString
        End Select
    End Sub

    ''' <summary>
    ''' Enables or disables all five stretch combos together. When disabling outside a load, each
    ''' combo is reset to its first item, so each combo needs at least one item or setting
    ''' SelectedIndex to 0 throws.
    ''' </summary>
    Friend Sub EnableBraStretch(ByVal bEnabled As Boolean)
        cmbBraStretch(0).Enabled = bEnabled
        cmbBraStretch(1).Enabled = bEnabled
        cmbBraStretch(2).Enabled = bEnabled
        cmbBraStretch(3).Enabled = bEnabled
        cmbBraStretch(4).Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            'default all back to no stretch
            cmbBraStretch(0).Text = "No Stretch"
            cmbBraStretch(0).SelectedIndex = 0
            cmbBraStretch(1).Text = "No Stretch"
            cmbBraStretch(1).SelectedIndex = 0
            cmbBraStretch(2).Text = "No Stretch"
            cmbBraStretch(2).SelectedIndex = 0
            cmbBraStretch(3).Text = "No Stretch"
            cmbBraStretch(3).SelectedIndex = 0
            cmbBraStretch(4).Text = "No Stretch"
            cmbBraStretch(4).SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The cup shape buttons run from index 0 to 4. When they are disabled outside a load, the
    ''' shape goes back to the udtDefault value and the matching text and button are updated.
    ''' </summary>
    Friend Sub EnableBraCupShape(ByVal bEnabled As Boolean)
        BraCupShapeBtns(0).Enabled = bEnabled
        BraCupShapeBtns(1).Enabled = bEnabled
        BraCupShapeBtns(2).Enabled = bEnabled
        BraCupShapeBtns(3).Enabled = bEnabled
        BraCupShapeBtns(4).Enabled = bEnabled

        If gbLoadStyle = False And bEnabled = False Then
            udtStyle.BraCupShape = udtDefault.BraCupShape
            Call GetBraCupShapeText()
            BraCupShapeBtns(udtStyle.BraCupShape).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Maps a cup shape number from 0 to 4 to its display text. Any other number leaves the old
    ''' text in place.
    ''' </summary>
    Friend Sub GetBraCupShapeText()
        Select Case udtStyle.BraCupShape
            Case 4
                udtStyleText.BraCupShape = "Roundest"
            Case 3
                udtStyleText.BraCupShape = "Round"
            Case 2
                udtStyleText.BraCupShape = "Oval"
            Case 1
                udtStyleText.BraCupShape = "Flat"
            Case 0
                udtStyleText.BraCupShape = "Minimizer"
        End Select
    End Sub

    ''' <summary>
    ''' Enables or disables closure buttons 1 to 6 together. Disabling outside a load also resets
    ''' the closure to 1 "Back Hooks", and the callers rely on this before they re-enable a subset.
    ''' </summary>
    Friend Sub EnableBraClosures(ByVal bEnabled As Boolean)
        BraClosureBtns(1).Enabled = bEnabled
        BraClosureBtns(2).Enabled = bEnabled
        BraClosureBtns(3).Enabled = bEnabled
        BraClosureBtns(4).Enabled = bEnabled
        BraClosureBtns(5).Enabled = bEnabled
        BraClosureBtns(6).Enabled = bEnabled
        If gbLoadStyle = False And bEnabled = False Then
            udtStyle.BraClosure = 1
            udtStyleText.BraClosure = "Back Hooks"
            BraClosureBtns(udtStyle.BraClosure).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' With nursing off, mastectomy and all three upper cup styles become available again. With
    ''' nursing on, they are disabled and the upper cup is forced to 2 "Strap Tab", the only cup
    ''' style for which SetUpperCupOptions allows nursing.
    ''' </summary>
    Friend Sub SetNursingStyleOptions()
        If udtStyle.NursingStyle = False Then
            chkMastectomy.Enabled = True
            BraUpperCupBtns(1).Enabled = True
            BraUpperCupBtns(2).Enabled = True
            BraUpperCupBtns(3).Enabled = True
            Exit Sub
        End If
        chkMastectomy.Enabled = False
        BraUpperCupBtns(1).Enabled = False
        BraUpperCupBtns(2).Enabled = False
        BraUpperCupBtns(3).Enabled = False
        udtStyle.BraUpperCupStyle = 2
        udtStyleText.BraUpperCupStyle = "Strap Tab"
        BraUpperCupBtns(udtStyle.BraUpperCupStyle).Checked = True
    End Sub

    ''' <summary>
    ''' Turning mastectomy off only restores coverage top and nursing for wired or unwired bras.
    ''' Turning it on disables both, and a checked coverage top button moves to 1 "Full Cup". This
    ''' test reads the button's Checked state, not udtStyle.BraUpperCupStyle.
    ''' </summary>
    Friend Sub SetMastectomyOptions()
        If udtStyle.Mastectomy = False Then
            If udtStyleText.UStyle = "Underwire Bra" Or udtStyleText.UStyle = "Unwired Bra" Then
                BraUpperCupBtns(3).Enabled = True
                chkNursing.Enabled = True
            End If
        Else
            BraUpperCupBtns(3).Enabled = False
            chkNursing.Enabled = False

            If BraUpperCupBtns(3).Checked = True Then
                udtStyle.BraUpperCupStyle = 1
                udtStyleText.BraUpperCupStyle = "Full Cup"
                BraUpperCupBtns(udtStyle.BraUpperCupStyle).Checked = True
            End If
        End If
    End Sub

End Module
