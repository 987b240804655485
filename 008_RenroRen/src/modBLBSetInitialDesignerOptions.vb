Module modBLBSetInitialDesignerOptions

#Region "Get Initial Options For Designers Fitting Garments"
    ''' <summary>
    ''' Sets the defaults for fitting garments. Only the neckline depends on the style, and every
    ''' later assignment applies to all fitting styles. Each numeric code is paired with its display
    ''' text, so change both together.
    ''' </summary>
    Friend Sub BLBSetInitialFitGarmentOptions()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.
        Select Case udtStyleText.UStyle
            Case "Fitting Leotard", "Fitting Top"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
        End Select
        udtStyle.ArmholeType = 1
        udtStyle.SleeveStyle = 2
        udtStyleText.SleeveStyle = "Set In"
        udtStyle.SleeveSeam = 1
        udtStyleText.SleeveSeam = "Tapered"
        udtStyle.SleeveHemShape = 1
        udtStyleText.SleeveHemShape = "Straight"
        udtStyle.SleeveLenOption = 4
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyle.FDarts = 0
        udtStyleText.FDarts = "Side"
        udtStyle.BDarts = 0
        udtStyleText.BDarts = "No Darts"
        ' These waist, closure, leg, length, fit and crotch values match the base defaults in
        ' BLBSetInitialPantsOptions. Keep the two in step when changing either.
        udtStyle.LWaist = 3
        udtStyleText.LWaistline = "Casing"
        udtStyle.LClosure = 4
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.PantLegStyle = 1
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyle.PantLenOption = 5
        udtStyleText.PantLenOption = "Pant"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.WaistFit = 1
        udtStyleText.WaistFit = "Fitted"
        udtStyle.CrotchCut = 1
        udtStyleText.CrotchCut = "Slack Cut"
    End Sub
#End Region

#Region "Get Initial Options For Designers Activewear Garments"
    ''' <summary>
    ''' Sets the activewear defaults for every style, then calls BLBSetInitialActivewearStyles for
    ''' the per-style overrides.
    ''' </summary>
    Friend Sub BLBSetInitialActivewearOptions()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.
        'definitions for all activewear garments
        udtStyle.ULength = 0
        udtStyle.BodiceStyle = 1
        udtStyle.FNeckline = 1
        udtStyle.BNeckline = 1
        udtStyle.FDarts = 0
        udtStyle.BDarts = 0
        udtStyle.NumFTorsoDarts = 0
        udtStyle.NumBTorsoDarts = 0
        udtStyle.UClosure = 0
        udtStyleText.UClosure = "No Closure"
        udtStyle.BClosure = 0
        udtStyleText.BClosure = "No Closure"
        udtStyle.FWaistStyle = 1
        udtStyle.BWaistStyle = 1
        udtStyle.UYoke = 0
        udtStyle.LYoke = 0
        udtStyle.YokeSeam = 1
        udtStyle.YokeStyle = 1
        udtStyle.FYoke = False
        udtStyle.BYoke = False
        udtStyle.CollarStyleLine = 1 'Straight
        udtStyle.CollarStyle = 0 'No Collar
        udtStyle.CollarBand = False
        udtStyle.SleeveStyle = 0 'No Sleeve
        udtStyle.SleeveCuff = 0 'No Cuff
        udtStyle.SleevePlacket = 0 'No placket
        udtStyle.SleeveHemShape = 1
        udtStyle.SleeveGodetStyle = 1 'Triangle
        udtStyle.SleevePleat = 1 'Vertical
        udtStyle.SleeveSeam = 1 'Tapered
        udtStyle.RaglanStyle = 1 'One Piece
        udtStyle.ArmholeType = 1
        udtStyle.SleeveLenOption = 4 'wrist
        udtStyle.PeplumStyle = 1
        udtStyle.KimonoStyle = 1
        udtStyle.FDartShape = 0
        udtStyle.BDartShape = 0
        udtStyle.SkirtWrapShape = 1
        udtStyle.MidriffStyle = 1
        udtStyle.CbBackStyle = 1
        udtStyle.Styleline = 1 'straight
        udtStyle.InsetPleats = 1
        udtStyle.NumGores = 1
        udtStyle.NumTiers = 1
        udtStyle.SkirtFlounce = 1
        udtStyle.StrapStyle = 1 'single covered
        udtStyle.CasingStyle = 1 'bottom
        udtStyle.LPocket = 0
        ' Only Leotard and Bodysuit set LStyle here. Other styles keep whatever LStyle already
        ' held.
        Select Case udtStyleText.UStyle
            Case "Leotard"
                udtStyle.LStyle = 0
                udtStyleText.LStyle = "No Skirt"
            Case "Bodysuit"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
        End Select
        'Default options
        udtStyle.WaistFit = 1
        udtStyle.HemlineSweep = 1
        udtStyle.HemlineTreatment = 0
        udtStyle.HemShape = 1
        udtStyle.GodetStyle = 1
        udtStyle.FWaistPleats = False
        udtStyle.BWaistPleats = False
        udtStyle.BeltedFront = False
        udtStyle.BeltedBack = False
        udtStyle.CFBoxPleat = False
        udtStyle.CbBoxPleat = False
        udtStyle.SsBoxPleat = False
        udtStyle.FKickPleat = False
        udtStyle.BKickPleat = False
        udtStyle.BeltLoops = False
        udtStyle.SkortPanel = False
        udtStyle.SleeveDetachable = False
        udtStyle.SleeveGusset = False
        udtStyle.PantGusset = False
        udtStyle.KneePleat = False
        udtStyle.ShoulderPlacket = False
        'Activewear default text styles
        udtStyleText.BodiceStyle = "Classic"
        udtStyleText.FNeckline = "Jewel"
        udtStyleText.BNeckline = "Jewel"
        udtStyleText.FDarts = "Side"
        udtStyleText.BDarts = "No Darts"
        udtStyleText.FDartShape = "Straight"
        udtStyleText.BDartShape = "Straight"
        udtStyleText.CollarStyle = "No Collar"
        udtStyleText.CollarRollType = "Roll"
        udtStyleText.CollarStyleLine = "Straight"
        udtStyleText.SleeveStyle = "No Sleeve"
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"
        udtStyleText.LPocket = "No Pocket"
        udtStyleText.ULength = "Waist Length"
        udtStyleText.MidriffStyle = "Straight"
        udtStyleText.GodetStyle = "Triangle"
        udtStyleText.HemShape = "Straight"
        udtStyleText.WaistFit = "Fitted"
        udtStyleText.FWaistStyle = "Straight"
        udtStyleText.BWaistStyle = "Straight"
        udtStyleText.HemlineSweep = "Straight"
        udtStyleText.HemlineTreatment = "None"
        udtStyleText.PeplumStyle = "Straight"
        udtStyleText.KimonoStyle = "Rounded"
        udtStyleText.CbBackStyle = "Straight"
        udtStyleText.UYoke = "No Yoke"
        udtStyleText.LYoke = "Straight"
        udtStyleText.YokeSeam = "Armhole"
        udtStyleText.YokeStyle = "Straight"
        udtStyleText.SkirtWrapShape = "Straight"
        'Sheath length default for all designers 
        udtStyle.SheathLenOption = 1
        udtStyleText.SheathLenOption = "Short"
        ' This call must stay last. It resets SleeveStyle to 0 and then overrides sleeve, armhole
        ' and length per style, and any default placed after it would undo those overrides.
        BLBSetInitialActivewearStyles()
    End Sub
#End Region

#Region "Get Initial Options For Designers Foundations Garments"
    ''' <summary>
    ''' Sets the defaults for foundations. The name, styleline, nursing and mastectomy values are
    ''' reset only for a new style, when gbLoadStyle is False. A loaded style keeps them, while the
    ''' per-style closure and strap values below apply in both cases. Errors are reported through
    ''' GeneralError and not rethrown, so the caller continues with whatever was set before the
    ''' failure.
    ''' </summary>
    Friend Sub BLBSetInitialFoundationOptions()
        Try
            If gbLoadStyle = False Then
                'Initialize all the various options used by the Leotard Designer Pro.
                'Defaults will be assigned for all styles, sewing and sizing options.
                'Subprocedures will be called to complete the work needed.
                'Each designer had code that was necessary only for that designer.
                'This code was located in plugin templates.
                'All that code was moved to this plugin.
                'That is why this plugin is so large.
                udtStyle.StyleName = ""
                udtStyle.Styleline = 1
                udtStyleText.Styleline = "Straight"
                udtStyle.NursingStyle = False
                udtStyle.Mastectomy = False
            End If
            Select Case udtStyleText.UStyle
                ' Every bra style gets the same cup seam and the Back Hooks closure.
                Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra", "Longline Bra", "Seamless Bra", "Pasties", "Decollete"
                    udtStyle.BraCupSeam = 1
                    udtStyleText.BraCupSeam = "Horizontal Cut"
                    udtStyle.BraClosure = 1
                    udtStyleText.BraClosure = "Back Hooks"
                Case "Teddy"
                    udtStyle.StrapStyle = 1
                    udtStyle.LStyle = 0
                    udtStyleText.LStyle = "No Panties"
                    ' Closure codes 5 and 6 fall back to 1, Back Hooks. Any other closure,
                    ' including one from a loaded style, is kept.
                    Select Case udtStyle.BraClosure
                        Case 5, 6
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                    End Select
                Case "Body Shaper"
                    udtStyle.StrapStyle = 1
                    udtStyle.LStyle = 0
                    udtStyleText.LStyle = "No Panties"
                    ' Same closure rule as Teddy.
                    Select Case udtStyle.BraClosure
                        Case 5, 6
                            udtStyle.BraClosure = 1
                            udtStyleText.BraClosure = "Back Hooks"
                    End Select
                ' Every corset style below forces closure 5, Back Lacing, which replaces any
                ' closure from a loaded style.
                Case "16th Early Corset 1", "16th Early Corset 2"

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                Case "16th Late Corset"

                    udtStyle.FNeckline = 1
                    udtStyle.BNeckline = 6
                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1

                Case "17th Corset 1"

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                Case "17th Corset 2"

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"
                    udtStyleText.FNeckline = "Scoop Neck"
                    udtStyle.FNeckline = 2
                    udtStyle.BNeckline = 2
                    udtStyle.FDarts = 9

                Case "18th Corset"

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"

                Case "Paneled Corset"

                    ' This also runs for loaded styles, so a styleline of 2 never survives for
                    ' this style. BLBSetFoundationStylesVisible also hides a gallery item for
                    ' Paneled Corset.
                    If udtStyle.Styleline = 2 Then
                        udtStyle.Styleline = 1
                        udtStyleText.Styleline = "Straight"
                    End If
                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"

                Case "Waist Cincher", "Corset Stay 1", "Corset Stay 2"

                    udtStyle.BraClosure = 5
                    udtStyleText.BraClosure = "Back Lacing"

            End Select

        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        End Try
    End Sub
#End Region

#Region "Get Initial Options For Designers Swimwear Garments"
    ''' <summary>
    ''' Swimwear defaults are the same for every swimwear style, because there is no per-style
    ''' branch.
    ''' </summary>
    Friend Sub BLBSetInitialSwimwearOptions()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.

        udtStyle.BodiceStyle = 1
        udtStyleText.BodiceStyle = "Tank"
        udtStyle.ULength = 0
        udtStyleText.ULength = "No Waistline"

        udtStyle.LStyle = 0
        udtStyleText.LStyle = "No Skirt"

        udtStyle.FDarts = 0
        udtStyleText.FDarts = "None"

        udtStyle.LDarts = 0
        udtStyleText.LDarts = "None"
    End Sub
#End Region

#Region "Get Initial Options For Designers Activewear Styles"
    ''' <summary>
    ''' Called at the end of BLBSetInitialActivewearOptions. The sleeve is reset to none first, so
    ''' only Dolman, Raglan and Warm Up finish with a sleeve. Styles not listed keep the armhole and
    ''' length from the caller's defaults.
    ''' </summary>
    Friend Sub BLBSetInitialActivewearStyles()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.
        udtStyle.SleeveStyle = 0
        udtStyleText.SleeveStyle = "No Sleeve"
        Select Case udtStyleText.UStyle
            Case "Classic" : udtStyle.ArmholeType = 1
            Case "Tee Shirt", "Sweatshirt" : udtStyle.ArmholeType = 2
            ' Sports Top changes the length only. Its armhole stays at the caller's default of 1.
            Case "Sports Top" : udtStyle.ULength = 3
            Case "Tank" : udtStyle.ArmholeType = 4
            Case "Dolman" : udtStyle.SleeveStyle = 22 : udtStyleText.SleeveStyle = "Dolman"
            Case "Raglan", "Warm Up" : udtStyle.SleeveStyle = 21 : udtStyleText.SleeveStyle = "Raglan"

        End Select
    End Sub
#End Region

#Region "Get Initial Options For Designers Pants Styles"
    ''' <summary>
    ''' Sets the base pants defaults, then overrides them by LStyle, so LStyle must already hold the
    ''' lower style text. Classic, Culottes and any unlisted style keep the base values.
    ''' </summary>
    Friend Sub BLBSetInitialPantsOptions()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.
        udtStyle.LWaist = 3
        udtStyleText.LWaistline = "Casing"
        udtStyle.LClosure = 4
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.PantLegStyle = 1
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyle.PantLenOption = 5
        udtStyleText.PantLenOption = "Pant"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.WaistFit = 1
        udtStyleText.WaistFit = "Fitted"
        udtStyle.CrotchCut = 1
        udtStyleText.CrotchCut = "Slack Cut"
        udtStyle.SkortPanel = False
        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"
        udtStyle.LDarts = 0
        udtStyleText.LDarts = "None"
        udtStyle.LeotardLegStyle = 1
        udtStyleText.LeotardLegStyle = "Hip Cut"
        udtStyle.CrotchPanel = True
        Select Case udtStyleText.LStyle
            Case "Classic", "Culottes"
            ' These styles drop the closure and switch to an unfitted elastic waist with straight
            ' legs.
            Case "Sweat Pants", "Panel", "Work Out"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"

            ' Pull On keeps the Back Zipper closure and the fitted waist. Only the waistline text
            ' changes, since LWaist is already 3.
            Case "Pull On"
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"

            Case "No Sideseam"
                udtStyle.PantLegStyle = 2
                udtStyleText.PantLegStyle = "Tapered"

            Case "Sailor"
                udtStyle.NumFWaistDarts = 0
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"

            ' These styles drop the closure and front darts and switch to an unfitted elastic
            ' waist. They keep the Slim Cut leg.
            Case "Inset Panel", "Stretch Yoke", "Tap Pants"
                udtStyle.NumFWaistDarts = 0
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                udtStyle.WaistFit = 2
                udtStyleText.WaistFit = "Unfitted"
            ' Wrap Pants is the only style that moves the waist code away from 3, to 1 for a
            ' waistband.
            Case "Wrap Pants"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Waistband"
                udtStyle.PantLegStyle = 2
                udtStyleText.PantLegStyle = "Tapered"
        End Select
    End Sub
#End Region

#Region "Get Initial Options For Designers Skirt Styles"
    ''' <summary>
    ''' Sets the skirt defaults. Only LStyle "Flared" changes anything, widening the hem sweep from
    ''' 1 to 2. All other skirts keep the straight sweep.
    ''' </summary>
    Friend Sub BLBSetInitialSkirtOptions()
        'Initialize all the various options used by the Leotard Designer Pro.
        'Defaults will be assigned for all styles, sewing and sizing options.
        'Subprocedures will be called to complete the work needed.
        'Each designer had code that was necessary only for that designer.
        'This code was located in plugin templates.
        'All that code was moved to this plugin.
        'That is why this plugin is so large.
        udtStyle.LWaist = 3
        udtStyleText.LWaistline = "Casing"
        udtStyle.LClosure = 4
        udtStyleText.LClosure = "Back Zipper"
        udtStyle.HemlineSweep = 1
        udtStyleText.HemlineSweep = "Straight"
        udtStyle.NumFWaistDarts = 1
        udtStyle.NumBWaistDarts = 1
        udtStyle.LYoke = 1
        udtStyleText.LYoke = "Straight"
        udtStyle.SkirtLenOption = 2
        udtStyleText.SkirtLenOption = "Knee"
        udtStyle.HemShape = 1
        udtStyleText.HemShape = "Straight"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"

        If udtStyleText.LStyle = "Flared" Then
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
        End If

    End Sub

#End Region

End Module
