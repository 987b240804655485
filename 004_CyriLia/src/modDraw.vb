' Turns the measurement record udtMeas and the settings in udtSetting into drafted pattern pieces
' on the CAD controls, and keeps the forms and the summary and dimension browsers in step with
' them. CreateStyle closes the current form, runs DrawWomen when needed to derive body values, and
' shows the next form. UpdateStyle and UpdateDesignerPatterns pick a Draw routine from
' giGarmentType and giComponentFlag, redraw with a larger Armdrop in 1/8 steps while CalcArmhole
' reports CheckZipper, and then zoom and redraw gActiveCAD. GetPatternCount and GetPatternNames
' explode the drawing in frmPrint.CADAll before reading its layers and text. State passes between
' all of them through module-level globals.
Imports CADEngine.NET
Module modDraw


    ''' <summary>
    ''' gsFormFlag picks the form to dispose before the second Select rewrites it, so the two blocks
    ''' must keep this order. Any garment form (frmSlopers through frmAccessories) is turned into
    ''' frmWelcome, so ShowForm opens the welcome form instead of reopening that garment form.
    ''' </summary>
    Friend Sub CreateStyle()
        '1/10/19 Used to just create style if user clicks 'Make Style' button without first clicking 'Take Measure' button
        '        This sub used to do lots of stuff for dress and jacket etc when it was incorporated into Women()
        '        Now it should only call routine in Women() to do absolutely necessary stuff
        If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmSave" Then DrawWomen()

        Select Case gsFormFlag
            Case Is = "frmMeasure" : frmMeasure.Dispose()
            Case Is = "frmPrint" : frmPrint.Dispose()
            Case Is = "frmSave" : frmSave.Dispose()
            Case Is = "frmWelcome" : frmWelcome.Dispose()
        End Select

        ' An empty previous-form flag unloads the forms; a previous flag of frmSave is replaced by
        ' the name GetFormNameForCreateStyle returns, so ShowForm is not steered back to the save
        ' form.
        If gsPrevFormLoadedFlag = "" Then UnloadForms()
        If gsPrevFormLoadedFlag = "frmSave" Then gsPrevFormLoadedFlag = GetFormNameForCreateStyle()

        Select Case gsFormFlag
            Case Is = "frmSlopers", "frmFoundation", "frmActivewear", "frmPants", "frmSwimwear", "frmAccessories"
                gsFormFlag = "frmWelcome"
        End Select

        ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' Fresh measurements are read only when the call comes from frmMeasure; otherwise the values
    ''' already in udtMeas are used. Example: Height 64 and Cb 16 give a side seam of 64 - 16 - 8 =
    ''' 40, so gdCfl is 39.875 and gdCbl is 39.75.
    ''' </summary>
    Friend Sub DrawWomen()
        If gsFormFlag = "frmMeasure" Then GetMeasures()
        gdSideseam = udtMeas.Height - udtMeas.Cb - 8.0
        gdCfl = gdSideseam - 0.125
        gdCbl = gdSideseam - 0.25
        ' Example: CrotchLength 27 and HipCir 40 give (27 - 5) / 1.95 ≈ 11.28 for the crotch
        ' depth, and an inseam of 40 - 11.28 ≈ 28.72 when the side seam is 40.
        gdCrotchDepth = (udtMeas.CrotchLength - udtMeas.HipCir * 0.125) / 1.95
        giInseam = gdSideseam - gdCrotchDepth

        ' A bust radius is derived only when none was given, and it uses UnderBust before the next
        ' step overwrites it. Example: ChestCir 36 and UnderBust 32 give 3.5 + 4 * 0.125 = 4.0.
        If udtMeas.BustRadius = 0.0 Then
            udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125
        End If

        ' UnderBust is always recomputed from ChestCir here, replacing any measured value, so
        ' anything later that reads udtMeas.UnderBust sees the derived figure.
        udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)
        udtMeas.Cf = udtMeas.Cb - 2.0
        udtMeas.BSlope = udtMeas.Cb + 0.5

        ' Front slope and front width are copied from the back values, so the front and back are
        ' drafted with the same numbers.
        udtMeas.FSlope = udtMeas.BSlope
        udtMeas.FWidth = udtMeas.BWidth

        ' The neck circumference divided by pi is taken off the front width before halving.
        ' Example: FWidth 14 and NeckCir 15 give (14 - 4.775) / 2 - 0.625 ≈ 3.99, which then goes
        ' through RoundQtr.
        udtMeas.ShLth = (udtMeas.FWidth - udtMeas.NeckCir / 3.14159265358979) / 2.0 - 0.625
        udtMeas.ShLth = RoundQtr(udtMeas.ShLth)

        ' Thigh and shoulder-to-wrist lengths are scaled from hip and height, and wrist is fixed
        ' at 7. Example: HipCir 40 gives 24; Height 64 gives 22.4.
        gdThighCir = udtMeas.HipCir * 0.6
        gdShWrist = udtMeas.Height * 0.35
        gdWristCir = 7.0

        ' The ShoulderHeight setting is added to both slopes, so changing it moves the front and
        ' back together.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        ' Half the chest plus ease. Example: ChestCir 36 with ChestEase 4 gives 20 for both body
        ' widths.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
        gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
        gdFCrotch = 0.25
        gdBCrotch = 0.5

        ' Runs last because it reads udtMeas.HipCir to set gdWildCutAngle.
        GetWildCut()
    End Sub

    ''' <summary>
    ''' Draws the chosen component, zooms unless a tool is active, then sends drawings and HTML to
    ''' the browser controls of the current garment form. Any exception goes to GeneralError with
    ''' this method's name, so a failed step leaves later steps undone.
    ''' </summary>
    Friend Sub UpdateStyle()
        'This subroutine is called only in the Wizard when Make Style btn in Styles form is clicked
        Dim CheckZipper As Boolean
        Dim sHtmlFilePath As String
        Try
            ' The bicep arm drop is reset so Armdrop starts again from ArmDropSetting; without the
            ' reset, the drop from an earlier run would be added on top.
            gdBicepArmDrop = 0
            gdCapIncrement = 0.0
            giFBodySide = 0
            giBBodySide = 0

            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0

            ' Only ease above 3 counts as design ease. Example: ChestEase 5 gives (5 - 3) / 8 =
            ' 0.25; an ease of 3 or less gives 0.
            If udtSetting.ChestEase > 3.0 Then
                gdDesignEase = (udtSetting.ChestEase - 3.0) / 8.0
            Else
                gdDesignEase = 0.0
            End If

            ' A name is made only for a new style that has none yet: pants and skirts use the
            ' lower style text, all other garment types the upper one, followed by "_" and the
            ' garment type.
            If gbLoadStyle = False And udtStyle.StyleName = "" Then
                Select Case giGarmentType
                    Case iGarment.igPants, iGarment.iSkirts
                        udtStyle.StyleName = udtStyleText.LStyle & "_" & GetGarmentTypeForStyleName()
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle & "_" & GetGarmentTypeForStyleName()
                End Select
            End If

            Select Case giGarmentType
                Case iGarment.igSlopers
                    ' webSummary and webDimensions are pointed at the current garment form's
                    ' browsers, so the Navigate calls below update that form.
                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions
                    DrawSlopers()
                Case iGarment.igFoundation
                    webSummary = frmFoundation.webSummary
                    webDimensions = frmFoundation.webDimensions
                    DrawFoundation()
                Case iGarment.igActivewear
                    webSummary = frmActivewear.webSummary
                    webDimensions = frmActivewear.webDimensions
                    Select Case giComponentFlag
                        Case iActivewearComponent.iBodice
                            ' Armdrop begins at ArmDropSetting, because gdBicepArmDrop was reset
                            ' to 0 above.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawActivewear()

                            Select Case udtStyle.SleeveStyle
                                Case jSleeveStyle.jAnotherWebbing, jSleeveStyle.jChristySleeve, jSleeveStyle.jClassicDrape, jSleeveStyle.jDanceSleeve, jSleeveStyle.jDolmanSleeve,
                                    jSleeveStyle.jDropTieSleeve, jSleeveStyle.jElbowLength, jSleeveStyle.jEmpireTieON, jSleeveStyle.jEmpireSleeve, jSleeveStyle.jFrenchRoll,
                                    jSleeveStyle.jHalfSleeve, jSleeveStyle.jLongSleeve, jSleeveStyle.jJetaSleeve, jSleeveStyle.jModifiedJetaWSatSleeve, jSleeveStyle.jOffShoulderTieOnSleeve,
                                    jSleeveStyle.jPuffSleeve, jSleeveStyle.jRafflesSleeve, jSleeveStyle.jRaglan_2piece, jSleeveStyle.jRaglanDrape, jSleeveStyle.jRaglanHalf,
                                    jSleeveStyle.jRoundSleeve, jSleeveStyle.jSpangleRaglanSleeve, jSleeveStyle.jSquareSleeve, jSleeveStyle.jStretchCapSleeve, jSleeveStyle.jTunicSleeve,
                                    jSleeveStyle.jWovenSleeve

                                    ' The loop ends once CheckZipper comes back False or Armdrop
                                    ' passes 4.0. The limit is tested before each step, so the
                                    ' last value can be 4.125: a setting of 3.875 steps to 4.0,
                                    ' and if CheckZipper is still True it steps to 4.125 and
                                    ' stops.
                                    CalcArmhole(CheckZipper)
                                    'Redraw bodice with lowered armhole until zipper is false and armdrop is <= 4 inches
                                    Do While CheckZipper = True And udtSetting.Armdrop <= 4.0
                                        udtSetting.Armdrop = udtSetting.Armdrop + 1 / 8
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawActivewear()
                                        CalcArmhole(CheckZipper)
                                    Loop
                            End Select

                        Case iActivewearComponent.iSleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawActivewear()

                            Select Case udtStyle.SleeveStyle
                                Case jSleeveStyle.jAnotherWebbing, jSleeveStyle.jChristySleeve, jSleeveStyle.jClassicDrape, jSleeveStyle.jDanceSleeve, jSleeveStyle.jDolmanSleeve,
                                    jSleeveStyle.jDropTieSleeve, jSleeveStyle.jElbowLength, jSleeveStyle.jEmpireTieON, jSleeveStyle.jEmpireSleeve, jSleeveStyle.jFrenchRoll,
                                    jSleeveStyle.jHalfSleeve, jSleeveStyle.jLongSleeve, jSleeveStyle.jJetaSleeve, jSleeveStyle.jModifiedJetaWSatSleeve, jSleeveStyle.jOffShoulderTieOnSleeve,
                                    jSleeveStyle.jPuffSleeve, jSleeveStyle.jRafflesSleeve, jSleeveStyle.jRaglan_2piece, jSleeveStyle.jRaglanDrape, jSleeveStyle.jRaglanHalf,
                                    jSleeveStyle.jRoundSleeve, jSleeveStyle.jSpangleRaglanSleeve, jSleeveStyle.jSquareSleeve, jSleeveStyle.jStretchCapSleeve, jSleeveStyle.jTunicSleeve,
                                    jSleeveStyle.jWovenSleeve

                                    CalcArmhole(CheckZipper)
                                    'Redraw bodice with lowered armhole until zipper is false and armdrop is <= 4 inches
                                    Do While CheckZipper = True And udtSetting.Armdrop <= 4.0
                                        udtSetting.Armdrop = udtSetting.Armdrop + 1 / 8
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawActivewear()
                                        CalcArmhole(CheckZipper)
                                    Loop
                            End Select

                            DrawSleeve()
                            ' The cap-ease label is updated only outside full-screen mode, rounded
                            ' to one decimal.
                            If gbFullScreenFlag = False Then lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString()
                        Case iActivewearComponent.iCollar
                            ' For the Warm Up style the bodice and sleeve are redrawn before the
                            ' collar is drafted.
                            If udtStyleText.UStyle = "Warm Up" Then  '6/13/82
                                DrawActivewear()
                                DrawSleeve()
                            End If
                            DrawCollar()
                            gActiveCAD.ZoomAllTool()
                        Case iActivewearComponent.iPocket
                            DrawPocket()
                            gActiveCAD.ZoomAllTool()
                        Case iActivewearComponent.iPants
                            DrawActivewear()
                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                    End Select

                    ' No zoom while an armhole, neck or crotch tool is in use, so the user's view is kept.
                    If gbArmholeFlag = False And gbNeckFlag = False And gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                    ' The armhole box shows the setting multiplied by udtGlobal.dUnits and rounded
                    ' to udtGlobal.RoundUnits places, not the Armdrop reached by the loop.
                    cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

                Case iGarment.igPants
                    webSummary = frmPants.webSummary
                    webDimensions = frmPants.webDimensions
                    Select Case giComponentFlag
                        Case iPantsComponent.iPants
                            DrawPants()
                        Case iPantsComponent.iPocket
                            DrawPocket()
                    End Select
                    ' The view is kept while the crotch tool is active.
                    If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()
                Case iGarment.iSkirts
                    webSummary = frmSkirts.webSummary
                    webDimensions = frmSkirts.webDimensions
                    Select Case giComponentFlag
                        Case iSkirtsComponent.iSkirt
                            DrawSkirt()
                        Case iSkirtsComponent.iPocket
                            DrawPocket()
                    End Select
                    gActiveCAD.ZoomAllTool()

                Case iGarment.iSwimwear
                    webSummary = frmSwimwear.webSummary
                    webDimensions = frmSwimwear.webDimensions
                    DrawSwimwear()
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()
                Case iGarment.iAccessories
                    ' Only webSummary is assigned for accessories, because the dimensions page is
                    ' skipped for this garment type further down.
                    webSummary = frmAccessories.webSummary
                    Select Case giComponentFlag
                        Case iAccessoriesComponent.iPocket
                            ' The pocket is drawn on CAD3. Then the component flag is set to
                            ' background and gActiveCAD goes back to CAD1, so the zoom and redraw
                            ' that follow act on CAD1.
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()
                            giComponentFlag = iAccessoriesComponent.iBackgrnd
                            gActiveCAD = CAD1
                        Case Else
                            DrawAccessories()
                    End Select
                    gActiveCAD.ZoomAllTool()
            End Select

            ' The crotch and armhole tool flags are cleared after the zoom choices above, so the
            ' next update zooms normally unless a tool sets them again.
            gbCrotchToolFlag = False
            gbArmholeFlag = False
            gActiveCAD.RedrawTool()

            'Get Drawing and Send to Web Summary and Web Dimensions
            Select Case giGarmentType
                ' Each garment type gets its own drawing export to the browser panes; a type not
                ' listed here exports nothing.
                Case Is = iGarment.iAccessories : GetAccessoriesDrawing()
                Case Is = iGarment.igSlopers : GetSloperDrawing()
                Case Is = iGarment.igFoundation : GetFoundationDrawing()
                Case Is = iGarment.igActivewear : GetActivewearDrawing()
                Case Is = iGarment.igPants : GetPantsDrawing()
                Case Is = iGarment.iSkirts : GetSkirtDrawing()
                Case Is = iGarment.iSwimwear : GetSwimwearDrawing()
            End Select

            'Send Design Settings to Web Summary
            sHtmlFilePath = gsSystemPath & "\Contents\HTML\Summary.htm"
            ' HTMLDesignSettings runs first; the browser is pointed at Summary.htm only if the
            ' file exists and a browser was assigned for this garment type.
            HTMLDesignSettings()
            If System.IO.File.Exists(sHtmlFilePath) Then
                If webSummary IsNot Nothing Then
                    webSummary.Navigate(sHtmlFilePath)
                End If
            End If

            'Send Garment Measurements to Web Dimensions
            If giGarmentType <> iGarment.iAccessories Then
                sHtmlFilePath = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If System.IO.File.Exists(sHtmlFilePath) Then
                    If webDimensions IsNot Nothing Then
                        webDimensions.Navigate(sHtmlFilePath)
                    End If
                End If
            End If

        Catch ex As Exception

            ' The method name is looked up by reflection, so the error report stays correct if
            ' this code is moved to another procedure.
            Dim sProcedureName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcedureName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same drafting dispatch as UpdateStyle but sends nothing to the browsers, and zooms
    ''' and redraws gActiveCAD once at the end whatever tool flags are set.
    ''' </summary>
    Friend Sub UpdateDesignerPatterns()
        'This subroutine is only called when Designer form is opened
        Dim CheckZipper As Boolean = False
        Dim sHtmlFilePath As String = gsSystemPath & "\Contents\HTML\Summary.htm"

        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0.0
            giFBodySide = 0
            giBBodySide = 0

            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2.0

            If udtSetting.ChestEase > 3.0 Then
                gdDesignEase = (udtSetting.ChestEase - 3.0) / 8.0
            Else
                gdDesignEase = 0.0
            End If

            Select Case giGarmentType
                Case iGarment.igSlopers
                    ' Fitting Pants and Fitting Bra slopers are drawn once; every other sloper
                    ' goes through the same Armdrop stepping as the activewear bodice.
                    Select Case udtStyleText.UStyle
                        Case "Fitting Pants", "Fitting Bra"
                            DrawSlopers()
                        Case Else
                            'check for zipper
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawSlopers()
                            CalcArmhole(CheckZipper)
                            'Redraw bodice with lowered armhole until zipper is false and armdrop is <= 4 inches
                            Do While CheckZipper = True And udtSetting.Armdrop <= 4.0
                                udtSetting.Armdrop = udtSetting.Armdrop + 1 / 8
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                CalcArmhole(CheckZipper)
                            Loop

                    End Select

                Case iGarment.igFoundation
                    DrawFoundation()
                Case iGarment.igActivewear
                    Select Case giComponentFlag
                        Case iActivewearComponent.iBodice
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawActivewear()

                            Select Case udtStyle.SleeveStyle
                                ' This list also includes jV_NECK_TANK_BODY, which the matching
                                ' list in UpdateStyle leaves out, so that style gets the armhole
                                ' stepping only in the Designer path.
                                Case jSleeveStyle.jAnotherWebbing, jSleeveStyle.jChristySleeve, jSleeveStyle.jClassicDrape, jSleeveStyle.jDanceSleeve, jSleeveStyle.jDolmanSleeve,
                                     jSleeveStyle.jDropTieSleeve, jSleeveStyle.jElbowLength, jSleeveStyle.jEmpireTieON, jSleeveStyle.jEmpireSleeve, jSleeveStyle.jFrenchRoll,
                                     jSleeveStyle.jHalfSleeve, jSleeveStyle.jLongSleeve, jSleeveStyle.jJetaSleeve, jSleeveStyle.jModifiedJetaWSatSleeve, jSleeveStyle.jOffShoulderTieOnSleeve,
                                     jSleeveStyle.jPuffSleeve, jSleeveStyle.jRafflesSleeve, jSleeveStyle.jRaglan_2piece, jSleeveStyle.jRaglanDrape, jSleeveStyle.jRaglanHalf,
                                     jSleeveStyle.jRoundSleeve, jSleeveStyle.jSpangleRaglanSleeve, jSleeveStyle.jSquareSleeve, jSleeveStyle.jStretchCapSleeve, jSleeveStyle.jTunicSleeve,
                                     jSleeveStyle.jWovenSleeve, jSleeveStyle.jV_NECK_TANK_BODY

                                    CalcArmhole(CheckZipper)
                                    'Redraw bodice with lowered armhole until zipper is false and armdrop is <= 4 inches
                                    Do While CheckZipper = True And udtSetting.Armdrop <= 4.0
                                        udtSetting.Armdrop = udtSetting.Armdrop + 1 / 8
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawActivewear()
                                        CalcArmhole(CheckZipper)

                                    Loop
                            End Select
                        Case iActivewearComponent.iSleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting

                            DrawActivewear()

                            Select Case udtStyle.SleeveStyle
                                Case jSleeveStyle.jAnotherWebbing, jSleeveStyle.jChristySleeve, jSleeveStyle.jClassicDrape, jSleeveStyle.jDanceSleeve, jSleeveStyle.jDolmanSleeve,
                                 jSleeveStyle.jDropTieSleeve, jSleeveStyle.jElbowLength, jSleeveStyle.jEmpireTieON, jSleeveStyle.jEmpireSleeve, jSleeveStyle.jFrenchRoll,
                                 jSleeveStyle.jHalfSleeve, jSleeveStyle.jLongSleeve, jSleeveStyle.jJetaSleeve, jSleeveStyle.jModifiedJetaWSatSleeve, jSleeveStyle.jOffShoulderTieOnSleeve,
                                 jSleeveStyle.jPuffSleeve, jSleeveStyle.jRafflesSleeve, jSleeveStyle.jRaglan_2piece, jSleeveStyle.jRaglanDrape, jSleeveStyle.jRaglanHalf,
                                 jSleeveStyle.jRoundSleeve, jSleeveStyle.jSpangleRaglanSleeve, jSleeveStyle.jSquareSleeve, jSleeveStyle.jStretchCapSleeve, jSleeveStyle.jTunicSleeve,
                                 jSleeveStyle.jWovenSleeve, jSleeveStyle.jV_NECK_TANK_BODY

                                    CalcArmhole(CheckZipper)
                                    'Redraw bodice with lowered armhole until zipper is false and armdrop is <= 4 inches
                                    Do While CheckZipper = True And udtSetting.Armdrop <= 4.0
                                        udtSetting.Armdrop = udtSetting.Armdrop + 1 / 8
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawActivewear()
                                        CalcArmhole(CheckZipper)

                                    Loop
                            End Select
                            DrawSleeve()
                        Case iActivewearComponent.iCollar
                            ' Here it is the Raglan style that redraws the bodice and sleeve
                            ' before the collar, not Warm Up as in UpdateStyle.
                            If udtStyleText.UStyle = "Raglan" Then '6/13/82
                                DrawActivewear()
                                DrawSleeve()
                            End If
                            DrawCollar()
                            gActiveCAD.ZoomAllTool()
                        Case iActivewearComponent.iPocket
                            DrawPocket()
                            gActiveCAD.ZoomAllTool()
                        Case iActivewearComponent.iPants
                            DrawActivewear()
                    End Select

                Case iGarment.igPants
                    Select Case giComponentFlag
                        Case iPantsComponent.iPants
                            DrawPants()
                        Case iPantsComponent.iPocket
                            DrawPocket()
                    End Select
                Case iGarment.iSwimwear
                    DrawSwimwear()
                Case iGarment.iSkirts
                    Select Case giComponentFlag
                        Case iSkirtsComponent.iPocket
                            DrawPocket()
                        Case Else
                            DrawSkirt()
                    End Select
                    gActiveCAD.ZoomAllTool()
                Case iGarment.iAccessories
                    Select Case giComponentFlag
                        Case iAccessoriesComponent.iPocket
                            ' The pocket is drawn on CAD3, then gActiveCAD goes back to CAD1 so
                            ' the closing zoom and redraw act on CAD1.
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()

                            giComponentFlag = iAccessoriesComponent.iBackgrnd
                            gActiveCAD = CAD1
                        Case Else
                            DrawAccessories()
                    End Select
            End Select

            ' Runs after every branch, including the collar, pocket and accessory ones that
            ' already zoomed.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()

        Catch ex As Exception

            Dim sProcedureName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcedureName, ex)

        End Try

    End Sub


    ''' <summary>
    ''' Returns how many of layers 0 to 200 (201 layers) hold data. It explodes every item and
    ''' unloads unused symbol definitions first, so the drawing in frmPrint.CADAll is changed by the
    ''' count.
    ''' </summary>
    Friend Function GetPatternCount() As Integer
        Dim nType As Boolean
        Dim nLayerPatternCount As Integer = 0
        Dim nLayerPicValue As Integer = 0
        Dim c As CADControl = frmPrint.CADAll

        With c
            ' Symbols are exploded first so their parts are counted on the layers they sit on.
            .SelectAll()
            .ExplodeTool()
            .UnloadUnusedSymbolDefinitions()
            nType = .DeSelectAll()

            For nLayerPicValue = 0 To 200
                nType = .GetLayerHasData(nLayerPicValue)
                If nType = True Then nLayerPatternCount += 1
            Next
        End With

        Return nLayerPatternCount

    End Function

    ''' <summary>
    ''' Walks every item in frmPrint.CADAll after exploding and purging, counts the text items that
    ''' pass the check below, and then passes the control to CreateBlocks.
    ''' </summary>
    Friend Sub GetPatternNames()
        Dim bOpenPoly As Boolean
        Dim nCount As Integer
        Dim nItemNum, nKind As Long
        Dim sString As String = ""
        Dim sLayerPatternName, sReversed As String

        Dim c As CADControl = frmPrint.CADAll

        Try
            With c
                .SelectAll()
                .ExplodeTool()
                .UnloadUnusedSymbolDefinitions()
                .PurgeErased()
                ' Items are selected again after the purge so the walk covers only what is left;
                ' FirstSelected and NextSelected return False when there are no more items, which
                ' ends the loop.
                bOpenPoly = .SelectAll()
                bOpenPoly = .FirstSelected(nItemNum)

                Do While (bOpenPoly)
                    nKind = .GetKind(nItemNum)
                    ' Only items whose GetKind is 7 are read with GetTextString.
                    If nKind = 7 Then
                        sString = .GetTextString(nItemNum)
                        ' A text that contains "Pattern:" in any letter case is skipped.
                        If InStr(sString, "Pattern:", vbTextCompare) = 0 Then
                            sReversed = StrReverse(sString)
                            ' The string is reversed so InStr finds its last colon, and one more
                            ' character after that colon is dropped. Example: "Layer: Front"
                            ' reversed is "tnorF :reyaL", the colon is at 7, Left takes 5
                            ' characters and reversing them gives "Front". A text with no colon
                            ' gives a length of -2, which raises an exception that ends in
                            ' GeneralError.
                            sLayerPatternName = StrReverse(Left(sReversed, InStr(1, sReversed, ":") - 2))
                            nCount += 1
                            sString = ""
                        End If
                    End If
                    bOpenPoly = .NextSelected(nItemNum)
                Loop
            End With

            ' CreateBlocks gets the control after it has been exploded and purged above.
            CreateBlocks(c)

        Catch ex As Exception
            Dim sProcedureName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcedureName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Picks an angle from five hip bands, each 5 wide from 35 up, so every hip value falls in
    ''' exactly one band. Example: HipCir 42 gives 6, 34.9 gives 4, and 50 or more gives 8.25.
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
    ''' Returns True on every call and reads no state.
    ''' </summary>
    Friend Function CheckForSleeve() As Boolean
        Return True
    End Function

End Module
