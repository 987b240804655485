''' <summary>
''' Holds the fixed values the rest of the program compares against: image paths for colored borders
''' in three sizes, and integer codes for ribbon buttons, dialogs, styles, garments, measurements,
''' drawing layers, extended-data tags, object kinds, forms, tools and marker frames. It also holds
''' one changeable marking color. The module has no access modifier, so it defaults to Friend, and
''' even the Public CurrForm enum is reachable only inside the assembly. The groups reuse the same
''' small integers, so a value has meaning only against constants from its own group. For example, 2
''' is at once MsgYes, MsgBoxYesNo, styGraded, gtShirt, lyTurnPoints and XDataGradeRefLine.
''' </summary>
Module modConstants

    'Custom border constants
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    ''' <summary>
    ''' The paths are relative, so they resolve against whatever base the loading code supplies.
    ''' </summary>
    Friend Const sRedBorder As String = "images/grdRed.png"
    Friend Const sGreenBorder As String = "images/grdGreen.png"
    Friend Const sGoldBorder As String = "images/grdGold.png"
    Friend Const sGrayBorder As String = "images/grdGray.png"

    ''' <summary>
    ''' Each color appears in three sets whose file names differ only by having no suffix, "Lg" or
    ''' "XLg".
    ''' </summary>
    Friend Const sBlueBorderLg As String = "images/grdBlueLg.png"
    Friend Const sRedBorderLg As String = "images/grdRedLg.png"
    Friend Const sGreenBorderLg As String = "images/grdGreenLg.png"
    Friend Const sGoldBorderLg As String = "images/grdGoldLg.png"
    Friend Const sGrayBorderLg As String = "images/grdGrayLg.png"

    Friend Const sBlueBorderXLg As String = "images/grdBlueXLg.png"
    Friend Const sRedBorderXLg As String = "images/grdRedXLg.png"
    Friend Const sGreenBorderXLg As String = "images/grdGreenXLg.png"
    Friend Const sGoldBorderXLg As String = "images/grdGoldXLg.png"
    Friend Const sGrayBorderXLg As String = "images/grdGrayXLg.png"

    'Ribbon button constants
    Friend Const remCheckUpdates As Integer = 1
    ''' <summary>
    ''' Ribbon button codes run from 1 to 6 without gaps.
    ''' </summary>
    Friend Const remBackUp As Integer = 2
    Friend Const remTakeMeas As Integer = 3
    Friend Const remSeams As Integer = 4
    Friend Const remPrintMarks As Integer = 5
    Friend Const remPrintPDF As Integer = 6

    'Constants
    Friend Const PI As Double = 3.14159265358979
    ''' <summary>
    ''' PI is a Double literal that stops after 14 decimal places.
    ''' </summary>
    Friend Const Epsilon As Double = 0.005

    'User Forms
    Public Enum CurrForm
        ''' <summary>
        ''' These members have no explicit values, so they number from 0: TagsSetup is 0 and
        ''' EditSetup is 3. This numbering is separate from formTagsSetUp, which is 8 further down.
        ''' </summary>
        TagsSetup
        Charts
        AlterSetup
        EditSetup
    End Enum

    ''' <summary>
    ''' This is a field, not a constant, so it can be changed at run time.
    ''' </summary>
    Friend colMarking As System.Drawing.Color = Drawing.Color.Black

    ''' <summary>
    ''' Untyped constants take the type of their literal, here Integer.
    ''' </summary>
    Friend Const MsgBoxOk = 1
    Friend Const MsgBoxYesNo = 2
    Friend Const MsgBoxYesNoCancel = 3

    ''' <summary>
    ''' These are the codes CustomBox returns, not DialogResult values, where Yes is 6 and No is 7.
    ''' </summary>
    Friend Const MsgYes = 2
    ''' <summary>
    ''' MsgYes and MsgNo reuse the values of MsgBoxYesNo and MsgBoxOk, so a returned answer must be
    ''' compared only with MsgYes and MsgNo, never with the box-style codes.
    ''' </summary>
    Friend Const MsgNo = 1

    ''' <summary>
    ''' Style and figure codes start at 0, while garment types start at 1.
    ''' </summary>
    Friend Const styCustom = 0
    Friend Const styMTF = 1
    Friend Const styGraded = 2

    Friend Const figWomen = 0
    ''' <summary>
    ''' Figure codes, like style codes, run from 0 to 2.
    ''' </summary>
    Friend Const figMen = 1
    Friend Const figChildren = 2

    Friend Const mtfClients = 1
    Friend Const mtfBase = 2

    Friend Const gtBlouse = 1
    ''' <summary>
    ''' Garment type codes run from 1 to 12 without gaps.
    ''' </summary>
    Friend Const gtShirt = 2
    Friend Const gtDress = 3
    Friend Const gtSheath = 4
    Friend Const gtJacket = 5
    Friend Const gtJumpsuit = 6
    Friend Const gtCoverall = 7
    Friend Const gtSkirt = 8
    Friend Const gtPants = 9
    Friend Const gtBodysuit = 10
    Friend Const gtLeotard = 11
    Friend Const gtBra = 12

    'Module tabs
    Friend Const modBasePatterns = 1
    Friend Const modTags = 2
    Friend Const modRules = 3
    Friend Const modNested = 4
    Friend Const modClients = 5
    ''' <summary>
    ''' The module tab codes skip 6, so modLayouts is 7 rather than 6.
    ''' </summary>
    Friend Const modLayouts = 7
    Friend Const modTechDrawing = 8

    'TabMTF module forms
    Friend Const mChest = 1
    ''' <summary>
    ''' Measurement codes run from 1 to 25 without gaps, in the order listed.
    ''' </summary>
    Friend Const mCb = 2
    Friend Const mBWidth = 3
    Friend Const mBSlope = 4
    Friend Const mNeck = 5
    Friend Const mWaist = 6
    Friend Const mHip = 7
    Friend Const mCrotchLength = 8
    Friend Const mShWrist = 9
    Friend Const mBicep = 10
    Friend Const mHeight = 11
    Friend Const mBustDepth = 12
    Friend Const mBustPt = 13
    Friend Const mBraBust = 14
    Friend Const mBraBustPt = 15
    Friend Const mBustMound = 16
    Friend Const mBustCurve = 17
    Friend Const mBustRadius = 18
    Friend Const mBraSize = 19
    Friend Const mCf = 20
    Friend Const mFWidth = 21
    Friend Const mFSlope = 22
    Friend Const mWeight = 23
    Friend Const mSeatedFigure = 24
    Friend Const mAge = 25

    'Layer numbers
    Friend Const lyBoundary = 1
    Friend Const lyTurnPoints = 2
    Friend Const lyCurvePoints = 3
    Friend Const lyNotches = 4
    Friend Const lyGradeRefLine = 5
    Friend Const lyMirrorLine = 6
    Friend Const lyGrainline = 7
    Friend Const lyInternalLine = 8
    Friend Const lyStripeLine = 9
    Friend Const lyPlaidLine = 10
    Friend Const lyInternalCutOut = 11
    ''' <summary>
    ''' No layer uses 12: lyInternalCutOut is 11 and lyDrillHole is 13.
    ''' </summary>
    Friend Const lyDrillHole = 13
    Friend Const lySewLine = 14
    Friend Const lyText = 15
    Friend Const lySymbols = 16
    Friend Const lyBiasGrainline = 17


    Friend Const lyGrid = 18
    Friend Const lyLayoutText = 19
    Friend Const lyLayoutFoldline = 20
    Friend Const lyStyleText = 21
    Friend Const lyDartLeg = 40
    Friend Const lyStripes = 41
    Friend Const lyAlter = 42
    Friend Const lyClient = 43
    Friend Const lyPoint = 44
    Friend Const lyCircle = 45
    Friend Const lyLayouts = 46
    Friend Const lyRules = 47
    Friend Const lySpecs = 48
    Friend Const lyFoldline = 49
    ''' <summary>
    ''' lyTemp, at 100, is listed inside the 40s block but lies above every other layer code here,
    ''' including the notch layers 80 to 83 and the symbol layer 88.
    ''' </summary>
    Friend Const lyTemp = 100

    Friend Const lyTNotch = 80
    Friend Const lyCastleNotch = 81
    Friend Const lyCheckNotch = 82
    Friend Const lyUNotch = 83

    'Symbol layer number
    Friend Const lySymLayer As Long = 88

    'Object Xdata numbers
    Friend Const XDataNotch = 1
    Friend Const XDataGradeRefLine = 2
    Friend Const XDataGrainline = 3
    Friend Const XDataStripeRefLine = 4
    Friend Const XDataPlaidRefLine = 5
    Friend Const XDataDartLeg = 6
    Friend Const XDataMirrorLine = 7
    Friend Const XDataFoldLine = 8
    Friend Const XDataCircles = 9
    Friend Const XDataDrillHoles = 10
    Friend Const XDataButtonHoles = 11
    Friend Const XDataPlaceOnFold = 12
    Friend Const XDataUserSymbol = 13

    ''' <summary>
    ''' XDataRuleText is typed Integer and has the same value, 47, as lyRules, while the other
    ''' extended-data codes run from 1 to 13.
    ''' </summary>
    Friend Const XDataRuleText As Integer = 47

    'Object numbers
    Friend Const objArcs = 8
    ''' <summary>
    ''' The object codes are listed out of numeric order. Sorted, they are 1, 2, 3, 4, 7, 8, 14,
    ''' 102, 103 and 126.
    ''' </summary>
    Friend Const objCircles = 3
    Friend Const objParabola = 102
    Friend Const objLines = 1
    Friend Const objPoints = 2
    Friend Const objRectangles = 4
    Friend Const objText = 7
    Friend Const objSymbols = 14
    Friend Const objSpecs = 103
    Friend Const objKnit = 126

    'Xdata index numbers
    Friend Const XIndex0 = 0
    ''' <summary>
    ''' Each XIndex constant equals its own suffix, from XIndex0 as 0 to XIndex5 as 5.
    ''' </summary>
    Friend Const XIndex1 = 1
    Friend Const XIndex2 = 2
    Friend Const XIndex3 = 3
    Friend Const XIndex4 = 4
    Friend Const XIndex5 = 5

    'Form names to open
    Friend Const formWMeasure = 2
    ''' <summary>
    ''' Form codes start at 2 and run to 9 without gaps.
    ''' </summary>
    Friend Const formMMeasure = 3
    Friend Const formCMeasure = 4
    Friend Const formAttachTags = 5
    Friend Const formChangeTags = 6
    Friend Const formAlterStyle = 7
    Friend Const formTagsSetUp = 8
    Friend Const formSelectStyle = 9

    'User tool numbers (glCurrUserTool), as ShowDocker and the escape handlers use them
    Friend Const TEXT_CHANGE_TOOL = 1048
    Friend Const COPY_TOOL = 2035
    Friend Const NOTCHES_TOOL = 2150
    Friend Const ONE_FOOT_TOOL = 2160
    Friend Const ROTATE_TOOL = 2190
    Friend Const SCALE_TOOL = 2229
    Friend Const RUBBERB_TOOL = 2241
    Friend Const TAPE_MEASURE_TOOL = 2242

    'Marker frame bar numbers
    Friend Const frameCollar = 0
    ''' <summary>
    ''' Marker frame codes run from 0 to 13 without gaps, fourteen values in all, so each fits a
    ''' zero-based position from 0 to 13.
    ''' </summary>
    Friend Const frameKimono = 1
    Friend Const frameLeotard = 2
    Friend Const framePants = 3
    Friend Const frameRaglan = 4
    Friend Const frameRaglanSleeve = 5
    Friend Const frameSkirt = 6
    Friend Const frameSleeve = 7
    Friend Const frameTops = 8
    Friend Const frameTwoPcSleeve = 9
    Friend Const frameWaistband = 10
    Friend Const frameAppliedPocket = 11
    Friend Const frameJumpsuit = 12
    Friend Const frameHood = 13


End Module
