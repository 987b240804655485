' Draws the front facing or front lining pattern piece for the style currently held in udtStyle,
' udtStyleText and giGarmentType. DrawFacing runs in fixed steps. It first leaves early for collar
' styles whose facing comes from the collar drawing. It then resets the shared body-side globals
' and hides and clears gActiveCAD. Next it dispatches on garment type, then on the style name,
' then on darts, lining, closure or length, to one drawing routine, sometimes followed by
' BackNecklineFacings. Finally it shows the canvas again under the interface and release-mode
' test.
Imports System.Math
Imports PLUSManaged
Imports CADEngineCameo

Partial Module modPatterns

	#Region "Vest Front"

	''' <summary>
	''' Selects one front facing or lining routine from the current style globals and draws it onto
	''' the cleared gActiveCAD canvas.
	''' </summary>
	Friend Sub DrawFacing()
		' ************************************************************************************************
		' DrawFacing
		'
		' Description: Front facing and lining pattern assembly, chosen by garment type and style.
		' ************************************************************************************************
		Select Case udtStyle.CollarStyle
			' Exit Sub runs before the reset and clear below, so for these collar styles the
			' existing drawing, body-side globals and canvas visibility are left exactly as they
			' were.
			Case 26, 11, 9, 28, 27, 29, 38, 40, 42
				'Facing drawn during collar drawing
				Exit Sub
		End Select
		'===================================================================
		'called at start of every pattern draw function
		giFBodySide = 0		'reset facing
		' Both side counters go back to zero before any drawing routine runs, so each routine
		' called below starts from the same side state.
		giBBodySide = 0		'reset back
		' The canvas stays hidden while the chosen routine draws and is only shown again by the
		' test at the end of this Sub.
		gActiveCAD.Visible = False
		' Clearing happens for every garment type and style that gets past the collar check,
		' including combinations that match no case below; those end with an empty drawing.
		gActiveCAD.ClearDrawing()
		'==================================================================
		Select Case giGarmentType
			' Garment types other than 2, 3, 4, 5 and 7 match no case, so the drawing is cleared
			' and left empty.
			Case 2      'Bodice
				Select Case udtStyleText.UStyle
					Case "Classic", "Tee Shirt", "Sleeveless", "Swing", "Crop Top", "Raglan", "Jumper", "Peplum", "Dolman", "Kimono"
						Select Case udtStyle.FDarts
							Case 0
								' The guard skips the facing when UClosure is 7 or 8. For example,
								' FDarts = 3 with UClosure = 7 draws nothing, while UClosure = 1
								' draws SheathNecklineFacings. VB's And evaluates both
								' comparisons, which is harmless here because both are plain
								' comparisons.
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case Else
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
						End Select
					Case "Tank"
						BindingCollar()
					Case "Tie Front"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then TieBlouseFrontFacing()
					Case "Waistband"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
					Case "Casual Shirt", "Oversized Shirt", "Caftan"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then ShirtNecklineFacings()
					Case "Yoked"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
					Case "Classic Vest"
						' ClassicVestLiningFront is called without the closure guard, so it is
						' drawn for every UClosure value.
						ClassicVestLiningFront()
					Case "Mock Wrap"
						SheathMockWrapFrontFacing()
					Case "Sundress"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SundressSheathFacingFront()
					Case "Halter"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then HalterSheathFacingFront()
					Case "Tie Top"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then TieTopFacingFront()
					Case "Criss Cross"
						Select Case udtStyle.FDarts
							Case 0
								' Criss Cross ignores the closure guard and always adds the back
								' neckline facings after the front piece.
								SheathCrissCrossNoDartsFacingFront()
							Case Else
								SheathCrissCrossFacingFront()
						End Select
						BackNecklineFacings()
				End Select
			Case 3      'Dresses Bodice 
				Select Case udtStyleText.UStyle
					Case "Strapless"
						Select Case udtStyle.UClosure
							Case 1, 2, 3, 7, 8
								' Closure values 1, 2, 3, 7 and 8 take the closure variant of the
								' strapless facing. Every other value takes the plain one. Here,
								' unlike the guarded styles, closures 7 and 8 still produce a
								' piece.
								StraplessSheathFacingFrontClosure()
							Case Else
								StraplessSheathFacingFront()
						End Select
					Case "Sundress"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SundressSheathFacingFront()
					Case "Halter"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then HalterSheathFacingFront()
					Case "Tie Top"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then TieTopFacingFront()
					Case "Wrap Dress"
						SheathWrapDressFacingFront()
						BackNecklineFacings()
					' These styles match on purpose so that they fall through without drawing,
					' leaving the cleared canvas empty.
					Case "Bib Top", "Twist", "Strapped", "Victorian"
						'bodice back only
						'Nothing to draw
					Case "Criss Cross"
						' Only lengths 1 and 4 draw a front piece. Any other ULength skips the
						' front, but BackNecklineFacings still runs after the Select.
						Select Case udtStyle.ULength
							Case 1
								Select Case udtStyle.FDarts
									Case 0
										DressCrissCrossNoDartsFacingFront()
									Case Else
										DressCrissCrossFacingFront()
								End Select
							Case 4
								Select Case udtStyle.FDarts
									Case 0
										SheathCrissCrossNoDartsFacingFront()
									Case Else
										SheathCrissCrossFacingFront()
								End Select
						End Select
						BackNecklineFacings()
					Case "One Shoulder"
						SheathOneShoulderFacingFront()
					Case "Off Shoulder"
						SheathOffShoulderFacingFront()
					Case Else
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
				End Select
			Case 4		'Outerwear
				Select Case udtStyleText.UStyle
					Case "Classic", "Blazer"
						' Lining 1 draws neckline facings and Lining 2 draws a full lining front.
						' Any other Lining value draws nothing for this style.
						Select Case udtStyle.Lining
							Case 1
								Select Case udtStyle.FDarts
									Case 0
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
									Case Else
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
								End Select
							Case 2
								Select Case udtStyle.FDarts
									' Dart codes map to lining shapes as follows: 0 is no darts,
									' 1–7 are standard darts, 8, 9, 12 and 13 are shoulder
									' princess, 11 is gathers, and 10 is the panel style. A code
									' outside these, such as 14, matches no case and draws
									' nothing.
									Case 0
										JacketLiningNoDartsFront()
									Case 1, 2, 3, 4, 5, 6, 7
										JacketLiningFront()
									Case 8, 9, 12, 13
										JacketLiningShoulderPrincessFront()
									Case 11
										JacketLiningGathersFront()
									Case 10
										LiningPanelStyleFront()
								End Select
						End Select
					Case "Trench Coat"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								' Trench Coat linings use the no-dart lining front whatever the
								' FDarts value.
								JacketLiningNoDartsFront()
						End Select
					Case "Box"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								BoxJacketLiningFront()
						End Select
					Case "Panel"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								PanelJacketLiningFront()
						End Select
					Case "Swing", "Yoked Swing"
						Select Case udtStyle.Lining
							Case 1
								Select Case udtStyle.FDarts
									Case 0
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
									Case Else
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
								End Select
							Case 2
								' With Lining 2, both swing styles use the gathers lining front
								' whatever the FDarts value.
								JacketLiningGathersFront()
						End Select
					Case "Dolman"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								LiningDolmanShoulderPrincessFront()
						End Select
					Case "Kimono"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								LiningKimonoShoulderPrincessFront()
						End Select
					Case "Peplum", "Cropped"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
							Case 2
								' Unlike the Classic/Blazer dispatch, this one ends in Case Else,
								' so any dart code not listed, for example 1 or 10, still draws
								' LiningPeplumFront.
								Select Case udtStyle.FDarts
									Case 0
										LiningPeplumNoDartsFront()
									Case 8, 9, 12, 13
										LiningPeplumShoulderPrincessFront()
									Case 11
										LiningPeplumGathersFront()
									Case Else
										LiningPeplumFront()
								End Select
						End Select
					Case "Weskit"
						' Weskit does not look at Lining. It picks its facing only from FDarts and
						' the closure guard.
						Select Case udtStyle.FDarts
							Case 0
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case Else
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
						End Select
					Case "Cape"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								CapeLining()
						End Select
					Case "Capelet"
						Select Case udtStyle.Lining
							Case 1
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case 2
								CapeletLining()
						End Select
					' These styles always use the no-dart neckline facings, whatever FDarts holds.
					Case "Jeans", "Warm Up", "Swing Cape", "Raglan"		'no dart garments
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
					Case "Oversized"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then ShirtNecklineFacings()
				End Select
			Case 5		'Pants
				Select Case udtStyleText.UStyle
					' For pants styles the dart test picks between no-dart and sheath neckline
					' facings, the same way as for bodices.
					Case "Classic", "Tee Shirt", "Sleeveless", "Raglan", "Dolman", "Kimono", "Jumper", "Asian"
						Select Case udtStyle.FDarts
							Case 0
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case Else
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
						End Select
					Case "Sundress"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SundressSheathFacingFront()
					Case "Halter"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then HalterSheathFacingFront()
					Case "Coveralls"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
					Case "Straight Arm"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then ShirtNecklineFacings()
					Case "Tie Top"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then TieTopFacingFront()
					Case "Off Shoulder"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathOffShoulderFacingFront()
				End Select
			Case 7		'Sheaths
				Select Case udtStyleText.UStyle
					' For these sheath styles, FDarts = 0 selects the no-dart neckline facings and
					' any non-zero value selects the sheath neckline facings, each subject to the
					' closure guard.
					Case "Classic", "Tee Shirt", "Sleeveless", "Yoked", "Raglan", "Dolman", "Kimono", "Jumper", "Belted", "Tent", "Inset Yoke", "Slant Seam", "Asian"
						Select Case udtStyle.FDarts
							Case 0
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
							Case Else
								If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
						End Select
					Case "Strapless"
						Select Case udtStyle.UClosure
							Case 1, 2, 3, 7, 8
								StraplessSheathFacingFrontClosure()
							Case Else
								StraplessSheathFacingFront()
						End Select
					Case "Strapped"
						' Strapped and Wrap Dress sheaths are drawn for every closure value. For
						' garment type 3, Strapped draws nothing instead.
						StrappedSheathFacingFront()
					Case "Wrap Dress"
						SheathWrapDressFacingFront()
					Case "Sundress"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SundressSheathFacingFront()
					Case "Halter"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then HalterSheathFacingFront()
					Case "Casual", "Oversized", "Caftan"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then ShirtNecklineFacings()
					Case "Criss Cross"
						Select Case udtStyle.FDarts
							Case 0
								SheathCrissCrossNoDartsFacingFront()
							Case Else
								SheathCrissCrossFacingFront()
						End Select
						BackNecklineFacings()
					Case "One Shoulder"
						SheathOneShoulderFacingFront()
					Case "Tie Top"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then TieTopFacingFront()
					Case "Off Shoulder"
						If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathOffShoulderFacingFront()
					Case "Pleated"
						' Stitched-pleat sheaths always get both the front facing and the back
						' neckline facings.
						SheathStitchedPleatsFacingFront()
						BackNecklineFacings()
				End Select
		End Select
		' The canvas is shown again only when InterfaceStyle is 1 or release mode is off.
		' Otherwise the finished drawing stays hidden as set at the start.
		If (udtGlobal.InterfaceStyle = 1) Or (Not gbReleaseMode) Then
			gActiveCAD.Visible = True
		End If
	End Sub

	#End Region

End Module
