' Draws the center-front edge of the front pattern piece into the active CAD drawing, choosing the
' edge shape from the style's neckline, collar, front closure, dart and hem settings.
' DrawCenterFront is the entry point. It fixes the center-front neck and hem points and publishes
' the hem point and length in globals. It then returns early for a fixed list of style names,
' splits the Katori styles across layers, or hands the points to at most one closure routine
' before an optional box pleat. DrawAlternateCenterFront repeats that closure dispatch for a
' center front of a given length. Coordinates put the center front at X = CfNeckPt.X, extensions
' toward positive X, and the neck above the hem at larger Y.
Option Strict Off
Option Explicit On
Module modNecklineClosuresFront
	
	''' <summary>
	''' Module-level scratch state for the drawing routines. dpP0 to dpP2 and P0 to P4 are
	''' reassigned freely inside a branch, so a value is only good until the next step that reuses
	''' the same name.
	''' </summary>
	Private FLDartPoint As Point2d
	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private dpP2 As Point2d
	Private dpMidDart As Point2d
	''' <summary>
	''' Holds the result of gActiveCAD.Last in DrawFrontNoClosure; it is not inspected afterwards.
	''' </summary>
	Private bReturnVal As Boolean
	Private LegLength As Double
	Private P1 As Point2d
	Private P0 As Point2d
	Private P2 As Point2d
	Private P3 As Point2d
	Private P4 As Point2d
	Private FUDartPoint As Point2d
	Private CfTop As Point2d
	Private CenterTop As Point2d
	Private CenterBottom As Point2d
	Private dAngle As Double
	Private DartPt As Point2d
	''' <summary>
	''' Filled by BustCupAdjustment in DrawFrontClosureByStyle and DrawFrontZipperClosure;
	''' DrawCenterFront's parameter of the same name hides this field.
	''' </summary>
	Private BustAdj As Double
	Private CfWaistPt As Point2d
	''' <summary>
	''' Set by GetHemAllowance at the start of most closure routines, then used to drop the hem seam
	''' line that far below the hem point.
	''' </summary>
	Private HemAllowance As Double
	''' <summary>
	''' These two fields are filled only by GetExtensions in DrawAlternateFrontClosure; every other
	''' routine takes an FExtension parameter that hides the field.
	''' </summary>
	Private FExtension As Double
	Private BExtension As Double
	
	''' <summary>
	''' Resolves the CF neck point and a hem point at height FinLength and stores them in gdpCfHem
	''' and gdCFLength. It then takes one path: return for listed style names, a layer split for the
	''' Katori styles, a plain CF for the Sari styles, a single-breasted edge for collar 52 on
	''' component 2, or the routine for udtStyle.UClosure. SideDartAngle is only passed on to
	''' routines that turn the CF about the bust dart point.
	''' </summary>
	Friend Sub DrawCenterFront(ByVal SideDartAngle As Double, ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim CfLPt As Point2d
		Dim FinCFLength As Double
		Dim CfNeckPt As Point2d
		Dim Neckpt As Point2d
		Dim dHemAll As Double
		
		' The closure routines called below set layer and color again from the same arguments, so
		' both stay consistent.
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		GetHemAllowance(dHemAll)
		' GetCfNeckPoint supplies the default neck point; the Select below may replace it.
		GetCfNeckPoint(CfNeckPt)
		
		' For these necklines the center front starts at the CF waist point instead of the neck,
		' so every later length and line runs from the waist down to the hem.
		Select Case udtStyle.FNeckline
			Case 41, 42, 43, 46, 47, 48, 52, 55
				CfNeckPt.X = gdpCfWaistPt.X
				CfNeckPt.Y = gdpCfWaistPt.Y
			Case Else
		End Select
		
		Neckpt.X = gdpFNeckPt.X
		Neckpt.Y = gdpFNeckPt.Y
		
		' The hem point stays on the CF vertical, with the same X as the neck and Y = FinLength,
		' so gdCFLength is just the vertical drop. For example, a neck at Y 16 and FinLength -4
		' give 20.
		CfLPt.X = CfNeckPt.X
		CfLPt.Y = FinLength
		gdCFLength = LINELENGTH(CfNeckPt, CfLPt)
		gdpCfHem.X = CfLPt.X
		gdpCfHem.Y = CfLPt.Y
		
		' Style names are matched as exact strings. A name in the first Case leaves after the hem
		' globals are set, without drawing any center-front line here.
		Select Case udtStyleText.UStyle
			Case "Asymmetry 1", "Asymmetry 2", "Asymmetry 3", "Squared Away", "Triangles 1", "Diamond Chemise", "Deep Vee", "Circles 1", "Lightning", "Yoked with Shirring", "Chevron", "Curved Yokes", "Pie Wedge Top", "Rectangles 2", "Flower Power 1", "Flower Power 2", "Flower Power 3", "Rectangles 1"
				Exit Sub
			Case "Katori Blouse Double"
				' The CF is drawn on layer 101. Its FinLength is 0.25 above the bust dart point,
				' and DrawAlternateCenterFront subtracts udtSetting.CfExtension from that. Layer
				' 100 and colUFront are restored afterwards so later drawing does not stay on
				' layer 101.
				GetFrontDartPoint(FUDartPoint, dpP1)
				gActiveCAD.SetLayer(- 1, 101)
				gActiveCAD.SetColor(- 1, colUCFront)
				dpP0.X = CfNeckPt.X
				dpP0.Y = FUDartPoint.Y + 0.25
				Call DrawAlternateCenterFront(CfNeckPt, dpP0.Y, FExtension, 101, colUCFront)
				gActiveCAD.SetLayer(- 1, 100)
				gActiveCAD.SetColor(- 1, colUFront)
				Exit Sub
				
			Case "Katori Blouse Center"
				' The CF is split at P0, midway between the neck and the bust-dart level. The
				' lower part goes on layer 100 and the upper part on layer 102, each through its
				' own closure dispatch. For example, a neck at Y 16 and dart point at Y 10 split
				' at Y 13.
				GetFrontDartPoint(FUDartPoint, dpP1)
				dpP0.X = CfNeckPt.X
				dpP0.Y = FUDartPoint.Y
				LocateMid(CfNeckPt, dpP0, P0)
				Call DrawAlternateCenterFront(P0, CfLPt.Y, FExtension, 100, colUFront)
				Call DrawAlternateCenterFront(CfNeckPt, P0.Y, FExtension, 102, colUSFront)
				Exit Sub
				
			Case "Sari Blouse Overlapped", "Sari Blouse Pinafore"
				' Only the dart point's Y is kept; its X is replaced by the CF X, so a plain CF
				' runs from the neck down to bust-dart level.
				GetFrontDartPoint(dpP0, dpP1)
				dpP0.X = CfNeckPt.X
				DrawCF(CfNeckPt, dpP0)
				Exit Sub
			Case Else
		End Select
		
		Select Case udtStyle.CollarStyle
			Case 52  'SINGLE BREASTED PAJAMAS
				' Collar 52 on component 2 takes the single-breasted edge and returns, skipping
				' the closure dispatch and the box pleat below.
				If giComponentFlag = 2 Then
					Call DrawSingleBreastedClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
					Exit Sub
				End If
		End Select
		
		' One closure routine runs for each listed UClosure value; any other value draws no edge
		' in this Select.
		Select Case udtStyle.UClosure
			Case 0, 5, 14
				' In the no-closure group, listed style names use their own shapes, the listed
				' necklines get the edge from DrawFrontZipperClosure, and the rest go to
				' DrawFrontNoClosure.
				Select Case udtStyleText.UStyle
					Case "Diamonds 1", "Scarf Wrap", "Twist", "X Yoke", "Diamond Insets", "Pleated Crossover", "Belted", "Victorian", "Teardrop Insets", "Swoosh"
						Call DrawFrontClosureByStyle(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
					Case Else
						Select Case udtStyle.FNeckline
							Case 9, 10, 15, 18, 38, 42, 43, 46, 47, 52, 55
								Call DrawFrontZipperClosure(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
							Case Else
								Call DrawFrontNoClosure(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
						End Select
				End Select
				
			Case 1, 2
				Select Case udtStyleText.UStyle
					Case "Belissima Cape"
						Call DrawFrontClosureByStyle(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
					Case "Stepped Inset Panel"
						' Only the side flagged 2 takes the style-specific edge; the other side is
						' drawn as a single-breasted lap.
						Select Case giFBodySide
							Case 2 'REVERSE
								Call DrawFrontClosureByStyle(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
							Case Else
								Call DrawSingleBreastedClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
						End Select
					Case Else
						Call DrawSingleBreastedClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
				End Select
				
			Case 3, 15, 17, 18 'ZIPPER CLOSURE
				Call DrawFrontZipperClosure(FExtension, CfNeckPt, Neckpt, CfLPt, SideDartAngle, iLayerNum, LayerColor)
				
			Case 13  'SURPLICE
				Call DrawSurpliceClosure(FExtension, Neckpt, CfLPt, iLayerNum, LayerColor)
				
			Case 8  'BUTTON PLACKET
				Call DrawButtonPlacketClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
				
			Case 7  'HIDDEN PLACKET
				Call DrawHiddenPlacketClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
				
			Case 11 'VEE OPENING
				Call DrawVeeFrontClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
				
			Case 12 'DIAGONAL
				Call DrawDiagonalClosure(FExtension, CfNeckPt, CfLPt, iLayerNum, LayerColor)
		End Select
		
		' The box pleat is skipped on component 2, unlike DrawAlternateCenterFront, which draws it
		' whenever CFBoxPleat is set.
		If udtStyle.CFBoxPleat = True And giComponentFlag <> 2 Then
			Call DrawCenterFrontBoxPleat(CfNeckPt, CfLPt)
		End If
		
	End Sub
	
	''' <summary>
	''' Draws a center front with no lap. Neckline 37 gets a rectangle 3 wide instead of a CF line,
	''' and component 2 gets only a CF line. Otherwise the path depends on front darts, neckline and
	''' garment type. The default path tags the CF as a mirror line and adds place-on-fold text and
	''' seam allowances.
	''' </summary>
	Friend Sub DrawFrontNoClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		' FUDartPoint is the bust dart point used by the turned-CF branch; the second output lands
		' in dpP0 and is overwritten before it is read.
		Call GetFrontDartPoint(FUDartPoint, dpP0)
		Call GetHemAllowance(HemAllowance)
		
		' The edge runs out horizontally at neck and hem to X = 3 and down that line. With SeamAll
		' > 0, the X = 3 line is extended by SeamAll above the neck and below the hem.
		If udtStyle.FNeckline = 37 Then
			gdFinCFLength = LINELENGTH(CfNeckPt, CfHem)
			dpP0.X = 3
			dpP0.Y = CfNeckPt.Y
			dpP1.X = 3
			dpP1.Y = CfHem.Y
			DrawCF(dpP0, dpP1)
			AddLineBP(CfNeckPt, dpP0)
			AddLineBP(dpP1, CfHem)
			
			If udtSetting.SeamAll > 0 Then
				dpP0.X = 3
				dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
				dpP1.X = 3
				dpP1.Y = CfNeckPt.Y
				DrawCF(dpP0, dpP1)
				
				dpP0.X = 3
				dpP0.Y = CfHem.Y - udtSetting.SeamAll
				dpP1.X = 3
				dpP1.Y = CfHem.Y
				DrawCF(dpP0, dpP1)
			End If
			
		Else
			' Component 2 draws only the CF. The listed necklines get a plain boundary; otherwise
			' the CF line is stretched by SeamAll past both ends. For example, SeamAll 0.5, neck Y
			' 16 and hem Y -4 run from -4.5 to 16.5.
			If giComponentFlag = 2 Then
				Select Case udtStyle.FNeckline
					Case 9, 10, 15, 18, 38, 42, 43, 46, 47, 52, 55
						AddLineBP(CfNeckPt, CfHem)
					Case Else
						dpP0.X = CfHem.X
						dpP0.Y = CfHem.Y - udtSetting.SeamAll
						dpP1.X = CfNeckPt.X
						dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
						DrawCF(dpP0, dpP1)
				End Select
				
				dpP0.X = - 0.125
				dpP0.Y = CfNeckPt.Y - 1
				DrawCFText(dpP0)
				
			Else
				
				' FDarts 14 and 15 replace the CF edge with a grainline from the hem level (Y 0
				' for 14, the bust dart level for 15) up to 1 below the neck. They then return,
				' skipping all seam work.
				Select Case udtStyle.FDarts
					Case 14, 15
						Select Case udtStyle.FDarts
							Case 14
								CfHem.Y = 0
							Case 15
								CfHem.Y = FUDartPoint.Y
						End Select
						CfHem.X = CfNeckPt.X
						dpP0.X = CfNeckPt.X
						dpP0.Y = CfNeckPt.Y - 1
						DrawGrainline(CfHem, dpP0)
						dpP0.X = CfNeckPt.X - 0.125
						dpP0.Y = CfNeckPt.Y - 2
						DrawCFText(dpP0)
						
						Exit Sub
						
				End Select
				
				Select Case udtStyle.FNeckline
							
					Case 9, 10, 15, 18, 38, 42, 43, 47, 52, 55
						' If the neck depth would put the neck point below the hem, the neck is
						' lifted to 1 above the hem. Otherwise a neck depth under 3 is deepened to
						' exactly 3 below udtMeas.Cf; for example, Cf 16 and FNeckDepth 2 place
						' the neck at Y 13.
						If udtMeas.Cf - udtSetting.FNeckDepth < CfHem.Y Then
							CfNeckPt.Y = CfHem.Y + 1
						Else
							If udtSetting.FNeckDepth < 3 Then
								CfNeckPt.Y = udtMeas.Cf - 3
							End If
						End If
						
						AddLineBP(CfNeckPt, CfHem)
						
					' Neckline 46 keeps its given neck point with no depth check.
					Case 46
						
						AddLineBP(CfNeckPt, CfHem)
						
					Case Else
						' Garment type 5 draws a CF line for neckline 14 and for lengths 1 to 3,
						' and a plain boundary for other lengths. Lengths 1 to 3 also extend the
						' CF SeamAll above the neck and HemAllowance below the hem.
						If giGarmentType = 5 Then
							Select Case udtStyle.FNeckline
								Case 14
									DrawCF(CfHem, CfNeckPt)
								Case Else
									Select Case udtStyle.ULength
										Case 1 To 3
											DrawCF(CfHem, CfNeckPt)
											If udtSetting.SeamAll > 0 Then
												dpP1.X = CfNeckPt.X
												dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
												DrawCF(CfNeckPt, dpP1)
												
												dpP1.X = CfHem.X
												dpP1.Y = CfHem.Y - HemAllowance
												DrawCF(CfHem, dpP1)
											End If
										Case Else
											AddLineBP(CfHem, CfNeckPt)
									End Select
							End Select
							
							dpP0.X = - 0.125
							dpP0.Y = CfNeckPt.Y - 1
							DrawCFText(dpP0)
							
						Else
							Select Case udtStyle.FDarts
								Case 7
									
									' The neck point and the CF point at bust-dart level are moved
									' about FUDartPoint by the same leg-length and SideDartAngle
									' call, so the upper CF turns as a unit. The gap between
									' CenterTop and the unmoved CenterBottom becomes a dart
									' opening on the center front.
									LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
									LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
									CenterBottom.X = 0
									CenterBottom.Y = FUDartPoint.Y
									LegLength = LINELENGTH(FUDartPoint, CenterBottom)
									LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)
									Select Case udtStyle.FDartShape
										' Each dart leg curves through a control point 0.25 from
										' the leg's midpoint along the perpendicular found with
										' gdRAngle, turned opposite ways for the top and bottom
										' legs.
										Case 1 'ROUND
											AddLineBP(CfNeckPt, CenterTop)
											AddLineBP(CfHem, CenterBottom)
											TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
											LocateMid(FUDartPoint, CenterTop, dpMidDart)
											LegLength = LINELENGTH(FUDartPoint, dpMidDart)
											LinePt(dpMidDart, FUDartPoint, LegLength, - gdRAngle, dpP2)
											Locate(dpMidDart, dpP2, 0.25, dpP2)
											DrawCurvedUpperDartLeg(FUDartPoint, dpP2, CenterTop)
											LocateMid(FUDartPoint, CenterBottom, dpMidDart)
											LegLength = LINELENGTH(FUDartPoint, dpMidDart)
											LinePt(dpMidDart, FUDartPoint, LegLength, gdRAngle, dpP2)
											Locate(dpMidDart, dpP2, 0.25, dpP2)
											DrawCurvedUpperDartLeg(FUDartPoint, dpP2, CenterBottom)
										Case 2 'Ease
											' There are no dart legs. The CF arcs through
											' CenterTop between points 1 in from CenterTop and
											' CenterBottom, and those two points get ease circles.
											Locate(CenterTop, CfNeckPt, 1, P0)
											Locate(CenterBottom, CfHem, 1, P1)
											EaseCircleMarking(P0)
											EaseCircleMarking(P1)
											AddLineBP(CfNeckPt, P0)
											AddLineBP(CfHem, P1)
											AddArcBP(P0, CenterTop, P1)
										Case Else
											' TrueDartEnd fixes the dart tip DartPt, and both legs
											' run straight to it.
											AddLineBP(CfNeckPt, CenterTop)
											AddLineBP(CfHem, CenterBottom)
											TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
											DrawDartLeg(CenterTop, DartPt)
											DrawDartLeg(CenterBottom, DartPt)
									End Select
									dpP0.X = - 0.125
									' The CF text sits at half of CenterBottom's Y, midway down
									' the CF below the dart.
									dpP0.Y = CenterBottom.Y / 2
									DrawCFText(dpP0)
									
									' With seams on and a HemShape other than 2, a corner SeamAll
									' wide and HemAllowance deep is drawn below the hem beside the
									' CF.
									If udtSetting.SeamAll > 0 And udtStyle.HemShape <> 2 Then
										dpP0.X = CfHem.X + udtSetting.SeamAll
										dpP0.Y = CfHem.Y
										dpP1.X = CfHem.X + udtSetting.SeamAll
										dpP1.Y = CfHem.Y - HemAllowance
										DrawHemlineSeam(dpP0, dpP1)
										
										dpP0.X = CfHem.X
										dpP0.Y = CfHem.Y - HemAllowance
										dpP1.X = CfHem.X + udtSetting.SeamAll
										dpP1.Y = CfHem.Y - HemAllowance
										DrawHemlineSeam(dpP0, dpP1)
									End If
									
								' FDarts 8 draws no center-front edge on this path.
								Case 8
									
								Case Else
									DrawCF(CfHem, CfNeckPt)
									
									' IF CENTER FRONT IS NOT A BOXPLEAT, AND THERE IS A NECKLINE CLOSURE,
									' IF A BRAND NEW CF WAS NOT JUST DRAWN.
									If udtStyle.CFBoxPleat = False And udtStyle.FNeckline <> 14 Then
										' The entity just added by DrawCF is fetched into
										' glEHandle0 and tagged by SetMirrorLineXData. This
										' happens only without a box pleat and off neckline 14,
										' the same conditions as the place-on-fold text below.
										bReturnVal = gActiveCAD.Last(glEHandle0)
										Call SetMirrorLineXData(glEHandle0)
									End If
									
									dpP0.X = CfHem.X - 0.125
									dpP0.Y = CfNeckPt.Y - 1
									DrawCFText(dpP0)
									
									If udtStyle.FNeckline <> 14 Then
										If udtStyle.CFBoxPleat = False Then
											dpP0.X = - 0.125
											dpP0.Y = CfNeckPt.Y - 2
											DrawPlaceOnFoldText(dpP0, gdRAngle)
										End If
									End If
									
									' Inset Yoke with gathers adds a hemline from the extension
									' back to X 0 at hem level.
									If udtSetting.YokeGathers > 0 Then
										Select Case udtStyleText.UStyle
											Case "Inset Yoke"
												dpP0.X = CfNeckPt.X + FExtension
												dpP0.Y = CfHem.Y
												dpP1.X = 0
												dpP1.Y = CfHem.Y
												DrawHemline(dpP0, dpP1)
											Case Else
										End Select
									End If
									
									If udtSetting.SeamAll > 0 And udtStyle.CFBoxPleat = False Then
										
										FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
										
									End If
									
									' Records the CF pleat position at neck level, half the pleat
									' width out from X 0; for example, PleatWidth 2 gives X 1.
									gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
									gdpCfPleatAtNeck.Y = CfNeckPt.Y
									
									' With no closure and collar 11, an L-shaped marking runs at X
									' = -(ButtonWidth + 0.5) / 2 from SeamAll above the neck to 6
									' below it, then back to the CF. For example, ButtonWidth 1
									' puts it at X -0.75.
									If udtStyle.UClosure = 0 And udtStyle.CollarStyle = 11 Then
										dpP0.X = -(udtSetting.ButtonWidth + 0.5) / 2
										dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
										dpP1.X = -(udtSetting.ButtonWidth + 0.5) / 2
										dpP1.Y = CfNeckPt.Y - 6
										DrawMarkings(dpP0, dpP1)
										
										dpP0.X = 0
										dpP0.Y = CfNeckPt.Y - 6
										dpP1.X = -(udtSetting.ButtonWidth + 0.5) / 2
										dpP1.Y = CfNeckPt.Y - 6
										
										DrawMarkings(dpP0, dpP1)
									End If
									
							End Select
						End If
						
				End Select
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Draws style-specific center fronts keyed on the exact style name. Hem allowance, extensions,
	''' bust adjustment, hip and dart point are loaded first because the branches read them.
	''' gdpCfHem is cleared so only Pleated Crossover and Belted leave a hem point there.
	''' Non-excluded styles then get a hem seam corner.
	''' </summary>
	Friend Sub DrawFrontClosureByStyle(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim HipWid As Double
		Dim HipLevel As Double
		Dim CfExtension As Double
		
		Call GetHemAllowance(HemAllowance)
		CfExtension = 0
		Call GetExtensions(FExtension, CfExtension)
		Call BustCupAdjustment(BustAdj)
		Call GetHip(HipWid, HipLevel)
		Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
		gdpCfHem.X = 0
		gdpCfHem.Y = 0 'EMPTY OUT THIS X,Y
		
		Select Case udtStyleText.UStyle
			
			Case "Flapper"
				DrawCF(CfNeckPt, CfHem)
				
			Case "Belissima Cape"
				gdpCfNeckPt.X = FExtension
				gdpCfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
				
			Case "Pleated Crossover"
				
				' The incoming extension is replaced by BustPoint - 1 + ButtonWidth / 2 + 0.5; for
				' example, BustPoint 4 and ButtonWidth 1 give 4. FindInt puts into P0 the crossing
				' of the neck-point line with the CF line.
				FExtension = udtMeas.BustPoint - 1 + ((udtSetting.ButtonWidth / 2) + 0.5)
				Call FindInt(gdpFNeckPt, gdpCfNeckPt, CfNeckPt, CfHem, P0)
				gdpCfHem.X = FExtension
				gdpCfHem.Y = CfHem.Y
				
				'PLACEMENT FOLD
				Select Case giFBodySide
					Case 2 'REVERSE
						' The reverse side marks the CF from P0 up to neck level and cuts an edge
						' at half the hip width left of X 0. A pleat marking sits half a pleat
						' width further out; for example, HipWid 20 and PleatWidth 2 put the edge
						' at X -10 and the marking at X -11.
						dpP0.X = P0.X
						dpP0.Y = gdpCfNeckPt.Y
						DrawCF(P0, dpP0)
						dpP0.X = - (HipWid / 2)
						dpP0.Y = gdpCfNeckPt.Y
						AddLineBP(gdpCfNeckPt, dpP0)
						dpP1.X = dpP0.X
						dpP1.Y = CfHem.Y
						AddLineBP(dpP0, dpP1)
						dpP0.X = - (((HipWid / 2) + (udtSetting.PleatWidth / 2)))
						dpP0.Y = gdpCfNeckPt.Y
						dpP1.X = dpP0.X
						dpP1.Y = CfHem.Y
						DrawMarkings(dpP0, dpP1)
						CircleMarking(dpP0)
					Case Else
						' The other side draws the CF from P0 to the hem plus a straight edge from
						' the global neck point down to the hem point at the new extension.
						DrawCF(P0, CfHem)
						AddLineBP(gdpCfNeckPt, gdpCfHem)
				End Select
				
			Case "Victorian"
				' Victorian drops the CF neck point to 3 below gdpNeckBottom and draws a plain
				' edge to the hem.
				CfNeckPt.Y = gdpNeckBottom.Y - 3
				AddLineBP(CfNeckPt, CfHem)
				
			Case "Diamond Inset"
				' The CF is broken around a diamond centered HipDepth below 0 and GodetHeight
				' tall. For example, HipDepth 8 and GodetHeight 4 give a gap from Y -6 to -10 with
				' its side point at (-2, -8).
				gdpCenterTop.X = 0
				gdpCenterTop.Y = -(udtSetting.HipDepth - (udtSetting.GodetHeight / 2))
				gdpCenterBottom.X = 0
				gdpCenterBottom.Y = -(udtSetting.HipDepth + (udtSetting.GodetHeight / 2))
				DrawCF(CfNeckPt, gdpCenterTop)
				DrawCF(gdpCenterBottom, CfHem)
				
				dpP0.X = -(udtSetting.GodetHeight / 2)
				dpP0.Y = -udtSetting.HipDepth
				DrawCF(gdpCenterTop, dpP0)
				DrawCF(gdpCenterBottom, dpP0)
				
			Case "Diamonds 1"
				' Diamonds 1 draws the CF only from the neck to 1 above the bust dart level.
				CfTop.X = CfNeckPt.X
				CfTop.Y = FUDartPoint.Y + 1
				DrawCF(CfNeckPt, CfTop)
				
			Case "Diamond Insets"
				' The CF drops 1 from the neck to CfTop, angles out to (dart X + 1, 5) and back to
				' the origin, then continues to the hem. With seams on, markings parallel to the
				' two slanted lines are drawn SeamAll inside and shortened at their ends, and
				' vertical seam ticks are added at CfTop and the origin.
				gdpCenterTop.X = FUDartPoint.X + 1
				gdpCenterTop.Y = 5
				gdpCenterBottom.X = 0
				gdpCenterBottom.Y = 0
				CfTop.X = CfNeckPt.X
				CfTop.Y = CfNeckPt.Y - 1
				DrawCF(CfNeckPt, CfTop)
				DrawCF(gdpCenterBottom, CfHem)
				DrawCF(CfTop, gdpCenterTop)
				DrawCF(gdpCenterTop, gdpCenterBottom)
				
				If udtSetting.SeamAll > 0 Then
					Locate(CfTop, gdpCenterTop, udtSetting.SeamAll, P0)
					Locate(gdpCenterTop, CfTop, udtSetting.SeamAll, P1)
					LinePt(CfTop, P0, udtSetting.SeamAll, gdRAngle, P0)
					LinePt(gdpCenterTop, P1, udtSetting.SeamAll, -gdRAngle, P1)
					Locate(P0, P1, udtSetting.SeamAll * 2, P0)
					Locate(P1, P0, udtSetting.SeamAll / 2, P1)
					Locate(gdpCenterTop, gdpCenterBottom, udtSetting.SeamAll, P2)
					Locate(gdpCenterBottom, gdpCenterTop, udtSetting.SeamAll, P3)
					LinePt(gdpCenterTop, P2, udtSetting.SeamAll, gdRAngle, P2)
					LinePt(gdpCenterBottom, P3, udtSetting.SeamAll, -gdRAngle, P3)
					Locate(P2, P3, udtSetting.SeamAll / 2, P2)
					Locate(P3, P2, udtSetting.SeamAll * 2, P3)
					DrawMarkings(P0, P1)
					DrawMarkings(P2, P3)
				End If
				
				If udtSetting.SeamAll > 0 Then
					DrawVerticalCenterSeams(CfTop, udtSetting.SeamAll, False, 2)
				End If
				
				If udtSetting.SeamAll > 0 Then
					DrawVerticalCenterSeams(gdpCenterBottom, udtSetting.SeamAll, True, 2)
				End If
				
			Case "Teardrop Insets"
				' The CF leaves the neck, drops 1, slants to X -2 three lower, then curves through
				' X -0.25 back to X 0 four lower before running to the hem. For example, a neck at
				' Y 16 gives CfTop 15, slant end (-2, 12) and curve end (0, 8).
				CfTop.X = CfNeckPt.X
				CfTop.Y = CfNeckPt.Y - 1
				DrawCF(CfNeckPt, CfTop)
				dpP0.X = -2
				dpP0.Y = CfNeckPt.Y - 4
				DrawCF(dpP0, CfTop)
				dpP1.X = -0.25
				dpP1.Y = dpP0.Y - 4
				dpP2.X = 0
				dpP2.Y = dpP0.Y - 4
				DrawArcMarkings(dpP0, dpP1, dpP2)
				DrawCF(dpP2, CfHem)
				
				If udtSetting.SeamAll > 0 Then
					' Seam markings follow the slant and the curve SeamAll inside them;
					' LocatePtArc finds the curve's ends, and the middle control point is raised
					' by SeamAll.
					Locate(CfTop, dpP0, udtSetting.SeamAll, P0)
					Locate(dpP0, CfTop, udtSetting.SeamAll, P1)
					LinePt(CfTop, P0, udtSetting.SeamAll, gdRAngle, P0)
					LinePt(dpP0, P1, udtSetting.SeamAll, -gdRAngle, P1)
					Locate(P0, P1, udtSetting.SeamAll * 1.5, P0)
					LocatePtArc(dpP0, dpP1, dpP2, udtSetting.SeamAll, P2)
					LocatePtArc(dpP2, dpP1, dpP0, udtSetting.SeamAll, P3)
					LinePt(dpP0, P2, udtSetting.SeamAll, gdRAngle, P2)
					LinePt(dpP2, P3, udtSetting.SeamAll, -gdRAngle, P3)
					P4.X = dpP1.X
					P4.Y = dpP1.Y + udtSetting.SeamAll
					DrawMarkings(P0, P1)
					DrawArcMarkings(P2, P4, P3)
				End If
				
				If udtSetting.SeamAll > 0 Then
					DrawVerticalCenterSeams(CfNeckPt, udtSetting.SeamAll, True, 1)
				End If
				If udtSetting.SeamAll > 0 Then
					DrawVerticalCenterSeams(CfTop, udtSetting.SeamAll, False, 2)
				End If
				If udtSetting.SeamAll > 0 Then
					DrawVerticalCenterSeams(dpP2, udtSetting.SeamAll, True, 1)
				End If
				
			Case "Belted"
				dpP0.X = 0
				dpP0.Y = 0
				dpP1.X = 0
				dpP1.Y = udtMeas.Cf
				' INCHtoRAD turns HemFlare into an angle over a line udtMeas.Cf long. Half of it
				' swings the hem end away from the CF, and the hemline then curves from X 0
				' through X 0.25 to that moved hem point.
				dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
				dAngle /= 2
				LegLength = LINELENGTH(CfNeckPt, CfHem)
				LinePt(CfNeckPt, CfHem, LegLength, dAngle, CfHem)
				AddLineBP(CfHem, CfNeckPt)
				dpP0.X = 0
				dpP0.Y = CfHem.Y
				dpP1.X = 0.25
				dpP1.Y = CfHem.Y
				DrawHemlineCurve(dpP0, dpP1, CfHem)
				dpP0.X = - 0.125
				dpP0.Y = CfNeckPt.Y - 1
				DrawCFText(dpP0)
				
				If udtSetting.SeamAll > 0 Then
					' The seam line runs SeamAll outside the flared CF, and the hem seam curve
					' repeats the hemline HemAllowance lower.
					Locate(CfHem, CfNeckPt, udtSetting.SeamAll, P0)
					LinePt(CfHem, P0, udtSetting.SeamAll, - gdRAngle, P0)
					Locate(CfNeckPt, CfHem, udtSetting.SeamAll, P1)
					LinePt(CfNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
					Locate(P0, P1, -udtSetting.HemWidth, P1)
					DrawHemlineSeam(P0, P1)
					dpP0.X = 0
					dpP0.Y = CfHem.Y - HemAllowance
					dpP1.X = 0.25
					dpP1.Y = CfHem.Y - HemAllowance
					DrawHemlineSeamCurve(dpP0, dpP1, P1)
				End If
				' Belted publishes its moved hem point in place of the cleared value.
				gdpCfHem.X = CfHem.X
				gdpCfHem.Y = CfHem.Y
				
			Case "Scarf Wrap"
				
				' A fixed wrap of 12 replaces the incoming extension. The CF becomes a marking,
				' and the cut edge is a rectangle 12 wide down to the hem, with a SeamAll-wide hem
				' corner when seams are on.
				FExtension = 12
				
				DrawMarkings(CfNeckPt, CfHem)
				dpP0.X = FExtension
				dpP0.Y = CfNeckPt.Y
				AddLineBP(dpP0, CfNeckPt)
				dpP0.X = FExtension
				dpP0.Y = CfNeckPt.Y
				
				dpP1.X = FExtension
				dpP1.Y = CfHem.Y
				AddLineBP(dpP0, dpP1)
				DrawHemline(CfHem, dpP1)
				
				If udtSetting.SeamAll > 0 Then
					dpP0.X = FExtension + udtSetting.SeamAll
					dpP0.Y = CfHem.Y
					dpP1.X = FExtension + udtSetting.SeamAll
					dpP1.Y = CfHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = 0
					dpP0.Y = CfHem.Y - HemAllowance
					dpP1.X = FExtension + udtSetting.SeamAll
					dpP1.Y = CfHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
				End If
				
			Case "Twist"
				' Twist turns the CF about the bust dart point as in the FDarts 7 path and moves
				' CenterTop to 6 from the neck. It then turns the neck point by the angle
				' INCHtoRAD gives for 1 unit over that 6-long line. CenterBottom.Y becomes
				' CenterTop.Y minus CenterTop.X, and an arc bowing 0.25 left of CenterTop joins
				' the two.
				FNeckPt.X = gdpFNeckPt.X
				FNeckPt.Y = gdpFNeckPt.Y
				
				LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
				LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
				CenterBottom.X = 0
				CenterBottom.Y = FUDartPoint.Y
				LegLength = LINELENGTH(FUDartPoint, CenterBottom)
				LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)
				Locate(CfNeckPt, CenterTop, 6, CenterTop)
				dAngle = INCHtoRAD(CenterTop, CfNeckPt, 1)
				LinePt(CenterTop, CfNeckPt, 6, - dAngle, CfNeckPt) 'ROTATE NEW CF NECK
				CenterBottom.Y = CenterTop.Y - CenterTop.X
				AddLineBP(FNeckPt, CfNeckPt)
				AddLineBP(CfNeckPt, CenterTop)
				CircleMarking(CfNeckPt)
				CircleMarking(CenterTop)
				AddLineBP(CfHem, CenterBottom)
				dpP0.X = CenterTop.X - 0.25
				dpP0.Y = CenterTop.Y
				AddArcBP(CenterTop, dpP0, CenterBottom)
				dpP0.X = - 0.125
				dpP0.Y = CenterBottom.Y / 2
				DrawCFText(dpP0)
				
			Case "Stepped Inset Panel"
				' Stepped Inset Panel uses the Pleated Crossover extension formula. It draws the
				' CF from the neck to CfWaistPt and a cut edge across the neck and down to 2 above
				' that waist point at the extension.
				gdCFLength = LINELENGTH(CfNeckPt, CfWaistPt)
				FExtension = udtMeas.BustPoint - 1 + ((udtSetting.ButtonWidth / 2) + 0.5)
				gdpNeckTop.X = CfNeckPt.X + FExtension
				gdpNeckTop.Y = CfNeckPt.Y
				gdpCenterTop.X = CfWaistPt.X + FExtension
				gdpCenterTop.Y = CfWaistPt.Y + 2
				gdpCenterBottom.X = CfWaistPt.X
				gdpCenterBottom.Y = CfWaistPt.Y
				DrawCF(CfNeckPt, CfWaistPt)
				AddLineBP(CfNeckPt, gdpNeckTop)
				AddLineBP(gdpNeckTop, gdpCenterTop)
				
			Case "X Yoke"
				' gdpCenterBottom is the midpoint between the neck and the CF at bust-dart level,
				' and both it and the neck are turned about the dart point. The line to the dart
				' point goes on the layer GetLayer gives for 7. The lower CF, its marking and the
				' line back to the dart point go on the layer for 3.
				gdpCenterBottom.X = 0
				gdpCenterBottom.Y = FUDartPoint.Y
				LocateMid(CfNeckPt, gdpCenterBottom, gdpCenterBottom)
				LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
				LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
				LegLength = LINELENGTH(FUDartPoint, gdpCenterBottom)
				LinePt(FUDartPoint, gdpCenterBottom, LegLength, SideDartAngle, gdpCenterTop)
				AddLineBP(CfNeckPt, gdpCenterTop)
				
				GetLayer(iLayerNum, LayerColor, 7)
				AddLineBP(gdpCenterTop, FUDartPoint)
				
				GetLayer(iLayerNum, LayerColor, 3)
				DrawCF(gdpCenterBottom, CfHem)
				dpP0.X = gdpCenterBottom.X - udtSetting.SeamAll
				dpP0.Y = gdpCenterBottom.Y
				DrawMarkings(gdpCenterBottom, dpP0)
				AddLineBP(gdpCenterBottom, FUDartPoint)
				
				dpP0.X = - 0.125
				dpP0.Y = gdpCenterBottom.Y / 2
				DrawCFText(dpP0)
				
		End Select
		
		' Styles in this list finish their own hems or need none. Only Diamond Insets, Teardrop
		' Insets and X Yoke get a vertical hem seam straight below the CF. Any other style,
		' including names that matched no branch, gets a SeamAll-wide corner HemAllowance below
		' the hem.
		If udtSetting.SeamAll > 0 And udtStyle.HemShape <> 2 Then
			Select Case udtStyleText.UStyle
				Case "Diamonds 1", "Stepped Inset Panel", "Scarf Wrap", "Pleated Crossover", "Belissima Cape", "Belted", "Victorian", "Diamond Insets", "Teardrop Insets", "X Yoke"
					Select Case udtStyleText.UStyle
						Case "Diamond Insets", "Teardrop Insets", "X Yoke"
							dpP1.X = CfHem.X
							dpP1.Y = CfHem.Y - HemAllowance
							DrawHemlineSeam(CfHem, dpP1)
					End Select
				Case Else
					dpP0.X = CfHem.X + udtSetting.SeamAll
					dpP0.Y = CfHem.Y
					dpP1.X = CfHem.X + udtSetting.SeamAll
					dpP1.Y = CfHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = CfHem.X
					dpP0.Y = CfHem.Y - HemAllowance
					dpP1.X = udtSetting.SeamAll
					dpP1.Y = CfHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
			End Select
		End If
	End Sub
	
	''' <summary>
	''' Draws a CF segment between two given points, keyed on udtStyle.BClosure. Values 1 and 2 add
	''' a rectangular extension FExtension wide from GetExtensions, and 3 draws a plain boundary.
	''' Any other value draws a CF line with SeamAll ticks at the top and bottom as the two flags
	''' ask.
	''' </summary>
	Friend Sub DrawAlternateFrontClosure(ByVal CfTopPt As Point2d, ByVal CfBotPt As Point2d, ByVal dHemAll As Double, ByVal TopVertSeam As Boolean, ByVal BotVertSeam As Boolean)
		
		Call GetExtensions(FExtension, BExtension)
		
		Select Case udtStyle.BClosure
			Case 1, 2
				DrawCF(CfTopPt, CfBotPt)
				dpP0.X = CfTopPt.X + FExtension
				dpP0.Y = CfTopPt.Y
				dpP1.X = dpP0.X
				dpP1.Y = CfBotPt.Y
				AddLineBP(dpP0, dpP1)
				dpP1.X = CfTopPt.X + FExtension
				dpP1.Y = CfTopPt.Y
				AddLineBP(CfTopPt, dpP1)
				dpP1.X = CfTopPt.X + FExtension
				dpP1.Y = CfBotPt.Y
				AddLineBP(CfBotPt, dpP1)
			Case 3
				AddLineBP(CfTopPt, CfBotPt)
			Case Else
				DrawCF(CfTopPt, CfBotPt)
				
				If udtSetting.SeamAll > 0 And TopVertSeam = True Then
					DrawVerticalCenterSeams(CfTopPt, udtSetting.SeamAll, True, 1)
				End If
				If udtSetting.SeamAll > 0 And BotVertSeam = True Then
					DrawVerticalCenterSeams(CfBotPt, udtSetting.SeamAll, False, 1)
				End If
		End Select
	End Sub
	
	''' <summary>
	''' Neckline 37 gets the rectangle 3 wide, and component 2 a plain edge with CF text. Otherwise
	''' FDarts 7 turns the CF about a recomputed bust point, and any other dart setting draws a
	''' straight or circle-hem edge. Both then get yoke hemline and seam finishing.
	''' </summary>
	Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		If udtStyle.FNeckline = 37 Then
			gdFinCFLength = LINELENGTH(CfNeckPt, CfHem)
			dpP0.X = 3
			dpP0.Y = CfNeckPt.Y
			
			dpP1.X = 3
			dpP1.Y = CfHem.Y
			AddLineBP(dpP0, dpP1)
			
			AddLineBP(CfNeckPt, dpP0)
			AddLineBP(dpP1, CfHem)
		Else
			' Equal neck and hem heights mean no CF length, so nothing is drawn.
			If CfNeckPt.Y <> CfHem.Y Then
				If giComponentFlag = 2 Then
					AddLineBP(CfHem, CfNeckPt)
					dpP0.X = - 0.125
					dpP0.Y = CfNeckPt.Y - 1
					DrawCFText(dpP0)
					
				Else
					Select Case udtStyle.FDarts
						Case 7
							
							BustCupAdjustment(BustAdj)
							GetFrontDartPoint(FUDartPoint, FLDartPoint)
							' The dart point's Y is recomputed from measurements as Cf + 2.75 +
							' FNeckPoint - BustDepth + BustAdj; for example, 16 + 2.75 + 2.5 - 10
							' + 0 = 11.25.
							FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth + BustAdj
							
							LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
							LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
							CenterBottom.X = 0
							CenterBottom.Y = FUDartPoint.Y
							LegLength = LINELENGTH(FUDartPoint, CenterBottom)
							LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)
							
							AddLineBP(CfNeckPt, CenterTop)
							AddLineBP(CfHem, CenterBottom)
							
							Select Case udtStyle.FDartShape
								Case 1 'ROUND
									' Here the round legs bow only 0.1 and curve from DartPt,
									' unlike the 0.25 bow from FUDartPoint in DrawFrontNoClosure.
									TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
									LocateMid(FUDartPoint, CenterTop, dpMidDart)
									LegLength = LINELENGTH(FUDartPoint, dpMidDart)
									LinePt(dpMidDart, FUDartPoint, LegLength, - gdRAngle, dpP2)
									Locate(dpMidDart, dpP2, 0.1, dpP2)
									DrawCurvedUpperDartLeg(DartPt, dpP2, CenterTop)
									LocateMid(FUDartPoint, CenterBottom, dpMidDart)
									LegLength = LINELENGTH(FUDartPoint, dpMidDart)
									LinePt(dpMidDart, FUDartPoint, LegLength, gdRAngle, dpP2)
									Locate(dpMidDart, dpP2, 0.1, dpP2)
									DrawCurvedUpperDartLeg(DartPt, dpP2, CenterBottom)
								Case 2 'Ease
									' The arc runs through a point 0.1 right of the
									' CenterTop-CenterBottom midpoint.
									LocateMid(CenterTop, CenterBottom, P0)
									P0.X = P0.X + 0.1
									AddArcBP(CenterTop, P0, CenterBottom)
									Locate(CenterTop, CfNeckPt, 1, P0)
									Locate(CenterBottom, CfHem, 1, P1)
									EaseCircleMarking(P0)
									EaseCircleMarking(P1)
								Case Else
									TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
									DrawDartLeg(CenterTop, DartPt)
									DrawDartLeg(CenterBottom, DartPt)
							End Select
							dpP0.X = - 0.125
							dpP0.Y = CenterBottom.Y - 3
							DrawCFText(dpP0)
						Case Else
							Select Case udtStyle.HemShape
								Case 6  'CIRCLE HEM
									' The straight edge stops 3 above the hem, and an arc runs
									' from (FExtension, hem + 3) through (-2.75, hem) to (-3,
									' hem).
									dpP0.X = CfHem.X
									dpP0.Y = CfHem.Y + 3
									AddLineBP(dpP0, CfNeckPt)
									dpP0.X = FExtension
									dpP0.Y = CfHem.Y + 3
									dpP1.X = - 2.75
									dpP1.Y = CfHem.Y
									dpP2.X = - 3
									dpP2.Y = CfHem.Y
									AddArcBP(dpP0, dpP1, dpP2)
								Case Else
									AddLineBP(CfHem, CfNeckPt)
									
									' Neckline 38 marks the CF neck point with a circle.
									If udtStyle.FNeckline = 38 Then
										CircleMarking(CfNeckPt)
									End If
							End Select
							
							gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
							If giComponentFlag <> 2 Then
								dpP0.X = CfNeckPt.X - 0.125
								dpP0.Y = CfNeckPt.Y - 1
								DrawCFText(dpP0)
							End If
					End Select
					
					If udtSetting.YokeGathers > 0 Then
						Select Case udtStyleText.UStyle
							Case "Inset Yoke"
								dpP0.X = CfNeckPt.X + FExtension
								dpP0.Y = CfHem.Y
								dpP1.X = 0
								dpP1.Y = CfHem.Y
								DrawHemline(dpP0, dpP1)
							Case Else
						End Select
					End If
					
					If udtSetting.SeamAll > 0 Then
						' Seams are finished only for hem shape 1, outside the vest and crop
						' styles, component 2, garment types 3 and 5, and neckline 14.
						Select Case udtStyleText.UStyle
							Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped"
							Case Else
								Select Case udtStyle.HemShape
									Case 1
										If giComponentFlag <> 2 And giGarmentType <> 3 And udtStyle.FNeckline <> 14 And giGarmentType <> 5 Then
											FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
										End If
								End Select
						End Select
					End If
				End If
				
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' Draws a lap edge: the CF line plus a parallel edge FExtension away, joined at neck and hem.
	''' Neckline 37 instead gets the rectangle 3 wide with a lap marking. Necklines 11 and 12 turn
	''' the neck edge of the lap into a marking.
	''' </summary>
	Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim LapWid As Double
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		If udtStyle.FNeckline = 37 Then
			
			' The lap marking sits at FExtension plus half the button width plus 0.5; for example,
			' ButtonWidth 0.75 and FExtension 1 put it at X 1.875.
			LapWid = (udtSetting.ButtonWidth / 2) + 0.5
			DrawCF(CfNeckPt, CfHem)
			gdFinCFLength = LINELENGTH(CfNeckPt, CfHem)
			dpP0.X = 3
			dpP0.Y = CfNeckPt.Y
			
			dpP1.X = 3
			dpP1.Y = CfHem.Y
			AddLineBP(dpP0, dpP1)
			
			AddLineBP(CfNeckPt, dpP0)
			AddLineBP(dpP1, CfHem)
			
			dpP0.X = FExtension + LapWid
			dpP0.Y = CfHem.Y
			dpP1.X = dpP0.X
			dpP1.Y = CfNeckPt.Y
			DrawMarkings(dpP0, dpP1)
			
		Else
			Select Case udtStyle.HemShape
				' The CF stops 3 above the hem, the lap edge runs from there to the neck, and an
				' arc closes the hem through (-2.75, hem) to (-3, hem).
				Case 6  'CIRCLE HEM
					dpP0.X = CfHem.X
					dpP0.Y = CfHem.Y + 3
					DrawCF(dpP0, CfNeckPt)
					dpP0.X = FExtension
					dpP0.Y = CfHem.Y + 3
					dpP1.X = FExtension
					dpP1.Y = CfNeckPt.Y
					AddLineBP(dpP0, dpP1)
					dpP0.X = FExtension
					dpP0.Y = CfHem.Y + 3
					dpP1.X = - 2.75
					dpP1.Y = CfHem.Y
					dpP2.X = - 3
					dpP2.Y = CfHem.Y
					AddArcBP(dpP0, dpP1, dpP2)
					dpP1.X = FExtension
					dpP1.Y = CfNeckPt.Y
					Select Case udtStyle.FNeckline
						Case 11, 12
							DrawMarkings(CfNeckPt, dpP1)
						Case Else
							AddLineBP(CfNeckPt, dpP1)
					End Select
				Case Else
					DrawCF(CfHem, CfNeckPt)
					' LAP
					dpP0.X = CfNeckPt.X + FExtension
					dpP0.Y = CfHem.Y
					dpP1.X = CfNeckPt.X + FExtension
					dpP1.Y = CfNeckPt.Y
					AddLineBP(dpP0, dpP1)
					
					' NECKLINE
					dpP1.X = CfNeckPt.X + FExtension
					dpP1.Y = CfNeckPt.Y
					Select Case udtStyle.FNeckline
						Case 11, 12
							DrawMarkings(CfNeckPt, dpP1)
						Case Else
							AddLineBP(CfNeckPt, dpP1)
					End Select
					
					' HEMLINE
					dpP0.X = CfNeckPt.X + FExtension
					dpP0.Y = CfHem.Y
					' A full hemline is drawn only for hem shapes 1 and 7 with no treatment,
					' outside the listed styles, garment type 5 and component 2; every other case
					' draws a plain line.
					Select Case udtStyle.HemShape
						Case 1, 7
							If udtStyle.HemlineTreatment = 0 Then
								Select Case udtStyleText.UStyle
									Case "Inset Yoke"
										dpP0.X = CfNeckPt.X + FExtension
										dpP0.Y = CfHem.Y
										dpP1.X = 0
										dpP1.Y = CfHem.Y
										If giComponentFlag = 2 Then
											AddLineBP(dpP0, dpP1)
										Else
											DrawHemline(dpP0, dpP1)
										End If
										
									Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
										AddLineBP(dpP0, CfHem)
									Case Else
										If giGarmentType = 5 Then
											AddLineBP(dpP0, CfHem)
										Else
											If giComponentFlag = 2 Then
												AddLineBP(dpP0, CfHem)
											Else
												DrawHemline(dpP0, CfHem)
											End If
										End If
								End Select
								
							Else
								AddLineBP(dpP0, CfHem)
							End If
						Case Else
							AddLineBP(dpP0, CfHem)
					End Select
				End Select
				
				' BUTTONS/BUTTONHOLES
				gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
				' gdStartButton takes the neck Y, so buttons are laid out from the neck. Neckline
				' 37 sets neither this nor the CF text.
				gdStartButton = CfNeckPt.Y
				dpP0.X = CfNeckPt.X - 0.125
				dpP0.Y = CfNeckPt.Y - 1
				DrawCFText(dpP0)
				
				' SEAMS
				If udtSetting.SeamAll > 0 Then
					' Seam finishing is skipped for the vest, crop and oversized styles, garment
					' type 5, component 2 and any hem treatment. The general path accepts hem
					' shapes 1 and 7, while Flapper accepts only 1.
					Select Case udtStyleText.UStyle
						Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
						Case "Flapper"
							Select Case udtStyle.ULength
								Case 4
									If giComponentFlag <> 2 Then
										If udtStyle.HemlineTreatment = 0 Then
											Select Case udtStyle.HemShape
												Case 1
													FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
											End Select
										End If
									End If
								Case Else
									If giComponentFlag <> 2 Then
										If udtStyle.HemlineTreatment = 0 Then
											Select Case udtStyle.HemShape
												Case 1
													FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
											End Select
										End If
									End If
							End Select
						Case Else
							If giGarmentType <> 5 And giComponentFlag <> 2 Then
								If udtStyle.HemlineTreatment = 0 Then
									Select Case udtStyle.HemShape
										Case 1, 7
											FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
									End Select
								End If
							End If
					End Select
				End If
				
			End If
			
	End Sub
	
	''' <summary>
	''' Draws a placket that folds at FExtension and is cut at three times FExtension; for example,
	''' an extension of 1 puts the fold marking and its text at X 1 and the cut edge at X 3. Neck
	''' and hem edges run from the CF to the cut edge, and seam finishing gets the full width.
	''' </summary>
	Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		DrawCF(CfNeckPt, CfHem)
		gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
		gdStartButton = CfNeckPt.Y
		dpP0.X = 0
		dpP0.Y = CfNeckPt.Y - 2
		DrawCFText(dpP0)
		
		dpP0.X = FExtension 'PUT ON FOLD MARKING
		dpP0.Y = CfHem.Y
		dpP1.X = FExtension
		dpP1.Y = CfNeckPt.Y
		DrawMarkings(dpP0, dpP1)
		dpP0.X = FExtension 'PUT ON FOLD MARKING
		dpP0.Y = CfNeckPt.Y - 2
		DrawFoldlineText(dpP0)
		
		dpP0.X = FExtension * 3
		dpP0.Y = CfHem.Y
		dpP1.X = FExtension * 3
		dpP1.Y = CfNeckPt.Y
		AddLineBP(dpP0, dpP1)
		dpP1.X = FExtension * 3
		dpP1.Y = CfNeckPt.Y
		AddLineBP(CfNeckPt, dpP1)
		
		dpP0.X = FExtension * 3
		dpP0.Y = CfHem.Y
		Select Case udtStyle.HemShape
			Case 1
				If udtStyle.HemlineTreatment = 0 Then
					Select Case udtStyleText.UStyle
						Case "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
							AddLineBP(dpP0, CfHem)
						Case Else
							If giGarmentType = 5 Then
								AddLineBP(dpP0, CfHem)
							Else
								DrawHemline(dpP0, CfHem)
							End If
					End Select
				Else
					AddLineBP(dpP0, CfHem)
				End If
			Case Else
				AddLineBP(dpP0, CfHem)
		End Select
		
		If udtSetting.SeamAll > 0 Then
			If giGarmentType <> 5 Then
				If udtStyle.HemlineTreatment = 0 Then
					' Shaped hems replace HemAllowance with SeamAll before finishing.
					If udtStyle.HemShape > 1 Then
						HemAllowance = udtSetting.SeamAll
					End If
					FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension * 3)
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Draws fold markings at one, three and five times (half the button width +
	''' ButtonHoleExtension), the last less 0.125, with a cut edge at FExtension. The neck edge
	''' zigzags, rising 0.125 at the triple-width point and at FExtension. ButtonHoleExtension is
	''' 0.25 below a button width of 0.75 and 0.5 from 0.75 up, so ButtonWidth 1 gives markings at
	''' 1, 3 and 4.875.
	''' </summary>
	Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim ButtonHoleExtension As Double
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		If udtSetting.ButtonWidth < 0.75 Then
			ButtonHoleExtension = 0.25
		End If
		If udtSetting.ButtonWidth >= 0.75 Then
			ButtonHoleExtension = 0.5
		End If
		DrawCF(CfHem, CfNeckPt)
		gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
		gdStartButton = CfNeckPt.Y
		dpP0.X = - 0.125
		dpP0.Y = CfNeckPt.Y - 1
		DrawCFText(dpP0)
		dpP0.X = FExtension 'PUT ON FOLD MARKING
		dpP0.Y = CfHem.Y
		Select Case udtStyle.HemShape
			Case 1
				If giGarmentType = 5 Then
					AddLineBP(dpP0, CfHem)
				Else
					' This test reads the text form of the hem treatment, where most routines
					' compare udtStyle.HemlineTreatment with 0.
					If udtStyleText.HemlineTreatment = "None" Then
						DrawHemline(dpP0, CfHem)
					Else
						AddLineBP(dpP0, CfHem)
					End If
				End If
			Case Else
				AddLineBP(dpP0, CfHem)
		End Select
		
		dpP0.X = (udtSetting.ButtonWidth / 2) + ButtonHoleExtension
		dpP0.Y = CfHem.Y
		dpP1.X = (udtSetting.ButtonWidth / 2) + ButtonHoleExtension
		dpP1.Y = CfNeckPt.Y
		DrawMarkings(dpP0, dpP1)
		dpP0.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 3
		dpP0.Y = CfHem.Y
		dpP1.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 3
		dpP1.Y = CfNeckPt.Y + 0.125
		DrawMarkings(dpP0, dpP1)
		dpP0.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 5 - 0.125
		dpP0.Y = CfHem.Y
		dpP1.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 5 - 0.125
		dpP1.Y = CfNeckPt.Y
		DrawMarkings(dpP0, dpP1)
		
		dpP0.X = FExtension
		dpP0.Y = CfHem.Y
		dpP1.X = FExtension
		dpP1.Y = CfNeckPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		dpP1.X = (udtSetting.ButtonWidth / 2) + ButtonHoleExtension
		dpP1.Y = CfNeckPt.Y
		AddLineBP(CfNeckPt, dpP1)
		dpP0.X = (udtSetting.ButtonWidth / 2) + ButtonHoleExtension
		dpP0.Y = CfNeckPt.Y
		dpP1.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 3
		dpP1.Y = CfNeckPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		dpP0.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 3
		dpP0.Y = CfNeckPt.Y + 0.125
		dpP1.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 5 - 0.125
		dpP1.Y = CfNeckPt.Y
		AddLineBP(dpP0, dpP1)
		dpP0.X = ((udtSetting.ButtonWidth / 2) + ButtonHoleExtension) * 5 - 0.125
		dpP0.Y = CfNeckPt.Y
		dpP1.X = FExtension
		dpP1.Y = CfNeckPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		If udtSetting.SeamAll > 0 Then
			If giGarmentType <> 5 Then
				If udtStyle.HemlineTreatment = 0 Then
					Select Case udtStyle.HemShape
						Case 1
							FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)
					End Select
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Draws a wrap front where a slanted edge runs from the front neck point down to FExtension
	''' instead of a vertical lap. CfHem0 at the origin is the top of the CF line and the neck point
	''' passed to seam finishing. Garment types 3 and 5 branch on length; other types draw the CF
	''' only when the hem is below Y 0.
	''' </summary>
	Friend Sub DrawSurpliceClosure(ByVal FExtension As Double, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim CfHem0 As Point2d
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		CfHem0.X = 0
		CfHem0.Y = 0
		Select Case giGarmentType
			Case 3, 5
				
				Select Case udtStyle.ULength
					Case 4
						Select Case giComponentFlag
							Case 2
								AddLineBP(CfHem, CfHem0)
							Case Else
								DrawCF(CfHem, CfHem0)
						End Select
						dpP1.X = FExtension
						dpP1.Y = 0
						AddLineBP(FNeckPt, dpP1)
						dpP0.X = FExtension
						dpP0.Y = 0
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y
						AddLineBP(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y
						AddLineBP(CfHem, dpP1)
					Case Else
						Select Case giComponentFlag
							Case 2
								dpP1.X = 0
								dpP1.Y = 0
								AddLineBP(CfHem, dpP1)
								dpP1.X = FExtension
								dpP1.Y = 0
								AddLineBP(gdpFNeckPt, dpP1)
								If CfHem.Y < 0 Then
									dpP0.X = FExtension
									dpP0.Y = 0
									dpP1.X = FExtension
									dpP1.Y = CfHem.Y
									AddLineBP(dpP0, dpP1)
								End If
							Case Else
								' Other pieces of types 3 and 5 run the CF from the hem up to Y 8
								' and slant the wrap line all the way to the hem at FExtension.
								dpP1.X = 0
								dpP1.Y = 8
								DrawCF(CfHem, dpP1)
								dpP1.X = FExtension
								dpP1.Y = CfHem.Y
								AddLineBP(FNeckPt, dpP1)
						End Select
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y
						AddLineBP(CfHem, dpP1)
				End Select
			Case Else
				If giComponentFlag = 2 Then
					If CfHem.Y < 0 Then
						AddLineBP(CfHem, CfHem0)
					End If
				Else
					If CfHem.Y < 0 Then
						DrawCF(CfHem, CfHem0)
					End If
				End If
				dpP1.X = FExtension
				' A belted front ends the slant at KickPleatHeight instead of Y 0.
				If udtStyle.BeltedFront Then
					dpP1.Y = udtSetting.KickPleatHeight
				Else
					dpP1.Y = 0
				End If
				AddLineBP(gdpFNeckPt, dpP1)
				If CfHem.Y < 0 Then
					dpP0.X = FExtension
					dpP0.Y = 0
					dpP1.X = FExtension
					dpP1.Y = CfHem.Y
					AddLineBP(dpP0, dpP1)
				End If
				dpP1.X = FExtension
				dpP1.Y = CfHem.Y
				' A full hemline is drawn only with no treatment, a plain hem and off component 2;
				' otherwise the hem is a plain line.
				If udtStyle.HemlineTreatment > 0 Then
					AddLineBP(CfHem, dpP1)
				ElseIf udtStyle.HemShape > 1 Then
					AddLineBP(CfHem, dpP1)
				ElseIf giComponentFlag = 2 Then
					AddLineBP(CfHem, dpP1)
				Else
					DrawHemline(CfHem, dpP1)
				End If
		End Select
		If udtSetting.SeamAll > 0 Then
			If giGarmentType <> 3 And giGarmentType <> 5 Then
				If udtStyle.HemShape = 1 Then
					Select Case udtStyleText.HemlineTreatment
						Case "None" 'TYPICAL FINISH
							FinishFrontSeamAllowances(CfHem0, CfHem, FExtension)
					End Select
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Draws a CF marking plus a slanted edge from the neck (the raglan mid-neck point for Raglan)
	''' to a point FExtension out. Only garment types 2, 4, 7, 3 and 5 are handled, and any other
	''' type draws nothing.
	''' </summary>
	Friend Sub DrawVeeFrontClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		Select Case giGarmentType
			Case 2, 4, 7
				Select Case udtStyleText.UStyle
					Case "Peplum", "Crop Top", "Cropped"
						' The CF marking runs from 0.5 above the hem to 4 below the neck, and the
						' vee point sits at half the neck Y; for example, a neck at Y 14 puts it
						' at Y 7.
						dpP0.X = 0
						dpP0.Y = CfHem.Y + 0.5
						dpP1.X = 0
						dpP1.Y = CfNeckPt.Y - 4
						DrawCF(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = CfNeckPt.Y / 2
						AddLineBP(gdpFNeckPt, dpP1)
						dpP1.X = FExtension
						dpP1.Y = CfNeckPt.Y / 2
						AddLineBP(CfHem, dpP1)
					Case "Box"
						dpP0.X = 0
						dpP0.Y = 0
						dpP1.X = 0
						dpP1.Y = 5
						DrawCF(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = 0
						Select Case udtStyleText.UStyle
							Case "Raglan"
								AddLineBP(gdpRaglanFMidNeck, dpP1)
							Case Else
								AddLineBP(gdpFNeckPt, dpP1)
						End Select
					Case Else
						' Here the CF marking is drawn 2 right of X 0, between Y -3 and 5, with
						' the vee point at Y 0.
						dpP0.X = 2
						dpP0.Y = - 3
						dpP1.X = dpP0.X
						dpP1.Y = 5
						DrawCF(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = 0
						Select Case udtStyleText.UStyle
							Case "Raglan"
								AddLineBP(gdpRaglanFMidNeck, dpP1)
							Case Else
								AddLineBP(gdpFNeckPt, dpP1)
						End Select
				End Select
				
			Case 3, 5
				Select Case udtStyle.ULength
					Case 4
						dpP0.X = 0
						dpP0.Y = - 3
						dpP1.X = 0
						dpP1.Y = 5
						DrawCF(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = 0
						Select Case udtStyleText.UStyle
							Case "Raglan"
								AddLineBP(gdpRaglanFMidNeck, dpP1)
							Case Else
								AddLineBP(gdpFNeckPt, dpP1)
						End Select
						dpP1.X = FExtension
						dpP1.Y = 0
						AddLineBP(CfHem, dpP1)
					Case Else
						' Shorter type 3 and 5 garments put the vee point FNeckDepth below the CF
						' neck and run the hem edge up to it as well.
						dpP0.X = 0
						dpP0.Y = CfHem.Y + 0.5
						dpP1.X = 0
						dpP1.Y = CfNeckPt.Y - 4
						DrawCF(dpP0, dpP1)
						dpP1.X = FExtension
						dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
						Select Case udtStyleText.UStyle
							Case "Raglan"
								AddLineBP(gdpRaglanFMidNeck, dpP1)
							Case Else
								AddLineBP(gdpFNeckPt, dpP1)
						End Select
						dpP1.X = FExtension
						dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
						AddLineBP(CfHem, dpP1)
				End Select
		End Select
	End Sub
	
	''' <summary>
	''' Draws a CF line plus an edge that runs from the CF neck out to FExtension, 1 below the neck
	''' for neckline 59 and 0.25 below otherwise, then straight back to the CF hem point. Seam
	''' finishing starts at CfWaistPt with zero extension.
	''' </summary>
	Friend Sub DrawDiagonalClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(HemAllowance)
		DrawCF(CfNeckPt, CfHem)
		Select Case udtStyle.FNeckline
			Case 59 'NECKLINE CLOSURES
				dpP1.X = FExtension
				dpP1.Y = CfNeckPt.Y - 1
				AddLineBP(CfNeckPt, dpP1)
				AddLineBP(dpP1, CfHem)
			Case Else
				dpP1.X = FExtension
				dpP1.Y = CfNeckPt.Y - 0.25
				AddLineBP(CfNeckPt, dpP1)
				AddLineBP(dpP1, CfHem)
		End Select
		
		If udtSetting.SeamAll > 0 Then
			FinishFrontSeamAllowances(CfWaistPt, CfHem, 0)
		End If
	End Sub
	
	''' <summary>
	''' Repeats the closure dispatch of DrawCenterFront for a CF of a given length; it is called
	''' here for the Katori styles. The hem is published in gdpCfHem, and SideDartAngle 0 is passed
	''' to the routines that turn the CF.
	''' </summary>
	Friend Sub DrawAlternateCenterFront(ByVal CfNeckPt As Point2d, ByVal FinLength As Double, ByVal FExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		
		Dim CfLPt As Point2d
		Dim ButtonHoleExtension As Double
		Dim Neckpt As Point2d
		Dim dHemAll As Double
		
		gActiveCAD.SetLayer(- 1, iLayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		Call GetHemAllowance(dHemAll)
		Neckpt.X = gdpFNeckPt.X
		Neckpt.Y = gdpFNeckPt.Y
		CfLPt.X = CfNeckPt.X
		' The hem lies CfExtension below FinLength; for example, FinLength 10.25 and CfExtension 1
		' give Y 9.25.
		CfLPt.Y = FinLength - udtSetting.CfExtension
		gdpCfHem.X = CfLPt.X
		gdpCfHem.Y = CfLPt.Y
		
		If udtSetting.ButtonWidth < 0.75 Then
			ButtonHoleExtension = 0.25
		End If
		If udtSetting.ButtonWidth >= 0.75 Then
			ButtonHoleExtension = 0.5
		End If
		
		Select Case udtStyle.UClosure
			Case 0, 5, 14 'NO CLOSURE
				Call DrawFrontNoClosure(FExtension, CfNeckPt, Neckpt, CfLPt, 0, iLayerNum, LayerColor)
			Case 1, 2 'SINGLE BREASTED CLOSURE
				Call DrawSingleBreastedClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
			Case 3, 15, 17, 18 'ZIPPER CLOSURE
				Call DrawFrontZipperClosure(FExtension, CfNeckPt, Neckpt, CfLPt, 0, iLayerNum, LayerColor)
			Case 13 'SURPLICE
				Call DrawSurpliceClosure(FExtension, Neckpt, CfLPt, iLayerNum, LayerColor)
			Case 8 'BUTTON PLACKET
				Call DrawButtonPlacketClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
			Case 7 'HIDDEN PLACKET
				Call DrawHiddenPlacketClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
			Case 11 'VEE OPENING
				Call DrawVeeFrontClosure(FExtension, CfNeckPt, Neckpt, CfLPt, iLayerNum, LayerColor)
			Case 12 'DIAGONAL
				Call DrawDiagonalClosure(FExtension, CfNeckPt, CfLPt, iLayerNum, LayerColor)
		End Select
		
		If udtStyle.CFBoxPleat = True Then
			Call DrawCenterFrontBoxPleat(CfNeckPt, CfLPt)
		End If
		
	End Sub
End Module
