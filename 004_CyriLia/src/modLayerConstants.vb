Imports Color = System.Drawing.Color

Partial Module modLayerConstants

    'Layers
    Friend Const lyBoundary As Int32 = 1
    Friend Const lyNotches As Int32 = 4
    Friend Const lyMirrorLine As Int32 = 6
    Friend Const lyGrainline As Int32 = 7
    Friend Const lyInternalLine As Int32 = 8
    Friend Const lySewLine As Int32 = 14
    Friend Const lyDartLeg As Int32 = 40
    Friend Const lySymbols As Int32 = 16
    Friend Const lyText As Int32 = 15
    Friend Const lyFacing As Int32 = 29
    Friend Const lyHipBand As Int32 = 31
    ''' <summary>
    ''' Body pieces take 100 to 115, upper pieces 100 to 107 and lower pieces 108 to 115; lyLFront
    ''' is lyUFront plus 8 and lyLBack is lyUBack plus 8, but the side and centre layers do not keep
    ''' that offset.
    ''' </summary>
    Friend Const lyUFront As Int32 = 100
    Friend Const lyUCFront As Int32 = 101
    Friend Const lyUSFront As Int32 = 102
    Friend Const lyUSSFront As Int32 = 103
    Friend Const lyUBack As Int32 = 104
    Friend Const lyUSBack As Int32 = 105
    Friend Const lyUSSBack As Int32 = 106
    Friend Const lyUCBack As Int32 = 107
    Friend Const lyLFront As Int32 = 108
    Friend Const lyLSFront As Int32 = 109
    Friend Const lyLSSFront As Int32 = 110
    Friend Const lyLCFront As Int32 = 111
    Friend Const lyLBack As Int32 = 112
    Friend Const lyLSBack As Int32 = 113
    Friend Const lyLSSBack As Int32 = 114
    Friend Const lyLCBack As Int32 = 115
    Friend Const lyUCollar As Int32 = 116
    Friend Const lyLCollar As Int32 = 117
    ''' <summary>
    ''' lyLtCollar shares 177 with lyFacingSideFront and lyRtCollar shares 178 with
    ''' lyFacingSideBack, so any comparison by number cannot tell these collar and facing layers
    ''' apart.
    ''' </summary>
    Friend Const lyLtCollar As Int32 = 177
    Friend Const lyRtCollar As Int32 = 178
    Friend Const lyCollarPlacket As Int32 = 118
    Friend Const lySleeve As Int32 = 119
    Friend Const lyUSleeve As Int32 = 120
    Friend Const lyLSleeve As Int32 = 121
    Friend Const lyLtSleeve As Int32 = 122
    Friend Const lyRtSleeve As Int32 = 123
    Friend Const lyCuff As Int32 = 124
    Friend Const lyPlacket As Int32 = 125
    Friend Const lySleeveShort As Int32 = 126
    Friend Const lySleeveShortBack As Int32 = 127
    Friend Const lySleeveGusset As Int32 = 128
    Friend Const lyFacingFront As Int32 = 129
    ''' <summary>
    ''' Equal to lyArmholeBand (139), so a layer number of 139 matches both a back facing and an
    ''' armhole band.
    ''' </summary>
    Friend Const lyFacingBack As Int32 = 139
    Friend Const lyFacingSideFront As Int32 = 177
    Friend Const lyFacingSideBack As Int32 = 178
    ''' <summary>
    ''' lyFacingLowerFront is 214, the same number as lyPrintRect further down.
    ''' </summary>
    Friend Const lyFacingLowerFront As Int32 = 214
    Friend Const lyFacingLowerBack As Int32 = 215
    Friend Const lyYFront As Int32 = 131
    Friend Const lyYBack As Int32 = 132
    Friend Const lyYSFront As Int32 = 133
    Friend Const lyYSBack As Int32 = 134
    Friend Const lyWaistband As Int32 = 135
    Friend Const lyBWaistband As Int32 = 136
    Friend Const lyTieWaistband As Int32 = 137
    Friend Const lyNecklineBand As Int32 = 138
    Friend Const lyArmholeBand As Int32 = 139
    Friend Const lyShoulderBand As Int32 = 141
    Friend Const lyRuffle As Int32 = 142
    Friend Const lyStraps As Int32 = 143
    ''' <summary>
    ''' lyStraps2 is 140, below lyStraps at 143, filling the gap between 139 and 141.
    ''' </summary>
    Friend Const lyStraps2 As Int32 = 140
    Friend Const lyFBelt As Int32 = 144
    Friend Const lyBBelt As Int32 = 145
    Friend Const lyBTrain As Int32 = 146
    Friend Const lyLPocket As Int32 = 147
    Friend Const lyLSPocket As Int32 = 148
    Friend Const lyPocketBag As Int32 = 149
    ''' <summary>
    ''' Pockets run in blocks of eight: lyPocketN is 149 + N, lyPocketNA is 157 + N and lyFlapN is
    ''' 165 + N, so pocket 5 gives 154, 162 and 170.
    ''' </summary>
    Friend Const lyPocket1 As Int32 = 150
    Friend Const lyPocket2 As Int32 = 151
    Friend Const lyPocket3 As Int32 = 152
    Friend Const lyPocket4 As Int32 = 153
    Friend Const lyPocket5 As Int32 = 154
    Friend Const lyPocket6 As Int32 = 155
    Friend Const lyPocket7 As Int32 = 156
    Friend Const lyPocket8 As Int32 = 157
    Friend Const lyPocket1A As Int32 = 158
    Friend Const lyPocket2A As Int32 = 159
    Friend Const lyPocket3A As Int32 = 160
    Friend Const lyPocket4A As Int32 = 161
    Friend Const lyPocket5A As Int32 = 162
    Friend Const lyPocket6A As Int32 = 163
    Friend Const lyPocket7A As Int32 = 164
    Friend Const lyPocket8A As Int32 = 165
    Friend Const lyFlap1 As Int32 = 166
    Friend Const lyFlap2 As Int32 = 167
    Friend Const lyFlap3 As Int32 = 168
    Friend Const lyFlap4 As Int32 = 169
    Friend Const lyFlap5 As Int32 = 170
    Friend Const lyFlap6 As Int32 = 171
    Friend Const lyFlap7 As Int32 = 172
    Friend Const lyFlap8 As Int32 = 173
    Friend Const lyTrim1 As Int32 = 174
    Friend Const lyTrim2 As Int32 = 175
    Friend Const lyTrim3 As Int32 = 176
    Friend Const lyLayout As Int32 = 194
    ''' <summary>
    ''' The five sloper layers 195 to 199 have no colour field of their own; colSloper below is the
    ''' single sloper colour.
    ''' </summary>
    Friend Const lySloperFront As Int32 = 195
    Friend Const lySloperBack As Int32 = 196
    Friend Const lySloperLowerFront As Int32 = 197
    Friend Const lySloperLowerBack As Int32 = 198
    Friend Const lySloperSleeve As Int32 = 199
    ''' <summary>
    ''' lyBlockN is 199 + N, so lyBlock14 is 213, one below lyPrintRect.
    ''' </summary>
    Friend Const lyBlock1 As Int32 = 200
    Friend Const lyBlock2 As Int32 = 201
    Friend Const lyBlock3 As Int32 = 202
    Friend Const lyBlock4 As Int32 = 203
    Friend Const lyBlock5 As Int32 = 204
    Friend Const lyBlock6 As Int32 = 205
    Friend Const lyBlock7 As Int32 = 206
    Friend Const lyBlock8 As Int32 = 207
    Friend Const lyBlock9 As Int32 = 208
    Friend Const lyBlock10 As Int32 = 209
    Friend Const lyBlock11 As Int32 = 210
    Friend Const lyBlock12 As Int32 = 211
    Friend Const lyBlock13 As Int32 = 212
    Friend Const lyBlock14 As Int32 = 213
    Friend Const lyPrintRect As Int32 = 214

    ''' <summary>
    ''' Colours are fields rather than constants because a Color structure cannot be a Const;
    ''' assigning one at run time changes it for every later reader.
    ''' </summary>
    Friend colBoundary As Color = Color.Green
    Friend colSewLine As Color = Color.DarkBlue
    Friend colInternalLine As Color = Color.MediumSlateBlue
    Friend colText As Color = Color.Black
    Friend colGrainline As Color = Color.Black
    Friend colDartLeg As Color = Color.Chocolate
    Friend colNotches As Color = Color.DarkOrchid
    Friend colSymbols As Color = Color.MediumVioletRed
    Friend colMirrorLine As Color = Color.Gray
    ''' <summary>
    ''' The fields from colSeams to colHemline have no ly constant of the same name, and colNotch
    ''' and colSymbol differ in hue from colNotches and colSymbols, so which one a caller reads
    ''' changes the drawn colour.
    ''' </summary>
    Friend colSeams As Color = Color.DimGray
    Friend colGrain As Color = Color.Brown
    Friend colDart As Color = Color.DarkOliveGreen
    Friend colNotch As Color = Color.DarkKhaki
    Friend colCenters As Color = Color.Purple
    Friend colSymbol As Color = Color.MediumAquamarine
    Friend colHemline As Color = Color.DarkGray
    Friend colNecklineBand As Color = Color.DarkBlue
    Friend colArmholeBand As Color = Color.DarkGreen
    Friend colShoulderBand As Color = Color.DarkGoldenrod
    Friend colHipBand As Color = Color.DarkOrchid
    Friend colFacing As Color = Color.DarkBlue
    Friend colTieWaistband As Color = Color.DarkBlue

    ''' <summary>
    ''' FromArgb with three arguments sets alpha to 255, so these button colours are fully opaque.
    ''' </summary>
    Friend colBtnBlue As Color = Color.FromArgb(77, 10, 184)
    Friend colBtnRed As Color = Color.FromArgb(216, 99, 68)
    Friend colBtnGold As Color = Color.FromArgb(228, 168, 97)
    Friend colBtnGray As Color = Color.DimGray

    ''' <summary>
    ''' Upper and lower piece colours repeat by role: front DarkBlue, back DarkGreen, side front
    ''' DarkRed, side back DarkOrchid, centre front DarkGoldenrod and centre back CornflowerBlue, so
    ''' an alias such as LFRONTSEAM draws in the same colour as piUFront.
    ''' </summary>
    Friend colUFront As Color = Color.DarkBlue
    Friend colUBack As Color = Color.DarkGreen
    Friend colUSFront As Color = Color.DarkRed
    Friend colUSBack As Color = Color.DarkOrchid
    ''' <summary>
    ''' The upper second-side colours are DarkOrchid and DarkRed, while the lower ones are
    ''' DarkGoldenrod and CornflowerBlue, so these two roles are not shared between halves.
    ''' </summary>
    Friend colUSSFront As Color = Color.DarkOrchid
    Friend colUSSBack As Color = Color.DarkRed
    Friend colUCFront As Color = Color.DarkGoldenrod
    Friend colUCBack As Color = Color.CornflowerBlue
    Friend colLCFront As Color = Color.DarkGoldenrod
    Friend colLCBack As Color = Color.CornflowerBlue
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
    Friend colFacingSideFront As Color = Color.DarkSalmon
    Friend colFacingSideBack As Color = Color.DarkOrange
    Friend colFacingLowerFront As Color = Color.DarkOliveGreen
    Friend colFacingLowerBack As Color = Color.DarkViolet

    Friend colUCollar As Color = Color.DarkOrchid
    Friend colLCollar As Color = Color.DarkRed
    Friend colLtCollar As Color = Color.DarkKhaki
    Friend colRtCollar As Color = Color.DarkOrange
    Friend colCollarPlacket As Color = Color.DarkGreen

    Friend colLPocket As Color = Color.DarkRed
    Friend colLSPocket As Color = Color.BlueViolet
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
    ''' The A pocket colours run the pocket 1 to 8 colours in reverse, colPocketNA equalling
    ''' colPocket(9 - N): colPocket1A is DarkViolet like colPocket8, and colPocket8A is DarkOrchid
    ''' like colPocket1.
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
    ''' Each flap takes the colour of the A pocket with the same number, colFlap1 to colFlap8
    ''' matching colPocket1A to colPocket8A.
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
    Friend colStraps2 As Color = Color.DarkViolet
    Friend colBTrain As Color = Color.DarkOrchid
    Friend colFBelt As Color = Color.DarkRed
    Friend colBPeplum As Color = Color.DarkOrchid

    Friend colTrim1 As Color = Color.DarkOrchid
    Friend colTrim2 As Color = Color.DarkRed
    Friend colTrim3 As Color = Color.DarkGreen

    Friend colSloper As Color = Color.DeepPink

    ''' <summary>
    ''' The first six block colours repeat the upper piece order front, back, side front, side back,
    ''' centre front, centre back; blocks 7 to 14 add further dark hues, and all fourteen block
    ''' colours differ from one another.
    ''' </summary>
    Friend colBlock1 As Color = Color.DarkBlue
    Friend colBlock2 As Color = Color.DarkGreen
    Friend colBlock3 As Color = Color.DarkRed
    Friend colBlock4 As Color = Color.DarkOrchid
    Friend colBlock5 As Color = Color.DarkGoldenrod
    Friend colBlock6 As Color = Color.CornflowerBlue
    Friend colBlock7 As Color = Color.DarkSalmon
    Friend colBlock8 As Color = Color.DarkOrange
    Friend colBlock9 As Color = Color.DarkKhaki
    Friend colBlock10 As Color = Color.DarkMagenta
    Friend colBlock11 As Color = Color.DarkTurquoise
    Friend colBlock12 As Color = Color.DarkViolet
    Friend colBlock13 As Color = Color.DarkOliveGreen
    Friend colBlock14 As Color = Color.DarkSeaGreen

End Module
