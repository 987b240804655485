' Turns the stored body measurements into derived drafting values, redraws the pattern pieces for
' the current garment type and component, and refreshes the summary and dimension pages.
' CreateStyle runs DrawWomen to derive values from udtMeas and udtSetting, closes the calling form
' and shows a garment form. UpdateStyle and UpdateDesignerPatterns then dispatch on giGarmentType
' and giComponentFlag to the drawing routines, redrawing with a larger arm drop while CalcArmhole
' leaves blnFlagSet True. All routines share module-level globals such as udtMeas, udtSetting,
' gdBicepArmDrop and gActiveCAD, so DrawWomen's values must be in place before either update
' routine draws. The remaining helpers count layers and read text on the print canvas, or derive
' single values such as the tummy adjustment, the wild cut angle and whether a sleeve is needed.
Imports CalvaNia.modGlobals
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modArmholeCalculations
Imports CalvaNia.modMeasures
Imports CalvaNia.modStructures
Imports CalvaNia.modPatterns
Imports CalvaNia.modDrawings
Imports CalvaNia.modControlArrays
Imports CalvaNia.modAAConvert
Imports CalvaNia.modStartUp
Imports CalvaNia.modDesignSettingsHTML
Imports CalvaNia.modGarmentMeasurementsHTML
Imports CalvaNia.modDefaultsStructures

''' <summary>
''' The module declares no fields of its own. Every value it reads or writes lives in the imported
''' modules' globals, so the order in which these routines are called matters.
''' </summary>
Module modDraw
    '***********************************************************************************
    'DRAWS A PATTERN FOR THE STYLE SELECTED BY THE USER
    Friend Sub CreateStyle()
        'why is this being done each time??
        If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmSave" Then DrawWomen()
        ' The form named by gsFormFlag is disposed before the next form is chosen. Flags not
        ' listed here leave every form open at this step.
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

        ' An empty previous-form flag means no form is being kept, so all forms are unloaded
        ' before the new one is shown.
        If gsPrevFormLoadedFlag = "" Then UnloadForms()
        'check for actively used forms
        If gsPrevFormLoadedFlag = "frmSave" Then gsPrevFormLoadedFlag = GetFormNameForCreateStyle()
        ' Only the nine garment form names pass through unchanged. Any other flag, including
        ' frmMeasure, frmPrint and frmSave, falls back to the welcome form, so a call made from
        ' frmMeasure ends by showing frmWelcome.
        Select Case gsFormFlag
            Case "frmSlopers", "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSheaths", "frmSkirts", "frmAccessories"
            Case Else
                gsFormFlag = "frmWelcome"
        End Select
        ' ShowForm gets the possibly rewritten flag, so gsFormFlag afterwards names the form that
        ' was asked for.
        ShowForm(gsFormFlag)
    End Sub
    '********************************************************************************
    Friend Sub DrawWomen()
        ' Derives the secondary measurements and global drafting values that the drawing routines
        ' read, all from udtMeas and udtSetting; it draws nothing itself. Each derived value is
        ' overwritten on every call, so earlier values in Cf, FSlope, FWidth, UnderBust,
        ' BustRadius or ShLth do not survive it. dRounded holds the neck diameter used for the
        ' shoulder length.
        Dim dRounded As Double = 0
        ' Fresh measurements are pulled in only when called from the measurement form; other
        ' callers work with whatever udtMeas already holds. Next, Cf and FSlope are rebuilt from
        ' Cb: Cb 16 gives Cf 14.5 and FSlope 17.5, replacing any Cf that was stored.
        If gsFormFlag = "frmMeasure" Then GetMeasures()
        'to solve missing and bust line information when too much negative ease is entered

        udtMeas.Cf = udtMeas.Cb - 1.5
        ' used in Blouses drawing only to prevent crossed line
        udtMeas.FSlope = udtMeas.Cf + 3
        ' FWidth trails BWidth by a fixed 0.5, so BWidth 14 gives 13.5. It must be set before
        ' ShLth, which subtracts from it.
        udtMeas.FWidth = udtMeas.BWidth - 0.5

        'make safe when waist is larger than hip
        If udtMeas.WaistCir > udtMeas.HipCir Then
            ' Raising hip to waist keeps hip at least as large as waist for every step after this.
            ' The crotch depth, thigh circumference and GetWildCut all read the raised value, so
            ' waist 40 and hip 38 leave both at 40.
            udtMeas.HipCir = udtMeas.WaistCir
        End If

        ' Side seam length: Height 64 and Cb 16 give 64 - 16 - 8 = 40.
        gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        'used in Sheath, Skirt, and Pants
        gdCrotchDepth = (udtMeas.CrotchLength - udtMeas.HipCir * 0.125) / 1.95
        ' CInt rounds to the nearest whole number, with ties going to even, so the inseam is
        ' stored as an integer: 40 - 10.90 = 29.10 becomes 29. A crotch depth larger than the side
        ' seam makes it zero or negative.
        giInseam = CInt(gdSideseam - gdCrotchDepth)
        'used in Pants

        If udtMeas.BSlope < udtMeas.Cb + 0.5 Then udtMeas.BSlope = udtMeas.Cb + 0.5
        ' Together with the line above, this clamps BSlope into the range Cb + 0.5 to Cb + 2. With
        ' Cb 16, a value of 16.2 becomes 16.5 and 19 becomes 18; values already inside the range
        ' are kept.
        If udtMeas.BSlope > udtMeas.Cb + 2 Then udtMeas.BSlope = udtMeas.Cb + 2

        ' The dart point is placed horizontally at half the bust point measurement and vertically
        ' at the bust depth, so BustPoint 8 gives DartPtHorz 4.
        udtSetting.DartPtHorz = udtMeas.BustPoint * 0.5
        udtSetting.DartPtVert = udtMeas.BustDepth

        ' UnderBust is always recomputed from ChestCir, overriding any stored value. It must exist
        ' before BustRadius uses it.
        udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)

        ' The radius grows by 0.125 for each unit the chest exceeds the underbust. ChestCir 36 and
        ' UnderBust 32 give 3.5 + 0.5 = 4.0.
        udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125

        ' NeckCir divided by π is the diameter of a circle with that circumference, so NeckCir 14
        ' gives about 4.456.
        dRounded = udtMeas.NeckCir / 3.14159265358979
        ' Shoulder length is half of the front width left after the neck diameter, less 0.625:
        ' (13.5 - 4.456) / 2 - 0.625 ≈ 3.897. A wide neck or a narrow front width can make it
        ' negative.
        udtMeas.ShLth = ((udtMeas.FWidth - dRounded) * 0.5) - 0.625

        ' Thigh and shoulder-to-wrist values are fixed fractions of hip and height, so HipCir 38
        ' gives 22.8 and Height 64 gives 22.4. The wrist and crotch values are constants that do
        ' not depend on any measurement.
        gdThighCir = udtMeas.HipCir * 0.6
        gdShWrist = udtMeas.Height * 0.35
        gdWristCir = 7
        gdFCrotch = 0.25
        gdBCrotch = 0.5
        ' Both slopes add the shoulder height setting on top of the measured slope, so FSlope 17.5
        ' with ShoulderHeight 0.5 gives 18. The back slope uses the clamped BSlope.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
        ' Half of chest plus ease: ChestCir 36 and ChestEase 4 give 20. Both widths start out
        ' equal, and the two update routines recompute the same formula before they draw.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
        gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
        ' This runs last so the angle is chosen from the hip value already raised to the waist.
        GetWildCut()

    End Sub
    '***********************************************************************************
    'changes from selected style to selected component
    Friend Sub UpdateStyle()

        ' Redraws the selected component of the current garment on gActiveCAD, updates the armhole
        ' and cap ease controls, and reloads the summary and dimensions pages. blnFlagSet carries
        ' CalcArmhole's result between the drawing passes below.
        Dim blnFlagSet As Boolean = False
        ' The summary path is built once here, and the same variable is switched to the dimensions
        ' page later.
        Dim sFilepath As String = gsSystemPath & "\Contents\HTML\Summary.htm"

        Try

            ' Arm drop, cap increment and body side state from any earlier redraw are cleared, so
            ' every call starts the armhole search from the user's ArmDropSetting.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            giFBodySide = 0
            giBBodySide = 0

            ' Recomputed here so that any change to ChestEase since DrawWomen last ran is picked
            ' up.
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5

            ' Only ease above 3 counts as design ease, spread over eight: ChestEase 5 gives 0.25,
            ' and 3 or less gives 0.
            If udtSetting.ChestEase > 3 Then
                gdDesignEase = (udtSetting.ChestEase - 3) / 8
            Else
                gdDesignEase = 0
            End If

            ' A name is generated only for a new, unnamed style; a loaded style or an existing
            ' name is kept. Types 6 and 8 (Pants and Skirts below) take the lower style text and
            ' all others the upper, joined to the garment type text with an underscore.
            If gbLoadStyle = False And udtStyle.StyleName = "" Then
                Select Case giGarmentType
                    Case 6, 8
                        udtStyle.StyleName = udtStyleText.LStyle & "_" & modStartUp.GetGarmentTypeForStyleName
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle & "_" & modStartUp.GetGarmentTypeForStyleName
                End Select
            End If


            ' Each garment type points webSummary and webDimensions at its own form's browsers
            ' before drawing. Sheaths (7) reassign neither and Accessories (9) only webSummary, so
            ' those keep their previous targets for the page loads at the end.
            Select Case giGarmentType
                Case 1
                    'Sloper
                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions
                    ' Only these three sloper styles are drawn; any other UStyle value leaves the
                    ' canvas untouched in this branch.
                    Select Case udtStyleText.UStyle
                        Case "Fitting Dress", "Strapless Fitting Dress"
                            ' Because gdBicepArmDrop was reset to 0 above, the first pass uses
                            ' exactly ArmDropSetting.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSlopers()
                            CalcArmhole(blnFlagSet)
                            ' This is the armhole search. While blnFlagSet is True after
                            ' CalcArmhole, the drop grows by 0.125 and the piece is redrawn. The
                            ' test runs before each pass and stops once Armdrop exceeds 4, so a
                            ' setting of 1 allows at most 25 extra passes (the last at 4.125), and
                            ' a setting above 4 allows none.
                            Do Until blnFlagSet = False Or udtSetting.Armdrop > 4

                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                gdBicepArmDrop = udtSetting.Armdrop

                                DrawSlopers()
                                CalcArmhole(blnFlagSet)
                            Loop

                            ' Zoom to fit is skipped while the armhole or neck flag is set, which
                            ' leaves the view where it is.
                            If gbArmholeFlag = False And gbNeckFlag = False Then
                                gActiveCAD.ZoomAllTool()
                            End If

                            ' The combo box shows the setting, not the drop the search reached. It
                            ' is converted by dUnits and rounded to RoundUnits places, so 0.75
                            ' with dUnits 1 and RoundUnits 2 shows 0.75.
                            cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                        Case "Fitting Pants"
                            DrawSlopers()
                            ' The crotch tool flag suppresses the zoom for this one redraw; the
                            ' flag is cleared after the garment Select.
                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                        Case "Fitting Skirt"
                            'OK
                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()
                    End Select
                Case 2
                    'Blouses
                    webSummary = frmBlouses.webSummary
                    webDimensions = frmBlouses.webDimensions
                    ' Blouse components 1, 2, 3 and 4 are handled. Any other value draws nothing,
                    ' but the zoom and armhole text after this Select still run.
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawBlouse()
                            ' Only the sleeve styles listed run the armhole search; for the rest,
                            ' the single DrawBlouse pass stands.
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawBlouse()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        ' Component 3 repeats the bodice drawing and armhole search first, so
                        ' DrawSleeve runs only after the bodice has reached its final arm drop.
                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawBlouse()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                            DrawSleeve()

                            If gbFullScreenFlag = False Then
                                ' Cap ease is shown to one decimal, and only outside full-screen
                                ' mode.
                                lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                            End If

                        ' Raglan styles redraw the body and sleeve before the collar; other styles
                        ' draw the collar alone.
                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawBlouse()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select

                    ' This runs after every blouse component, so the armhole and neck flags decide
                    ' the zoom for all of them.
                    If gbArmholeFlag = False And gbNeckFlag = False Then
                        gActiveCAD.ZoomAllTool()
                    End If
                    cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 3
                    'Dresses
                    webSummary = frmDresses.webSummary
                    webDimensions = frmDresses.webDimensions

                    ' Dresses follow the blouse pattern with DrawDressBodice, and add component 5
                    ' for the dress skirt.
                    Select Case giComponentFlag
                        Case 1

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4

                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawDressBodice()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4

                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawDressBodice()
                                        CalcArmhole(blnFlagSet)
                                    Loop

                            End Select

                            DrawSleeve()

                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                            End If

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawDressBodice()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                        Case 5
                            DrawDressSkirt()

                    End Select

                    If gbArmholeFlag = False And gbNeckFlag = False Then
                        gActiveCAD.ZoomAllTool()
                    End If

                    cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 4
                    'Jackets
                    webSummary = frmJackets.webSummary
                    webDimensions = frmJackets.webDimensions
                    ' Jackets mirror the blouse branch, with DrawJacket in place of DrawBlouse.
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJacket()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJacket()
                                        CalcArmhole(blnFlagSet)
                                    Loop

                            End Select

                            DrawSleeve()

                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                            End If

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJacket()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select

                    If gbArmholeFlag = False And gbNeckFlag = False Then
                        gActiveCAD.ZoomAllTool()
                    End If
                    cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 5
                    'Jumpsuits
                    webSummary = frmJumpsuits.webSummary
                    webDimensions = frmJumpsuits.webDimensions

                    ' Several jumpsuit components also zoom inside this branch. The
                    ' flag-controlled zoom after this Select can then zoom a second time.
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJumpsuit()
                                        CalcArmhole(blnFlagSet)
                                    Loop

                            End Select
                            If gbArmholeFlag = False And gbNeckFlag = False Then
                                gActiveCAD.ZoomAllTool()
                            End If

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJumpsuit()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                            DrawSleeve()

                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                            End If

                            ' Components 3, 2 and 4 zoom here whatever the armhole and neck flags
                            ' hold.
                            gActiveCAD.ZoomAllTool()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJumpsuit()
                                DrawSleeve()
                            End If

                            DrawCollar()

                            gActiveCAD.ZoomAllTool()

                        Case 4
                            DrawPocket()

                            gActiveCAD.ZoomAllTool()

                        ' Component 5 redraws the whole jumpsuit, and only the crotch tool flag
                        ' decides this zoom.
                        Case 5
                            DrawJumpsuit()
                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                    End Select


                    If gbArmholeFlag = False And gbNeckFlag = False Then
                        gActiveCAD.ZoomAllTool()
                    End If

                    cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 6
                    'Pants
                    webSummary = frmPants.webSummary
                    webDimensions = frmPants.webDimensions

                    ' Only components 5 and 4 draw anything for pants. There is no armhole step,
                    ' and the zoom depends only on the crotch tool flag.
                    Select Case giComponentFlag
                        Case 5
                            DrawPants()

                        Case 4

                            DrawPocket()
                    End Select

                    If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                Case 7
                    'Sheaths
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSheath()

                            ' The sheath bodice list leaves out sleeve styles 46 and 47. Those two
                            ' get a single DrawSheath pass here, while component 3 still runs the
                            ' search for them.
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawSheath()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSheath()

                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawSheath()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                            If gbFullScreenFlag = False Then
                                lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
                            End If

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawSheath()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select

                    If gbArmholeFlag = False And gbNeckFlag = False Then
                        gActiveCAD.ZoomAllTool()
                    End If
                    cmbArmhole.Text = CDbl(Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 8
                    'Skirts
                    webSummary = frmSkirts.webSummary
                    webDimensions = frmSkirts.webDimensions
                    ' Any component other than 4 draws the skirt, and the view always zooms to
                    ' fit.
                    Select Case giComponentFlag
                        Case 4

                            DrawPocket()
                        Case Else


                            DrawSkirt()
                    End Select

                    gActiveCAD.ZoomAllTool()

                Case 9
                    'Accessories

                    Select Case giComponentFlag
                        ' Accessory pockets are drawn on CAD3: gActiveCAD is switched there and
                        ' then back to CAD1. giComponentFlag is reset to 1, so the next redraw
                        ' takes the DrawAccessories path, and the zoom below acts on CAD1.
                        Case 4
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()
                            giComponentFlag = 1
                            gActiveCAD = CAD1
                        Case Else
                            DrawAccessories()
                    End Select

                    ' webSummary is assigned after drawing. webDimensions is not set for
                    ' accessories, which matches the skipped dimensions page below.
                    webSummary = frmAccessories.webSummary

                    gActiveCAD.ZoomAllTool()
            End Select


            ' The crotch tool and armhole flags are cleared only after the zoom checks, so each
            ' suppresses zooming for one redraw. gbNeckFlag is not reset here.
            gbCrotchToolFlag = False
            gbArmholeFlag = False

            ' The canvas is redrawn before the garment's drawing-retrieval routine runs and before
            ' the HTML pages are built.
            gActiveCAD.RedrawTool()

            ' The garment type picks the matching retrieval routine; a type outside 1 to 9 calls
            ' none.
            Select Case giGarmentType
                Case 9
                    GetAccessoriesDrawing()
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
                Case 7
                    GetSheathDrawing()
                Case 8
                    GetSkirtDrawing()
            End Select

            ' The summary page is loaded only after HTMLDesignSettings has run, and only if the
            ' file exists and a browser has been assigned.
            HTMLDesignSettings()

            If System.IO.File.Exists(sFilepath) = True And webSummary IsNot Nothing Then
                webSummary.Navigate(sFilepath)
            End If

            ' Dimensions are skipped for Accessories. The path variable is switched to the
            ' dimensions page before GarmentMeasurementsHTML runs.
            If giGarmentType <> 9 Then    'if not Accessories
                sFilepath = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If System.IO.File.Exists(sFilepath) = True Then
                    If webDimensions IsNot Nothing Then
                        webDimensions.Navigate(sFilepath)
                    End If
                End If
            End If


        Catch ex As Exception
            ' Any exception in drawing or page refresh abandons the remaining steps and is
            ' reported through GeneralError under this method's name.
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        End Try

    End Sub
    '***********************************************************************************
    'redraws designer pattern based upon armhole and/or bust depth settings
    Friend Sub UpdateDesignerPatterns()

        ' Redraws the current garment with the same dispatch and armhole search as UpdateStyle. It
        ' does not name the style, update the armhole or cap ease controls, clear the tool flags
        ' or reload any HTML page.
        Dim blnFlagSet As Boolean = False
        Dim sFilepath As String = gsSystemPath & "\Contents\HTML\Summary.htm"

        Try

            gdBicepArmDrop = 0
            gdCapIncrement = 0
            giFBodySide = 0
            giBBodySide = 0

            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5

            If udtSetting.ChestEase > 3 Then
                gdDesignEase = (udtSetting.ChestEase - 3) / 8
            Else
                gdDesignEase = 0
            End If

            ' The sloper Case Else covers every style except the fitting pants and skirt. Any
            ' other sloper UStyle therefore runs the armhole search, where UpdateStyle matches
            ' Fitting Dress by name.
            Select Case giGarmentType
                Case 1
                    'Sloper
                    Select Case udtStyleText.UStyle
                        Case "Fitting Pants"
                            ' Fitting pants get no zoom inside the branch; the unconditional zoom
                            ' at the end covers them.
                            DrawSlopers()

                        Case "Fitting Skirt"
                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()
                        Case Else
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSlopers()
                            CalcArmhole(blnFlagSet)
                            Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                CalcArmhole(blnFlagSet)
                            Loop
                    End Select
                Case 2
                    'Blouses
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawBlouse()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawBlouse()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawBlouse()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select
                Case 3
                    'Dresses
                    Select Case giComponentFlag
                        Case 1


                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4

                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawDressBodice()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawDressBodice()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawDressBodice()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawDressBodice()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                        Case 5

                            DrawDressSkirt()
                    End Select

                Case 4
                    'Jackets
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJacket()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJacket()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJacket()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJacket()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select

                Case 5
                    'Jumpsuits
                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJumpsuit()
                                        CalcArmhole(blnFlagSet)
                                    Loop

                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawJumpsuit()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawJumpsuit()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawJumpsuit()
                                DrawSleeve()
                            End If

                            DrawCollar()

                            ' The jumpsuit collar and pocket zoom here, and again at the end of
                            ' the method.
                            gActiveCAD.ZoomAllTool()
                        Case 4
                            DrawPocket()

                            gActiveCAD.ZoomAllTool()
                        Case 5
                            DrawJumpsuit()
                    End Select

                Case 6
                    'Pants

                    Select Case giComponentFlag
                        ' Pants draw only for components 5 and 4, with no armhole search.
                        Case 5
                            DrawPants()
                        Case 4

                            DrawPocket()
                    End Select

                Case 7
                    'Sheaths

                    Select Case giComponentFlag
                        Case 1
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSheath()
                            ' As in UpdateStyle, the sheath bodice list leaves out sleeve styles
                            ' 46 and 47, so those take a single pass.
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawSheath()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select

                        Case 3
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawSheath()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 46, 47
                                    CalcArmhole(blnFlagSet)
                                    Do Until blnFlagSet = False Or udtSetting.Armdrop > 4
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop

                                        DrawSheath()
                                        CalcArmhole(blnFlagSet)
                                    Loop
                            End Select
                            DrawSleeve()

                        Case 2
                            If udtStyleText.UStyle = "Raglan" Then
                                DrawSheath()
                                DrawSleeve()
                            End If

                            DrawCollar()

                        Case 4
                            DrawPocket()

                    End Select

                Case 8
                    'Skirts

                    Select Case giComponentFlag
                        Case 4

                            DrawPocket()
                        Case Else

                            DrawSkirt()
                    End Select

                    gActiveCAD.ZoomAllTool()

                Case 9
                    'Accessories

                    Select Case giComponentFlag
                        ' The pocket is drawn on CAD3, after which CAD1 becomes active again and
                        ' the component flag is reset to 1.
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

            ' Zoom and redraw run for every garment type, ignoring the armhole, neck and crotch
            ' tool flags.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            ' Failures are reported through GeneralError under this method's name, and the
            ' remaining steps are skipped.
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Counts the layers of the print canvas that hold data. The canvas is exploded and unused
    ''' symbol definitions are unloaded first, so this call changes the drawing in frmPrint.CADAll.
    ''' </summary>
    Friend Function GetPatternCount() As Integer

        Dim i As Integer
        Dim lSelectStatus As Boolean
        Dim iPatternCount As Integer = 0


        With frmPrint.CADAll

            .SelectAll()
            .ExplodeTool()
            .UnloadUnusedSymbolDefinitions()
            lSelectStatus = .DeSelectAll()

            ' Layers 0 through 200 are checked, 201 in all, and data on a higher layer is not
            ' counted. Three filled layers return 3. The earlier DeSelectAll result in
            ' lSelectStatus is overwritten here.
            For i = 0 To 200
                lSelectStatus = .GetLayerHasData(i)
                If lSelectStatus = True Then iPatternCount = iPatternCount + 1
            Next i

        End With
        Return iPatternCount

    End Function

    ''' <summary>
    ''' Walks every selected item on the exploded and purged print canvas, extracting the trailing
    ''' name from text items, and then builds blocks from the canvas with CreateBlocks. The canvas
    ''' is changed by the explode and purge steps.
    ''' </summary>
    Friend Sub GetPatternNames()
        Dim bSelectStatus As Boolean = False
        Dim iPatternCount As Integer = 0
        Dim lItemHandle As Long = -1
        Dim lItemKind As Long = -1
        Dim sPatternName As String = ""
        Dim strPatternNameStr As String = ""
        Dim strReversed As String = ""

        With frmPrint.CADAll
            Try

                .SelectAll()
                .ExplodeTool()
                .UnloadUnusedSymbolDefinitions()
                .PurgeErased()

                bSelectStatus = .SelectAll

                ' The walk continues while FirstSelected and NextSelected return True, each
                ' placing the next item's handle in lItemHandle.
                bSelectStatus = .FirstSelected(lItemHandle)

                Do While bSelectStatus = True

                    lItemKind = .GetKind(lItemHandle)

                    ' Only items whose kind code is 7 have their text read; every other kind is
                    ' passed over.
                    If lItemKind = 7 Then
                        sPatternName = .GetTextString(lItemHandle)

                        ' Texts containing Pattern:, in any letter case, are skipped; the rest are
                        ' parsed and counted.
                        If InStr(sPatternName, "Pattern:", vbTextCompare) = 0 Then
                            'use this text object
                            strReversed = StrReverse(sPatternName)

                            ' Reversing the text makes InStr find the last colon of the original.
                            ' Left then drops the colon and the character just after it: "Name:
                            ' Front" reverses to "tnorF :emaN", the colon is at 7, Left takes 5
                            ' characters and reversing them gives "Front".
                            Dim iOffset As Integer = InStr(1, strReversed, ":")
                            ' An offset of 0 (no colon) or 1 (colon as the last character) leaves
                            ' strPatternNameStr with its previous value.
                            If iOffset > 1 Then
                                strPatternNameStr = StrReverse(Left(strReversed, iOffset - 2))
                            End If

                            iPatternCount = iPatternCount + 1
                            sPatternName = ""
                        End If

                    End If

                    bSelectStatus = .NextSelected(lItemHandle)
                Loop
                ' Blocks are created once, after the whole walk, from the same canvas.
                CreateBlocks(frmPrint.CADAll)

            Catch ex As Exception
                Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(strMethodName, ex)
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Sets both the default and the current tummy adjustment to half the amount by which the waist
    ''' exceeds the chest. WaistCir 40 and ChestCir 36 give 2, and a waist equal to or smaller than
    ''' the chest gives 0. Any earlier user setting is overwritten.
    ''' </summary>
    Friend Sub GetTummyAdjustment()

        If udtMeas.WaistCir > udtMeas.ChestCir Then
            udtDefault.TummyAdj = (udtMeas.WaistCir - udtMeas.ChestCir) / 2
            udtSetting.TummyAdj = udtDefault.TummyAdj
        Else
            udtDefault.TummyAdj = 0
            udtSetting.TummyAdj = udtDefault.TummyAdj
        End If


    End Sub
    ''' <summary>
    ''' Picks the wild cut angle from hip circumference in bands of 5 starting at 35. Hip 38 gives
    ''' 5, 47 gives 7, anything below 35 gives 4 and 50 or more gives 8.25. Lower bounds are
    ''' inclusive, so exactly 40 gives 6.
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
    ''' Decides whether the current design needs a sleeve. Only the listed upper styles of garment
    ''' types 2, 3, 4, 5 and 7 can return False, and only when SleeveStyle is below 1, the front
    ''' neckline is not 22 or 23, and ShoulderLength is zero or more; every other combination
    ''' returns True. For example, a Classic blouse with SleeveStyle 0, neckline 5 and
    ''' ShoulderLength 1 returns False, while ShoulderLength -0.5 returns True.
    ''' </summary>
    Friend Function CheckForSleeve() As Boolean
        Select Case giGarmentType
            Case 2, 3, 4, 5, 7

                Select Case udtStyleText.UStyle
                    Case "Classic", "Yoked", "Tie Front", "Dress Shirt", "Swing", "Crop Top", "Criss Cross", "Peplum", "Box", "Cropped", "Panel", "Yoked Swing", "Bolero", "Tent", "Inset Yoke", "Belted", "Pleated", "Slant Seam", "One Shoulder", "Scarf Wrap"
                        If udtStyle.SleeveStyle < 1 Then
                            Select Case udtStyle.FNeckline
                                Case 22, 23
                                    CheckForSleeve = True
                                Case Else
                                    If udtSetting.ShoulderLength < 0 Then
                                        CheckForSleeve = True
                                    Else
                                        CheckForSleeve = False
                                    End If
                            End Select
                        Else
                            CheckForSleeve = True
                        End If

                    Case Else
                        CheckForSleeve = True

                End Select

            Case Else
                CheckForSleeve = True
        End Select
    End Function
End Module
