' Restores the drafting globals, the numeric style codes in udtStyle and their matching display
' labels in udtStyleText to one fixed default state. It does this by plain assignment inside a
' single Try block. It also clears the style's name, views, notes, swatch and fabric description,
' but only when gbLoadStyle is False. Some fields are assigned twice, and the later value is the
' one that sticks. Any exception is handed to GeneralError instead of being rethrown.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modResetCollections

    '''-----------------------------------------
    ''' Purpose:		Provides default values for the UDTsettings and
    '''				collection values.
    '''-----------------------------------------
    Friend Sub ResetCollectionsStructures()
        ' Assignments run in source order, so if one throws, every field set before it keeps its
        ' new value and every later one keeps its old value.
        Try
            'December 25,2009	Need to reset these globals
            '				to bring in line with defaults.
            gbFlareCf = False
            gbArmholeFlag = False
            gbNeckFlag = False
            gbCrotchToolFlag = False
            ' The cap, bicep and drop adjustments are zeroed, so later drafting starts with no
            ' offset from the base measurements.
            gdCapDiff = 0
            gdBCapDiff = 0
            udtSetting.SleeveCapEase = 0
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
            ' The piece types start at 1 rather than 0, and the existing comment ties 1 to the
            ' regular pant; the arm and neck types use the same starting value.
            giArmPieceType = 1
            giNeckPieceType = 1
            'sets pant type to regular
            giPantPieceType = 1


            ' From here on, most numeric codes in udtStyle are set beside a text label in
            ' udtStyleText, and the two must be changed together. For example, ULength 0 pairs
            ' with "No Waistline" and LWaist 1 pairs with "Waistband".
            udtStyle.ULength = 0
            udtStyleText.ULength = "No Waistline"
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Waistband"
            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = "Jewel"
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Jewel"
            ' Code 0 stands for the absent option for front and back darts, while lower darts
            ' default to 1, "Darts", so a new style has lower darts but no bodice darts.
            udtStyle.FDarts = 0
            udtStyleText.FDarts = "No Darts"
            udtStyle.BDarts = 0
            udtStyleText.BDarts = "No Darts"
            udtStyle.LDarts = 1
            udtStyleText.LDarts = "Darts"
            udtStyle.FWaistStyle = 1
            udtStyleText.FWaistStyle = "Straight"
            udtStyle.BWaistStyle = 1
            udtStyleText.BWaistStyle = "Straight"
            udtStyle.UYoke = 0
            udtStyleText.UYoke = "No Yoke"
            udtStyle.LYoke = 0
            udtStyleText.LYoke = "No Yoke"
            udtStyle.YokeSeam = 1
            udtStyleText.YokeSeam = "Armhole"
            udtStyle.YokeStyle = 1
            udtStyleText.YokeStyle = "Straight"
            ' Front and back yoke placement are plain Booleans with no text label.
            udtStyle.FYoke = False
            udtStyle.BYoke = False
            'December 11,2009	Changed from Straight to No collar
            'option.
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            udtStyle.CollarStyleLine = 1
            udtStyleText.CollarStyleLine = "Straight"
            ' The collar roll default is code 3, paired with "Roll"; this is one of the few
            ' defaults above 1.
            udtStyle.CollarRollType = 3
            udtStyleText.CollarRollType = "Roll"
            udtStyle.ShawlType = 1
            udtStyleText.ShawlType = "Standard"
            udtStyle.NotchShape = 1
            udtStyleText.NotchShape = "Straight"
            udtStyle.LapelStyle = 1
            udtStyleText.LapelStyle = "Traditional"
            udtStyle.LapelShape = 1
            udtStyleText.LapelShape = "Straight"
            udtStyle.Lining = 1
            udtStyleText.Lining = "Facings Only"
            udtStyle.CollarBand = False
            'September 2,2011	Harmonize sleeve options.  No sleeve 
            'now returns as length 0.
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            udtStyle.SleeveCuff = 0
            udtStyleText.SleeveCuff = "No Cuff"
            udtStyle.SleevePlacket = 0
            udtStyleText.SleevePlacket = "No Placket"
            udtStyle.SleeveHemShape = 1
            udtStyleText.SleeveHemShape = "Straight"
            udtStyle.SleeveGodetStyle = 1
            udtStyleText.SleeveGodetStyle = "Triangle"
            udtStyle.SleevePleat = 1
            udtStyleText.SleevePleat = "Vertical"
            udtStyle.SleeveSeam = 1
            udtStyleText.SleeveSeam = "Tapered"
            udtStyle.RaglanStyle = 1
            udtStyleText.RaglanStyle = "One Piece"
            ' The sleeve length defaults to code 4, "Wrist", even though SleeveStyle starts at 0,
            ' "No Sleeve".
            udtStyle.SleeveLenOption = 4
            udtStyleText.SleeveLenOption = "Wrist"
            ' ArmholeType is set without a udtStyleText label, unlike its neighbours.
            udtStyle.ArmholeType = 1
            udtStyle.PeplumStyle = 1
            udtStyleText.PeplumStyle = "Straight"
            udtStyle.KimonoStyle = 1
            udtStyleText.KimonoStyle = "Rounded"
            ' Here code 0 means "Straight", not an absent option, so 0 cannot be read as "none"
            ' across all fields.
            udtStyle.FDartShape = 0
            udtStyleText.FDartShape = "Straight"
            udtStyle.BDartShape = 0
            udtStyleText.BDartShape = "Straight"
            udtStyle.SkirtWrapShape = 1
            udtStyleText.SkirtWrapShape = "Straight"
            udtStyle.MidriffStyle = 1
            udtStyleText.MidriffStyle = "Straight"
            udtStyle.CbBackStyle = 1
            udtStyleText.CbBackStyle = "Straight"
            udtStyle.InsetPleats = 1
            udtStyleText.InsetPleats = "Side Panel"
            udtStyle.NumGores = 1
            udtStyleText.NumGores = "6 Gore"
            udtStyle.NumTiers = 1
            udtStyleText.NumTiers = "3 Tiers"
            udtStyle.SkirtFlounce = 1
            udtStyleText.SkirtFlounce = "Flounce"
            udtStyle.StrapStyle = 1
            udtStyleText.StrapStyle = "Straight"
            ' CasingStyle gets a code but no text label in this routine.
            udtStyle.CasingStyle = 1
            'April 15,2010	Changed from Straight to Unfitted.
            udtStyle.WaistFit = 2
            udtStyleText.WaistFit = "Unfitted"
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
            udtStyle.HemShape = 1
            udtStyleText.HemShape = "Straight"
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
            udtStyle.GodetStyle = 1
            udtStyleText.GodetStyle = "Triangle"
            udtStyle.TrainStyle = 0
            udtStyleText.TrainStyle = "No Train"
            udtStyle.TrainHemline = 1
            udtStyleText.TrainHemline = "Straight"
            udtStyle.TrainWaist = 1
            udtStyleText.TrainWaist = "Fitted"
            udtStyle.PantLegStyle = 1
            udtStyleText.PantLegStyle = "Slim Cut"
            udtStyle.PantsHemline = 0
            udtStyleText.PantsHemline = "None"
            udtStyle.CrotchCut = 1
            udtStyleText.CrotchCut = "Slack Cut"
            udtStyle.PantDartStyle = 1
            udtStyleText.PantDartStyle = "Darts"
            ' All of the pleat, belt, loop and panel options below start switched off.
            udtStyle.WildCut = False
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
            'October 11,2007
            'POCKET FLAP TYPES ADDED
            'Left Front
            udtStyle.LPocket = 0
            'Left Front 1
            udtStyle.Pocket1 = 0
            'Left Front 2
            udtStyle.Pocket2 = 0
            'Left Front 3
            udtStyle.Pocket3 = 0
            'Left Front 4
            udtStyle.Pocket4 = 0
            'Right Front 1
            udtStyle.Pocket5 = 0
            'Right Front 2
            udtStyle.Pocket6 = 0
            'Right Front 3
            udtStyle.Pocket7 = 0
            'Right Front 4
            udtStyle.Pocket8 = 0
            ' The left-front slots LPocket and Pocket1 to Pocket4 read "No Pocket", while the
            ' right-front slots Pocket5 to Pocket8 read "No Flap", matching the pocket-flap
            ' grouping in the comments above.
            udtStyleText.LPocket = "No Pocket"
            udtStyleText.Pocket1 = "No Pocket"
            udtStyleText.Pocket2 = "No Pocket"
            udtStyleText.Pocket3 = "No Pocket"
            udtStyleText.Pocket4 = "No Pocket"
            udtStyleText.Pocket5 = "No Flap"
            udtStyleText.Pocket6 = "No Flap"
            udtStyleText.Pocket7 = "No Flap"
            udtStyleText.Pocket8 = "No Flap"
            udtStyle.SleeveDetachable = False
            udtStyle.SleeveGusset = False
            udtStyle.PantGusset = False
            udtStyle.KneePleat = False
            udtStyle.ShoulderPlacket = False

            ' When a style is being loaded, its name, view images, notes, swatch and fabric
            ' description are kept, so loaded content is not wiped. Otherwise the name is reset
            ' through ResetStyleName(True) and these texts become empty strings.
            If Not gbLoadStyle Then
                ResetStyleName(True)
                udtStyle.FrontView = ""
                udtStyle.SideView = ""
                udtStyle.BackView = ""
                udtStyle.Notes = ""
                udtLayout.Swatch = ""
                'March 30,2010	Fabric notes text.
                udtLayout.FabricDesc = ""
            End If

            'July 25,2008	Classic now default
            udtStyle.Silhouette = 1
            udtStyleText.Silhouette = "Classic"
            'July 21,2008	Flared is now the default.
            'bugid 2218.
            udtStyle.InsetPleats = 1
            ' This overwrites the earlier "Side Panel" label, so after the reset InsetPleats is
            ' code 1 with the text "Flared".
            udtStyleText.InsetPleats = "Flared"
            'May 4,2009	Changed to curved Yoke style
            udtStyle.YokeStyle = 2
            ' This overwrites the earlier YokeStyle 1 and "Straight", so the final yoke style
            ' default is code 2, "Curved".
            udtStyleText.YokeStyle = "Curved"
            'May 13,2010	Changed default panel style to pointed.
            udtStyle.PanelStyle = 1
            ' PanelStyle is set only here, to code 1 with the label "Pointed".
            udtStyleText.PanelStyle = "Pointed"


        Catch ex As Exception
            ' The current method's name is looked up through reflection, so the error report names
            ' this routine without a hard-coded string.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
End Module
