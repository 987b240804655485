' Builds the ClientX/ClientY point buffers (indices 0–66) for sheath bodice pieces: six front
' variants that differ in where the bust shaping goes (shoulder, neck, center front, waist only,
' side plus waist, armscye), plus one back piece. Every sub reads the current piece's dart counts
' from udtPatterns at giPieceCounter, loads body measurements for udtGlobal.BodyType into the
' module fields, and derives front or back chest, waist and hip widths. It then places points in
' one frame: waist at Y = 0, center line at X = 0, hem at Y = -Outseam. The pivoting front
' variants find the bust point and a waist dart straddling it, cut the side seam with a horizontal
' through the bust, and pass chosen points through LinePt around BustPt by a combined dart angle.
' Each point is written once at one index and again with X negated at its partner index, so the
' buffers hold both halves; because all subs share module-level fields and ReDim zeroes the
' buffers, slots a variant does not set read as (0,0).
Option Strict Off
Option Explicit On

Imports CADEngineCameoDotNet
''' <summary>
''' The fields below are shared by every sub here and keep their values between calls; each sub
''' overwrites the ones it uses before reading them, except that a body type matching no Case leaves
''' the previous call's measurements in place.
''' </summary>
Module modSheathStylesClient
	'===============================================================================
	'************************ Client Variables  ***********************************
	'===============================================================================
	Dim ShWrist As Double 'shoulder to wrist length
	Dim BicepCir As Double 'bicep circumference
	Dim WristCir As Double 'wrist circumference
	Dim BShHt As Double 'Back shoulder height
	Dim CrotchLength As Double
	'===============================================================================
	'************************ Client subroutines ***********************************
	'===============================================================================
	Dim ArmDepth As modStructures.Point2d
	''' <summary>
	''' Hem end of the princess line, always at Y = -Outseam: straight below the bust point on
	''' fronts (X = BustPt.X) and below WaistLeft on the back.
	''' </summary>
	Dim PrincessAtHem As modStructures.Point2d
	Dim NewSideArm As modStructures.Point2d
	''' <summary>
	''' Angle at BustPt between the re-cut SideTop and SideBottom, as measured by CalcAngle; it
	''' feeds dNewDartAngle.
	''' </summary>
	Dim dSideDartAngle As Double
	'===============================================================================
	'************************ Neck Dart variables ***********************************
	'===============================================================================
	Dim ShoulderAtNeck As modStructures.Point2d
	''' <summary>
	''' Neck point 0.6875 across from the shoulder-at-neck X and 0.8125 above Cf; the neck and
	''' center variants move it around BustPt, the others leave it as set.
	''' </summary>
	Dim MidNeck As modStructures.Point2d
	Dim ShoulderAtArm As modStructures.Point2d
	''' <summary>
	''' Center-front neck point (0, Cf), used only by SheathCenterDartsClient, where it is pivoted
	''' and can move off the center line.
	''' </summary>
	Dim CenterAtNeck As modStructures.Point2d
	''' <summary>
	''' Dart counts copied from udtPatterns for the current piece; of the three, only
	''' iNumAboveWaistDarts changes the geometry in this module.
	''' </summary>
	Dim iNumDarts As Integer
	Dim iNumBelowDarts As Integer
	''' <summary>
	''' Zero means the waist dart's angle is folded into the pivot (dNewDartAngle = side + waist);
	''' any other value pivots by the side angle alone.
	''' </summary>
	Dim iNumAboveWaistDarts As Integer
	''' <summary>
	''' Angle at BustPt spanned by WaistLeft and WaistRight; built from the same inputs as DartAngle
	''' and used on its own to move SideBottom.
	''' </summary>
	Dim dWaistDartAngle As Double
	''' <summary>
	''' Angle by which every pivoted upper point is moved; it is only valid after the side and waist
	''' angles are computed and the above-waist count is tested.
	''' </summary>
	Dim dNewDartAngle As Double
	'===============================================================================
	'************************ Female Client variables ***********************************
	'===============================================================================
	Dim Cf As Double 'Center front med of clavicle to waist
	Dim FrntShwd As Double 'Front shoulder width from med of clavile
	Dim FSlope As Double 'Front Shoulder slope
	Dim ShLth As Double 'Shoulder length
	Dim ChestCir As Double 'Chest circumference
	Dim UnderBust As Double 'Under Bust circumference
	Dim BustDepth As Double 'Bust depth from Front neck
	Dim BustApex As Double 'Bust Apex
	Dim Cb As Double 'Back length from vertabre to Waist
	Dim BackShwd As Double 'Back shoulder width from vertabre
	Dim BSlope As Double 'Back should slope
	Dim NeckCir As Double 'Neck Hole Circumference
	Dim WaistCir As Double 'Waist Circumference
	Dim Outseam As Double 'Outseam - waist to lower heel
	Dim HipCir As Double 'Hip circumference
	Dim HipDepth As Double 'Hip depth from waist
	Dim Crotch As Double 'Body rise
	Dim KneeDepth As Double 'Back inseam - waist to floor
	Dim Bladelvl As Double 'Height of shoulder blade 
	'===============================================================================
	'************************ Sheath Sub variables  ***********************************
	'===============================================================================
	Dim FShHt As Double 'Shoulder height front
	Dim FChest As Double 'Front chest circumference
	Dim BChest As Double 'Back Chest Circumference
	Dim FWaist As Double 'Front waist circumference
	Dim BWaist As Double 'Back waist circumference
	'===============================================================================
	'************************ Femaile Sub variables ***********************************
	'===============================================================================
	Dim FHip As Double 'Front hip circumference
	Dim BHip As Double 'Back hip Circumference
	''' <summary>
	''' On fronts this becomes the X of WaistRight, because FWDart is built as twice the gap from it
	''' to BustPt.X; on the back CWDart is called again directly for WaistLeft.
	''' </summary>
	Dim Cwd As Double 'Width at CB from side
	''' <summary>
	''' Back waist dart width: half the amount by which the back hip width less 0.75 exceeds the
	''' back waist width.
	''' </summary>
	Dim BWaistDart As Double
	Dim FWDart As Double 'Width of Waist Dart 
	Dim Ff As Double 'Average center front position
	Dim FSW As Double 'Front Sholder Width
	Dim Depth As Double 'Depth of side seam from neck point
	Dim BodyWidth As Double 'Width of pattern from side to side
	Dim Chest As Double 'Chest width
	Dim CbWaist As Double 'Back waist length from vertabre
	Dim FShrise As Double
	''' <summary>
	''' Side seam at waist level, 0.75 inside the front or back hip width; on fronts the side seam
	''' used for intersections runs from ArmAtSide (or NewTopLeg) down to here.
	''' </summary>
	Dim SideWaist As modStructures.Point2d
	''' <summary>
	''' Waist dart angle measured before any pivoting; used only to lay off the first SideBottom and
	''' NewTopLeg.
	''' </summary>
	Dim DartAngle As Double
	''' <summary>
	''' Pivot for every front dart: X is half of BustApex, Y is BustDepth below Ff.
	''' </summary>
	Dim BustPt As modStructures.Point2d
	'===============================================================================
	'************************ Male variables ***********************************
	'===============================================================================
	Dim BSw As Double 'Back shoulder width
	Dim Blade As Double ' Balde width
	Dim Neck As Double 'Neck line
	Dim Bshlth As Double 'Back shoulder length
	'===============================================================================
	'************************ Sholder Sub variables ***********************************
	'===============================================================================
	Dim ShldNeck As modStructures.Point2d
	''' <summary>
	''' Back shoulder dart legs on the shoulder line, each BShldDiff/2 from MidShlth; RightDt is
	''' then re-placed from BShoulderDtPt using the LeftDt leg length.
	''' </summary>
	Dim LeftDt As modStructures.Point2d
	Dim RightDt As modStructures.Point2d
	Dim ArmAtSide As modStructures.Point2d
	''' <summary>
	''' How much longer the back shoulder line (ShldNeck to ShldArm) is than ShLth; the back
	''' shoulder dart is sized from this excess.
	''' </summary>
	Dim BShldDiff As Double
	''' <summary>
	''' Back shoulder dart point, produced by Locate from MidShlth with a length of 3 toward the (0,
	''' CbWaist) aim point.
	''' </summary>
	Dim BShoulderDtPt As modStructures.Point2d
	Dim ShldArm As modStructures.Point2d
	Dim MidShlth As modStructures.Point2d
	''' <summary>
	''' Scratch distance recomputed before each LinePt or Locate call, always from the point's
	''' position before that call moves it.
	''' </summary>
	Dim LegLength As Double
	''' <summary>
	''' ArmAtSide laid off by DartAngle; it becomes the upper end of the side seam segment in the
	''' FindInt calls that re-cut SideTop and SideBottom.
	''' </summary>
	Dim NewTopLeg As modStructures.Point2d
	Dim NewBotLeg As modStructures.Point2d

	'===============================================================================
	'************************ Dart Variables ***********************************
	'===============================================================================

	Dim WaistLeft As modStructures.Point2d
	Dim WaistRight As modStructures.Point2d
	Dim WaistDartCenter As modStructures.Point2d
	Dim ShoulderLeft As modStructures.Point2d
	Dim ShoulderRight As modStructures.Point2d
	Dim ShoulderDartCenter As modStructures.Point2d
	Dim CenterTop As modStructures.Point2d
	Dim CenterBottom As modStructures.Point2d
	Dim CenterDartCenter As modStructures.Point2d
	Dim SideBottom As modStructures.Point2d
	Dim SideTop As modStructures.Point2d
	Dim SideDartCenter As modStructures.Point2d
	Dim NeckRight As modStructures.Point2d
	Dim NeckLeft As modStructures.Point2d
	Dim NeckDartCenter As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	''' <summary>
	''' Copy of MidArmscye taken before any pivot, so the armscye dart keeps one leg at the original
	''' position and ArmscyeBottom at the pivoted one.
	''' </summary>
	Dim ArmscyeTop As modStructures.Point2d
    Dim ArmscyeDartCenter As modStructures.Point2d
	Dim MidPoint As modStructures.Point2d
	Dim OldPoint As modStructures.Point2d
	Dim Int1 As modStructures.Point2d
	Dim Int2 As modStructures.Point2d
	Dim P0 As modStructures.Point2d
	Dim p1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
	Dim MidArmscye As modStructures.Point2d
	Dim MidLowerArmscye As modStructures.Point2d
	''' <summary>
	''' Scratch point: on fronts a second point on the horizontal through BustPt for FindInt, on the
	''' back the (0, CbWaist) aim point for the dart point.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d

    '****************************************************************
    '*** Sheath Close Fit Subroutine
    '****************************************************************

	Friend Sub SheathShoulderDartsClient()

		' Front sheath with the bust shaping moved to a shoulder dart: after the shared setup, the
		' shoulder-at-arm, armscye and side points go through LinePt around BustPt by
		' dNewDartAngle. The dart opens between ShoulderRight (midpoint of the original shoulder
		' line) and ShoulderLeft; any exception is logged and swallowed, so the buffers can be
		' left partly filled.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			' Only the above-waist count is read later; it picks between the two dart-angle
			' formulas.
			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				' Each getter fills the same list of module fields by reference; there is no Case
				' Else, so an unlisted body type keeps the previous call's values.
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			Call GetHip(HipCir, FHip, BHip)

			' With a side panel the front takes an eighth of each circumference, otherwise a
			' quarter: ChestCir 36 gives FChest 4.5 or 9.
			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If

			' CWDart receives the full waist; its result fixes the inner leg of the front waist
			' dart through FWDart.
			Cwd = CWDart(WaistCir)

			'****************************************************
			'*** Primary Client Measures
			'****************************************************

			BodyWidth = ChestCir / 2
			' The armscye midpoint sits 0.25 inside the front shoulder width FSW.
			Chest = FSW - 0.25
			' Example: BustApex 7, Ff 15 and BustDepth 9 put the bust point at (3.5, 6).
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			' The dart is centred on the bust: with BustPt.X 3.5 and Cwd 2, FWDart is 3, so
			' WaistRight.X = 3.5 - 1.5 = 2 (equal to Cwd) and WaistLeft.X = 5.
			FWDart = (BustPt.X - Cwd) * 2
			' Unpivoted neck and shoulder corners; several of these are later overwritten in
			' place, so any read after the pivot sees the moved position.
			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			' Halfway between underarm depth and Cf: Depth 8 and Cf 14 give Y 11.
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			' In this variant it starts equal to ArmAtSide and both get the same pivot, so slots
			' 12–15 repeat the underarm pair.
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			' The side seam reaches the waist 0.75 inside the hip width.
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Shoulder Dart
			'****************************************************

			Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - (FWDart / 2)
			WaistRight.Y = 0
			' DartAngle and dWaistDartAngle below come from identical inputs; DartAngle is the one
			' used for the first layout of SideBottom and NewTopLeg.
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			' dpP0 sits one unit right of BustPt at the same height, so FindInt's second segment
			' is the horizontal through the bust.
			dpP0.X = BustPt.X + 1.0#
			dpP0.Y = BustPt.Y
			' SideTop starts where the side seam ArmAtSide–SideWaist meets that horizontal.
			Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			' SideBottom is laid off from BustPt past SideTop at SideTop's own distance, using the
			' waist dart angle.
			Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			' LegLength is measured from the unmoved ArmAtSide, so NewTopLeg keeps the underarm's
			' distance from the bust.
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			' Both side legs are re-cut where their lines from BustPt cross the moved seam
			' NewTopLeg–SideWaist; SideTop and SideBottom are input and output, so their old
			' values are consumed.
			Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			' Side dart angle is measured only after both legs are re-cut.
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

			' With no separate above-waist dart, the waist dart's angle is added to the side angle
			' and all of it goes into this sub's dart.
			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If

			'*** Shoulder Dart
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			' ShoulderLeft is the second shoulder dart leg; ShoulderRight is not moved, so the
			' dart opening follows dNewDartAngle.
			Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

			'*** Neckline
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			' ShoulderAtArm is both input and output, so its pre-pivot position is gone after this
			' call; ShoulderRight was already derived from it.
			Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

			'*** Armscye
			LegLength = LINELENGTH(MidArmscye, BustPt)
			' ArmscyeBottom is the pivoted MidArmscye; the next lines keep the original in
			' ArmscyeTop and then move MidArmscye onto the pivoted point, so slot 10 and slot 42
			' hold the same point.
			Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			' The lower armscye and underarm get the same pivot as the upper points, so the
			' armhole moves with the rotated side.
			Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

			'*** Side
			LegLength = LINELENGTH(SideTop, BustPt)
			' SideTop moves with the upper body by dNewDartAngle, while SideBottom moves only by
			' dWaistDartAngle, so the two side legs turn by different amounts.
			Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			' Dart centers are midpoints of their two legs and must come after the pivots, since
			' they read the final leg positions.
			Call LocateMid(SideTop, SideBottom, SideDartCenter)
			Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

			'*** Shoulder
			Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

			' Princess line drops straight from the bust point to hem level.
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cf

			' From here each pair stores the computed point at the even index and its mirror, X
			' negated, at the odd one.
			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			' Hip and hem pairs use FHip, not SideWaist, so the skirt side runs straight down from
			' hip depth to the hem.
			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			' Slots 24/25 mark the bust vertical at hip depth.
			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			'*** SideDart
			ClientX(32) = SideTop.X
			ClientY(32) = SideTop.Y
			ClientX(33) = -SideTop.X
			ClientY(33) = SideTop.Y

			ClientX(34) = SideDartCenter.X
			ClientY(34) = SideDartCenter.Y
			ClientX(35) = -SideDartCenter.X
			ClientY(35) = SideDartCenter.Y

			ClientX(36) = SideBottom.X
			ClientY(36) = SideBottom.Y
			ClientX(37) = -SideBottom.X
			ClientY(37) = SideBottom.Y

			ClientX(38) = ArmscyeTop.X
			ClientY(38) = ArmscyeTop.Y
			ClientX(39) = -ArmscyeTop.X
			ClientY(39) = ArmscyeTop.Y

			ClientX(40) = ArmscyeDartCenter.X
			ClientY(40) = ArmscyeDartCenter.Y
			ClientX(41) = -ArmscyeDartCenter.X
			ClientY(41) = ArmscyeDartCenter.Y

			ClientX(42) = ArmscyeBottom.X
			ClientY(42) = ArmscyeBottom.Y
			ClientX(43) = -ArmscyeBottom.X
			ClientY(43) = ArmscyeBottom.Y

			'*** Shoulder Dart
			ClientX(44) = ShoulderRight.X
			ClientY(44) = ShoulderRight.Y
			ClientX(45) = -ShoulderRight.X
			ClientY(45) = ShoulderRight.Y

			ClientX(46) = ShoulderDartCenter.X
			ClientY(46) = ShoulderDartCenter.Y
			ClientX(47) = -ShoulderDartCenter.X
			ClientY(47) = ShoulderDartCenter.Y

			ClientX(48) = ShoulderLeft.X
			ClientY(48) = ShoulderLeft.Y
			ClientX(49) = -ShoulderLeft.X
			ClientY(49) = ShoulderLeft.Y

			' Slots 50–63 are not set in this variant and keep the zero from ReDim.
			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			' Errors are logged with this method's name and not rethrown, so the caller continues
			' with whatever the buffers held when the error occurred.
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub

    '****************************************************************
    '*** Sheath Close Fit Subroutine
    '****************************************************************

	Friend Sub SheathNeckDartsClient()

		' Front sheath with both a neck dart and the shoulder dart: setup and side-leg
		' construction match the shoulder variant. In addition, NeckLeft is MidNeck moved around
		' BustPt and ShoulderAtNeck is moved in place, while NeckRight keeps MidNeck's original
		' position.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			' A literal 0 fills the back-hip slot; BHip is not read by this variant.
			Call GetHip(HipCir, FHip, 0)

			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If

			Cwd = CWDart(WaistCir)

			'****************************************************
			'*** Primary Client Measures
			'****************************************************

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
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Shoulder Dart
			'****************************************************

			Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - (FWDart / 2)
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1.0#
			dpP0.Y = BustPt.Y
			Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If

			'*** Neck
			NeckRight.X = MidNeck.X
			NeckRight.Y = MidNeck.Y
			LegLength = LINELENGTH(MidNeck, BustPt)
			Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
			' ShoulderAtNeck is pivoted in place; ShoulderRight, already built from its old value,
			' is not affected.
			LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
			Call LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

			'*** Shoulder Dart
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

			'*** Neckline
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

			'*** Armscye
			LegLength = LINELENGTH(MidArmscye, BustPt)
			Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

			'*** Side
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			Call LocateMid(SideTop, SideBottom, SideDartCenter)
			Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

			'*** Shoulder
			Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

			'*** Neck
			Call LocateMid(NeckRight, NeckLeft, NeckDartCenter)

			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cf

			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			'*** SideDart
			ClientX(32) = SideTop.X
			ClientY(32) = SideTop.Y
			ClientX(33) = -SideTop.X
			ClientY(33) = SideTop.Y

			ClientX(34) = SideDartCenter.X
			ClientY(34) = SideDartCenter.Y
			ClientX(35) = -SideDartCenter.X
			ClientY(35) = SideDartCenter.Y

			ClientX(36) = SideBottom.X
			ClientY(36) = SideBottom.Y
			ClientX(37) = -SideBottom.X
			ClientY(37) = SideBottom.Y

			ClientX(38) = ArmscyeTop.X
			ClientY(38) = ArmscyeTop.Y
			ClientX(39) = -ArmscyeTop.X
			ClientY(39) = ArmscyeTop.Y

			ClientX(40) = ArmscyeDartCenter.X
			ClientY(40) = ArmscyeDartCenter.Y
			ClientX(41) = -ArmscyeDartCenter.X
			ClientY(41) = ArmscyeDartCenter.Y

			ClientX(42) = ArmscyeBottom.X
			ClientY(42) = ArmscyeBottom.Y
			ClientX(43) = -ArmscyeBottom.X
			ClientY(43) = ArmscyeBottom.Y

			'*** Shoulder Dart
			ClientX(44) = ShoulderRight.X
			ClientY(44) = ShoulderRight.Y
			ClientX(45) = -ShoulderRight.X
			ClientY(45) = ShoulderRight.Y

			ClientX(46) = ShoulderDartCenter.X
			ClientY(46) = ShoulderDartCenter.Y
			ClientX(47) = -ShoulderDartCenter.X
			ClientY(47) = ShoulderDartCenter.Y

			ClientX(48) = ShoulderLeft.X
			ClientY(48) = ShoulderLeft.Y
			ClientX(49) = -ShoulderLeft.X
			ClientY(49) = ShoulderLeft.Y

			' Neck dart legs and center go to slots 52–57; slots 50/51 and 58–63 stay zero in this
			' variant.
			ClientX(52) = NeckRight.X
			ClientY(52) = NeckRight.Y
			ClientX(53) = -NeckRight.X
			ClientY(53) = NeckRight.Y

			ClientX(54) = NeckDartCenter.X
			ClientY(54) = NeckDartCenter.Y
			ClientX(55) = -NeckDartCenter.X
			ClientY(55) = NeckDartCenter.Y

			ClientX(56) = NeckLeft.X
			ClientY(56) = NeckLeft.Y
			ClientX(57) = -NeckLeft.X
			ClientY(57) = NeckLeft.Y

			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub

    '****************************************************************
    '*** Sheath Close Fit Subroutine
    '****************************************************************

	Friend Sub SheathCenterDartsClient()

		' Front sheath with a center-front dart: besides the shoulder, neck, armscye and side
		' pivots, CenterTop and CenterAtNeck move around BustPt. CenterBottom stays on the center
		' line at bust height, so the center dart opens from (0, BustPt.Y).
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			Call GetHip(HipCir, FHip, 0)

			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If
			'****************************************************
			'*** Primary Client Measures
			'****************************************************
			Cwd = CWDart(WaistCir)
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
			' CenterAtNeck starts on the center line at neck height and is pivoted later, so slot
			' 3 can end up with a nonzero X.
			CenterAtNeck.X = 0
			CenterAtNeck.Y = Cf
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidArmscye.X = Chest
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Shoulder Dart
			'****************************************************

			Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - (FWDart / 2)
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1.0#
			dpP0.Y = BustPt.Y
			Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If

			'*** Center
			CenterTop.X = 0
			' Both center legs start on the center line level with BustPt; only CenterTop is
			' pivoted.
			CenterTop.Y = BustPt.Y
			CenterBottom.X = 0
			CenterBottom.Y = BustPt.Y
			LegLength = LINELENGTH(CenterTop, BustPt)
			Call LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)
			LegLength = LINELENGTH(CenterAtNeck, BustPt)
			' The center neck point gets the same pivot, so the neckline start follows the moved
			' center.
			Call LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)

			'*** Neck
			LegLength = LINELENGTH(MidNeck, BustPt)
			' Unlike the neck variant, MidNeck is pivoted in place first, NeckRight copies that
			' pivoted point, and NeckLeft is that MidNeck passed through LinePt once more by the
			' same angle.
			Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)
			NeckRight.X = MidNeck.X
			NeckRight.Y = MidNeck.Y
			LegLength = LINELENGTH(MidNeck, BustPt)
			Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
			LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
			Call LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

			'*** Shoulder Dart
			LegLength = LINELENGTH(ShoulderRight, BustPt)
			Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

			'*** Neckline
			LegLength = LINELENGTH(ShoulderAtArm, BustPt)
			Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

			'*** Armscye
			LegLength = LINELENGTH(MidArmscye, BustPt)
			Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
			ArmscyeTop.X = MidArmscye.X
			ArmscyeTop.Y = MidArmscye.Y
			MidArmscye.X = ArmscyeBottom.X
			MidArmscye.Y = ArmscyeBottom.Y
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

			'*** Side
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(SideBottom, BustPt)
			Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			Call LocateMid(SideTop, SideBottom, SideDartCenter)
			Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

			'*** Shoulder
			Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

			'*** Neck
			Call LocateMid(NeckRight, NeckLeft, NeckDartCenter)

			' Center dart midpoint between the pivoted CenterTop and the fixed CenterBottom.
			Call LocateMid(CenterTop, CenterBottom, CenterDartCenter)
			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			If udtPatterns.BodySide(giPieceCounter) = 0 Then
				ClientX(3) = CenterAtNeck.X
				ClientY(3) = CenterAtNeck.Y
			Else
				ClientX(3) = -CenterAtNeck.X
				ClientY(3) = CenterAtNeck.Y
			End If

			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			'*** SideDart
			ClientX(32) = SideTop.X
			ClientY(32) = SideTop.Y
			ClientX(33) = -SideTop.X
			ClientY(33) = SideTop.Y

			ClientX(34) = SideDartCenter.X
			ClientY(34) = SideDartCenter.Y
			ClientX(35) = -SideDartCenter.X
			ClientY(35) = SideDartCenter.Y

			ClientX(36) = SideBottom.X
			ClientY(36) = SideBottom.Y
			ClientX(37) = -SideBottom.X
			ClientY(37) = SideBottom.Y

			ClientX(38) = ArmscyeTop.X
			ClientY(38) = ArmscyeTop.Y
			ClientX(39) = -ArmscyeTop.X
			ClientY(39) = ArmscyeTop.Y

			ClientX(40) = ArmscyeDartCenter.X
			ClientY(40) = ArmscyeDartCenter.Y
			ClientX(41) = -ArmscyeDartCenter.X
			ClientY(41) = ArmscyeDartCenter.Y

			ClientX(42) = ArmscyeBottom.X
			ClientY(42) = ArmscyeBottom.Y
			ClientX(43) = -ArmscyeBottom.X
			ClientY(43) = ArmscyeBottom.Y

			'*** Shoulder Dart
			ClientX(44) = ShoulderRight.X
			ClientY(44) = ShoulderRight.Y
			ClientX(45) = -ShoulderRight.X
			ClientY(45) = ShoulderRight.Y

			ClientX(46) = ShoulderDartCenter.X
			ClientY(46) = ShoulderDartCenter.Y
			ClientX(47) = -ShoulderDartCenter.X
			ClientY(47) = ShoulderDartCenter.Y

			ClientX(48) = ShoulderLeft.X
			ClientY(48) = ShoulderLeft.Y
			ClientX(49) = -ShoulderLeft.X
			ClientY(49) = ShoulderLeft.Y

			ClientX(52) = NeckRight.X
			ClientY(52) = NeckRight.Y
			ClientX(53) = -NeckRight.X
			ClientY(53) = NeckRight.Y

			ClientX(54) = NeckDartCenter.X
			ClientY(54) = NeckDartCenter.Y
			ClientX(55) = -NeckDartCenter.X
			ClientY(55) = NeckDartCenter.Y

			ClientX(56) = NeckLeft.X
			ClientY(56) = NeckLeft.Y
			ClientX(57) = -NeckLeft.X
			ClientY(57) = NeckLeft.Y

			' Center dart legs and center fill 58–63, so this variant sets every slot from 0 to 65
			' except 50 and 51.
			ClientX(58) = CenterTop.X
			ClientY(58) = CenterTop.Y
			ClientX(59) = -CenterTop.X
			ClientY(59) = CenterTop.Y

			ClientX(60) = CenterDartCenter.X
			ClientY(60) = CenterDartCenter.Y
			ClientX(61) = -CenterDartCenter.X
			ClientY(61) = CenterDartCenter.Y

			ClientX(62) = CenterBottom.X
			ClientY(62) = CenterBottom.Y
			ClientX(63) = -CenterBottom.X
			ClientY(63) = CenterBottom.Y

			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub


	'****************************************************************
	'*** Sheath Close Fit Subroutine
	'****************************************************************

	Friend Sub SheathWaistDartsClient()

		' Front sheath with only a waist dart: nothing is pivoted, so shoulder, armscye and side
		' points stay where the primary measures put them, and only slots 0–31 and 64–65 are
		' filled.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			Call GetHip(HipCir, FHip, 0)

			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If

			'****************************************************
			'*** Primary Client Measures
			'****************************************************

			Cwd = CWDart(WaistCir)
			BodyWidth = ChestCir / 2
			Chest = FSW - 0.25
			BustPt.X = BustApex / 2
			BustPt.Y = Ff - BustDepth
			' Same dart width formula as the other fronts; WaistRight is then set straight to Cwd,
			' which equals BustPt.X - FWDart/2 anyway.
			FWDart = (BustPt.X - Cwd) * 2
			ShoulderAtNeck.X = FShrise
			ShoulderAtNeck.Y = Ff
			MidNeck.X = FShrise + 0.6875
			MidNeck.Y = Cf + 0.8125
			ShoulderAtArm.X = FSW
			ShoulderAtArm.Y = FShHt
			MidArmscye.X = Chest
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			' In this variant the lower armscye point sits 0.25 inside the underarm point instead
			' of on it.
			MidLowerArmscye.X = ArmAtSide.X - 0.25
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Waist Dart
			'****************************************************

			WaistRight.X = Cwd
			WaistRight.Y = 0
			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			' Midpoint of the two legs; with the earlier numbers (Cwd 2, WaistLeft 5) it lands on
			' BustPt.X = 3.5.
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)

			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cf

			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			' Side, armscye, shoulder, neck and center dart slots (32–63) stay zero in this
			' variant.
			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub

    '****************************************************************
    '*** Sheath Close Fit Subroutine
    '****************************************************************

	Friend Sub SheathSideWaistDartsClient()

		' Front sheath with a side dart and a waist dart and no pivot of the upper body. SideTop
		' is found on the side seam as in the other fronts, then SideBottom is set from SideTop's
		' distance to BustPt, so shoulder, neck and armscye points keep their primary positions.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			Call GetHip(HipCir, FHip, BHip)

			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If

			Cwd = CWDart(WaistCir)

			'****************************************************
			'*** Primary Client Measures
			'****************************************************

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
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			ArmAtSide.X = FChest
			ArmAtSide.Y = Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Side and Waist Darts
			'****************************************************

			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - (FWDart / 2)
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1.0#
			dpP0.Y = BustPt.Y
			Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			' Only SideTop is re-cut against the moved seam NewTopLeg–SideWaist; SideBottom keeps
			' the position LinePt gave it from the first SideTop.
			Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			' The length comes from the re-cut SideTop and goes to Locate with SideBottom as both
			' input and output, so the lower leg is set from the upper leg's length.
			LegLength = LINELENGTH(BustPt, SideTop)
			Call Locate(BustPt, SideBottom, LegLength, SideBottom)
			Call LocateMid(SideTop, SideBottom, SideDartCenter)

			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cf

			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			'*** SideDart
			ClientX(32) = SideTop.X
			ClientY(32) = SideTop.Y
			ClientX(33) = -SideTop.X
			ClientY(33) = SideTop.Y

			ClientX(34) = SideDartCenter.X
			ClientY(34) = SideDartCenter.Y
			ClientX(35) = -SideDartCenter.X
			ClientY(35) = SideDartCenter.Y

			ClientX(36) = SideBottom.X
			ClientY(36) = SideBottom.Y
			ClientX(37) = -SideBottom.X
			ClientY(37) = SideBottom.Y

			' Armscye, shoulder, neck and center dart slots 38–63 are not set here and stay zero.
			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub

    '****************************************************************
    '*** Sheath Close Fit Subroutine
    '****************************************************************

	Friend Sub SheathArmscyeDartsClient()

		' Front sheath with an armscye dart: shoulder and neck stay unpivoted, and ArmscyeTop
		' keeps the original MidArmscye. ArmscyeBottom, ArmAtSide, MidLowerArmscye and SideTop
		' move around BustPt by dNewDartAngle, and SideBottom moves by the waist angle only.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set FChest, FWaist, FHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			Call GetWaist(WaistCir, FWaist, BWaist)
			Call GetHip(HipCir, FHip, 0)

			If SidePanelFlag = 1 Then
				FChest = ChestCir / 8
				FWaist = WaistCir / 8
				FHip = HipCir / 8
			Else
				FChest = ChestCir / 4
				FWaist = WaistCir / 4
				FHip = HipCir / 4
			End If

			Cwd = CWDart(WaistCir)

			'****************************************************
			'*** Primary Client Measures
			'****************************************************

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
			MidArmscye.Y = ((Cf - Depth) / 2) + Depth
			MidLowerArmscye.X = ArmAtSide.X
			MidLowerArmscye.Y = ArmAtSide.Y
			SideWaist.X = FHip - 0.75
			SideWaist.Y = 0

			'****************************************************
			'*** Armscye Dart
			'****************************************************

			WaistLeft.X = BustPt.X + (FWDart / 2)
			WaistLeft.Y = 0
			WaistRight.X = BustPt.X - (FWDart / 2)
			WaistRight.Y = 0
			DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
			Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
			dpP0.X = BustPt.X + 1.0#
			dpP0.Y = BustPt.Y
			Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
			dpP0.X = -FChest
			dpP0.Y = Depth
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
			Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
			Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
			dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
			dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

			'*** Armscye
			ArmscyeTop.X = MidArmscye.X
			' MidArmscye itself is never moved in this variant, so slot 10 equals ArmscyeTop in
			' slot 38.
			ArmscyeTop.Y = MidArmscye.Y

			If iNumAboveWaistDarts = 0 Then
				dNewDartAngle = dSideDartAngle + dWaistDartAngle
			Else
				dNewDartAngle = dSideDartAngle
			End If
			'*** Armscye
			ArmscyeBottom.X = MidArmscye.X
			' ArmscyeBottom starts as a copy of MidArmscye and is then pivoted in place.
			ArmscyeBottom.Y = MidArmscye.Y
			LegLength = LINELENGTH(ArmscyeBottom, BustPt)
			Call LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)

			'*** Side
			LegLength = LINELENGTH(SideBottom, BustPt)
			' Each of these calls reads only its own point and BustPt, so their order does not
			' change the result.
			Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
			LegLength = LINELENGTH(SideTop, BustPt)
			Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)
			LegLength = LINELENGTH(ArmAtSide, BustPt)
			Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)
			LegLength = LINELENGTH(MidLowerArmscye, BustPt)
			Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
			Call LocateMid(SideTop, SideBottom, SideDartCenter)
			Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

			PrincessAtHem.X = BustPt.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cf

			ClientX(4) = ShoulderAtNeck.X
			ClientY(4) = ShoulderAtNeck.Y
			ClientX(5) = -ShoulderAtNeck.X
			ClientY(5) = ShoulderAtNeck.Y

			ClientX(6) = MidNeck.X
			ClientY(6) = MidNeck.Y
			ClientX(7) = -MidNeck.X
			ClientY(7) = MidNeck.Y

			'*** Shoulder
			ClientX(8) = ShoulderAtArm.X
			ClientY(8) = ShoulderAtArm.Y
			ClientX(9) = -ShoulderAtArm.X
			ClientY(9) = ShoulderAtArm.Y
			'*** Armscye Top
			ClientX(10) = MidArmscye.X
			ClientY(10) = MidArmscye.Y
			ClientX(11) = -MidArmscye.X
			ClientY(11) = MidArmscye.Y
			'*** Arm To Side
			ClientX(12) = MidLowerArmscye.X
			ClientY(12) = MidLowerArmscye.Y
			ClientX(13) = -MidLowerArmscye.X
			ClientY(13) = MidLowerArmscye.Y

			ClientX(14) = ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = -ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = -SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = FHip
			ClientY(18) = -HipDepth
			ClientX(19) = -FHip
			ClientY(19) = -HipDepth

			ClientX(20) = FHip
			ClientY(20) = -Outseam
			ClientX(21) = -FHip
			ClientY(21) = -Outseam

			'*** Bust
			ClientX(22) = BustPt.X
			ClientY(22) = BustPt.Y
			ClientX(23) = -BustPt.X
			ClientY(23) = BustPt.Y

			ClientX(24) = BustPt.X
			ClientY(24) = -HipDepth
			ClientX(25) = -BustPt.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = -WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = -WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = -WaistLeft.X
			ClientY(31) = WaistLeft.Y

			'*** SideDart
			ClientX(32) = SideTop.X
			ClientY(32) = SideTop.Y
			ClientX(33) = -SideTop.X
			ClientY(33) = SideTop.Y

			ClientX(34) = SideDartCenter.X
			ClientY(34) = SideDartCenter.Y
			ClientX(35) = -SideDartCenter.X
			ClientY(35) = SideDartCenter.Y

			ClientX(36) = SideBottom.X
			ClientY(36) = SideBottom.Y
			ClientX(37) = -SideBottom.X
			ClientY(37) = SideBottom.Y

			' The armscye dart fills 38–43; shoulder, neck and center dart slots stay zero.
			ClientX(38) = ArmscyeTop.X
			ClientY(38) = ArmscyeTop.Y
			ClientX(39) = -ArmscyeTop.X
			ClientY(39) = ArmscyeTop.Y

			ClientX(40) = ArmscyeDartCenter.X
			ClientY(40) = ArmscyeDartCenter.Y
			ClientX(41) = -ArmscyeDartCenter.X
			ClientY(41) = ArmscyeDartCenter.Y

			ClientX(42) = ArmscyeBottom.X
			ClientY(42) = ArmscyeBottom.Y
			ClientX(43) = -ArmscyeBottom.X
			ClientY(43) = ArmscyeBottom.Y

			ClientX(64) = PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = -PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

	End Sub

	'****************************************************************
	'*** Sheath Close Fit Subroutine
	'****************************************************************

	Friend Sub SheathBackClient()

		' Back sheath piece with no bust pivot. It lays out the back widths and a back waist dart
		' starting at CWDart, plus a back shoulder dart sized by how much the back shoulder line
		' exceeds ShLth, then writes the pairs with the mirror sign reversed relative to the
		' fronts.
		Try
            'redim all buffer arrays to 67 indices
            ReDim ClientX(66)
            ReDim ClientY(66)

			iNumDarts = udtPatterns.NumDarts(giPieceCounter)
			iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
			iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

			'****************************************************
			'*** Set Current Body Data
			'****************************************************

			Select Case udtGlobal.BodyType
				Case BodyTypes.Women
					Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Men
					Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
				Case BodyTypes.Children
					Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
			End Select

			'****************************************************
			'*** Set BChest, BWaist, BHip
			'****************************************************

			Call GetChest(ChestCir, UnderBust, FChest, BChest)
			' A literal 0 fills each front slot; the flag test below replaces BWaist and BHip
			' anyway.
			Call GetWaist(WaistCir, 0, BWaist)
			Call GetHip(HipCir, 0, BHip)

			' Same eighth-or-quarter split as the fronts, applied to the back widths; BChest from
			' GetChest is overwritten here as well.
			If SidePanelFlag = 1 Then
				BChest = ChestCir / 8
				BWaist = WaistCir / 8
				BHip = HipCir / 8
			Else
				BChest = ChestCir / 4
				BWaist = WaistCir / 4
				BHip = HipCir / 4
			End If
			'****************************************************
			'*** Primary Client Measures
			'****************************************************
			BSw = BackShwd / 2
			' The back shoulder reaches half of BackShwd from center, and the blade line sits 0.5
			' inside it.
			Blade = BSw - 0.5
			' Back neck width: NeckCir 14 gives ((7 - 1) / 2) - 0.25 = 2.75.
			Neck = ((NeckCir / 2) - 1) / 2 - 0.25
			' Blade level is 3.5 below the back shoulder height.
			Bladelvl = BShHt - 3.5
			' Example: HipCir 38 and WaistCir 28 without side panel give BHip 9.5 and BWaist 7, so
			' BWaistDart = (8.75 - 7) / 2 = 0.875.
			BWaistDart = ((BHip - 0.75) - BWaist) / 2
			SideWaist.X = BHip - 0.75
			SideWaist.Y = 0
			ArmAtSide.X = BChest
			ArmAtSide.Y = Depth
			' The back dart starts at CWDart(WaistCir) and opens outward by BWaistDart, so
			' WaistLeft is the inner leg here, the reverse of the fronts.
			WaistLeft.X = CWDart(WaistCir)
			WaistLeft.Y = 0
			WaistRight.X = WaistLeft.X + BWaistDart
			WaistRight.Y = 0
			Call LocateMid(WaistLeft, WaistRight, WaistDartCenter)
			ShldNeck.X = Neck
			ShldNeck.Y = Cb
			ShldArm.X = BSw
			ShldArm.Y = BShHt
			' Example: a 5.25 back shoulder line against ShLth 4.75 leaves BShldDiff 0.5, split as
			' 0.25 on each side of MidShlth.
			Bshlth = LINELENGTH(ShldNeck, ShldArm)
			BShldDiff = Bshlth - ShLth

            '****************************************
            Call LocateMid(ShldNeck, ShldArm, MidShlth)
            ' dpP0 is set to (0, CbWaist) only as the aim point; Locate receives MidShlth, this
            ' point and the length 3 to produce BShoulderDtPt.
            dpP0.X = 0
            dpP0.Y = CbWaist
            Call Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            '****************************************

			Call Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)
			' The leg length is measured from LeftDt before RightDt exists, then reused to
			' re-place RightDt from BShoulderDtPt, so the right leg takes the left leg's length.
			LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
			Call Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
			Call Locate(BShoulderDtPt, RightDt, LegLength, RightDt)
			Call LocateMid(RightDt, LeftDt, ShoulderDartCenter)
			' The back princess line drops from the waist dart's inner leg to hem level.
			PrincessAtHem.X = WaistLeft.X
			PrincessAtHem.Y = -Outseam

			'****************************************************
			'*** Make All Points Available
			'****************************************************

			ClientX(0) = 0
			ClientY(0) = 0

			ClientX(1) = 0
			ClientY(1) = -Outseam

			ClientX(2) = 0
			ClientY(2) = 0

			'*** Neck
			ClientX(3) = 0
			ClientY(3) = Cb

			' Back pairs are mirrored the other way: even slots take the negated X and odd slots
			' the positive one.
			ClientX(4) = -ShldNeck.X
			ClientY(4) = ShldNeck.Y
			ClientX(5) = ShldNeck.X
			ClientY(5) = ShldNeck.Y

			' Slots 6/7 repeat the shoulder-neck pair; the back has no separate mid-neck point.
			ClientX(6) = -ShldNeck.X
			ClientY(6) = ShldNeck.Y
			ClientX(7) = ShldNeck.X
			ClientY(7) = ShldNeck.Y

			'*** Shoulder
			ClientX(8) = -BSw
			ClientY(8) = BShHt
			ClientX(9) = BSw
			ClientY(9) = BShHt
			'*** Armscye Top
			ClientX(10) = -Blade
			' The armscye top sits at the blade width and blade level.
			ClientY(10) = Bladelvl
			ClientX(11) = Blade
			ClientY(11) = Bladelvl
			'*** Arm To Side
			ClientX(12) = -(ArmAtSide.X - 0.25)
			' The lower armscye is 0.25 inside the underarm point.
			ClientY(12) = ArmAtSide.Y
			ClientX(13) = ArmAtSide.X - 0.25
			ClientY(13) = ArmAtSide.Y

			ClientX(14) = -ArmAtSide.X
			ClientY(14) = ArmAtSide.Y
			ClientX(15) = ArmAtSide.X
			ClientY(15) = ArmAtSide.Y

			'*** Side & Skirt
			ClientX(16) = -SideWaist.X
			ClientY(16) = SideWaist.Y
			ClientX(17) = SideWaist.X
			ClientY(17) = SideWaist.Y

			ClientX(18) = -BHip
			ClientY(18) = -HipDepth
			ClientX(19) = BHip
			ClientY(19) = -HipDepth

			ClientX(20) = -BHip
			ClientY(20) = -Outseam
			ClientX(21) = BHip
			ClientY(21) = -Outseam

			'*** Waist
			ClientX(22) = -WaistDartCenter.X
			' The bust-row slots on the back hold the waist dart's vertical: its top is one unit
			' below underarm depth, and slots 24/25 put its bottom at hip depth.
			ClientY(22) = ArmAtSide.Y - 1
			ClientX(23) = WaistDartCenter.X
			ClientY(23) = ArmAtSide.Y - 1

			ClientX(24) = -WaistDartCenter.X
			ClientY(24) = -HipDepth
			ClientX(25) = WaistDartCenter.X
			ClientY(25) = -HipDepth

			'*** Waist
			ClientX(26) = -WaistRight.X
			ClientY(26) = WaistRight.Y
			ClientX(27) = WaistRight.X
			ClientY(27) = WaistRight.Y

			ClientX(28) = -WaistDartCenter.X
			ClientY(28) = WaistDartCenter.Y
			ClientX(29) = WaistDartCenter.X
			ClientY(29) = WaistDartCenter.Y

			ClientX(30) = -WaistLeft.X
			ClientY(30) = WaistLeft.Y
			ClientX(31) = WaistLeft.X
			ClientY(31) = WaistLeft.Y

			' Shoulder dart legs, dart center and the dart point fill 44–51; slots 32–43 and 52–63
			' stay zero.
			ClientX(44) = -RightDt.X
			ClientY(44) = RightDt.Y
			ClientX(45) = RightDt.X
			ClientY(45) = RightDt.Y

			ClientX(46) = -ShoulderDartCenter.X
			ClientY(46) = ShoulderDartCenter.Y
			ClientX(47) = ShoulderDartCenter.X
			ClientY(47) = ShoulderDartCenter.Y

			ClientX(48) = -LeftDt.X
			ClientY(48) = LeftDt.Y
			ClientX(49) = LeftDt.X
			ClientY(49) = LeftDt.Y

			ClientX(50) = -BShoulderDtPt.X
			ClientY(50) = BShoulderDtPt.Y
			ClientX(51) = BShoulderDtPt.X
			ClientY(51) = BShoulderDtPt.Y

			ClientX(64) = -PrincessAtHem.X
			ClientY(64) = PrincessAtHem.Y
			ClientX(65) = PrincessAtHem.X
			ClientY(65) = PrincessAtHem.Y

		Catch ex As Exception
			' As in the front subs, the error is logged under this method's name and not rethrown.
			Dim strProcName As String
			strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProcName, ex)
		End Try

    End Sub

End Module
