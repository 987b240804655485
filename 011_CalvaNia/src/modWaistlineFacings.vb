' Draws the waistline facing, yoke and raised or faced waistband pieces of pant and skirt
' patterns, with one Sub per style. Most facing Subs refill the module-level points from
' GetPantDimensions or GetSkirtDimensions, compute dart points, turn the side waist and side hip
' points about DartPt1 by the dart angle, and then outline the piece with AddLineBP and
' three-point AddArcBP calls. Each facing or yoke piece ends the same way: GetLayer picks its
' layer, gsPieceName and DrawText label it, AddSeams runs (usually only when udtSetting.SeamAll is
' positive), and SeparatePieces offsets it, with the same layer number passed to all three. All
' Subs share and overwrite the same Private point fields, so a value left by one step is read by
' the next. The front piece must be finished before the back dart call replaces RDart1, LDart1 and
' DartPt1.
Option Strict Off
Option Explicit On

Module modWaistlineFacings
	
	''' <summary>
	''' Layer colour filled in by GetLayer together with iLayerNum; it is passed straight back into
	''' GetLayer and the yoke seam helpers.
	''' </summary>
	Private colLayerColor As System.Drawing.Color
	''' <summary>
	''' FExtension is filled by WaistbandExtensions and then rewritten per closure in SkirtFacing,
	''' or used as the width of the front overlap rectangle in TieredSkirtFacing.
	''' </summary>
	Private FExtension, BExtension As Double
	''' <summary>
	''' GetPantDimensions fills these mid points, and the pant Subs then recompute FMidHip and
	''' BMidHip from the crotch settings before using them.
	''' </summary>
	Private FMidHip, BMidHip As modStructures.Point2d
	Private FMidCrotch, BMidCrotch As modStructures.Point2d
    Private bReturnVal As Boolean
	''' <summary>
	''' CrotchInt, MidCrotch and MidHip are shared scratch results of FindInt and LocateMid in the
	''' back pant facings.
	''' </summary>
	Private CrotchInt As modStructures.Point2d
    Private MidCrotch As modStructures.Point2d
	Private MidHip As modStructures.Point2d
	Private CrotchPt As modStructures.Point2d
    ''' <summary>
    ''' FWaist and BWaist are the arc distances that place the turned side waist on the waist curve;
    ''' dAngle is scratch for the high-waist and faced-waist Subs.
    ''' </summary>
    Private FWaist, BWaist, SDart, dAngle As Double
    ''' <summary>
    ''' X positions used as the middle point of waist and lower-edge arcs. The pant Subs derive them
    ''' from side hip X and grain, the skirt Subs take them from GetSkirtDimensions, and
    ''' PantYokedWaistline takes them from the dart positions.
    ''' </summary>
    Private FCwd, BCwd As Double
	Private FGrain As Double
	Private BGrain As Double
	Private FHem As Double
	Private BHem As Double
	Private FDart As Double
	Private BDart As Double
	Private FCrotchExt, BCrotchExt As Double
	Private CbWaistPt, FSideWaist As modStructures.Point2d
	''' <summary>
	''' Dart leg and tip points. A front dart call fills them first, and a back dart call later
	''' replaces them inside the same Sub.
	''' </summary>
	Private LDart1 As modStructures.Point2d
    Private DartPt1 As modStructures.Point2d
    Private RDart1 As modStructures.Point2d
    Private RDart2 As modStructures.Point2d
    Private LDart2 As modStructures.Point2d
    Private DartPt2 As modStructures.Point2d
	Private CbWaist As modStructures.Point2d
	''' <summary>
	''' dpP0, dpP1 and dpP2 are scratch points rewritten many times per Sub; each use sets the
	''' fields it needs just before the call.
	''' </summary>
	Private dpP1 As modStructures.Point2d
	
	Private dpP0 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	''' <summary>
	''' DartAngle is the turn applied to the side points; LegLength is recomputed before every
	''' LinePt call as that point's distance from DartPt1.
	''' </summary>
	Private DartAngle As Double
    Private DartPoint As modStructures.Point2d
	Private LegLength As Double
    ''' <summary>
    ''' Scratch points whose roles change per Sub; in the dart-turning Subs P0, P1 and P2 hold the
    ''' turned side waist, mid-side and side hip points, and P3 holds the lower side corner.
    ''' </summary>
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	
    ''' <summary>
    ''' Hem points are filled only by the yoke hemline helpers in TieredSkirtFacing, where their Y
    ''' replaces the dart tip Y.
    ''' </summary>
    Private CfHem As modStructures.Point2d
	Private FSideHem As modStructures.Point2d
	Private CbHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private CfWaistPt, BSideWaist As modStructures.Point2d
	Private FSideHip As modStructures.Point2d
	Private BSideHip As modStructures.Point2d
	Private BCrotchPt As modStructures.Point2d
	''' <summary>
	''' Starts at -1, meaning no layer yet; each GetLayer call overwrites it before any geometry is
	''' added.
	''' </summary>
	Private iLayerNum As Integer = - 1
	
	
	
	''' <summary>
	''' Draws a front pant facing without a dart turn, then a back facing whose side is turned about
	''' the back dart point. The front outline is the waist line, a short side curve of depth
	''' FacingWidth, a centre edge toward FMidHip and a straight lower edge. The back steps match
	''' those in PantFacing and PantFacingBack.
	''' </summary>
	Friend Sub PantNoDartFacing()
		
		'Draws Pants Facings
		'Calls
		'    AddArcBP
		'    AddLineBP
		'    GetPantDimensions
		'    GetLayer
		
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		' Layer 13 is selected, and iLayerNum and colLayerColor are filled, before any front
		' geometry is added, so the front outline lands on that layer.
		GetLayer(iLayerNum, colLayerColor, 13)
		
		' Grain offsets from the side hips; for example, FSideHip.X 9 with FGrain 1.5 gives FCwd
		' 10.5, and BSideHip.X -9 with BGrain 1.5 gives BCwd -10.5.
		FCwd = FSideHip.X + FGrain
		BCwd = BSideHip.X - BGrain
		
		' The front mid-hip point sits FCrotchWidth from X 0 and a third of the eased crotch depth
		' above CrotchPt, plus FCrotchHeight. For example, CrotchPt.Y 20, gdCrotchDepth 10,
		' CrotchEase 0.5 and FCrotchHeight 0 give Y 23.5.
		FMidHip.X = 0 + udtSetting.FCrotchWidth
		FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
		
		AddLineBP(CfWaistPt, FSideWaist)
		' The front top-edge length is stored in the shared gdFWaistLength as soon as the top line
		' is drawn.
		gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
		' dpP1 is 0.25 above FSideHip, so FSideWaist, dpP1 and FSideHip describe the side curve.
		' LocatePtArc then takes points FacingWidth minus 0.25 and FacingWidth along it, and the
		' arc FSideWaist–P0–P1 stops exactly at the facing depth.
		dpP1.X = FSideHip.X
		dpP1.Y = FSideHip.Y + 0.25
		LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth - 0.25, P0)
		LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, P1)
		AddArcBP(FSideWaist, P0, P1)
		
		' Same formula as above, so FMidHip keeps the value it already had.
		FMidHip.X = udtSetting.FCrotchWidth
		FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
		' P0 is reused here as the lower centre-front corner, FacingWidth from CfWaistPt toward
		' FMidHip. The lower edge then runs straight from it to the side end P1 found above.
		Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, P0)
		AddLineBP(CfWaistPt, P0)
		AddLineBP(P0, P1)
		' Seams are added only for a positive SeamAll. Layer 129 is also passed to DrawText and
		' SeparatePieces, so all three act on the front facing.
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		' The label is placed half a unit left of FCwd and 1 below the waist line, inside the
		' piece.
		dpP0.X = FCwd - 0.5
		dpP0.Y = CfWaistPt.Y - 1
		gsPieceName = "Front Facing"
		DrawText(dpP0, 129)
		'FacingPrompts
		dpP0.X = 0
		dpP0.Y = 8
		SeparatePieces(129, dpP0)
		'Back Facing
		GetLayer(iLayerNum, colLayerColor, 15)
		' The back dart points replace the front ones in RDart1, LDart1 and DartPt1, so every step
		' after this reads back values.
		CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		
		' The first pair is a horizontal line through BCrotchPt, and the second pair is a vertical
		' line at X -gdBodyWidth. If FindInt returns their crossing, CrotchInt is (-gdBodyWidth,
		' BCrotchPt.Y).
		dpP1.X = BCrotchPt.X + 0.25
		dpP1.Y = BCrotchPt.Y
		dpP2.X = -gdBodyWidth
		dpP2.Y = BSideHip.Y
		P0.X = - gdBodyWidth
		P0.Y = BSideHip.Y - 0.25
		FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
		LocateMid(BCrotchPt, CrotchInt, MidCrotch)
		' BMidHip starts halfway between the side-hip-level point dpP2 and CrotchInt. It is
		' lowered by a twentieth of the crotch depth (0.5 for a depth of 10), then shifted by
		' BCrotchWidth and BCrotchHeight.
		LocateMid(dpP2, CrotchInt, BMidHip)
		BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
		BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
		BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
		' BMidHip is overwritten with the point FacingWidth from CbWaistPt toward it, so the
		' centre-back edge of the facing is exactly FacingWidth long.
		Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
		AddLineBP(BMidHip, CbWaistPt)
		
		' The back angle is measured at DartPt1 from RDart1 to LDart1, the reverse of the front
		' order. With a single back torso dart only half is used; for example, 6 becomes 3.
		DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
		If udtStyle.NumBTorsoDarts = 1 Then
			DartAngle = DartAngle / 2
		End If
		' Each side point goes to LinePt with its own distance from DartPt1 and the same angle.
		' BSideWaist, the point 0.25 above BSideHip, and BSideHip are therefore treated alike and
		' land in P0, P1 and P2.
		LegLength = LINELENGTH(BSideWaist, DartPt1)
		LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
		dpP0.X = BSideHip.X
		dpP0.Y = BSideHip.Y + 0.25
		LegLength = LINELENGTH(dpP0, DartPt1)
		LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
		LegLength = LINELENGTH(BSideHip, DartPt1)
		LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
		' dpP1 at (BCwd, waist Y) is the middle of the back waist arc. LocatePtArc places the end
		' BWaist along CbWaistPt–dpP1–P0 and writes it back into P0, so the turned side waist
		' becomes the arc's end.
		dpP1.X = BCwd
		dpP1.Y = CbWaistPt.Y
		LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
		AddArcBP(CbWaistPt, dpP1, P0)
		' P3 is FacingWidth along the turned side curve P0–P1–P2. The facing side is drawn
		' straight from P3 to P0, and the lower edge arcs from BMidHip through (BCwd, waist minus
		' FacingWidth) to P3.
		LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(BMidHip, dpP1, P3)
		'FacingPrompts
		dpP0.X = -(gdBodyWidth - 1.5)
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Back Facing"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		' The back facing is offset by (-4, 8), left of the front's (0, 8).
		dpP0.X = -4
		dpP0.Y = 8
		SeparatePieces(139, dpP0)
		
	End Sub
	
	''' <summary>
	''' Draws front and back pant facings with the side of both pieces turned about their dart
	''' points. Unlike PantNoDartFacing, the front centre edge ends at a relocated FMidHip, and the
	''' front side and lower edge are arcs through the turned points.
	''' </summary>
	Friend Sub PantFacing()
		
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        GetLayer(iLayerNum, colLayerColor, 13)
        FCwd = FSideHip.X + FGrain
		BCwd = BSideHip.X - BGrain
		
		FMidHip.X = 0 + udtSetting.FCrotchWidth
		FMidHip.Y = CrotchPt.Y + (gdCrotchDepth + udtSetting.CrotchEase) / 3 + udtSetting.FCrotchHeight
		'Draws Front Pants Facing Section
		dpP0.X = 0
		dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
		' FMidHip is replaced by the point FacingWidth from CfWaistPt toward it, which makes the
		' centre-front edge exactly FacingWidth long before it is drawn.
		Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, FMidHip)
		AddLineBP(FMidHip, CfWaistPt)
        ' The front angle runs from LDart1 to RDart1, the opposite order to the back, and is
        ' halved when there is one front torso dart.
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
		' FWaist fixes where the turned side waist lands on the arc CfWaistPt–(FCwd, waist Y)–P0.
		' The arc is then drawn from P0 back to CfWaistPt.
		LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        ' P3 must be found before P1 is overwritten, because both calls read P1. The second call
        ' rewrites P1 to a point 0.125 short of P3, which becomes the middle of the side arc
        ' P0–P1–P3.
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        AddArcBP(P0, P1, P3)
		dpP1.X = FCwd
		dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
		' The lower edge arcs from the side corner P3 through (FCwd, waist minus FacingWidth) to
		' the relocated FMidHip.
		AddArcBP(P3, dpP1, FMidHip)
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		' The label is placed 2 left of and 1 below CfWaistPt.
		dpP0.X = CfWaistPt.X - 2
		dpP0.Y = CfWaistPt.Y - 1
		gsPieceName = "Front Facing"
		DrawText(dpP0, 129)
		dpP0.X = 0
		dpP0.Y = 8
		SeparatePieces(129, dpP0)
		'Back Facing
		GetLayer(iLayerNum, colLayerColor, 15)
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
		dpP2.X = -gdBodyWidth
		dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
		' As in the other back pant facings, the helper pairs are horizontal through BCrotchPt and
		' vertical at -gdBodyWidth.
		FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
		BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
		BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
		BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
		Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
		AddLineBP(BMidHip, CbWaistPt)
		
        ' The back angle is measured in reverse order to the front and is halved for a single back
        ' torso dart.
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
		If udtStyle.NumBTorsoDarts = 1 Then
			DartAngle = DartAngle / 2
		End If
		LegLength = LINELENGTH(BSideWaist, DartPt1)
		LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
		dpP0.X = BSideHip.X
		dpP0.Y = BSideHip.Y + 0.25
		LegLength = LINELENGTH(dpP0, DartPt1)
		LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
		' BWaist places the turned back side waist on the waist arc and overwrites P0.
		LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
		AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)

        AddLineBP(P3, P0)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        ' The lower edge arcs from BMidHip, which is FacingWidth below CbWaistPt, to P3 at the
        ' same depth along the side.
        AddArcBP(BMidHip, dpP1, P3)

		'FacingPrompts
		dpP0.X = -(gdBodyWidth - 1.5)
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Back Facing"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		' The back piece is offset by (-4, 8).
		dpP0.X = - 4
		dpP0.Y = 8
		SeparatePieces(139, dpP0)
		
	End Sub
	
	
	''' <summary>
	''' Draws the front hip-hugger facing without any dart turn, then calls HipHuggerFacingBack, so
	''' one call produces both pieces. The layer is chosen before GetPantDimensions here, the
	''' reverse of the order in the pant Subs.
	''' </summary>
	Friend Sub HipHuggerFacing()
		
		'Draws Front Facing
		'Gets Layer Color for Facings
		GetLayer(iLayerNum, colLayerColor, 13)
		'Gets measurements for Front and Back Facing
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		' P0 is FacingWidth from CfWaistPt along the vertical toward (0, CrotchPt.Y), the lower
		' centre-front corner.
		dpP0.X = 0
		dpP0.Y = CrotchPt.Y
		Locate(CfWaistPt, dpP0, udtSetting.FacingWidth, P0)
		AddLineBP(CfWaistPt, P0)
		' P1 is FacingWidth along the side curve through FSideWaist, a point 0.25 above FSideHip,
		' and FSideHip. P2, 0.25 above P1, becomes the middle of the short side arc
		' FSideWaist–P2–P1.
		dpP1.X = FSideHip.X
		dpP1.Y = FSideHip.Y + 0.25
		LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, P1)
		P2.X = P1.X
		P2.Y = P1.Y + 0.25
		AddArcBP(FSideWaist, P2, P1)
		AddLineBP(FSideWaist, CfWaistPt)
		AddLineBP(P0, P1)
		' The label sits 4 left of and 0.5 above the lower centre corner P0.
		dpP0.X = P0.X - 4
		dpP0.Y = P0.Y + 0.5
		gsPieceName = "Facing Front"
		DrawText(dpP0, 129)
		' Seams are added here whatever the value of SeamAll, unlike the other facing Subs.
		AddSeams(129, modLayerConstants.colFacingFront, True)
		
		' Types 6, 8 and 18 set the offset to (0, 8). For any other garment type, dpP0 still holds
		' the label position set above, and that is what SeparatePieces receives.
		Select Case giGarmentType
			Case 6
				dpP0.X = 0
				dpP0.Y = 8
			Case 8, 18
				dpP0.X = 0
				dpP0.Y = 8
		End Select
		SeparatePieces(129, dpP0)
		
		' The back is drawn only after the front has been separated, and it refetches its own
		' dimensions.
		HipHuggerFacingBack()
		
	End Sub
	
	''' <summary>
	''' Draws the back hip-hugger facing. It calls GetPantDimensions again, so the points it reads
	''' do not depend on what the front piece changed.
	''' </summary>
	Friend Sub HipHuggerFacingBack()
		'Draws Back Facing
		'Gets Layer Color for Facings
		GetLayer(iLayerNum, colLayerColor, 15)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		' Same helper lines as the other back pant facings: horizontal through BCrotchPt and
		' vertical at -gdBodyWidth.
		dpP1.X = BCrotchPt.X + 0.25
		dpP1.Y = BCrotchPt.Y
		dpP2.X = -gdBodyWidth
		dpP2.Y = BSideHip.Y
		P0.X = - gdBodyWidth
		P0.Y = BSideHip.Y - 0.25
		FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
		LocateMid(BCrotchPt, CrotchInt, MidCrotch)
		LocateMid(dpP2, CrotchInt, BMidHip)
		' The back mid point is lowered by gdCrotchDepth/20, shifted by the back crotch settings,
		' then pulled to FacingWidth from CbWaistPt.
		BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
		BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
		BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
		Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
		AddLineBP(BMidHip, CbWaistPt)
		' P1 is FacingWidth along the back side curve. dpP1 is then reused 0.25 above P1 as the
		' middle point of the side arc BSideWaist–dpP1–P1.
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y + 0.25
		LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, P1)
		dpP1.X = P1.X
		dpP1.Y = P1.Y + 0.25
		AddArcBP(BSideWaist, dpP1, P1)
		AddLineBP(CbWaistPt, BSideWaist)
		AddLineBP(BMidHip, P1)
		'FacingPrompts
		dpP0.X = P0.X + 3
		dpP0.Y = P1.Y + udtSetting.FacingWidth / 2
		gsPieceName = "Facing Back"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		
		'SepPart
        Select Case (giGarmentType)
            Case 6
                dpP0.X = -3
                dpP0.Y = 8
            Case 8, 18
                dpP0.X = -3
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)
		
	End Sub
	
	''' <summary>
	''' Draws front and back skirt waist facings. The front centre edge depends on the closure text:
	''' an extension for Button Front and Wrap Front, a plain line for Front Zipper, and a DrawCF
	''' line tagged with SetMirrorLineXData otherwise. Both pieces turn their side points about
	''' DartPt1 before the side and lower edge are drawn.
	''' </summary>
	Friend Sub SkirtFacing()
		
        'Draws Waistband and Facing (for Waist Openings Only)
		'Gets Layer Color for Front Facing
		GetLayer(iLayerNum, colLayerColor, 13)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		'Calculate Dart Points
		CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
		'Call 'Waistline Closure Calculation Subroutines
		WaistbandExtensions(FExtension, BExtension)
		' FSideWaist moves 0.25 further in X before the dart turn; the back side waist is moved
		' 0.5 the other way later.
		FSideWaist.X = FSideWaist.X + 0.25
		
		' For the Yoked style, FCwd comes from CWDart on the eased waist, and both waist points
		' are placed from FinLength. For example, FinLength 20 gives CfWaistPt.Y 19.875 and
		' CbWaistPt.Y 19.75.
		If udtStyleText.LStyle = "Yoked" Then
            FCwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)
            CfWaistPt.Y = udtSetting.FinLength - 0.125
			CbWaistPt.Y = udtSetting.FinLength - 0.25
        End If
		
        Select Case (udtStyleText.LClosure)
            Case "Button Front"
                ' The expression reduces to FExtension + 2 - SeamAll; for example, an extension of
                ' 1 with SeamAll 0.625 gives 2.375. FWaist is shortened by that amount, and the
                ' centre front moves to -2.375.
                FExtension = FExtension * 2 + 2 - FExtension - udtSetting.SeamAll
                FWaist = FWaist - FExtension
                CfWaistPt.X = - FExtension
                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
				
            Case "Wrap Front"
                ' The wrap extension is twice the seam allowance, for example 1.25 for SeamAll
                ' 0.625, and it shortens FWaist the same way.
                FExtension = udtSetting.SeamAll * 2
                FWaist = FWaist - FExtension
                CfWaistPt.X = - FExtension
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, CfWaistPt)
				
			Case "Front Zipper"
				dpP0.X = CfWaistPt.X
				dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
				AddLineBP(dpP0, CfWaistPt)
				
			Case Else
				dpP0.X = CfWaistPt.X
				dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
				' gActiveCAD.Last must run right after DrawCF so that glEHandle0 refers to the
				' centre-front line that SetMirrorLineXData then tags.
				DrawCF(dpP0, CfWaistPt)
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetMirrorLineXData(glEHandle0)
				' Short centre-front stubs above the waist and below the facing edge are drawn
				' after the handle is taken, so they are not the tagged entity.
				If udtSetting.SeamAll > 0 Then
					dpP0.X = 0
					dpP0.Y = CfWaistPt.Y
					dpP1.X = 0
					dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
					DrawCF(dpP0, dpP1)
					
					dpP0.X = 0
					dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
					dpP1.X = 0
					dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
					DrawCF(dpP0, dpP1)
				End If
				
		End Select
		' The front angle runs from LDart1 to RDart1 and is halved for a single front torso dart.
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
        ' Skirt fronts run toward negative X, so the waist arc's middle point is at -FCwd.
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        ' FWaist places the turned side waist on the arc from CfWaistPt. For Button Front and Wrap
        ' Front, that arc starts at the shifted CfWaistPt.X.
        LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        ' P3 is computed before P1 is overwritten. P1 becomes the point 0.125 short of P3, the
        ' middle of the side arc.
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        AddArcBP(P0, P1, P3)
		
		' For Button Front and Wrap Front, the lower edge ends at the shifted centre with a middle
		' point 0.5 left of it. For other closures, it ends at X 0 through (-FCwd, facing depth).
		Select Case (udtStyleText.LClosure)
            Case "Button Front", "Wrap Front"
                dpP1.X = CfWaistPt.X - 0.5
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddArcBP(P3, dpP1, dpP0)
            Case Else
                dpP1.X =  - FCwd
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddArcBP(P3, dpP1, dpP0)
        End Select
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		' The label sits half a unit beyond -FCwd and 1 below the waist.
		dpP0.X = -(FCwd + 0.5)
		dpP0.Y = CfWaistPt.Y - 1
		gsPieceName = "Facing Front"
		DrawText(dpP0, 129)
		' The separation offset depends on the style; Yoked and Zig Zag Yoke use half of
		' FinLength, for example 10 for a FinLength of 20.
		Select Case (udtStyleText.LStyle)
            Case "Flared Hip Yoke"
                dpP0.X = 0
                dpP0.Y = 14
            Case "Yoked", "Zig Zag Yoke"
                dpP0.X = 0
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered"
                dpP0.X = 0
                dpP0.Y = 12
            Case "Stained Glass One", "Yoked with Side Pleats"
                dpP0.X = 6
                dpP0.Y = 14
            Case Else
                dpP0.X = 0
                dpP0.Y = 8
		End Select
		SeparatePieces(129, dpP0)
		
		'Draws Waistband and Back Facing (for Waist Openings Only)
		'Gets Layer Color for Back Facing
		GetLayer(iLayerNum, colLayerColor, 15)
		' Back dart points replace the front ones from here on.
		CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)

        BSideWaist.X = BSideWaist.X - 0.5
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
		' Numeric closure codes 1, 2, 3 and 5 draw the centre back with DrawCB plus seam stubs
		' when SeamAll is positive. Other codes draw a plain line from the facing depth to
		' CbWaistPt.
		Select Case (udtStyle.LClosure)
			Case 1, 2, 3, 5
				DrawCB(dpP0, CbWaistPt)
				If udtSetting.SeamAll > 0 Then
					dpP1.X = CbWaistPt.X
					dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
					DrawCB(CbWaistPt, dpP1)
					dpP0.X = CbWaistPt.X
					dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
					dpP1.X = CbWaistPt.X
					dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
					DrawCB(dpP0, dpP1)
				End If
			Case Else
				dpP1.X = CbWaistPt.X
				dpP1.Y = CbWaistPt.Y
				AddLineBP(dpP0, dpP1)
		End Select
		' The back skirt turns its side points by the negative angle, the opposite sign to the
		' back pant Subs.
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
		' BCwd is measured from CbWaistPt.X, so the back arc's middle point is CbWaistPt.X + BCwd.
		dpP1.X = CbWaistPt.X + BCwd
		dpP1.Y = CbWaistPt.Y
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
		
		'Add Facing (Add as line only if no waistline openings)
		dpP0.X = CbWaistPt.X
		dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
		dpP1.X = CbWaistPt.X + BCwd
		dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
		AddLineBP(dpP0, dpP1)
		'Put curve in seam line
		dpP0.X = CbWaistPt.X + BCwd
		dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
		dpP1.X = (CbWaistPt.X + BCwd) + 0.25
		dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
		AddArcBP(dpP0, dpP1, P3)
		'FacingPrompts
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Back Facing"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		
		' The back offsets follow the style cases used for the front; Yoked and Zig Zag Yoke shift
		' left by 1.5 times BCwd.
		Select Case (udtStyleText.LStyle)
            Case "Flared Hip Yoke"
                dpP0.X = FSideHip.X
                dpP0.Y = 14
            Case "Yoked", "Zig Zag Yoke"
                dpP0.X = - BCwd * 1.5
                dpP0.Y = udtSetting.FinLength / 2
            Case "Tiered"
                dpP0.X = - 3
                dpP0.Y = 12
            Case "Stained Glass One", "Yoked with Side Pleats"
                dpP0.X = 3
                dpP0.Y = 14
            Case Else
                dpP0.X = - 3
                dpP0.Y = 8
		End Select
		SeparatePieces(139, dpP0)
		
	End Sub
	
	''' <summary>
	''' Tiered-skirt variant of SkirtFacing. The dart tip is moved to the yoke hem line before the
	''' angle is measured, the angle is not halved, and the front centre uses numeric closure codes,
	''' with an overlap rectangle for codes 1 and 2.
	''' </summary>
	Friend Sub TieredSkirtFacing()
		
		'Draws Facing for Tiered Skirt styles
		'Draws Waistband and Facing (for Waist Openings Only)
		'Gets Layer Color for Front Facing
		GetLayer(iLayerNum, colLayerColor, 13)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		'Calculates Front Skirt Dart points
		CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
		'Call 'Waistline Closure Calculation Subroutines
		WaistbandExtensions(FExtension, BExtension)
        ' GetSkirtYokeFrontHemline fills CfHem and FSideHem. DartPt1 is dropped to CfHem.Y before
        ' CalcAngle, so both the angle and every later turn use that hem-level pivot.
        GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
        DartPt1.Y = CfHem.Y
        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
		' The 0.25 shift of FSideWaist happens after the angle is taken, so it changes only the
		' point being turned.
		FSideWaist.X = FSideWaist.X + 0.25
		If udtStyleText.LStyle = "Yoked" Then
            FCwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)
            CfWaistPt.Y = udtSetting.FinLength - 0.125
			CbWaistPt.Y = udtSetting.FinLength - 0.25
        End If
        Select Case (udtStyle.LClosure)
            ' Codes 1 and 2 add a rectangle from X 0 to FExtension between the waist and facing
            ' depth; for example, FExtension 1.5 and FacingWidth 2.5 give a 1.5 by 2.5 box beside
            ' the centre line.
            Case 1, 2
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

			' Code 3 draws a plain centre line.
			Case 3
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
				
			Case Else
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                DrawCF(dpP0, dpP1)
				
				' The handle of the DrawCF line is taken immediately so SetMirrorLineXData tags
				' that line, not the seam stubs drawn after it.
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetMirrorLineXData(glEHandle0)
				
				If udtSetting.SeamAll > 0 Then
					dpP0.X = 0
					dpP0.Y = CfWaistPt.Y
					dpP1.X = 0
					dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
					DrawCF(dpP0, dpP1)
					
					dpP0.X = 0
					dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
					dpP1.X = 0
					dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
					DrawCF(dpP0, dpP1)
				End If
				
        End Select
		
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, P0)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, P2)

		dpP1.X = - FCwd
		dpP1.Y = CfWaistPt.Y
		' The front waist arc and the side arc follow the SkirtFacing steps, with P3 found before
		' P1 is overwritten.
		LocatePtArc(CfWaistPt, dpP1, P0, FWaist, P0)
        AddArcBP(P0, dpP1, CfWaistPt)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth - 0.125, P1)
        AddArcBP(P0, P1, P3)
		
		dpP1.X = - FCwd
		dpP1.Y = CfWaistPt.Y - udtSetting.FacingWidth
		dpP0.X = 0
		dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
		' The lower edge ends at X 0 for every closure code here, even when an overlap rectangle
		' was drawn.
		AddArcBP(P3, dpP1, dpP0)
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		dpP0.X =  - (FCwd + 0.5)
		dpP0.Y = CfWaistPt.Y - 1
		gsPieceName = "Facing Front"
		DrawText(dpP0, 129)
		' For Yoked, the Y offset is -(FinLength - 15); for example, FinLength 22 gives -7.
		Select Case (udtStyleText.LStyle)
            Case "Yoked"
                dpP0.X = 0
                dpP0.Y = - (udtSetting.FinLength - 15)
            Case "Tiered"
                dpP0.X = 0
                dpP0.Y = 12
            Case Else
                dpP0.X = 0
                dpP0.Y = 8
		End Select
        SeparatePieces(129, dpP0)
		
		'Draws Waistband and Back Facing (for Waist Openings Only)
		'Gets Layer Color for Back Facing
		GetLayer(iLayerNum, colLayerColor, 15)
		
		CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
        ' The back dart tip is likewise moved to CbHem.Y from GetSkirtYokeBackHemline before the
        ' back angle is measured.
        GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
        DartPt1.Y = CbHem.Y
        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
		BSideWaist.X = BSideWaist.X - 0.5
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
        Select Case (udtStyle.LClosure)
            Case 1, 2, 3, 5
                DrawCB(dpP0, CbWaistPt)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)

                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth - udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
            Case Else
                dpP1.X = CbWaistPt.X
                dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)
        End Select
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        ' The back side points are turned by the negative angle, matching SkirtFacing's back.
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
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
		
		'Add Facing (Add as line only if no waistline openings)
		dpP0.X = CbWaistPt.X
		dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
		dpP1.X = CbWaistPt.X + BCwd
		dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
		' As in SkirtFacing, the lower edge is a straight run to CbWaistPt.X + BCwd followed by an
		' arc to P3.
		AddLineBP(dpP0, dpP1)
		
		'Place curve again on seam line of waistline facing
		dpP0.X = CbWaistPt.X + BCwd
		dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
		dpP1.X = (CbWaistPt.X + BCwd) + 0.25
		dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
		AddArcBP(dpP0, dpP1, P3)
		
		'FacingPrompts
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Back Facing"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		' The back is offset 3 left of the front; the Y offset matches the front's for the same
		' style.
		Select Case (udtStyleText.LStyle)
            Case "Yoked"
                dpP0.X = - 3
                dpP0.Y = - (udtSetting.FinLength - 15)
            Case "Tiered"
                dpP0.X = - 3
                dpP0.Y = 12
            Case Else
                dpP0.X = - 3
                dpP0.Y = 8
		End Select
        SeparatePieces(139, dpP0)
		
	End Sub
	
	
	''' <summary>
	''' Draws only the back pant facing, with the same geometry as the back half of PantFacing. It
	''' shifts further left for the Sailor style.
	''' </summary>
	Friend Sub PantFacingBack()
		
		'Draws Pants Facings
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcTwoFrontPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        FCwd = FSideHip.X + FGrain
		BCwd = BSideHip.X - BGrain
       
        GetLayer(iLayerNum, colLayerColor, 15)
        ' The back dart points replace the front ones before any back geometry is computed.
        CalcTwoBackPantDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y
        dpP2.X = -gdBodyWidth
        dpP2.Y = BSideHip.Y
        P0.X = -gdBodyWidth
        P0.Y = BSideHip.Y - 0.25
        ' The helper lines are horizontal through BCrotchPt and vertical at -gdBodyWidth; their
        ' meeting point feeds the BMidHip midpoint.
        FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)
        LocateMid(BCrotchPt, CrotchInt, MidCrotch)
        LocateMid(dpP2, CrotchInt, BMidHip)
        BMidHip.Y = BMidHip.Y - gdCrotchDepth / 20
        BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
        Locate(CbWaistPt, BMidHip, udtSetting.FacingWidth, BMidHip)
        AddLineBP(BMidHip, CbWaistPt)

        DartAngle = CalcAngle(DartPt1, RDart1, LDart1)
        If udtStyle.NumBTorsoDarts = 1 Then
            DartAngle = DartAngle / 2
        End If
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, DartAngle, P0)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, DartAngle, P2)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y
        ' BWaist fixes the end of the back waist arc at the turned side waist.
        LocatePtArc(CbWaistPt, dpP1, P0, BWaist, P0)
        AddArcBP(CbWaistPt, dpP1, P0)
        LocatePtArc(P0, P1, P2, udtSetting.FacingWidth, P3)

        AddLineBP(P3, P0)
        dpP1.X = BCwd
        dpP1.Y = CbWaistPt.Y - udtSetting.FacingWidth
        AddArcBP(BMidHip, dpP1, P3)

        'FacingPrompts
        dpP0.X = -(gdBodyWidth - 1.5)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Back Facing"
        DrawText(dpP0, 139)
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, modLayerConstants.colFacingBack, True)
        End If
        ' Sailor moves the back piece 8 left instead of 4.
        Select Case (udtStyleText.LStyle)
            Case "Sailor"
                dpP0.X = - 8
                dpP0.Y = 8
            Case Else
                dpP0.X = - 4
                dpP0.Y = 8
        End Select
        SeparatePieces(139, dpP0)
		
	End Sub
	
	''' <summary>
	''' Draws an asymmetric front facing and a plain back facing, using dFacingWidth in place of
	''' udtSetting.FacingWidth throughout. The front has a side reaching LYokeLength from its lower
	''' tip P0 and a second side mirrored by negating X that reaches RYokeLength.
	''' </summary>
	Friend Sub AsymmetricalYokeWaistlineFacing(ByVal dFacingWidth As Double, ByVal LYokeLength As Double, ByVal RYokeLength As Double)
		
		'Draws Front Waist and Facing (AsymmetricalYoke Styles Only)
		
        Dim TempMirrorPoint As modStructures.Point2d
		Dim MirrorHipPt As modStructures.Point2d
		Dim MirrorArcPt As modStructures.Point2d
		Dim DrawDist As Double = 0
		
		'Draws Front Waist and Facing
		'Gets Layer Color for Front Facing
		GetLayer(iLayerNum, colLayerColor, 13)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
		
		' DrawDist is half the distance from the centre-front drop to the hip depth; for example,
		' HipDepth 8 and CfDrop 0.5 give 3.75.
		DrawDist = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
		
		'Back of Dart, in Pieces, so it is move for facing subpiece
		FSideWaist.X = FSideWaist.X + 0.25
		' P0, the lower tip, sits half of FWaist from CfWaistPt in X and DrawDist + 4 below the
		' waist; P2 is directly above it on the waist line. For example, FWaist 7 puts both 3.5
		' from the centre front.
		P0.X = CfWaistPt.X + FWaist / 2
		P0.Y = CfWaistPt.Y - DrawDist - 4
		P2.X = P0.X
		P2.Y = CfWaistPt.Y
		dpP0.X = P0.X
		dpP0.Y = CfWaistPt.Y
		DrawCF(dpP0, P0)
		' The handle is read right after DrawCF so that SetDoNotCopyXData tags the vertical line
		' from P2's waist position down to P0.
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)

        DartAngle = CalcAngle(DartPt1, LDart1, RDart1)
		If udtStyle.NumFTorsoDarts = 1 Then
			DartAngle = DartAngle / 2
		End If
        LegLength = LINELENGTH(FSideWaist, DartPt1)
        ' The results overwrite FSideWaist and FSideHip themselves, so the original side points
        ' are no longer available later in this Sub.
        LinePt(DartPt1, FSideWaist, LegLength, DartAngle, FSideWaist)
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LegLength = LINELENGTH(dpP0, DartPt1)
        LinePt(DartPt1, dpP0, LegLength, DartAngle, P1)
        LegLength = LINELENGTH(FSideHip, DartPt1)
        LinePt(DartPt1, FSideHip, LegLength, DartAngle, FSideHip)
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        ' FSideWaist is moved FWaist along the waist arc. The drawn arc then runs from it through
        ' CfWaistPt to P2.
        LocatePtArc(CfWaistPt, dpP1, FSideWaist, FWaist, FSideWaist)
        AddArcBP(FSideWaist, CfWaistPt, P2)

        ' P1 is rewritten first to dFacingWidth minus 0.25 along the side, and FSideHip to
        ' dFacingWidth. The second call reads the new P1, so their order matters.
        LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth - 0.25, P1)
        LocatePtArc(FSideWaist, P1, FSideHip, dFacingWidth, FSideHip)
        ' FSideHip is pushed to LYokeLength from the tip P0 along the line toward it. P1, 0.25
        ' above the result, becomes the side arc's middle point.
        Locate(P0, FSideHip, LYokeLength, FSideHip)
        P1.X = FSideHip.X
        P1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, P1, FSideHip)

        'SetUp for Mirror calculations
        TempMirrorPoint.X = -FSideWaist.X
        TempMirrorPoint.Y = FSideWaist.Y
        MirrorHipPt.X = -FSideHip.X
        MirrorHipPt.Y = FSideHip.Y
        MirrorArcPt.X = -P1.X
        MirrorArcPt.Y = P1.Y

        'Facing Front
        AddLineBP(FSideHip, P0)
        'Back of Dart
        dpP1.X = P2.X + 0.25
        dpP1.Y = CfWaistPt.Y
		AddArcBP(TempMirrorPoint, dpP1, P2)
		
		' MirrorHipPt is moved to RYokeLength from P0, and its own arc middle point is set 0.25
		' above it.
		Locate(P0, MirrorHipPt, RYokeLength, MirrorHipPt)
		MirrorArcPt.X = MirrorHipPt.X
		MirrorArcPt.Y = MirrorHipPt.Y + 0.25
		AddArcBP(TempMirrorPoint, MirrorArcPt, MirrorHipPt)
		AddLineBP(MirrorHipPt, P0)
		
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		
		'FacingPrompts
		dpP0.X = -(FCwd + 0.5)
		dpP0.Y = CfWaistPt.Y - 1
		gsPieceName = "Facing Front"
		DrawText(dpP0, 129)
		dpP0.X = 0
		dpP0.Y = 8
		SeparatePieces(129, dpP0)
		
		'Draws Back Waist and Facing (Asymmetrical Yoke Styles Only)
		GetLayer(iLayerNum, colLayerColor, 15)
        ' The back uses one back skirt dart point and dFacingWidth, and it turns its side points
        ' by the negative angle.
        CalcOneBackSkirtDartPoint(RDart1, LDart1, DartPt1)
		BSideWaist.X = BSideWaist.X - 0.5
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - dFacingWidth
        dpP1.X = CbWaistPt.X
        dpP1.Y = CbWaistPt.Y
        AddLineBP(dpP0, dpP1)
		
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
		AddLineBP(P3, P0)
		dpP0.X = CbWaistPt.X
		dpP0.Y = CbWaistPt.Y - dFacingWidth
		dpP1.X = CbWaistPt.X + BCwd
		dpP1.Y = CbWaistPt.Y - dFacingWidth
		' The back lower edge arcs from the centre back at facing depth through (CbWaistPt.X +
		' BCwd, same depth) to P3.
		AddArcBP(dpP0, dpP1, P3)
		'FacingPrompts
		dpP0.X = CbWaistPt.X + 2
		dpP0.Y = CbWaistPt.Y - 1
		gsPieceName = "Back Facing"
		DrawText(dpP0, 139)
		If udtSetting.SeamAll > 0 Then
			AddSeams(139, modLayerConstants.colFacingBack, True)
		End If
		dpP0.X = - 3
		dpP0.Y = 8
		SeparatePieces(139, dpP0)

    End Sub
	
	''' <summary>
	''' Draws front and back yoke or facing pieces on layers 9 and 10. SkirtYokeFrontSeams and
	''' SkirtYokeBackSeams receive the waist point, the lower centre point, the layer number and the
	''' colour. The lower side corner is set gdFYokeLength or gdBYokeLength from the lower centre
	''' point.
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
		' FDartPt2 is the lower centre point at X 0, dFacingWidth below the waist, and is shared
		' with the seam helper and the lower edge arc.
		FDartPt2.X = 0
		FDartPt2.Y = CfWaistPt.Y - dFacingWidth
		SkirtYokeFrontSeams(CfWaistPt, FDartPt2, iLayerNum, colLayerColor)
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
        ' P3 is first dFacingWidth along the turned side curve, then moved to gdFYokeLength from
        ' (0, waist minus dFacingWidth) along the line toward it.
        Locate(dpP0, P3, gdFYokeLength, P3)
        ' The side arc's middle point is 0.25 above P3 and 0.01 off in X. Flared Hip Yoke draws a
        ' straight side instead of the arc.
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
        ' The lower edge arcs from P3 through (-FCwd, facing depth) to FDartPt2.
        AddArcBP(P3, dpP1, FDartPt2)
		If udtSetting.SeamAll > 0 Then
			AddSeams(131, modLayerConstants.colYFront, True)
		End If
		dpP0.X = - (FCwd + 0.5)
		dpP0.Y = CfWaistPt.Y - 1
		' The piece is named a yoke only for Flared Hip Yoke and a facing otherwise; layer 131 is
		' used for both.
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

        ' The back side waist moves 0.5 the other way, and FDartPt2 is reused as the lower
        ' centre-back point.
        BSideWaist.X = BSideWaist.X - 0.5
        FDartPt2.X = CbWaistPt.X
        FDartPt2.Y = CbWaistPt.Y - dFacingWidth
		SkirtYokeBackSeams(CbWaistPt, FDartPt2, iLayerNum, colLayerColor)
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
        ' The back arc's middle point is offset 0.01 in the opposite X direction from the front's.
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
		' The back piece is offset by FSideHip.X in X.
		dpP0.X = FSideHip.X
		dpP0.Y = 8
        SeparatePieces(132, dpP0)
		
	End Sub
	
	''' <summary>
	''' Draws pant yoke-and-facing pieces on layers 9 and 10. The front is turned about one front
	''' dart point, and the back about the first of two back dart points by the negative angle. The
	''' lower side corners are set by gdFYokeLength and gdBYokeLength.
	''' </summary>
	Friend Sub PantYokedWaistline(ByVal dFacingWidth As Double)
		
		'Draws Pants Facings
		
		'Front of Dart
        GetLayer(iLayerNum, colLayerColor, 9)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)
	
        WaistbandExtensions(FExtension, BExtension)

        ' FCwd and BCwd come from the dart position settings; the front value is negated so the
        ' front arc's middle point lies at negative X.
        FCwd = -udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition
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
        ' P3 starts dFacingWidth along the turned side, then moves to gdFYokeLength from the lower
        ' centre point. A point 0.25 above it is the side arc's middle point.
        LocatePtArc(P0, P1, P2, dFacingWidth, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        Locate(dpP0, P3, gdFYokeLength, P3)
        P1.X = P3.X
        P1.Y = P3.Y + 0.25
        AddArcBP(P0, P1, P3)
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y - dFacingWidth
        ' The lower edge is straight from the side corner back to the centre at yoke depth.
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
        ' The back angle is measured from RDart1 to LDart1, halved for a single back torso dart,
        ' and applied with a negative sign.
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
        ' The back side arc runs from P3 up to P0, the reverse direction of the front's.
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
	
	''' <summary>
	''' Draws the raised front waist 2.5 above CfWaistPt with the first front dart extended into it,
	''' then calls SkirtFrontHighWaistFacing. The parameters are ByVal copies, but P0, P1, dpP0,
	''' dpP1 and dAngle are module fields and keep the values left here.
	''' </summary>
	Friend Sub DrawSkirtFrontHighWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CfWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)
		
		Dim W As Double = 0
		Dim CfWaistbandPt As modStructures.Point2d
		'Draws Skirt Front for High Waist Style (High Waist)

        'Draws Facings
        ', Addional Dart Points
        'Add Front Facing

        W = 2.5
		
		CfWaistbandPt.X = 0
        CfWaistbandPt.Y = CfWaistPt.Y + 2.5
        ' P0 is W along the side from FSideWaist toward LeftBot. dpP1 lies on the horizontal
        ' through FSideWaist, so turning P0 by twice the measured angle mirrors the side line
        ' across that horizontal and gives the band's side point P1.
        Locate(FSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, W, dAngle * 2, P1)
        dpP1.X = LDart1.X
        dpP1.Y = CfWaistbandPt.Y
        ' P1 is replaced by the point 0.25 along the arc P1–dpP1–CfWaistbandPt. The band top then
        ' arcs from CfWaistbandPt through the dart X to it.
        LocatePtArc(P1, dpP1, CfWaistbandPt, 0.25, P1)
        AddArcBP(CfWaistbandPt, dpP1, P1)
        AddLineBP(FSideWaist, P1)


        ' Both dart legs run from the waist-level dart points to the band top at the dart's mid X.
        ' The centre line runs from the dart tip, LFDartLength below the waist, to the band top;
        ' for example, waist Y 24, length 3.5 and W 2.5 span Y 20.5 to 26.5.
        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = CfWaistbandPt.Y
        DrawDartLeg(RDart1, dpP0)
		
        dpP0.X = P0.X
        dpP0.Y = CfWaistbandPt.Y
        DrawDartLeg(LDart1, dpP0)
		
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
        dpP1.X = P0.X
        dpP1.Y = CfWaistbandPt.Y
        DrawDartLeg(dpP0, dpP1)
        ' The facing receives the original ByVal points, not the module-level P0 and P1 moved
        ' above.
        SkirtFrontHighWaistFacing(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)
		
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtFrontHighWaist. The band top is 2.5 above CbWaistPt, and the
    ''' back dart's centre line reaches LBDartLength below the waist.
    ''' </summary>
    Friend Sub DrawSkirtBackHighWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CbWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)


        Dim W As Double = 0
        Dim CbWaistbandPt As modStructures.Point2d
        'Draws Skirt Back for High Waist Style
        'Draws Facings
        ', Additional Dart Points
        'Draw Back Facing
        W = 2.5
        CbWaistbandPt.X = CbWaistPt.X
        CbWaistbandPt.Y = CbWaistPt.Y + W
        ' As on the front, P0 is mirrored across the horizontal through BSideWaist by turning it
        ' twice the measured angle.
        Locate(BSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        LinePt(BSideWaist, P0, W, dAngle * 2, P1)
        dpP1.X = LDart1.X
        dpP1.Y = CbWaistbandPt.Y
        LocatePtArc(P1, dpP1, CbWaistbandPt, 0.25, P1)
        AddArcBP(CbWaistbandPt, dpP1, P1)
        AddLineBP(BSideWaist, P1)
        ' The back dart legs meet at the band top above the dart's midpoint.
        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = CbWaistbandPt.Y
        DrawDartLeg(RDart1, dpP0)
		
        dpP0.X = P0.X
        dpP0.Y = CbWaistbandPt.Y
        DrawDartLeg(LDart1, dpP0)
		
        dpP0.X = P0.X
        dpP0.Y = CbWaistbandPt.Y
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		DrawDartLeg(dpP0, dpP1)
		' The facing is drawn after the band, from the same ByVal inputs.
		SkirtBackHighWaistFacing(RDart1, LDart1, CbWaistPt, RightBot, BSideWaist, LeftBot)
		
	End Sub
	
	''' <summary>
	''' Draws the high-waist front facing on layer 129. It runs from the band top 2.5 above
	''' CfWaistPt down to FacingWidth along the side curve, with the dart legs cut at FacingWidth.
	''' Afterwards it sets layer 108 and colLFront for whatever is drawn next.
	''' </summary>
	Friend Sub SkirtFrontHighWaistFacing(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CfWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)


        Dim SPt, SPt1 As modStructures.Point2d
        Dim HipWidth As Double = 0
        Dim HipX, W As Double
        Dim HipPt1, HipPt2 As modStructures.Point2d

		'Draws Skirt Front for High Waist Style (High Waist)
		
		'Draws Facings

        'Find Front Skirt Width
		'Call Hip Subroutine
		'"Hip" defines distance from CB
		GetHip(HipWidth, HipX)
		
		' HipPt1 starts at (-HipWidth, HipDepth), with HipPt2 0.25 above it. LocatePtArc moves
		' HipPt1 to FacingWidth along the side arc from FSideWaist, and HipPt2 is recomputed so
		' the arc middle follows it.
		HipPt1.X = - HipWidth
		HipPt1.Y = udtSetting.HipDepth
		HipPt2.X = HipPt1.X
		HipPt2.Y = HipPt1.Y + 0.25
		W = 2.5
		LocatePtArc(FSideWaist, HipPt2, HipPt1, udtSetting.FacingWidth, HipPt1)
		HipPt2.X = HipPt1.X
		HipPt2.Y = HipPt1.Y + 0.25

        ' SPt is the lower centre corner level with HipPt1, and SPt1 is the band top at the centre
        ' front.
        SPt.X = CfWaistPt.X
        SPt.Y = HipPt1.Y
        SPt1.X = CfWaistPt.X
        SPt1.Y = CfWaistPt.Y + W
		'Add Facing
		DrawAlternateSkirtCenterFront(SPt1, SPt, 129, modLayerConstants.colFacingFront)
		gActiveCAD.SetLayer(- 1, 129)
		gActiveCAD.SetColor(- 1, modLayerConstants.colFacingFront)
		' The band side point and the band top arc repeat the steps from DrawSkirtFrontHighWaist,
		' this time using SPt1 as the top centre.
		Locate(FSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, W, dAngle * 2, P1)
        dpP1.X = LDart1.X
        dpP1.Y = SPt1.Y
        LocatePtArc(P1, dpP1, SPt1, 0.25, P1)
        AddArcBP(SPt1, dpP1, P1)
        AddLineBP(FSideWaist, P1)


        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = SPt1.Y
        DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = SPt1.Y
        DrawDartLeg(LDart1, dpP0)
		dpP0.X = P0.X
		dpP0.Y = SPt1.Y
        dpP1.X = P0.X
        dpP1.Y = SPt.Y
        DrawDartLeg(dpP0, dpP1)
		' Each dart leg is cut FacingWidth from its waist-level point toward the dart tip,
		' LFDartLength below the waist.
		dpP1.X = P0.X
		dpP1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		Locate(RDart1, dpP1, udtSetting.FacingWidth, dpP0)
		DrawDartLeg(RDart1, dpP0)
		Locate(LDart1, dpP1, udtSetting.FacingWidth, dpP0)
		DrawDartLeg(LDart1, dpP0)

		' The side arc ends at the facing-depth hip point, and a straight lower edge joins it to
		' SPt.
		AddArcBP(FSideWaist, HipPt2, HipPt1)
        AddLineBP(SPt, HipPt1)
		
		'Facing prompts
		dpP0.X = - 2
		dpP0.Y = SPt1.Y - 2
		gsPieceName = "Skirt Facing"
		DrawText(dpP0, 129)
		'Add Facing Seam Allowance
		If udtSetting.SeamAll > 0 Then
			AddSeams(129, modLayerConstants.colFacingFront, True)
		End If
		
		'Separate Pieces
		dpP0.X = 0
		dpP0.Y = 10
		SeparatePieces(129, dpP0)
		
			
		' The layer switch comes after SeparatePieces so that every facing entity stays on layer
		' 129.
		gActiveCAD.SetLayer(- 1, 108)
		gActiveCAD.SetColor(- 1, modLayerConstants.colLFront)
	End Sub
	
	''' <summary>
	''' Draws the high-waist back facing on layer 139, then sets layer 112 and colLBack for later
	''' drawing. Its centre edge depends on the numeric closure code.
	''' </summary>
	Friend Sub SkirtBackHighWaistFacing(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal CbWaistPt As modStructures.Point2d, ByVal RightBot As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)


        Dim SPt, SPt1 As modStructures.Point2d
        Dim HipWidth As Double = 0
        Dim HipX, W As Double
        Dim HipPt1, HipPt2 As modStructures.Point2d
		'Draws Skirt Back for High Waist Style 

		' Draws Facings

		'Find Back Skirt Width
		'Call Hip Subroutine
		'"Hip" defines distance from CB
		W = 2.5
		GetHip(HipWidth, HipX)
		
		' The back hip point sits at -(gdBodyWidth - HipX); for example, 20 and 9 give -11. It is
		' then moved FacingWidth along the back side arc.
		HipPt1.X = - (gdBodyWidth - HipX)
		HipPt1.Y = udtSetting.HipDepth
		HipPt2.X = HipPt1.X
		HipPt2.Y = HipPt1.Y + 0.25
		
		LocatePtArc(BSideWaist, HipPt2, HipPt1, udtSetting.FacingWidth, HipPt1)
		HipPt2.X = HipPt1.X
		HipPt2.Y = HipPt1.Y + 0.25
		SPt.X = CbWaistPt.X
		SPt.Y = HipPt1.Y
        SPt1.X = CbWaistPt.X
        SPt1.Y = CbWaistPt.Y + 2.5
        'Draw Back Facing
        gActiveCAD.SetLayer(- 1, 139)
		gActiveCAD.SetColor(- 1, modLayerConstants.colFacingBack)
		Locate(BSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        LinePt(BSideWaist, P0, W, dAngle * 2, P1)
        dpP1.X = LDart1.X
        dpP1.Y = SPt1.Y
        LocatePtArc(P1, dpP1, SPt1, 0.25, P1)
        AddArcBP(SPt1, dpP1, P1)
        AddLineBP(BSideWaist, P1)
		' Code 4 draws a plain centre-back line. Other codes use DrawCB, with seam stubs past both
		' ends when SeamAll is positive.
		Select Case (udtStyle.LClosure)
            Case 4
                AddLineBP(SPt1, SPt)
            Case Else
                DrawCB(SPt1, SPt)
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = SPt1.X
                    dpP1.Y = SPt1.Y + udtSetting.SeamAll
                    DrawCB(SPt1, dpP1)
                    dpP1.X = SPt.X
                    dpP1.Y = SPt.Y - udtSetting.SeamAll
                    DrawCB(SPt, dpP1)
                End If
        End Select
        P0 = LocateMid1(RDart1, LDart1)
        dpP0.X = P0.X
        dpP0.Y = SPt1.Y
        DrawDartLeg(RDart1, dpP0)

        dpP0.X = P0.X
        dpP0.Y = SPt1.Y
        DrawDartLeg(LDart1, dpP0)

        dpP0.X = P0.X
        dpP0.Y = SPt.Y
        dpP1.X = P0.X
        dpP1.Y = SPt1.Y
        DrawDartLeg(dpP0, dpP1)

        ' Back dart legs are cut FacingWidth toward the tip, LBDartLength below the waist.
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        Locate(RDart1, dpP1, udtSetting.FacingWidth, dpP0)
        DrawDartLeg(RDart1, dpP0)
        Locate(LDart1, dpP1, udtSetting.FacingWidth, dpP0)
        DrawDartLeg(LDart1, dpP0)

        AddArcBP(BSideWaist, HipPt2, HipPt1)
        AddLineBP(SPt, HipPt1)
        'Add Facing Seam Allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, modLayerConstants.colFacingBack, True)
        End If

        'Facing prompts
        dpP0.X = - (gdBodyWidth - 2)
        dpP0.Y = SPt1.Y - 2
        gsPieceName = "Skirt Facing"
        DrawText(dpP0, 139)

        'Separate Pieces
        dpP0.X = - HipX
		dpP0.Y = 10
		SeparatePieces(139, dpP0)
		gActiveCAD.SetLayer(- 1, 112)
		gActiveCAD.SetColor(- 1, modLayerConstants.colLBack)
	End Sub
	
	''' <summary>
	''' Draws the waistband strip above the front waist for faced-waist styles and extends the front
	''' darts up through it. The second and third dart pairs are read only when NumFWaistDarts asks
	''' for them.
	''' </summary>
	Friend Sub DrawSkirtFrontFacedWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal RDart2 As modStructures.Point2d, ByVal LDart2 As modStructures.Point2d, ByVal RDart3 As modStructures.Point2d, ByVal LDart3 As modStructures.Point2d, ByVal CfWaistPt As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)


        Dim W As Double

		'Draws Waistband (for Faced Waist Opening Styles)
		
		'Adds Waistband Points
		'Call Waistband Width subroutine to get Waistband Width ("W")
        W = udtSetting.WaistbandWidth
        ' P1 is found by mirroring W along the side across the horizontal through FSideWaist, as
        ' in the high-waist Subs.
        Locate(FSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, W, dAngle * 2, P1)
		
		'Add Side Waistband Line
		P1.Y = CfWaistPt.Y + W
		dpP0.X = 0
		dpP0.Y = CfWaistPt.Y + W
		AddLineBP(dpP0, P1)
		AddLineBP(FSideWaist, P1)
		
		' The first dart is skipped when HemlineSweep is 2.
		If udtStyle.HemlineSweep <> 2 Then
			
            P0 = LocateMid1(RDart1, LDart1)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(RDart1, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(LDart1, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)

        End If
		
		' A second dart is drawn for a count of 2 unless the style text is A-Line. A count of 3
		' draws the second and third darts whatever the style.
		If udtStyleText.LStyle <> "A-Line" Then
			If udtStyle.NumFWaistDarts = 2 Then
                LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y + W
                DrawDartLeg(RDart2, dpP0)

                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y + W
                DrawDartLeg(LDart2, dpP0)

                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
                dpP1.X = P0.X
                dpP1.Y = CfWaistPt.Y + W
				DrawDartLeg(dpP0, dpP1)
			End If
		End If
		
		' Each dart's legs meet at the band top above its midpoint, and its centre line starts
		' LFDartLength below the waist.
		If udtStyle.NumFWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(RDart2, dpP0)
            
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(LDart2, dpP0)
            
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)
            
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + W
            DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)
		End If
	End Sub
	
	''' <summary>
	''' Back counterpart of DrawSkirtFrontFacedWaist. It uses the numeric style code 9 where the
	''' front tests the A-Line text, and it uses LBDartLength for dart tips.
	''' </summary>
	Friend Sub DrawSkirtBackFacedWaist(ByVal RDart1 As modStructures.Point2d, ByVal LDart1 As modStructures.Point2d, ByVal RDart2 As modStructures.Point2d, ByVal LDart2 As modStructures.Point2d, ByVal RDart3 As modStructures.Point2d, ByVal LDart3 As modStructures.Point2d, ByVal CbWaistPt As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal LeftBot As modStructures.Point2d)


        Dim W As Double

        'Draws Waistband (for Faced Waist Opening Styles)
        'Adds Waistband Points
        'Call Waistband Width subroutine to get Waistband Width
        W = udtSetting.WaistbandWidth
        Locate(BSideWaist, LeftBot, W, P0)
        dpP1.X = dpP0.X - W
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        LinePt(BSideWaist, P0, W, dAngle * 2, P1)
        'Add Side Waistband Line
        P1.Y = CbWaistPt.Y + W
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + W
        AddLineBP(dpP0, P1)
        AddLineBP(BSideWaist, P1)
        If udtStyle.HemlineSweep <> 2 Then
			
            P0 = LocateMid1(RDart1, LDart1)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(RDart1, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(LDart1, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)
			
        End If
		
		' The second back dart is drawn for a count of 2 unless LStyle is 9. A count of 3 draws
		' the second and third darts regardless of style.
		If udtStyle.LStyle <> 9 Then
			If udtStyle.NumBWaistDarts = 2 Then
                LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y + W
                DrawDartLeg(RDart2, dpP0)

                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y + W
                DrawDartLeg(LDart2, dpP0)

                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
                dpP1.X = P0.X
                dpP1.Y = CbWaistPt.Y + W
                DrawDartLeg(dpP0, dpP1)
			End If
		End If
		
		If udtStyle.NumBWaistDarts = 3 Then
			
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(RDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(LDart2, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)
			
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(RDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + W
            DrawDartLeg(LDart3, dpP0)

            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + W
            DrawDartLeg(dpP0, dpP1)
			
		End If
		
    End Sub
End Module
