' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modWaistlineFacings

    Private CfHem As modStructures.Point2d
	Private CbHem As modStructures.Point2d
	Private colLayerColor As System.Drawing.Color
	Private FSideHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private iLayerNum As Integer = - 1
    Private dAngle As Double

	''' <summary>
	''' Skirt front and back yoke or facing pieces. Flared Hip Yoke uses straight sides and yoke
	''' labels.
	''' </summary>
	Friend Sub SkirtYokedWaistline(ByVal dFacingWidth As Double)
		
		'Draws Front and Back Yoke Pieces and Facings
		
		Dim FDartPt2 As modStructures.Point2d
		
		'Draws Front Yoke and Facing Seams
		'Gets Layer Color for Front Yoke
		GetLayer(iLayerNum, colLayerColor, 9)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		'Calculate Dart Points
		CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
        'Call Waistline Closure Calculation Subroutines
		WaistbandExtensions(FExtension, BExtension)
		FSideWaist.X = FSideWaist.X + 0.25  ' Adds a little fudge factor to give back of darts a point
		FDartPt2.X = 0
		FDartPt2.Y = CfWaistPt.Y - dFacingWidth
		SkirtYokeFrontSeams(CfWaistPt, FDartPt2)
		DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
		If udtStyle.NumFTorsoDarts = 1 Then
			DartAngle = DartAngle / 2
		End If
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        ' The side corner is placed gdFYokeLength from the centre-front facing corner toward P3.
        ' The yoke depth at the side comes from that global, not from the side curve.
        Locate(dpP0, P3, gdFYokeLength, P3)
        ' The offsets of 0.01 and 0.25 give the arc a middle point distinct from P3. The back uses
        ' -0.01.
        P1.X = P3.X + 0.01
        P1.Y = P3.Y + 0.25
		Select Case (udtStyleText.LStyle)
            Case "Flared Hip Yoke"
                AddLineBP(P0, P3)
		    Case Else
                AddArcBP(P0, P1, P3)
        End Select

        dpP1.X = -FCwd
        dpP1.Y = FDartPt2.Y
        AddArcBP(P3, dpP1, FDartPt2)
		If udtSetting.SeamAll > 0 Then
			AddSeams(131, modLayerConstants.colYFront, True)
		End If
		dpP0.X = - (FCwd + 0.5)
		dpP0.Y = CfWaistPt.Y - 1
		Select Case (udtStyleText.LStyle)
		Case "Flared Hip Yoke"
			gsPieceName = "Yoke Front"
		Case Else
			gsPieceName = "Facing Front"
		End Select
		DrawText(dpP0, 131)
		dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(131, dpP0)
		
		'Draws Back Yoke and Facing
		'Gets Layer Color for Back Yoke
        GetLayer(iLayerNum, colLayerColor, 10)
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)

        BSideWaist.X = BSideWaist.X - 0.5
        FDartPt2.X = CbWaistPt.X
        FDartPt2.Y = CbWaistPt.Y - dFacingWidth
		SkirtYokeBackSeams(CbWaistPt, FDartPt2)
		DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
		If udtStyle.NumBTorsoDarts = 1 Then
			DartAngle = DartAngle / 2
		End If
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
		
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        Locate(dpP0, P3, gdBYokeLength, P3)
        P1.X = P3.X - 0.01
        P1.Y = P3.Y + 0.25
		Select Case (udtStyleText.LStyle)
            Case "Flared Hip Yoke"
                AddLineBP(P0, P3)
            Case Else
                AddArcBP(P0, P1, P3)
		End Select
		dpP0.X = CbWaistPt.X
		dpP0.Y = CbWaistPt.Y - dFacingWidth
		dpP1.X = CbWaistPt.X + BCwd
		dpP1.Y = CbWaistPt.Y - dFacingWidth
		AddArcBP(dpP0, dpP1, P3)
		'FacingPrompts
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 1
		Select Case (udtStyleText.LStyle)
		Case "Flared Hip Yoke"
			gsPieceName = "Yoke Back"
		Case Else
			gsPieceName = "Facing Back"
		End Select
		DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then
            AddSeams(132, modLayerConstants.colYBack, True)
        End If
		' This offset depends on FSideHip still holding the skirt hip point loaded at the start.
		dpP0.X = FSideHip.X
		dpP0.Y = 8
        SeparatePieces(132, dpP0)
		
	End Sub

	''' <summary>
	''' Pants front and back yoke pieces, with LYokeDepth as the depth.
	''' </summary>
	Friend Sub PantYokedWaistline(ByVal dFacingWidth As Double)
		
		'Draws Pants Facings
		
		'Front of Dart
        GetLayer(iLayerNum, colLayerColor, 9)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
	
        WaistbandExtensions(FExtension, BExtension)

        ' FCwd is the negated front dart position and BCwd the back dart position. Both become the
        ' X of the arcs' middle points.
        FCwd = -udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition
        ' The width passed in is replaced here. Every facing width below is LYokeDepth.
        dFacingWidth = udtSetting.LYokeDepth

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        AddLineBP(dpP0, CfWaistPt)
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
        If udtStyle.NumFTorsoDarts = 1 Then
            DartAngle = DartAngle / 2
        End If
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)
        dpP1.X = FCwd
        dpP1.Y = CfWaistPt.Y
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        Locate(dpP0, P3, gdFYokeLength, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        AddArcBP(P0, P1, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        AddLineBP(P3, dpP0)
        If udtSetting.SeamAll > 0 Then
            AddSeams(131, modLayerConstants.colYFront, True)
        End If

        'FacingPrompts
        dpP0.X = FCwd + 0.5
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke and Front Facing"
        DrawText(dpP0, 131)
        dpP0.X = 0
        dpP0.Y = 8
        SeparatePieces(131, dpP0)
		
		'Back of Dart
        GetLayer(iLayerNum, colLayerColor, 10)
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

        BSideWaist.X = BSideWaist.X - 0.5
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth

        AddLineBP(dpP0, CbWaistPt)
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then
            DartAngle = DartAngle / 2
        End If
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, -DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, -DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, -DartAngle, P2)
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
		
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        Locate(dpP0, P3, gdBYokeLength, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        AddArcBP(P3, P1, P0)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        AddLineBP(dpP0, P3)

		'FacingPrompts
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Yoke and Back Facing"
		DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then
            AddSeams(132, modLayerConstants.colYBack, True)
        End If
		dpP0.X = FSideHip.X
		dpP0.Y = 8
		SeparatePieces(132, dpP0)
		
	End Sub

End Module
