' Builds the front drawing for an upper garment on the gsDrawFrontCAD canvas by running a fixed
' series of Select Case blocks on udtStyleText.UStyle. Each block either places named symbols at
' dpP0 through PlaceDrawingSymbolBP or calls a helper routine that adds its own part: armhole,
' yoke, body shape, darts, side shape, hem, neckline, sleeve, hemline treatment, pleats and
' pockets. Every stage draws onto the same cleared canvas, so the order of the blocks is the order
' in which pieces are added. The shared SymbolName, iLength and ReturnVal values carry data
' between steps. When the front is finished, the canvas is deselected, shown and zoomed, and then
' the back drawing is requested.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository

Partial Module modVELSANIADrawings
	
	''' <summary>
	''' A style name can match several of the later Select blocks, so one style usually collects
	''' symbols from many stages. A style that matches none of them still receives the armhole, the
	''' generic neckline and any sleeve, pleat or pocket parts its flags call for.
	''' </summary>
	Friend Sub VELSANIAGetBlouseDrawing()
		
		Try
			' iLength is read once and reused by the Deco, Puzzle and Sweatshirt cases. In those
			' cases 2 and 3 pick the knee and long symbols, and any other value falls to the short
			' ones.
			iLength = VELSANIAGetDrawingLength
			
			' The canvas stays hidden while symbols are placed and is shown again only after the
			' last pocket step. If an exception occurs, the Catch makes it visible again.
			gsDrawFrontCAD.Visible = False
			' Clearing before any placement keeps symbols from a previously drawn style off the
			' canvas, because every later step only adds symbols.
			gsDrawFrontCAD.ClearDrawing()

            ' The armhole is drawn first and for every style, before any style-specific symbols.
            Call VELSANIAGetArmholeStyleDrawing()

            ' The yoke is added only for this short list of styles, and only when FYoke is set.
            Select Case udtStyleText.UStyle

                Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Side Placket" 'does NOT include Ballerina
                    'ROUND NEXT IF STATEMENT
                    If udtStyle.FYoke = True Then
                        Call VELSANIAGetYokeFrontDrawing()
                    End If

            End Select
			
            ' Places the main body symbols for each style. Styles not listed here, such as Classic
            ' or Tee Shirt, place nothing in this block and rely on the later dart, side, hem and
            ' neckline stages.
            Select Case udtStyleText.UStyle
                Case "Tie Front"
                    SymbolName = "TieBlouse"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Dress Shirt"
                    SymbolName = "ShirtTailFrontShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirtTailBackShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Caftan"
                    SymbolName = "Caftan"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Closure codes map as 1 single, 2 double, 3 zip and 7 hidden. Any other code,
                ' including 0, falls back to the single-breasted symbol, so exactly one vest
                ' symbol is always placed.
                Case "Pinafore Vest"
                    'changed Case Is = 2 Then in OurClassicVest Case to Case Else to allow
                    '     for bodice
                    Select Case udtStyle.UClosure

                        Case 1
                            SymbolName = "ClassicVestSng"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "ClassicVestDbl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ClassicVestZip"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 7
                            SymbolName = "ClassicVestHid"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "ClassicVestSng"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' A neckline code of 12 selects the shawl variants. That branch has no
                ' hidden-closure symbol, so closure 7 with a shawl neckline draws the
                ' single-breasted shawl vest.
                Case "Formal Vest"
                    Select Case udtStyle.FNeckline

                        Case 12 'shawl collar
                            Select Case udtStyle.UClosure

                                Case 1 'single breasted
                                    SymbolName = "SngFormalVestShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'double breasted
                                    SymbolName = "DblFormalVestShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'zipper front
                                    SymbolName = "ZipFormalVestShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SngFormalVestShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case Else 'NOT shawl collar
                            Select Case udtStyle.UClosure

                                Case 1
                                    'single breasted
                                    SymbolName = "FormalVestSng"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    'double breasted
                                    SymbolName = "FormalVestDbl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    'zipper front
                                    SymbolName = "FormalVestZip"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 7

                                    'hidden closure

                                    SymbolName = "FormalVestHid"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "FormalVestSng"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' The mapping is identical to the Pinafore Vest case, using the same ClassicVest
                ' symbol names.
                Case "Classic Vest"
                    'changed Case Is = 2 Then in OurClassicVest Case to Case Else to allow
                    '     for bodice
                    Select Case udtStyle.UClosure

                        Case 1
                            SymbolName = "ClassicVestSng"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "ClassicVestDbl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ClassicVestZip"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 7
                            SymbolName = "ClassicVestHid"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "ClassicVestSng"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Bolero Vest"
                    SymbolName = "Bolero"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Halter reuses the Jumper symbol rather than having its own.
                Case "Halter"
                    SymbolName = "Jumper"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Crop Top"
                    SymbolName = "CropTop"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CropTopHem"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Waist fit 3 gives the unfitted symbol, flared when HemlineSweep is 2, and fit 2
                ' gives semifitted. Every other fit value is treated as fitted and split on
                ' FDarts.
                Case "Criss Cross", "Ballerina"
                    Select Case udtStyle.WaistFit
                        Case 3 'unfitted waist (for Stretchwear)
                            If udtStyle.HemlineSweep = 2 Then
                                SymbolName = "CrissCrossUnfittedFlared"
                            Else
                                SymbolName = "CrissCrossUnfitted"
                            End If
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'semifitted waist
                            SymbolName = "CrissCrossSemiFitted"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'fitted waist

                            Select Case udtStyle.FDarts
                                Case 0 'no darts
                                    SymbolName = "CrissCrossFitted"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else 'with darts
                                    SymbolName = "CrissCrossSideDart"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    'here we should don't want Darts for Wrap Collar
                                    If Not udtStyle.CollarStyle = 12 And Not udtStyle.CollarStyle = 22 Then
                                        SymbolName = "CrissCrossDarts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                    End Select

                ' Dolman layers two symbols, the Kimono outline and then the Dolman symbol on top
                ' of it.
                Case "Dolman"
                    SymbolName = "Kimono"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jumper"
                    SymbolName = "Jumper"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Ribbing Inset"
                    SymbolName = "SemiFittedRibbingInset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' For Deco, waist fit 1 means semifitted, which differs from the Criss Cross case,
                ' where 2 is semifitted. Fit values other than 1 and 3 add no waist symbol.
                Case "Deco"
                    Select Case udtStyle.WaistFit
                        Case 1 'semifitted waist
                            SymbolName = "DecoSemiFitted"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'unfitted waist (for Stretchwear)
                            If udtStyle.HemlineSweep = 2 Then
                                SymbolName = "DecoUnfittedFlared"
                            Else
                                SymbolName = "DecoUnfitted"
                            End If
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'do nothing for case 4

                    End Select

                    ' The darts and the short princess line are placed for every Deco, whatever
                    ' the waist fit.
                    SymbolName = "DecoDarts"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PrincessShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0) 'not flared
                    'now check for longer lengths
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessLong"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                ' Length picks the row and waist fit picks the symbol. For example, iLength 2 with
                ' WaistFit 3 places PuzzleUnfittedKnee, while any waist fit other than 1 or 3
                ' places no Puzzle body symbol.
                Case "Puzzle"
                    Select Case iLength
                        Case 2
                            'knee length

                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "PuzzleSemiFittedKnee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "PuzzleUnfittedKnee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 3
                            'long length

                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "PuzzleSemiFittedLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "PuzzleUnfittedLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case Else
                            'short length

                            Select Case udtStyle.WaistFit

                                Case 1
                                    SymbolName = "PuzzleSemiFittedShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "PuzzleUnfittedShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Exactly one ribbing symbol is placed for each length, and it covers both rib and
                ' hem, so Sweatshirt needs no separate ribbing step.
                Case "Sweatshirt"
                    If iLength = 3 Then

                        '7.29.15 new symbol to replace both rib and hem as one
                        SymbolName = "StraightRibbingLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf iLength = 2 Then
                        SymbolName = "StraightRibbingKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightRibbingShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case "Twist"
                    SymbolName = "TwistTop"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Peplum"
                    ' Peplum delegates its body to a helper, and its darts are added in the next
                    ' block.
                    Call VELSANIAGetPeplumDrawing()

            End Select

            'these darts require different Side Seam/CB/CF symbols than shapes BELOW
            'Mark these symbol dart extensions up to waistline: "_WL"
            Select Case udtStyleText.UStyle

                ' Front darts are drawn after the body symbols. Peplum uses its own dart routine,
                ' and only the styles listed below get the standard darts.
                Case "Peplum"
                    Call VELSANIAGetPeplumFrontDartsDrawing()

                Case "Classic", "Dress Shirt", "Tee Shirt", "Sleeveless", "Yoked", "Sundress", "Halter", "Dolman", "Kimono", "Jumper", "Tie Top", "Twist", "Criss Cross", "Side Placket" 'does NOT include "Pinafore Vest" bec. no bodice
                    Call VELSANIAGetFrontDartsDrawing()

            End Select
            Select Case udtStyleText.UStyle

                ' The side-seam shape is added only for styles with a bodice. Caftan and the vests
                ' are left out, so they get no side shape from this step.
                Case "Classic", "Tee Shirt", "Sleeveless", "Dress Shirt", "Casual Shirt", "Oversized Shirt", "Ballerina", "Ribbing Inset", "Tank", "Swing", "Sundress", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono", "Jumper", "Tie Top", "Twist", "Sweatshirt", "Puzzle", "Deco", "Side Placket" 'does NOT include Caftan and Pinafore bec. no bodice

                    Call VELSANIAGetSideShapeDrawing()
            End Select

            'here we need single hemline symbols that would apply to all front and back pieces
            '7.30.15. this lookup to add different hems when embellishments applied--i.e. OnSale embellishment
            Select Case udtStyleText.UStyle

                ' Closure code 11 skips the shared hem shape through an empty If branch. Every
                ' other closure value draws it.
                Case "Classic", "Tee Shirt", "Sleeveless", "Ballerina", "Casual Shirt", "Oversized Shirt", "Ribbing Inset", "Tank", "Swing", "Sundress", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono", "Jumper", "Tie Top", "Twist", "Sweatshirt", "Deco", "Side Placket"
                    If udtStyle.UClosure = 11 Then
                    Else
                        Call VELSANIAGetHemShapeDrawing()
                    End If

                ' Caftan always gets the fixed short straight hem, whatever the length.
                Case "Caftan"
                    SymbolName = "StraightShortHem"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
            'here we need a single neckline symbol per style for front or back neckline pieces
            Select Case udtStyleText.UStyle
                ' Criss Cross and Ballerina use their own neckline routine instead of the generic
                ' one.
                Case "Criss Cross", "Ballerina"
                    Call VELSANIAGetCrissCrossDrawing()

                ' A Formal Vest with a shawl neckline, code 12, gets no separate neckline piece,
                ' because the shawl vest symbols were already chosen above.
                Case "Formal Vest"
                    'added 12/22/06 so neckline piece removed for Formal Vest Shawl
                    '=12
                    If Not udtStyle.FNeckline = 12 Then
                        Call VELSANIAGetNecklineDrawing()
                    End If

                ' This empty Case deliberately gives Peasant, Bolero Vest and Twist no neckline
                ' piece.
                Case "Peasant", "Bolero Vest", "Twist"

                ' Every other style, including ones that placed no body symbol, gets the generic
                ' neckline.
                Case Else
                    Call VELSANIAGetNecklineDrawing()
            End Select

            'this is where we call Sleeve Drawing for the right sleeve style
            If udtStyle.SleeveStyle > 0 Then
                Call VELSANIAGetSleeveDrawing()
            End If

            'this is where we call HEMLINETREATMENT sub if needed
            If udtStyle.HemlineTreatment > 0 Then
                Call VELSANIAGetHemlineTreatment()
            End If
            'end hemline treatment

            'Create Front Box Pleat
            If udtStyle.CFBoxPleat = True Or udtStyle.FKickPleat = True Or udtStyle.SsBoxPleat = True Then
                Call VELSANIAGetFrontBoxPleatDrawing()
            End If

            'this is where we call Pocket Sub if pocket(s)exist for pattern
            If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                Call VELSANIAGetUpperPocketDrawing()
            End If

            ' The canvas is shown only after every front step has run. ZoomAllTool comes after
            ' making it visible, so the zoom fits all of the placed symbols.
            ReturnVal = gsDrawFrontCAD.DeSelectAll
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()

            ' The back drawing is requested only once the front is complete and visible.
            Call VELSANIAGetBlouseBackDrawing()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported through GeneralErrorNoDialog with this routine's name. Symbols
            ' placed before the failure stay on the canvas, and the back drawing is not requested.
            GeneralErrorNoDialog(sProcName, ex)
            gsDrawFrontCAD.Visible = True
        End Try
		
	End Sub
	
End Module
