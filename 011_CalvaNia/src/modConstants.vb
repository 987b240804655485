' Collects the shared integer, double and string constants that the rest of the program passes
' around as codes. They cover bordered-grid image paths, measurement points, garment types,
' stretch kinds, line styles, object collections, dialog styles and results, and several small
' enumerations. Nothing here holds state, and each group is a closed set of values that callers
' compare against, so changing a value changes every place that tests it. Several groups restart
' at 0 or 1 and overlap numerically, so a code only has meaning together with the group it came
' from.
Option Strict Off
Option Explicit On

Module modConstants
    '
    ' global constants used in different parts of the program

    ' grid border images
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    ''' <summary>
    ''' Each of the five colours comes in three sizes (base, Lg, XLg). All are relative paths under
    ''' images/ named grd, then the colour, then the size suffix.
    ''' </summary>
    Friend Const sRedBorder As String = "images/grdRed.png"
    Friend Const sGreenBorder As String = "images/grdGreen.png"
    Friend Const sGoldBorder As String = "images/grdGold.png"
    Friend Const sGrayBorder As String = "images/grdGray.png"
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

    ''' <summary>
    ''' These five codes are numbered 1 through 5 with no zero value, so a variable left at its
    ''' default of 0 matches none of them.
    ''' </summary>
    Friend Const VELROVEX7 As Integer = 1
    Friend Const VELSANIA7 As Integer = 2
    Friend Const CYVERA7 As Integer = 3
    Friend Const BLB7 As Integer = 4
    Friend Const FENTEVEX7 As Integer = 5
    ''4.82
    ''figure type constants
    Friend Const figWomen As Integer = 0
    ''' <summary>
    ''' Figure types start at 0, unlike most groups here, so an unset Integer already equals
    ''' figWomen.
    ''' </summary>
    Friend Const figMen As Integer = 1
    Friend Const figChildren As Integer = 2
    '*********measurement point cases
    Friend Const mChest As Integer = 1
    ''' <summary>
    ''' Measurement-point codes run without gaps from 1 (mChest) to 25 (mAge). The blank lines in
    ''' the listing do not mark skipped numbers, so a new point would take 26.
    ''' </summary>
    Friend Const mCb As Integer = 2
    Friend Const mBWidth As Integer = 3
    Friend Const mBSlope As Integer = 4
    Friend Const mNeck As Integer = 5
    Friend Const mWaist As Integer = 6
    Friend Const mHip As Integer = 7
    Friend Const mCrotchLength As Integer = 8
    Friend Const mShWrist As Integer = 9
    Friend Const mBicep As Integer = 10
    Friend Const mHeight As Integer = 11
    Friend Const mBustDepth As Integer = 12
    Friend Const mBustPt As Integer = 13
    Friend Const mBraBust As Integer = 14

    Friend Const mBraBustPt As Integer = 15
    Friend Const mBustMound As Integer = 16
    Friend Const mBustCurve As Integer = 17
    Friend Const mBustRadius As Integer = 18
    Friend Const mBraSize As Integer = 19

    Friend Const mCf As Integer = 20
    Friend Const mFWidth As Integer = 21
    Friend Const mFSlope As Integer = 22
    Friend Const mWeight As Integer = 23
    Friend Const mSeatedFigure As Integer = 24
    Friend Const mAge As Integer = 25

    '*******************ClientDatabase part
    Friend Const modBasePatterns As Integer = 1
    Friend Const modTags As Integer = 2
    Friend Const modRules As Integer = 3
    Friend Const modNested As Integer = 4
    Friend Const modClients As Integer = 5
    Friend Const modLayouts As Integer = 6
    Friend Const modTechDrawing As Integer = 7


    ''' <summary>
    ''' Each XIndexN equals N, so these are readable names for positions 0 to 5 rather than separate
    ''' codes.
    ''' </summary>
    Friend Const XIndex0 As Integer = 0
    Friend Const XIndex1 As Integer = 1
    Friend Const XIndex2 As Integer = 2
    Friend Const XIndex3 As Integer = 3
    Friend Const XIndex4 As Integer = 4
    Friend Const XIndex5 As Integer = 5


    Friend Const gtSloper As Integer = 1
    Friend Const gtTop As Integer = 2
    Friend Const gtDress As Integer = 3
    Friend Const gtJacket As Integer = 4
    Friend Const gtJumpsuit As Integer = 5
    Friend Const gtPants As Integer = 6
    Friend Const gtSheath As Integer = 7
    Friend Const gtSkirt As Integer = 8
    Friend Const gtAccessories As Integer = 9
    Friend Const gtFoundation As Integer = 10
    Friend Const gtActivewear As Integer = 11
    Friend Const gtSwimwear As Integer = 12
    Friend Const gtInfants As Integer = 13
    Friend Const gtHistoric As Integer = 14
    Friend Const gtCollections As Integer = 15

    Friend Const giFront As Integer = 1
    Friend Const giBack As Integer = 2

    ' interface types
    Friend Const giInterfaceDesigner As Integer = 0
    Friend Const giInterfaceClassic As Integer = 1

    '4.255
    'reminder cases
    Friend Const remCheckUpdates As Integer = 1
    Friend Const remBackUp As Integer = 2
    Friend Const remTakeMeas As Integer = 3
    Friend Const remSeams As Integer = 4
    Friend Const remPrintMarks As Integer = 5
    Friend Const remPrintPDF As Integer = 6

    '4.279
    Friend Const msgFullScreen As Integer = 1
    Friend Const msgTouchMode As Integer = 2
    Friend Const msgSketches As Integer = 3
    Friend Const msgShowMe As Integer = 4

    '4.208 fixed lines

    Friend Const LineDotted As Integer = 9
    ''' <summary>
    ''' Line-style values are neither contiguous nor ascending (9, 18, 41, 26, 13). The listing
    ''' order carries no meaning, and no value can be derived from another.
    ''' </summary>
    Friend Const LineDashed As Integer = 18
    Friend Const LineDotDash As Integer = 41
    Friend Const LineDashed3 As Integer = 26
    Friend Const LineSolidDashed As Integer = 13

    ' v 3.7 wizard thing
    Friend Const welMeasure As Integer = 1
    Friend Const welSE As Integer = 2
    Friend Const welOpenEdit As Integer = 3
    Friend Const welWildStyles As Integer = 4
    Friend Const welPE As Integer = 5
    Friend Const welYC As Integer = 6

    Friend Const conPrintPatterns As Integer = 1
    Friend Const conSavePatterns As Integer = 2
    Friend Const conSaveSummary As Integer = 3
    Friend Const conPrintSummary As Integer = 4

    '4.55
    'stretch codes
    Friend Const stNoStretch As Integer = 0
    ''' <summary>
    ''' Stretch codes run 0 to 8, so any code above stNoStretch is one of the eight stretch kinds
    ''' listed below.
    ''' </summary>
    Friend Const stWoven As Integer = 1
    Friend Const stStable As Integer = 2
    Friend Const stModerate As Integer = 3
    Friend Const stStretchy As Integer = 4
    Friend Const stSuper As Integer = 5
    Friend Const stTwoWay As Integer = 6
    Friend Const stFourWay As Integer = 7
    Friend Const stRib As Integer = 8

    '4.356
    Friend Const sw_Minimized As Integer = 1
    ''' <summary>
    ''' With Normal at 0, Minimized at 1 and Maximized at 2, a zero default reads as normal.
    ''' </summary>
    Friend Const sw_Normal As Integer = 0
    Friend Const sw_Maximized As Integer = 2

    Friend Const SW_SHOWDEFAULT As Integer = 10

    Friend Const PI As Double = 3.14159265358979
    Friend Const Epsilon As Double = 0.005

    ''' <summary>
    ''' These are the style values CustomBox switches on: 1 shows only btn0, 2 shows btn1 and btn2,
    ''' and 3 adds btn3. Any other value matches no case and leaves the buttons as the previous call
    ''' set them.
    ''' </summary>
    Friend Const MsgBoxOk As Integer = 1
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3
    ''' <summary>
    ''' These are compared with CustomBox's return value. MsgYes is 2 and MsgNo is 1, so callers
    ''' must test the named constant rather than assume Yes has the lower number.
    ''' </summary>
    Friend Const MsgOk As Integer = 0
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1
    Friend Const MsgCancel As Integer = 3
    ' object collections
    Friend Const objArcs As Integer = 8
    ''' <summary>
    ''' Object-collection codes are sparse and unordered (1, 2, 3, 4, 7, 8, 14, 102, 103). They
    ''' cannot index a dense array, and a new code must avoid every listed value.
    ''' </summary>
    Friend Const objCircles As Integer = 3
    Friend Const objParabola As Integer = 102
    Friend Const objLines As Integer = 1
    Friend Const objPoints As Integer = 2
    Friend Const objRectangles As Integer = 4
    Friend Const objText As Integer = 7
    Friend Const objSymbols As Integer = 14
    Friend Const objSpecs As Integer = 103

    ''' <summary>
    ''' Despite the FLAG names, these are plain sequential codes from 1 to 7, not bit values.
    ''' Combining them with Or is ambiguous: for example, TORSOFLAG Or COLLARFLAG gives 3, which
    ''' equals SLEEVEFLAG.
    ''' </summary>
    Friend Const TORSOFLAG As Integer = 1
    Friend Const COLLARFLAG As Integer = 2
    Friend Const SLEEVEFLAG As Integer = 3
    Friend Const POCKETFLAG As Integer = 4
    Friend Const LOWERFLAG As Integer = 5
    Friend Const DEFAULTSFLAG As Integer = 6
    Friend Const YOKEFLAG As Integer = 7

    Friend Const SlackCut As Integer = 1
    Friend Const TrousersCut As Integer = 2
    Friend Const JeansCut As Integer = 3
End Module
