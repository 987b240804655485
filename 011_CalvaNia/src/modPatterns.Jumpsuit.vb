Partial Module modPatterns
	Friend Sub DrawJumpsuit()
		' Both side flags are reset before any piece routine runs, so a value left from an earlier
		' drawing does not carry into this one.
		giFBodySide = False
		giBBodySide = False
		' The canvas is hidden and cleared before any piece is drawn, so each call starts from an
		' empty drawing and the user does not see the pieces being built up.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		
		With udtStyleText
			
			' A UStyle with no case here draws no bodice, but the pants, hem, gussets and sloper
			' below are still drawn.
			Select Case udtStyleText.UStyle
				
				Case "Classic", "Tee Shirt", "Sleeveless", "Princess"
					
					'   Select Case U length  0=Sheath to hips, 1=Dress to waist, 2=Peplum, 3=Tunic to Hip
					'   *****************************************************************************************
					Select Case udtStyle.ULength
						
						'  Sheath to the Hips
						Case 0
							'   Select Case F (front) darts type     0=No Bust Dart, 1-3=Bust Darts,
							'   4-6=Other Darts 7=2 Large Side Darts, 8=Shoulder Princess, 9=Armscye Princess
							'  10=Panel Style, 11=Gathers at Waist, 12=Neckline Princess, 13=Princessline
							Select Case udtStyle.FDarts
								' FDarts values with no case here (10, 11, 13) draw no sheath
								' front. Value 3 shares the no-darts front with 0.
								Case 0
									SheathNoDartsFront()
								Case 1, 2
									SheathFront()
								Case 3
									SheathNoDartsFront()
									
								Case 4, 5, 6, 7
									SheathFront()
								Case 8
									SheathShoulderPrincessFront()
								Case 9
									SheathArmscyePrincessFront()
								Case 12
									SheathNecklinePrincessFront()
							End Select
							
							'   Select Case B (back) Darts type
							'       0=No Bust Dart, 1=Waist Dart, 2=Shoulder Dart, 3=Armscye Dart,
							'   4=Other Darts 5=Shoulder Princess, 6=Armscye Princess, 7=Neckline Princess, 8=Princess Panel, 9=2 Large Darts
							Select Case udtStyle.BDarts
								' A gathered front (FDarts 11) is paired with the gathered back
								' whenever the back has no princess seam, so the two waist seams
								' match.
								Case 0, 1, 2, 3, 4, 9
									Select Case udtStyle.FDarts
										Case 11
											SheathGathersBack()
										Case Else
											SheathBack()
									End Select
								Case 5
									SheathShoulderPrincessBack()
								Case 6
									SheathArmscyePrincessBack()
								Case 7
									SheathNecklinePrincessBack()
								Case 8
									SheathPrincessPanelBack()
							End Select
							
							'  Dress to the Waist
						Case 1
							'   Select Case F (front) darts type     0=No Bust Dart, 1-3=Bust Darts,
							'  4-6=Other Darts 7=2 Large Side Darts,
							'  8=Shoulder Princess, 9=Armscye Princess, 10=Panel Style, 11=Gathers at Waist,
							'  12=Neckline Princess, 13=Princessline
							Select Case udtStyle.FDarts
								
								Case 0
									DressNoDartsFront()
								Case 1, 2
									DressFront()
								Case 3
									DressNoDartsFront()
								Case 4, 5, 6, 7
									DressFront()
								Case 8
									DressShoulderPrincessFront()
								Case 9
									DressArmscyePrincessFront()
								Case 12
									DressNecklinePrincessFront()
								Case 13
									DressPrincessPanelFront()
								Case 10
									DressPanelStyleFront()
								Case 11
									DressGathersFront()
							End Select
							
							'   Select Case B (back) Darts type
							'   0=No Bust Dart, 1=Waist Dart, 2=Shoulder Dart, 3=Armscye Dart,
							'     4=Other Darts 5=Shoulder Princess, 6=Armscye Princess, 7=Neckline Princess, 8=Princess Panel, 9=2 Large Darts
							Select Case udtStyle.BDarts
								Case 0, 1, 2, 3, 4, 9
									Select Case udtStyle.FDarts
										Case 11
											DressGathersBack()
										' FDarts 10 (panel style) with a plain back dart draws no
										' back piece here. Only DressPanelStyleFront is drawn for
										' it.
										Case 10
										Case Else
											DressBack()
									End Select
								Case 5
									DressShoulderPrincessBack()
								Case 6
									DressArmscyePrincessBack()
								Case 7
									DressNecklinePrincessBack()
								Case 8
									DressPrincessPanelBack()
							End Select
							
							'  Peplum
						Case 2
							' The peplum pieces are drawn with PeplumStyle blank and both belted
							' flags on. These values only hold while the piece routines below run.
							udtStyleText.PeplumStyle = ""
							udtStyle.BeltedFront = True
							udtStyle.BeltedBack = True
							'   Select Case F (front) darts type     0=No Bust Dart, 1-3=Bust Darts,
							'  4-6=Other Darts 7=2 Large Side Darts,
							'  8=Shoulder Princess, 9=Armscye Princess, 10=Panel Style, 11=Gathers at Waist,
							'  12=Neckline Princess, 13=Princessline
							Select Case udtStyle.FDarts
								Case 0
									PeplumNoDartsFront()
								Case 1, 2, 3
									PeplumFront()
								Case 4, 5, 6, 7
									PeplumFrontDarts()
								Case 8
									PeplumShoulderPrincessFront()
								Case 9
									PeplumArmscyePrincessFront()
								Case 12
									PeplumNecklinePrincessFront()
								Case 13
									PeplumPrincessPanelFront()
									
								Case 11
									PeplumGathersFront()
							End Select
							
							'   Select Case B (back) Darts type
							'   0=No Bust Dart, 1=Waist Dart, 2=Shoulder Dart, 3=Armscye Dart,
							'   4=Other Darts 5=Shoulder Princess, 6=Armscye Princess, 7=Neckline Princess, 8=Princess Panel, 9=2 Large Darts
							Select Case udtStyle.BDarts
								' A back with no darts (0) takes the no-darts peplum back, and
								' other plain back values take PeplumBack. A gathered front
								' overrides both.
								Case 0
									Select Case udtStyle.FDarts
										Case 11
											PeplumGathersBack()
										Case Else
											PeplumNoDartsBack()
									End Select
								Case 5
									PeplumShoulderPrincessBack()
								Case 6
									PeplumArmscyePrincessBack()
								Case 7
									PeplumNecklinePrincessBack()
								Case 8
									PeplumPrincessPanelBack()
								Case Else
									Select Case udtStyle.FDarts
										Case 11
											PeplumGathersBack()
										Case Else
											PeplumBack()
									End Select
							End Select
							' The flags are set to fixed values here, not restored to what they
							' held before. After a peplum bodice, PeplumStyle is always "Straight"
							' and both belted flags are False, whatever the caller had set.
							udtStyleText.PeplumStyle = "Straight"
							udtStyle.BeltedFront = False
							udtStyle.BeltedBack = False
							
							'  Tunic to Hip
						Case 3
							' The tunic clears both belted flags before its pieces are drawn, and
							' they stay False afterwards.
							udtStyle.BeltedFront = False
							udtStyle.BeltedBack = False
							'   select case fneckline    0=no, 1=square, 2=princess square, 3=V, 4=princess V
							'    5=gathers in V, 6=corner points, 7=Jewel, 8=Jewel with gusset, 9=cowl square, 10=cowl V,
							'      11=Sweat Heart, 12=Caftan, 13=Sheath Tie-top, 14=Tie back,
							'  15=Halter draped, 16=Wide shoulder strap, 17=Narrow shoulder strap,
							'  18=Wide Strapless Bustier, 19=Narrow Strapless Bustier, 20=Square Cowl, 21=V Cowl
							'    22-24=sundress necklines, 25=Halter 26=no bust dart front, 27=Halter strapped,
							'  28=Halter strapless, 29=Wide Cami Strap, 30=Narrow Cami Strap, 31=Tea Length Gown, 32=Straight strap,
							'  33=plunging strapless, 34=halter tie back, 35=Halter bow Tie, 36=one shoulder strap, 37=one shoulder strap straight
							Select Case udtStyle.FNeckline
								' Cowl necklines 20 and 21 take the cowl front with the plain
								' back, whatever the dart settings are.
								Case 20, 21
									DressCowlFront()
									DressBack()
									Exit Select
								Case Else
									Select Case udtStyle.FDarts
										Case 0
											DressNoDartsFront()
										Case 1, 2, 3, 4, 5, 6, 7
											DressFront()
										Case 8
											DressShoulderPrincessFront()
										Case 9
											DressArmscyePrincessFront()
										Case 12
											DressNecklinePrincessFront()
										Case 11
											DressGathersFront()
										Case 13
											DressPrincessPanelFront()
									End Select
									' The tunic back is skipped for FDarts 10. The front Select
									' above has no case for 10 either, so that value draws no
									' tunic bodice at all.
									If udtStyle.FDarts <> 10 Then
										Select Case udtStyle.BDarts
											Case 0
												DressBack()
											Case 5
												DressShoulderPrincessBack()
											Case 6
												DressArmscyePrincessBack()
											Case 7
												DressNecklinePrincessBack()
											Case 8
												DressPrincessPanelBack()
											Case Else
												Select Case udtStyle.FDarts
													Case 11
														DressGathersBack()
													Case Else
														DressBack()
												End Select
										End Select
									End If
							End Select
					End Select
					
					'  Yoked with Gathers
				Case "Yoked"
					' ULength 0 selects the sheath yoke pieces. Every other length, peplum and
					' tunic included, uses the dress-length yoke pieces.
					Select Case udtStyle.ULength
						Case 0 'Sheath to the Hips
							' With a front yoke, YokeSeam picks the yoke line: 5 tuxedo, 4 neck, 3
							' chest, 2 shoulder. Any other value falls to the armscye yoke, chosen
							' by FDarts.
							If udtStyle.FYoke = True Then
								Select Case udtStyle.YokeSeam
									Case 5
										SheathTuxedoYoke()
									Case 4
										SheathNoDartNeckYokeFront()
									Case 3
										SheathNoDartChestYokeFront()
									Case 2
										SheathNoDartShoulderYokeFront()
									Case Else
										Select Case udtStyle.FDarts
											Case 0
												SheathNoDartArmscyeYokeFront()
											Case 8
												SheathShoulderPrincessYokedFront()
											Case Else
												SheathGathersYokedFront()
										End Select
								End Select
								If udtStyle.BYoke = True Then
									Select Case udtStyle.YokeSeam
										Case 4
											SheathNoDartNeckYokeBack()
										Case 3
											SheathNoDartChestYokeBack()
										Case 2
											SheathNoDartShoulderYokeBack()
										Case Else
											Select Case udtStyle.BDarts
												Case 0
													SheathNoDartArmscyeYokeBack()
												Case 5
													SheathShoulderPrincessYokedBack()
												Case Else
													SheathYokedBack()
											End Select
									End Select
								Else
									Select Case udtStyle.BDarts
										Case 5
											SheathShoulderPrincessBack()
										Case 6
											SheathArmscyePrincessBack()
										Case 7
											SheathNecklinePrincessBack()
										Case 8
											SheathPrincessPanelBack()
										Case Else
											Select Case udtStyle.FDarts
												Case 2, 16
													SheathBack()
												Case Else
													SheathBack()
											End Select
									End Select
								End If
							Else
								Select Case udtStyle.FDarts
									Case 0
										SheathNoDartsFront()
									Case 1, 2
										SheathFront()
									Case 3
										SheathNoDartsFront()
										
									Case 4, 5, 6, 7
										SheathFront()
									Case 8
										SheathShoulderPrincessFront()
									Case 9
										SheathArmscyePrincessFront()
									Case 12
										SheathNecklinePrincessFront()
								End Select
								If udtStyle.BYoke = True Then
									Select Case udtStyle.YokeSeam
										Case 4
											SheathNoDartNeckYokeBack()
										Case 3
											SheathNoDartChestYokeBack()
										Case 2
											SheathNoDartShoulderYokeBack()
										Case Else
											Select Case udtStyle.BDarts
												Case 0
													SheathNoDartArmscyeYokeBack()
												Case Else
													SheathYokedBack()
											End Select
									End Select
								Else
									Select Case udtStyle.BDarts
										Case 5
											SheathShoulderPrincessBack()
										Case 6
											SheathArmscyePrincessBack()
										Case 7
											SheathNecklinePrincessBack()
										Case 8
											SheathPrincessPanelBack()
										Case Else
											SheathBack()
									End Select
								End If
							End If
							
						Case Else 'Dress to the Waist
							If udtStyle.FYoke = True Then
								' For the dress-length front yoke, only YokeSeam 1 to 5 draws a
								' front. Any other value leaves the front undrawn.
								Select Case udtStyle.YokeSeam
									Case 1
										Select Case udtStyle.FDarts
											Case 0
												DressNoDartArmscyeYokeFront()
											Case 8
												DressArmscyePrincessYokedFront()
											Case Else
												DressYokedFront()
										End Select
									Case 5
										DressTuxedoYoke()
									Case 4
										DressNoDartNeckYokeFront()
									Case 3
										DressNoDartChestYokeFront()
									Case 2
										DressNoDartShoulderYokeFront()
								End Select
								If udtStyle.BYoke = True Then
									Select Case udtStyle.YokeSeam
										Case 4
											DressNoDartNeckYokeBack()
										Case 3
											DressNoDartChestYokeBack()
										Case 2
											DressNoDartShoulderYokeBack()
										Case Else
											Select Case udtStyle.BDarts
												Case 0
													DressNoDartArmscyeYokeBack()
												Case 5
													DressShoulderPrincessYokedBack()
												Case Else
													DressYokedBack()
											End Select
									End Select
								Else
									Select Case udtStyle.BDarts
										Case 5
											DressShoulderPrincessBack()
										Case 6
											DressArmscyePrincessBack()
										Case 7
											DressNecklinePrincessBack()
										Case 8
											DressPrincessPanelBack()
										Case Else
											DressBack()
									End Select
								End If
							Else
								Select Case udtStyle.FDarts
									Case 0
										DressNoDartsFront()
									Case 1, 2, 4, 5, 6, 7
										DressFront()
									Case 3
										DressWaistFront()
									Case 8
										DressShoulderPrincessFront()
									Case 9
										DressArmscyePrincessFront()
									Case 12
										DressNecklinePrincessFront()
									Case 11
										DressGathersFront()
									Case 13
										DressPrincessPanelFront()
								End Select
								' Without a front yoke, the dress length uses the yoked back when
								' BYoke is set. Otherwise the back is chosen by BDarts.
								If udtStyle.BYoke = True Then
									DressYokedBack()
								Else
									Select Case udtStyle.BDarts
										Case 5
											DressShoulderPrincessBack()
										Case 6
											DressArmscyePrincessBack()
										Case 7
											DressNecklinePrincessBack()
										Case 8
											DressPrincessPanelBack()
										Case Else
											DressBack()
									End Select
								End If
							End If
							
					End Select
					
				Case "Halter"
					'   Select Case U length  0=Sheath to hips, 1=Dress to waist, 2=Peplum, 3=Tunic to Hip
					'   ******************************************************************
					Select Case udtStyle.ULength
						
						'  Sheath to the Hips
						Case 0
							'   Select Case F (front) darts type     0=No Bust Dart, 1-3=Bust Darts,
							'  4-6=Other Darts 7=2 Large Side Darts,
							'  8=Shoulder Princess, 9=Armscye Princess, 10=Panel Style, 11=Gathers at Waist,
							'  12=Neckline Princess, 13=Princessline, 14=Center Back Gusset, 15=Spaghetti Strap Front, 16=Tuxedo Front
							Select Case udtStyle.FDarts
								Case 4, 5, 6, 7
									HalterSheathFrontDarts()
								Case 9
									HalterSheathArmscyePrincessFront()
								Case 11
									HalterSheathGathersFront()
								Case Else
									HalterSheathFront()
							End Select
							
						Case Else
							Select Case udtStyle.FDarts
								Case 3
									DressHalterWaistFront()
								Case 9
									DressHalterArmscyePrincessFront()
								Case 11
									DressHalterGathersFront()
								Case Else
									DressHalterFront()
							End Select
					End Select
					' The halter tie is added unless the neckline is 11, 12, 34 or 35.
					Select Case udtStyle.FNeckline
						Case 11, 12, 34, 35
						Case Else
							HalterTie()
					End Select
					
				Case "Sundress"
					'* create the Dress style
					Select Case udtStyle.ULength
						
						'  Sheath to the Hips
						Case 0
							SundressSheathFront()
						Case Else
							Select Case udtStyle.FDarts
								Case 3
									DressSundressWaistFront()
								Case 11
									DressSundressGathersFront()
								Case Else
									DressSundressFront()
							End Select
					End Select
					' StrapStyle is set to 2 even when neckline 22 skips the straps, and the value
					' stays on udtStyle after this call.
					udtStyle.StrapStyle = 2
					If udtStyle.FNeckline <> 22 Then
						StraightStraps()
					End If
					
				Case "Raglan"
					Select Case udtStyle.ULength
						Case 0 ' Sheath
							Select Case udtStyle.FDarts
								Case 0
									SheathRaglanNoDartFront()
								Case Else
									SheathRaglanFront()
							End Select
						Case 1
							Select Case udtStyle.FDarts
								Case 0
									DressRaglanNoDartFront()
								Case Else
									DressRaglanFront()
							End Select
					End Select
					
				Case "Dolman"
					Select Case udtStyle.ULength
						Case 0 'Sheath
							Select Case udtStyle.FDarts
								Case 8
									SheathDolmanShoulderPrincessFront()
								Case Else
									SheathDolmanFront()
							End Select
							Select Case udtStyle.BDarts
								Case 5
									SheathDolmanShoulderPrincessBack()
								Case Else
									SheathDolmanBack()
							End Select
						Case Else
							Select Case udtStyle.FDarts
								Case 8
									DressDolmanShoulderPrincessFront()
								Case Else
									DressDolmanFront()
							End Select
							Select Case udtStyle.BDarts
								Case 5
									DressDolmanShoulderPrincessBack()
								Case Else
									DressDolmanBack()
							End Select
					End Select
					
				Case "Kimono"
					Select Case udtStyle.ULength
						Case 0 ' Sheath
							Select Case udtStyle.FDarts
								Case 8
									SheathKimonoShoulderPrincessFront()
								Case Else
									SheathKimonoFront()
							End Select
							Select Case udtStyle.BDarts
								Case 5
									SheathKimonoShoulderPrincessBack()
								Case Else
									SheathKimonoBack()
							End Select
						Case Else
							Select Case udtStyle.FDarts
								Case 8
									DressKimonoShoulderPrincessFront()
								Case Else
									DressKimonoFront()
							End Select
							Select Case udtStyle.BDarts
								Case 5
									DressKimonoShoulderPrincessBack()
								Case Else
									DressKimonoBack()
							End Select
					End Select
					
				Case "Overalls"
					OverallsFront()
					
				' Coveralls and Straight Arm draw their own slacks here, so they are left out of the
				' pant Select below at every length.
				Case "Coveralls"
					CoverallFront()
					CoverallSlacks()
					CoverallSlacksBack()
					
				Case "Jumper"
					Select Case udtStyle.ULength
						Case 0 'Sheath to the Hips
							JumperSheathFront()
							'   ******************************************************************
						Case Else
							DressJumperFront()
							
					End Select
					
				Case "Straight Arm"
					OversizedCoverallFront()
					CoverallSlacks()
					CoverallSlacksBack()
					
				Case "Tie Top"
					Select Case udtStyle.ULength
						Case 0 'Sheath to the Hips
							TieTopSheathFront()
						Case Else
							DressTieTopFront()
					End Select
					
				Case "Strapped"
					'   Select Case U length  0=Sheath to hips, 1=Dress to waist, 2=Peplum, 3=Tunic to Hip
					'   ******************************************************************
					Select Case udtStyle.ULength
						Case 0, 1
							''         '   Select Case F (front) darts type     0=No Bust Dart, 1-3=Bust Darts,
							''  '  4-6=Other Darts 7=2 Large Side Darts,
							''         '  8=Shoulder Princess, 9=Armscye Princess, 10=Panel Style, 11=Gathers at Waist,
							''         '  12=Neckline Princess, 13=Princessline
							Select Case udtStyle.FDarts
								Case 3
									StrappedSheathWaistFront()
								Case 1, 2
									StrappedSheathFront()
								Case 5
									StrappedSheathFrontDarts()
								Case 9
									StrappedSheathArmscyePrincessFront()
								Case 11
									StrappedSheathGathersFront()
							End Select
							
							'   Select Case B (back) Darts type
							'   0=No Bust Dart, 1=Waist Dart, 2=Shoulder Dart, 3=Armscye Dart,
							'   4=Other Darts 5=Shoulder Princess, 6=Armscye Princess, 7=Neckline Princess, 8=Princessline, 9=two large side darts
							Select Case udtStyle.BDarts
								Case 0, 1, 2, 3, 4, 9
									Select Case udtStyle.FDarts
										Case 11
											StrappedSheathGathersBack()
										Case Else
											StrappedSheathBack()
									End Select
								Case 6
									StrappedSheathArmscyePrincessBack()
							End Select
					End Select
					' The straps are drawn for every strapped length, including lengths 2 and 3,
					' which get no bodice pieces above.
					udtStyle.StrapStyle = 1
					StraightStraps()
					
				Case "Strapless"
					'* Sheath to the Hips
					Select Case udtStyle.ULength
						' Only ULength 0 picks the sheath-length strapless pieces. Every other
						' value takes the dress-length pieces.
						Case 0
							Select Case udtStyle.Styleline
								Case 1
									StraplessSheathBraTopFront()
								Case Else
									StraplessSheathFront()
							End Select
						Case Else
							Select Case udtStyle.Styleline
								Case 1
									StraplessDressBraTopFront()
								Case Else
									DressStraplessFront()
							End Select
					End Select
					udtStyle.StrapStyle = 1
					StraightStraps()
					
				Case "Off Shoulder"
					Select Case udtStyle.ULength
						' Only FDarts 1 to 3, 16, 8 and 9 draw an off-shoulder front. Values 4 to
						' 7 and the rest draw nothing.
						Case 1, 2, 3 'sundress,shirt, jacket
							Select Case udtStyle.FDarts
								Case 1, 2, 3, 16
									DressOffShoulderFront()
								Case 8
									DressOffShoulderPrincessFront()
								Case 9
									DressOffShoulderArmscyePrincessFront()
								Case 4
								Case 5
								Case 6
								Case 7
							End Select
						Case Else
							Select Case udtStyle.FDarts
								Case 1, 2, 3, 16
									SheathOffShoulderFront()
								Case 8
									SheathOffShoulderPrincessFront()
								Case 9
									SheathOffShoulderArmscyePrincessFront()
								Case 4
								Case 5
								Case 6
								Case 7
							End Select
					End Select
			End Select
			
			'*** JUMPSUIT PANT STYLES
			If udtStyleText.UStyle <> "Coveralls" And udtStyleText.UStyle <> "Straight Arm" Then
				Select Case udtStyle.ULength
					
					Case 0
					
						Select Case udtStyleText.UStyle
							' This list of bodice styles is separate from the bodice Select above.
							' Only styles named here get pants at ULength 0, so a new bodice style
							' needs adding in both places.
							Case "Classic", "Tee Shirt", "Sleeveless", "Princess", "Yoked", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Strapped", "Off Shoulder", "One Shoulder", "Asian"
								Select Case udtStyleText.LStyle
									Case "Classic"
										'****** front *****
										'* regular, armscye, or neckline princess seam connection on one pattern piece
										Select Case udtStyle.FDarts
											' FDarts 8, 9 and 12 are the princess fronts whose seam
											' runs on into the pant as one piece. The back does the
											' same for BDarts 5, 6 and 7.
											Case 8, 9, 12
												JumpsuitPrincessSeamPantFront()
											Case Else
												JumpsuitSlacks()
										End Select
										'****** back *****
										'* create the new back
										Select Case udtStyle.BDarts
											Case 5, 6, 7
												JumpsuitPrincessSeamPantBack()
											Case Else
												JumpsuitSlacksBack()
										End Select
									' At ULength 0 the Princess pant style picks its pieces exactly as
									' Classic does. The two only differ at the waist lengths.
									Case "Princess"
										'****** front *****
										'* regular, armscye, or neckline princess seam connection on one pattern piece
										Select Case udtStyle.FDarts
											Case 8, 9, 12
												JumpsuitPrincessSeamPantFront()
											Case Else
												JumpsuitSlacks()
										End Select
										'****** back *****
										'* create the new back
										Select Case udtStyle.BDarts
											Case 5, 6, 7
												JumpsuitPrincessSeamPantBack()
											Case Else
												JumpsuitSlacksBack()
										End Select
									
									Case "Culottes"
										'****** front *****
										''* create the new front
										JumpsuitCulottesFront()
										'****** back *****
										'* create the new back
										JumpsuitCulottesBack()
								End Select
						End Select
					
					' Waist-length and peplum bodices join the pants at the waist, so they use the
					' ForWaist pieces. An LStyle with no case here draws no pants.
					Case 1, 2
						Select Case udtStyleText.LStyle
							Case "Classic"
								'****** front *****
								'* create the new front
								JumpsuitSlacksForWaist()
								'****** back *****
								'* create the new back
								JumpsuitSlacksBackForWaist()
							Case "Princess"
								'****** front *****
								'* create the new front
								JumpsuitPrincessSeamPantFrontForWaist()
								'* create the new back
								JumpsuitPrincessSeamPantBackForWaist()
							Case "Culottes"
								'****** front *****
								'* create the new front
								JumpsuitCulottesFrontForWaist()
								'****** back *****
								'* create the new back
								JumpsuitCulottesBackForWaist()
							Case Else
						End Select
					
					' A tunic gets gathered pants only for LStyle "Gathered". Every other LStyle gets
					' the empire slacks.
					Case 3
						Select Case udtStyleText.LStyle
							Case "Gathered"
								'****** front *****
								'* create the new front
								JumpsuitGatheredPantFront()
								'****** back *****
								'* create the new back
								JumpsuitGatheredPantBack()
							Case Else
								'****** front *****
								'* create the new front
								EmpireJumpsuitSlacksFront()
								'****** back *****
								'* create the new back
								EmpireJumpsuitSlacksBack()
						End Select
				End Select
			End If
			
			'*Hemline for PANTS
			Select Case udtStyleText.PantsHemline
					
				' A PantsHemline value with no case here adds no hem pieces.
				Case "Band"
					DrawPantHemBand()
				Case "Godets"
					
					'*** Godet instructions
					Select Case udtStyle.GodetStyle
						' A GodetStyle outside 1 to 3 draws no godet, even though "Godets" is
						' chosen.
						Case 1
							TriangleGodet()
						Case 2
							SemiCircleGodet()
						Case 3
							CircularGodet()
					End Select
					
				Case "Flounce"
					' The flounce, ruffle, handkerchief and pleated hems all take their width from
					' udtSetting.RuffleWidth.
					CircularRuffles(udtSetting.RuffleWidth)
				Case "Ruffles"
					StraightRuffles(udtSetting.RuffleWidth)
				Case "Scallops"
					ScallopedTemplate()
				Case "Points"
					PointedTemplate()
				Case "Handkerchief"
					HandkerchiefFlounce(udtSetting.RuffleWidth)
				Case "Ribbing"
					RibbingHem()
				Case "Pleats"
					KnifePleatedHem(udtSetting.RuffleWidth)
			End Select
			
			'* Create the Gussets
			If udtStyle.PantGusset Then PantGusset()
			' The center back gusset depends only on BClosure 2 and is drawn in addition to any
			' pant gusset.
			If udtStyle.BClosure = 2 Then CenterBackGusset()
			
			'*** Sloper Styles
			If udtGlobal.ShowSloper Then
				GetSloperArmDrop()
				PantsSloperFront()
			End If
			
			' The canvas hidden at the start is shown again only for InterfaceStyle 1 or when not
			' in release mode. In every other case it is still hidden when this routine returns.
			If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True
			
		End With
		
	End Sub
	
End Module
