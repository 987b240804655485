' Declares program-wide numeric codes for layer numbers, style kinds, garment types and drawing
' object types. It also holds a shared marking color and an enum naming the editing screens. Other
' code compares values against these names, so changing a value changes what every such comparison
' matches. Option Strict Off allows implicit narrowing conversions among the mixed Short, Integer
' and Long constants below.
Option Strict Off
Option Explicit On
Module modSMConstants
	
	'~*** Global constants for layer #
	Friend Const XIndex0 As Integer = 0
	Friend Const XIndex1 As Integer = 1
	Friend Const XIndex2 As Integer = 2
	Friend Const XIndex3 As Integer = 3
	Friend Const XIndex4 As Integer = 4
	Friend Const XIndex5 As Integer = 5

	
	Friend Const aSPC As Integer = 32 'If altering this, change settings of tabs width
	
	'~*** Constants used for the styles
	Friend Const styCustom As Integer = 0
	Friend Const styMTF As Integer = 1
	Friend Const styGraded As Integer = 2
	
	'~*** Garment Type Contants
	Friend Const gtBlouse As Integer = 1
	Friend Const gtShirt As Integer = 2
	Friend Const gtDress As Integer = 3
	Friend Const gtJacket As Integer = 5
	Friend Const gtJumpsuit As Integer = 6
	Friend Const gtCoverall As Integer = 7
	Friend Const gtSkirt As Integer = 8
	Friend Const gtPants As Integer = 9
	Friend Const gtBodysuit As Integer = 10
	Friend Const gtLeotard As Integer = 11
	Friend Const gtBra As Integer = 12
	
	'~*** New style constant definitions
	Friend Const lyBoundary As Short = 1
	Friend Const lyTurnPoints As Long = 2
	Friend Const lyCurvePoints As Long = 3
	Friend Const lyNotches As Short = 4
	Friend Const lyGradeRefLine As Short = 5
	Friend Const lyMirrorLine As Short = 6
	Friend Const lyGrainline As Short = 7
	Friend Const lyInternalLine As Short = 8
	Friend Const lyStripeLine As Long = 9
	Friend Const lyPlaidLine As Long = 10
	Friend Const lyInternalCutOut As Short = 11
    Friend Const lyDrillHole As Short = 13
    Friend Const lySewLine As Short = 14
	Friend Const lyText As Short = 15
	Friend Const lySymbols As Short = 16
    Friend Const lyGrid As Short = 18
	Friend Const lyDartLeg As Long = 40
	Friend Const lyStripes As Short = 41
	Friend Const lyAlter As Short = 42
	Friend Const lyClient As Short = 43
	Friend Const lyPoint As Short = 44
	Friend Const lyCircle As Short = 45
	Friend Const lyLayouts As Short = 46
    Friend Const lyRules As Short = 47
    Friend Const lySpecs As Short = 48
    Friend Const lyFoldline As Long = 49
    Friend Const lyTemp As Short = 100
    'NOTCH LAYERS --------------------------
    Friend Const lyTNotch As Long = 80
    Friend Const lyCastleNotch As Long = 81
    Friend Const lyCheckNotch As Long = 82
    Friend Const lyUNotch As Long = 83
	'~*** Object Type Constants
	Friend Const objArcs As Integer = 8
	Friend Const objCircles As Integer = 3
	Friend Const objParabola As Integer = 102
	Friend Const objLines As Integer = 1
	Friend Const objPoints As Integer = 2
	Friend Const objRectangles As Integer = 4
	Friend Const objText As Integer = 7
    Friend Const objSymbols As Integer = 14
    Friend Const objSpecs As Integer = 103
    Friend Const objKnit As Integer = 126

	'~*** Master printing color
	Friend colMarking As System.Drawing.Color = System.Drawing.Color.Black
	
	''' <summary>
	''' Members take the default values 0 to 6 in order, from Styles 0 through Colors 6. Inserting a
	''' member shifts every later value.
	''' </summary>
	Friend Enum CurrForm
		Styles
		PatternInfo
		Materials
		Specs
		SewingSpecs
		Costing
		Colors
	End Enum
End Module
