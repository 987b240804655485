''' <summary>
''' Declares the program's shared mutable state: one module-level variable for each settings group,
''' holding measurements, style options, drawing-object, text, print, display and contact data. All
''' the variables are Friend at module scope, so any code in the same assembly can read and assign
''' them directly. Nothing here locks them or raises a notification when they change, so a value
''' written by one form is simply what the next reader sees. Every type here is a Structure, which
''' is a value type, so assigning one to another variable or passing it ByVal copies every field,
''' and edits to that copy never reach the shared variable. Until something assigns them, fields
''' hold their type defaults: 0, False, Nothing for String and array fields, and Color.Empty for
''' Color fields.
''' </summary>
Module modStructures
    ''' <summary>
    ''' One shared copy of the session, unit, license and window-placement values. Changing a field
    ''' through udtGlobal.X updates the shared copy in place. Reading udtGlobal into a local
    ''' variable first gives a detached copy instead.
    ''' </summary>
    Friend udtGlobal As NewGlobalSetting
    Friend udtPrint As NewPrintSettings
    Friend udtStyle As NewStyle
    Friend udtStyleText As NewStyleText
    Friend udtText As NewTextSetting
    Friend udtDisplay As NewDisplayRes
    ''' <summary>
    ''' TempObj and Obj have the same field names and types, but they are different structure types.
    ''' One cannot be assigned to the other directly, so moving values between them means copying
    ''' Layer, Color, Style, Width and Type one at a time.
    ''' </summary>
    Friend TempObj As NewTempObjectSetting
    Friend Obj As NewObjectSetting
    Friend udtLength As NewLength
    Friend udtModules As NewInstalledModules
    Friend udtShow As NewShowSettings
    Friend udtImagePath As NewImagePath
    Friend udtCount As NewStyleCount
    ''' <summary>
    ''' SelFilter has the same five fields as Obj plus Kind, and is likewise a separate type that
    ''' must be filled field by field.
    ''' </summary>
    Friend SelFilter As NewSelectionFilter
    Friend objCameo As NewCameoObjectSettings
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos
    Friend udtClient As NewClient
    Friend udtCompany As NewCompanyInfo
    ''' <summary>
    ''' For a Structure, New only runs the implicit parameterless initialization. udtMeas therefore
    ''' starts as the same all-default value it would have without New, and its ChartName array is
    ''' still Nothing.
    ''' </summary>
    Friend udtMeas As New Measures
    Friend udtOptionalChart As NewOptionalChart

    ''' <summary>
    ''' Holds one set of body measurements together with chart bookkeeping: date, notes, active
    ''' flag, units, chart type, body side and three photo paths. Lengths and circumferences are
    ''' Double, while cup size and age are kept as text.
    ''' </summary>
    Friend Structure Measures
        ''' <summary>
        ''' Array field, so it is Nothing until ReDim or an assignment gives it storage, and
        ''' indexing it before then throws. Copying a Measures value copies only the array
        ''' reference, so the original and the copy then share the same elements.
        ''' </summary>
        Friend ChartName() As String
        Friend ChestCir As Double
        Friend Cb As Double
        Friend BWidth As Double
        Friend NeckCir As Double
        Friend WaistCir As Double
        Friend HipCir As Double
        Friend CrotchLength As Double
        Friend Height As Double
        ''' <summary>
        ''' Kept as String rather than a number, so no numeric range is enforced here, and
        ''' arithmetic or numeric comparison needs an explicit conversion first.
        ''' </summary>
        Friend BraCupSize As String
        Friend Bicep As Double
        Friend ShWrist As Double
        ''' <summary>
        ''' Age is also a String, so any text can be stored and nothing here checks it.
        ''' </summary>
        Friend Age As String
        ''' <summary>
        ''' Separate from NewOptionalChart.UnderBust. The two are independent fields, and writing
        ''' one does not change the other.
        ''' </summary>
        Friend UnderBust As Double
        Friend BustRadius As Double
        Friend BustDepth As Double
        Friend BustPoint As Double
        Friend BraBustPt As Double
        Friend BraBustCir As Double
        Friend BustCurve As Double
        Friend BustMound As Double
        Friend Cf As Double
        Friend FWidth As Double
        Friend ShLth As Double
        Friend FSlope As Double
        Friend BSlope As Double
        ''' <summary>
        ''' SeatedFigure defaults to False on a fresh value.
        ''' </summary>
        Friend SeatedFigure As Boolean
        Friend DateEntered As String
        Friend Notes As String
        ''' <summary>
        ''' ChartActive also defaults to False, so a Measures value that was never filled in reads
        ''' as inactive.
        ''' </summary>
        Friend ChartActive As Boolean
        ''' <summary>
        ''' An Integer code stored per chart, independent of udtGlobal.iUnits. Nothing in this
        ''' structure keeps the two in step.
        ''' </summary>
        Friend Units As Integer
        Friend ChartType As Integer
        Friend BodySide As Integer
        ''' <summary>
        ''' Photo1 through Photo3 are plain String paths. Unassigned ones are Nothing, so calling an
        ''' instance method such as Trim on them throws NullReferenceException.
        ''' </summary>
        Friend Photo1 As String
        Friend Photo2 As String
        Friend Photo3 As String
    End Structure

    ''' <summary>
    ''' Line appearance settings grouped by two-letter prefix. Each prefix carries a Width, a Color
    ''' and usually a Style, and fields are reached by name, so the order they are declared in does
    ''' not matter to callers.
    ''' </summary>
    Friend Structure NewCameoObjectSettings
        Friend CEStyle As Integer
        Friend CEWidth As Integer
        Friend CEColor As Color
        Friend SEStyle As Integer
        Friend SEWidth As Integer
        Friend SEColor As Color
        Friend COStyle As Integer
        Friend COWidth As Integer
        Friend COColor As Color
        Friend IEStyle As Integer
        Friend IEWidth As Integer
        Friend IEColor As Color
        Friend GEStyle As Integer
        Friend GEWidth As Integer
        Friend GEColor As Color
        Friend GRStyle As Integer
        Friend GRWidth As Integer
        Friend GRColor As Color
        Friend STStyle As Integer
        Friend STWidth As Integer
        Friend STColor As Color
        Friend PLStyle As Integer
        Friend PLWidth As Integer
        Friend PLColor As Color
        ''' <summary>
        ''' DE and FE declare Width before Style, unlike the groups above. Access by name is
        ''' unaffected by this.
        ''' </summary>
        Friend DEWidth As Integer
        Friend DEStyle As Integer
        Friend DEColor As Color
        Friend FEWidth As Integer
        Friend FEStyle As Integer
        Friend FEColor As Color
        ''' <summary>
        ''' The NE, DH and SY groups have only Width and Color and no Style field, so code that
        ''' loops over every group cannot assume all three members exist.
        ''' </summary>
        Friend NEWidth As Integer
        Friend NEColor As Color
        Friend DHWidth As Integer
        Friend DHColor As Color
        Friend SYWidth As Integer
        Friend SYColor As Color
    End Structure

    ''' <summary>
    ''' Contact record for a client. Every field except ChartActive is a String that starts as
    ''' Nothing, so instance calls on a field that was never assigned throw.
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
        ''' <summary>
        ''' Single photo path, unlike the three photo fields in Measures.
        ''' </summary>
        Friend Photo As String
        Friend ChartActive As Boolean
    End Structure

    ''' <summary>
    ''' Company contact details plus a Logo string. Like NewClient, all its strings start as
    ''' Nothing.
    ''' </summary>
    Friend Structure NewCompanyInfo
        Friend Name As String
        Friend Contact As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend State As String
        Friend ZipCode As String
        Friend Country As String
        Friend Website As String
        Friend Phone As String
        Friend Fax As String
        Friend Email As String
        Friend Logo As String
    End Structure

    ''' <summary>
    ''' Independent Boolean flags, one per area. All is a separate flag in its own right; nothing
    ''' here sets or clears the others when All changes, or derives All from them.
    ''' </summary>
    Friend Structure NewContents
        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean
    End Structure

    ''' <summary>
    ''' Width and Height are whole numbers only, and both are 0 until assigned.
    ''' </summary>
    Friend Structure NewDisplayRes
        Friend Width As Integer
        Friend Height As Integer
    End Structure

    ''' <summary>
    ''' Session-wide settings, including program identity, units, license, recent paths, open flags
    ''' and the saved positions of several forms.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Friend Program As String
        Friend ProgramTitle As String
        Friend SkinName As String
        Friend Language As String
        Friend LastUpdate As String
        Friend ProgramFlag As Integer
        Friend CurrPath As String
        Friend FileExt As String
        Friend Name As String
        Friend Telephone As String
        Friend Email As String
        ''' <summary>
        ''' ComputerID and LicenseID are Integer, while LicensePW and SessionCode are String. No
        ''' field here is derived from another.
        ''' </summary>
        Friend ComputerID As Integer
        Friend LicenseID As Integer
        Friend LicensePW As String
        Friend SessionCode As String
        ''' <summary>
        ''' The unit setting is spread over five separate fields: iUnits, dUnits, sYdUnits, sUnits
        ''' and sUnitsAbr. None is computed from the others, so code that changes units has to write
        ''' all of them to keep them consistent.
        ''' </summary>
        Friend iUnits As Integer
        Friend dUnits As Double
        Friend sYdUnits As String
        Friend sUnits As String
        Friend sUnitsAbr As String
        Friend WindowState As Integer
        Friend LastOpenPath As String
        Friend LastSavePath As String
        Friend BodyType As Integer
        Friend OpenPDS As Boolean
        Friend OpenFront As Boolean
        Friend OpenBack As Boolean
        Friend ModuleType As Integer
        Friend CameoModule As Integer
        Friend HelpExpand As Boolean
        ''' <summary>
        ''' RoundUnits is an Integer with no range check here.
        ''' </summary>
        Friend RoundUnits As Integer
        Friend OpenFileName As String
        Friend LaunchInstance As Boolean
        ''' <summary>
        ''' Offset is a Double and defaults to 0.0.
        ''' </summary>
        Friend Offset As Double
        Friend OptionalDataFlag As Boolean
        ''' <summary>
        ''' Main-form size and position are stored twice, as separate Integer fields and as
        ''' Size/Point values. Writing formMainX does not update formMainPt, and the reverse is also
        ''' true.
        ''' </summary>
        Friend formMainWidth As Integer
        Friend formMainHeight As Integer
        Friend formMainSize As Size
        Friend formMainX As Integer
        Friend formMainY As Integer
        Friend formMainPt As Drawing.Point
        ''' <summary>
        ''' The same dual storage applies to the docker, help and text forms. Each Point field
        ''' defaults to (0,0), and each Size field defaults to 0 by 0.
        ''' </summary>
        Friend formDockerPt As Drawing.Point
        Friend formDockerX As Integer
        Friend formDockerY As Integer
        Friend formHelpWidth As Integer
        Friend formHelpHeight As Integer
        Friend formHelpSize As Size
        Friend formHelpX As Integer
        Friend formHelpY As Integer
        Friend formHelpPt As Drawing.Point
        Friend formTextX As Integer
        Friend formTextY As Integer
        Friend formTextPt As Drawing.Point
        Friend ResetPEToolbar As Boolean
        Friend TouchMode As Boolean
    End Structure

    ''' <summary>
    ''' Folder or file path strings for each image category, each Nothing until assigned.
    ''' </summary>
    Friend Structure NewImagePath
        Friend Settings As String
        Friend GuideSheets As String
        Friend ChartPhotos As String
        Friend WildStyle As String
        Friend Layouts As String
        Friend Temp As String
        Friend Measurements As String
    End Structure

    ''' <summary>
    ''' One Boolean per installed module, all False on a fresh value.
    ''' </summary>
    Friend Structure NewInstalledModules
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend VELROVEX As Boolean
        Friend CYVERA As Boolean
        Friend VELSANIA As Boolean
        Friend BLB As Boolean
        Friend FENTEVEX As Boolean
    End Structure

    ''' <summary>
    ''' Same pattern as NewContents, but the field set differs: this one adds Projects and Printing
    ''' and has no Meas or Print. The two structures therefore cannot be mapped one-to-one by name.
    ''' </summary>
    Friend Structure NewLearning
        Friend All As Boolean
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend Specs As Boolean
        Friend Libraries As Boolean
        Friend Projects As Boolean
        Friend Printing As Boolean
    End Structure

    ''' <summary>
    ''' Ten numbered lengths and two widths kept as fixed fields rather than an array. Code that
    ''' visits them all has to name each one.
    ''' </summary>
    Friend Structure NewLength
        Friend Length1 As Double
        Friend Length2 As Double
        Friend Length3 As Double
        Friend Length4 As Double
        Friend Length5 As Double
        Friend Length6 As Double
        Friend Length7 As Double
        Friend Length8 As Double
        Friend Length9 As Double
        Friend Length10 As Double
        Friend Width1 As Double
        Friend Width2 As Double
    End Structure

    ''' <summary>
    ''' Layer, Style and Type are untyped Integer codes, and any Integer value can be stored without
    ''' validation here.
    ''' </summary>
    Friend Structure NewObjectSetting
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    ''' <summary>
    ''' Mixes Integer and Double fields. ShortLength, KneeLength, FloorLength, InseamLength,
    ''' KneeDepth and SideseamFloor keep whole numbers only. Where implicit conversion is allowed, a
    ''' Double assigned to one of them is rounded half-to-even, so 12.5 stores 12 and 13.5 stores
    ''' 14.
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
        Friend SideseamFloor As Integer
        Friend HighHipCir As Double
        ''' <summary>
        ''' Meas1 through Meas10 pair by their number with MeasText1 through MeasText10 and
        ''' DMeasText1 through DMeasText10, so index n in one set belongs with index n in the other
        ''' two. Nothing here enforces that pairing.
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
        ''' <summary>
        ''' Text fields start as Nothing rather than empty text.
        ''' </summary>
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
    ''' Members declared with Dim inside a Structure are Public. They are still only reachable where
    ''' the Friend type itself is visible.
    ''' </summary>
    Friend Structure NewPrintSettings
        Dim PrintScale As Integer
        Dim AllToBlack As Boolean
        Dim LineWidth As Integer
        Dim PrintScaleOn As Boolean
        Dim TileSelectOn As Boolean
        Dim PieceSelectOn As Boolean
        ''' <summary>
        ''' PrintMarkStyle is a Short, so values wider than 16 bits do not fit. An overflowing
        ''' assignment throws OverflowException unless integer overflow checks are disabled.
        ''' </summary>
        Dim PrintMarkStyle As Short
        Dim PrintSetup As Boolean
        Dim PrintMarks As Boolean
    End Structure

    ''' <summary>
    ''' Kind is the only field not also found in NewObjectSetting and NewTempObjectSetting.
    ''' </summary>
    Friend Structure NewSelectionFilter
        Friend Kind As Integer
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    ''' <summary>
    ''' Display toggles, all False until set.
    ''' </summary>
    Friend Structure NewShowSettings
        Friend ShowUpdate As Boolean
        Friend ShowHelp As Boolean
        Friend ShowAllClients As Boolean
        Friend ShowMovies As Boolean
        Friend ShowAllCharts As Boolean
        Friend ShowAllStyles As Boolean
    End Structure

    ''' <summary>
    ''' The full style record. Most option fields are Integer codes with no range check here, and
    ''' the Boolean fields are yes/no switches that default to False.
    ''' </summary>
    Friend Structure NewStyle
        Friend StyleName As String                  'Style name 
        Friend DateEntered As String                'Date entered (mm/dd/yy) 
        Friend GarmentType As Integer               'Special case Chart is AA plus next 4 digits 
        Friend StyleActive As Boolean               'Style is still active or dropped 
        Friend Description As String                'Full description of style specs 
        Friend ShortDesc As String                  'Short Description 
        Friend WildStyle As Boolean                 'Yes-No
        Friend LayoutSaved As Boolean               'Layout was saved with this style
        Friend Program As String                    'Name of program created with B2, B3, etc.
        Friend Notes As String                      'User Notes
        Friend FrontView As String                  'Pathname to Front View Image (bmp)
        Friend SideView As String                   'Pathname to Side View Image (bmp)
        Friend BackView As String                   'Pathname to Back View Image (bmp)
        ''' <summary>
        ''' UStyle and LStyle are Integer codes here but Boolean in NewStyleCount and String in
        ''' NewStyleText. The three structures keep parallel views of the same option under matching
        ''' or near-matching names.
        ''' </summary>
        Friend UStyle As Integer                    'Upper Style 
        Friend LStyle As Integer                    'Lower Style 
        Friend ULength As Integer                   'Upper Length 
        Friend LWaist As Integer                    'Lower Waistline 
        Friend FNeckline As Integer                 'Front Neckline 
        Friend BNeckline As Integer                 'Back Neckline 
        Friend UClosure As Integer                  'Upper Closure
        Friend BClosure As Integer                  'Back Closure
        Friend LClosure As Integer                  'Lower Closure
        Friend FDarts As Integer                    'Front Torso Darts 
        Friend BDarts As Integer                    'Back Torso Darts 
        Friend LDarts As Integer                    'Lower Darts 
        ''' <summary>
        ''' These four are counts. They are held separately from the FDarts, BDarts and LDarts style
        ''' codes, and no field here ties a count to its style.
        ''' </summary>
        Friend NumFTorsoDarts As Integer            'Number of Torso Darts in Front Bodice 
        Friend NumBTorsoDarts As Integer            'Number of Torso Darts in Back Bodice 
        Friend NumFWaistDarts As Integer            'Number of Waist Darts in Front Waist 
        Friend NumBWaistDarts As Integer            'Number of Waist Darts in Back Waist
        Friend FWaistStyle As Integer                'Front Waist Style
        Friend BWaistStyle As Integer                'Back Waist Style
        Friend UYoke As Integer                     'Upper Yoke Style
        Friend LYoke As Integer                     'Lower Yoke Style 
        Friend YokeSeam As Integer                  'Yoke Seam Location
        Friend YokeStyle As Integer                 'Yoke Style 
        Friend FYoke As Boolean                     'Front yoke present?
        Friend BYoke As Boolean                     'Back Yoke present?
        Friend CollarStyleLine As Integer           'Collar Styleline
        Friend CollarStyle As Integer               'Collar Style
        Friend CollarRollType As Integer            'Collar Roll Type
        Friend ShawlType As Integer                 'Shawl Type
        Friend NotchShape As Integer                'Notched Collar Shape
        Friend LapelStyle As Integer                'Lapel Style
        Friend LapelShape As Integer                'Lapel Shape
        Friend Lining As Integer                    'Lining
        Friend CollarBand As Boolean                'Collar Band
        Friend SleeveStyle As Integer               'Sleeve Style
        Friend SleeveCuff As Integer                'Sleeve Cuff Style
        Friend SleevePlacket As Integer             'Sleeve Placket Style
        Friend SleeveHemShape As Integer            'Sleeve Hemline Shape
        Friend SleeveGodetStyle As Integer          'Sleeve Godet Style
        Friend SleevePleat As Integer               'Sleeve Pleat Style
        Friend SleeveSeam As Integer                'Sleeve Back Seam Location
        Friend SleeveDetachable As Boolean          'Detachable sleeve        
        Friend RaglanStyle As Integer               'Raglan Style
        Friend ArmholeType As Integer               'Armhole Type
        Friend PeplumStyle As Integer               'Peplum Style
        Friend KimonoStyle As Integer               'Kimono Style
        Friend DartStyle As Integer                 'Dart Style
        Friend SkirtWrapShape As Integer            'Skirt Wrap Shape
        Friend MidriffStyle As Integer              'Midriff Style
        Friend CbBackStyle As Integer               'Center back style
        Friend Styleline As Integer                 'Styleline
        Friend InsetPleats As Integer               'Side Inset Pleats 
        Friend NumGores As Integer                  'Number of gores
        Friend NumTiers As Integer                  'Number of tiers
        Friend SkirtFlounce As Integer              'Skirt Flounce Style
        Friend StrapStyle As Integer                'Style of Straps
        Friend CasingStyle As Integer               'Casing Style    
        Friend WaistFit As Integer                  'Waist Fit Style
        Friend HemlineSweep As Integer              'Hemline Sweep
        Friend HemlineTreatment As Integer          'Hemline Treatment
        Friend HemShape As Integer                  'Hem Shape
        Friend GodetStyle As Integer                'Godet Style
        Friend FWaistPleats As Boolean              'Front Waist Darts -or- Pleats Yes or No       
        Friend BWaistPleats As Boolean              'Back Waist Darts -or- Pleats Yes or No
        Friend BeltedFront As Boolean               'Front Waist Belted Yes or No      
        Friend BeltedBack As Boolean                'Back Waist Belted Yes or No   
        Friend CFBoxPleat As Boolean                'Center Front Center Back Box Pleats Yes or No      
        Friend CbBoxPleat As Boolean                'Center Front or Center Back Box Pleats Yes or No    
        Friend SsBoxPleat As Boolean                'Single Side Box Pleats
        Friend FKickPleat As Boolean                'Kick Pleat centered on front-right-hemline side
        Friend BKickPleat As Boolean                'Kick Pleat centered on back-left-hemline-side
        Friend BeltLoops As Boolean                 'Skirt has belt loops
        Friend SkortPanel As Boolean                'Skort panel 
        Friend LPocket As Integer                   'Lower Front and Back Pocket Style
        ''' <summary>
        ''' Eight fixed pocket fields rather than an array, so code that reads or writes all of them
        ''' must list each one.
        ''' </summary>
        Friend Pocket1 As Integer                   'Pocket Style Overrides
        Friend Pocket2 As Integer
        Friend Pocket3 As Integer
        Friend Pocket4 As Integer
        Friend Pocket5 As Integer
        Friend Pocket6 As Integer
        Friend Pocket7 As Integer
        Friend Pocket8 As Integer
        Friend TrainStyle As Integer                'Train Style
        Friend TrainWaist As Integer                'Train Waist 
        Friend TrainHemline As Integer              'Train Hemline
        Friend NumPleats As Integer                 'Number of Waist Pleats
        Friend CrotchCut As Integer                 'Pants Crotch Cutline
        Friend PantLegStyle As Integer              'Pant Leg Style
        Friend WildCut As Boolean                   'Wildstyle
        Friend PantsHemline As Integer              'Pants Hemline Shape/Style
        Friend LeotardLegStyle As Integer           'Leotard Leg Styles
        Friend Silhouette As Integer                'Dress Silhouette
        Friend TopLenOption As Integer              'Variable Top Length Options
        Friend SkirtLenOption As Integer            'Variable Skirt Length Options
        Friend SheathLenOption As Integer           'Variable Sheath Skirt Length Options
        Friend PantLenOption As Integer             'Variable Pants Length Options
        Friend SleeveLenOption As Integer           'Variable Sleeve Length Options
        Friend CorsetTabs As Integer                'Short Corset Tab Length Options
        Friend FDartShape As Integer                'Front Torso Dart Shape  
        Friend BDartShape As Integer                'Back Torso Dart Shape  
        Friend DolmanSleeveStyle As Integer         'Dolman Sleeve Style
        Friend LacingAdj As Boolean                 'Lacing Adjustment Y-N
        Friend InsetPanel As Integer                'Center Front Inset Panel
        Friend Ruching As Boolean                   'Ruche Gathering Style
        Friend GloveStyle As Integer                'Glove Style
        Friend Casing As Boolean                    'Casing Y-N
        Friend LappedShoulder As Boolean            'Lapped shoulder Y-N
        Friend Footies As Boolean                   'Footie Flag determines & adds footie Length
        Friend SnapCrotch As Boolean
        Friend NursingStyle As Boolean
        ''' <summary>
        ''' BraCupCut, NumCupSeams and LowerBraBand sit alongside the similarly named BraCupSeam,
        ''' BraNumCupSeams and BraLowerBand further down. They are distinct fields, and setting one
        ''' does not change the other.
        ''' </summary>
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
        Friend PanelStyle As Integer
        Friend PantGusset As Boolean
        Friend SleeveGusset As Boolean
        Friend KneePleat As Boolean
        Friend ShoulderPlacket As Boolean
        ''' <summary>
        ''' Second set of bra fields, matched by name in NewStyleCount and NewStyleText.
        ''' </summary>
        Friend BraUpperCupStyle As Integer
        Friend BraCupSeam As Integer
        Friend BraNumCupSeams As Integer
        Friend BraLowerBand As Integer
        Friend BodiceStyle As Integer
    End Structure

    ''' <summary>
    ''' One Boolean per style option, paired by name with NewStyle. Some names differ, such as FNeck
    ''' for FNeckline, Linings for Lining and CollarShawlType for ShawlType, so any mapping between
    ''' the two is written by hand.
    ''' </summary>
    Friend Structure NewStyleCount
        Friend StyleName As String
        Friend GarmentType As Integer
        Friend UStyle As Boolean
        Friend LStyle As Boolean
        Friend ULength As Boolean
        Friend LWaist As Boolean
        Friend FNeck As Boolean
        Friend BNeck As Boolean
        Friend UClosure As Boolean
        Friend LClosure As Boolean
        Friend BClosure As Boolean
        Friend NumFTorsoDarts As Boolean
        Friend NumBTorsoDarts As Boolean
        Friend NumFWaistDarts As Boolean
        Friend NumBWaistDarts As Boolean
        Friend FDarts As Boolean
        Friend BDarts As Boolean
        Friend LDarts As Boolean
        Friend FWaistStyle As Boolean
        Friend BWaistStyle As Boolean
        Friend CollarStyle As Boolean
        Friend CollarStyleline As Boolean
        Friend CollarShawlType As Boolean
        Friend CollarLapelStyle As Boolean
        Friend CollarRollType As Boolean
        Friend CollarBand As Boolean
        Friend SleeveStyle As Boolean
        Friend SleeveSeam As Boolean
        Friend SleeveHemShape As Boolean
        Friend SleevePlacket As Boolean
        Friend SleeveCuff As Boolean
        Friend SleeveGodetStyle As Boolean
        Friend SleevePleat As Boolean
        Friend SleeveDetachable As Boolean
        Friend SleeveGusset As Boolean
        Friend SleeveRaglanStyle As Boolean
        ''' <summary>
        ''' Includes option fields for skirt, sheath, pant and sleeve lengths, but not TopLenOption.
        ''' </summary>
        Friend SkirtLenOption As Boolean
        Friend SheathLenOption As Boolean
        Friend PantLenOption As Boolean
        Friend SleeveLenOption As Boolean
        Friend CbBackStyle As Boolean
        Friend InsetPleats As Boolean
        Friend LPocket As Boolean
        Friend HemlineTreatment As Boolean
        Friend HemlineSweep As Boolean
        Friend HemShape As Boolean
        Friend PantLegStyle As Boolean
        Friend PantsHemline As Boolean
        Friend CrotchCut As Boolean
        Friend WildCut As Boolean
        Friend SkortPanel As Boolean
        Friend TrainStyle As Boolean
        Friend FWaistDartStyle As Boolean
        Friend BWaistDartStyle As Boolean
        Friend BodiceStyle As Boolean
        Friend LeotardLegStyle As Boolean
        Friend Silhouette As Boolean
        Friend ShoulderPlacket As Boolean
        Friend Linings As Boolean
        Friend KimonoStyle As Boolean
        Friend WaistFit As Boolean
        Friend Yoke As Boolean
        ''' <summary>
        ''' BraAccessibility, BraStyleline and BraCorsetTabs have no identically named field in
        ''' NewStyle.
        ''' </summary>
        Friend BraAccessibility As Boolean
        Friend BraCupSeamline As Boolean
        Friend BraNumCupSeams As Boolean
        Friend BraLowerBand As Boolean
        Friend BraClosure As Boolean
        Friend BraCupShape As Boolean
        Friend BraUpperCupStyle As Boolean
        Friend BraBackStyle As Boolean
        Friend BraStrapStyle As Boolean
        Friend BraCorsetTabs As Boolean
        Friend BraStyleline As Boolean
        Friend PantyStyle As Boolean
        Friend LeotardStyle As Boolean
        Friend CrotchPanel As Boolean
        Friend Pleats As Boolean
        Friend DartStyle As Boolean
    End Structure

    ''' <summary>
    ''' Text for each style option, mostly named as in NewStyle. As Strings, all of them start as
    ''' Nothing.
    ''' </summary>
    Friend Structure NewStyleText
        Friend UStyle As String
        Friend LStyle As String
        Friend FNeckline As String
        Friend BNeckline As String
        Friend UClosure As String
        Friend BClosure As String
        Friend LClosure As String
        Friend FDarts As String
        Friend BDarts As String
        ''' <summary>
        ''' Named LWaistline here, while NewStyle uses LWaist, so copying between them by matching
        ''' names misses this pair.
        ''' </summary>
        Friend LWaistline As String
        Friend LDarts As String
        Friend ULength As String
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
        Friend SleeveLenOption As String
        Friend SleeveGodetStyle As String
        Friend SleevePlacket As String
        Friend SleeveHemShape As String
        Friend RaglanStyle As String
        Friend SleevePleat As String
        Friend SleeveSeam As String
        Friend TopLenOption As String
        Friend SkirtLenOption As String
        Friend SheathLenOption As String
        Friend PantLenOption As String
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
        Friend HemShape As String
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
        Friend PantLegStyle As String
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
        ''' <summary>
        ''' StretchFactor, WaistDart, PantyStretch and BraStretch0 through BraStretch4 have no
        ''' counterpart field in NewStyle.
        ''' </summary>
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
        ''' <summary>
        ''' Both LowerBraBand and BraLowerBand are declared, mirroring the two separate fields in
        ''' NewStyle.
        ''' </summary>
        Friend LowerBraBand As String
        Friend BraClosure As String
        Friend BraCupCut As String
        Friend StrapStyle As String
        Friend NumCupSeams As String
        Friend UCupStyle As String
        Friend BraBackStyle As String
        Friend BraCupShape As String
        Friend BodiceStyle As String
        Friend PantyStyle As String
        Friend LeotardStyle As String
        Friend CorsetTabs As String
        Friend InsetPanel As String
        Friend PanelStyle As String
        Friend BraLowerBand As String
        Friend BraCupSeam As String
        Friend BraNumCupSeams As String
        Friend BraUpperCupStyle As String
    End Structure

    ''' <summary>
    ''' Same five fields as NewObjectSetting, but a distinct type, so assignment between the two is
    ''' not allowed.
    ''' </summary>
    Friend Structure NewTempObjectSetting
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    ''' <summary>
    ''' Text drawing settings. Height, angle and dimension text height are Double and default to
    ''' 0.0.
    ''' </summary>
    Friend Structure NewTextSetting
        Friend TextHeight As Double     'Text Height 
        Friend TextAngle As Double      'Text Rotation Angle
        Friend FontName As String       'Text Font Name [hmtext.shx, hmtextb.shx, hmtextbi.shx, hmtexti.shx]
        ''' <summary>
        ''' A Short, so this structure does not reject codes outside the listed set.
        ''' </summary>
        Friend Justify As Short         'Text Justification 15=cc, 16=bc, 17=br, 18=cr, 19=tr, 20=tc, 21=tl, 22=cl, 23=bl
        Friend TextColor As Color       'Text Color 
        Friend DimTextHeight As Double  'Dimension Text Height
        ''' <summary>
        ''' PrintText defaults to False.
        ''' </summary>
        Friend PrintText As Boolean     'Print Text Setting Yes-No
    End Structure

    ''' <summary>
    ''' Same flag set as NewContents plus Projects. Each flag is independent.
    ''' </summary>
    Friend Structure NewVideos
        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend BRITELOR As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean
        Friend Projects As Boolean
    End Structure

    ''' <summary>
    ''' Coordinate pair in Double precision, unlike Drawing.Point, whose X and Y are Integer. A
    ''' fresh value is (0.0, 0.0).
    ''' </summary>
    Friend Structure Point2d
        Public X As Double
        Public Y As Double
    End Structure

End Module
