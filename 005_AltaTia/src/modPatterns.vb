' Picks and runs the pattern-piece drawing routines for the selected style, going by the style
' text in udtStyleText.UStyle. DrawSlopers handles the four fitting styles and DrawBlouse handles
' the top styles; each hides the CAD view, clears the drawing, draws the pieces and then shows the
' view again only for the INCAM interface or outside release mode. DrawBlouse then adds trims in a
' fixed order: the hemline treatment, a center back gusset, straps and the sloper arm drop. The
' trims read values such as gdFHemline and gdBHemline, so they must run after the pieces are
' drawn.
Option Strict Off
Option Explicit On

Partial Module modPatterns
	'====================================================================================================
	'SLOPER STYLES
	'====================================================================================================
	Friend Sub DrawSlopers()
		giFBodySide = 0 'This constant is used to identify front face of bodyblock
		giBBodySide = 0 '  For marking pieces.
		' The view stays hidden while pieces are drawn and is shown again only by the condition at
		' the end, so in release mode with another interface it stays hidden.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		' A style text that matches no case still leaves a cleared, empty drawing.
		Select Case udtStyleText.UStyle
			Case "Fitting Top"
				BlouseFront()
				BlouseBack()
                FittedSleeve()
                ' tPoint is declared inside each Case block, so each branch has its own local.
                ' After the three pieces are drawn, the offset X 10, Y -5 goes to SeparatePieces
                ' along with 119. The skirt and pants cases never call SeparatePieces.
                Dim tPoint As Point2d
                tPoint.X = 10 : tPoint.Y = -5
                SeparatePieces(119, tPoint)
            Case "Fitting Leotard"
                LeotardFront()
                LeotardBack()
                FittedSleeve()
                Dim tPoint As Point2d
                tPoint.X = 10 : tPoint.Y = -5
                SeparatePieces(119, tPoint)
            Case "Fitting Skirt"
				StraightDartedSkirtFront()
				StraightDartedSkirtBack()
				PantWaistband()
			Case "Fitting Pants"
				DartedSlacksFront()
				DartedSlacksBack()
				PantWaistband()
		End Select
		' Or evaluates both sides, so the view is shown when either the interface is INCAM or the
		' build is not in release mode.
		If (udtGlobal.InterfaceStyle = INCAM Or Not gbReleaseMode) Then gActiveCAD.Visible = True
	End Sub
	'======================================================================================================
	'     MAIN ROUTINE FOR DRAWING STYLES
	'======================================================================================================
	Friend Sub DrawBlouse()
		'------------------------------------------------------------------------
		' This procedure is called by mnuStyle --> Draw Blouse
		'------------------------------------------------------------------------
		Dim bChecked As Boolean
		' bChecked is always True, so each "= bChecked" test is the same as testing whether that
		' yoke flag is set.
		bChecked = True
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		Select Case udtStyleText.UStyle
			' For these seven styles a front yoke takes priority, then a cowl neckline, and only
			' after those do the front dart options decide the front piece.
			Case "Classic", "Sleeveless", "Tee Shirt", "Sweatshirt", "Jumper", "Tank", "Scarf Hem"
				If udtStyle.FYoke = bChecked Then
					Select Case udtStyle.YokeSeam
						' Select Case takes the first matching case, so the literal 5 is tested
						' before the named yoke constants.
						Case 5 : SheathTuxedoYoke()
						Case YOK_CHEST : SheathChestYokeFront()
						Case YOK_SHOULD : SheathShoulderYokeFront()
						Case YOK_ARM : SheathArmscyeYokeFront()
						Case YOK_NECK : SheathNecklineYokeFront()
					End Select
					' With a front yoke, any back yoke seam with no named match falls to the
					' armscye back yoke, so some back yoke piece is always drawn here.
					If udtStyle.BYoke = bChecked Then
						Select Case udtStyle.YokeSeam
							Case YOK_CHEST : SheathChestYokeBack()
							Case YOK_SHOULD : SheathShoulderYokeBack()
							Case YOK_ARM : SheathArmscyeYokeBack()
							Case YOK_NECK : SheathNecklineYokeBack()
							Case Else : SheathArmscyeYokeBack()
						End Select
					Else
                        'BlouseBack
						Select Case udtStyle.BDarts
							Case DRT_SHOULDER : BlouseShoulderPrincessBack()
							Case DRT_ARMSCYE : BlouseArmscyePrincessBack()
							Case Else : BlouseBack()
						End Select
					End If
				Else
					' With no front yoke, a cowl neckline draws the cowl front and a dart-based
					' back, and in this branch the back yoke flag is not read.
					Select Case udtStyle.FNeckline
						Case NEK_COWL
                            SheathCowlFront()
                            'BlouseBack
							Select Case udtStyle.BDarts
								Case DRT_SHOULDER : BlouseShoulderPrincessBack()
								Case DRT_ARMSCYE : BlouseArmscyePrincessBack()
								Case Else : BlouseBack()
							End Select
						Case Else
                            'BlouseFront
							Select Case udtStyle.FDarts
								Case DRT_SHOULDER : BlouseShoulderPrincessFront()
								Case DRT_ARMSCYE : BlouseArmscyePrincessFront()
								Case Else : BlouseFront()
							End Select
                            'BlouseBack
							If udtStyle.BYoke = bChecked Then
								' This back yoke select has no Case Else, so a seam value with no
								' match draws no back piece in this branch.
								Select Case udtStyle.YokeSeam
									Case YOK_CHEST : SheathChestYokeBack()
									Case YOK_SHOULD : SheathShoulderYokeBack()
									Case YOK_ARM : SheathArmscyeYokeBack()
									Case YOK_NECK : SheathNecklineYokeBack()
								End Select
                            Else
                                Select Case udtStyle.BDarts
									Case DRT_SHOULDER : BlouseShoulderPrincessBack()
									Case DRT_ARMSCYE : BlouseArmscyePrincessBack()
									Case Else : BlouseBack()
								End Select
							End If
					End Select
				End If
				' Sweatshirt gets a ribbing hem on top of whichever front and back were drawn
				' above.
				If udtStyleText.UStyle = "Sweatshirt" Then RibbingHem()
			Case "Side Placket"
				BlouseFront()
				BlouseBack()
			Case "Tie Front"
				TieBlouseFront()
			Case "Dress Shirt"
				DressShirtFront()
			Case "Casual Shirt"
				CasualShirtFront()
			Case "Oversized Shirt"
				OversizedShirtFront()
			Case "Caftan"
				CaftanFront()
			Case "Classic Vest"
				ClassicVestFront()
			Case "Bolero Vest"
				BoleroVestFront()
			Case "Pinafore Vest"
				ClassicVestFront()
			Case "Formal Vest"
				FormalVest()
			Case "Swing"
				BlouseFront()
			Case "Sundress"
				' Either yoke flag alone selects the yoked sundress front.
				If udtStyle.FYoke Or udtStyle.BYoke Then SundressYokedFront() Else SundressSheathFront()
			Case "Halter"
				Select Case udtStyle.FDarts
					Case DRT_ARMSCYE : HalterSheathArmscyePrincessFront()
					Case Else : HalterSheathFront()
				End Select
				' The tie is drawn for every halter neckline except the two halter neckline
				' constants tested here.
				If udtStyle.FNeckline <> NEK_HALTONE And udtStyle.FNeckline <> NEK_HALTTWO Then HalterTie()
			Case "Peasant"
                SheathPeasantFront()
			Case "Tail Coat"
				Select Case udtStyle.FDarts
					Case DRT_SHOULDER : DressShoulderPrincessFront()
					Case DRT_ARMSCYE : DressArmscyePrincessFront()
					Case Else : DressFront()
				End Select
				Select Case udtStyle.BDarts
					Case DRT_SHOULDER : DressShoulderPrincessBack()
					Case DRT_ARMSCYE : DressArmscyePrincessBack()
					Case Else : DressBack()
				End Select
			Case "Peplum"
				' An empty peplum style is defaulted to "Straight" before the dress pieces are
				' drawn, so Peplum always draws with some peplum style set.
				If udtStyleText.PeplumStyle = "" Then udtStyleText.PeplumStyle = "Straight"
				Select Case udtStyle.FDarts
					Case DRT_SHOULDER : DressShoulderPrincessFront()
					Case DRT_ARMSCYE : DressArmscyePrincessFront()
					Case Else : DressFront()
				End Select
				Select Case udtStyle.BDarts
					Case DRT_SHOULDER : DressShoulderPrincessBack()
					Case DRT_ARMSCYE : DressArmscyePrincessBack()
					Case Else : DressBack()
				End Select
			Case "Crop Top"
				' Crop Top clears the peplum style while its dress pieces are drawn and then sets
				' it to "Straight" afterwards, so later code sees "Straight".
				udtStyleText.PeplumStyle = ""
				Select Case udtStyle.FDarts
					Case DRT_SHOULDER : DressShoulderPrincessFront()
					Case DRT_ARMSCYE : DressArmscyePrincessFront()
					Case Else : DressFront()
				End Select
				Select Case udtStyle.BDarts
					Case DRT_SHOULDER : DressShoulderPrincessBack()
					Case DRT_ARMSCYE : DressArmscyePrincessBack()
					Case Else : DressBack()
				End Select
				udtStyleText.PeplumStyle = "Straight" 'Show peplum hem
			Case "Dolman"
                If udtStyle.FYoke = bChecked Then
					Select Case udtStyle.FDarts
						Case DRT_SHOULDER : SheathYokedDolmanPrincessFront()
						Case Else : SheathYokedDolmanFront()
					End Select
                Else
					Select Case udtStyle.FDarts
						Case DRT_SHOULDER : SheathDolmanShoulderPrincessFront()
						Case Else : SheathDolmanFront()
					End Select
				End If
				If udtStyle.BYoke = bChecked Then
					Select Case udtStyle.BDarts
						Case DRT_SHOULDER : SheathYokedDolmanPrincessBack()
						Case Else : SheathYokedDolmanBack()
					End Select
                Else
					Select Case udtStyle.BDarts
						Case DRT_SHOULDER : SheathDolmanShoulderPrincessBack()
						Case Else : SheathDolmanBack()
					End Select
				End If
			Case "Raglan"
				'CAD Procedure
				SheathRaglanFront()
			Case "Kimono"
				Select Case udtStyle.FDarts
					Case DRT_SHOULDER : SheathKimonoShoulderPrincessFront()
					Case Else : SheathKimonoFront()
				End Select
				Select Case udtStyle.BDarts
					' Only these two back dart values draw a kimono back; any other value leaves
					' the kimono without a back piece.
					Case DRT_FLAT_PATTERN : SheathKimonoBack()
					Case DRT_SHOULDER : SheathKimonoShoulderPrincessBack()
				End Select
			Case "Tie Top"
                TieTopSheathFront()
            Case "Ballerina"
                SheathBallerinaFront()
            Case "Ribbing Inset"
                'CAD Procedure
                InsetTopFront()
            Case "Puzzle"
                SheathPuzzleFront()
                Select Case udtStyle.BDarts
                    Case DRT_SHOULDER : BlouseShoulderPrincessBack()
                    Case DRT_ARMSCYE : BlouseArmscyePrincessBack()
                    Case Else : BlouseBack()
                End Select
        Case "Deco"
                SheathDecoFront()
                Select Case udtStyle.BDarts
                    Case DRT_SHOULDER : BlouseShoulderPrincessBack()
                    Case DRT_ARMSCYE : BlouseArmscyePrincessBack()
                    Case Else : BlouseBack()
                End Select
        End Select
        'To draw extensions for ruffles, we need to review hemline measurements
        If udtStyle.HemlineTreatment > HEM_NONE Then
            ' The ruffle length is the sum of the hemline lengths left by the piece routines, for
            ' example 20 + 22 = 42. This is why this block must follow the style selection.
            gdRuffleLength = gdFHemline + gdBHemline
            ' The numeric HemlineTreatment only decides whether any treatment is drawn; the text
            ' field picks which one.
            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle"
                    StraightRuffles(udtSetting.RuffleWidth)
                Case "Flounce"
                    CircularRuffles(udtSetting.RuffleWidth)
                Case "Graduated"
                    OffsetFlounceHemline()
                Case "Scallops"
                    ScallopedTemplate()
                Case "Points"
                    PointedTemplate()
                Case "Godets"
                    ' A godet style with no match here draws no godet.
                    Select Case udtStyle.GodetStyle
                        Case GOD_TRIANG : TriangleGodet()
                        Case GOD_CIRCLE : SemiCircleGodet()
                        Case GOD_WHEEL : CircularGodet()
                    End Select
                Case "Handkerchief"
                    HandkerchiefFlounce(udtSetting.RuffleWidth)
                Case "Ribbing"
                    RibbingHem()
                Case "Pleats"
                    KnifePleatedHem(udtSetting.RuffleWidth)
            End Select
        End If
        ' The gusset is added after the hem treatment whatever style was drawn, whenever the back
        ' closure is center back.
        If udtStyle.BClosure = CLO_CBACK Then CenterBackGusset()
        Select Case udtStyle.FNeckline
            ' These three neckline values force StrapStyle to straight. Sundress still gets
            ' StrapStyle set but skips StraightStraps.
            Case 13, 22, 23
                udtStyle.StrapStyle = ST_STRAIGHT
                If udtStyleText.UStyle <> "Sundress" Then StraightStraps()
        End Select
        If udtGlobal.ShowSloper Then GetSloperArmDrop()  'This routine must be called AFTER the line which GET Armscye.
        ' As in DrawSlopers, the view is made visible again only for INCAM or outside release
        ' mode.
        If (udtGlobal.InterfaceStyle = INCAM Or Not gbReleaseMode) Then gActiveCAD.Visible = True
	End Sub
End Module
