' Keeps the pants settings form self-consistent. When the style, waistline, closure, lower dart
' type, leg style, length, hemline or skort panel changes, these routines enable or disable the
' matching button collections and combo boxes. They also coerce the shared state in udtStyle,
' udtStyleText and udtSetting to a combination the form allows. ResetPantStyles drives a style
' change: it restores a broad baseline first and then narrows it with style, waistline, leg, dart,
' length and hemline rules, so later calls can undo earlier ones and call order matters. Many
' helpers skip their forced default choices while the global gbLoadStyle is True, so values read
' from a saved style survive. Each numeric code is written together with its udtStyleText string
' and the Checked state of the button at that index.
Option Explicit On
Module modPantsNavigation
    ''' <summary>
    ''' Baseline first, restrictions second: EnablePantStyleSettings turns most controls back on,
    ''' and each later step only narrows or re-selects, so running a step before it would have its
    ''' restrictions wiped. The hemline step comes last because EnablePantsHemlines, reached
    ''' directly in the first branch below and for leg styles 1 to 5 through
    ''' SetPantHemlinesByLegStyle, resets the hemline to 0 (None) whenever gbLoadStyle is False.
    ''' </summary>
    Friend Sub ResetPantStyles()
        ' Call ResetPantStyles every time the PantStyle is changed
        EnablePantStyleSettings()
        EnableInitialPantStyleSettings()
        EnablePantWaistlinesByStyle()
        EnablePantLegsByStyle()
        EnablePantDartsByStyle()
        ChangeFinishedPantLength()
        Select Case udtStyleText.LStyle
            ' These styles get no hemline choices at all; every other style takes its hemline
            ' buttons, hem circumference, knee, hip and flare enablement from the current leg
            ' style.
            Case "Side Placket", "Contoured", "Briefs", "Tap Pants", "Work Out", "Wrap Pants"
                Call EnablePantsHemlines(False)
            Case Else
                Call SetPantHemlinesByLegStyle()
        End Select
    End Sub

    ''' <summary>
    ''' Applies per-style restrictions on top of the baseline from EnablePantStyleSettings. The
    ''' first Select sets drops, lengths and locked combos; the later Selects are independent passes
    ''' for wild cut, crotch cut, closures, length options and hem move, so one style can be matched
    ''' in several of them. Several branches write settings even while gbLoadStyle is True, so a
    ''' loaded style can still have its yoke depth, dart position, length or hem move replaced here.
    ''' </summary>
    Friend Sub EnableInitialPantStyleSettings()
        Select Case udtStyleText.LStyle
            Case "Classic Jeans"
                ' Drop defaults are imposed only on a fresh style choice, not on load. The
                ' udtSetting values are set first and then passed in front, back, side order to
                ' ResetWaistDropCombos, the same order used with the udtDefault drops in
                ' EnablePantStyleSettings.
                If gbLoadStyle = False Then
                    udtSetting.SsDrop = 1.5
                    udtSetting.CfDrop = 1.5
                    udtSetting.CbDrop = 1.5
                    Call ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If
            Case "Hip Huggers"
                If gbLoadStyle = False Then
                    udtSetting.SsDrop = 3
                    udtSetting.CfDrop = 3
                    udtSetting.CbDrop = 3
                    Call ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If
            ' Contoured pins the finished length to the default ankle length and locks the length
            ' and hem combos, leaving the flare editable. The length combo shows the value in
            ' display units rounded by CInt to a whole number, so a product of 38.6 displays as
            ' 39, while udtSetting.PantsFinLength is assigned the unscaled default; the flare
            ' combo keeps RoundUnits decimal places instead.
            Case "Contoured"
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbPantFlare.Enabled = True
                cmbLength.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantFlare = 3
                cmbPantFlare.Text = System.Math.Round(udtSetting.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Pegged locks hip shape, waist ease, low waist and all three waist drop combos, so
            ' the drops stay at the udtDefault values the baseline wrote.
            Case "Pegged"
                cmbHipShape.Enabled = False '0
                cmbWaistEase.Enabled = False '3
                cmbLowWaist.Enabled = False '7
                cmbCfDrop.Enabled = False 'A
                cmbCbDrop.Enabled = False 'B
                cmbSsDrop.Enabled = False 'C
            ' Convertible only raises the finished length, never shortens it: with an ankle
            ' default of 38, a length of 30 becomes 38 while 40 is kept. The shorts inseam takes
            ' its default, the length option is forced to 5 (Pant) and the length combo is locked.
            Case "Convertible"
                If udtSetting.PantsFinLength < udtDefault.PantAnkleLen Then
                    cmbLength.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                End If
                udtSetting.ShortsInseamLength = udtDefault.PantShortsLen
                udtStyle.PantLenOption = 5
                udtStyleText.PantLenOption = "Pant"
                PantLengthBtns(udtStyle.PantLenOption).Checked = True
                cmbLength.Enabled = False
            ' On a fresh choice the three drops follow the yoke depth, so a yoke depth of 4 gives
            ' front, back and side drops of 4. The drop combos are then locked, leaving
            ' cmbLYokeDepth as the editable control for the waist.
            Case "Stretch Yoke"
                If gbLoadStyle = False Then
                    udtSetting.SsDrop = udtSetting.LYokeDepth
                    udtSetting.CfDrop = udtSetting.LYokeDepth
                    udtSetting.CbDrop = udtSetting.LYokeDepth
                    Call ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                End If
                cmbLowWaist.Enabled = False '7
                cmbWaistEase.Enabled = False '3
                cmbLYokeDepth.Enabled = True
                cmbCfDrop.Enabled = False 'A
                cmbCbDrop.Enabled = False 'B
                cmbSsDrop.Enabled = False 'C
            ' Inset Panel sets the yoke depth to 5 on every pass, loads included, and zeroes the
            ' three drops with their combos locked.
            Case "Inset Panel"
                cmbWaistEase.Enabled = False '3
                cmbLowWaist.Enabled = False '7
                udtSetting.LYokeDepth = 5
                cmbLYokeDepth.Text = System.Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                cmbCfDrop.Enabled = False 'A
                cmbCbDrop.Enabled = False 'B
                cmbSsDrop.Enabled = False 'C
                Call ResetWaistDropCombos(0, 0, 0)
            ' These four styles lock ease, hem, hip and knee combos and zero the drops; Side Panel
            ' alone gets the panel width combo back, which the baseline left disabled.
            Case "Side Placket", "Sweat Pants", "Side Panel", "Work Out"
                cmbWaistEase.Enabled = False '3
                cmbHemCir.Enabled = False ' ,E
                cmbHemWidth.Enabled = False 'D
                cmbLowWaist.Enabled = False '7
                cmbHipShape.Enabled = False '0
                cmbHipDepth.Enabled = False 'F
                cmbKneeWidth.Enabled = False  'G
                cmbKneeDepth.Enabled = False 'H
                cmbCfDrop.Enabled = False 'A
                cmbCbDrop.Enabled = False 'B
                cmbSsDrop.Enabled = False 'C
                Call ResetWaistDropCombos(0, 0, 0)
                If udtStyleText.LStyle = "Side Panel" Then
                    cmbPanelWidth.Enabled = True
                End If
            ' Wrap Pants locks the hip and knee combos while leaving hem and drop settings at the
            ' baseline.
            Case "Wrap Pants"
                cmbHipShape.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
            ' Sailor resets the front dart position to its default on every pass, loads included,
            ' and shows it rounded to RoundUnits places.
            Case "Sailor"
                udtSetting.FDartPosition = udtDefault.FDartPosition
                cmbFDartPosition.Text = System.Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Case "Boyfriend", "No Sideseam", "No Ss Boyfriend"
                cmbHipShape.Enabled = False
            ' Culottes lock hem circumference, hip and knee combos; Briefs, below, lock the same
            ' set plus hem width.
            Case "Culottes"
                cmbHemCir.Enabled = False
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
            ' Tap Pants lock almost every measurement combo, including length, crotch extensions
            ' and side seam move, and zero the drops; hip ease is the one measurement explicitly
            ' re-enabled here.
            Case "Tap Pants"
                cmbHemWidth.Enabled = False
                cmbWaistEase.Enabled = False
                cmbCrotchEase.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                Call ResetWaistDropCombos(0, 0, 0)
                cmbSsMove.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = False
                cmbLength.Enabled = False
                cmbHemCir.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbHipEase.Enabled = True
        End Select
        ' Wild cut is removed for these styles: the checkbox is disabled and, if the flag was set,
        ' both udtStyle.WildCut and the checkbox are cleared so they stay in step. Styles not
        ' listed keep the checkbox enabled from the baseline.
        Select Case udtStyleText.LStyle
            Case "Stretch Yoke", "Side Placket", "Culottes", "Classic Jeans", "Contoured", "Hip Huggers", "Sweat Pants", "Pegged", "Work Out", "Side Panel", "Tap Pants", "Wrap Pants", "Inset Panel", "Briefs"
                chkWildCut.Enabled = False
                If udtStyle.WildCut = True Then
                    udtStyle.WildCut = False
                    chkWildCut.Checked = False
                End If
        End Select
        ' Crotch cut and crotch shape are switched together. Disabling the crotch cut also sets it
        ' to 1 (Slack Cut) when not loading, so a fresh selection of these styles drafts with that
        ' cut.
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Culottes", "Sweat Pants", "Pegged", "Briefs", "Work Out", "Side Panel", "Tap Pants"
                Call EnablePantsCrotchCut(False)
                Call AllFormSettings.EnableCrotchShape(False)
            Case Else
                Call EnablePantsCrotchCut(True)
                Call AllFormSettings.EnableCrotchShape(True)
        End Select
        Select Case udtStyleText.LStyle
            ' These styles take no closure. EnableLowerClosures(False) can itself move closure 0
            ' to 4 (Back Zipper), on a fresh choice or when the waist is not 3, so the reset to 0
            ' right after it is what leaves No Closure selected; swapping the order would leave
            ' Back Zipper.
            Case "Side Placket", "Sweat Pants", "Inset Panel", "Work Out", "Side Panel", "Tap Pants", "Stretch Yoke", "Wrap Pants"
                Call EnableLowerClosures(False)
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True
            ' Culottes keep every closure except button 21, and a selected closure 21 becomes 3
            ' (Front Zipper). EnableLowerClosures runs first, so its own fallbacks apply before
            ' this one.
            Case "Culottes"
                Call EnableLowerClosures(True)
                LClosureBtns(21).Enabled = False 'CHANGE ZIP TO SNAP
                Select Case udtStyle.LClosure
                    Case 21
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case Else
                Call EnableLowerClosures(True)
        End Select
        Select Case udtStyleText.LStyle
            ' These five styles lose every length option button; Convertible already fixed option
            ' 5 in the first Select.
            Case "Contoured", "Briefs", "Convertible", "Tap Pants", "Pegged"
                Call EnableLengthOptions(False)
            ' Tiered and Puzzle allow only length options 4 and 5. Any other choice moves to 5
            ' (Pant) and GetPantLength is called before both combos are refilled from
            ' udtSetting.PantsFinLength and PantHemCir as whole display units.
            Case "Tiered", "Puzzle"
                Call EnableLengthOptions(False)
                PantLengthBtns(4).Enabled = True
                PantLengthBtns(5).Enabled = True
                If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    Call GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If
            Case Else
                Call EnableLengthOptions(True)
        End Select
        Select Case udtStyleText.LStyle
            ' Hem move is zeroed and locked for these styles. Every other style has it restored to
            ' udtDefault.PantHemMove on each pass of this method, even with gbLoadStyle True, so a
            ' loaded hem move does not survive here.
            Case "Boyfriend", "No Ss Boyfriend", "No Sideseam", "Contoured", "Convertible", "Side Placket", "Sweat Pants", "Side Panel", "Work Out", "Wrap Pants", "Sailor", "Culottes", "Briefs", "Tap Pants"
                cmbPantHemMove.Enabled = False
                udtSetting.PantHemMove = 0
                cmbPantHemMove.Text = "0"
            Case Else
                cmbPantHemMove.Enabled = True
                udtSetting.PantHemMove = udtDefault.PantHemMove
                cmbPantHemMove.Text = System.Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End Select
    End Sub

    ''' <summary>
    ''' Re-applies waistline-dependent rules from udtStyle.LWaist. It derives WaistFit, restores a
    ''' small baseline of controls and removes closure 21 for any waist but 3. It then runs one
    ''' branch per waist code for skort panel, wild cut, drops, darts and closures. Belt loops
    ''' follow, then EnablePantDartsByStyle and ResetWaistFit run last, so style-level dart rules
    ''' override what the branches set. Any exception is reported through GeneralError under this
    ''' method's name.
    ''' </summary>
    Friend Sub SetPantWaistlineOptions()
        Dim sProcName As String
        ' The method name comes from reflection, so the error report names this routine without a
        ' hard-coded string.
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            ' Waist codes 3, 4 and 7 give WaistFit 2 and all others give 1; for example, LWaist 6
            ' gives 1. For Classic, Convertible, No Sideseam and the boyfriend styles,
            ' EnablePantDartsByStyle later rewrites WaistFit, so Classic with waist 4 ends at 1,
            ' not 2.
            Select Case udtStyle.LWaist
                Case 3, 4, 7
                    udtStyle.WaistFit = 2
                Case Else
                    udtStyle.WaistFit = 1
            End Select
            ' Shared starting point for every waist code: facings and yoke depth off, waist ease
            ' and hip depth on, closure button 22 available. The branches below switch individual
            ' controls back.
            cmbFacings.Enabled = False
            cmbWaistEase.Enabled = True '3
            cmbLYokeDepth.Enabled = False '2
            cmbHipDepth.Enabled = True 'F
            LClosureBtns(22).Enabled = True 'SNAP TO ZIP

            ' Button 21 is offered only with waist 3; with any other waist, a selected closure 21
            ' falls back to 0 (No Closure).
            If udtStyle.LWaist <> 3 Then
                LClosureBtns(21).Enabled = False 'CHANGE ZIP TO SNAP
                Select Case udtStyle.LClosure
                    Case 21
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(0).Checked = True
                End Select
            End If
            ' Waist codes 1, 2 and 6. The skort panel checkbox stays usable only for Classic and
            ' Hip Huggers; other styles clear both the checkbox and udtStyle.SkortPanel. Facings
            ' are enabled for waist 2 alone.
            Select Case udtStyle.LWaist
                Case 1, 2, 6
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Hip Huggers"
                            chkSkortPanel.Enabled = True
                        Case Else
                            chkSkortPanel.Enabled = False
                            chkSkortPanel.Checked = False
                            udtStyle.SkortPanel = False
                    End Select
                    If udtStyle.LWaist = 2 Then cmbFacings.Enabled = True '5
                    Select Case udtStyleText.LStyle
                        Case "Side Placket", "Culottes", "Classic Jeans", "Hip Huggers", "Sweat Pants", "Contoured", "Pegged", "Work Out", "Side Panel"
                            chkWildCut.Enabled = False
                        Case Else
                            chkWildCut.Enabled = True
                    End Select
                    cmbFDartPosition.Enabled = True 'I
                    cmbBDartPosition.Enabled = True 'J
                    ' Culottes get one front and one back dart, lower dart buttons 1 and 3, and
                    ' all drop and dart combos enabled.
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
                        ' Classic turns on every lower dart button and front dart buttons 1 and 2.
                        ' With the Trouser Pleats dart text, front counts 0 and 3 are disabled and
                        ' the count is set to 1.
                        Case "Classic"
                            Call EnableLowerDarts(True)
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = True
                            cmbSsDrop.Enabled = True
                            FWaistDartBtns(1).Enabled = True
                            FWaistDartBtns(2).Enabled = True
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
                            ' With a skort panel the lower dart buttons are disabled, which resets
                            ' the dart type to 1 when not loading, while both waist dart groups
                            ' are re-enabled. Front button 0 is disabled, and if it was checked
                            ' the count moves to 1.
                            If udtStyle.SkortPanel = True Then
                                Call EnableLowerDarts(False)
                                Call EnablePantFrontWaistDarts(True)
                                Call EnablePantBackWaistDarts(True)
                                cmbCfDrop.Enabled = True
                                cmbCbDrop.Enabled = True
                                cmbSsDrop.Enabled = True
                                FWaistDartBtns(0).Enabled = False
                                If FWaistDartBtns(0).Checked = True Then
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                End If
                                cmbFDartPosition.Enabled = True
                                cmbBDartPosition.Enabled = True
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                            End If
                        ' Classic Jeans keep the back drop locked while front and side drops stay
                        ' editable.
                        Case "Classic Jeans"
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = False
                            cmbSsDrop.Enabled = True
                        Case "Hip Huggers", "Contoured", "Convertible", "Briefs", "No Sideseam"
                            cmbCfDrop.Enabled = True
                            cmbCbDrop.Enabled = True
                            cmbSsDrop.Enabled = True
                    End Select
                ' Waist 7 turns front waist darts off, which when not loading also sets both front
                ' and back counts to 1. Back darts stay editable except for Culottes, and the
                ' skort panel is cleared.
                Case 7
                    Call EnablePantFrontWaistDarts(False)
                    If udtStyleText.LStyle <> "Culottes" Then Call EnablePantBackWaistDarts(True)
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                ' Waist 3 disables every dart control and locks waist ease but enables the three
                ' drop combos; the skort panel is cleared in flag and checkbox alike.
                Case 3
                    Call EnableLowerDarts(False)
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    cmbWaistEase.Enabled = False
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False

                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    Select Case udtStyleText.LStyle
                        ' For these styles closure 22 is unavailable with waist 3, and a selected
                        ' 22 falls back to 4 (Back Zipper).
                        Case "Stretch Yoke", "Side Placket", "Pegged", "Side Panel", "Leggings", "No Sideseam", "Sweat Pants", "Wrap Shorts", "Hip Huggers", "Classic Jeans", "Contoured", "Tiered", "Puzzle"
                            LClosureBtns(22).Enabled = False 'SNAP TO ZIP
                            Select Case udtStyle.LClosure
                                Case 22
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                    LClosureBtns(udtStyle.LClosure).Checked = True
                            End Select
                    End Select
                    If udtStyle.WaistFit = 2 Then
                        Select Case udtStyleText.LStyle
                            ' Button 21 is withheld for these styles even with waist 3, and a
                            ' selected closure 21 falls back to 0; other styles with waist 3 get
                            ' the button enabled.
                            Case "Culottes", "Tiered", "Puzzle", "No Sideseam", "Running Shorts", "Boxers", "Bloomers", "Tights"
                                LClosureBtns(21).Enabled = False 'CHANGE ZIP TO SNAP
                                Select Case udtStyle.LClosure
                                    Case 21
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(udtStyle.LClosure).Checked = True
                                End Select
                            Case Else
                                'need to enable else waist 3
                                If udtStyle.LWaist = 3 Then
                                    LClosureBtns(21).Enabled = True
                                End If
                        End Select
                    Else
                        LClosureBtns(21).Enabled = False 'CHANGE ZIP TO SNAP
                    End If
                    ' With waist 3, wild cut is offered only for Pull On and No Sideseam; every
                    ' other style disables it and clears a set flag and checkbox together.
                    If udtStyleText.LStyle = "Pull On" Or udtStyleText.LStyle = "No Sideseam" Then
                        chkWildCut.Enabled = True
                    Else
                        chkWildCut.Enabled = False
                        If udtStyle.WildCut = True Then
                            udtStyle.WildCut = False
                            chkWildCut.Checked = False
                        End If
                    End If

                ' Waist 4 turns back waist darts off, and wild cut follows the same style list as
                ' waists 1, 2 and 6.
                Case 4
                    Call EnablePantBackWaistDarts(False)
                    Select Case udtStyleText.LStyle
                        Case "Side Placket", "Culottes", "Classic Jeans", "Hip Huggers", "Sweat Pants", "Contoured", "Pegged", "Work Out", "Side Panel"
                            chkWildCut.Enabled = False
                        Case Else
                            chkWildCut.Enabled = True
                    End Select
                    Select Case udtStyleText.LStyle
                        ' Culottes disable the front dart group, which also disables the front
                        ' length and position combos, then fix one front dart and re-enable those
                        ' two combos. Moving the combo lines above the call would leave them
                        ' disabled.
                        Case "Culottes"
                            Call EnablePantFrontWaistDarts(False)
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            cmbFLDartLength.Enabled = True
                            cmbFDartPosition.Enabled = True
                        ' Classic re-enables front darts and all four lower dart buttons; with a
                        ' skort panel a front count of 0 is not allowed and becomes 1.
                        Case "Classic"
                            Call EnablePantFrontWaistDarts(True)
                            LDartBtns(1).Enabled = True
                            LDartBtns(2).Enabled = True
                            LDartBtns(3).Enabled = True
                            LDartBtns(4).Enabled = True

                            If udtStyle.SkortPanel = True Then
                                FWaistDartBtns(0).Enabled = False
                                If udtStyle.NumFWaistDarts = 0 Then
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                End If
                                cmbFLDartLength.Enabled = True
                                cmbFDartPosition.Enabled = True
                            End If
                        Case "Briefs"
                            Call EnablePantFrontWaistDarts(False)
                            Call EnablePantBackWaistDarts(False)
                    End Select
                ' Waist 5 removes dart choice, skort panel, drops and wild cut, fixing one front
                ' and one back dart whose length combos stay editable. Wild cut is cleared in the
                ' checkbox and in udtStyle together.
                Case 5
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    Call ResetWaistDropCombos(0, 0, 0)
                    chkWildCut.Enabled = False
                    chkWildCut.Checked = False
                    udtStyle.WildCut = False
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                ' Waist 8 disables both dart groups and fixes one dart on each side; counts and
                ' buttons are rewritten only when they differ from 1.
                Case 8
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    If udtStyle.NumFWaistDarts <> 1 Then
                        udtStyle.NumFWaistDarts = 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    End If
                    If udtStyle.NumBWaistDarts <> 1 Then
                        udtStyle.NumBWaistDarts = 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If
                ' Waist 9 disables both dart groups, fixes one dart on each side, locks hip depth
                ' and zeroes the drops, so yoke depth is the editable waist measurement.
                Case 9
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    ' Hip depth is kept deeper than the yoke: a yoke depth of 9 with hip depth 8
                    ' gives a hip depth of 10. Equal values such as 8 and 8 are left unchanged,
                    ' because the test is strict.
                    If udtSetting.LYokeDepth > udtSetting.HipDepth Then
                        udtSetting.HipDepth = udtSetting.LYokeDepth + 1
                        cmbHipDepth.Text = System.Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                    If udtStyle.NumFWaistDarts <> 1 Then
                        udtStyle.NumFWaistDarts = 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    End If
                    If udtStyle.NumBWaistDarts <> 1 Then
                        udtStyle.NumBWaistDarts = 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If
                    chkWildCut.Enabled = False
                    chkWildCut.Checked = False
                    cmbLYokeDepth.Enabled = True
                    cmbHipDepth.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    Call ResetWaistDropCombos(0, 0, 0)
                ' Waist 11 keeps only the front drop editable and copies it to the back and side
                ' drops; a front drop of 2 gives back and side drops of 2 before all three combos
                ' are refreshed.
                Case 11
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    udtSetting.CbDrop = udtSetting.CfDrop
                    udtSetting.SsDrop = udtSetting.CfDrop
                    Call ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                Case 13
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
            End Select
            ' Belt loops exist only for waist 1; any other waist clears the flag and the checkbox
            ' so no disabled checkbox stays checked.
            If udtStyle.LWaist = 1 Then
                chkBeltLoops.Enabled = True
            Else
                chkBeltLoops.Enabled = False
                udtStyle.BeltLoops = False
                chkBeltLoops.Checked = False
            End If
            ' Style dart rules run after the waist branches and may undo their dart enablement and
            ' WaistFit; ResetWaistFit then runs with the final values.
            Call EnablePantDartsByStyle()
            Call ResetWaistFit()
        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets lower dart and waist dart availability from the style. Lower dart buttons exist only
    ''' for Classic without waist 3; otherwise they are disabled, which resets the dart type to 1
    ''' (Darts) unless loading. Later branches may turn a subset back on.
    ''' </summary>
    Friend Sub EnablePantDartsByStyle()
        If udtStyleText.LStyle = "Classic" And udtStyle.LWaist <> 3 Then
            Call EnableLowerDarts(True)
        Else
            Call EnableLowerDarts(False)
        End If
        Select Case udtStyleText.LStyle
            Case "Classic", "Convertible", "No Sideseam", "Boyfriend", "No Ss Boyfriend"
                ' Waist 3 removes both waist dart groups and sets WaistFit 2. Other waists enable
                ' front darts, drop back darts for waist 4, set WaistFit 1 and enable the skort
                ' panel checkbox.
                If udtStyle.LWaist = 3 Then
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    udtStyle.WaistFit = 2
                Else
                    Call EnablePantFrontWaistDarts(True)
                    If udtStyle.LWaist = 3 Or udtStyle.LWaist = 4 Then
                        Call EnablePantBackWaistDarts(False)
                    Else
                        Call EnablePantBackWaistDarts(True)
                    End If
                    udtStyle.WaistFit = 1
                    chkSkortPanel.Enabled = True
                End If
            ' Classic Jeans end with zero front darts and one back dart, with both groups locked.
            ' Disabling the front group resets both counts to 1 when not loading, so the counts
            ' written after the calls are the ones that stick.
            Case "Classic Jeans"
                Call EnablePantFrontWaistDarts(False)
                Call EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 0
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            ' Hip Huggers fix one dart on each side with both groups locked.
            Case "Hip Huggers"
                Call EnablePantFrontWaistDarts(False)
                Call EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            Case "Side Placket", "Sweat Pants", "Pegged", "Pull On", "Briefs", "Work Out", "Side Panel", "Tap Pants", "Inset Panel", "Stretch Yoke", "Wrap Pants"
                Call EnablePantFrontWaistDarts(False)
                Call EnablePantBackWaistDarts(False)
            ' Contoured allows only front darts; Sailor, below, allows only back darts.
            Case "Contoured"
                Call EnablePantFrontWaistDarts(True)
                Call EnablePantBackWaistDarts(False)
            Case "Sailor"
                Call EnablePantFrontWaistDarts(False)
                Call EnablePantBackWaistDarts(True)
            Case "Culottes"
                Call EnablePantFrontWaistDarts(False)
                Call EnablePantBackWaistDarts(False)
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                ' Culottes fix one dart on each side and re-enable lower dart buttons 1 and 3,
                ' which the opening EnableLowerDarts(False) had disabled because the style is not
                ' Classic.
                LDartBtns(1).Enabled = True
                LDartBtns(2).Enabled = False
                LDartBtns(3).Enabled = True
                LDartBtns(4).Enabled = False
                ' Culottes move a lower dart choice of 2 or 4 back to 1 ("Darts").
                Select Case udtStyle.LDarts
                    Case 2, 4
                        udtStyle.LDarts = 1
                        udtStyleText.LDarts = "Darts"
                        LDartBtns(udtStyle.LDarts).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Chooses which waistline buttons each style offers and, for several styles, the waistline
    ''' itself. Guarded defaults apply only when gbLoadStyle is False, but the elastic, Pegged, Wrap
    ''' Pants, Briefs, Sailor and boyfriend branches can set LWaist regardless. Belt loops and
    ''' ResetWaistFit are applied to the final waist, and errors go to GeneralError.
    ''' </summary>
    Friend Sub EnablePantWaistlinesByStyle()
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            Select Case udtStyleText.LStyle
                ' Culottes offer every waistline except buttons 5, 9 and 11, defaulting to waist 1
                ' (Waistband) on a fresh choice.
                Case "Culottes"
                    Call EnableWaistlines(True)
                    WaistBtns(5).Enabled = False
                    WaistBtns(9).Enabled = False
                    WaistBtns(11).Enabled = False
                    If gbLoadStyle = False Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                ' Classic with the Princess dart text offers waists 1, 2, 3, 4, 6 and 10. A skort
                ' panel then re-enables all waists and removes 3, 5, 7, 9 and 11, replacing the
                ' Princess list, and defaults to waist 1 when not loading.
                Case "Classic"
                    Select Case udtStyleText.LDarts
                        Case "Princess"
                            Call EnableWaistlines(False)
                            WaistBtns(1).Enabled = True 'Waistband
                            WaistBtns(2).Enabled = True 'Contour
                            WaistBtns(3).Enabled = True 'Complete Elastic
                            WaistBtns(4).Enabled = True 'Partial Elastic
                            WaistBtns(6).Enabled = True 'Partial Facing
                            WaistBtns(10).Enabled = True 'All Facing
                            If gbLoadStyle = False Then
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                            End If
                        Case Else
                            Call EnableWaistlines(True)
                    End Select
                    If udtStyle.SkortPanel = True Then
                        Call EnableWaistlines(True)
                        WaistBtns(3).Enabled = False
                        WaistBtns(5).Enabled = False
                        WaistBtns(7).Enabled = False
                        WaistBtns(9).Enabled = False
                        WaistBtns(11).Enabled = False
                        If gbLoadStyle = False Then
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                        End If
                    End If
                ' Classic Jeans offer only waists 1 and 6; Hip Huggers, below, add 2.
                Case "Classic Jeans"
                    Call EnableWaistlines(False)
                    WaistBtns(1).Enabled = True 'Waistband
                    WaistBtns(6).Enabled = True 'Partial Facing
                    If gbLoadStyle = False Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                Case "Hip Huggers"
                    Call EnableWaistlines(False)
                    WaistBtns(1).Enabled = True 'Waistband
                    WaistBtns(2).Enabled = True 'Contour
                    WaistBtns(6).Enabled = True 'Partial Facing
                    If gbLoadStyle = False Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                ' These styles are elastic-only: LWaist is forced to 3 (Full Elastic) and WaistFit
                ' to 2 (Unfitted), even while loading. EnableWaistlines(False) may first set waist
                ' 1 when not loading, which these lines overwrite, so they must follow that call.
                Case "Side Placket", "Sweat Pants", "Pull On", "Side Panel", "Inset Panel", "Stretch Yoke", "Tap Pants", "Work Out"
                    Call EnableWaistlines(False)
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                    WaistBtns(udtStyle.LWaist).Checked = True
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                Case "Contoured"
                    Call EnableWaistlines(False)
                    WaistBtns(1).Enabled = True 'Waistband
                    WaistBtns(2).Enabled = True 'Contour
                    WaistBtns(6).Enabled = True 'Partial Facing
                    WaistBtns(10).Enabled = True 'All Facing
                    If gbLoadStyle = False Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                ' Pegged and Wrap Pants disable every waist button and force waist 1 on every
                ' pass.
                Case "Pegged", "Wrap Pants"
                    Call EnableWaistlines(False)
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    WaistBtns(udtStyle.LWaist).Checked = True
                Case "Convertible"
                    Call EnableWaistlines(True)
                ' Briefs offer waists 1, 3, 4 and 7; a waist of 2, 5 or 6 falls back to 1, loads
                ' included.
                Case "Briefs"
                    Call EnableWaistlines(False)
                    WaistBtns(1).Enabled = True
                    WaistBtns(3).Enabled = True
                    WaistBtns(4).Enabled = True
                    WaistBtns(7).Enabled = True
                    Select Case udtStyle.LWaist
                        Case 2, 5, 6
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                    End Select
                ' No Sideseam uses the same waist availability and fresh-choice default as
                ' Culottes.
                Case "No Sideseam"
                    Call EnableWaistlines(True)
                    WaistBtns(5).Enabled = False
                    WaistBtns(9).Enabled = False
                    WaistBtns(11).Enabled = False
                    If gbLoadStyle = False Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                ' Sailor is fixed to waist 2, written here with the text Facing, with every waist
                ' button disabled.
                Case "Sailor"
                    Call EnableWaistlines(False)
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Facing"
                    WaistBtns(udtStyle.LWaist).Checked = True
                ' Boyfriend styles lose only waist 9, which falls back to 1.
                Case "Boyfriend", "No Ss Boyfriend"
                    Call EnableWaistlines(True)
                    WaistBtns(9).Enabled = False
                    If udtStyle.LWaist = 9 Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
                Case Else
                    Call EnableWaistlines(True)
            End Select

            ' Same belt-loop rule as SetPantWaistlineOptions, applied to the waist this method
            ' settled on.
            If udtStyle.LWaist = 1 Then
                chkBeltLoops.Enabled = True
            Else
                chkBeltLoops.Enabled = False
                udtStyle.BeltLoops = False
                chkBeltLoops.Checked = False
            End If
            Call ResetWaistFit()
        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets which leg styles each pants style may use. For No Sideseam and Wrap Pants only 2 and 4
    ''' remain. On a fresh choice EnablePantsLegStyle(False) first sets leg style 1, which the inner
    ''' Select then moves to 2 (Tapered), so these styles start on Tapered.
    ''' </summary>
    Friend Sub EnablePantLegsByStyle()
        Select Case udtStyleText.LStyle
            Case "Side Placket", "Culottes", "Sweat Pants", "Contoured", "Pegged", "Briefs", "Work Out", "Side Panel", "Tap Pants", "Boyfriend", "No Ss Boyfriend"
                Call EnablePantsLegStyle(False)
            Case "No Sideseam", "Wrap Pants"
                Call EnablePantsLegStyle(False)
                PantLegStyleBtns(2).Enabled = True 'Reveal Side Closure
                PantLegStyleBtns(4).Enabled = True 'Straight Snap
                Select Case udtStyle.PantLegStyle
                    Case 1, 3, 5
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End Select
            Case Else
                Call EnablePantsLegStyle(True)
        End Select
    End Sub

    ''' <summary>
    ''' Applies closure-driven waist limits. gbLoadStyle is forced True around
    ''' EnablePantWaistlinesByStyle so that its guarded defaults do not replace the current waist,
    ''' then restored to its saved value. That call catches its own exceptions, so the restore is
    ''' reached.
    ''' </summary>
    Friend Sub SetPantClosureOptions()
        Dim bLoading As Boolean = gbLoadStyle
        gbLoadStyle = True
        Call EnablePantWaistlinesByStyle()
        gbLoadStyle = bLoading
        ' Closure 3 rules out waist 7 and closure 4 rules out waist 4, each falling back to 1
        ' (Waistband). Closures 9 and 10 allow only waists 1, 4, 6 and 8, so waist 3 becomes 1.
        ' Closure 21 forces waist 3 (Full Elastic), matching the rule that button 21 is offered
        ' only with waist 3.
        Select Case udtStyle.LClosure
            Case 3 'Front Zipper
                WaistBtns(7).Enabled = False
                Select Case udtStyle.LWaist
                    Case 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select
            Case 4 'Back Zipper
                WaistBtns(4).Enabled = False
                Select Case udtStyle.LWaist
                    Case 4
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select
            Case 9, 10
                Call EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(6).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(8).Enabled = True
                Select Case udtStyle.LWaist
                    Case 1, 4, 6, 8
                    Case Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select
            Case 21
                If udtStyle.LWaist <> 3 Then
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                    WaistBtns(udtStyle.LWaist).Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enables or disables front waist dart buttons 0 to 3 and the front length and position
    ''' combos, with each enable line skipping a control that is Nothing. Disabling outside a load
    ''' also sets both front and back counts to 1, so callers wanting other counts assign them after
    ''' this call. Exceptions are passed to GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub EnablePantFrontWaistDarts(ByVal bEnabled As Boolean)
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            If FWaistDartBtns(0) IsNot Nothing Then FWaistDartBtns(0).Enabled = bEnabled
            If FWaistDartBtns(1) IsNot Nothing Then FWaistDartBtns(1).Enabled = bEnabled
            If FWaistDartBtns(2) IsNot Nothing Then FWaistDartBtns(2).Enabled = bEnabled
            If FWaistDartBtns(3) IsNot Nothing Then FWaistDartBtns(3).Enabled = bEnabled
            If cmbFLDartLength IsNot Nothing Then cmbFLDartLength.Enabled = bEnabled
            If cmbFDartPosition IsNot Nothing Then cmbFDartPosition.Enabled = bEnabled
            If bEnabled = False Then
                If gbLoadStyle = False Then
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    ' 4/23/2010 Add Klugey way of turning off Back Double Dart for Boyfriend
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End If
            End If

        Catch ex As Exception
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles back waist dart buttons 1 to 3 and the back length and position combos, each checked
    ''' for Nothing; button 0 is not touched, and unlike the front routine this never changes dart
    ''' counts.
    ''' </summary>
    Friend Sub EnablePantBackWaistDarts(ByVal bEnabled As Boolean)
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            If BWaistDartBtns(1) IsNot Nothing Then BWaistDartBtns(1).Enabled = bEnabled '1 DART  
            If BWaistDartBtns(2) IsNot Nothing Then BWaistDartBtns(2).Enabled = bEnabled '2 DARTS
            If BWaistDartBtns(3) IsNot Nothing Then BWaistDartBtns(3).Enabled = bEnabled '3 DARTS
            If cmbBLDartLength IsNot Nothing Then cmbBLDartLength.Enabled = bEnabled
            If cmbBDartPosition IsNot Nothing Then cmbBDartPosition.Enabled = bEnabled
        Catch ex As Exception
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles lower dart buttons 1 to 4, and disabling outside a load resets the dart type to 1
    ''' (Darts). There is no error handler, so a missing button raises to the caller.
    ''' </summary>
    Friend Sub EnableLowerDarts(ByVal bEnabled As Boolean)
        LDartBtns(1).Enabled = bEnabled
        LDartBtns(2).Enabled = bEnabled
        LDartBtns(3).Enabled = bEnabled
        LDartBtns(4).Enabled = bEnabled
        If bEnabled = False Then
            If gbLoadStyle = False Then
                udtStyle.LDarts = 1
                udtStyleText.LDarts = "Darts"
                LDartBtns(udtStyle.LDarts).Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles closure buttons 0 to 10, 21 and 22, leaving 11 to 20 as they are, then applies
    ''' fallbacks in order: a fresh closure 0 becomes 4 (Back Zipper), style rules remove 22 or 5,
    ''' 21 and 22, waists other than 3 rule out closure 0, and a WaistFit other than 2 rules out 21.
    ''' Each step sees the closure the earlier ones chose.
    ''' </summary>
    Friend Sub EnableLowerClosures(ByVal bEnabled As Boolean)
        LClosureBtns(0).Enabled = bEnabled
        LClosureBtns(1).Enabled = bEnabled
        LClosureBtns(2).Enabled = bEnabled
        LClosureBtns(3).Enabled = bEnabled
        LClosureBtns(4).Enabled = bEnabled
        LClosureBtns(5).Enabled = bEnabled
        LClosureBtns(6).Enabled = bEnabled
        LClosureBtns(7).Enabled = bEnabled
        LClosureBtns(8).Enabled = bEnabled
        LClosureBtns(9).Enabled = bEnabled
        LClosureBtns(10).Enabled = bEnabled
        LClosureBtns(21).Enabled = bEnabled ' "Chg To Snp" to "Snap"
        LClosureBtns(22).Enabled = bEnabled ' "Snp To Zip" to "Zipper"

        If gbLoadStyle = False And udtStyle.LClosure = 0 Then
            udtStyle.LClosure = 4
            udtStyleText.LClosure = "Back Zipper"
            LClosureBtns(udtStyle.LClosure).Checked = True
        End If
        Select Case udtStyleText.LStyle
            ' A style text of Trouser Pleats cannot use closure 0, which falls back to 4.
            Case "Trouser Pleats"
                LClosureBtns(0).Enabled = False 'Pull On
                Select Case udtStyle.LClosure
                    Case 0
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            ' These styles cannot use closure 22, which falls back to 4 (Back Zipper).
            Case "Side Placket", "Stretch Yoke", "Pegged", "Side Panel", "Leggings", "No Sideseam", "Sweat Pants", "Wrap Shorts", "Tiered", "Puzzle"
                LClosureBtns(22).Enabled = False ' "Snp To Zip" to "Zipper"
                Select Case udtStyle.LClosure
                    Case 22
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            ' No Ss Boyfriend removes closures 5, 21 and 22 and moves any of them to 3 (Front
            ' Zipper).
            Case "No Ss Boyfriend"
                LClosureBtns(22).Enabled = False ' "Snp To Zip" to "Zipper"
                LClosureBtns(5).Enabled = False '"Zipper To Buttons" to "Buttons"
                LClosureBtns(21).Enabled = False ' "Chg To Snp" to "Snap"
                Select Case udtStyle.LClosure
                    Case 5, 21, 22
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(3).Checked = True
                End Select
        End Select
        ' Closure button 0 is enabled only for waist 3; other waists disable it except for Pull
        ' On. A closure of 0 moves to 4 for any style, even while loading, so waist 1 with closure
        ' 0 ends as Back Zipper.
        Select Case udtStyle.LWaist
            Case 3
                LClosureBtns(0).Enabled = True
            Case Else
                If udtStyleText.LStyle <> "Pull On" Then LClosureBtns(0).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
        End Select

        ' Closure 21 needs WaistFit 2; with any other fit the button is disabled and a selected 21
        ' drops to 0 (No Closure).
        If udtStyle.WaistFit <> 2 Then
            LClosureBtns(21).Enabled = False ' "Chg To Snp" to "Snap"

            Select Case udtStyle.LClosure
                Case 21
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Toggles crotch cut buttons 1 to 3, leaving button 0 untouched; disabling outside a load sets
    ''' cut 1 (Slack Cut).
    ''' </summary>
    Friend Sub EnablePantsCrotchCut(ByVal bEnabled As Boolean)
        CrotchCutBtns(1).Enabled = bEnabled
        CrotchCutBtns(2).Enabled = bEnabled
        CrotchCutBtns(3).Enabled = bEnabled
        If gbLoadStyle = False And bEnabled = False Then
            udtStyle.CrotchCut = 1
            udtStyleText.CrotchCut = "Slack Cut"
            CrotchCutBtns(udtStyle.CrotchCut).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles leg style buttons 1 to 5 and disables the flare combo on every call;
    ''' SetPantHemlinesByLegStyle re-enables flare for leg styles 3 and 5.
    ''' </summary>
    Friend Sub EnablePantsLegStyle(ByVal bEnabled As Boolean)
        PantLegStyleBtns(1).Enabled = bEnabled 'Slim Cut
        PantLegStyleBtns(2).Enabled = bEnabled 'Tapered
        PantLegStyleBtns(4).Enabled = bEnabled 'Straight Snap
        PantLegStyleBtns(3).Enabled = bEnabled 'Straight No Snap 
        PantLegStyleBtns(5).Enabled = bEnabled 'Straight Hiphuggers by default
        cmbPantFlare.Enabled = False

        ' Disable Everything except for Straights for Sweat and Sidepanel Pants
        Select Case udtStyleText.LStyle
            ' These four styles are set to leg style 4 (Straight) whatever bEnabled or gbLoadStyle
            ' is.
            Case "Side Placket", "Sweat Pants", "Side Panel", "Work Out"
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            Case Else
                ' Otherwise, disabling outside a load resets to 1 (Slim Cut), except when the
                ' lower dart type is 3; SetPantDartOptions assigns leg style 4 itself right after
                ' calling here in that case.
                If bEnabled = False And gbLoadStyle = False And udtStyle.LDarts <> 3 Then
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Toggles waist buttons 1 to 11. Disabling outside a load picks a fallback: 2 (Facing) for
    ''' Asymmetrical, otherwise 1 (Waistband), except that waist 3 paired with closure 21 is kept,
    ''' since SetPantClosureOptions ties that closure to waist 3. ResetWaistFit runs on every call,
    ''' whether enabling, disabling or loading.
    ''' </summary>
    Friend Sub EnableWaistlines(ByVal bEnabled As Boolean)
        WaistBtns(1).Enabled = bEnabled 'Waistband
        WaistBtns(2).Enabled = bEnabled 'Contour
        WaistBtns(3).Enabled = bEnabled 'Complete Elastic
        WaistBtns(4).Enabled = bEnabled 'Partial Elastic
        WaistBtns(5).Enabled = bEnabled 'Yoke
        WaistBtns(6).Enabled = bEnabled 'Partial Facing
        WaistBtns(7).Enabled = bEnabled 'Negligee
        WaistBtns(8).Enabled = bEnabled 'Lap
        WaistBtns(9).Enabled = bEnabled 'Ruffle
        WaistBtns(10).Enabled = bEnabled 'All Facing
        WaistBtns(11).Enabled = bEnabled 'Alt Yoke

        If gbLoadStyle = False And bEnabled = False Then
            Select Case udtStyleText.LStyle
                Case "Asymmetrical"
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Facing"
                    WaistBtns(udtStyle.LWaist).Checked = True
                Case Else
                    If udtStyle.LClosure = 21 And udtStyle.LWaist = 3 Then
                    Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
            End Select
        End If
        Call ResetWaistFit()
    End Sub

    ''' <summary>
    ''' Limits leg styles and one hem choice by finished length. With KneeDepth 24 and gdCrotchDepth
    ''' 11, the first limit is 24 - 11 + 5 = 18, so a length of 18 loses leg styles 1 and 3 while 19
    ''' keeps them. A selected leg style 1 or 3 moves to 2 (Tapered).
    ''' </summary>
    Friend Sub SetPantLegStyleByInseam()
        '\\ Disable StraightHemline and StraightNoSnap Options for Short Pants
        If udtSetting.PantsFinLength <= (udtSetting.KneeDepth - gdCrotchDepth) + 5 Then
            PantLegStyleBtns(1).Enabled = False 'Slim Cut
            PantLegStyleBtns(3).Enabled = False 'Straight No Snap 
            Select Case udtStyle.PantLegStyle
                Case 1, 3
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
        Else
            ' Above that limit, buttons 1 and 3 come back except for the styles whose leg choice
            ' EnablePantLegsByStyle locks entirely.
            Select Case udtStyleText.LStyle
                Case "Side Placket", "Culottes", "Sweat Pants", "Contoured", "Pegged", "Briefs", "Work Out", "Side Panel", "Tap Pants", "Boyfriend", "No Ss Boyfriend"
                Case Else
                    PantLegStyleBtns(1).Enabled = True 'Slim Cut
                    PantLegStyleBtns(3).Enabled = True 'Straight No Snap 
            End Select
        End If
        '\\ Disable StraightHemline and StraightNoSnap Options for Short Pants
        If udtSetting.PantsFinLength < (giInseam - 3) Then
            ' With giInseam 30 the second threshold is 27: length 26 loses leg style 5 (moved to
            ' 2) and hem button 1, and a hemline whose text is Stirrups resets to 0 (None), while
            ' length 27 keeps them.
            PantLegStyleBtns(5).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
            '9/18/12 -To Disable Stirrups under length
            PantHemBtns(1).Enabled = False 'Cut On 1-1/2"
            Select Case udtStyleText.PantsHemline
                Case "Stirrups"
                    udtStyle.PantsHemline = 0 'None
                    udtStyleText.PantsHemline = "None"
                    PantHemBtns(udtStyle.PantsHemline).Checked = True
            End Select
        Else
            ' At full length, hem button 1 returns only for leg styles 1 and 2 on a figure not
            ' measured seated, and leg style 5 is re-enabled in every case.
            Select Case udtStyle.PantLegStyle
                Case 1, 2
                    If udtMeas.SeatedFigure = False Then
                        '8/4/10 Disabled Stirrups under length
                        PantHemBtns(1).Enabled = True 'Cut On 1-1/2"
                    End If
            End Select
            PantLegStyleBtns(5).Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the finished length from the length combo before SetPantsHemlines, which reads it
    ''' again. CInt parses the text, the value is divided by dUnits, and CInt rounds the result with
    ''' banker's rounding: dUnits 2 and text 61 give 30.5, stored as 30. There is no Try block here,
    ''' so non-numeric text raises InvalidCastException to the caller.
    ''' </summary>
    Friend Sub SetPantHemTreatmentOptions()
        '4/21/11 - Fix if Front Zipper or Pull On are selected in cmblength to insure that when they switch waist types 
        'cmblength gets reset to pants fin length value instead of 2 inches less
        Select Case udtStyle.PantsHemline
            Case 4, 6, 7, 8, 11
                udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            Case Else
                udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
        End Select
        Call SetPantsHemlines()
    End Sub

    ''' <summary>
    ''' Applies the skort panel flag, with the wrap shape options following it directly. With no
    ''' panel, hemlines come back (reset to None when not loading), Classic without waist 3 regains
    ''' lower darts, Classic and Hip Huggers regain every waist, and the wrap shape resets to 1
    ''' (Straight).
    ''' </summary>
    Friend Sub SetSkortOptions()
        Call AllFormSettings.EnableSkirtWrapShape(udtStyle.SkortPanel)
        If udtStyle.SkortPanel = False Then
            Call EnablePantsHemlines(True)
            If udtStyleText.LStyle = "Classic" And udtStyle.LWaist <> 3 Then
                Call EnableLowerDarts(True)
            End If
            Select Case udtStyleText.LStyle
                Case "Classic", "Hip Huggers"
                    Call EnableWaistlines(True)
            End Select

            udtStyle.SkirtWrapShape = 1
            udtStyleText.SkirtWrapShape = "Straight"
            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
        Else
            ' With a panel, hemlines and lower darts are disabled, waists 3, 5, 7, 9 and 11 are
            ' removed and waist 1 is forced even while loading; ResetWaistFit then runs for either
            ' branch.
            Call EnablePantsHemlines(False)
            Call EnableLowerDarts(False)
            WaistBtns(3).Enabled = False
            WaistBtns(5).Enabled = False
            WaistBtns(7).Enabled = False
            WaistBtns(9).Enabled = False
            WaistBtns(11).Enabled = False

            'Waistband
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Waistband"
            WaistBtns(udtStyle.LWaist).Checked = True
        End If
        Call ResetWaistFit()
    End Sub

    ''' <summary>
    ''' Derives hemline, hem circumference, knee, hip and flare availability from the leg style. Leg
    ''' styles 1, 2 and 4 enable hemlines and 3 and 5 disable them, and either call resets the
    ''' hemline to 0 when not loading. Hem circumference opens for 1, 2 and 5, knee combos for 1, 3
    ''' and 5, flare for 3 and 5, and hip combos for any leg style but 4 outside the listed styles.
    ''' </summary>
    Friend Sub SetPantHemlinesByLegStyle()
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            Call EnableLengthOptions(True)
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4 'Slim Cut, Reveal Closure, Straight Snap
                    Call EnablePantsHemlines(True)
                Case 3, 5 'Straight w/o Snap disable all hemlines
                    Call EnablePantsHemlines(False)
            End Select
            If udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 5 Then
                cmbHemCir.Enabled = True
            ElseIf udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 4 Then
                cmbHemCir.Enabled = False
            End If
            If udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
                cmbKneeWidth.Enabled = True
                cmbKneeDepth.Enabled = True
            Else
                cmbKneeWidth.Enabled = False
                cmbKneeDepth.Enabled = False
            End If
            If udtStyle.PantLegStyle = 4 Then 'Straight Snap
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
            Else
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend", "No Sideseam", "Side Placket", "Culottes", "Sweat Pants", "Work Out", "Side Panel", "Wrap Pants"
                        cmbHipDepth.Enabled = False
                        cmbHipShape.Enabled = False
                    Case Else
                        cmbHipDepth.Enabled = True
                        cmbHipShape.Enabled = True
                End Select
            End If
            cmbPantFlare.Enabled = False
            If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
                cmbPantFlare.Enabled = True
            End If
            ' Because EnablePantsHemlines sets hemline 0 outside a load, this cuff test can pass
            ' only while loading or for a leg style outside 1 to 5.
            If udtStyle.PantsHemline = 5 Then
                cmbCuffWidth.Enabled = True
            End If
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4 ' Slim Cut, Reveal Closure, Straight Snap
                    ' With lower dart type 4 or a Princess style text, hemlines are re-enabled
                    ' except buttons 1 and 5, and a hemline of 1 or 5 moves to 0 (None).
                    If udtStyle.LDarts = 4 Or udtStyleText.LStyle = "Princess" Then
                        Call EnablePantsHemlines(True)
                        PantHemBtns(1).Enabled = False ' Cut On
                        PantHemBtns(5).Enabled = False 'Cuff
                        Select Case udtStyle.PantsHemline
                            Case 1, 5
                                udtStyle.PantsHemline = 0
                                udtStyleText.PantsHemline = "None"
                                PantHemBtns(udtStyle.PantsHemline).Checked = True
                        End Select
                    End If
            End Select

        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles hem buttons 0 to 11, and a seated figure forces them all off. Style rules then
    ''' adjust single buttons: Sweat Pants turn 0, 2 and 10 on unconditionally, so these stay usable
    ''' even for a seated figure or with bEnabled False. Culottes reset the hemline to 0 on every
    ''' call, and a skort panel rules out hemlines 1 and 5.
    ''' </summary>
    Friend Sub EnablePantsHemlines(ByVal bEnabled As Boolean)
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            If udtMeas.SeatedFigure = True Then bEnabled = False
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

            Select Case udtStyleText.LStyle
                Case "Boyfriend", "No Ss Boyfriend"
                    PantHemBtns(1).Enabled = False 'Hemmed
                    Select Case udtStyle.PantsHemline
                        Case 1
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select
                Case "Sweat Pants"
                    PantHemBtns(0).Enabled = True 'None
                    PantHemBtns(2).Enabled = True 'Elastic
                    PantHemBtns(10).Enabled = True 'Self-Fabric Casing
                    PantHemBtns(3).Enabled = False 'Ankle Knot
                    PantHemBtns(1).Enabled = False ' Hemmed
                    PantHemBtns(4).Enabled = False ' Ribbon
                    PantHemBtns(5).Enabled = False ' Cuff Band
                    PantHemBtns(9).Enabled = False ' Ankle Band
                    PantHemBtns(11).Enabled = False ' Ankle zip
                    PantHemBtns(6).Enabled = False ' Godet
                    PantHemBtns(7).Enabled = False ' Flounce
                    PantHemBtns(8).Enabled = False ' Ruffle
                Case "Convertible", "Side Panel", "Sailor", "No Sideseam", "Wrap Pants"
                    PantHemBtns(1).Enabled = False 'Hemmed
                    PantHemBtns(5).Enabled = False 'Cuff
                    Select Case udtStyle.PantsHemline
                        Case 1, 5
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select
                Case "Pegged"
                    PantHemBtns(5).Enabled = False 'Cuff
                    Select Case udtStyle.PantsHemline
                        Case 5
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select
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
            '9/12/12 - To disable Stirrups for skort pants
            If udtStyle.SkortPanel Then
                '5/1/2020 - disable cutoff
                PantHemBtns(1).Enabled = False 'Cut On
                PantHemBtns(5).Enabled = False 'Cuff
                Select Case udtStyle.PantsHemline
                    Case 1, 5
                        udtStyle.PantsHemline = 0 'None
                        udtStyleText.PantsHemline = "None"
                        PantHemBtns(udtStyle.PantsHemline).Checked = True
                End Select

            End If
            ' Outside a load, every call resets the hemline to 0 (None) and disables the godet,
            ' ruffle and cuff controls whatever bEnabled is, so a hemline chosen before this call
            ' is lost.
            If gbLoadStyle = False Then
                udtStyle.PantsHemline = 0 'None
                udtStyleText.PantsHemline = "None"
                PantHemBtns(udtStyle.PantsHemline).Checked = True
                cmbGodetWidth.Enabled = False
                cmbGodetHeight.Enabled = False
                cmbRuffleWidth.Enabled = False
                cmbRuffleGathers.Enabled = False
                cmbCuffWidth.Enabled = False
                GodetStyleBtns(1).Enabled = False 'Straight
                GodetStyleBtns(2).Enabled = False 'Flared Godet
                GodetStyleBtns(3).Enabled = False 'Contoured
            End If
        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the lower dart type. All waists are enabled first, then each type narrows them.
    ''' Types 3 and 4 re-enable the dart length and position combos after the group-disabling calls
    ''' that switch them off, so those lines must stay after the calls. ResetWaistFit runs last, and
    ''' errors go to GeneralError.
    ''' </summary>
    Friend Sub SetPantDartOptions()
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            Call EnableWaistlines(True)
            Select Case udtStyle.LDarts
                Case 1
                    Call EnablePantFrontWaistDarts(True)
                    If udtStyle.LWaist <> 4 Then Call EnablePantBackWaistDarts(True)
                    cmbPleatWidth.Enabled = False
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                ' Type 2 allows waists 1, 2, 4 and 6, moving any other waist to 1, and fixes two
                ' front darts with counts 0 and 3 disabled; pleat width opens.
                Case 2
                    Call EnableWaistlines(False)
                    WaistBtns(1).Enabled = True 'Waistband
                    WaistBtns(2).Enabled = True 'Contour
                    WaistBtns(6).Enabled = True 'Partial Facing
                    WaistBtns(4).Enabled = True 'Partial Elastic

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
                ' Type 3 locks the leg style to 4 (Straight), disables both dart groups, fixes one
                ' dart on each side and zeroes hem move. EnableWaistlines(False) may set waist 1
                ' outside a load, after which waists 1, 2 and 6 are re-enabled.
                Case 3
                    Call EnablePantsLegStyle(False)
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    Call EnableWaistlines(False)
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                    cmbPleatWidth.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True

                    WaistBtns(1).Enabled = True 'Waistband
                    WaistBtns(2).Enabled = True 'Contour
                    WaistBtns(6).Enabled = True 'Partial Facing

                ' Type 4 limits waists to 1, 2, 3 and 6, with other waists falling back to 1,
                ' except for Sailor, which keeps the waist set by its style; hem move is zeroed
                ' and one dart on each side is fixed.
                Case 4
                    If udtStyleText.LStyle <> "Sailor" Then
                        Call EnableWaistlines(False)
                        WaistBtns(1).Enabled = True 'Waistband
                        WaistBtns(2).Enabled = True 'Contour
                        WaistBtns(3).Enabled = True 'Complete Elastic
                        WaistBtns(6).Enabled = True 'Partial Facing
                        Select Case udtStyle.LWaist
                            Case 1, 2, 3, 6
                            Case Else
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    End If
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
                    Call EnablePantFrontWaistDarts(False)
                    Call EnablePantBackWaistDarts(False)
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
            End Select
            Call ResetWaistFit()
        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the finished length, turns off every hemline-dependent control, then enables the
    ''' ones for the current hemline code. Zero settings get starting values before display: cuff 1,
    ''' godet height 5 and width 3, ruffle width 5 for codes 4 and 6 or 2 for codes 7 and 8.
    ''' Non-numeric length text throws inside the Try and is reported through GeneralError.
    ''' </summary>
    Friend Sub SetPantsHemlines()
        Dim sProcName As String
        sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            cmbGodetWidth.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbCuffWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            cmbHemCir.Enabled = True 'HemCircumference
            GodetStyleBtns(1).Enabled = False 'Straight
            GodetStyleBtns(2).Enabled = False 'Flared Godet
            GodetStyleBtns(3).Enabled = False 'Contoured
            Select Case udtStyle.PantsHemline
                ' Hemline 1 forces length option 5 (Pant) and moves leg styles 3, 4 and 5 to 1
                ' (Slim Cut); hem circumference is locked after SetPantLengthOptions runs.
                Case 1 'Cut On
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    Select Case udtStyle.PantLegStyle
                        Case 3, 4, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                    Call SetPantLengthOptions()
                    cmbHemCir.Enabled = False 'HemCircumference
                Case 2 'Facing
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = System.Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 3 'Godets
                    GodetStyleBtns(1).Enabled = True 'Straight
                    GodetStyleBtns(2).Enabled = True 'Flared Godet
                    GodetStyleBtns(3).Enabled = True 'Contoured
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    If udtSetting.GodetHeight = 0 Then udtSetting.GodetHeight = 5
                    If udtSetting.GodetWidth = 0 Then udtSetting.GodetWidth = 3
                    cmbGodetHeight.Text = System.Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbGodetWidth.Text = System.Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 4 'Ruffle
                    cmbRuffleWidth.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 5
                    cmbRuffleWidth.Text = System.Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 5 'Cuffed
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = System.Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Codes 6, 7 and 8 refresh the ruffle text only when they supply the default,
                ' whereas code 4 refreshes it on every pass.
                Case 6 'Ruffle and Gathers
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = System.Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case 7, 8 'Flounce, TopStitched Casing
                    cmbRuffleWidth.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 2
                        cmbRuffleWidth.Text = System.Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case 9, 10, 11
                    cmbRuffleWidth.Enabled = True
            End Select
        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the pants baseline before style rules narrow it. Drops, side seam move and hem move
    ''' return to udtDefault values, a zero flare becomes 5 and a crotch cut of 0 becomes 1. Most
    ''' measurement combos are enabled, while the optional flare, cuff, ruffle, godet, panel, pleat
    ''' and yoke combos are disabled. The skort panel checkbox is enabled only while loading.
    ''' </summary>
    Friend Sub EnablePantStyleSettings()
        Call AllFormSettings.EnableSkirtWrapShape(False)
        If udtStyle.CrotchCut = 0 Then udtStyle.CrotchCut = 1
        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True
        Call ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
        cmbSsMove.Enabled = True
        udtSetting.SSMove = udtDefault.SSMove
        cmbSsMove.Text = System.Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbPantHemMove.Enabled = True
        udtSetting.PantHemMove = udtDefault.PantHemMove
        cmbPantHemMove.Text = System.Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        If udtSetting.PantFlare = 0 Then
            udtSetting.PantFlare = 5
            cmbPantFlare.Text = System.Math.Round(udtSetting.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        End If
        chkSkortPanel.Enabled = gbLoadStyle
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
        cmbGodetWidth.Enabled = False
        cmbPanelWidth.Enabled = False
        cmbPleatWidth.Enabled = False
        cmbLYokeDepth.Enabled = False
    End Sub

End Module
