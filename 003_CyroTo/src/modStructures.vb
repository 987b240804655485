''' <summary>
''' Declares the record types that hold the program's data, such as measurement charts, program and
''' print settings, styles, patterns, layouts, materials, costing, clients and vendors, plus one
''' module-level variable of each type. Every type is a Structure of plain fields with no methods.
''' Values are copied on assignment, but the array members inside them are shared references.
''' Because the variables live in a Module, each is a single program-wide value that any code in the
''' assembly reads and writes directly, and nothing here orders or checks those writes. Several
''' types pair a count field with arrays, and several repeat a setting name in more than one type,
''' each stored separately.
''' </summary>
Module modStructures
	''' <summary>
	''' Holds a width, a colour and, for most two-letter prefixes, an integer style for each line
	''' category. The NE, DH and SY groups carry only a width and a colour, so they have no style to
	''' read. Until assigned, every Color field holds the type's default value, which equals
	''' Color.Empty, and every width and style is 0.
	''' </summary>
	Friend Structure NewCameoObjectSettings
		Friend CEStyle As Integer
		Friend CEWidth As Integer
		Friend CEColor As System.Drawing.Color
		Friend SEStyle As Integer
		Friend SEWidth As Integer
		Friend SEColor As System.Drawing.Color
		Friend COStyle As Integer
		Friend COWidth As Integer
		Friend COColor As System.Drawing.Color
		Friend IEStyle As Integer
		Friend IEWidth As Integer
		Friend IEColor As System.Drawing.Color

		Friend GEStyle As Integer
		Friend GEWidth As Integer
		Friend GEColor As System.Drawing.Color

		Friend GRStyle As Integer
		Friend GRWidth As Integer
		Friend GRColor As System.Drawing.Color

		Friend STStyle As Integer
		Friend STWidth As Integer
		Friend STColor As System.Drawing.Color

		Friend PLStyle As Integer
		Friend PLWidth As Integer
		Friend PLColor As System.Drawing.Color

		Friend DEWidth As Integer
		Friend DEStyle As Integer
		Friend DEColor As System.Drawing.Color

		Friend FEWidth As Integer
		Friend FEStyle As Integer
		Friend FEColor As System.Drawing.Color

		Friend NEWidth As Integer
		Friend NEColor As System.Drawing.Color

		Friend DHWidth As Integer
		Friend DHColor As System.Drawing.Color

		Friend SYWidth As Integer
		Friend SYColor As System.Drawing.Color
	End Structure
	''' <summary>
	''' Holds one body-measurement chart. Most measurements are Double values, but BraCupSize and
	''' Age are kept as text, so arithmetic on them needs parsing first. Units and ChartType are
	''' plain integers with no range enforced here. A new value starts with both at 0, ChartActive
	''' False and every String Nothing.
	''' </summary>
	Friend Structure Measures
		Friend ChartName As String
		Friend ChestCir As Double
		Friend Cb As Double
		Friend BSlope As Double
		Friend BWidth As Double
		Friend NeckCir As Double
		Friend WaistCir As Double
		Friend HipCir As Double
		Friend CrotchLength As Double
		Friend Height As Double
		Friend BraCupSize As String
		Friend Bicep As Double
		Friend ShWrist As Double
		Friend Age As String
		Friend UnderBust As Double
		Friend BustRadius As Double
		Friend BustDepth As Double
		Friend BustApex As Double
		Friend BraBustPt As Double
		Friend BraBustCir As Double
		Friend BustCurve As Double
		Friend BustMound As Double
		Friend Photo1 As String
		Friend Photo2 As String
		Friend Photo3 As String
		Friend DateEntered As String
		Friend Notes As String
		Friend ChartActive As Boolean
		Friend Units As Integer
		Friend ChartType As Integer
	End Structure

	''' <summary>
	''' Program-wide options. Units appear in four separate forms: iUnits, dUnits, sUnits and
	''' sUnitsAbr. Nothing here derives one from another, so a change to the unit setting has to
	''' write each form it affects, or the forms disagree.
	''' </summary>
	Friend Structure NewGlobalSetting
		Friend Program As String
		Friend SkinName As String
		Friend iUnits As Integer
		Friend dUnits As Double
		Friend sUnits As String
		''' <summary>
		''' RoundUnits is an Integer. A Double converted into it through CInt or implicit narrowing
		''' rounds half to even, so 2.5 stores 2 and 3.5 stores 4.
		''' </summary>
		Friend RoundUnits As Integer
		Friend sUnitsAbr As String

		Friend WindowState As Integer
		Friend LastOpenPath As String
		Friend LastSavePath As String
		Friend SaveFiles As Boolean
		Friend BodyType As Integer
		Friend ModuleType As Integer
		Friend RemindBackUp As Boolean
		Friend BackUpCount As Integer
		Friend Upgraded As Boolean

		Friend MeasLabelDefaults As Boolean
		Friend LabelDefaults As Boolean

		Friend GuideColor As System.Drawing.Color
		Friend GuideWidth As Integer
		''' <summary>
		''' This SeamAll is stored apart from the SeamAll fields in Defaults and NewStyleSetting,
		''' and writing one leaves the other two unchanged.
		''' </summary>
		Friend SeamAll As Double

	End Structure

	''' <summary>
	''' Justify is a Short, so it holds only -32768 through 32767. TextHeight and TextAngle are
	''' Doubles that start at 0, and FontName starts as Nothing.
	''' </summary>
	Friend Structure NewTextSetting
		Friend TextHeight As Double
		Friend TextAngle As Double
		Friend FontName As String
		Friend Justify As Short
		Friend TextColor As System.Drawing.Color
	End Structure
	''' <summary>
	''' PrintScale and LineWidth are Integers, so fractional scales or widths are rounded to whole
	''' numbers. The Boolean switches all read False until code sets them.
	''' </summary>
	Friend Structure NewPrintSettings
		Friend PrintScale As Integer
		Friend AllToBlack As Boolean
		Friend LineWidth As Integer
		Friend PrintScaleOn As Boolean
		Friend TileSelectOn As Boolean
		Friend PieceSelectOn As Boolean
		Friend PrintMarkStyle As Short
		Friend PrintSetup As Boolean
		Friend PrintMarks As Boolean

	End Structure

	''' <summary>
	''' Every member is a Boolean and all start False, so a freshly declared value has every item
	''' cleared until individual fields are set.
	''' </summary>
	Friend Structure NewPrintInfo
		Friend LayoutName As Boolean
		Friend LayoutDate As Boolean
		Friend PrintData As Boolean
		Friend StyleNums As Boolean
		Friend SizeRanges As Boolean
		Friend Clients As Boolean
		Friend Rectangle As Boolean
		Friend Foldline As Boolean
		Friend Width As Boolean
		Friend Length As Boolean
		Friend TotalToPlace As Boolean
		Friend TotalPlaced As Boolean
		Friend TopSelvage As Boolean
		Friend BottomSelvage As Boolean
		Friend StripePlaid As Boolean
		Friend SpreadType As Boolean
		Friend MaterialName As Boolean
		Friend MaterialGroup As Boolean
		Friend Efficiency As Boolean
		Friend CompanyInfo As Boolean
		Friend Notes As Boolean
		Friend StyleNum As Boolean
		Friend StyleName As Boolean
		Friend StyleDate As Boolean
		Friend ClientName As Boolean
		Friend BaseSize As Boolean
		Friend Season As Boolean
	End Structure

	''' <summary>
	''' As with NewPrintInfo, every member is a Boolean that starts False.
	''' </summary>
	Friend Structure NewReportData
		Friend StyleNum As Boolean
		Friend StyleName As Boolean
		Friend DateCreated As Boolean
		Friend BodyType As Boolean
		Friend GarmentType As Boolean
		Friend Season As Boolean
		Friend StyleDescription As Boolean
		Friend PatternsList As Boolean
		Friend BaseSize As Boolean
		Friend SizeRange As Boolean
		Friend StyleVersion As Boolean
		Friend CompanyInfo As Boolean
	End Structure
	''' <summary>
	''' Both fields start at 0 and keep that value until assigned.
	''' </summary>
	Friend Structure NewDisplayRes
		Friend Width As Integer
		Friend Height As Integer
	End Structure
	''' <summary>
	''' Describes one layout. Fabric sizes appear twice: once as FWidth, FLength and the selvage
	''' values, and again as their Display counterparts. The two sets are separate fields, and
	''' nothing here converts between them.
	''' </summary>
	Friend Structure NewLayout
		Friend Name As String
		Friend LayoutType As Integer
		Friend LayoutEditFlag As Boolean
		Friend LayoutActive As Boolean
		Friend FWidth As Double
		Friend FLength As Double
		Friend TopSelvage As Double
		Friend BottomSelvage As Double
		Friend SpreadType As String
		Friend DisplayLength As Double
		Friend DisplayWidth As Double
		Friend DisplayTopSelvage As Double
		Friend DisplayBottomSelvage As Double
		Friend MaxX As Double
		Friend MaterialName As String
		Friend MaterialGroup As String
		Friend MaterialCode As String
		Friend StripePlaid As String
		Friend Direction As String
		Friend TotalPieceCount As Integer

		Friend TotalPlaced As Integer
		''' <summary>
		''' TotalPieceArea is an Integer while the dimensions are Doubles. An area computed as a
		''' Double and converted into it rounds half to even, so 120.5 becomes 120 and 121.5 becomes
		''' 122.
		''' </summary>
		Friend TotalPieceArea As Integer
		Friend StyleCount As Integer
		''' <summary>
		''' StylesList, ModuleList and SizesList are Nothing until ReDim gives them a size. Reading
		''' an element before that raises NullReferenceException. StyleCount is a separate field
		''' that nothing here ties to their lengths.
		''' </summary>
		Friend StylesList() As String
		Friend ModuleList() As Integer
		Friend SizesList() As String
		Friend DateSaved As String
		Friend LayoutSaved As Boolean
		Friend Notes As String
		Friend Efficiency As Double
		Friend Upgraded As Boolean
	End Structure
	''' <summary>
	''' Describes a stripe or plaid repeat. The four arrays start as Nothing and take whatever size
	''' the filling code gives them. NumHorzStripes and NumVertStripes are stored apart from the
	''' array lengths, so a loop bounded by a count needs the arrays it reads to hold at least that
	''' many elements.
	''' </summary>
	Friend Structure NewStripePlaid
		Friend StripePlaidName As String
		Friend StripeRepeatWidth As Double
		Friend StripeRepeatLength As Double
		Friend StripeFWidth As Double
		Friend StripeFLength As Double
		Friend StripeWidth() As Double
		Friend StripeLength() As Double
		''' <summary>
		''' SpreadType is an Integer here but a String in NewLayout and NewMaterial, so copying it
		''' between those types needs a conversion.
		''' </summary>
		Friend SpreadType As Integer
		Friend LengthColor() As System.Drawing.Color
		Friend WidthColor() As System.Drawing.Color
		Friend NumHorzStripes As Integer
		Friend NumVertStripes As Integer

	End Structure

	''' <summary>
	''' Describes a grading rule table. Sizes is Nothing until sized, and SizeCount and iBaseSize
	''' are plain integers. Nothing checks that iBaseSize falls inside Sizes or that BaseSizeName
	''' matches the entry at that index.
	''' </summary>
	Friend Structure NewRuleTable
		Friend TableName As String
		Friend GradeMethod As Integer
		Friend SizeRangeName As String
		Friend BaseChartName As String
		Friend BaseSizeName As String
		Friend SizeCount As Integer
		Friend Sizes() As String
		Friend iBaseSize As Integer
		Friend GradeUnits As Integer
		Friend Notes As String
		Friend TableType As String
	End Structure

	''' <summary>
	''' Holds optional chart measurements of mixed types. ShortLength, KneeLength, FloorLength,
	''' InseamLength, KneeDepth and SideseamFloor are Integers and round any fraction assigned to
	''' them. ElbowLength, WristLength, UnderBust and HighHipCir are Doubles and keep it.
	''' </summary>
	Friend Structure NewOptionalChart
		Friend ShortLength As Integer
		Friend KneeLength As Integer
		Friend FloorLength As Integer
		Friend InseamLength As Integer
		Friend ElbowLength As Double
		Friend WristLength As Double
		Friend KneeDepth As Integer
		Friend UnderBust As Double
		Friend HighHipCir As Double
		Friend SideseamFloor As Integer
		''' <summary>
		''' Meas1 to Meas10, MeasText1 to MeasText10 and DMeasText1 to DMeasText10 line up by
		''' numeric suffix. They are separate named fields rather than arrays, so code handling all
		''' ten must name each one.
		''' </summary>
		Friend Meas1 As Double
		Friend Meas2 As Double
		Friend Meas3 As Double
		Friend Meas4 As Double
		Friend Meas5 As Double
		Friend Meas6 As Double
		Friend Meas7 As Double
		Friend Meas8 As Double
		Friend Meas9 As Double
		Friend Meas10 As Double
		Friend MeasText1 As String
		Friend MeasText2 As String
		Friend MeasText3 As String
		Friend MeasText4 As String
		Friend MeasText5 As String
		Friend MeasText6 As String
		Friend MeasText7 As String
		Friend MeasText8 As String
		Friend MeasText9 As String
		Friend MeasText10 As String
		Friend DMeasText1 As String
		Friend DMeasText2 As String
		Friend DMeasText3 As String
		Friend DMeasText4 As String
		Friend DMeasText5 As String
		Friend DMeasText6 As String
		Friend DMeasText7 As String
		Friend DMeasText8 As String
		Friend DMeasText9 As String
		Friend DMeasText10 As String
	End Structure

	''' <summary>
	''' Holds default fitting and drafting values. Many names also appear in NewStyleSetting, but
	''' the two are distinct structure types, so values pass between them only field by field.
	''' Assigning one whole structure to a variable of the other type does not compile.
	''' </summary>
	Friend Structure Defaults
		Friend GarmentType As Integer
		Friend InterfaceStyle As Integer

		Friend TopLengthName As String
		Friend SkirtLengthName As String
		Friend SheathLengthName As String
		Friend PantLengthName As String
		Friend SleeveLengthName As String
		Friend BackShoulderDartName As String

		''' <summary>
		''' The option and finished-length fields in this group are Integers, so any fraction
		''' assigned is rounded. ShellPantHemCir, a few fields further on, is a Double.
		''' </summary>
		Friend TopLenOption As Integer
		Friend SkirtLenOption As Integer
		Friend SheathLenOption As Integer
		Friend TopFinLength As Integer
		Friend PantsFinLength As Integer
		Friend SheathFinLength As Integer
		Friend FinLength As Integer
		Friend ShellFinLength As Integer
		Friend ShellPantLength As Integer
		Friend ShellPantHemCir As Double

		Friend ShellSleeveLength As Double
		Friend ShellSleeveHemCir As Double
		Friend ShellKneeDepth As Double
		Friend ShellKneeWidth As Double

		Friend SeamAll As Double
		Friend FacingWidth As Double
		Friend HemWidth As Double
		Friend ChestEase As Double
		Friend WaistEase As Double
		Friend HipEase As Double
		Friend CrotchEase As Double
		''' <summary>
		''' ZeroEase is a flag stored beside the ease amounts. Nothing in this structure clears
		''' ChestEase, WaistEase, HipEase or CrotchEase when the flag is set.
		''' </summary>
		Friend ZeroEase As Boolean

		Friend FNeckHeight As Double
		Friend FNeckWidth As Double
		Friend BNeckHeight As Double
		Friend BNeckWidth As Double
		Friend FNeckDepth As Double
		Friend BNeckDepth As Double
		Friend NeckWidth As Double
		Friend NeckPoint As Double
		Friend FNeckPoint As Double
		Friend BNeckPoint As Double
		Friend NeckSplit As Double
		Friend FNeckSplit As Double
		Friend BNeckSplit As Double
		Friend CollarWidth As Double

		Friend ArmDrop As Double
		Friend TummyAdj As Double

		Friend ShoulderHeight As Double
		Friend ShoulderLength As Double
		Friend ShoulderPoint As Double
		Friend FShoulderPoint As Double
		Friend BShoulderPoint As Double

		Friend SleeveCuffWidth As Double
		Friend SleeveCuffLength As Double
		Friend SleeveCapHeight As Double
		Friend SleeveElbowDepth As Double
		Friend SleeveElbowCir As Double
		Friend SleeveFlare As Integer
		Friend SleeveHemWidth As Double

		Friend SleeveGathers As Double
		Friend SleeveUnderarmLength As Double
		Friend SleeveLengthOption As Integer
		Friend SleeveHemCir As Double

		Friend FChestLevel As Double
		Friend FChestWidth As Double
		Friend BChestLevel As Double
		Friend BChestWidth As Double

		Friend HemFlare As Integer
		Friend FlareDepth As Integer
		Friend WaistbandWidth As Double

		Friend WaistFit As Integer
		Friend PantsFlare As Integer

		Friend PktOpen As Double
		Friend PktDepth As Double
		Friend BagDepth As Double

		Friend UFDartLength As Double
		Friend UBDartLength As Double
		Friend LFDartLength As Double
		Friend LBDartLength As Double
		Friend FDartPosition As Double
		Friend BDartPosition As Double
		Friend BTorsoDartPosition As Double
		Friend DartOverride As Double
		Friend DartWidth As Double
		Friend BShoulderDartLength As Double
		Friend ShldBust As Double
		Friend BustApex As Double
		Friend BDarts As Integer
		Friend NumFTorsoDarts As Integer
		Friend NumBTorsoDarts As Integer
		Friend NumFWaistDarts As Integer
		Friend NumBWaistDarts As Integer

		Friend SideArmPoint As Double
		Friend SideWaistPoint As Double
		Friend SideHipPoint As Double

		Friend NeckPieceType As Integer
		Friend PieceType As Integer
		Friend PantPieceType As Integer

		Friend SSMove As Double
		Friend PantHemMove As Double
		Friend SsDrop As Double
		Friend CfDrop As Double
		Friend CbDrop As Double

		Friend FCrotchExt As Double
		Friend BCrotchExt As Double
		Friend CrotchExt As Double
		Friend FCrotchHeight As Double
		Friend FCrotchWidth As Double
		Friend BCrotchHeight As Double
		Friend BCrotchWidth As Double
		Friend LowWaist As Double
		Friend HipDepth As Double

		''' <summary>
		''' PantHemCir is an Integer although the pant knee fields beside it are Doubles. A
		''' circumference of 18.5 converted into it becomes 18 under half-to-even rounding.
		''' </summary>
		Friend PantHemCir As Integer
		Friend PantKneeDepth As Double
		Friend PantKneeWidth As Double
		Friend KneeDepth As Double
		Friend KneeWidth As Double
		Friend PantFlare As Integer
		Friend WildCut As Boolean
		Friend HipShape As Double
		Friend PantLengthOption As Integer
		Friend PantCrotchCut As Integer
		Friend CfExtension As Double
		Friend CbExtension As Double
		Friend TopWaistLen As Integer
		Friend TopHighHipLen As Integer
		Friend TopHipLen As Integer
		Friend TopMidThighLen As Integer
		Friend TopKneeLen As Integer
		Friend SheathShortLen As Integer
		Friend SheathMiniLen As Integer
		Friend SheathKneeLen As Integer
		Friend SheathMidiLen As Integer
		Friend SheathMaxiLen As Integer
		Friend SheathFloorLen As Integer
		Friend SkirtMiniLen As Integer
		Friend SkirtKneeLen As Integer
		Friend SkirtMidiLen As Integer
		Friend SkirtMaxiLen As Integer
		Friend SkirtFloorLen As Integer

		'SleeveLength
		Friend SleeveShortLen As Double
		''' <summary>
		''' Each sleeve length has a matching hem value paired by name, and both members of every
		''' pair are Doubles, so fractions are kept.
		''' </summary>
		Friend SleeveShortHem As Double
		Friend SleeveElbowLen As Double
		Friend SleeveElbowHem As Double
		Friend SleeveThreeQtrLen As Double
		Friend SleeveThreeQtrHem As Double
		Friend SleeveWristLen As Double
		Friend SleeveWristHem As Double

		'PantLength
		Friend PantAnkleLen As Integer
		''' <summary>
		''' In this group every Len field is an Integer and every Hem field a Double, so lengths are
		''' rounded to whole numbers while hems keep their fractions.
		''' </summary>
		Friend PantAnkleHem As Double
		Friend PantBermudaLen As Integer
		Friend PantBermudaHem As Double
		Friend PantCapriLen As Integer
		Friend PantCapriHem As Double
		Friend PantKneeLen As Integer
		Friend PantKneeHem As Double
		Friend PantShortsLen As Integer
		Friend PantShortsHem As Double
		Friend Notes As String
		Friend FitNotes As String

	End Structure

	''' <summary>
	''' Holds the per-style drafting settings. Many fields share names with Defaults but are stored
	''' separately, so changing a default does not alter an existing NewStyleSetting value, and the
	''' reverse also holds.
	''' </summary>
	Friend Structure NewStyleSetting
		Friend BustCupAdj As Double
		Friend TummyAdj As Double
		Friend DartPtVert As Double
		Friend DartPtHorz As Double
		Friend FinLength As Integer	'Length of Front lining
		Friend SheathFinLength As Integer	'Used in Fitting Rules Topter op
		Friend PantsFinLength As Integer	'Used in Fitting Rules Topter op
		''' <summary>
		''' SktFinLength is a Double, unlike FinLength, SheathFinLength, PantsFinLength and
		''' ShirtFinLength. Those four are Integers and round any fraction assigned.
		''' </summary>
		Friend SktFinLength As Double	'Length of Front lining
		Friend ShirtFinLength As Integer	'Length of Front lining
		Friend ShoulderHeight As Double
		Friend ShoulderLength As Double
		''' <summary>
		''' The structure only stores ShoulderPoint. It is not recalculated here when ShoulderHeight
		''' or ShoulderLength change.
		''' </summary>
		Friend ShoulderPoint As Double	'Derived ShoulderHeight, Shoulderlength	
		Friend FShoulderPoint As Double
		Friend BShoulderPoint As Double

		'Yoke settings
		Friend FYokeDepth As Double	'Yoke Depth
		Friend BYokeDepth As Double	'Yoke Depth

		'Button Settings
		Friend NumButtons As Integer
		Friend ButtonWidth As Double

		Friend CollarSpread As Double	'Distance between points
		Friend CollarPoint As Double	'Distance between Neckline and collar
		Friend CollarWidth As Double
		Friend NotchDepth As Double	'Distance from the Neckline to the notch
		Friend NotchAngle As Double	'Angle of the Notch
		Friend NotchWidth As Double	'Estimated distance from the neckline to the lapel top bttn
		Friend PeakDepth As Double	'Estimate of the distance from neckline to lapel top (peaked)
		Friend LapelWidth As Double	'The width of the lapel interface
		Friend LapelAngle As Double	' " " angle
		Friend NotchPoint As Double	' Distance from neckline to (collar) notch of seam

		Friend Armdrop As Double
		Friend ArmDropSetting As Double
		Friend SleeveGathers As Double	'Number of inches to ease in the sleeve

		Friend SleeveHemCir As Double	'Sleeve Hem Cir.
		Friend SleeveLength As Double	'Length of Sleeve
		Friend SleeveCapHeight As Double	'How tall the sleeve cap is
		Friend SleeveHemWidth As Double	'width of the sleeve hem
		Friend SleeveElbowCir As Double	'width of the sleeve at the elbow
		Friend SleeveElbowDepth As Double	'distance of elbow from the underarm seam
		Friend SleevePleatWidth As Double
		Friend SleeveCapEase As Double
		Friend SleeveFlare As Integer
		Friend SleeveCuffWidth As Double
		Friend SleeveCuffLength As Double

		'Pants settings
		Friend CfExtension As Double	'Distance Below Center Front Extension
		Friend CbExtension As Double	'Distance Below Center Back Extension
		Friend FDartPosition As Double	'Front Rise
		Friend BDartPosition As Double	'Back Rise
		Friend FTorsoDartPosition As Double	'Distance above Low Waist Line F & B
		Friend BTorsoDartPosition As Double	'Distance above Low Waist Line F & B
		Friend LFDartLength As Double
		Friend LBDartLength As Double
		Friend UFDartLength As Double
		Friend UBDartLength As Double
		Friend ShoulderDartPos As Double
		Friend BShoulderDartLength As Double
		Friend DartOverride As Double	' bustline that overrides shoulderdartlength

		Friend SideArmPoint As Double	'Distance from Armscye Seam to Side Seam 
		Friend SideWaistPoint As Double	'Distance from Waist Line to Side Seam 
		Friend SideHipPoint As Double	'Distance from Low Waist to Side Seam 

		Friend SSMove As Double
		Friend SsDrop As Double
		Friend CfDrop As Double
		Friend CbDrop As Double
		Friend FChestWidth As Double
		Friend FChestLevel As Double
		Friend BChestWidth As Double
		Friend BChestLevel As Double
		Friend FNeckDepth As Double
		Friend BNeckDepth As Double
		Friend NeckWidth As Double
		Friend NeckPoint As Double
		Friend FNeckHeight As Double
		Friend FNeckWidth As Double
		Friend BNeckHeight As Double
		Friend BNeckWidth As Double
		Friend FNeckPoint As Double
		Friend BNeckPoint As Double
		Friend FCrotchExt As Double	'Distance Below Low Waist Line
		Friend BCrotchExt As Double	'Distance Below Low Waist Line
		Friend FCrotchHeight As Double	'Height of Front Crotch Curve
		Friend FCrotchWidth As Double	'Width of Front Crotch Curve
		Friend BCrotchHeight As Double	'Height of Back Crotch Curve
		Friend BCrotchWidth As Double	'Width of Back Crotch Curve
		Friend PktDepth As Double	'How tall pocket is
		Friend PktOpen As Double	'How wide pocket's opening is
		Friend BagDepth As Double	' " " bag is
		Friend LPocketHeight As Double
		Friend LPocketWidth As Double
		Friend UPocketHeight As Double
		Friend UPocketWidth As Double
		Friend UFLapHeight As Double
		Friend UFlapWidth As Double

		Friend PantCuffWidth As Double

		''' <summary>
		''' PantHemCir, PantPanelWidth, PantFlare, HemFlare and FlareDepth are Integers, while
		''' KneeCir and the other sizes around them are Doubles.
		''' </summary>
		Friend PantHemCir As Integer	'leg circumference at bottom
		Friend KneeCir As Double	'leg circumference at knee

		Friend PantPanelWidth As Integer
		Friend PantFlare As Integer
		Friend KneeDepth As Double	'Dist from CrotchLine to KneeBreak
		Friend SkirtYokeDepth As Double
		Friend SkirtGathers As Double	'Fullness
		Friend HemFlare As Integer
		Friend WaistbandWidth As Double
		Friend ElasticWidth As Double
		Friend PleatWidth As Double
		Friend KickPleatHeight As Double
		Friend HipShape As Double
		Friend LowWaist As Double
		Friend HipDepth As Double
		Friend FlareDepth As Integer

		Friend StrapWidth As Double

		Friend RuffleLength As Double
		Friend RuffleWidth As Double
		Friend RuffleGathers As Double

		Friend GodetHeight As Double
		Friend GodetWidth As Double
		Friend PointDepth As Double
		''' <summary>
		''' FrontHemDepth, BackHemDepth, Blousing and TrainLength are Integers, so a depth of 2.5
		''' converted with CInt stores 2.
		''' </summary>
		Friend FrontHemDepth As Integer	'Depth of front hem
		Friend BackHemDepth As Integer	'Depth of Back hem
		Friend Blousing As Integer

		Friend RaiseWaist As Double
		Friend SeamAll As Double
		Friend FacingWidth As Double	'Width of button placket/Front Facing Hem
		Friend HemWidth As Double	'Width of Hem
		Friend ChestEase As Double
		Friend WaistEase As Double
		Friend HipEase As Double
		Friend CrotchEase As Double
		Friend CfWaistDepth As Double
		Friend CbWaistDepth As Double
		Friend CasingWidth As Double

		Friend ShoulderSeam As Double

		Friend CrotchWidth As Double

		Friend CollarBandWidth As Double
		Friend CollarBandHeight As Double

		Friend YokeGathers As Double
		Friend TrainLength As Integer
		Friend LYokeDepth As Double
		Friend StretchType As Integer
		Friend PantyStretchType As Integer	'Stretch Type
		Friend FootLength As Double
		Friend CfLength As Double
		Friend DartWidth As Double
		Friend BraHeight As Double	'Used to construct the back strap
		Friend BraCfWidth As Double	'Width of the center of the cups
		Friend BraCfHeight As Double	'Height of the center top of the cups
		Friend BraCbHeight As Double	'Height of the center back piece
		Friend BraBand As Double	' " " under bust length
		Friend BraUnderarmHeight As Double	' " " distance from the underarm to the bottom of the cups
		Friend FStrapOffset As Double	'Distance NS to beginning neck of F strap
		Friend BStrapOffset As Double	' " " Back strap bottom of NS and Back
		Friend FStrapLength As Double	' " Front Strap from NS to bottom
		Friend BStrapLength As Double
		''' <summary>
		''' BraStretchType0 to 4 and BraStretchReduction0 to 4 line up by suffix with BraStretch0 to
		''' BraStretch4 in NewStyleText. They are separate fields, not arrays, so no index links
		''' them.
		''' </summary>
		Friend BraStretchType0 As Integer
		Friend BraStretchType1 As Integer
		Friend BraStretchType2 As Integer
		Friend BraStretchType3 As Integer
		Friend BraStretchType4 As Integer
		Friend StretchReduction As Double	'Reduce length of 2 way stretch from measurement in percent
		Friend FourWayStretchReduction As Double	': reduce stretch in percent
		Friend PantyStretchReduction As Double	': reduce stretch in percent
		Friend BraStretchReduction0 As Double
		Friend BraStretchReduction1 As Double
		Friend BraStretchReduction2 As Double
		Friend BraStretchReduction3 As Double
		Friend BraStretchReduction4 As Double
		Friend SideDartPos As Double
		''' <summary>
		''' PktHeight1 to 8 and PktWidth1 to 8 share suffixes with Pocket1 to Pocket8 in NewLibStyle
		''' and NewStyleText. No array or index links them, so each pocket's values are reached by
		''' name.
		''' </summary>
		Friend PktHeight1 As Double
		Friend PktWidth1 As Double
		Friend PktHeight2 As Double
		Friend PktWidth2 As Double
		Friend PktHeight3 As Double
		Friend PktWidth3 As Double
		Friend PktHeight4 As Double
		Friend PktWidth4 As Double
		Friend PktHeight5 As Double
		Friend PktWidth5 As Double
		Friend PktHeight6 As Double
		Friend PktWidth6 As Double
		Friend PktHeight7 As Double
		Friend PktWidth7 As Double
		Friend PktHeight8 As Double
		Friend PktWidth8 As Double

	End Structure


	''' <summary>
	''' Holds text for the style choices. Most fields share a name with an Integer field in
	''' NewLibStyle, such as CollarStyle or NumGores, but are Strings here. Moving a value between
	''' the two needs an explicit conversion, and CInt on non-numeric text throws
	''' InvalidCastException.
	''' </summary>
	Friend Structure NewStyleText
		Friend UStyle As String
		Friend LStyle As String
		Friend FNeckline As String
		Friend BNeckline As String
		Friend UClosure As String
		Friend LClosure As String
		Friend FDarts As String
		Friend BDarts As String
		Friend LWaistline As String
		Friend LDarts As String


		Friend CollarStyle As String
		Friend CollarRollType As String
		Friend CollarStyleLine As String
		Friend ShawlType As String
		Friend NotchShape As String
		Friend LapelStyle As String
		Friend LapelShape As String
		Friend Lining As String
		Friend SleeveStyle As String
		Friend SleeveCuff As String
		Friend SleeveLength As String
		Friend SleeveGodetStyle As String
		Friend SleevePlacket As String
		Friend SleeveHemShape As String
		Friend RaglanStyle As String
		Friend SleevePleat As String
		Friend SleeveSeam As String

		Friend ULength As String
		Friend SkirtLength As String
		Friend SheathLength As String
		Friend PantLength As String


		Friend LPocket As String
		Friend Pocket1 As String
		Friend Pocket2 As String
		Friend Pocket3 As String
		Friend Pocket4 As String
		Friend Pocket5 As String
		Friend Pocket6 As String
		Friend Pocket7 As String
		Friend Pocket8 As String


		Friend WaistFit As String
		Friend HemlineSweep As String
		Friend HemlineTreatment As String
		Friend FHemShape As String
		Friend BHemShape As String
		Friend GodetStyle As String
		Friend InsetPleats As String
		Friend MidriffStyle As String
		Friend KimonoStyle As String
		Friend FWaistStyle As String
		Friend BWaistStyle As String

		Friend UYoke As String
		Friend LYoke As String
		Friend YokeSeam As String
		Friend YokeStyle As String

		Friend PantsHemline As String
		Friend LegCut As String
		Friend CrotchCut As String
		Friend NumTiers As String
		Friend NumGores As String
		Friend CbBackStyle As String
		Friend PeplumStyle As String
		Friend SkirtWrapShape As String
		Friend SkirtFlounce As String
		Friend LeotardLegStyle As String
		Friend Silhouette As String
		Friend Styleline As String
		Friend TrainStyle As String
		Friend TrainWaist As String
		Friend TrainHemline As String
		Friend StretchFactor As String
		Friend DartStyle As String
		Friend FDartShape As String
		Friend BDartShape As String

		Friend WaistDart As String


		Friend PantyStretch As String
		Friend BraStretch0 As String
		Friend BraStretch1 As String
		Friend BraStretch2 As String
		Friend BraStretch3 As String
		Friend BraStretch4 As String
		Friend LowerBraBand As String
		Friend BraClosure As String
		Friend BraCupCut As String
		Friend StrapStyle As String
		Friend NumCupSeams As String
		Friend UCupStyle As String
		Friend BraBackStyle As String
		Friend BraCupShape As String
		Friend PantyStyle As String
		Friend LeotardStyle As String
		Friend CorsetTabs As String
		Friend InsetPanel As String
		Friend PanelStyle As String

	End Structure

	''' <summary>
	''' Describes one library style. Most choices are stored as Integer codes and several features
	''' as Booleans. Every field starts at 0, False or Nothing, so a fresh value reads 0 for every
	''' code.
	''' </summary>
	Friend Structure NewLibStyle

		Friend StyleName As String
		Friend DateEntered As String
		Friend GarmentType As Integer
		Friend StyleActive As Boolean
		Friend Description As String
		Friend WildStyle As Boolean
		Friend LayoutSaved As Boolean
		Friend ProgramFlag As Integer
		Friend Notes As String
		Friend FrontView As String
		Friend SideView As String
		Friend BackView As String
		Friend UStyle As Integer	'Torso Top Lengths
		Friend LStyle As Integer	'Torso Bottom Lengths
		Friend ULength As Integer	'Upper Garment Style
		Friend LWaist As Integer	'Lower Garment style "
		Friend FNeckline As Integer	'Neckline Shapes
		Friend BNeckline As Integer	'Neckline Shapes
		Friend UClosure As Integer	'Top Closure styles
		Friend LClosure As Integer	'Bottom Closure Styles
		Friend FDarts As Integer
		Friend BDarts As Integer
		Friend LDarts As Integer
		Friend NumFTorsoDarts As Integer
		Friend NumBTorsoDarts As Integer
		Friend NumFWaistDarts As Integer
		Friend NumBWaistDarts As Integer
		Friend FWaistStyle As Integer
		Friend BWaistStyle As Integer

		Friend UYoke As Integer	'Number of Upper Yoke Pieces Needed
		Friend LYoke As Integer	'Number of Lower Yoke Pieces Needed	
		Friend YokeSeam As Integer	'Location of Yoke Seam
		Friend YokeStyle As Integer	'Yoke Style Top, SideSplit, Raglan etc.
		''' <summary>
		''' FYoke and BYoke are Booleans kept apart from the UYoke and LYoke counts, and nothing
		''' here keeps the flags consistent with the counts.
		''' </summary>
		Friend FYoke As Boolean
		Friend BYoke As Boolean

		Friend CollarStyleLine As Integer	'Shape of Collar
		Friend CollarStyle As Integer	'Style of Collar
		Friend CollarRollType As Integer	'Roll type
		Friend ShawlType As Integer	'Shape of Collar
		Friend NotchShape As Integer	'Style of Collar
		Friend LapelStyle As Integer	'Roll type
		Friend LapelShape As Integer	'Shape of Collar
		Friend Lining As Integer	'Style of Collar
		Friend CollarBand As Boolean	'Collar Band is present?		
		Friend SleeveStyle As Integer
		Friend SleeveCuff As Integer
		Friend SleevePlacket As Integer
		Friend SleeveHemShape As Integer

		Friend SleeveGodetStyle As Integer
		Friend SleevePleat As Integer
		Friend SleeveSeam As Integer
		Friend RaglanStyle As Integer
		Friend ArmholeType As Integer
		Friend PeplumStyle As Integer

		Friend KimonoStyle As Integer
		Friend DartStyle As Integer

		Friend SkirtWrapShape As Integer
		Friend MidriffStyle As Integer
		Friend CbBackStyle As Integer
		Friend Styleline As Integer
		Friend InsetPleats As Integer
		Friend NumGores As Integer
		Friend NumTiers As Integer
		Friend SkirtFlounce As Integer
		Friend StrapStyle As Integer
		Friend CasingStyle As Integer
		Friend WaistFit As Integer
		Friend HemlineSweep As Integer
		Friend HemlineTreatment As Integer

		Friend FHemShape As Integer
		Friend GodetStyle As Integer
		Friend FWaistPleats As Boolean
		Friend BWaistPleats As Boolean
		Friend BeltedFront As Boolean
		Friend BeltedBack As Boolean
		Friend CFBoxPleat As Boolean
		Friend CbBoxPleat As Boolean
		Friend SideBoxPleat As Boolean
		Friend FKickPleat As Boolean
		Friend BKickPleat As Boolean
		Friend BeltLoops As Boolean
		Friend SkortPanel As Boolean

		Friend LPocket As Integer
		Friend Pocket1 As Integer
		Friend Pocket2 As Integer
		Friend Pocket3 As Integer
		Friend Pocket4 As Integer
		Friend Pocket5 As Integer
		Friend Pocket6 As Integer
		Friend Pocket7 As Integer
		Friend Pocket8 As Integer	' only 8 pockets are considered (jacket.)

		Friend TrainStyle As Integer
		Friend TrainWaist As Integer
		Friend TrainHemline As Integer

		Friend NumButtons As Integer
		Friend NumPleats As Integer

		'These are the pant layout heading settings
		Friend CrotchCut As Integer
		Friend LegCut As Integer
		Friend WildCut As Boolean
		Friend PantsHemline As Integer
		Friend LeotardLegStyle As Integer
		Friend Silhouette As Integer

		Friend SkirtLenOption As Integer
		Friend SheathLenOption As Integer
		Friend PantLenOption As Integer

		Friend SleeveLenOption As Integer
		Friend CorsetTabs As Integer

		Friend FDartShape As Integer
		Friend BDartShape As Integer

		Friend DolmanSleeveStyle As Integer

		Friend LacingAdj As Boolean
		Friend ShortDesc As String

		Friend InsetPanel As Integer
		Friend Ruching As Boolean

		Friend GloveStyle As Integer
		Friend Casing As Boolean

		'Bra Information
		Friend LappedShoulder As Boolean
		Friend Footies As Boolean
		Friend SnapCrotch As Boolean
		Friend NursingStyle As Boolean
		Friend BraCupCut As Integer
		Friend NumCupSeams As Integer
		Friend LowerBraBand As Integer
		Friend Mastectomy As Boolean
		Friend BraClosure As Integer
		Friend BraCupShape As Integer
		Friend UCupStyle As Integer
		Friend BraBackStyle As Integer

		Friend CrotchPanel As Boolean

		Friend PantyStyle As Integer
		Friend LeotardStyle As Integer

		Friend FClosureStyle As Boolean
		Friend BClosureStyle As Boolean

		Friend SeatedFigure As Boolean
		Friend PanelStyle As Integer
	End Structure

	''' <summary>
	''' GradeMethod and the CALRAFEN/MGR flags are set independently. Nothing here forces the flags to
	''' agree with GradeMethod.
	''' </summary>
	Friend Structure NewStyle
		'Style Desc
		Friend StyleNum As String
		Friend StyleName As String
		Friend ClientName As String
		Friend StyleType As Integer
		Friend Season As String
		''' <summary>
		''' sGarmentType and iGarmentType hold the garment type as text and as a number in separate
		''' fields. Neither is updated from the other.
		''' </summary>
		Friend sGarmentType As String
		Friend iGarmentType As Integer
		Friend SizeRange As String
		Friend Description As String
		''' <summary>
		''' DateCreated is a String, so comparing or sorting by it compares text rather than dates.
		''' </summary>
		Friend DateCreated As String
		Friend StyleActive As Boolean

		'Grade
		Friend GradeMethod As Integer
		Friend CALRAFENGradeMethod As Boolean
		Friend MGRGradeMethod As Boolean
		Friend CALRAFENGradingDone As Boolean
		Friend MGRGradingDone As Boolean
		Friend CALRAFENTableName As String
		Friend MGRTableName As String

		'Pattern Layout
		Friend MTFDone As Boolean
		Friend LayoutSaved As Boolean

		'Reports
		Friend PatternSheet As Boolean
		Friend SpecSheet As Boolean
		Friend SewingSpecSheet As Boolean
		Friend CostSheet As Boolean
		Friend Schedule As Boolean
		Friend Sketch As String
		Friend TechDrawing As String
		Friend Colors As String
		Friend ColorPaletteName As String
		Friend Notes As String

		Friend Upgraded As Boolean

	End Structure

	''' <summary>
	''' Describes a style's pattern pieces in two forms: per-piece arrays such as PieceNames and
	''' single strings such as sPieceNames. Nothing here splits the strings into the arrays or joins
	''' the arrays back, so the two forms can differ unless the writer updates both. NumPieces is
	''' not checked against any array length.
	''' </summary>
	Friend Structure NewPattern
		Friend StyleNum As String
		Friend NumPieces As Integer
		Friend PieceNames() As String
		Friend PieceTypes() As String
		Friend BodySide() As String
		''' <summary>
		''' TagsDone and RulesDone are Integers rather than Booleans, so they can hold more than two
		''' values.
		''' </summary>
		Friend TagsDone As Integer
		Friend RulesDone As Integer
		Friend NumDarts() As String
		Friend CenterDart() As String
		Friend NeckDart() As String
		Friend ShoulderDart() As String
		Friend ArmscyeDart() As String
		Friend SideDart() As String
		Friend AboveWaistDart() As String
		Friend BelowWaistDart() As String

		Friend sPieceNames As String
		Friend sPieceTypes As String
		Friend sBodySide As String
		Friend sNumDarts As String
		Friend sCenterDart As String
		Friend sNeckDart As String
		Friend sShoulderDart As String
		Friend sArmscyeDart As String
		Friend sSideDart As String
		Friend sAboveWaistDart As String
		Friend sBelowWaistDart As String

	End Structure
	''' <summary>
	''' Holds two independent counts: Count beside Templates and SpecDescCount beside SpecDesc. Both
	''' arrays start as Nothing, and neither count is checked against its array.
	''' </summary>
	Friend Structure NewSpecTemplate
		Friend Name As String
		Friend Type As Integer
		Friend Count As Integer
		Friend Templates() As String
		Friend SpecDesc() As String
		Friend SpecDescCount As Integer
		Friend EditFlag As Boolean

	End Structure
	Friend Structure NewSpecTable
		Friend Name As String	'Name of Table
		Friend Type As Integer	'Measurements, POMS, Garment, Sewing...
		Friend BaseSize As String	'Name of base size
		''' <summary>
		''' iBaseSize is a plain index into Sizes. Nothing checks it against SizeCount, or checks
		''' that Sizes(iBaseSize) equals BaseSize.
		''' </summary>
		Friend iBaseSize As Integer
		Friend SizeCount As Integer	' number of sizes including BaseSize
		Friend Sizes() As String	' Entire size array
		Friend Image1 As String
		Friend Image2 As String
		Friend Image3 As String
		Friend Comments As String
		Friend EditFlag As Boolean
	End Structure


	''' <summary>
	''' Holds one style's material list as six String arrays, with Count stored apart. Quantity is
	''' text, so totals need the values parsed first.
	''' </summary>
	Friend Structure NewStyleMaterials
		Friend StyleNum As String
		Friend Count As Integer
		Friend Codes() As String
		Friend Quantity() As String
		Friend Type() As String
		Friend Names() As String
		Friend Units() As String
		Friend Group() As String

	End Structure
	''' <summary>
	''' Holds a style's costing sheet. The labour entries come in pairs numbered 0 and 1 for each
	''' step, kept as separate Double fields rather than arrays.
	''' </summary>
	Friend Structure NewStyleCost
		Friend Name As String
		Friend Comments As String
		Friend EditFlag As Boolean
		' Construction Time Labor
		Friend Patterns0 As Double
		Friend Patterns1 As Double
		Friend Fitting0 As Double
		Friend Fitting1 As Double
		Friend Sample0 As Double
		Friend Sample1 As Double
		Friend Fabric0 As Double
		Friend Fabric1 As Double
		Friend Layout0 As Double
		Friend Layout1 As Double
		Friend Cutting0 As Double
		Friend Cutting1 As Double
		Friend Sewing0 As Double
		Friend Sewing1 As Double
		Friend Finishing0 As Double
		Friend Finishing1 As Double
		Friend MaterialsCost As Double	'Total Material Cost
		Friend ILabor As Double	'Indirect Labor
		Friend DLabor As Double	'Direct Labor
		Friend ICosts As Double	'Indirect Supply/Lab Fees
		Friend TotalMfgCost As Double	'Total Manufacturing Cost = TMC x 1.10 = TSP or MSRP
		Friend Margin As Double
		Friend WholesalePrice As Double	'Total Wholesale Price (TSP, MSRP) = M dev(TMC x 1.1)

		' Materials

		'SubTotal = Price * Length * Units
		' Totals on sheet

		Friend MaterialCount As Integer
		''' <summary>
		''' The material rows are six String arrays with MaterialCount stored separately. Price,
		''' quantity and subtotal are text, so arithmetic on them needs parsing, for example
		''' CDbl("2.50") * CDbl("3") gives 7.5. CDbl reads text with the current culture's decimal
		''' separator, so the stored text must follow it.
		''' </summary>
		Friend MaterialGroup() As String
		Friend MaterialName() As String
		Friend MaterialQuantity() As String
		Friend MaterialUnits() As String
		Friend MaterialPrice() As String
		Friend MaterialSubTotal() As String
		' Costing Sheet

		Friend Image1 As String
		Friend Image2 As String
		Friend Image3 As String

	End Structure
	''' <summary>
	''' Describes a size range. Sizes and Colors start as Nothing, and SizeCount and iBaseSize are
	''' separate integers. Nothing guarantees that Sizes and Colors have SizeCount elements or that
	''' iBaseSize points at BaseSizeName.
	''' </summary>
	Friend Structure NewSizeRange
		Friend SizeRangeName As String	' name of size range
		Friend BaseSizeName As String	' name of basesize
		Friend iBaseSize As Integer	' number of base size in sizes list
		Friend Sizes() As String
		Friend Colors() As System.Drawing.Color
		Friend SizeCount As Integer	' number of sizes in array
	End Structure

	''' <summary>
	''' Five arrays with no count field. Their sizes come only from the arrays themselves, and they
	''' may be sized differently from one another.
	''' </summary>
	Friend Structure NewSchedule
		Friend Target() As String	'for a record of Target Start Date, Milestone, Update Date
		Friend Actual() As String	'for a record of Actual Start Date, Milestone, Update Date
		Friend By() As String	'for a record of Update Date, Milestone
		Friend Milestone() As String	'for a record of Milestone, Target Start, Update Date as activities
		Friend UseDate() As Boolean	'controls whether task is active or not
	End Structure

	'*******************************************************************
	'*    Para Draw Objects Properties are stored in this structure
	'*******************************************************************
	Friend Structure NewObjectSetting
		''' <summary>
		''' One drawing-object setting. Layer, Style, Width and Type start at 0, and Color starts as
		''' Color.Empty until assigned.
		''' </summary>
		Friend Layer As Integer
		Friend Color As System.Drawing.Color
		Friend Style As Integer
		Friend Width As Integer
		Friend Type As Integer
	End Structure
	'*******************************************************************
	'*     Color Palettes
	'*******************************************************************
	Friend Structure NewColor
		Friend Name As String
		''' <summary>
		''' NumColors is stored apart from the Color, ColorCode and ColorName arrays, which start as
		''' Nothing. A loop bounded by NumColors needs each array it reads to be at least that long.
		''' </summary>
		Friend NumColors As Integer
		Friend Color() As System.Drawing.Color
		Friend ColorCode() As String
		Friend ColorName() As String

	End Structure

	''' <summary>
	''' A contact record held entirely as Strings except ChartActive, a Boolean that starts False.
	''' </summary>
	Friend Structure NewClient
		Friend DateEntered As String
		Friend CompanyName As String
		Friend FirstName As String
		Friend LastName As String
		Friend Title As String
		Friend Address1 As String
		Friend Address2 As String
		Friend City As String
		Friend Zip As String
		Friend State As String
		Friend Country As String
		Friend Telephone As String
		Friend Fax As String
		Friend Email As String
		Friend URL As String
		Friend Notes As String
		Friend Photo As String
		Friend ChartActive As Boolean

	End Structure

	''' <summary>
	''' Describes one material. Its sizes, weight, price and quantities are Doubles. DatePurchased
	''' is a Date, a value type, so assigning Nothing to it yields the type's minimum value rather
	''' than a null.
	''' </summary>
	Friend Structure NewMaterial
		Friend Active As Boolean
		'Material Settings
		Friend Type As String
		Friend Code As String
		Friend Name As String
		Friend Group As String
		Friend Construction As String
		Friend Description As String
		Friend Colors As String
		Friend Fibers As String
		Friend Width As Double
		Friend Weight As Double	'Weight of material in ounces or grams
		Friend TopSelvage As Double
		Friend BottomSelvage As Double
		Friend Direction As String
		Friend SpreadType As String
		Friend Length As Double
		Friend Size As Double
		Friend ColorName As String
		Friend ShowStripePlaid As Boolean
		Friend StripePlaidName As String

		'Image of material texture
		Friend ImageName As String
		' Tracking
		Friend VendorName As String
		Friend Price As Double
		Friend Quantity As Double
		Friend QuantityLeft As Double
		Friend Units As String
		Friend DatePurchased As Date

	End Structure
	''' <summary>
	''' A vendor record where every field is a String except VendorActive, a Boolean that starts
	''' False.
	''' </summary>
	Friend Structure NewVendor
		Friend DateEntered As String
		Friend AccountNum As String
		Friend VendorName As String
		Friend ContactName As String
		Friend Address1 As String
		Friend Address2 As String
		Friend City As String
		Friend Zip As String
		Friend State As String
		Friend Country As String
		Friend Telephone As String
		Friend Fax As String
		Friend Email As String
		Friend URL As String
		'Business Tax ID
		Friend TaxID As String
		Friend Terms As String
		Friend Notes As String
		Friend VendorActive As Boolean
	End Structure
	''' <summary>
	''' Each of the eight sizes from Height through OpenWidth has a Boolean of the same name
	''' prefixed with b, but HandleLength has no such flag. The flags are plain fields, so nothing
	''' here ties a flag to whether its size was set.
	''' </summary>
	Friend Structure NewAccessorySetting
		Friend Height As Double
		Friend Length As Double
		Friend Width As Double
		Friend Diameter As Double
		Friend Depth As Double
		Friend Circum As Double
		Friend OpenHeight As Double
		Friend OpenWidth As Double
		Friend bHeight As Boolean
		Friend bLength As Boolean
		Friend bWidth As Boolean
		Friend bDiameter As Boolean
		Friend bDepth As Boolean
		Friend bCircum As Boolean
		Friend bOpenHeight As Boolean
		Friend bOpenWidth As Boolean
		Friend HandleLength As Double
	End Structure

	''' <summary>
	''' The fields are declared Public, but the structure and the module are Friend, so the fields
	''' are reachable only within the assembly, like the Friend fields elsewhere.
	''' </summary>
	Friend Structure NewCompanyInfo
		Public Name As String
		Public Contact As String
		Public Address1 As String
		Public Address2 As String
		Public City As String
		Public State As String
		Public ZipCode As String
		Public Country As String
		Public Website As String
		Public Phone As String
		Public Fax As String
		Public Email As String
		Public Logo As String
	End Structure
	''' <summary>
	''' RotateAngle, HorzScale, VertScale and MaxTilt are Integers and hold whole numbers only,
	''' while MoveIncrement is the one Double. Every Allow flag starts False.
	''' </summary>
	Friend Structure NewConstraint
		Friend AllowCopy As Boolean
		Friend AllowFlip As Boolean
		Friend AllowHFlip As Boolean
		Friend AllowVFlip As Boolean
		Friend AllowRotate As Boolean
		Friend RotateAngle As Integer
		Friend AllowScale As Boolean
		Friend HorzScale As Integer
		Friend VertScale As Integer
		Friend AllowTilt As Boolean
		Friend MaxTilt As Integer
		Friend AllowMirror As Boolean
		Friend AllowMove As Boolean
		Friend MoveIncrement As Double
	End Structure


	'Measurement
	Friend udtMeas As New Measures
	''' <summary>
	''' Each module-level variable holds a full structure value from the start, since structures are
	''' value types, so the New on udtMeas has the same result as the plain declarations. Only the
	''' String and array members inside them start as Nothing.
	''' </summary>
	Friend udtGlobal As NewGlobalSetting
	Friend udtSizeRange As NewSizeRange
	''' <summary>
	''' Assigning udtStyle to a local variable copies it, so changes made to the copy do not reach
	''' this field. Edit the field directly, or assign the copy back.
	''' </summary>
	Friend udtStyle As NewStyle
	''' <summary>
	''' Copying udtPatterns copies the array references, not the arrays. Once PieceNames is sized,
	''' Dim p = udtPatterns followed by p.PieceNames(0) = "X" also changes
	''' udtPatterns.PieceNames(0), while p.NumPieces = 5 leaves udtPatterns.NumPieces unchanged.
	''' </summary>
	Friend udtPatterns As NewPattern
	Friend udtClient As NewClient
	Friend udtCompany As NewCompanyInfo
	Friend udtRuleTable As NewRuleTable
	Friend udtStripe As NewStripePlaid
	Friend udtVendor As NewVendor
	Friend udtMaterialSheet As NewStyleMaterials
	Friend udtMaterial As NewMaterial
	Friend udtSpecTemplate As NewSpecTemplate
	Friend udtSpecSheet As NewSpecTable
	Friend udtCosting As NewStyleCost
	Friend udtLayout As NewLayout
	Friend udtColor As NewColor
	Friend udtStyleSchedule As NewSchedule
	Friend udtDisplay As NewDisplayRes
	Friend udtOptionalChart As NewOptionalChart
	Friend udtText As NewTextSetting
	Friend udtPrint As NewPrintSettings
	Friend udtPrintInfo As NewPrintInfo
	Friend udtConstraint As NewConstraint
	''' <summary>
	''' objCameo keeps a width and colour for each line category, while Obj below keeps a single
	''' layer, style, width and colour.
	''' </summary>
	Friend objCameo As NewCameoObjectSettings
	Friend Obj As NewObjectSetting
	Friend udtReportData As NewReportData
	Friend udtLibStyle As NewLibStyle
	''' <summary>
	''' udtLibSetting and udtDefault are different types with many matching field names, so settings
	''' move between them one field at a time.
	''' </summary>
	Friend udtLibSetting As NewStyleSetting
	''' <summary>
	''' udtLibStyleText holds Strings under names that are Integers in udtLibStyle, so filling one
	''' from the other needs a conversion for each field.
	''' </summary>
	Friend udtLibStyleText As NewStyleText
	Friend udtAccess As NewAccessorySetting
	Friend udtDefault As Defaults

End Module
