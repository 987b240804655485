' Rebuilds garment pattern drawings from measurements and design settings kept in shared
' module-level state, such as udtMeas, udtSetting, udtStyle and the gd/gi/gb globals, instead of
' passing values between calls. CreateStyle disposes the form that started a style and runs
' DrawChild to derive secondary body measurements, unless the caller was the print or save form.
' It then opens the next form. UpdateStyle and UpdateDesignerPatterns branch on giGarmentType and
' giComponentFlag to call the drawing routines, redrawing the body for an enlarged armhole while
' CalcArmhole reports success, then zoom and redraw the active CAD control. UpdateStyle also
' refreshes labels and HTML pages; GetPatternCount and GetPatternNames work on the print form's
' CADAll drawing.
Option Strict Off
Option Explicit On

Imports AltaTia.modArmholeCalculations
Imports AltaTia.modGarmentMeasurementsHTML
Imports AltaTia.modDesignSettingsHTML
Imports AltaTia.modControlArrays
Imports AltaTia.modDrawings
Imports CADEngine.NET
Imports AltaTia.modGlobals
Imports AltaTia.modInfantDesignSettingsHTML
Imports AltaTia.modInfantPatterns
Imports AltaTia.modMeasures
Imports AltaTia.modPatterns
Imports System.Drawing.Printing
Imports AltaTia.modStartUp
Imports AltaTia.modStructures
Imports AltaTia.modToddlerPatterns
Imports AltaTia.modUtilties
Imports System.IO

Module modDraw
    ''' <summary>
    ''' Runs when a measurement, print, save or welcome form finishes. gsFormFlag decides three
    ''' things in turn: whether measurements are re-derived, which form is disposed, and which form
    ''' ShowForm opens afterwards. By the time ShowForm runs, gsFormFlag names either a garment form
    ''' or "frmWelcome".
    ''' </summary>
    Friend Sub CreateStyle()

        ' The print and save forms skip DrawChild, so the derived measurements stay as they were
        ' when only printing or saving. Every other caller, including "frmMeasure", recomputes
        ' them first.
        If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmSave" Then
            DrawChild()
        End If

        ' Only these four form names are disposed here; any other value of gsFormFlag leaves its
        ' form open.
        Select Case gsFormFlag
            Case "frmMeasure"
                frmMeasure.Dispose()
            Case "frmPrint"
                frmPrint.Dispose()
            Case "frmSave"
                frmSave.Dispose()
            Case "frmWelcome"
                frmWelcome.Dispose()
        End Select

        ' An empty gsPrevFormLoadedFlag means no earlier form is recorded, and UnloadForms is
        ' called in that case only.
        If gsPrevFormLoadedFlag = "" Then
            UnloadForms()
        End If

        ' When the save form was the last one loaded, the recorded name is replaced by
        ' GetFormNameForCreateStyle, so the save form is not treated as the form to return to.
        If gsPrevFormLoadedFlag = "frmSave" Then
            gsPrevFormLoadedFlag = GetFormNameForCreateStyle()
        End If

        ' The listed garment form names pass through unchanged, so ShowForm reopens that garment
        ' form. Every other value, including the four disposed forms above, becomes "frmWelcome".
        ' "frmToddlers" is not in the list, so it also maps to the welcome form here.
        Select Case gsFormFlag
            Case "frmSlopers", "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSwimwear", "frmSkirts", "frmInfants", "frmAccessories"
                ' forms - don't clear gsFormFlag
            Case Else
                gsFormFlag = "frmWelcome"
        End Select
        ShowForm(gsFormFlag)
        ' With the infant chart active, the previous form is recorded as "frmInfants" after the
        ' new form is shown, whatever form was opened.
        If gbInfantChart Then
            gsPrevFormLoadedFlag = "frmInfants"
        End If

    End Sub
    ''' <summary>
    ''' Derives secondary measurements from the primary ones in udtMeas, writing some back into
    ''' udtMeas and others into globals. The values used as inputs (Height, Cb, BWidth, NeckCir,
    ''' ChestCir, HipCir, CrotchLength) are never overwritten here. Each call therefore gives the
    ''' same results for the same measurements and settings, and repeated calls do not accumulate.
    ''' </summary>
    Friend Sub DrawChild()
        ' Coming from the measurement form, GetMeasures runs first so the formulas below use the
        ' values just entered rather than the earlier ones.
        If gsFormFlag = "frmMeasure" Then
            GetMeasures()
        End If

        ' The size chart sets three values: the amount subtracted from Height minus Cb for the
        ' side seam, a fixed wrist circumference and a bust radius. These are 4, 3 and 1 for
        ' infants, 6, 4 and 2 for toddlers, and 8, 6 and 3 otherwise. The infant flag is tested
        ' first, so it wins if both chart flags are set. Example: Height 64 and Cb 16 on the adult
        ' chart give a side seam of 40.
        If gbInfantChart Then
            gdSideseam = udtMeas.Height - udtMeas.Cb - 4
            gdWristCir = 3
            udtMeas.BustRadius = 1
        ElseIf gbToddlerChart Then
            gdSideseam = udtMeas.Height - udtMeas.Cb - 6
            gdWristCir = 4
            udtMeas.BustRadius = 2
        Else
            gdSideseam = udtMeas.Height - udtMeas.Cb - 8
            gdWristCir = 6
            udtMeas.BustRadius = 3
        End If
        ' Crotch depth is CrotchLength less a quarter of HipCir, divided by 1.95 (0.125 times
        ' 15.6), rounded to one decimal. Example: CrotchLength 28 and HipCir 40 give (28 - 10) /
        ' 1.95 = 9.23, stored as 9.2. A crotch length under a quarter of the hip gives a negative
        ' depth.
        gdCrotchDepth = Math.Round((udtMeas.CrotchLength - udtMeas.HipCir * 0.25) / (0.125 * 15.6), 1)
        ' The inseam is the side seam less the crotch depth, so it depends on the chart branch
        ' above. Example: side seam 40 less 9.2 gives 30.8 before any conversion to the type of
        ' giInseam.
        giInseam = gdSideseam - gdCrotchDepth

        ' The front values are offset from the back measurements: the front length is 1.5 shorter
        ' than Cb and the front width 0.5 narrower than BWidth.
        udtMeas.Cf = udtMeas.Cb - 1.5
        udtMeas.FWidth = udtMeas.BWidth - 0.5
        ' NeckCir divided by pi is the neck diameter. Subtracting it from the front width and
        ' halving leaves the width on each side of the neck, and 0.5 is then taken off. Example:
        ' FWidth 14 and NeckCir 15 give (14 - 4.775) / 2 - 0.5 = 4.11, which RoundQtr then
        ' adjusts.
        udtMeas.ShLth = (udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2 - 0.5
        udtMeas.ShLth = RoundQtr(udtMeas.ShLth)
        ' Bicep, under-bust, bust depth and bust point are fixed fractions or offsets of ChestCir
        ' and Cf. Example: ChestCir 36 gives Bicep 12, UnderBust 31 and BustPoint 4.5; Cf 15 gives
        ' BustDepth 5.
        udtMeas.Bicep = udtMeas.ChestCir / 3
        udtMeas.UnderBust = udtMeas.ChestCir - 5
        udtMeas.BustDepth = udtMeas.Cf / 3
        udtMeas.BustPoint = udtMeas.ChestCir / 8
        ' The back slope is 0.5 more than Cb and the front slope 0.25 less than the back. The
        ' shoulder-height setting is added only to the global copies below, so udtMeas keeps the
        ' unadjusted slopes.
        udtMeas.BSlope = udtMeas.Cb + 0.5
        udtMeas.FSlope = udtMeas.BSlope - 0.25

        ' Thigh circumference is 60 percent of HipCir and shoulder-to-wrist length is 35 percent
        ' of Height. Example: HipCir 40 gives 24 and Height 64 gives 22.4.
        gdThighCir = udtMeas.HipCir * 0.6
        gdShWrist = udtMeas.Height * 0.35


        ' The front and back crotch values are fixed constants and do not depend on any
        ' measurement.
        gdFCrotch = 0.25
        gdBCrotch = 0.5

        ' The global slopes add udtSetting.ShoulderHeight to the udtMeas slopes. Changing that
        ' setting and calling DrawChild again moves both by the same amount without drift.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        ' Half the chest plus ease gives the body width. Example: ChestCir 36 with ChestEase 4
        ' gives 20. UpdateStyle and UpdateDesignerPatterns recompute both globals with the same
        ' formula before drawing.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
        gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2

        ' The wild-cut angle is taken from HipCir last. It does not depend on any value derived
        ' above.
        GetWildCut()

    End Sub
    ''' <summary>
    ''' Redraws the component chosen by giGarmentType and giComponentFlag onto gActiveCAD. It then
    ''' updates the arm-drop combo, the cap-ease label and the Get*Drawing output, and regenerates
    ''' and shows the summary and dimensions HTML in the garment form's browser controls. Any
    ''' exception is reported through GeneralError, and the rest of the update is skipped.
    ''' </summary>
    Friend Sub UpdateStyle()
        Dim bSuccess As Boolean

        Try
            ' The CAD control is hidden before any drawing. Several garment types may draw the
            ' body repeatedly inside the armhole loops that follow.
            gActiveCAD.Visible = False
            ' These values carry over between calls. gdBicepArmDrop in particular is raised by the
            ' armhole loops, so zeroing it makes each update start Armdrop from
            ' udtSetting.ArmDropSetting alone.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            giFBodySide = 0
            giBBodySide = 0
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            ' Chest ease beyond 3 is spread over eight parts as design ease; 3 or less gives none.
            ' Example: ChestEase 5 gives (5 - 3) / 8 = 0.25.
            If udtSetting.ChestEase > 3 Then gdDesignEase = (udtSetting.ChestEase - 3) / 8 Else gdDesignEase = 0
            ' A style name is made only for a new, unnamed style; a loaded style or an existing
            ' name is kept. Garment types 6 and 8 use the lower-style text and all others the
            ' upper-style text, joined with "_" to GetGarmentTypeForStyleName.
            If gbLoadStyle = False And udtStyle.StyleName = "" Then
                Select Case giGarmentType
                    Case 6, 8
                        udtStyle.StyleName = udtStyleText.LStyle & "_" & GetGarmentTypeForStyleName()
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle & "_" & GetGarmentTypeForStyleName()
                End Select
            End If
            ' Each garment type first points webSummary and webDimensions at the browser controls
            ' of its own form. The HTML step at the end of this method navigates whichever
            ' controls were set here.
            Select Case giGarmentType 'Draw the Style.
                Case 1 'Slopers
                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions
                    Select Case udtStyleText.UStyle
                        Case "Fitting Top", "Fitting Leotard"
                            ' Armhole loop: Armdrop starts at the setting (gdBicepArmDrop was
                            ' zeroed above), the body is drawn and CalcArmhole sets bSuccess.
                            ' While it reports True and Armdrop is at most 4, Armdrop grows by
                            ' 0.125 and the body is redrawn. The test comes before each increase,
                            ' so Armdrop can end at 4.125. Example: a setting of 3.875 fails the
                            ' test once Armdrop reaches 4.125.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawSlopers()
                            CalcArmhole(bSuccess)
                            While bSuccess = True And udtSetting.Armdrop <= 4
                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                ' gdBicepArmDrop follows each new Armdrop, so after the loop it
                                ' holds the final drop that later drawing and the next reset use.
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                CalcArmhole(bSuccess)
                            End While

                            ' Zoom to fit is skipped while either the armhole or neck flag is set,
                            ' so the current view is kept during those edits.
                            If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()

                            ' The combo shows udtSetting.ArmDropSetting, not the raised Armdrop,
                            ' scaled by dUnits and rounded to RoundUnits decimals. Math.Round
                            ' rounds halves to even: 1.125 with two decimals shows "1.12".
                            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        ' The pants and skirt slopers are drawn once with no armhole loop. Only
                        ' the pants sloper keeps the view while the crotch tool flag is set.
                        Case "Fitting Pants"
                            DrawSlopers()
                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                        Case "Fitting Skirt"
                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()
                    End Select
                Case 2 'Blouses
                    webSummary = frmBlouses.webSummary
                    webDimensions = frmBlouses.webDimensions
                    ' The components use the numbers in the comments: 1 front body, 3 sleeve, 2
                    ' collar, 4 pocket. Any other number draws nothing, but the zoom and combo
                    ' update after the select still run.
                    Select Case giComponentFlag
                        Case 1 'Front Blouse
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                ' Only these sleeve styles run the armhole loop. The empty cases
                                ' below and any unlisted style leave the body drawn once at the
                                ' starting Armdrop.
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                        ' For the sleeve, the body is drawn and run through the same armhole loop
                        ' first, then DrawSleeve runs once Armdrop and gdBicepArmDrop have
                        ' settled.
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                            If gbFullScreenFlag = False Then
                                ' The cap-ease label shows gdCapDiff rounded to one decimal and is
                                ' left unchanged in full-screen mode. Option Strict Off lets the
                                ' Double be assigned to Text directly.
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                        ' The collar is drawn last; raglan styles also redraw the body and sleeve
                        ' first, without the armhole loop.
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawBlouse()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                    ' The zoom rule and arm-drop combo update run after any blouse component, the
                    ' same as for slopers.
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Dresses follow the blouse pattern with DrawDressBodice as the body draft.
                ' Component 5 adds a skirt.
                Case 3 'Dresses
                    webSummary = frmDresses.webSummary
                    webDimensions = frmDresses.webDimensions
                    Select Case giComponentFlag
                        Case 1 'Bodice
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawDressBodice()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                        ' A dress with ULength 0 has no skirt: giComponentFlag is switched to 1
                        ' and the bodice is drawn instead. The switch stays in effect after this
                        ' call. The If inside Case Else repeats the case condition, so
                        ' DrawDressSkirt runs for every nonzero length.
                        Case 5 'Skirt
                            Select Case udtStyle.ULength
                                Case 0
                                    giComponentFlag = 1
                                    DrawDressBodice()
                                Case Else
                                    If udtStyle.ULength <> 0 Then DrawDressSkirt()
                            End Select
                    End Select
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Jackets use the same structure as blouses with DrawJacket as the body draft.
                Case 4 'Jackets
                    webSummary = frmJackets.webSummary
                    webDimensions = frmJackets.webDimensions
                    Select Case giComponentFlag
                        Case 1 'Body and Collar
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJacket()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJacket()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJacket()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Jumpsuits have no shared zoom after the component select. Each component decides
                ' its own zoom, and component 5 draws the pants part through DrawJumpsuit.
                Case 5 'Jumpsuits
                    webSummary = frmJumpsuits.webSummary
                    webDimensions = frmJumpsuits.webDimensions
                    Select Case giComponentFlag
                        Case 1 'Body and Collar
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                            ' The nested tests equal the combined armhole-and-neck test used
                            ' elsewhere: zoom only when both flags are False.
                            If gbArmholeFlag = False Then
                                If gbNeckFlag = False Then
                                    gActiveCAD.ZoomAllTool()
                                End If
                            End If
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 40, 42, 43, 45
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                            ' The sleeve, collar and pocket components always zoom, whatever the
                            ' armhole or neck flags.
                            gActiveCAD.ZoomAllTool()
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJumpsuit()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                            gActiveCAD.ZoomAllTool()
                        Case 4 'Pocket
                            DrawPocket()
                            gActiveCAD.ZoomAllTool()
                        Case 5 'Pants
                            DrawJumpsuit()
                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                    End Select
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Pants handle only components 5 and 4; for any other component nothing is drawn,
                ' though the crotch-flag zoom still applies.
                Case 6 'Pants
                    webSummary = frmPants.webSummary
                    webDimensions = frmPants.webDimensions
                    Select Case giComponentFlag
                        Case 5 'Pants
                            DrawPants()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                    If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                ' Skirts always zoom to fit; the crotch flag is ignored here.
                Case 8 'Skirts
                    webSummary = frmSkirts.webSummary
                    webDimensions = frmSkirts.webDimensions
                    Select Case giComponentFlag
                        Case 5 'Skirt
                            DrawSkirt()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                    gActiveCAD.ZoomAllTool()
                ' Swimwear ignores giComponentFlag and draws the whole garment in one call.
                Case 12 'Swimwear
                    webSummary = frmSwimwear.webSummary
                    webDimensions = frmSwimwear.webDimensions
                    DrawSwimwear()
                    gActiveCAD.ZoomAllTool()
                ' Infants follow the adult pattern with their own body, sleeve and collar
                ' routines. Only sleeve styles 2, 4 and 24 run the armhole loop, and component 5
                ' draws nothing.
                Case 13 'Infants
                    webSummary = frmInfants.webSummary
                    webDimensions = frmInfants.webDimensions
                    Select Case giComponentFlag
                        Case 1 'Body
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawInfants()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 24
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawInfants()
                                        CalcArmhole(bSuccess)
                                    End While
                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawInfants()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 24
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawInfants()
                                        CalcArmhole(bSuccess)
                                    End While
                            End Select
                            DrawInfantSleeve()
                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawInfants()        'Apply Raglan style rules
                                DrawInfantSleeve()        'Apply Raglan style rules
                            End If
                            DrawInfantCollar()
                        Case 4 'Pocket
                            DrawPocket()
                        Case 5 'Pants
                    End Select
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Toddlers mirror infants, but the armhole loop also covers sleeve style 5.
                Case 14 '----------------------------------------------------------------Toddlers
                    webSummary = frmToddlers.webSummary
                    webDimensions = frmToddlers.webDimensions
                    Select Case giComponentFlag
                        Case 1 'Body
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawToddlers()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 5, 24
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawToddlers()
                                        CalcArmhole(bSuccess)
                                    End While
                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawToddlers()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 5, 24
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawToddlers()
                                        CalcArmhole(bSuccess)
                                    End While
                            End Select
                            DrawToddlerSleeve()
                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1)
                            End If
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawToddlers()        'Apply Raglan style rules
                                DrawToddlerSleeve()        'Apply Raglan style rules
                            End If
                            DrawToddlerCollar()
                        Case 4 'Pocket
                            DrawPocket()
                        Case 5 'Pants
                    End Select
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Accessories set only webSummary; webDimensions keeps its earlier value, but the
                ' dimensions page is skipped for this type below. The pocket is drawn on CAD3,
                ' after which gActiveCAD is set back to CAD1 and giComponentFlag to 1. The next
                ' update therefore draws the accessory itself unless the flag is changed again.
                Case 9 'Accessories
                    webSummary = frmAccessories.webSummary
                    Select Case giComponentFlag
                        Case 4
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()
                            giComponentFlag = 1
                            gActiveCAD = CAD1
                        Case Else
                            DrawAccessories()
                    End Select
                    gActiveCAD.ZoomAllTool()
            End Select
            ' The crotch and armhole flags are cleared after each update, so they suppress zooming
            ' for one redraw only. gbNeckFlag is not cleared here.
            gbCrotchToolFlag = False
            gbArmholeFlag = False
            gActiveCAD.RedrawTool()
            ' The Get*Drawing call matches the garment type dispatched above. Types not listed,
            ' such as 7, 10 and 11, fall through both selects and only get the redraw.
            Select Case giGarmentType
                Case 1
                    GetSloperDrawing()
                Case 2
                    GetBlouseDrawing()
                Case 3
                    GetDressDrawing()
                Case 4
                    GetJacketDrawing()
                Case 5
                    GetJumpsuitDrawing()
                Case 6
                    GetPantsDrawing()
                Case 8
                    GetSkirtDrawing()
                Case 12
                    GetSwimwearDrawing()
                Case 13
                    GetInfantsDrawing()
                Case 14
                    GetToddlersDrawing()
                Case 9
                    GetAccessoriesDrawing()
            End Select
            ' Infants and toddlers use the infant HTML generators; all other types use the
            ' standard ones. Each generator is called before the existence check. The page is
            ' navigated only if its file exists under gsSystemPath\Contents\HTML and the browser
            ' reference was set above.
            Dim szFile As String = ""
            Select Case giGarmentType
                Case 13, 14 'Infants and Toddlers
                    szFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                    Call InfantHTMLDesignSettings()
                    If File.Exists(szFile) = True Then
                        If Not webSummary Is Nothing Then
                            webSummary.Navigate(szFile)
                        End If
                    End If
                    szFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                    Call InfantGarmentMeasurementsHTML()
                    If File.Exists(szFile) = True Then
                        If Not webDimensions Is Nothing Then
                            webDimensions.Navigate(szFile)
                        End If
                    End If
                Case Else
                    szFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                    Call HTMLDesignSettings()
                    If File.Exists(szFile) = True Then
                        If Not webSummary Is Nothing Then
                            webSummary.Navigate(szFile)
                        End If
                    End If
                    ' Accessories (type 9) get a summary page but no dimensions page.
                    If giGarmentType <> 9 Then
                        szFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                        Call GarmentMeasurementsHTML()
                        If File.Exists(szFile) = True Then
                            If Not webDimensions Is Nothing Then
                                webDimensions.Navigate(szFile)
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            ' The method name is taken by reflection for the error report. An exception before the
            ' flag reset above leaves gbCrotchToolFlag and gbArmholeFlag as they were.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same drawing dispatch as UpdateStyle but leaves the UI alone. It does not hide
    ''' the CAD control, name the style, set the browser references, update the cap-ease label or
    ''' arm-drop combo, produce Get*Drawing output or write HTML. Swimwear, infants and toddlers are
    ''' not dispatched; for them only the final zoom and redraw run. Errors go to GeneralError.
    ''' </summary>
    Friend Sub UpdateDesignerPatterns()
        Dim bSuccess As Boolean

        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            giFBodySide = 0
            giBBodySide = 0
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
            If udtSetting.ChestEase > 3 Then gdDesignEase = (udtSetting.ChestEase - 3) / 8 Else gdDesignEase = 0
            Select Case giGarmentType 'Draw the Style.
                Case 1 'Slopers
                    ' Here every sloper other than pants and skirt runs the armhole loop, not only
                    ' the two fitting names matched in UpdateStyle.
                    Select Case udtStyleText.UStyle
                        Case "Fitting Pants"
                            DrawSlopers()
                        Case "Fitting Skirt"
                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()
                        Case Else
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawSlopers()
                            CalcArmhole(bSuccess)
                            While bSuccess = True And udtSetting.Armdrop <= 4
                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                CalcArmhole(bSuccess)
                            End While
                    End Select

                Case 2 'Blouses
                    Select Case giComponentFlag
                        Case 1 'Front Blouse
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                ' This list adds sleeve styles 31, 32 and 100 to the ones
                                ' UpdateStyle loops on; styles 27 to 30 and 33 to 39 get a single
                                ' draw.
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawBlouse()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                Case 3 'Dresses
                    Select Case giComponentFlag
                        Case 1 'Bodice
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawDressBodice()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                        ' The dress skirt is drawn whatever ULength is, unlike UpdateStyle, which
                        ' switches to the bodice when the length is 0.
                        Case 5 'Skirt
                            DrawDressSkirt()
                    End Select

                Case 4 'Jackets
                    Select Case giComponentFlag
                        Case 1 'Body
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJacket()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJacket()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJacket()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select
                Case 5 'Jumpsuits
                    Select Case giComponentFlag
                        Case 1 'Body and Collar
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                        Case 3 'Sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9 To 12, 14, 17 To 19, 21, 24, 26, 31, 32, 40, 42, 43, 45, 100
                                    CalcArmhole(bSuccess)
                                    While bSuccess = True And udtSetting.Armdrop <= 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bSuccess)
                                    End While
                                Case 8

                                Case 13

                                Case 15

                                Case 16

                                Case 20

                                Case 22

                                Case 23

                                Case 25

                                Case 27 To 30

                                Case 33 To 39

                                Case 41

                                Case 44

                            End Select
                            DrawSleeve()
                        Case 2 'Collar
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJumpsuit()        'Apply Raglan style rules
                                DrawSleeve()        'Apply Raglan style rules
                            End If
                            DrawCollar()
                            ' The collar and pocket zoom here and again after the select, so the
                            ' view ends fitted either way.
                            gActiveCAD.ZoomAllTool()
                        Case 4 'Pocket
                            DrawPocket()
                            gActiveCAD.ZoomAllTool()
                        Case 5 'Pants
                            DrawJumpsuit()
                    End Select

                Case 6 'Pants
                    Select Case giComponentFlag
                        Case 5 'Pants
                            DrawPants()
                        Case 4 'Pocket
                            DrawPocket()
                    End Select

                ' Any component other than the pocket draws the skirt, so an unset or unexpected
                ' component still produces a drawing.
                Case 8 'Skirts
                    Select Case giComponentFlag
                        Case 4 'Pocket
                            DrawPocket()
                        Case Else 'Skirt
                            DrawSkirt()
                    End Select
                    gActiveCAD.ZoomAllTool()
                Case 9 'Accessories
                    Select Case giComponentFlag
                        Case 4
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()
                            giComponentFlag = 1
                            gActiveCAD = CAD1
                        Case Else
                            DrawAccessories()
                    End Select
            End Select
            ' The final zoom runs for every garment type, regardless of the armhole, neck or
            ' crotch flags, none of which this method clears.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Counts the layers of the print form's CADAll drawing that hold data, checking layer numbers
    ''' 0 through 200, so 201 layers at most. Selecting all, exploding and unloading unused symbol
    ''' definitions change the drawing before any layer is checked. The count therefore reflects the
    ''' drawing after those calls.
    ''' </summary>
    Friend Function GetPatternCount() As Integer
        Dim lLayer As Integer
        Dim lCount As Integer
        Dim bSuccess As Boolean

        lCount = 0

        With frmPrint.CADAll

            .SelectAll()
            .ExplodeTool()
            .UnloadUnusedSymbolDefinitions()
            bSuccess = .DeSelectAll
            lLayer = 0

            ' A Do...Loop While tests at the bottom, so layer 0 is always checked and layer 200 is
            ' the last one checked.
            Do

                bSuccess = .GetLayerHasData(lLayer)
                If bSuccess = True Then
                    lCount = lCount + 1
                End If
                lLayer = lLayer + 1
            Loop While lLayer <= 200
        End With

        Return lCount

    End Function
    ''' <summary>
    ''' Prepares the print form's CADAll drawing by selecting all, exploding, unloading unused
    ''' symbol definitions and purging erased entities. It then reselects everything and walks the
    ''' selection with FirstSelected and NextSelected until they return False. Entities whose
    ''' GetKind is 7 are read as text, and matching strings are parsed into szPatternName, with k
    ''' counting matches. CreateBlocks runs on the same control after the walk, and any exception
    ''' goes to GeneralError.
    ''' </summary>
    Friend Sub GetPatternNames()
        Dim id As Long
        Dim bSuccess As Boolean
        Dim Kind As Long
        Dim szString As String
        Dim szPatternName As String
        Dim szNewString As String
        Dim k As Integer

        k = 0
        szString = ""
        szPatternName = ""
        szNewString = ""
        With frmPrint.CADAll

            Try

                .SelectAll()
                .ExplodeTool()
                .UnloadUnusedSymbolDefinitions()
                .PurgeErased()
                bSuccess = .SelectAll
                bSuccess = .FirstSelected(id)
                Do While (bSuccess = True)
                    Kind = .GetKind(id)
                    ' Only kind 7 entities have their string read; every other kind is passed over
                    ' without inspection.
                    If Kind = 7 Then
                        szString = .GetTextString(id)
                        ' Only text that does not contain "Pattern:" (compared case-insensitively)
                        ' and has a colon before its last character is parsed.
                        If InStr(szString, "Pattern:", CompareMethod.Text) = 0 And InStr(StrReverse(szString), ":") > 1 Then   'part of pattern name text
                            szNewString = StrReverse(szString)
                            ' Reversing lets InStr find the last colon. The reversed prefix is cut
                            ' one character short and reversed back, so the result is the text
                            ' after the last colon minus its first character. For "Front: Bodice"
                            ' the reversed colon sits at 8, Left keeps 6 characters, and the
                            ' result is "Bodice". Text with no colon, or ending in one, is passed
                            ' over by the test above.
                            szPatternName = StrReverse(Microsoft.VisualBasic.Left(szNewString, InStr(1, szNewString, ":") - 2))
                            ' k counts the text items that passed the colon test, and szString is
                            ' reset before the next entity is read.
                            k = k + 1
                            szString = ""
                        End If
                    End If
                    bSuccess = .NextSelected(id)
                Loop
                ' CreateBlocks runs even when no text matched. It is inside the Try, so its
                ' exceptions are also reported under this method's name.
                CreateBlocks(frmPrint.CADAll)
            Catch ex As Exception
                Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
                GeneralError(strProcName, ex)
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Sets gdWildCutAngle from HipCir in steps of five: under 35 gives 4, then 5, 6 and 7 for each
    ''' band up to 50, and 50 or more gives 8.25. Each lower bound belongs to the higher band:
    ''' HipCir 40 gives 6 and 42 also gives 6. A NaN HipCir matches no branch and leaves the
    ''' previous angle in place.
    ''' </summary>
    Friend Sub GetWildCut()

        If udtMeas.HipCir < 35 Then
            gdWildCutAngle = 4
        ElseIf udtMeas.HipCir >= 35 And udtMeas.HipCir < 40 Then
            gdWildCutAngle = 5
        ElseIf udtMeas.HipCir >= 40 And udtMeas.HipCir < 45 Then
            gdWildCutAngle = 6
        ElseIf udtMeas.HipCir >= 45 And udtMeas.HipCir < 50 Then
            gdWildCutAngle = 7
        ElseIf udtMeas.HipCir >= 50 Then
            gdWildCutAngle = 8.25
        End If

    End Sub
    ''' <summary>
    ''' Returns True on every call; it reads no state and has no side effects.
    ''' </summary>
    Friend Function CheckForSleeve() As Boolean


        Return True

    End Function
End Module
