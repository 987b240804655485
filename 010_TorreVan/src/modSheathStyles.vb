' Works out the base drafting points for one piece of a sheath pattern and records how far the
' client's points lie from them. Each Friend Sub clears XCoor, YCoor, BaseX and BaseY, reads the
' piece's dart counts at giPieceCounter, loads body-type measurements into the shared module
' fields, and places points with the waist at Y = 0 and the center line at X = 0. The front styles
' then pivot points about the bust to move dart intake. Every Sub writes mirrored point pairs into
' fixed slots and subtracts them from ClientX and ClientY, so ClientX, ClientY and giPieceCounter
' must be set before a call.
Option Strict Off
Option Explicit On

Imports VB	= Microsoft.VisualBasic
''' <summary>
''' Every Sub works on the module fields below rather than locals. A field that the current Sub does
''' not reassign still holds whatever an earlier call left in it, and calls must not overlap.
''' </summary>
Module modSheathStyles
	'************************************************************************************************
	'   PURPOSE:    Module-level variables used in the creation of the Sheath Pattern and Styles.
	'            *************************************************************************
	'   PUBLIC VARIABLES:  none
	'   SUBROUTINES:
	'               SheathShoulderDarts
	'               SheathNeckDarts
	'               SheathCenterDarts
	'               SheathWaistDarts
	'               SheathSideWaistDarts
	'               SheathArmscyeDarts
	'               SheathBack
	'   REVISIONS:
	'       Date       Revision
	'       10/08/03   Break out SheathSideWaist darts to eliminate shoulder in Front Pieces.
	'                  Adjust Princess Line position in SheathBack.
	'       03/07/03   Make changes in Back to accomodate the shoulder dart to ensure
	'                  the length is the same as it is on the front patterns.
	'       02/25/03   In SheathArmscye correct calculations of dart legs.
	'       02/20/03   In SheathBack moved ShldNeck.Y value for shoulder darts
	'                  to allow for correct shoulder line particularly in the back.
	'       02/19/03   In SheathArmscye, SheathSideWaists changed point of dart leg on the 
	'                  princess seam to divide it in half.
	'       02/18/03   In SheathShoulder darts corrected SideDart formation
	'                  In SheathNeck Darts corrected calculation of side dart angle.
	'       02/10/03   Added calculation for Princess Line at hem.
	'       02/07/03   Created setup files to prepare for eliminating drafting
	'                  plans for non-standard fitting patterns.
	'***********************************************************************************************

	Dim ShWrist, BicepCir, WristCir, BShHt As Double
	''' <summary>
	''' The measurement fields are filled by the body-type getter at the top of each Sub. If
	''' udtGlobal.BodyType matches none of the three cases, no getter runs and the values from the
	''' previous call are used unchanged.
	''' </summary>
	Dim CrotchLength As Double
	''' <summary>
	''' Drafted points are built up step by step. Several of them, such as ShoulderAtArm, ArmAtSide,
	''' SideTop and MidArmscye, are overwritten in place during dart pivoting, so their meaning
	''' changes part-way through a Sub.
	''' </summary>
	Dim ArmDepth As modStructures.Point2d
	Dim PrincessAtHem As modStructures.Point2d
	Dim NewSideArm As modStructures.Point2d
	Dim dSideDartAngle As Double
	Dim ShoulderAtNeck As modStructures.Point2d
	Dim MidNeck As modStructures.Point2d
	Dim ShoulderAtArm As modStructures.Point2d
	Dim CenterAtNeck As modStructures.Point2d
	''' <summary>
	''' These are the dart counts for the current piece. iNumAboveWaistDarts decides whether the
	''' waist dart angle is added into the pivoted dart angle.
	''' </summary>
	Dim iNumDarts, iNumBelowDarts, iNumAboveWaistDarts As Integer
    Dim Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb As Double
    Dim BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, Crotch, KneeDepth As Double
    Dim Bladelvl, FShHt As Double
    ''' <summary>
    ''' The front values (FChest, FWaist, FHip) and the back values (BChest, BWaist, BHip in
    ''' SheathBack) come first from the GetChest, GetWaist and GetHip calls. They are then replaced
    ''' by the circumference divided by 8 or by 4, depending on SidePanelFlag.
    ''' </summary>
    Dim FChest, BChest, FWaist, BWaist, FHip, BHip, Cwd As Double
    Dim BWaistDart, FWDart, Ff As Double
    Dim FSW, Depth, BodyWidth, Chest, CbWaist, FShrise As Double
    Dim SideWaist As modStructures.Point2d
    Dim DartAngle As Double
    Dim BustPt As modStructures.Point2d
    Dim BSw, Blade, Neck, Bshlth As Double
    Dim ShldNeck As modStructures.Point2d
    Dim LeftDt As modStructures.Point2d
    Dim RightDt As modStructures.Point2d
    Dim ArmAtSide As modStructures.Point2d
    Dim BShldDiff As Double
    ''' <summary>
    ''' BShoulderDtPt, ShldArm and MidShlth are set and used only by SheathBack, for the back
    ''' shoulder dart.
    ''' </summary>
    Dim BShoulderDtPt, ShldArm, MidShlth As modStructures.Point2d
    Dim LegLength As Double
    Dim NewTopLeg, NewBotLeg As modStructures.Point2d
    ''' <summary>
    ''' Each dart is stored as two leg ends plus the midpoint between them (the …DartCenter point).
    ''' Each midpoint is taken by LocateMid only after both of its legs are final.
    ''' </summary>
    Dim WaistLeft, WaistRight, WaistDartCenter, ShoulderLeft, ShoulderRight, ShoulderDartCenter As modStructures.Point2d
    Dim CenterTop, CenterBottom, CenterDartCenter As modStructures.Point2d
    Dim SideBottom, SideTop, SideDartCenter As modStructures.Point2d
    Dim NeckRight, NeckLeft, NeckDartCenter As modStructures.Point2d
    Dim ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter As modStructures.Point2d
    Dim MidPoint, OldPoint As modStructures.Point2d
    Dim Int1, Int2 As modStructures.Point2d
    Dim P0, p1, P2, P3, P4 As modStructures.Point2d
    Dim MidArmscye, MidLowerArmscye As modStructures.Point2d
    ''' <summary>
    ''' dpP0 is a scratch point reused for different helper lines; its value matters only right
    ''' after it is set.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' dNewDartAngle is the angle by which the upper outer points are pivoted. It is dSideDartAngle
    ''' plus dWaistDartAngle when the piece has no above-waist darts, and dSideDartAngle alone
    ''' otherwise.
    ''' </summary>
    Dim dNewDartAngle, dWaistDartAngle As Double

	''' <summary>
	''' Drafts a front with a shoulder dart. It first finds the side dart at bust level, then pivots
	''' the armhole and side points about BustPt by dNewDartAngle, so the intake opens between
	''' ShoulderRight and ShoulderLeft. It fills slots 0 to 49 and 64 to 65; slots 50 to 63 stay 0.
	''' </summary>
	Friend Sub SheathShoulderDarts()
		'*********************************************************************************************
		' PURPOSE: Place points in pattern making array to produce Shoulder Darts Styles
		'*********************************************************************************************
		Try
			' ReDim without Preserve discards earlier contents, so any slot this Sub does not set
			' is 0. The arrays run from 0 to 66, though only 0 to 65 are used below.
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			' The dart counts are read from udtPatterns at giPieceCounter, so the caller must
			' already point the counter at the piece being built.
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			' The getter for the body type fills every measurement field passed to it; the later
			' steps read only some of them.
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			' BChest from GetChest is kept. The front chest, waist and hip values that these three
			' calls produce are overwritten just below.
			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
			modDartCalculations.GetHip(HipCir, FHip, BHip)
            ' A side panel splits each circumference into eighths instead of quarters. For
            ' example, ChestCir 36 gives FChest 4.5 with a side panel and 9 without one.
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			' Chest is the X of the armhole middle, 0.25 inside the shoulder width FSW.
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			' BustPt.Y is measured down from Ff by BustDepth, so it stays above the waist line as
			' long as Ff is greater than BustDepth.
			BustPt.Y = Ff - BustDepth
			' FWDart is twice the gap from Cwd to BustPt.X, which centers the waist dart under the
			' bust with its inner leg on Cwd. For example, BustApex 7 and Cwd 1.5 give BustPt.X
			' 3.5, FWDart 4, WaistRight.X 1.5 and WaistLeft.X 5.5.
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			' MidNeck is offset from the shoulder-neck point by the fixed amounts 0.6875 in X and
			' 0.8125 above Cf.
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			' MidArmscye.Y lies halfway between the armhole depth and Cf. For example, Depth 8 and
			' Cf 16 give 12.
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			' SideWaist sits 0.75 inside the hip width at the waist line, which angles the side
			' seam inward from hip to waist.
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			' ShoulderRight is taken from the unpivoted shoulder ends. ShoulderAtArm is moved
			' later, so this call must stay ahead of that pivot.
			LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - FWDart / 2
			WaistRight.Y = 0
			' DartAngle is the angle at BustPt between the two waist dart legs; the identical call
			' is made again below for dWaistDartAngle.
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			' dpP0 is one unit to the right of BustPt, which gives FindInt a horizontal line
			' through the bust.
			dpP0.X = BustPt.X + 1
			dpP0.Y = BustPt.Y
			' SideTop is where the side seam from ArmAtSide to SideWaist crosses that bust line,
			' giving the upper end of the side dart.
			FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			' SideBottom is derived from SideTop's distance to BustPt and from DartAngle, giving a
			' trial lower side-dart leg.
			LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			' NewTopLeg is ArmAtSide passed through LinePt with the waist dart angle. The two
			' FindInt calls that follow move both side-dart legs onto the line from NewTopLeg to
			' SideWaist, so both dart ends lie on one reshaped side seam.
			LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			' dSideDartAngle is measured from the relocated legs, so it reflects the final
			' side-dart opening rather than the trial one.
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			' With no above-waist darts on the piece, the waist intake is folded into the shoulder
			' dart by adding its angle. Otherwise only the side dart is moved.
			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If
			' Each point above the dart is passed to LinePt with BustPt as pivot, its own distance
			' from BustPt and dNewDartAngle. As a result the whole armhole and upper side section
			' moves by one angle.
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)
			LegLength = LINELENGTH(MidArmscye, BustPt)
			' The pivoted armhole middle goes into ArmscyeBottom first. ArmscyeTop then saves the
			' old MidArmscye before MidArmscye is replaced, so this order must not change.
			LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			' SideBottom uses dWaistDartAngle rather than dNewDartAngle, so the lower side leg
			' moves by the waist angle only.
			LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			LocateMid(SideTop, SideBottom, SideDartCenter)
			LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
			LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
			' The princess line drops straight down from the bust X to the hem.
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			BaseX(3) = 0
			BaseY(3) = Cf

			' From here on, each even slot holds a drafted point and the next odd slot holds its
			' mirror at -X.
			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			' Slots 18 to 21 are the hip line at -HipDepth and the hem at -Outseam, both at the
			' full FHip width.
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			' Slots 24 and 25 carry the bust X down to hip depth, giving the princess line's hip
			' point.
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y
			BaseX(32) = SideTop.X
			BaseY(32) = SideTop.Y
			BaseX(33) = -SideTop.X
			BaseY(33) = SideTop.Y
			BaseX(34) = SideDartCenter.X
			BaseY(34) = SideDartCenter.Y
			BaseX(35) = -SideDartCenter.X
			BaseY(35) = SideDartCenter.Y
			BaseX(36) = SideBottom.X
			BaseY(36) = SideBottom.Y
			BaseX(37) = -SideBottom.X
			BaseY(37) = SideBottom.Y
			' Slots 38 to 43 hold the armhole leg kept at the old MidArmscye, the dart center, and
			' the pivoted leg.
			BaseX(38) = ArmscyeTop.X
			BaseY(38) = ArmscyeTop.Y
			BaseX(39) = -ArmscyeTop.X
			BaseY(39) = ArmscyeTop.Y
			BaseX(40) = ArmscyeDartCenter.X
			BaseY(40) = ArmscyeDartCenter.Y
			BaseX(41) = -ArmscyeDartCenter.X
			BaseY(41) = ArmscyeDartCenter.Y
			BaseX(42) = ArmscyeBottom.X
			BaseY(42) = ArmscyeBottom.Y
			BaseX(43) = -ArmscyeBottom.X
			BaseY(43) = ArmscyeBottom.Y

			' Slots 44 to 49 are the shoulder dart: the fixed leg ShoulderRight, the center, and
			' the pivoted leg ShoulderLeft.
			BaseX(44) = ShoulderRight.X
			BaseY(44) = ShoulderRight.Y
			BaseX(45) = -ShoulderRight.X
			BaseY(45) = ShoulderRight.Y
			BaseX(46) = ShoulderDartCenter.X
			BaseY(46) = ShoulderDartCenter.Y
			BaseX(47) = -ShoulderDartCenter.X
			BaseY(47) = ShoulderDartCenter.Y
			BaseX(48) = ShoulderLeft.X
			BaseY(48) = ShoulderLeft.Y
			BaseX(49) = -ShoulderLeft.X
			BaseY(49) = ShoulderLeft.Y

			' Slots 64 and 65 hold the princess line at the hem; slots 50 to 63 are left at 0 in
			' this style.
			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			' Each offset is the client's point minus the base point, so for a slot left at 0 the
			' offset equals the client value. ClientX and ClientY must have at least 66 entries,
			' or this loop throws part-way through.
			For intCount = 0 To 65
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Uses the same drafting as the shoulder style, but the dart opens at the neckline. NeckRight
	''' keeps the unpivoted MidNeck, NeckLeft is MidNeck pivoted by dNewDartAngle, and
	''' ShoulderAtNeck and the shoulder points move with the block. It fills slots 0 to 49, 52 to 57
	''' and 64 to 65.
	''' </summary>
	Friend Sub SheathNeckDarts()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce Neck Darts Styles
		'*********************************************************************************************
		Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
            ' A literal 0 is passed for the back hip here, so BHip is not refreshed by this call.
            modDartCalculations.GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - FWDart / 2
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1
			dpP0.Y = BustPt.Y
			FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			' As in the shoulder style, the waist angle is folded into the moved dart only when
			' the piece has no above-waist darts.
			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If
			' NeckRight is copied before any pivoting, so it keeps the original neck point.
			' MidNeck itself is not pivoted, so slots 6 and 7 also hold the unpivoted neck point.
			NeckRight.X = MidNeck.X
			NeckRight.Y = MidNeck.Y
			LegLength = LINELENGTH(MidNeck, BustPt)
			LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
			LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
			' ShoulderAtNeck moves with the block, while ShoulderRight, computed earlier from the
			' unpivoted ends, stays as the fixed shoulder leg; ShoulderLeft is its pivoted
			' partner.
			LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)
			LegLength = LINELENGTH(MidArmscye, BustPt)
			LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			' The lower side leg again moves by the waist angle alone, matching the shoulder
			' style.
			LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			LocateMid(SideTop, SideBottom, SideDartCenter)
			LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
			LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
			' NeckDartCenter is set after NeckLeft is final, so it sits midway between the fixed
			' and pivoted neck legs.
			LocateMid(NeckRight, NeckLeft, NeckDartCenter)
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			BaseX(3) = 0
			BaseY(3) = Cf

			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y
			BaseX(32) = SideTop.X
			BaseY(32) = SideTop.Y
			BaseX(33) = -SideTop.X
			BaseY(33) = SideTop.Y
			BaseX(34) = SideDartCenter.X
			BaseY(34) = SideDartCenter.Y
			BaseX(35) = -SideDartCenter.X
			BaseY(35) = SideDartCenter.Y
			BaseX(36) = SideBottom.X
			BaseY(36) = SideBottom.Y
			BaseX(37) = -SideBottom.X
			BaseY(37) = SideBottom.Y
			BaseX(38) = ArmscyeTop.X
			BaseY(38) = ArmscyeTop.Y
			BaseX(39) = -ArmscyeTop.X
			BaseY(39) = ArmscyeTop.Y
			BaseX(40) = ArmscyeDartCenter.X
			BaseY(40) = ArmscyeDartCenter.Y
			BaseX(41) = -ArmscyeDartCenter.X
			BaseY(41) = ArmscyeDartCenter.Y
			BaseX(42) = ArmscyeBottom.X
			BaseY(42) = ArmscyeBottom.Y
			BaseX(43) = -ArmscyeBottom.X
			BaseY(43) = ArmscyeBottom.Y

			BaseX(44) = ShoulderRight.X
			BaseY(44) = ShoulderRight.Y
			BaseX(45) = -ShoulderRight.X
			BaseY(45) = ShoulderRight.Y
			BaseX(46) = ShoulderDartCenter.X
			BaseY(46) = ShoulderDartCenter.Y
			BaseX(47) = -ShoulderDartCenter.X
			BaseY(47) = ShoulderDartCenter.Y
			BaseX(48) = ShoulderLeft.X
			BaseY(48) = ShoulderLeft.Y
			BaseX(49) = -ShoulderLeft.X
			BaseY(49) = ShoulderLeft.Y

			' Slots 52 to 57 hold the neck dart: the fixed leg, the center and the pivoted leg,
			' each mirrored.
			BaseX(52) = NeckRight.X
			BaseY(52) = NeckRight.Y
			BaseX(53) = -NeckRight.X
			BaseY(53) = NeckRight.Y
			BaseX(54) = NeckDartCenter.X
			BaseY(54) = NeckDartCenter.Y
			BaseX(55) = -NeckDartCenter.X
			BaseY(55) = NeckDartCenter.Y
			BaseX(56) = NeckLeft.X
			BaseY(56) = NeckLeft.Y
			BaseX(57) = -NeckLeft.X
			BaseY(57) = NeckLeft.Y

			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				' Offsets are formed for slots 0 to 65 exactly as in SheathShoulderDarts,
				' including the zero-base slots 50 and 51 and 58 to 63.
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			' Errors are passed to GeneralError with the routine name and are not rethrown.
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Moves the dart intake to the center front. CenterTop and CenterBottom both start on the
	''' center line level with BustPt, and only CenterTop is pivoted, so the dart opens between
	''' them. CenterAtNeck, MidNeck and the neck, shoulder and armhole points pivot as well. It
	''' fills every slot from 0 to 65 except 50 and 51.
	''' </summary>
	Friend Sub SheathCenterDarts()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce Center Darts Styles
		'*********************************************************************************************
		Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
			modDartCalculations.GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			' CenterAtNeck starts on the center line at Cf and is pivoted later, so its X is
			' generally no longer 0 by the time it is written to slot 3.
			CenterAtNeck.X = 0
			CenterAtNeck.Y = Cf
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - FWDart / 2
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1
			dpP0.Y = BustPt.Y
			FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If
			' Both center dart legs start at (0, BustPt.Y). CenterBottom is never pivoted and
			' stays as the fixed leg.
			CenterTop.X = 0
			CenterTop.Y = BustPt.Y
			CenterBottom.X = 0
			CenterBottom.Y = BustPt.Y
			LegLength = LINELENGTH(CenterTop, BustPt)
			LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)
			LegLength = LINELENGTH(CenterAtNeck, BustPt)
			LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)
			LegLength = LINELENGTH(MidNeck, BustPt)
			' MidNeck is pivoted in place here. NeckRight copies the pivoted point, and NeckLeft
			' is then taken from it by a further LinePt call with the same angle.
			LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)
			NeckRight.X = MidNeck.X
			NeckRight.Y = MidNeck.Y
			LegLength = LINELENGTH(MidNeck, BustPt)
			LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
			LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
			LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)
			LegLength = LINELENGTH(MidArmscye, BustPt)
			LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			LocateMid(SideTop, SideBottom, SideDartCenter)
			LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
			LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
			LocateMid(NeckRight, NeckLeft, NeckDartCenter)
			' CenterDartCenter is the midpoint of the pivoted top leg and the fixed bottom leg, so
			' it sits off the center line.
			LocateMid(CenterTop, CenterBottom, CenterDartCenter)
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			'---right or left side piece
			If udtPatterns.BodySide(giPieceCounter) = 0 Then
				BaseX(3) = CenterAtNeck.X
				BaseY(3) = CenterAtNeck.Y
			Else
				BaseX(3) = -CenterAtNeck.X
				BaseY(3) = CenterAtNeck.Y
			End If
			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y
			BaseX(32) = SideTop.X
			BaseY(32) = SideTop.Y
			BaseX(33) = -SideTop.X
			BaseY(33) = SideTop.Y
			BaseX(34) = SideDartCenter.X
			BaseY(34) = SideDartCenter.Y
			BaseX(35) = -SideDartCenter.X
			BaseY(35) = SideDartCenter.Y
			BaseX(36) = SideBottom.X
			BaseY(36) = SideBottom.Y
			BaseX(37) = -SideBottom.X
			BaseY(37) = SideBottom.Y
			BaseX(38) = ArmscyeTop.X
			BaseY(38) = ArmscyeTop.Y
			BaseX(39) = -ArmscyeTop.X
			BaseY(39) = ArmscyeTop.Y
			BaseX(40) = ArmscyeDartCenter.X
			BaseY(40) = ArmscyeDartCenter.Y
			BaseX(41) = -ArmscyeDartCenter.X
			BaseY(41) = ArmscyeDartCenter.Y
			BaseX(42) = ArmscyeBottom.X
			BaseY(42) = ArmscyeBottom.Y
			BaseX(43) = -ArmscyeBottom.X
			BaseY(43) = ArmscyeBottom.Y

			BaseX(44) = ShoulderRight.X
			BaseY(44) = ShoulderRight.Y
			BaseX(45) = -ShoulderRight.X
			BaseY(45) = ShoulderRight.Y
			BaseX(46) = ShoulderDartCenter.X
			BaseY(46) = ShoulderDartCenter.Y
			BaseX(47) = -ShoulderDartCenter.X
			BaseY(47) = ShoulderDartCenter.Y
			BaseX(48) = ShoulderLeft.X
			BaseY(48) = ShoulderLeft.Y
			BaseX(49) = -ShoulderLeft.X
			BaseY(49) = ShoulderLeft.Y

			BaseX(52) = NeckRight.X
			BaseY(52) = NeckRight.Y
			BaseX(53) = -NeckRight.X
			BaseY(53) = NeckRight.Y
			BaseX(54) = NeckDartCenter.X
			BaseY(54) = NeckDartCenter.Y
			BaseX(55) = -NeckDartCenter.X
			BaseY(55) = NeckDartCenter.Y
			BaseX(56) = NeckLeft.X
			BaseY(56) = NeckLeft.Y
			BaseX(57) = -NeckLeft.X
			BaseY(57) = NeckLeft.Y
			' Slots 58 to 63 hold the center dart: the pivoted top leg, the center and the fixed
			' bottom leg.
			BaseX(58) = CenterTop.X
			BaseY(58) = CenterTop.Y
			BaseX(59) = -CenterTop.X
			BaseY(59) = CenterTop.Y
			BaseX(60) = CenterDartCenter.X
			BaseY(60) = CenterDartCenter.Y
			BaseX(61) = -CenterDartCenter.X
			BaseY(61) = CenterDartCenter.Y
			BaseX(62) = CenterBottom.X
			BaseY(62) = CenterBottom.Y
			BaseX(63) = -CenterBottom.X
			BaseY(63) = CenterBottom.Y

			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				' Every slot from 0 to 65 except 50 and 51 has a drafted base here, so those two
				' offsets are the raw client values.
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts a front with only a waist dart. No side dart is found and no point is pivoted, so the
	''' upper points stay where they are first placed. It fills slots 0 to 31 and 64 to 65; slots 32
	''' to 63 stay 0.
	''' </summary>
	Friend Sub SheathWaistDarts()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce Waist Darts Styles
		'*********************************************************************************************
		Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
			' Only the front hip is requested here; FHip is recalculated right after from
			' SidePanelFlag in any case.
			modDartCalculations.GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			MidArmscye.X = Chest
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			' In this style the lower armhole point sits 0.25 inside ArmAtSide instead of on it.
			MidLowerArmscye.X = ArmAtSide.X - 0.25
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			' WaistRight is set straight to Cwd. Because FWDart equals 2 × (BustPt.X − Cwd), this
			' matches the BustPt.X − FWDart / 2 used by the other styles; for example, both give
			' 1.5 when BustPt.X is 3.5.
			WaistRight.X = Cwd
			WaistRight.Y = 0
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0

			' WaistDartCenter lands on BustPt.X, because the two legs are symmetric about it.
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			BaseX(3) = 0
			BaseY(3) = Cf

			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y

			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				' Slots 32 to 63 keep a base of 0 here, so their offsets equal ClientX and
				' ClientY.
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Builds only the side dart and the waist dart. SideTop is moved onto the reshaped side seam
	''' as in the pivoting styles, but nothing above the dart moves, so the shoulder and armhole
	''' keep their base positions. It fills slots 0 to 37 and 64 to 65.
	''' </summary>
	Friend Sub SheathSideWaistDarts()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce SideWaist Darts Styles
		'*********************************************************************************************
		Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
			modDartCalculations.GetHip(HipCir, FHip, BHip)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			MidArmscye.X = Chest
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - FWDart / 2
			WaistRight.Y = 0

			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1
			dpP0.Y = BustPt.Y
			FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			' Only SideTop is moved onto the NewTopLeg–SideWaist line. SideBottom keeps its trial
			' position from LinePt until the Locate call below.
			FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)

			' Locate receives BustPt, the current SideBottom and the BustPt–SideTop distance, and
			' writes SideBottom, so the lower leg is set from the upper leg's length rather than
			' by a second intersection.
			LegLength = LINELENGTH(BustPt, SideTop)
			Locate(BustPt, SideBottom, LegLength, SideBottom)
			' The side dart center is taken after both legs are final; no angle is derived in this
			' style.
			LocateMid(SideTop, SideBottom, SideDartCenter)
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			BaseX(3) = 0
			BaseY(3) = Cf

			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y
			' Slots 32 to 37 hold the side dart: the relocated upper leg, the center and the lower
			' leg.
			BaseX(32) = SideTop.X
			BaseY(32) = SideTop.Y
			BaseX(33) = -SideTop.X
			BaseY(33) = SideTop.Y
			BaseX(34) = SideDartCenter.X
			BaseY(34) = SideDartCenter.Y
			BaseX(35) = -SideDartCenter.X
			BaseY(35) = SideDartCenter.Y
			BaseX(36) = SideBottom.X
			BaseY(36) = SideBottom.Y
			BaseX(37) = -SideBottom.X
			BaseY(37) = SideBottom.Y

			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Moves the intake into the armhole. ArmscyeTop keeps the unpivoted MidArmscye, ArmscyeBottom
	''' is MidArmscye pivoted by dNewDartAngle, and the side and lower armhole points pivot too. The
	''' neck and shoulder points stay fixed. It fills slots 0 to 43 and 64 to 65.
	''' </summary>
	Friend Sub SheathArmscyeDarts()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce Armscye Darts Styles
		'*********************************************************************************************
		Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
			modDartCalculations.GetWaist(WaistCir, FWaist, BWaist)
			modDartCalculations.GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

			Cwd = modDartCalculations.CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			FWDart = (BustPt.X - Cwd) * 2

			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			MidArmscye.Y = (Cf - Depth) / 2 + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0
			WaistLeft.X = BustPt.X + FWDart / 2
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - FWDart / 2
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1
			dpP0.Y = BustPt.Y
			FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			'---new points
			FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			' Both side-dart legs are put on the reshaped side seam before the angles are
			' measured, as in the shoulder style.
			FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			' ArmscyeTop is saved before the pivot. Unlike the shoulder and neck styles,
			' MidArmscye is not replaced, so slots 10 and 11 still hold the unpivoted armhole
			' middle.
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If
            ArmscyeBottom.X = MidArmscye.X
            ArmscyeBottom.Y = MidArmscye.Y
            LegLength = LINELENGTH(ArmscyeBottom, BustPt)
            ' ArmscyeBottom starts as a copy of MidArmscye and is then pivoted in place, giving
            ' the moving armhole dart leg.
            LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom moves by dWaistDartAngle only, while SideTop and the points above it move
            ' by dNewDartAngle.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
            LocateMid(SideTop, SideBottom, SideDartCenter)
            ' ArmscyeDartCenter sits between the fixed upper armhole leg and the pivoted lower
            ' one.
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam
            '---Above waist points always.
            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = -Outseam
            BaseX(2) = 0
            BaseY(2) = 0
            BaseX(3) = 0
            BaseY(3) = Cf

			BaseX(4) = ShoulderAtNeck.X
			BaseY(4) = ShoulderAtNeck.Y
			BaseX(5) = -ShoulderAtNeck.X
			BaseY(5) = ShoulderAtNeck.Y
			BaseX(6) = MidNeck.X
			BaseY(6) = MidNeck.Y
			BaseX(7) = -MidNeck.X
			BaseY(7) = MidNeck.Y
			BaseX(8) = ShoulderAtArm.X
			BaseY(8) = ShoulderAtArm.Y
			BaseX(9) = -ShoulderAtArm.X
			BaseY(9) = ShoulderAtArm.Y
			BaseX(10) = MidArmscye.X
			BaseY(10) = MidArmscye.Y
			BaseX(11) = -MidArmscye.X
			BaseY(11) = MidArmscye.Y
			BaseX(12) = MidLowerArmscye.X
			BaseY(12) = MidLowerArmscye.Y
			BaseX(13) = -MidLowerArmscye.X
			BaseY(13) = MidLowerArmscye.Y
			BaseX(14) = ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = -ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = -SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = FHip
			BaseY(18) = -HipDepth
			BaseX(19) = -FHip
			BaseY(19) = -HipDepth

			BaseX(20) = FHip
			BaseY(20) = -Outseam
			BaseX(21) = -FHip
			BaseY(21) = -Outseam

			BaseX(22) = BustPt.X
			BaseY(22) = BustPt.Y
			BaseX(23) = -BustPt.X
			BaseY(23) = BustPt.Y
			BaseX(24) = BustPt.X
			BaseY(24) = -HipDepth
			BaseX(25) = -BustPt.X
			BaseY(25) = -HipDepth
			BaseX(26) = WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = -WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = -WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = -WaistLeft.X
			BaseY(31) = WaistLeft.Y
			BaseX(32) = SideTop.X
			BaseY(32) = SideTop.Y
			BaseX(33) = -SideTop.X
			BaseY(33) = SideTop.Y
			BaseX(34) = SideDartCenter.X
			BaseY(34) = SideDartCenter.Y
			BaseX(35) = -SideDartCenter.X
			BaseY(35) = SideDartCenter.Y
			BaseX(36) = SideBottom.X
			BaseY(36) = SideBottom.Y
			BaseX(37) = -SideBottom.X
			BaseY(37) = SideBottom.Y
			' Slots 38 to 43 are the armhole dart. The shoulder and neck dart slots 44 to 63 stay
			' 0 in this style.
			BaseX(38) = ArmscyeTop.X
			BaseY(38) = ArmscyeTop.Y
			BaseX(39) = -ArmscyeTop.X
			BaseY(39) = ArmscyeTop.Y
			BaseX(40) = ArmscyeDartCenter.X
			BaseY(40) = ArmscyeDartCenter.Y
			BaseX(41) = -ArmscyeDartCenter.X
			BaseY(41) = ArmscyeDartCenter.Y
			BaseX(42) = ArmscyeBottom.X
			BaseY(42) = ArmscyeBottom.Y
			BaseX(43) = -ArmscyeBottom.X
			BaseY(43) = ArmscyeBottom.Y

			BaseX(64) = PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = -PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strRoutine, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts the back piece with a back waist dart and a back shoulder dart. Back widths come from
	''' BChest, BWaist and BHip. The shoulder dart takes up the amount by which the drafted back
	''' shoulder line is longer than ShLth. Even slots hold -X and odd slots +X, the reverse of the
	''' front Subs; slots 32 to 43 and 52 to 63 stay 0.
	''' </summary>
	Friend Sub SheathBack()
		'*********************************************************************************************
		', PURPOSE: Place points in pattern making array to produce Back Style
		'*********************************************************************************************
    Try
			ReDim XCoor(66)
			ReDim YCoor(66)
			ReDim BaseX(66)
			ReDim BaseY(66)
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					modAlterStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					modAlterStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					modAlterStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			modDartCalculations.GetChest(ChestCir, UnderBust, FChest, BChest)
            ' Literal zeros are passed for the front outputs. BWaist and BHip from these calls are
            ' then replaced by the SidePanelFlag split below.
            modDartCalculations.GetWaist(WaistCir, 0, BWaist)
            modDartCalculations.GetHip(HipCir, 0, BHip)
            If SidePanelFlag = 1 Then
                BChest = ChestCir / 8
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            Else
                BChest = ChestCir / 4
                BWaist = WaistCir / 4
                BHip = HipCir / 4
            End If

			' BSw is half the back shoulder width. Blade sits 0.5 inside it, at Bladelvl, which is
			' 3.5 below BShHt.
			BSw = BackShwd / 2
			Blade = BSw - 0.5
			' Neck is the back neck half-width. For example, NeckCir 14 gives (7 − 1) / 2 − 0.25 =
			' 2.75.
			Neck = (NeckCir / 2 - 1) / 2 - 0.25
			Bladelvl = BShHt - 3.5
			' BWaistDart is half the gap between the shaped side waist (BHip − 0.75) and BWaist.
			' HipCir 40 and WaistCir 28 without a side panel give BHip 10, BWaist 7 and (10 − 0.75
			' − 7) / 2 = 1.125.
			BWaistDart = (BHip - 0.75 - BWaist) / 2
			SideWaist.X = BHip - 0.75
			SideWaist.Y = 0
			ArmAtSide.X = BChest
			ArmAtSide.Y = Depth
			' The back waist dart starts at the CWDart value and extends outward by BWaistDart, so
			' WaistRight is the outer leg; for example, 1.5 and 1.125 put it at 2.625.
			WaistLeft.X = modDartCalculations.CWDart(WaistCir)
			WaistLeft.Y = 0
			WaistRight.X = WaistLeft.X + BWaistDart
			WaistRight.Y = 0
			LocateMid(WaistLeft, WaistRight, WaistDartCenter)
			ShldNeck.X = Neck
			ShldNeck.Y = Cb
			ShldArm.X = BSw
			ShldArm.Y = BShHt
			' Bshlth is the drafted back shoulder length, and BShldDiff is how much it exceeds
			' ShLth. For example, 5.5 against 5 gives 0.5.
			Bshlth = LINELENGTH(ShldNeck, ShldArm)
			BShldDiff = Bshlth - ShLth
			LocateMid(ShldNeck, ShldArm, MidShlth)
			' dpP0 is the center back waist point. BShoulderDtPt is located from MidShlth toward
			' it using the distance 3, giving the point of the shoulder dart.
			dpP0.X = 0
			dpP0.Y = CbWaist
			Locate(MidShlth, dpP0, 3, BShoulderDtPt)
			' Each shoulder dart leg is placed from MidShlth using half of BShldDiff, which is
			' 0.25 each in the example, toward the neck end and the arm end respectively.
			Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)

			' LegLength is taken from the finished left leg before RightDt is set. The second
			' Locate call then resets RightDt from BShoulderDtPt with that length, so both dart
			' legs match.
			LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
			Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
			Locate(BShoulderDtPt, RightDt, LegLength, RightDt)
			LocateMid(RightDt, LeftDt, ShoulderDartCenter)
			' The back princess line drops from the inner waist dart leg straight to the hem.
			PrincessAtHem.X = WaistLeft.X
			PrincessAtHem.Y = -Outseam
			'---Above waist points always.
			BaseX(0) = 0
			BaseY(0) = 0
			BaseX(1) = 0
			BaseY(1) = -Outseam
			BaseX(2) = 0
			BaseY(2) = 0
			BaseX(3) = 0
			BaseY(3) = Cb

			' The back reverses the sign order of the front: each even slot gets the -X point and
			' the odd slot gets +X.
			BaseX(4) = -ShldNeck.X
			BaseY(4) = ShldNeck.Y
			BaseX(5) = ShldNeck.X
			BaseY(5) = ShldNeck.Y

			' Slots 6 and 7 repeat the shoulder-neck point, because the back has no separate
			' mid-neck point.
			BaseX(6) = -ShldNeck.X
			BaseY(6) = ShldNeck.Y
			BaseX(7) = ShldNeck.X
			BaseY(7) = ShldNeck.Y
			BaseX(8) = -BSw
			BaseY(8) = BShHt
			BaseX(9) = BSw
			BaseY(9) = BShHt
			' Slots 10 and 11 take the blade point in place of the front's armhole middle.
			BaseX(10) = -Blade
			BaseY(10) = Bladelvl
			BaseX(11) = Blade
			BaseY(11) = Bladelvl
			' The lower armhole slots sit 0.25 inside ArmAtSide, toward the center line on each
			' side.
			BaseX(12) = -ArmAtSide.X + 0.25
			BaseY(12) = ArmAtSide.Y
			BaseX(13) = ArmAtSide.X - 0.25
			BaseY(13) = ArmAtSide.Y
			BaseX(14) = -ArmAtSide.X
			BaseY(14) = ArmAtSide.Y
			BaseX(15) = ArmAtSide.X
			BaseY(15) = ArmAtSide.Y
			BaseX(16) = -SideWaist.X
			BaseY(16) = SideWaist.Y
			BaseX(17) = SideWaist.X
			BaseY(17) = SideWaist.Y
			BaseX(18) = -BHip
			BaseY(18) = -HipDepth
			BaseX(19) = BHip
			BaseY(19) = -HipDepth

			BaseX(20) = -BHip
			BaseY(20) = -Outseam
			BaseX(21) = BHip
			BaseY(21) = -Outseam

			' Slots 22 and 23 put the top of the back waist dart 1 below the armhole depth, at the
			' dart's center X.
			BaseX(22) = -WaistDartCenter.X
			BaseY(22) = ArmAtSide.Y - 1
			BaseX(23) = WaistDartCenter.X
			BaseY(23) = ArmAtSide.Y - 1
			BaseX(24) = -WaistDartCenter.X
			BaseY(24) = -HipDepth
			BaseX(25) = WaistDartCenter.X
			BaseY(25) = -HipDepth
			BaseX(26) = -WaistRight.X
			BaseY(26) = WaistRight.Y
			BaseX(27) = WaistRight.X
			BaseY(27) = WaistRight.Y
			BaseX(28) = -WaistDartCenter.X
			BaseY(28) = WaistDartCenter.Y
			BaseX(29) = WaistDartCenter.X
			BaseY(29) = WaistDartCenter.Y
			BaseX(30) = -WaistLeft.X
			BaseY(30) = WaistLeft.Y
			BaseX(31) = WaistLeft.X
			BaseY(31) = WaistLeft.Y
			' Slots 44 to 49 hold the back shoulder dart legs and center, with RightDt in the
			' slots that the front uses for ShoulderRight.
			BaseX(44) = -RightDt.X
			BaseY(44) = RightDt.Y
			BaseX(45) = RightDt.X
			BaseY(45) = RightDt.Y
			BaseX(46) = -ShoulderDartCenter.X
			BaseY(46) = ShoulderDartCenter.Y
			BaseX(47) = ShoulderDartCenter.X
			BaseY(47) = ShoulderDartCenter.Y
			BaseX(48) = -LeftDt.X
			BaseY(48) = LeftDt.Y
			BaseX(49) = LeftDt.X
			BaseY(49) = LeftDt.Y
			' Slots 50 and 51 hold the back shoulder dart point; only this Sub sets them.
			BaseX(50) = -BShoulderDtPt.X
			BaseY(50) = BShoulderDtPt.Y
			BaseX(51) = BShoulderDtPt.X
			BaseY(51) = BShoulderDtPt.Y

			' PrincessAtHem follows the back sign order, negative in slot 64 and positive in slot
			' 65.
			BaseX(64) = -PrincessAtHem.X
			BaseY(64) = PrincessAtHem.Y
			BaseX(65) = PrincessAtHem.X
			BaseY(65) = PrincessAtHem.Y

			Dim intCount As Integer
			For intCount = 0 To 65
				' Offsets are formed for slots 0 to 65 just as in the front styles; the unset back
				' slots give the raw client values.
				XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
				YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
			Next intCount
		Catch ex As System.Exception
			Dim strRoutine As String
			strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
			' Errors go to GeneralError under this Sub's name, and the arrays keep whatever was
			' written before the failure.
			GeneralError(strRoutine, ex)
		End Try
	End Sub
End Module
