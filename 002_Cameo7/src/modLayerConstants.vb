''' <summary>
''' Layer numbers for pattern pieces and the display colour for each. Piece layers run 100–177 in
''' body-area groups. Sloper layers sit apart at 195–199, and the general-number layers 0–19 lie
''' below both.
''' </summary>
Module modLayerConstants

	Friend Const lyText = 15
	''' <summary>
	''' Upper body pieces take 100–107 and lower body pieces 108–115, but the two groups are not in
	''' the same order. For example, Upper Side Front is 102 but Lower Side Front is 109.
	''' </summary>
	Friend Const lyUFront = 100			'Upper Front
	Friend Const lyUCFront = 101		'Upper Center Front
	Friend Const lyUSFront = 102		'Upper Side Front
	Friend Const lyUSSFront = 103		'Upper Side Seam Front
	Friend Const lyUBack = 104			'Upper Back
	Friend Const lyUSBack = 105			'Upper Side Back
	Friend Const lyUSSBack = 106		'Upper Side Seam Back
	Friend Const lyUCBack = 107			'Upper Center Back
	Friend Const lyLFront = 108			'Lower Front
	Friend Const lyLSFront = 109		'Lower Side Front
	Friend Const lyLSSFront = 110		'Lower Side Seam Front
	Friend Const lyLCFront = 111		'Lower Center Front
	Friend Const lyLBack = 112			'Lower Back
	Friend Const lyLSBack = 113			'Lower Side Back
	Friend Const lyLSSBack = 114		'Lower Side Seam Back
	Friend Const lyLCBack = 115			'Lower Center Back
	Friend Const lyUCollar = 116		'Collar Upper
	Friend Const lyLCollar = 117		'Collar Lower
	Friend Const lyCollarPlacket = 118	'Collar Placket
	Friend Const lySleeve = 119			'Sleeve
	Friend Const lyUSleeve = 120		'Sleeve Upper
	Friend Const lyLSleeve = 121		'Sleeve Lower
	Friend Const lyLtSleeve = 122		'Left Sleeve
	Friend Const lyRtSleeve = 123		'Right Sleeve
	Friend Const lyCuff	= 124			'Cuff
	Friend Const lyPlacket = 125		'Placket
	Friend Const lySleeveShort = 126	'Sleeve Short
	Friend Const lySleeveShortBack = 127'Sleeve Short Back
	Friend Const lySleeveGusset = 128	'Sleeve Gusset
	Friend Const lyFacingFront = 129	'Facing Front
	Friend Const lyFacingBack = 139		'Facing Back
	Friend Const lyYFront = 131			'Yoke Front
	Friend Const lyYBack = 132			'Yoke Back
	Friend Const lyYSFront	= 133		'Yoke Side Front
	Friend Const lyYSBack = 134			'Yoke Side Back
	Friend Const lyWaistband = 135		'Waistband
	Friend Const lyBWaistband = 136		'Waistband Back
	Friend Const lyTieWaistband = 137	'Tie Waistband
	Friend Const lyNecklineBand	= 138	'Neckline Band
	Friend Const lyArmholeBand = 139	'Armhole Band
	Friend Const lyHipBand = 140		'Hip Band
	Friend Const lyShoulderBand = 141	'Shoulder Band
	Friend Const lyRuffle = 142			'Ruffle
	Friend Const lyStraps = 143			'Straps
	Friend Const lyFBelt = 144			'Front Belt
	Friend Const lyBBelt = 145			'Back Belt
	Friend Const lyBTrain = 146			'Back Train
	Friend Const lyLPocket = 147		'Lower Pocket
	Friend Const lyLSPocket	= 148		'Side Pocket
	Friend Const lyPocketBag = 149		'Pocket Bag
	Friend Const lyPocket1	= 150		'Pocket 1
	Friend Const lyPocket2	= 151		'Pocket 2
	Friend Const lyPocket3	= 152		'Pocket 3
	Friend Const lyPocket4	= 153		'Pocket 4
	Friend Const lyPocket5	= 154		'Pocket 5
	Friend Const lyPocket6	= 155		'Pocket 6
	Friend Const lyPocket7	= 156		'Pocket 7
	Friend Const lyPocket8	= 157		'Pocket 8
	''' <summary>
	''' Each above-waist pocket is 8 above the pocket of the same number, e.g. Pocket 3 is 152 and
	''' Pocket 3 Above Waist is 160.
	''' </summary>
	Friend Const lyPocket1A	= 158		'Pocket 1 Above Waist
	Friend Const lyPocket2A	= 159		'Pocket 2 Above Waist
	Friend Const lyPocket3A	= 160		'Pocket 3 Above Waist
	Friend Const lyPocket4A	= 161		'Pocket 4 Above Waist
	Friend Const lyPocket5A	= 162		'Pocket 5 Above Waist
	Friend Const lyPocket6A	= 163		'Pocket 6 Above Waist
	Friend Const lyPocket7A	= 164		'Pocket 7 Above Waist
	Friend Const lyPocket8A	= 165		'Pocket 8 Above Waist
	''' <summary>
	''' Each flap is 16 above the pocket of the same number, e.g. Flap 1 is 166 against Pocket 1 at
	''' 150.
	''' </summary>
	Friend Const lyFlap1	= 166		'Flap 1
	Friend Const lyFlap2	= 167		'Flap 2
	Friend Const lyFlap3	= 168		'Flap 3
	Friend Const lyFlap4	= 169		'Flap 4
	Friend Const lyFlap5	= 170		'Flap 5
	Friend Const lyFlap6	= 171		'Flap 6
	Friend Const lyFlap7	= 172		'Flap 7
	Friend Const lyFlap8	= 173		'Flap 8
	Friend Const lyTrim1	= 174  		'Trim 1
	Friend Const lyTrim2	= 175   	'Trim 2
	Friend Const lyTrim3	= 176    	'Trim 3
	Friend Const lyLayout = 177			'Layout
	'Sloper Layers
	Friend Const lySloperFront = 195
	Friend Const lySloperBack = 196
	Friend Const lySloperLowerFront = 197
	Friend Const lySloperLowerBack = 198
	Friend Const lySloperSleeve = 199

	'General Number Constants
	Friend Const lyLayer0 = 0
	Friend Const lyLayer1 = 1
	Friend Const lyLayer2 = 2
	Friend Const lyLayer3 = 3
	Friend Const lyLayer4 = 4
	Friend Const lyLayer5 = 5
	Friend Const lyLayer6 = 6
	Friend Const lyLayer7 = 7
	Friend Const lyLayer8 = 8
	Friend Const lyLayer9 = 9
	Friend Const lyLayer10 = 10
	Friend Const lyLayer11 = 11
	Friend Const lyLayer12 = 12
	Friend Const lyLayer13 = 13
	Friend Const lyLayer14 = 14
	Friend Const lyLayer15 = 15
	Friend Const lyLayer16 = 16
	Friend Const lyLayer17 = 17
	Friend Const lyLayer18 = 18
	Friend Const lyLayer19 = 19

	'Colors
	Friend colUFront As Color = Color.DarkBlue
	''' <summary>
	''' Colour fields are Friend variables, not Const, because a Color structure cannot be a
	''' constant. An assignment at run time changes the colour for any later reader.
	''' </summary>
	Friend colUBack As Color = Color.DarkGreen
	Friend colUSFront As Color = Color.DarkRed
	Friend colUSBack As Color = Color.DarkOrchid
	Friend colUSSFront As Color = Color.DarkOrchid
	Friend colUSSBack As Color = Color.DarkRed
	Friend colUCFront As Color = Color.DarkGoldenrod
	Friend colUCBack As Color = Color.CornflowerBlue
	Friend colLCFront As Color = Color.DarkGoldenrod
	Friend colLCBack As Color = Color.CornflowerBlue
	''' <summary>
	''' Lower body pieces reuse the colours of the matching upper pieces. The two lower side-seam
	''' pieces are the exception and take DarkGoldenrod and CornflowerBlue.
	''' </summary>
	Friend colLFront As Color = Color.DarkBlue
	Friend colLBack As Color = Color.DarkGreen
	Friend colLSFront As Color = Color.DarkRed
	Friend colLSBack As Color = Color.DarkOrchid
	Friend colLSSFront As Color = Color.DarkGoldenrod
	Friend colLSSBack As Color = Color.CornflowerBlue
	Friend colYFront As Color = Color.DarkOrchid
	Friend colYBack As Color = Color.DarkRed
	Friend colYSFront As Color = Color.DarkGoldenrod
	Friend colYSBack As Color = Color.CornflowerBlue
	''' <summary>
	''' Sleeve, pocket and collar colours are shared with other pieces, so a colour alone does not
	''' identify a piece.
	''' </summary>
	Friend colUSleeve As Color = Color.DarkBlue
	Friend colSleeve As Color = Color.DarkGreen
	Friend colCuff As Color = Color.DarkRed
	Friend colPlacket As Color = Color.DarkOrchid
	Friend colSleeveShort As Color = Color.DarkSalmon
	Friend colSleeveShortBack As Color = Color.DarkOrange
	Friend colSleeveGusset As Color = Color.DarkKhaki
	Friend colLSleeve As Color = Color.DarkOrange
	Friend colLtSleeve As Color = Color.DarkKhaki
	Friend colRtSleeve As Color = Color.DarkOrange
	Friend colFacingFront As Color = Color.DarkOrchid
	Friend colFacingBack As Color = Color.DarkRed
	Friend colUCollar As Color = Color.DarkOrchid
	Friend colLCollar As Color = Color.DarkRed
	Friend colCollarPlacket As Color = Color.DarkGreen
	Friend colLPocket As Color = Color.DarkRed
	Friend colLSPocket As Color = Color.LightBlue
	Friend colPocketBag As Color = Color.DarkOrchid
	Friend colPocket1 As Color = Color.DarkOrchid
	Friend colPocket2 As Color = Color.DarkBlue
	Friend colPocket3 As Color = Color.DarkGreen
	Friend colPocket4 As Color = Color.DarkSalmon
	Friend colPocket5 As Color = Color.DarkSlateGray
	Friend colPocket6 As Color = Color.DarkSlateBlue
	Friend colPocket7 As Color = Color.DarkSeaGreen
	Friend colPocket8 As Color = Color.DarkViolet
	''' <summary>
	''' Above-waist pocket colours are the pocket colours in reverse order. Pocket 1A takes Pocket
	''' 8's DarkViolet, and Pocket 8A takes Pocket 1's DarkOrchid.
	''' </summary>
	Friend colPocket1A As Color = Color.DarkViolet
	Friend colPocket2A As Color = Color.DarkSeaGreen
	Friend colPocket3A As Color = Color.DarkSlateBlue
	Friend colPocket4A As Color = Color.DarkSlateGray
	Friend colPocket5A As Color = Color.DarkSalmon
	Friend colPocket6A As Color = Color.DarkGreen
	Friend colPocket7A As Color = Color.DarkBlue
	Friend colPocket8A As Color = Color.DarkOrchid
	''' <summary>
	''' Flaps 1–8 use the same colours as above-waist pockets 1A–8A.
	''' </summary>
	Friend colFlap1 As Color = Color.DarkViolet
	Friend colFlap2 As Color = Color.DarkSeaGreen
	Friend colFlap3 As Color = Color.DarkSlateBlue
	Friend colFlap4 As Color = Color.DarkSlateGray
	Friend colFlap5 As Color = Color.DarkSalmon
	Friend colFlap6 As Color = Color.DarkGreen
	Friend colFlap7 As Color = Color.DarkBlue
	Friend colFlap8 As Color = Color.DarkOrchid
	Friend colWaistband As Color = Color.DarkOrchid
	Friend colBWaistband As Color = Color.DarkRed
	Friend colRuffle As Color = Color.DarkCyan
	Friend colStraps As Color = Color.CornflowerBlue
	Friend colBTrain As Color = Color.DarkOrchid
	Friend colFBelt As Color = Color.DarkRed
	Friend colBPeplum As Color = Color.DarkOrchid
	Friend colTrim1 As Color = Color.DarkOrchid
	Friend colTrim2 As Color = Color.DarkRed
	Friend colTrim3 As Color = Color.DarkGreen
	''' <summary>
	''' One colour serves all five sloper layers, 195–199.
	''' </summary>
	Friend colSloper As Color = Color.DeepPink

	'General Number Colors
	Friend colLayer0 As Color = Color.DarkBlue
	''' <summary>
	''' General-number colours repeat across layers, e.g. layers 0 and 8 are both DarkBlue.
	''' </summary>
	Friend colLayer1 As Color = Color.DarkGreen
	Friend colLayer2 As Color = Color.DarkRed
	Friend colLayer3 As Color = Color.DarkOrchid
	Friend colLayer4 As Color = Color.DarkOrchid
	Friend colLayer5 As Color = Color.DarkRed
	Friend colLayer6 As Color = Color.DarkGoldenrod
	Friend colLayer7 As Color = Color.CornflowerBlue
	Friend colLayer8 As Color = Color.DarkBlue
	Friend colLayer9 As Color = Color.DarkGreen
	Friend colLayer10 As Color = Color.DarkRed
	Friend colLayer11 As Color = Color.DarkOrchid
	Friend colLayer12 As Color = Color.DarkGoldenrod
	Friend colLayer13 As Color = Color.CornflowerBlue
	Friend colLayer14 As Color = Color.DarkGoldenrod
	Friend colLayer16 As Color = Color.DarkOrchid
	Friend colLayer17 As Color = Color.DarkRed
	Friend colLayer18 As Color = Color.DarkGreen
	Friend colLayer19 As Color = Color.DarkOrchid
	Friend colLayer20 As Color = Color.DarkRed

End Module
