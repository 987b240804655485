' Resets shared pattern state to defaults for the current garment type and decides which accessory
' dimensions apply to the chosen accessory style. ResetStructures clears global flags and the
' udtSetting, udtStyle and udtStyleText fields, then applies defaults picked by giGarmentType. For
' type 9 it sets the accessory style text first and then calls AccessoriesFactorySettings, which
' reads that text. EnableAccessories and EnableAccessoriesForSummary both map udtStyleText.UStyle
' to the same set of udtAccess dimension flags. EnableAccessories also enables and fills the
' matching combo boxes, while the summary version sets only the flags.
Option Explicit On

Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' All state these routines touch lives in module-level globals and form controls declared
''' elsewhere. Each call therefore changes shared state rather than returning a value.
''' </summary>
Module modEnableGarmentTypes
    ''' <summary>
    ''' Puts the shared style structures back to their defaults. The order is a conditional reset of
    ''' descriptive fields, then an unconditional reset of flags, settings and common style codes,
    ''' then defaults that depend on giGarmentType.
    ''' </summary>
    Friend Sub ResetStructures()
        ' When gbLoadStyle is True, the style name, the three views, the notes, the swatch and the
        ' fabric description are kept. Every reset after this End If still runs either way.
        If gbLoadStyle = False Then

            Call ResetStyleName(True)

            udtStyle.FrontView = ""
            udtStyle.SideView = ""
            udtStyle.BackView = ""
            udtStyle.Notes = ""
            udtLayout.Swatch = ""
            udtLayout.FabricDesc = ""

        End If

        ' These flags and derived differences are cleared on every call, whatever the value of
        ' gbLoadStyle or giGarmentType.
        gbArmholeFlag = False
        gbCrotchToolFlag = False
        gbNeckFlag = False
        gbFlareCf = False
        gdCapDiff = 0
        gdBCapDiff = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        udtSetting.SSMove = 0
        udtSetting.CfDrop = 0
        udtSetting.CbDrop = 0
        udtSetting.SsDrop = 0
        udtSetting.PantHemMove = 0
        udtSetting.FCrotchHeight = 0
        udtSetting.BCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        udtSetting.BCrotchWidth = 0
        udtSetting.FCrotchExt = 0
        udtSetting.BCrotchExt = 0
        udtSetting.RuffleWidth = 0
        udtSetting.StretchType = 0
        udtSetting.SleeveCapEase = 0

        ' Each numeric style code is set together with its display text in udtStyleText; for
        ' example, FNeckline 1 pairs with "Jewel". If you change one value of a pair, change the
        ' other with it, or the shown text will no longer match the code.
        udtStyle.CFBoxPleat = False
        udtStyle.CbBoxPleat = False
        udtStyle.FNeckline = 1
        udtStyleText.FNeckline = "Jewel"
        udtStyle.BNeckline = 1
        udtStyleText.BNeckline = "Jewel"
        udtStyle.KimonoStyle = 1
        udtStyleText.KimonoStyle = "Rounded"
        udtStyle.SleeveDetachable = False
        udtStyle.SleeveGusset = False
        udtStyle.PantGusset = False
        udtStyle.KneePleat = False
        udtStyle.ShoulderPlacket = False
        udtStyle.HemShape = 1
        udtStyleText.HemShape = "Straight"
        udtStyle.HemlineSweep = 1
        udtStyleText.HemlineSweep = "Straight"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
        udtStyle.PantLegStyle = 1
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyle.CrotchCut = 1
        udtStyleText.CrotchCut = "Slack Cut"
        udtStyle.GodetStyle = 1
        udtStyleText.GodetStyle = "Triangle"
        udtStyle.CbBackStyle = 1
        udtStyleText.CbBackStyle = "Straight"
        udtStyle.SkirtWrapShape = 1
        udtStyleText.SkirtWrapShape = "Straight"
        udtSetting.StretchType = 0
        udtStyleText.StretchFactor = "No Stretch"
        ' All five bra stretch reductions go to 0, and each matching text is set to "No Stretch".
        udtSetting.BraStretchReduction0 = 0
        udtSetting.BraStretchReduction1 = 0
        udtSetting.BraStretchReduction2 = 0
        udtSetting.BraStretchReduction3 = 0
        udtSetting.BraStretchReduction4 = 0
        udtStyleText.BraStretch0 = "No Stretch"
        udtStyleText.BraStretch1 = "No Stretch"
        udtStyleText.BraStretch2 = "No Stretch"
        udtStyleText.BraStretch3 = "No Stretch"
        udtStyleText.BraStretch4 = "No Stretch"

        ' The lower pocket and pockets 1 to 4 get the text "No Pocket", while pockets 5 to 8 get
        ' "No Flap". All nine codes are 0.
        udtStyle.LPocket = 0
        udtStyle.Pocket1 = 0
        udtStyle.Pocket2 = 0
        udtStyle.Pocket3 = 0
        udtStyle.Pocket4 = 0
        udtStyle.Pocket5 = 0
        udtStyle.Pocket6 = 0
        udtStyle.Pocket7 = 0
        udtStyle.Pocket8 = 0
        udtStyleText.LPocket = "No Pocket"
        udtStyleText.Pocket1 = "No Pocket"
        udtStyleText.Pocket2 = "No Pocket"
        udtStyleText.Pocket3 = "No Pocket"
        udtStyleText.Pocket4 = "No Pocket"
        udtStyleText.Pocket5 = "No Flap"
        udtStyleText.Pocket6 = "No Flap"
        udtStyleText.Pocket7 = "No Flap"
        udtStyleText.Pocket8 = "No Flap"

        ' Garment type 1 defaults: the fitting-bra style, casing waist, back zipper closures,
        ' set-in sleeves and the full set of bra construction options.
        If giGarmentType = 1 Then
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Fitting Bra"
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Casing"
            udtStyle.UClosure = 3
            udtStyleText.UClosure = "Back Zipper"
            udtStyle.LClosure = 3
            udtStyleText.LClosure = "Back Zipper"
            udtStyle.SleeveStyle = 2
            udtStyleText.SleeveStyle = "Set In"
            udtStyle.WaistFit = 1
            udtStyleText.WaistFit = "Fitted"
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            udtStyle.Styleline = 1
            udtStyleText.Styleline = "Straight"
            udtStyle.BraLowerBand = 1
            udtStyleText.BraLowerBand = "Full Band"
            udtStyle.BraClosure = 1
            udtStyleText.BraClosure = "Back Hooks"
            udtStyle.BraCupSeam = 1
            udtStyleText.BraCupSeam = "Horizontal Cut"
            udtStyle.StrapStyle = 1
            udtStyleText.StrapStyle = "Straight"
            udtStyle.BraNumCupSeams = 1
            udtStyleText.BraNumCupSeams = "Two Piece Cup"
            udtStyle.BraUpperCupStyle = 1
            udtStyleText.BraUpperCupStyle = "Full Cup"
            udtStyle.BraBackStyle = 1
            udtStyleText.BraBackStyle = "Scoop"
        End If

        ' Garment type 10 uses the same UStyle code 1 as type 1, but with the text "Underwire
        ' Bra". Here the text is what tells the two styles apart.
        If giGarmentType = 10 Then
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Underwire Bra"
            udtStyle.Styleline = 1
            udtStyleText.Styleline = "Straight"
            udtStyle.BraLowerBand = 1
            udtStyleText.BraLowerBand = "Full Band"
            udtStyle.BraClosure = 1
            udtStyleText.BraClosure = "Back Hooks"
            udtStyle.BraCupSeam = 1
            udtStyleText.BraCupSeam = "Horizontal Cut"
            udtStyle.StrapStyle = 1
            udtStyleText.StrapStyle = "Straight"
            udtStyle.BraNumCupSeams = 1
            udtStyleText.BraNumCupSeams = "Two Piece Cup"
            udtStyle.BraUpperCupStyle = 1
            udtStyleText.BraUpperCupStyle = "Full Cup"
            udtStyle.BraBackStyle = 1
            udtStyleText.BraBackStyle = "Scoop"
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            udtStyle.UClosure = 0
            udtStyle.Mastectomy = False
            udtStyle.NursingStyle = False
            udtStyle.CrotchPanel = True
            ' The form checkbox is updated only when InterfaceStyle is 1. Under any other value,
            ' only udtStyle.CrotchPanel changes and the control is left as it was.
            If udtGlobal.InterfaceStyle = 1 Then
                chkCrotchPanel.Checked = True
            End If

            ' For type 10, the chest, waist, hip and crotch ease settings are zeroed in addition
            ' to the common resets above.
            udtSetting.ChestEase = 0
            udtSetting.WaistEase = 0
            udtSetting.HipEase = 0
            udtSetting.CrotchEase = 0
        End If

        ' Garment type 11 defaults: no waistline, no skirt, no sleeve, no collar, no closures, and
        ' a pant-length leotard with a crotch panel.
        If giGarmentType = 11 Then
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Classic"
            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = "Jewel"
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Jewel"
            udtStyle.ULength = 0
            udtStyleText.ULength = "No Waistline"
            udtStyle.CbBackStyle = 1
            udtStyleText.CbBackStyle = "Straight"
            udtStyle.UClosure = 0
            udtStyleText.UClosure = "No Closure"
            udtStyle.LClosure = 0
            udtStyleText.LClosure = "No Closure"
            udtStyle.WaistFit = 1
            udtStyleText.WaistFit = "Fitted"
            udtStyle.LDarts = 0
            udtStyleText.LDarts = "None"
            udtStyle.BodiceStyle = 1
            udtStyleText.BodiceStyle = "Classic"
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            udtStyle.LStyle = 0
            udtStyleText.LStyle = "No Skirt"
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Styleline"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Styleline"
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            udtStyle.SleeveCuff = 0
            udtStyleText.SleeveCuff = "No Cuff"
            udtStyle.SleeveSeam = 1
            udtStyleText.SleeveSeam = "Tapered"
            udtStyle.SleeveHemShape = 1
            udtStyleText.SleeveHemShape = "Straight"
            udtStyle.SleeveGodetStyle = 1
            udtStyleText.SleeveGodetStyle = "Triangle"
            udtStyle.ArmholeType = 1
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            udtStyle.CollarStyleLine = 1
            udtStyleText.CollarStyleLine = "Straight"
            udtStyle.PantLenOption = 5
            udtStyleText.PantLenOption = "Pant"
            udtStyle.PantLegStyle = 1
            udtStyleText.PantLegStyle = "Slim Cut"
            udtStyle.CrotchPanel = True
            If udtGlobal.InterfaceStyle = 1 Then
                chkCrotchPanel.Checked = True
            End If
        End If

        If giGarmentType = 6 Then
            ' If the finished length does not reach one unit past HipDepth, it is replaced with
            ' KneeDepth. CInt rounds halves to the even integer. For example, HipDepth 8 and
            ' FinLength 8.5 gives 8.5 < 9, so a KneeDepth of 22.5 makes FinLength 22.
            If udtSetting.FinLength < udtSetting.HipDepth + 1 Then udtSetting.FinLength = CInt(udtSetting.KneeDepth)
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Classic"
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Classic"
            udtStyle.LClosure = 3
            udtStyleText.LClosure = "Back Zipper"
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Casing"
            udtStyle.PantLenOption = 5
            udtStyleText.PantLenOption = "Pant"
            udtStyle.WildCut = False
            ' The WildCut checkbox mirrors the freshly cleared udtStyle.WildCut only under
            ' InterfaceStyle 1.
            If udtGlobal.InterfaceStyle = 1 Then
                chkWildCut.Checked = udtStyle.WildCut
            End If
        End If

        If giGarmentType = 8 Then
            ' Uses the same length rule as type 6, which keeps the skirt from ending above the
            ' hip.
            If udtSetting.FinLength < udtSetting.HipDepth + 1 Then udtSetting.FinLength = CInt(udtSetting.KneeDepth)
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Classic"
            udtStyle.LStyle = 1
            udtStyleText.LStyle = "Classic"
            udtStyle.LClosure = 3
            udtStyleText.LClosure = "Back Zipper"
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Casing"
            udtStyle.WaistFit = 1
            udtStyleText.WaistFit = "Fitted"
            udtStyle.SkirtLenOption = 2
            udtStyleText.SkirtLenOption = "Knee"
        End If

        ' Garment type 12 defaults: a tank-bodice maillot with briefs, no darts, no closures and a
        ' narrow strap width.
        If giGarmentType = 12 Then
            udtStyle.ArmholeType = 4
            udtStyle.UStyle = 1
            udtStyleText.UStyle = "Maillot"
            udtStyle.BodiceStyle = 1
            udtStyleText.BodiceStyle = "Tank"
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "None"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "None"
            udtStyle.LStyle = 0
            udtStyleText.LStyle = "No Skirt"
            udtStyle.PantyStyle = 1
            udtStyleText.PantyStyle = "Briefs"
            udtStyle.ULength = 0
            udtStyleText.ULength = "No Waistline"
            udtStyle.LDarts = 0
            udtStyleText.LDarts = "None"
            udtStyle.UClosure = 0
            udtStyle.LClosure = 0
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            udtStyle.FWaistStyle = 1
            udtStyle.BWaistStyle = 1
            udtSetting.StrapWidth = 1
            udtStyle.CrotchPanel = True
            If udtGlobal.InterfaceStyle = 1 Then
                chkCrotchPanel.Checked = True
            End If
            ' The stored shoulder length is in base units. The combo box shows it multiplied by
            ' dUnits and rounded to RoundUnits decimals. For example, with dUnits 2.54 and
            ' RoundUnits 1, the value -2 becomes -5.08, which is shown as "-5.1".
            udtSetting.ShoulderLength = -2
            If udtGlobal.InterfaceStyle = 1 Then
                cmbShoulderLength.Text = Math.Round(CType(udtSetting.ShoulderLength * udtGlobal.dUnits, Double), udtGlobal.RoundUnits).ToString
            End If
        End If

        If giGarmentType = 9 Then
            udtStyle.UStyle = 1
            ' The style text must be set before the call below, because AccessoriesFactorySettings
            ' picks its defaults by udtStyleText.UStyle. With "Bath Wrap" it sets Length 30 and
            ' Width 18.
            udtStyleText.UStyle = "Bath Wrap"
            Call AccessoriesFactorySettings()
        End If
    End Sub

    ''' <summary>
    ''' Prepares the accessory dimension combo boxes for the current udtStyleText.UStyle. It turns
    ''' on only the boxes that style uses, fills them with stored values converted to display units,
    ''' and records the result in udtAccess's b flags.
    ''' </summary>
    Friend Sub EnableAccessories()
        ' When gbLoadStyle is True, the values already in udtAccess are kept. Otherwise the style
        ' name is reset and factory dimensions overwrite them before they are displayed.
        If gbLoadStyle = True Then
        Else
            Call ResetStyleName(True)
            Call AccessoriesFactorySettings()
        End If

        ' Every box is disabled first, so after the Select only the boxes named by the matching
        ' case stay enabled. A style text that matches no case leaves all seven disabled.
        cmbALength.Enabled = False
        cmbAWidth.Enabled = False
        cmbADepth.Enabled = False
        cmbAHeight.Enabled = False
        cmbACircum.Enabled = False
        cmbOpenHeight.Enabled = False
        cmbOpenWidth.Enabled = False

        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                ' Each stored dimension is multiplied by dUnits for display. For example, a Length
                ' of 30 with dUnits 2.54 is shown as "76.2".
                cmbALength.Text = CType(udtAccess.Length * udtGlobal.dUnits, Double).ToString
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString

            ' A Visual Basic Case with no statements does not fall through to the next Case. "Neck
            ' Roll" therefore runs nothing and leaves every box disabled, and so do "Eye Mask",
            ' "Bath Mitt" and "Turban" further down.
            Case "Neck Roll"
            Case "Neck Pillow"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double).ToString
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString

            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Thumbed Mitts"
                cmbALength.Enabled = True
                cmbACircum.Enabled = True
                ' Converting to Integer rounds halves to even. A Length of 12 with dUnits 2.54
                ' gives 30.48, which is shown as "30".
                cmbALength.Text = CType(udtAccess.Length * udtGlobal.dUnits, Integer).ToString()
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Integer).ToString()

            Case "Sun Hat"
                cmbAHeight.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Enabled = True
                ' Here the Double is assigned to Text without ToString and is converted
                ' implicitly. The displayed result is the same as with the ToString branches.
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double)
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double)
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Double)
            Case "Rain Hat"
                cmbALength.Enabled = True
                ' Rain Hat values are shown as whole numbers. A Width of 2 with dUnits 2.54 gives
                ' 5.08, which is shown as "5".
                cmbALength.Text = CType(udtAccess.Length * udtGlobal.dUnits, Integer).ToString()
                cmbADepth.Enabled = True
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Integer).ToString()
                cmbAWidth.Enabled = True
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Integer).ToString()
            Case "Winter Hat"
                cmbACircum.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double).ToString()
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Double).ToString()
            Case "Wrist Wallet"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Enabled = True
                ' Wrist Wallet values are shown as Double, so its factory Depth of 0.5 stays
                ' visible instead of being rounded to an integer.
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString()
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString()
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Double).ToString()
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double).ToString()

            Case "Garment Bag"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString()
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString()
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Double).ToString()
            Case "Yoga Mat Bag"
                cmbAHeight.Enabled = True
                cmbACircum.Enabled = True
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double)
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double)
            Case "Laundry Bag"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double)
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double)
            Case "Bottle Carrier"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double).ToString()
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString()
            Case "Locker Caddy"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString()
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString()

            ' Armband Case is the only style here that enables the opening width and height boxes.
            ' It uses six of the seven inputs; only cmbALength stays disabled.
            Case "Armband Case"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Enabled = True
                cmbOpenWidth.Enabled = True
                cmbOpenHeight.Enabled = True
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Double).ToString()
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Double).ToString()
                cmbADepth.Text = CType(udtAccess.Depth * udtGlobal.dUnits, Double).ToString()
                cmbACircum.Text = CType(udtAccess.Circum * udtGlobal.dUnits, Double).ToString()
                cmbOpenWidth.Text = CType(udtAccess.OpenWidth * udtGlobal.dUnits, Double).ToString()
                cmbOpenHeight.Text = CType(udtAccess.OpenHeight * udtGlobal.dUnits, Double).ToString()
            Case "Hand Warmer"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                ' Hand Warmer dimensions are displayed rounded to whole numbers. A Height of 7
                ' with dUnits 2.54 gives 17.78, which is shown as "18".
                cmbAHeight.Text = CType(udtAccess.Height * udtGlobal.dUnits, Integer).ToString()
                cmbAWidth.Text = CType(udtAccess.Width * udtGlobal.dUnits, Integer).ToString()
        End Select

        ' The enabled state of each box is copied into udtAccess, so the chosen dimensions can be
        ' read from the structure without the controls. The bDiameter flag is not touched here.
        udtAccess.bCircum = cmbACircum.Enabled
        udtAccess.bDepth = cmbADepth.Enabled
        udtAccess.bHeight = cmbAHeight.Enabled
        udtAccess.bLength = cmbALength.Enabled
        udtAccess.bOpenHeight = cmbOpenHeight.Enabled
        udtAccess.bOpenWidth = cmbOpenWidth.Enabled
        udtAccess.bWidth = cmbAWidth.Enabled
    End Sub

    ''' <summary>
    ''' Loads default pocket settings and per-style accessory dimensions in base units, chosen by
    ''' udtStyleText.UStyle. Only the fields named in the matching case are overwritten; every other
    ''' udtAccess dimension keeps its previous value.
    ''' </summary>
    Friend Sub AccessoriesFactorySettings()
        ' Pocket 1 and flap 5 are cleared, and their code and text are set together, as in
        ' ResetStructures.
        udtStyle.Pocket1 = 0
        udtStyle.Pocket5 = 0
        udtStyleText.Pocket1 = "No Pocket"
        udtStyleText.Pocket5 = "No Flap"
        ' The upper pocket and flap sizes are stored as plain numbers with no dUnits scaling, like
        ' the accessory dimensions below.
        udtSetting.UPocketHeight = 4
        udtSetting.UPocketWidth = 3
        udtSetting.UFLapHeight = 2
        udtSetting.UFlapWidth = 3

        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                udtAccess.Length = 30
                udtAccess.Width = 18
            ' Empty cases do not fall through. "Neck Roll", "Eye Mask", "Bath Mitt" and "Turban"
            ' therefore get no dimension defaults and keep whatever udtAccess already held.
            Case "Neck Roll"
            Case "Neck Pillow"
                udtAccess.Circum = 12
                udtAccess.Height = 8
                udtAccess.Width = 15

            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Thumbed Mitts"
                udtAccess.Length = 12
                udtAccess.Circum = 8

            Case "Winter Hat"
                udtAccess.Circum = 10
                udtAccess.Depth = 4

            Case "Sun Hat"
                udtAccess.Height = 6
                udtAccess.Circum = 22
                udtAccess.Depth = 2

            Case "Rain Hat"
                udtAccess.Length = 25
                udtAccess.Depth = 12
                udtAccess.Width = 2

            Case "Garment Bag"
                udtAccess.Height = 30
                udtAccess.Width = 18
                udtAccess.Depth = 4

            Case "Bottle Carrier"
                udtAccess.Circum = 9
                udtAccess.Height = 8

            Case "Armband Case"
                udtAccess.Height = 5
                udtAccess.Width = 4
                ' A depth of 0.5 needs a fractional type for udtAccess.Depth. EnableAccessories
                ' shows it through Double conversions, so the value is not rounded away.
                udtAccess.Depth = 0.5
                udtAccess.Circum = 12
                udtAccess.OpenWidth = 3
                ' The opening sizes are set only for Armband Case, which is the only style whose
                ' opening boxes get enabled.
                udtAccess.OpenHeight = 4

            Case "Hand Warmer"
                udtAccess.Height = 7
                udtAccess.Width = 12

            Case "Wrist Wallet"
                udtAccess.Height = 5
                udtAccess.Width = 4
                udtAccess.Depth = 0.5
                udtAccess.Circum = 12

            Case "Yoga Mat Bag"
                udtAccess.Height = 20
                udtAccess.Circum = 25

            Case "Laundry Bag"
                udtAccess.Height = 18
                udtAccess.Width = 10

            Case "Locker Caddy"
                udtAccess.Height = 36
                udtAccess.Width = 18

        End Select

    End Sub

    ''' <summary>
    ''' Sets the same udtAccess b flags as EnableAccessories but touches no controls and changes no
    ''' dimension values. This lets it run where the combo boxes are not in use.
    ''' </summary>
    Friend Sub EnableAccessoriesForSummary()
        '*  Enable access entry boxes

        udtAccess.bLength = False
        ' All eight flags start False. This includes bDiameter, which no case below sets to True.
        udtAccess.bWidth = False
        udtAccess.bDepth = False
        udtAccess.bHeight = False
        udtAccess.bDiameter = False
        udtAccess.bCircum = False
        udtAccess.bOpenHeight = False
        udtAccess.bOpenWidth = False

        ' The style-to-flag mapping matches the enable choices in EnableAccessories case by case.
        ' When a style gains or loses a dimension, update both routines, or the summary flags will
        ' differ from the entry boxes.
        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                udtAccess.bLength = True
                udtAccess.bWidth = True

            ' Like the other Select blocks, these empty cases do not fall through. "Neck Roll",
            ' "Eye Mask", "Bath Mitt" and "Turban" end with every flag False.
            Case "Neck Roll"
            Case "Neck Pillow"
                udtAccess.bCircum = True
                udtAccess.bHeight = True
                udtAccess.bWidth = True

            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Thumbed Mitts"
                udtAccess.bLength = True
                udtAccess.bCircum = True

            Case "Winter Hat"
                udtAccess.bCircum = True
                udtAccess.bDepth = True

            Case "Sun Hat"
                udtAccess.bHeight = True
                udtAccess.bDepth = True
                udtAccess.bCircum = True

            Case "Rain Hat"
                udtAccess.bLength = True
                udtAccess.bDepth = True
                udtAccess.bWidth = True

            Case "Wrist Wallet"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
                udtAccess.bCircum = True

            Case "Garment Bag"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True

            Case "Yoga Mat Bag"
                udtAccess.bHeight = True
                udtAccess.bCircum = True

            Case "Laundry Bag"
                udtAccess.bHeight = True
                udtAccess.bWidth = True

            Case "Bottle Carrier"
                udtAccess.bCircum = True
                udtAccess.bHeight = True

            Case "Locker Caddy"
                udtAccess.bHeight = True
                udtAccess.bWidth = True

            ' Armband Case is the only case that sets the opening flags, matching the opening
            ' boxes enabled in EnableAccessories.
            Case "Armband Case"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
                udtAccess.bCircum = True
                udtAccess.bOpenWidth = True
                udtAccess.bOpenHeight = True

            ' Hand Warmer needs only height and width, the same pair as Laundry Bag and Locker
            ' Caddy.
            Case "Hand Warmer"
                udtAccess.bHeight = True
                udtAccess.bWidth = True

        End Select


    End Sub

End Module
