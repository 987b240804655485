Module modFitDefaultSettings

	''' <summary>
	''' Resets udtDefault to factory fit values. Most offsets are zero and the rest are fixed
	''' numbers or are derived from udtMeas and the three shell globals.
	''' </summary>
	Friend Sub LoadFactoryFitDefaultsSettings()

		Call modDraw.GetTummyAdjustment()

		udtDefault.FitNotes = ""

		' This is skipped when gbLoadStyle is set, so udtSetting.BustCupAdj is left unchanged.
		If (gbLoadStyle = False) Then Call DefaultBustCupAdjustment(udtSetting.BustCupAdj)

		'### SET BASIC SLEEVE & SHELL MEASUREMENTS ###
		If gdShWrist = 0 Then gdShWrist = udtMeas.Height * 0.35
		' For example, height 64 and Cb 16 give a sideseam of 40.
		If gdSideseam = 0 Then gdSideseam = udtMeas.Height - udtMeas.Cb - 8
		If gdWristCir = 0 Then gdWristCir = 10

		'******************************* EASE & DARTS INFORMATION **************************************
		'CHEST AREA EASE
		udtDefault.ChestEase = 0
		udtDefault.WaistEase = 0
		udtDefault.HipEase = 0
		udtDefault.CrotchEase = 0
		udtDefault.FDarts = 0

		'## WAIST FIT ## - 0=Loose, 1 = Medium, 2 = Fitted
		udtDefault.WaistFit = 1

		'Default Zero Ease Adjustment
		udtDefault.ZeroEase = True

		'CHEST LEVEL
		udtDefault.FChestLevel = 0
		udtDefault.FChestWidth = 0
		udtDefault.BChestLevel = 0
		udtDefault.BChestWidth = 0

		'INITIALIZE CROTCH INFORMATION
		udtDefault.FCrotchHeight = 0
		udtDefault.BCrotchHeight = 0
		udtDefault.FCrotchWidth = 0
		udtDefault.BCrotchWidth = 0

		'SIDEBACK POINT
		udtDefault.SideArmPoint = 0
		udtDefault.SideWaistPoint = 0
		udtDefault.SideHipPoint = 0

		udtDefault.ArmDrop = 0

		udtDefault.ShoulderLength = 0

		'Shoulder measurements for dart positioning
		udtDefault.ShoulderPoint = 0
		udtDefault.ShoulderHeight = 0

		'NECK DEFAULT MEASUREMENTS
		udtDefault.FNeckDepth = 0.25
		udtDefault.BNeckDepth = 0.25
		udtDefault.NeckPoint = 0
		udtDefault.NeckWidth = 0.25
		udtDefault.CollarWidth = 2

		'UPPER BUST LEVEL-BUST APEX
		udtDefault.ShldBust = udtMeas.BustDepth 'THIS WILL BE THE MIDPOINT OF THE FRONT SHOULDER LINE OR THE S&S POINT
		' For example, a BustPoint of 7 gives an apex of 3.5.
		udtDefault.BustApex = udtMeas.BustPoint / 2

		'DARTS
		udtDefault.LFDartLength = 3
		udtDefault.LBDartLength = 6
		udtDefault.UFDartLength = 1
		udtDefault.UBDartLength = 1
		udtDefault.BTorsoDartPosition = 3		'THE DISTANCE FROM THE S&S POINT
		udtDefault.BShoulderDartLength = 3   'REFERS TO TRIANGLE DART (SET EQUAL FOR NOW)
		udtDefault.DartOverride = 0
		'THESE ARE DISTANCES THAT ARE SET INDEPENDENTLY IN THE BACK AND FRONT
		'FROM THEIR RESPECTIVE CB & CF
		udtDefault.FDartPosition = 3			'DISTANCE FROM DARTS TO CENTER FRONT OR APEX OF FRONT DART
		udtDefault.BDartPosition = 3			'DISTANCE FROM DART TO CENTER BACK....(THIS IS THE DEFAULT FOR FLAT DARTS)
		udtDefault.BTorsoDartPosition = 3		'DISTANCE IN FROM THE S&A, S&W OR S&H POINT IN THE BACK
		udtDefault.NumFTorsoDarts = 0			'This is the number of torso darts in the front
		udtDefault.NumBTorsoDarts = 0			'This is the number of torso darts in the back

		udtDefault.NumFWaistDarts = 0
		udtDefault.NumBWaistDarts = 0
		udtDefault.BackDarts = 0 'THIS IS USED TYPICALLY FOR DARTS ALONG A YOKE OR INVERTED V.

		'Shell back measurements
		udtDefault.SSMove = 0
		udtDefault.PantHemMove = 0
		udtDefault.CfDrop = 0
		udtDefault.CbDrop = 0
		udtDefault.SsDrop = 0
		udtDefault.FCrotchExt = 0
		udtDefault.BCrotchExt = 0

		'PANTS DEFAULT MEASUREMENTS
		udtDefault.WildCut = False
		udtDefault.PantCrotchCut = 1
		' The low waist starts at the full waist circumference.
		udtDefault.LowWaist = udtMeas.WaistCir
		udtDefault.HipShape = 0
		udtDefault.HipDepth = 8
		' Half the sideseam plus 3, so a sideseam of 40 gives 23.
		udtDefault.KneeDepth = gdSideseam / 2 + 3
		' For example, a wrist length of 22.4 gives a sleeve length of 16.4.
		udtDefault.ShellSleeveLength = gdShWrist - 6
		udtDefault.ShellSleeveHemCir = 9
		udtDefault.ShellPantLength = giInseam

		' For example, a hip circumference of 40 gives a pant hem circumference of 15.
		udtDefault.ShellPantHemCir = udtMeas.HipCir * 0.4 - 1

		udtDefault.ShellKneeDepth = gdSideseam / 2 + 3
		udtDefault.ShellKneeWidth = 0.5

		' Garment types 4 and 2 end at HipDepth (8). Every other type ends at KneeDepth, which
		' depends on the sideseam.
		Select Case giGarmentType 'SET GARMENT LENGTH TO HIP DEPTH
			Case 4 : udtDefault.ShellFinLength = udtDefault.HipDepth
			Case 2 : udtDefault.ShellFinLength = udtDefault.HipDepth
			Case Else : udtDefault.ShellFinLength = udtDefault.KneeDepth
		End Select

		Call LoadShellDefaultsRecord()

	End Sub

	''' <summary>
	''' Copies udtDefault into the matching udtShell fields. udtDefault must already hold the wanted
	''' values, because these fields are overwritten.
	''' </summary>
	Friend Sub LoadShellDefaultSettings()
		'##################################
		'LOAD SHELL SETTINGS
		'##################################

		udtShell.BraCupSize = udtMeas.BraCupSize
		' The underbust comes from its own calculation, not from udtDefault.
		udtShell.UnderBust = GetShellUnderbustMeasurement()
		udtShell.FDarts = udtDefault.FDarts
		udtShell.ChestEase = udtDefault.ChestEase
		udtShell.WaistEase = udtDefault.WaistEase
		udtShell.HipEase = udtDefault.HipEase
		udtShell.CrotchEase = udtDefault.CrotchEase
		udtShell.WaistFit = udtDefault.WaistFit
		udtShell.FinLength = udtDefault.ShellFinLength
		udtShell.SleeveLength = udtDefault.ShellSleeveLength
		udtShell.SleeveHem = udtDefault.ShellSleeveHemCir
		udtShell.FNeckDepth = udtDefault.FNeckDepth
		udtShell.BNeckDepth = udtDefault.BNeckDepth
		udtShell.NeckPoint = udtDefault.NeckPoint
		udtShell.NeckWidth = udtDefault.NeckWidth
		If udtShell.NeckPoint = 0 Then
			udtShell.FNeckPoint = 0
			udtShell.BNeckPoint = 0
		ElseIf udtShell.NeckPoint > 0 Then
			' Front and back always take opposite signs. The front gets the negated neck point and
			' the back keeps it as is, so 0.5 gives front -0.5 and back 0.5, and -0.5 gives front
			' 0.5 and back -0.5.
			udtShell.FNeckPoint = -udtShell.NeckPoint
			udtShell.BNeckPoint = udtShell.NeckPoint
		ElseIf udtShell.NeckPoint < 0 Then
			udtShell.FNeckPoint = System.Math.Abs(udtShell.NeckPoint)
			udtShell.BNeckPoint = udtShell.NeckPoint
		End If

		udtShell.ShoulderLength = udtDefault.ShoulderLength
		udtShell.ShoulderPoint = udtDefault.ShoulderPoint
		udtShell.ShoulderHeight = udtDefault.ShoulderHeight
		If udtShell.ShoulderPoint = 0 Then
			udtShell.FShoulderPoint = 0
			udtShell.BShoulderPoint = 0
		ElseIf udtShell.ShoulderPoint > 0 Then
			' Same sign rule as the neck point: the front gets the negated shoulder point and the
			' back keeps it.
			udtShell.FShoulderPoint = -udtShell.ShoulderPoint
			udtShell.BShoulderPoint = udtShell.ShoulderPoint
		ElseIf udtShell.ShoulderPoint < 0 Then
			udtShell.FShoulderPoint = System.Math.Abs(udtShell.ShoulderPoint)
			udtShell.BShoulderPoint = udtShell.ShoulderPoint
		End If
		udtShell.ArmDropSetting = udtDefault.ArmDrop
		udtShell.DartOverride = udtDefault.DartOverride
		udtShell.ShldBust = udtDefault.ShldBust
		udtShell.BustApex = udtDefault.BustApex
		udtShell.LFDartLength = udtDefault.LFDartLength
		udtShell.LBDartLength = udtDefault.LBDartLength
		udtShell.UFDartLength = udtDefault.UFDartLength
		udtShell.UBDartLength = udtDefault.UBDartLength
		udtShell.FDartPosition = udtDefault.FDartPosition
		udtShell.BDartPosition = udtDefault.BDartPosition
		udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
		udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
		udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
		udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts 'THIS IS THE NUMBER OF DARTS AT THE FRONT WAIST
		udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts    'THIS IS THE NUMBER OF DARTS AT THE BACK WAIST
		udtShell.SideArmPoint = udtDefault.SideArmPoint
		udtShell.SideWaistPoint = udtDefault.SideWaistPoint
		udtShell.SideHipPoint = udtDefault.SideHipPoint
		udtShell.LowWaist = udtDefault.LowWaist
		udtShell.CfDrop = udtDefault.CfDrop ' LOAD CF DROP FOR HI-LO TOP
		udtShell.CbDrop = udtDefault.CbDrop ' LOAD CB DROP FOR HI-LO TOP
		udtShell.SsDrop = udtDefault.SsDrop ' LOAD SS DROP FOR HI-LO TOP
		udtShell.SsMove = udtDefault.SSMove
		udtShell.PantHemMove = udtDefault.PantHemMove
		udtShell.FCrotchExt = udtDefault.FCrotchExt
		udtShell.BCrotchExt = udtDefault.BCrotchExt
		udtShell.LowHipDepth = udtDefault.HipShape ' LOAD LOW HIP INFO LOAD LOW HIP INFO LOAD LOW HIP INFO
		udtShell.HipDepth = udtDefault.HipDepth  ' LOAD HIP DEPTH INFO LOAD HIP DEPTH INFO LOAD HIP DEPTH INFO
		udtShell.KneeDepth = udtDefault.ShellKneeDepth
		udtShell.KneeWidth = udtDefault.ShellKneeWidth  'LOAD DEFAULT KNEE WIDTH SETTING (1/2" IN)
		udtShell.PantsFinLength = udtDefault.ShellPantLength 'LOAD DEFAULT P IN
		udtShell.PantsHemCir = udtDefault.ShellPantHemCir
		udtShell.WildCut = udtDefault.WildCut ' GIVES WIDE OPENING TO VERY SMALL PANTS SO NO WAIST AND CROTCH SPACE WILL BE LOST.
		udtShell.FChestLevel = udtDefault.FChestLevel
		udtShell.BChestLevel = udtDefault.BChestLevel
		udtShell.FChestWidth = udtDefault.FChestWidth
		udtShell.BChestWidth = udtDefault.BChestWidth
		udtShell.FNeckWidth = udtDefault.FNeckWidth
		udtShell.FNeckHeight = udtDefault.FNeckHeight
		udtShell.BNeckWidth = udtDefault.FNeckWidth
		udtShell.BNeckHeight = udtDefault.FNeckHeight
		udtShell.FCrotchHeight = udtDefault.FCrotchHeight
		udtShell.BCrotchHeight = udtDefault.BCrotchHeight
		udtShell.FCrotchWidth = udtDefault.FCrotchWidth
		udtShell.BCrotchWidth = udtDefault.BCrotchWidth

	End Sub

End Module
