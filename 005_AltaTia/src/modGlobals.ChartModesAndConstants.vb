Option Strict Off
Option Explicit On

Partial Module modGlobals

    ' Chart modes: the age on the open chart makes it an infant, toddler or child chart.
    Friend gbChildChart As Boolean
    Friend gbInfantChart As Boolean
    Friend gbToddlerChart As Boolean
    Friend gbInfantStyleChanged As Boolean
    Friend gbSaveInfants As Boolean
    Friend gbSaveToddlers As Boolean
    Friend giProgramFlag As Integer
    Friend gdFSideWaistLinePt As Point2d
    Friend gdBSideWaistLinePt As Point2d

    ' Numbers and text the code names by their value.
    Friend Const giZero As Integer = 0
    Friend Const giThree As Integer = 3
    Friend Const giFive As Integer = 5
    Friend Const str0 As String = "0"
    Friend Const vbDoubleQuote As String = ControlChars.Quote

End Module
