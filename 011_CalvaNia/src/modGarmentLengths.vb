' Turns the garment-length choices on the style form into finished lengths and hem circumferences,
' and keeps the related buttons and combo boxes consistent with them. The Get* routines copy the
' preset for the chosen length option from udtDefault into the working udtSetting, and the
' GetDefault* routines fill the udtDefault presets themselves. The Set*Options routines call a
' Get* routine, show the result in a combo box and then enable, disable or reset dependent choices
' such as leg style, hem, hem move and sleeve seam. SetComboGarmentLength goes the other way,
' reading a typed length back into udtSetting. All of them share the module-level udtStyle,
' udtStyleText, udtSetting, udtDefault, udtMeas and udtGlobal structures, and the gbLoadStyle flag
' stops the Get* routines from overwriting values while a saved style is loading.
Imports Microsoft.Win32
Imports System.Math
Imports DevExpress.XtraEditors

Partial Module modGarmentLengths
    
    ''' <summary>
    ''' Sets the length-option buttons of the current garment type to bEnabled. Garment types with
    ''' no Case here change nothing. Only buttons 1 to 6 (1 to 5 for skirt and pants) are touched,
    ''' so a button at index 0 keeps its state.
    ''' </summary>
    Friend Sub EnableLengthOptions(ByVal bEnabled As Boolean)
        
        Select Case giGarmentType
            
            Case 7                                      'SHEATH
                SheathLengthBtns(1).Enabled = bEnabled
                SheathLengthBtns(2).Enabled = bEnabled
                SheathLengthBtns(3).Enabled = bEnabled
                SheathLengthBtns(4).Enabled = bEnabled
                SheathLengthBtns(5).Enabled = bEnabled
                SheathLengthBtns(6).Enabled = bEnabled
            
            Case 4                                      'JACKET
                JacketLengthBtns(1).Enabled = bEnabled
                JacketLengthBtns(2).Enabled = bEnabled
                JacketLengthBtns(3).Enabled = bEnabled
                JacketLengthBtns(4).Enabled = bEnabled
                JacketLengthBtns(5).Enabled = bEnabled
                JacketLengthBtns(6).Enabled = bEnabled
            
            Case 8                                      'SKIRT
                SkirtLengthBtns(1).Enabled = bEnabled
                SkirtLengthBtns(2).Enabled = bEnabled
                SkirtLengthBtns(3).Enabled = bEnabled
                SkirtLengthBtns(4).Enabled = bEnabled
                SkirtLengthBtns(5).Enabled = bEnabled
            
            Case 5, 6
                
                ' All five pant length buttons first take bEnabled, and the leg-style check below
                ' can then disable the first three again. Moving that check above this block would
                ' let these lines undo it.
                PantLengthBtns(1).Enabled = bEnabled       'SHORTS
                PantLengthBtns(2).Enabled = bEnabled       'BERMUDA
                PantLengthBtns(3).Enabled = bEnabled       'KNEE
                PantLengthBtns(4).Enabled = bEnabled       'CAPRI
                PantLengthBtns(5).Enabled = bEnabled       'PANT
                
                ' Leg styles 3 and 5 allow only the Capri and Pant lengths, whatever bEnabled is.
                Select Case udtStyle.PantLegStyle
                
                    Case 3, 5
                        PantLengthBtns(1).Enabled = False
                        PantLengthBtns(2).Enabled = False
                        PantLengthBtns(3).Enabled = False
                        ' A current length of 1, 2 or 3 is no longer selectable, so the style is
                        ' moved to option 5 and the combos are refreshed. Options 4 and 5 are kept
                        ' as they are.
                        Select Case udtStyle.PantLenOption
                            Case 1, 2, 3
                                ' PantLenOption has to be set before GetPantLength runs, because
                                ' GetPantLength reads it. While gbLoadStyle is set, GetPantLength
                                ' returns at once, so the combos then show the udtSetting values
                                ' already stored.
                                udtStyle.PantLenOption = 5
                                udtStyleText.PantLenOption = "Pant"
                                PantLengthBtns(udtStyle.PantLenOption).Checked = True
                                GetPantLength()
                                ' Stored lengths are multiplied by udtGlobal.dUnits for display
                                ' and rounded to a whole number. For example, 30.4 with a dUnits
                                ' of 2 gives 60.8, which shows as "61".
                                cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                                cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                        End Select
                End Select
                
                ' Disabling the pant buttons outside a style load also resets the choice to the
                ' Pant length. During a load the loaded option is left alone.
                If Not bEnabled And Not gbLoadStyle Then
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
        End Select

    End Sub
    
    ''' <summary>
    ''' Reads the length typed in a combo box back into udtSetting, dividing by udtGlobal.dUnits and
    ''' rounding to a whole number. It then applies the flare, dart and leg-style limits that depend
    ''' on that length. Garment types with no Case here leave every setting unchanged.
    ''' </summary>
    Friend Sub SetComboGarmentLength()
        
        Select Case giGarmentType
            
            Case 14
                ' CInt rounds halves to the even number. With a dUnits of 2, a typed "25" gives
                ' CInt(12.5) = 12, and CInt(udtMeas.Cb) is then subtracted from it.
                udtSetting.FinLength = CInt(CInt(cmbBodiceLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
            
            Case 3, 8
                ' Types 3 and 8 store the typed value without subtracting udtMeas.Cb, so the combo
                ' value and FinLength differ only by the unit factor.
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
                
                'RESTRICT FLARE DEPTH WHEN INCREASING LENGTH
                If udtStyle.HemlineSweep = 2 Then
                    ' The length must stay at least 3 more than FlareDepth. With a FlareDepth of
                    ' 10, a typed length that gives 11 fails this check (11 - 3 = 8 < 10). It is
                    ' raised to 13, and the combo is rewritten so that it matches.
                    If (udtSetting.FinLength - 3) < udtSetting.FlareDepth Then
                        udtSetting.FinLength = udtSetting.FlareDepth + 3
                        cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
                    End If
                End If
            
            Case 2, 4, 7
                ' CInt(udtMeas.Cb) is subtracted here, and SetSheathLengthOptions adds the same
                ' amount back for display. The two must stay in step, or the combo will drift
                ' every time the length is re-read.
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
                
                'FORCE FLARE DEPTH TO BE WITHIN FIN LENGTH - 3 WHEN DECREASE THE HEMLINE LENGTH
                If udtSetting.FinLength > (udtSetting.HipDepth + 1#) Then
                    cmbFlareDepth.Enabled = True
                    If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                        udtSetting.FlareDepth = udtSetting.FinLength - 3
                        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                    End If
                Else
                    ' The combo is disabled without changing FlareDepth, so an earlier value stays
                    ' in udtSetting.
                    cmbFlareDepth.Enabled = False
                End If
                
                If udtStyle.HemShape = 4 Or udtStyle.HemShape = 3 Then
                    ' The negated comparison is the same as FinLength <= LFDartLength. In that
                    ' case, hem shapes 3 and 4 lose the two front torso dart options.
                    If -udtSetting.FinLength >= -udtSetting.LFDartLength Then

                        FTorsoDartBtns(1).Enabled = False    '1 DART HIPFLEX
                        FTorsoDartBtns(2).Enabled = False    '2 DART HIPFLEX
                        ' Any nonzero NumFTorsoDarts is treated as True here. The choice is moved
                        ' to button 0 and the count is cleared, so a disabled dart option cannot
                        ' stay selected.
                        If udtStyle.NumFTorsoDarts Then
                            FTorsoDartBtns(0).Checked = True
                            udtStyle.NumFTorsoDarts = 0
                        End If

                    Else

                        FTorsoDartBtns(1).Enabled = True      '1 DART HIPFLEX
                        FTorsoDartBtns(2).Enabled = True      '2 DART HIPFLEX

                    End If
                End If
            
            Case 5, 6
                ' Unlike the other garment types, pant lengths are stored in PantsFinLength, and
                ' no udtMeas.Cb adjustment is made.
                udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
                
                '*** 10/2007 - ADJUSTS PANT LEG STYLE FOR MEN, IF NECESSARY ***'
                SetPantLegStyleByInseam()
        End Select

    End Sub
    
    Friend Sub SetPantLengthOptions()
        
        ' Any exception is passed to GeneralError with this routine's name, and the routine then
        ' ends. Control states set before the failure are kept.
        Try
        
            'LOADS THE DEFAULT PANT CHOICE BASED ON RULES
            Call GetPantLength()
            
            'DISPLAY ON COMBO BOXES
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            ' Both combos are filled from udtSetting before the rules below run, and none of the
            ' rules below change these two values.
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
            
            'SIZE CHART & DEFAULTS
            Select Case udtStyle.PantLenOption
                ' Option numbers are the same as in GetPantLength: 1 to 3 are the short lengths, 4
                ' is Capri and 5 is Pant. Other values are already turned into 5 by GetPantLength,
                ' unless a style is loading.
                Case 1, 2, 3       '[SHORTS, BERMUDA, KNEE]
                    
                    Select Case udtStyleText.LStyle
                       ' For these two styles, the whole leg-style group is switched off through
                       ' EnablePantsLegStyle. For any other style, only buttons 1 and 4 stay
                       ' available.
                       Case "Culottes", "Side Placket"
                          EnablePantsLegStyle(False)
                       Case Else
                          PantLegStyleBtns(1).Enabled = True
                          PantLegStyleBtns(4).Enabled = True
                          PantLegStyleBtns(2).Enabled = False
                          PantLegStyleBtns(3).Enabled = False
                          PantLegStyleBtns(5).Enabled = False
                          ' A current leg style that has just been disabled falls back to style 1,
                          ' and its text and button are set to match.
                          Select Case udtStyle.PantLegStyle
                             Case 2, 3, 5
                                udtStyle.PantLegStyle = 1
                                udtStyleText.PantLegStyle = "Slim Cut"
                                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                          End Select
                    End Select

                    ' Hem button 1 is not offered for lengths 1 to 4. A hemline already set to 1
                    ' is reset to 0 ("None"), so no disabled choice stays selected.
                    PantHemBtns(1).Enabled = False
                    
                    If udtStyle.PantsHemline = 1 Then
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                        PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End If
                    
                    ' Hem move is disabled and cleared in both the combo and the setting for the
                    ' short lengths. It therefore adds nothing to the pattern.
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0#

                Case 4       '[CAPRI]
                    
                    ' Only garment types 5 and 6 are handled. For other types, the leg style and
                    ' hem move controls are left as they were, but the hem button rules after this
                    ' block still run.
                    Select Case giGarmentType
                       
                        Case 5
                           ' In the disabled branch, cmbPantHemMove is greyed out, but its text
                           ' and PantHemMove keep their earlier values.
                           Select Case udtStyleText.LStyle
                                Case "Culottes", "Side Placket"
                                   EnablePantsLegStyle(False)
                                   cmbPantHemMove.Enabled = False
                                Case Else
                                   EnablePantsLegStyle(True)
                                   cmbPantHemMove.Enabled = True
                                   udtSetting.PantHemMove = udtDefault.PantHemMove
                                   ' The default hem move is shown in display units, rounded to
                                   ' udtGlobal.RoundUnits places, unlike the whole numbers used
                                   ' for lengths.
                                   cmbPantHemMove.Text = Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            End Select
                            
                        Case 6
                           
                            ' An LStyle that appears in neither list below changes neither the
                            ' leg-style group nor the hem move.
                            Select Case udtStyleText.LStyle
                                
                                '*** No Move Styles ***'
                                '8/28/00 TQA #945
                                Case "Culottes", "Side Placket"
                                     EnablePantsLegStyle(False)
                                     cmbPantHemMove.Enabled = False
                                     
                                '*** Move Styles ***'
                                Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Inset Panel", "Pegged", "Stretch Yoke", "Sailor", "Convertible"
                                     EnablePantsLegStyle(True)
                                     Select Case udtStyleText.LStyle
                                            ' These styles get the default hem move and an
                                            ' editable combo. The styles in the next Case have
                                            ' their hem move fixed at 0.
                                            Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "Inset Panel", "Pegged", "Stretch Yoke"   '2/24/08 TQA #1308
                                                 cmbPantHemMove.Enabled = True
                                                 udtSetting.PantHemMove = udtDefault.PantHemMove
                                                 cmbPantHemMove.Text = Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                                            Case "No Sideseam", "Sailor", "Convertible"    '2/24/08 TQA #1308
                                                 cmbPantHemMove.Enabled = False
                                                 cmbPantHemMove.Text = "0"
                                                 udtSetting.PantHemMove = 0
                                     End Select
                                     
                             End Select
                      End Select
                      
                      ' This runs for every garment type that reaches Capri, including those
                      ' skipped by the Select above.
                      PantHemBtns(1).Enabled = False
                    
                      If udtStyle.PantsHemline = 1 Then
                         udtStyle.PantsHemline = 0
                         udtStyleText.PantsHemline = "None"
                         PantHemBtns(udtStyle.PantsHemline).Checked = True
                      End If
                      
                Case 5  '[PANT]
                    
                    Select Case giGarmentType
                       Case 5
                           ' For garment type 5 at full length, only "Culottes" disables the leg
                           ' style. "Side Placket" falls into the enabled branch here, which is
                           ' not the case in the Capri branch.
                           Select Case udtStyleText.LStyle
                                Case "Culottes"
                                     EnablePantsLegStyle(False)
                                     cmbPantHemMove.Enabled = False
                                Case Else
                                     EnablePantsLegStyle(True)
                                     cmbPantHemMove.Enabled = True
                                     udtSetting.PantHemMove = udtDefault.PantHemMove
                                     cmbPantHemMove.Text = Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            End Select
                        Case 6
                            ' Same style lists and hem-move rules as the Capri branch for garment
                            ' type 6.
                            Select Case udtStyleText.LStyle
                                  '*** No Move Styles ***'
                                Case "Culottes", "Side Placket"
                                     EnablePantsLegStyle(False)
                                     cmbPantHemMove.Enabled = False
                                    
                                 '*** Move Styles ***'
                                 Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Inset Panel", "Pegged", "Stretch Yoke", "Sailor", "Convertible"
                                      EnablePantsLegStyle(True)
                                      Select Case udtStyleText.LStyle
                                             Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "Inset Panel", "Pegged", "Stretch Yoke"
                                                  cmbPantHemMove.Enabled = True
                                                  udtSetting.PantHemMove = udtDefault.PantHemMove
                                                  cmbPantHemMove.Text = Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                                             Case "No Sideseam", "Sailor", "Convertible"
                                                  cmbPantHemMove.Enabled = False
                                                  cmbPantHemMove.Text = "0"
                                                  udtSetting.PantHemMove = 0
                                      End Select
                                 
                           End Select
                          
                 End Select
                 
                 ' A skort panel rules out hem buttons 1 and 5, and a hemline already set to
                 ' either one is reset to 0. SkortPanel is read as a Boolean.
                 If udtStyle.SkortPanel Then
                      PantHemBtns(5).Enabled = False
                      PantHemBtns(1).Enabled = False
                      Select Case udtStyle.PantsHemline
                         Case 1, 5
                              udtStyle.PantsHemline = 0
                              udtStyleText.PantsHemline = "None"
                              PantHemBtns(udtStyle.PantsHemline).Checked = True
                      End Select
                 Else
                      ' Hem button 1 is turned on only here, for leg styles 1 and 2 on a figure
                      ' that is not seated. In every other case, this routine leaves the button as
                      ' it was.
                      Select Case udtStyle.PantLegStyle
                           Case 1, 2
                               If Not udtMeas.SeatedFigure Then PantHemBtns(1).Enabled = True
                      End Select
                 End If
            End Select
            
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    
    ''' <summary>
    ''' GetSkirtLength does nothing during a style load, so the combo then shows whatever FinLength
    ''' already holds. No udtMeas.Cb offset is added, which matches how SetComboGarmentLength reads
    ''' skirt lengths.
    ''' </summary>
    Friend Sub SetSkirtLengthOptions()
        
        Call GetSkirtLength()
        cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
        
    End Sub
    
    Friend Sub SetSheathLengthOptions()
        
        Call GetSheathLength()
        ' CInt(udtMeas.Cb) is added back to FinLength before display, which reverses the
        ' subtraction in SetComboGarmentLength. For example, with a Cb of 15.6 (rounded to 16), a
        ' FinLength of 20 and a dUnits of 2, the combo shows 72.
        cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
        
    End Sub
    
    ''' <summary>
    ''' Loads the sleeve length preset, shows it when no style is loading, and then limits the
    ''' sleeve seam choices to those allowed for the chosen length.
    ''' </summary>
    Friend Sub SetSleeveLengthOptions()
        
        Try
        
            Call GetSleeveLength()
           
            If Not gbLoadStyle Then
                ' Unlike the other length combos, these values are not rounded, so a fractional
                ' length shows with its decimals.
                cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                cmbSleeveHemCir.Text = (udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString
            End If
            
            ' Option numbers are the same as in GetSleeveLength, where 1 to 3 are the shorter
            ' lengths.
            Select Case udtStyle.SleeveLenOption
                Case 1, 2, 3      '[SHORT, ELBOW, THREE QTR]
                    ' Seam styles 4, 5 and 6 are withheld for the shorter sleeves. A sleeve that
                    ' already uses one of them is moved back to seam 1, "Tapered".
                    SleeveSeamBtns(6).Enabled = False
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    Select Case udtStyle.SleeveSeam
                        Case 6, 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                Case Else
                    ' For the longer lengths, seams 4 to 6 are turned back on only for the listed
                    ' sleeve styles, and only when the sleeve is not detachable. Otherwise the
                    ' buttons keep their current state.
                    Select Case udtStyle.SleeveStyle
                        Case 2, 3, 10, 18, 38, 42
                            If Not udtStyle.SleeveDetachable Then
                                SleeveSeamBtns(6).Enabled = True
                                SleeveSeamBtns(4).Enabled = True
                                SleeveSeamBtns(5).Enabled = True
                            End If
                     End Select
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    
    ''' <summary>
    ''' Copies the length and hem circumference preset for the chosen sleeve option from udtDefault
    ''' into udtSetting, and sets the option's display text.
    ''' </summary>
    Friend Sub GetSleeveLength()
        
        ' During a style load, the saved sleeve settings are kept, so every preset copy below is
        ' skipped.
        If gbLoadStyle Then Exit Sub
        Select Case udtStyle.SleeveLenOption
             
            Case 1
                udtSetting.SleeveLength = udtDefault.SleeveShortLen
                udtSetting.SleeveHemCir = udtDefault.SleeveShortHem
                udtStyleText.SleeveLenOption = "Short"
                
            Case 2
                udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                udtStyleText.SleeveLenOption = "Elbow"
                
            Case 3
                udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                udtSetting.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                udtStyleText.SleeveLenOption = "Three Qtr"
                
            Case 4
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                udtStyleText.SleeveLenOption = "Wrist"
                
            ' An option outside 1 to 4 uses the Wrist preset and is written back as 4, so later
            ' reads see a valid option.
            Case Else
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                udtStyleText.SleeveLenOption = "Wrist"
                udtStyle.SleeveLenOption = 4
                
        End Select
        
    End Sub
    
    ''' <summary>
    ''' Fills udtDefault's own underarm length and hem circumference from the sleeve preset chosen
    ''' in udtDefault.SleeveLengthOption. Unlike GetSleeveLength, it runs even while a style is
    ''' loading.
    ''' </summary>
    Friend Sub GetDefaultSleeveLength()
        
        Select Case udtDefault.SleeveLengthOption
            
            Case 1
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveShortLen
                udtDefault.SleeveHemCir = udtDefault.SleeveShortHem
                
            Case 2
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveElbowLen
                udtDefault.SleeveHemCir = udtDefault.SleeveElbowHem
                
            Case 3
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveThreeQtrLen
                udtDefault.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                
            Case 4
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
                
            ' An unknown default option falls back to Wrist and is stored as 4.
            Case Else
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
                udtDefault.SleeveLengthOption = 4
                
        End Select

    End Sub
    
    ''' <summary>
    ''' Sets FinLength from the sheath preset for the chosen option, and its display name. The value
    ''' excludes the udtMeas.Cb amount that SetSheathLengthOptions adds for display.
    ''' </summary>
    Friend Sub GetSheathLength()
        
        ' Skipped while gbLoadStyle is set, so that a loaded style keeps its stored FinLength.
        If gbLoadStyle Then Exit Sub
        Select Case udtStyle.SheathLenOption
            
            Case 1
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtStyleText.SheathLenOption = "Short"
                
            Case 2
                udtSetting.FinLength = udtDefault.SheathMiniLen
                udtStyleText.SheathLenOption = "Mini"
                
            Case 3
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtStyleText.SheathLenOption = "Knee"
                
            Case 4
                udtSetting.FinLength = udtDefault.SheathMidiLen
                udtStyleText.SheathLenOption = "Midi"
                
            Case 5
                udtSetting.FinLength = udtDefault.SheathMaxiLen
                udtStyleText.SheathLenOption = "Maxi"
                
            Case 6
                udtSetting.FinLength = udtDefault.SheathFloorLen
                udtStyleText.SheathLenOption = "Floor"
            
            ' An out-of-range option uses the Knee preset and is stored as option 3.
            Case Else
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtStyle.SheathLenOption = 3
                udtStyleText.SheathLenOption = "Knee"
        End Select
        
    End Sub
    
    ''' <summary>
    ''' Picks the default sheath length, and first fills any preset that is still 0 from body
    ''' values. It writes the same length to FinLength and SheathFinLength, because other code may
    ''' read either one.
    ''' </summary>
    Friend Sub GetDefaultSheathLength()
        
        Select Case udtDefault.SheathLenOption
            
            Case 1
                ' A preset of 0 is treated as unset and is derived here. Once it is filled, later
                ' calls keep it even if HipDepth or KneeDepth change.
                If udtDefault.SheathShortLen = 0 Then udtDefault.SheathShortLen = udtSetting.HipDepth
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.SheathLengthName = "Short"
                
            Case 2
                ' Mini is 6 shorter than knee depth. For example, a KneeDepth of 22 gives 16, and
                ' Midi below would give 25.
                If udtDefault.SheathMiniLen = 0 Then udtDefault.SheathMiniLen = udtSetting.KneeDepth - 6#
                udtDefault.FinLength = udtDefault.SheathMiniLen
                udtDefault.SheathFinLength = udtDefault.SheathMiniLen
                udtDefault.SheathLengthName = "Mini"
                
            Case 3
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLengthName = "Knee"
                
            Case 4
                If udtDefault.SheathMidiLen = 0 Then udtDefault.SheathMidiLen = udtSetting.KneeDepth + 3#
                udtDefault.FinLength = udtDefault.SheathMidiLen
                udtDefault.SheathFinLength = udtDefault.SheathMidiLen
                udtDefault.SheathLengthName = "Midi"
                
            Case 5
                ' Maxi and Floor are derived from Height minus udtMeas.Cb. For example, a Height
                ' of 64 and a Cb of 16 give 42 for Maxi and 40 for Floor.
                If udtDefault.SheathMaxiLen = 0 Then udtDefault.SheathMaxiLen = udtMeas.Height - udtMeas.Cb - 6#
                udtDefault.FinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathFinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathLengthName = "Maxi"
                
            Case 6
                If udtDefault.SheathFloorLen = 0 Then udtDefault.SheathFloorLen = udtMeas.Height - udtMeas.Cb - 8#
                udtDefault.FinLength = udtDefault.SheathFloorLen
                udtDefault.SheathFinLength = udtDefault.SheathFloorLen
                udtDefault.SheathLengthName = "Floor"
                
            ' An unknown option uses the Knee preset, filling it from KneeDepth if needed, and is
            ' stored as 3.
            Case Else
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLenOption = 3
                udtDefault.SheathLengthName = "Knee"
        End Select
        
    End Sub
    
    ''' <summary>
    ''' Copies the skirt preset for the chosen option into FinLength and sets its display name.
    ''' Nothing is copied while a style is loading.
    ''' </summary>
    Friend Sub GetSkirtLength()
        
        If gbLoadStyle Then Exit Sub
        Select Case udtStyle.SkirtLenOption
            
            Case 1
                udtSetting.FinLength = udtDefault.SkirtMiniLen
                udtStyleText.SkirtLenOption = "Mini"

            Case 2
                udtSetting.FinLength = udtDefault.SkirtKneeLen
                udtStyleText.SkirtLenOption = "Knee"
                
            Case 3
                udtSetting.FinLength = udtDefault.SkirtMidiLen
                udtStyleText.SkirtLenOption = "Midi"
                
            Case 4
                udtSetting.FinLength = udtDefault.SkirtMaxiLen
                udtStyleText.SkirtLenOption = "Maxi"

            Case 5
                udtSetting.FinLength = udtDefault.SkirtFloorLen
                udtStyleText.SkirtLenOption = "Floor"

            ' Any option outside 1 to 5 becomes Knee and is stored back as option 2, which is not
            ' the same number as the sheath Knee option.
            Case Else
                udtSetting.FinLength = udtDefault.SkirtKneeLen
                udtStyle.SkirtLenOption = 2
                udtStyleText.SkirtLenOption = "Knee"
        End Select
        
    End Sub
    
    ''' <summary>
    ''' Picks the default skirt length, and fills presets that are still 0 by the same formulas the
    ''' sheath presets use. Here only udtDefault.FinLength receives the result.
    ''' </summary>
    Friend Sub GetDefaultSkirtLength()
        
        Select Case udtDefault.SkirtLenOption
            
            Case 1
                ' For example, a KneeDepth of 22 gives a Mini of 16 and a Midi of 25. Maxi and
                ' Floor follow the Height - udtMeas.Cb rule below.
                If udtDefault.SkirtMiniLen = 0 Then udtDefault.SkirtMiniLen = udtSetting.KneeDepth - 6#
                udtDefault.FinLength = udtDefault.SkirtMiniLen
                udtDefault.SkirtLengthName = "Mini"

            Case 2
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
                
            Case 3
                If udtDefault.SkirtMidiLen = 0 Then udtDefault.SkirtMidiLen = udtSetting.KneeDepth + 3#
                udtDefault.FinLength = udtDefault.SkirtMidiLen
                udtDefault.SkirtLengthName = "Midi"
                
            Case 4
                If udtDefault.SkirtMaxiLen = 0 Then udtDefault.SkirtMaxiLen = udtMeas.Height - udtMeas.Cb - 6#
                udtDefault.FinLength = udtDefault.SkirtMaxiLen
                udtDefault.SkirtLengthName = "Maxi"
                
            Case 5
                If udtDefault.SkirtFloorLen = 0 Then udtDefault.SkirtFloorLen = udtMeas.Height - udtMeas.Cb - 8#
                udtDefault.FinLength = udtDefault.SkirtFloorLen
                udtDefault.SkirtLengthName = "Floor"
                
            Case Else
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
                udtDefault.SkirtLenOption = 2
        End Select
        
    End Sub
    
    ''' <summary>
    ''' Copies the length and hem circumference preset for the chosen pant option into udtSetting,
    ''' and sets the option's display text. Nothing is copied while a style is loading.
    ''' </summary>
    Friend Sub GetPantLength()
        
        ' EnableLengthOptions and SetPantLengthOptions call this routine. Because of this early
        ' exit, they refresh their combos from the stored settings during a load.
        If gbLoadStyle Then Exit Sub
        Select Case udtStyle.PantLenOption
            
            Case 1                                     '1 SHORT
                udtSetting.PantsFinLength = udtDefault.PantShortsLen
                ' The hem circumference is rounded with CInt, which rounds halves to even, so 14.5
                ' gives 14 and 15.5 gives 16. The length is copied without rounding.
                udtSetting.PantHemCir = CInt(udtDefault.PantShortsHem)
                udtStyleText.PantLenOption = "Shorts"
                
            Case 2                                     '2 BERMUDA
                udtSetting.PantsFinLength = udtDefault.PantBermudaLen
                udtSetting.PantHemCir = CInt(udtDefault.PantBermudaHem)
                udtStyleText.PantLenOption = "Bermuda"
                
            Case 3                                     '3 KNEE
                udtSetting.PantsFinLength = udtDefault.PantKneeLen
                udtSetting.PantHemCir = CInt(udtDefault.PantKneeHem)
                udtStyleText.PantLenOption = "Knee"
                
            Case 4                                     '4 CAPRI
                udtSetting.PantsFinLength = udtDefault.PantCapriLen
                udtSetting.PantHemCir = CInt(udtDefault.PantCapriHem)
                udtStyleText.PantLenOption = "Capri"

            Case 5                                     '5 ANKLE
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtStyleText.PantLenOption = "Pant"

            ' Unknown options become the Pant length and are stored as 5. EnableLengthOptions also
            ' uses option 5 as its reset.
            Case Else
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtStyle.PantLenOption = 5
                udtStyleText.PantLenOption = "Pant"
        End Select

    End Sub
    
    ''' <summary>
    ''' Sets udtDefault's own pant length, hem circumference and name from
    ''' udtDefault.PantLengthOption. Unlike the sheath and skirt defaults, it does not fill any
    ''' preset that is 0.
    ''' </summary>
    Friend Sub GetDefaultPantLength()
        
        Select Case udtDefault.PantLengthOption
            
            Case 1                                     '1 SHORT
                udtDefault.PantsFinLength = udtDefault.PantShortsLen
                udtDefault.PantHemCir = CInt(udtDefault.PantShortsHem)
                udtDefault.PantLengthName = "Shorts"
                
            Case 2                                     '2 BERMUDA
                udtDefault.PantsFinLength = udtDefault.PantBermudaLen
                udtDefault.PantHemCir = CInt(udtDefault.PantBermudaHem)
                udtDefault.PantLengthName = "Bermuda"
                
            Case 3                                     '3 KNEE
                udtDefault.PantsFinLength = udtDefault.PantKneeLen
                udtDefault.PantHemCir = CInt(udtDefault.PantKneeHem)
                udtDefault.PantLengthName = "Knee"
                
            Case 4                                     '4 CAPRI
                udtDefault.PantsFinLength = udtDefault.PantCapriLen
                udtDefault.PantHemCir = CInt(udtDefault.PantCapriHem)
                udtDefault.PantLengthName = "Capri"

            Case 5                                     '5 ANKLE
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtDefault.PantLengthName = "Pant"

            ' An out-of-range default option is replaced by 5 and takes the Pant preset.
            Case Else
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = CInt(udtDefault.PantAnkleHem)
                udtDefault.PantLengthOption = 5
                udtDefault.PantLengthName = "Pant"

        End Select
        
    End Sub
    
End Module
