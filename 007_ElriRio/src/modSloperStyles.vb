' Estimates an underbust figure from the shell's bra cup size and the chest circumference, and
' declares the module-level scalars and points that sloper drafting keeps here.
' GetShellUnderbustMeasurement reads the shared udtShell.BraCupSize and udtMeas.ChestCir from
' modStructures and only returns a value, changing neither. Every field below is private to this
' module and starts at zero; each Point2d starts with X and Y at 0. The fields keep their values
' across calls for the life of the program, so a routine that reads one sees whatever the last
' writer left there.
Option Explicit On
Option Strict Off
Imports System.Math
Imports CalvaNia.modGlobals
Imports COAG = CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modDefaultsStructures
Imports CalvaNia.modFileIO
Imports CC = CalvaNia.modCalculations
Imports CDG = CalvaNia.modDraw
Imports CSTY = CalvaNia.modSloperStyles
Imports VB = Microsoft.VisualBasic

Module modSloperStyles

    ''' <summary>
    ''' Each cup size adds 1 to the drop from chest; unlisted or empty sizes fall back to the AA
    ''' value.
    ''' </summary>
    Friend Function GetShellUnderbustMeasurement() As Double
        'new to wl6. Used to adjust bust measurement for the low bust division.

        Select Case udtShell.BraCupSize
            ' The drop grows by one for each letter, from AA at 3 to Q at 20, so every listed size
            ' gives a result between ChestCir - 20 and ChestCir - 3.
            Case "AA"
                Return udtMeas.ChestCir - 3
            Case "A"
                Return udtMeas.ChestCir - 4
            Case "B"
                Return udtMeas.ChestCir - 5
            ' Example: ChestCir 38 with cup C returns 38 - 6 = 32, and the same chest with cup D
            ' returns 31.
            Case "C"
                Return udtMeas.ChestCir - 6
            Case "D"
                Return udtMeas.ChestCir - 7
            Case "E"
                Return udtMeas.ChestCir - 8
            Case "F"
                Return udtMeas.ChestCir - 9
            Case "G"
                Return udtMeas.ChestCir - 10
            Case "H"
                Return udtMeas.ChestCir - 11
            Case "I"
                Return udtMeas.ChestCir - 12
            Case "J"
                Return udtMeas.ChestCir - 13
            Case "K"
                Return udtMeas.ChestCir - 14
            Case "L"
                Return udtMeas.ChestCir - 15
            Case "M"
                Return udtMeas.ChestCir - 16
            Case "N"
                Return udtMeas.ChestCir - 17
            Case "O"
                Return udtMeas.ChestCir - 18
            Case "P"
                Return udtMeas.ChestCir - 19
            Case "Q"
                Return udtMeas.ChestCir - 20
            ' Sizes past Q land here too, so a cup R returns ChestCir - 3, the same as AA, rather
            ' than carrying on the one-per-letter steps.
            Case Else
                Return udtMeas.ChestCir - 3
        End Select
    End Function

	''' <summary>
	''' This is a separate field from SloperFShLth, declared further down. VB names ignore case, but
	''' the leading d keeps the two apart.
	''' </summary>
	Private dSloperFShlth As Double

	Private BWDart As Double

	''' <summary>
	''' In VB.NET one As clause covers every name in the list, so both of these are Double. The same
	''' holds for the other comma lists in this module.
	''' </summary>
	Private SideTopLength, SideBottomLength As Double

	''' <summary>
	''' At module level Dim makes the field private, just as Private does. Long here is 64 bits
	''' wide.
	''' </summary>
	Dim lReturnVal As Long

	Private dPantSsLength As Double

	'Waist at Cb to Inner Thigh
	'Waist at Cf to top of Crotch
	'Waist at Cf to Hip at Ss
	Private WaistLen1, WaistLen2, WaistLen3, WaistLen4 As Double

	Private dSloperFSideseamLength As Double

	Private dSloperShlth As Double

	Private ArmscyeTop As modStructures.Point2d

	Private dDartOverrideAngle As Double

	''' <summary>
	''' These are four separate value copies. Assigning one point to another copies X and Y, so
	''' later edits to one do not move the other.
	''' </summary>
	Dim FMidCrotch, BMidCrotch, FMidHip, BMidHip As modStructures.Point2d

	Dim FSideHip, BSideHip As modStructures.Point2d

	Dim CfWaistPt As modStructures.Point2d

	Dim BSideWaist As modStructures.Point2d

	Dim FWaistLenBefore As Double

	Dim BWaistLenBefore As Double

	Dim FUDartPoint As modStructures.Point2d

	Dim SideDartAngle As Double

	Dim SideLength As Double

	Dim BArmDepth, NewBShldArm As modStructures.Point2d

	Dim UarmMid, LArmMid As modStructures.Point2d

	Private SloperLeftDt As modStructures.Point2d

	Private SloperRightDt As modStructures.Point2d

	Dim SloperBShoulderDtPt As modStructures.Point2d

	Private BWaistLen As Double

	Private BCrotchPt As modStructures.Point2d

	Private CbDartPt As modStructures.Point2d

	Private SideHip As modStructures.Point2d

	Private CbAtNeck, CfAtNeck As Double

	Private MidDart2, MidDart3 As modStructures.Point2d

	Private CenterWaist As modStructures.Point2d

	Private RDartLen As Double

	Private LDartLen As Double

	Private SloperFShoulderPt As modStructures.Point2d

	Private FCrotchPt As modStructures.Point2d

	Private Ss As modStructures.Point2d

	Private Inseam As modStructures.Point2d

	Private LegLength As Double

	Private P0 As modStructures.Point2d

	Private CrotchInt As modStructures.Point2d

	Private P1 As modStructures.Point2d

	Private P2 As modStructures.Point2d

	Private P3 As modStructures.Point2d

	Private MidCrotch As modStructures.Point2d

	Private MidHip As modStructures.Point2d

	Private SideDartCenter As modStructures.Point2d

	Private SideDartPt As modStructures.Point2d

	Private WaistDartPt As modStructures.Point2d

	Private WaistDartCenter As modStructures.Point2d

	Private SideTop As modStructures.Point2d

	Private SideBottom As modStructures.Point2d

	Private WaistRightDart As modStructures.Point2d

	Private WaistLeftDart As modStructures.Point2d

	Private Cb As Double

	Private Fb As Double

	Private Bsw As Double

	Private Neck As Double

	Private BWaist As Double

	Private BShHt As Double

	Private BShLth As Double

	Private SloperBShoulderPt As modStructures.Point2d

	Private MidShlth As modStructures.Point2d

	Private DartLength As Double

	Private FSideWaist As modStructures.Point2d

	Private Distance As Double

	Private dAngle As Double

	Private Int1 As modStructures.Point2d

	Private FHip As Double

	Private BHip As Double

	Private BChest As Double

	Private ChestDiff As Double

	Private SloperBNeckPt As modStructures.Point2d

	Private dpP0, dpP1, dpP2 As modStructures.Point2d

	Private FShHt As Double

	Private FChest As Double

	Private Cwd, Ff As Double

	Private FSw As Double

	Private Depth As Double

	Private Chest As Double

	Private FWaist As Double

	Private RiseA As Double

	Private RiseB As Double

	Private FShRise As Double

	Private FWaistLen As Double

	Private BustAdj As Double

	Private SloperFNeckPt As modStructures.Point2d

	Private BUDartPoint As modStructures.Point2d

	Private BLDartPoint As modStructures.Point2d

	Private FLDartPoint As modStructures.Point2d

	Private FArmDepth As modStructures.Point2d

	Private NtData As Integer

	Private LastEntity As Long

	Private ReturnVal As Boolean

	Dim SloperFShLth As Double

	Private gdSloperCapIncrement As Double

	Private SloperArmDrop As Double

	''' <summary>
	''' The = 0 initialisers match the default a Double gets anyway, so these five start the same as
	''' the uninitialised fields.
	''' </summary>
	Private SloperCf As Double = 0

	Private SloperFWidth As Double = 0

	Private SloperBWidth As Double = 0

	Private SloperFSlope As Double = 0

	Private SloperBSlope As Double = 0

	Private CbWaistPt As modStructures.Point2d

	Private SDart As Double

	Private FCwd, BCwd As Double

	Private Sideseam As Double

	Private CFront As Double

	Private CBack As Double

	Private Crotch As Double

	Private FGrain As Double

	Private BGrain As Double

	Private FHem As Double

	Private BHem As Double

	Private FCrotchExt As Double

	Private BCrotchExt As Double

	Private RDart1 As modStructures.Point2d

	Private LDart1 As modStructures.Point2d

	Private DartPt1 As modStructures.Point2d

	Private RDart2 As modStructures.Point2d

	Private LDart2 As modStructures.Point2d

	Private DartPt2 As modStructures.Point2d

	Private RDart3 As modStructures.Point2d

	Private LDart3 As modStructures.Point2d

	Private DartPt3 As modStructures.Point2d

	Private FDart, BDart As Double

End Module
