''' <summary>
''' Defines the named constants the rest of the program compares against: image paths for coloured
''' borders in three sizes, and integer codes for reminders, welcome-screen sections, dialog styles
''' and answers, figure types, body measurements and database modules. All values are plain
''' literals, so changing one changes the meaning of every comparison or stored value that uses it.
''' The dialog style codes 1 to 3 match the three cases CustomBox in modUtilities switches on.
''' </summary>
Module modConstants

    '------------------------------------------------------------------------------------------------
    'Branded borders
    Friend Const sBlueBorder As String = "images/grdBlue.png"
    ''' <summary>
    ''' These are relative paths with forward slashes. Each of the five colours has a base file here
    ''' and an Lg and XLg file below, fifteen in all.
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

    '---------------------------------------------------------------------------------------------------
    'Message Reminders
    '---------------------------------------------------------------------------------------------------
    Friend Const remCheckUpdates As Integer = 1
    ''' <summary>
    ''' Reminder codes run from 1 to 6 with no zero, so 0 is not a reminder.
    ''' </summary>
    Friend Const remBackUp As Integer = 2
    Friend Const remTakeMeas As Integer = 3
    Friend Const remSeams As Integer = 4
    Friend Const remPrintMarks As Integer = 5
    Friend Const remPrintPDF As Integer = 6

    '---------------------------------------------------------------------------------------------------
    'Welcome Screen
    '---------------------------------------------------------------------------------------------------
    Friend Const welStyleMgr As Integer = 0
    ''' <summary>
    ''' Welcome-screen codes run from 0 to 5, unlike the reminder and measurement codes, which start
    ''' at 1.
    ''' </summary>
    Friend Const welPatternMgr As Integer = 1
    Friend Const welLibraries As Integer = 2
    Friend Const welSystemTools As Integer = 3
    Friend Const welClients As Integer = 4
    Friend Const welCommunity As Integer = 5

    '---------------------------------------------------------------------------------------------------
    'Message Box Constants
    '--------------------------------------------------------------------------------------------------
    Friend Const MsgBoxOk As Integer = 1
    ''' <summary>
    ''' These style codes pick the button set in CustomBox: 1 shows btn0 alone, 2 shows btn1 and
    ''' btn2, and 3 adds btn3.
    ''' </summary>
    Friend Const MsgBoxYesNo As Integer = 2
    Friend Const MsgBoxYesNoCancel As Integer = 3

    ''' <summary>
    ''' Answer codes overlap the style codes: MsgNo and MsgBoxOk are both 1, and MsgYes and
    ''' MsgBoxYesNo are both 2, so the value alone cannot tell a style from an answer.
    ''' </summary>
    Friend Const MsgYes As Integer = 2
    Friend Const MsgNo As Integer = 1

    '---------------------------------------------------------------------------------------------------
    'Figures used only in the calculations
    '---------------------------------------------------------------------------------------------------
    Friend Const figWomen As Integer = 0
    ''' <summary>
    ''' Figure codes run from 0 to 2.
    ''' </summary>
    Friend Const figMen As Integer = 1
    Friend Const figChildren As Integer = 2

    '---------------------------------------------------------------------------------------------------
    'Measurement constant
    '---------------------------------------------------------------------------------------------------
    Friend Const mChest As Integer = 1
    ''' <summary>
    ''' Measurement codes run from 1 to 25 without gaps. Renumbering one changes what every
    ''' comparison against that number means.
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

    'Used to determine database integrity checks
    Friend Const modBasePatterns As Integer = 1
    ''' <summary>
    ''' Module codes 1 to 7 name the data areas the integrity checks cover.
    ''' </summary>
    Friend Const modTags As Integer = 2
    Friend Const modRules As Integer = 3
    Friend Const modNested As Integer = 4
    Friend Const modClients As Integer = 5
    Friend Const modLayouts As Integer = 6
    Friend Const modTechDrawing As Integer = 7


End Module
