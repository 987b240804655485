''' <summary>
''' Builds the back view of a garment on the shared gsDrawBackCAD canvas. It reads style codes and
''' texts from udtStyle and udtStyleText, and for each feature it picks sets SymbolName and passes
''' it with dpP0 to PlaceBackDrawingSymbolBP. PMBGetJumpsuitBackDrawing is the only routine here
''' that clears, hides, shows and zooms the canvas; it places upper, waist and closure symbols
''' itself and hands neckline, pants and sleeve parts to other routines. The dart, hemline and train
''' routines only add symbols to whatever is already drawn. All routines share SymbolName, dpP0 and
''' iLength as module state.
''' </summary>
Friend Module modPMBDrawingsBack

    ''' <summary>
    ''' Holds the Boolean returned by gsDrawBackCAD.DeSelectAll when the jumpsuit back drawing is
    ''' finished. It is shared module state, so it keeps that value until the next jumpsuit redraw.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Insertion point passed to every PlaceBackDrawingSymbolBP call in this module. The routines
    ''' here only read it, so every symbol they place gets the same point. Where each symbol finally
    ''' lands therefore depends on how PlaceBackDrawingSymbolBP and the stored symbol use that
    ''' point, not on anything chosen in this module.
    ''' </summary>
    Private dpP0 As Point2d
    ''' <summary>
    ''' Length class used by the hemline routine. It is filled from GetDrawingLength and then read
    ''' by every nested length test, where 3 picks the Long symbol, 2 the Knee symbol and any other
    ''' value the Short one. As a module field it keeps its last value between calls, and the
    ''' crop-top path does not refresh it. PMBGetSkirtTrainBackDrawing has a parameter with the same
    ''' name, which hides this field inside that routine.
    ''' </summary>
    Private iLength As Integer = 0
    ''' <summary>
    ''' Name of the next symbol to place; each placement sets it just before the call. It is shared
    ''' module state, so after any routine returns it holds the name of the last symbol placed, not
    ''' a value tied to one routine.
    ''' </summary>
    Private SymbolName As String = ""

    ''' <summary>
    ''' Rebuilds the whole jumpsuit back view in a fixed order: bodice side shaping, waist panel,
    ''' back neckline or closure, pants, then sleeves. Each stage reads its own fields from udtStyle
    ''' or udtStyleText, and a stage whose value matches no case simply places nothing while the
    ''' next stage still runs. The canvas is hidden while symbols are added and is shown and zoomed
    ''' only once every stage has finished.
    ''' </summary>
    Friend Sub PMBGetJumpsuitBackDrawing()


        ' The canvas is hidden before it is cleared, so all the placements below are made while it
        ' is not shown. ClearDrawing removes the previous back view, so symbols from an earlier
        ' style choice are not left mixed with the new ones. Visible is set back to True only at
        ' the very end of this routine.
        With gsDrawBackCAD
            .Visible = False
            .ClearDrawing()
        End With

        ' Side shaping is drawn only for the upper styles listed here. Any other UStyle text, for
        ' example Overalls or Crop Top, skips this block and goes straight to the waist panel. The
        ' list is matched by exact string, so a style text spelled differently also falls through
        ' and gets no side outline.
        Select Case udtStyleText.UStyle
            Case "Classic", "Sleeveless", "Tee Shirt", "Yoked", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Strapless", "Off Shoulder", "Asian", "One Shoulder"
                Dim Length As Integer = udtStyle.ULength
                ' ULength 3 has its own rules for darts and side shaping. Every other length takes
                ' the Case Else path, which always draws darts and picks the side symbol from the
                ' sleeve style. Example: ULength 1 with SleeveStyle 22 calls
                ' GetDressBackDartsDrawing and then places KimonoFittedUpperSide.
                Select Case Length
                    Case 3

                        ' With ULength 3, back darts are added only when the lower style text is
                        ' Classic or Gathered. Any other lower style gets no darts here, though it
                        ' may still get a side outline from the WaistFit test that follows.
                        Select Case udtStyleText.LStyle

                            Case "Classic", "Gathered"

                                Call GetDressBackDartsDrawing()

                        End Select

                        ' WaistFit decides which side outline follows. Codes 1 and 3 each place
                        ' exactly one symbol; code 2 and any other value place none.
                        Select Case udtStyle.WaistFit

                            Case 1 ' Fitted
                                ' For a fitted waist, the Gathered lower style switches to the
                                ' Empire outline. This test reads the text form of LStyle, so only
                                ' the exact text Gathered selects EmpireFittedUpperSide; every
                                ' other text, Classic included, gets FittedUpperSide.
                                Select Case udtStyleText.LStyle

                                    Case "Gathered"
                                        SymbolName = "EmpireFittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' A semi-fitted waist with ULength 3 places no side outline at all,
                            ' although darts may already have been drawn above.
                            Case 2 ' Semi Fitted

                            Case 3 ' Unfitted
                                ' The unfitted branch tests the numeric LStyle code rather than
                                ' the text. Code 4, which the comment marks as gathered, selects
                                ' EmpireUnfittedUpperSide, and every other code gets
                                ' UnfittedUpperSide.
                                Select Case udtStyle.LStyle
                                    Case 4 ' Gathered
                                        SymbolName = "EmpireUnfittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "UnfittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select


                        End Select
                    ' Any ULength other than 3 reaches this path, including values outside the
                    ' usual range. Darts are always drawn before the side outline, and neither
                    ' WaistFit nor LStyle is consulted here.
                    Case Else
                        Call GetDressBackDartsDrawing()
                        ' Sleeve styles 22 and 23 get the kimono variant of the fitted side
                        ' outline. Every other sleeve code, 0 included, gets FittedUpperSide.
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23
                                SymbolName = "KimonoFittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select

        ' Waist Panel drawing
        ' ***********************

        Select Case udtStyle.ULength
            ' Waist panel for ULength 1. FDarts 11, the center back zipper case, places nothing.
            ' Codes 0 through 10, 12 and 13 all place the same Waistline symbol, so the three
            ' cases that place it give identical output. A code outside 0 to 13 places no waist
            ' symbol.
            Case 1

                Select Case udtStyle.FDarts
                    Case 0 ' Waist Unfitted Flared
                        SymbolName = "Waistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 11 ' Center Back Zipper

                    Case 8, 9, 10, 12, 13 ' CB with Pickup
                        SymbolName = "Waistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1, 2, 3, 4, 5, 6, 7
                        SymbolName = "Waistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' ULength 2 draws an Empire seam and the natural waistline, then an optional midriff
            ' treatment. Example: FDarts 11 with MidriffStyle Pleated places Waistline and
            ' MidriffPleats only. FDarts 5 with MidriffStyle Gathered places EmpireWaist,
            ' Waistline and MidriffGathers in that order.
            Case 2
                ' The center back zipper code 11 suppresses only the Empire seam. The Waistline
                ' below is placed for every FDarts value when ULength is 2.
                If udtStyle.FDarts <> 11 Then
                    SymbolName = "EmpireWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                SymbolName = "Waistline"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Only the texts Gathered, Pleated and Cummerbund add a midriff symbol. Any other
                ' MidriffStyle text leaves the waist panel with just its seam lines.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' ULength 3 places exactly one waist symbol: EmpireBlouson for FDarts 11 and
            ' EmpireWaist for any other code. ULength values other than 1, 2 and 3 place no waist
            ' symbol at all.
            Case 3
                Select Case udtStyle.FDarts
                    Case 11 ' Center Back Zipper
                        SymbolName = "EmpireBlouson"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "EmpireWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
        End Select
        ' ***************************
        ' end waist upper drawing

        Select Case udtStyleText.UStyle

            ' The sundress back neck depends on the back closure code. Code 3 places the
            ' single-button square neck and its extension, code 1 places the zipper square neck
            ' and the zipper extension, and any other code places only the plain back square neck
            ' with no extension.
            Case "Sundress"
                Select Case udtStyle.BClosure
                    Case 3 ' Sundress Square Neck
                        SymbolName = "SundressSngSqNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SngExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1 ' Zipper Back
                        SymbolName = "SundressZipSqNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ZipperExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "SundressBackSqNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select ' end back closure

            ' Each halter closure runs two FNeckline tests in a row. The first chooses between a
            ' collar symbol and a plain back symbol; the second adds the collar seam. Neckline 11
            ' takes the collar but not the seam, while 12, 34 and 35 take both. Example: BClosure
            ' 1 with FNeckline 34 places ZipHalterCollar, HalterCollarSeam and ZipperExtension in
            ' that order.
            Case "Halter"
                Select Case udtStyle.BClosure
                    Case 3 ' Single Button Back
                        Select Case udtStyle.FNeckline
                            Case 11, 12, 34, 35 ' Soft Open V, Strap Halter
                                SymbolName = "SngHalterCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else ' Halter Round Neck
                                SymbolName = "SngHalterBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.FNeckline
                            Case 12, 34, 35 ' Wrap Halter
                                SymbolName = "HalterCollarSeam"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The single-button extension is placed for every neckline in this
                        ' closure, after the collar or back symbol and after any seam.
                        SymbolName = "SngExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1 ' Zipper Back
                        Select Case udtStyle.FNeckline
                            Case 11, 12, 34, 35 ' Soft Open V, Strap Halter
                                SymbolName = "ZipHalterCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else ' Halter Round Neck
                                SymbolName = "ZipHalterBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.FNeckline
                            Case 12, 34, 35 ' Wrap Halter
                                SymbolName = "HalterCollarSeam"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        SymbolName = "ZipperExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Every closure code other than 3 and 1 is treated as an open back. This path
                    ' places a collar or back symbol and possibly the seam, but no extension
                    ' symbol.
                    Case Else ' Open Back
                        Select Case udtStyle.FNeckline
                            Case 11, 12, 34, 35 ' Soft Open V, Strap Halter
                                SymbolName = "BackHalterCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else ' Halter Round Neck
                                SymbolName = "BackHalter"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.FNeckline
                            Case 12, 34, 35 ' Wrap Halter
                                SymbolName = "HalterCollarSeam"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Overalls draw nothing for the back neck here. They are also absent from the
            ' side-outline list at the top, so only the waist panel, pants and sleeve stages can
            ' add to their back view.
            Case "Overalls"

            ' Strapless places its neckline and the pant crotch only when BClosure is 0. Any other
            ' closure code places neither symbol here and does not fall through to
            ' GetNecklineBackDrawing.
            Case "Strapless"
                Select Case udtStyle.BClosure
                    Case 0 ' Open Back
                        SymbolName = "FOpenStrapless"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select

            ' Tie Top works like Strapless. BClosure 0 places the scoop neckline and the pant
            ' crotch; every other closure leaves both out.
            Case "Tie Top"
                Select Case udtStyle.BClosure
                    Case 0 ' Open Back
                        SymbolName = "FOpenScoop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select

            ' Every other upper style hands the back neckline to GetNecklineBackDrawing. This
            ' includes styles from the side-outline list such as Classic or Raglan, as well as
            ' styles that were not in that list.
            Case Else
                Call GetNecklineBackDrawing()

        End Select

        ' Pants are added for every upper style, after the upper-body stages, whatever was chosen
        ' above.
        Call GetJumpsuitPantsBackDrawing()

        ' Display Sleeve Draft
        If udtStyle.SleeveStyle > 0 Then
            ' A SleeveStyle of 0 or below means no sleeve is drawn. Any positive code hands the
            ' sleeve to GetSleeveBackDrawing as the last drawing stage, before the canvas is
            ' shown.
            Call GetSleeveBackDrawing()
        End If

        ' redraw selection so that seleced changes can be seen
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        ' The canvas is shown again only after all symbols are in place and the selection has been
        ' cleared, so the finished drawing appears in one step.
        gsDrawBackCAD.Visible = True
        ' Runs the canvas's zoom-all command once the new drawing is visible, so the view is taken
        ' over the whole set of symbols just placed rather than the previous view.
        gsDrawBackCAD.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' Adds back dart and princess-line symbols in two passes. The first pass picks the dart or
    ''' princess style from BDarts. The second adds waist pleats or torso darts from BWaistPleats,
    ''' NumBTorsoDarts and BeltedBack. The routine neither clears nor shows gsDrawBackCAD, so it
    ''' only adds to whatever drawing is already there.
    ''' </summary>
    Friend Sub PMBGetPeplumBackDartsDrawing()

        ' Fixed True value used as a Case label below. Case bDart matches when the tested field
        ' compares equal to True. The routine never changes it.
        Dim bDart As Boolean = True

        ' BDarts codes 5 to 8 place plain darts. Codes 1 to 4 place princess lines whose variant
        ' depends on BeltedBack. Any other code, such as 0 or 9, places nothing in this first
        ' pass.
        Select Case udtStyle.BDarts

            Case 5

                ' Shoulder darts are skipped entirely for collar styles 19 and 20 and for front
                ' necklines 22 and 23; all four inequality tests must hold. Example: CollarStyle
                ' 19 with BDarts 5 places no shoulder dart, whatever the closure.
                If udtStyle.CollarStyle <> 19 And udtStyle.CollarStyle <> 20 And udtStyle.FNeckline <> 22 And udtStyle.FNeckline <> 23 Then
                    ' Closure code 4 draws only the left shoulder dart. Every other closure draws
                    ' the right dart and then the left.
                    If udtStyle.BClosure = 4 Then

                        SymbolName = "BShoulderDartsL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "BShoulderDartsR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "BShoulderDartsL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If

            ' Codes 6, 7 and 8 each place one dart symbol and, unlike code 5, ignore collar,
            ' neckline and closure.
            Case 6

                SymbolName = "BNeckDarts"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7

                SymbolName = "BArmscyeDarts"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 8

                SymbolName = "BCenterDarts"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Princess styles switch to the Mid variant when the back is belted. With BeltedBack
            ' equal to True, BDarts 1 places MidShoulderPrincess; otherwise it places
            ' ShoulderPrincess.
            Case 1

                Select Case udtStyle.BeltedBack

                    Case bDart

                        SymbolName = "MidShoulderPrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "ShoulderPrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Armscye princess follows the same belted rule: MidArmscyePrincess when BeltedBack
            ' equals True, ArmscyePrincess otherwise.
            Case 2

                Select Case udtStyle.BeltedBack

                    Case bDart

                        SymbolName = "MidArmscyePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "ArmscyePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 3

                Select Case udtStyle.BeltedBack

                    Case bDart

                        SymbolName = "MidBNecklinePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "BNecklinePrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' BDarts 4 adds a panel symbol after the shoulder princess line, again in the Mid form
            ' when the back is belted. The torso-dart calls in the second pass check for code 4
            ' separately and skip it.
            Case 4

                Select Case udtStyle.BeltedBack

                    Case bDart

                        SymbolName = "MidShoulderPrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "MidPrincessPanel"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "ShoulderPrincess"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanel"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select
        '*****************************

        Select Case udtStyle.BWaistPleats

            ' Second pass. When BWaistPleats equals True, the number of torso darts decides what
            ' is added. NumBTorsoDarts values outside 1 to 4 add nothing.
            Case bDart
                Select Case udtStyle.NumBTorsoDarts

                    Case 1

                        ' One torso dart with a belted back places the Empire upper waist pleat
                        ' symbol. Without a belt it calls GetBackTorsoDartsDrawing(True, False),
                        ' unless BDarts is 4.
                        Select Case udtStyle.BeltedBack

                            Case bDart
                                SymbolName = "EmpireUpperWaistPleats1"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                If udtStyle.BDarts <> 4 Then
                                    Call GetBackTorsoDartsDrawing(True, False)
                                End If
                        End Select

                    ' Two to four torso darts ignore BeltedBack and draw through
                    ' GetBackTorsoDartsDrawing, again skipping BDarts 4.
                    Case 2, 3, 4

                        If udtStyle.BDarts <> 4 Then
                            Call GetBackTorsoDartsDrawing(True, False)
                        End If

                End Select

            Case Else
                ' Without waist pleats, the center back zipper code FDarts 11 suppresses every
                ' torso dart and pleat in this pass.
                If udtStyle.FDarts <> 11 Then
                    Select Case udtStyle.NumBTorsoDarts
                        ' A single torso dart is drawn only when BDarts is a plain dart code from
                        ' 5 to 9; princess codes 1 to 4 get nothing from this case. Example:
                        ' BeltedBack True with BDarts 6 places EmpireBodiceDart, while BeltedBack
                        ' False with BDarts 6 calls GetBackTorsoDartsDrawing.
                        Case 1
                            Select Case udtStyle.BeltedBack
                                Case bDart
                                    Select Case udtStyle.BDarts
                                        Case 5, 6, 7, 8, 9
                                            SymbolName = "EmpireBodiceDart"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.BDarts
                                        Case 5, 6, 7, 8, 9
                                            Call GetBackTorsoDartsDrawing(True, False)
                                    End Select

                            End Select

                        ' Two to four torso darts call GetBackTorsoDartsDrawing for every BDarts
                        ' code except 4, whether or not the back is belted.
                        Case 2, 3, 4
                            If udtStyle.BDarts <> 4 Then
                                Call GetBackTorsoDartsDrawing(True, False)
                            End If
                    End Select
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Adds the back hem treatment symbols, chosen from the upper style, the treatment, the hemline
    ''' sweep and the length class. Crop tops use numeric treatment codes and ignore length. Every
    ''' other style maps the treatment text, the sweep code and iLength onto symbol names. Like the
    ''' dart routine, it only adds symbols and does not clear or show the canvas.
    ''' </summary>
    Friend Sub PMBGetHemlineTreatmentBackDrawing()

        Select Case udtStyleText.UStyle
            ' Crop Top and Cropped place one symbol per numeric treatment code. Codes 2 and 3 both
            ' give the flounce, and any code not listed, such as 0, places nothing.
            ' GetDrawingLength is not called on this path.
            Case "Crop Top", "Cropped"

                Select Case udtStyle.HemlineTreatment
                    Case 2, 3 ' Flounce
                        SymbolName = "FlounceCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1 ' Ruffle
                        SymbolName = "RuffleCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 6 ' Godets
                        SymbolName = "GodetCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 7 ' Handkerchief
                        SymbolName = "HandkerchiefCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 9 ' Pleats
                        SymbolName = "PleatsCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 5 ' Points
                        SymbolName = "PointsCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 8 ' Ribbing
                        SymbolName = "RibbingCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4 ' Scallops
                        SymbolName = "ScallopsCropTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Else

                ' The length class is read once here and reused by every nested test below. A
                ' value of 3 selects a Long symbol, 2 a Knee symbol, and any other value the Short
                ' symbol where a Short case exists. Example: a result of 1 with a straight flounce
                ' places StraightFlounceShort.
                iLength = GetDrawingLength()

                ' From here the treatment is matched by its text, unlike the numeric codes on the
                ' crop-top path. Text outside the listed treatments places no hem symbol.
                Select Case udtStyleText.HemlineTreatment

                    Case "Ruffle"

                        ' The gathered ruffle variant applies when either the lower style or the
                        ' peplum style is Gathered. Or evaluates both comparisons. Every other
                        ' ruffle uses the plain variant in the Else branch.
                        If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then ' Gathered Variation
                            ' The gathered variant covers only the straight (1) and flared (2)
                            ' sweeps. A tapered sweep of 3 places no ruffle here, whereas the
                            ' plain variant also handles 3.
                            Select Case udtStyle.HemlineSweep
                                Case 1 ' Straight Hemline
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "StraightGatheredRuffleLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "StraightGatheredRuffleKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "StraightGatheredRuffleShort"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2 ' Flared Hemline
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredGatheredRuffleLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FlaredGatheredRuffleKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FlaredGatheredRuffleShort"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Else ' Pleated Variation

                            ' Plain ruffles cover all three sweeps. A sweep code outside 1 to 3
                            ' places nothing.
                            Select Case udtStyle.HemlineSweep

                                Case 1 ' Straight Hemline
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "StraightRuffleLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "StraightRuffleKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "StraightRuffleShort"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case 2 ' Flared Hemline
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredRuffleLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "FlaredRuffleKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "FlaredRuffleShort"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case 3 ' Tapered Hemline

                                    Select Case iLength
                                        Case 3
                                            SymbolName = "TaperedRuffleLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "TaperedRuffleKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "TaperedRuffleShort"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                            End Select

                        End If

                    ' Flounce, Graduated, Scallops and Points share one pattern. The sweep picks
                    ' the Straight, Flared or Tapered prefix and iLength picks the Long, Knee or
                    ' Short suffix, giving exactly one symbol. Example: sweep 3 with iLength 2
                    ' places TaperedFlounceKnee.
                    Case "Flounce"

                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "StraightFlounceShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 ' Flared Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FlaredFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredFlounceShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3 ' Tapered Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "TaperedFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "TaperedFlounceShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Graduated symbol names end in Back, unlike the other treatments, but follow
                    ' the same sweep and length pattern.
                    Case "Graduated"

                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightGraduatedLongBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightGraduatedKneeBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "StraightGraduatedShortBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 ' Flared Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredGraduatedLongBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FlaredGraduatedKneeBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredGraduatedShortBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3 ' Tapered Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedGraduatedLongBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "TaperedGraduatedKneeBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "TaperedGraduatedShortBack"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select

                    ' Scallops follow the same one-symbol pattern; a sweep outside 1 to 3 places
                    ' nothing.
                    Case "Scallops"

                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightScallopsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightScallopsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "StraightScallopsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 ' Flared Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredScallopsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FlaredScallopsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredScallopsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3 ' Tapered Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedScallopsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "TaperedScallopsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "TaperedScallopsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Points follow the same one-symbol pattern as scallops and flounces.
                    Case "Points"

                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightPointsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightPointsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "StraightPointsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 ' Flared Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredPointsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FlaredPointsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredPointsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3 ' Tapered Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedPointsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "TaperedPointsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "TaperedPointsShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Godets are the most branched treatment. The garment type, then the upper
                    ' length or lower style, then the yoke, sweep and length decide which godet,
                    ' seam and hem symbols are placed. Several paths run two length tests in a
                    ' row: the first places the godet, and the second adds princess or flared seam
                    ' symbols on top of it.
                    Case "Godets"

                        ' Garment type 3 branches first on upper length, type 8 on the lower style
                        ' text, and every other type on the sweep and then the back dart code.
                        Select Case giGarmentType


                            Case 3

                                ' Upper length 4 uses the numeric lower style codes. Every other
                                ' upper length uses the lower style text in the Case Else below.
                                Select Case udtStyle.ULength

                                    Case 4

                                        ' Lower style codes 5 and 17, which the comment names
                                        ' Princess and Yoked, get godets with princess seams.
                                        ' Every other code gets a godet paired with a hem symbol
                                        ' instead.
                                        Select Case udtStyle.LStyle

                                            Case 5, 17 ' Princess or Yoked

                                                Select Case udtStyle.HemlineSweep

                                                    ' Straight sweep. The first length test places the
                                                    ' godet for any length. The second adds princess
                                                    ' seam symbols for knee and long only, so a short
                                                    ' length ends with the godet alone. Example: iLength
                                                    ' 3 places StraightGodetLong, then
                                                    ' PrincessGodetLong, StraightGodetLong and
                                                    ' StraightLong.
                                                    Case 1 ' Straight Hemline 
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    ' Flared sweep. After the godet, knee length adds
                                                    ' FlaredKnee and FlaredPrincessGodetKnee, and long
                                                    ' length adds FlaredKnee, FlaredLong and
                                                    ' FlaredPrincessGodetLong. Short length adds nothing
                                                    ' more.
                                                    Case 2 ' Flared Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    ' Tapered sweep. The godet is followed by a princess
                                                    ' godet for knee or long; no extra hem symbol is
                                                    ' placed on this path.
                                                    Case 3 ' Tapered Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                            ' Other lower style codes pair each godet with the hem
                                            ' symbol of the same sweep and length. Example: flared
                                            ' sweep with iLength 2 places FlaredGodetKnee and then
                                            ' FlaredKneeHem.
                                            Case Else ' Hemline Variation

                                                Select Case udtStyle.HemlineSweep

                                                    Case 1 ' Straight Hemline 
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case 2 ' Flared Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                                        End Select

                                                    Case 3 ' Tapered Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                        End Select

                                    ' For upper lengths other than 4, the lower style text chooses
                                    ' the table. Gored and Yoked have their own tables, and every
                                    ' other text falls to the hem pairing in the last Case Else.
                                    Case Else

                                        Select Case udtStyleText.LStyle

                                            Case "Gored" ' Gored Variation

                                                Select Case udtStyle.HemlineSweep

                                                    Case 1 ' Straight Hemline 
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    ' Gored with a flared sweep places PrincessShort
                                                    ' first for every length, then the flared godet,
                                                    ' then the knee or long flared seam symbols.
                                                    Case 2 ' Flared Hemline
                                                        SymbolName = "PrincessShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case 3 ' Tapered Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                            ' Yoked lower styles branch again on the yoke text. A
                                            ' Straight yoke pairs godets with hem symbols, a Gored
                                            ' yoke adds princess seams, and any other yoke text
                                            ' places nothing.
                                            Case "Yoked"

                                                Select Case udtStyleText.LYoke

                                                    Case "Straight"

                                                        Select Case udtStyle.HemlineSweep

                                                            Case 1 ' Straight Hemline 
                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "StraightGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightLongHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "StraightGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightKneeHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "StraightGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightShortHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                            Case 2 ' Flared Hemline

                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "FlaredGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredLongHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "FlaredGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredKneeHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "FlaredGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredShortHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                            ' Straight yoke with a tapered sweep places only the
                                                            ' godet for long and short lengths, and for knee
                                                            ' also adds TaperedKnee.
                                                            Case 3 ' Tapered Hemline

                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "TaperedGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "TaperedGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "TaperedKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "TaperedGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                        End Select

                                                    ' The Gored yoke table follows the gored layout:
                                                    ' straight godet plus princess seams, flared godet
                                                    ' plus flared seams, and tapered godet with its hem
                                                    ' plus a princess godet. Its flared case has no
                                                    ' PrincessShort, unlike the Gored lower style above.
                                                    Case "Gored"
                                                        Select Case udtStyle.HemlineSweep

                                                            Case 1 ' Straight Hemline 
                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "StraightGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "StraightGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "StraightGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                                Select Case iLength
                                                                    Case 2
                                                                        SymbolName = "PrincessGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                    Case 3
                                                                        SymbolName = "PrincessGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "StraightLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                            Case 2 ' Flared Hemline

                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "FlaredGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "FlaredGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "FlaredGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                                Select Case iLength
                                                                    Case 2
                                                                        SymbolName = "FlaredKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredPrincessGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                    Case 3
                                                                        SymbolName = "FlaredKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "FlaredPrincessGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                            Case 3 ' Tapered Hemline

                                                                Select Case iLength
                                                                    Case 3
                                                                        SymbolName = "TaperedGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "TaperedLongHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 2
                                                                        SymbolName = "TaperedGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "TaperedKneeHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case Else
                                                                        SymbolName = "TaperedGodetShort"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                        SymbolName = "TaperedShortHem"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                                Select Case iLength
                                                                    Case 2
                                                                        SymbolName = "PrincessGodetKnee"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                    Case 3
                                                                        SymbolName = "PrincessGodetLong"
                                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                                End Select

                                                        End Select

                                                End Select

                                            ' Any other lower style text pairs each godet with its
                                            ' hem symbol by sweep and length. This matches the
                                            ' fallback used for upper length 4.
                                            Case Else

                                                Select Case udtStyle.HemlineSweep

                                                    Case 1 ' Straight Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case 2 ' Flared Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case 3 ' Tapered Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                        End Select

                                End Select ' end hemline length

                            ' Garment type 8 skips the upper length test and branches on the lower
                            ' style text directly, using Gored, Yoked and fallback tables shaped
                            ' like those of type 3. The yoked tapered cases differ in which hem
                            ' symbols they add, so each table has to be changed on its own.
                            Case 8

                                Select Case udtStyleText.LStyle

                                    Case "Gored" ' Gored Variation

                                        Select Case udtStyle.HemlineSweep

                                            Case 1 ' Straight Hemline 
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "StraightGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                            Case 2 ' Flared Hemline
                                                SymbolName = "PrincessShort"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "FlaredGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "FlaredGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "FlaredGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "FlaredKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredPrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "FlaredKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredPrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                            Case 3 ' Tapered Hemline

                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "TaperedGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "TaperedGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "TaperedGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 3
                                                        SymbolName = "PrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                        End Select

                                    Case "Yoked"

                                        Select Case udtStyleText.LYoke

                                            Case "Straight"

                                                Select Case udtStyle.HemlineSweep

                                                    Case 1 ' Straight Hemline 
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        End Select
                                                    Case 2 ' Flared Hemline
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select
                                                    ' For type 8, a Straight yoke with a tapered sweep
                                                    ' pairs each godet with its tapered hem for every
                                                    ' length.
                                                    Case 3 ' Tapered Hemline
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                            Case "Gored"
                                                Select Case udtStyle.HemlineSweep

                                                    Case 1 ' Straight Hemline 
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "StraightLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case 2 ' Flared Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    ' Gored yoke with a tapered sweep places only the
                                                    ' godet for long and short, adds TaperedKnee for
                                                    ' knee, and then adds the princess godet for knee or
                                                    ' long.
                                                    Case 3 ' Tapered Hemline

                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "TaperedGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "TaperedGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "TaperedKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "TaperedGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "PrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 3
                                                                SymbolName = "PrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                        End Select

                                    ' The type 8 fallback for any other lower style text pairs
                                    ' each godet with its hem by sweep and length, like the type 3
                                    ' fallback.
                                    Case Else
                                        Select Case udtStyle.HemlineSweep

                                            Case 1 ' Straight Hemline 
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLongHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightKneeHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "StraightGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightShortHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case 2 ' Flared Hemline

                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "FlaredGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredLongHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "FlaredGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredKneeHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "FlaredGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "FlaredShortHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                            Case 3 ' Tapered Hemline

                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "TaperedGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "TaperedLongHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "TaperedGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "TaperedKneeHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "TaperedGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "TaperedShortHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                        End Select

                                End Select

                            ' Every other garment type chooses by sweep and, inside the straight
                            ' and flared sweeps, by the back dart code BDarts.
                            Case Else

                                Select Case udtStyle.HemlineSweep

                                    Case 1 ' Straight Hemline

                                        ' BDarts 1 to 3 and 4 draw princess godets for knee and
                                        ' long only, so a short length with those darts places no
                                        ' godet. Any other BDarts value gets godet plus hem for
                                        ' every length.
                                        Select Case udtStyle.BDarts
                                            Case 1, 2, 3
                                                ' Example: BDarts 2 with iLength 3 places
                                                ' PrincessGodetLong, StraightGodetLong and
                                                ' StraightLong in that order, while iLength 2 places
                                                ' PrincessGodetKnee and StraightGodetKnee.
                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select

                                            ' Princess panel (4) also adds the princess panel godet
                                            ' before the princess godet.
                                            Case 4
                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessPanelGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessPanelGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select

                                            Case Else
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "StraightGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLongHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "StraightGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightKneeHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case Else
                                                        SymbolName = "StraightGodetShort"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightShortHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select

                                        End Select

                                    ' The flared sweep splits on BDarts. Codes 1 and 2 start with
                                    ' PrincessShort and add princess godet symbols; any other code
                                    ' pairs the godet with a flared hem. Inside each branch,
                                    ' WaistFit 1 or 2 uses the flared godet and any other fit uses
                                    ' the straight-side flared godet.
                                    Case 2 ' Flared Hemline

                                        Select Case udtStyle.BDarts
                                            Case 1, 2
                                                SymbolName = "PrincessShort"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                Select Case udtStyle.WaistFit
                                                    Case 1, 2
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "FlaredKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredPrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    ' Fits other than 1 and 2 use the straight-side
                                                    ' flared godet. For knee or long they add only the
                                                    ' flared princess godet, without FlaredKnee or
                                                    ' FlaredLong.
                                                    Case Else
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightSideFlGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightSideFlGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightSideFlGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                        Select Case iLength
                                                            Case 2
                                                                SymbolName = "FlaredPrincessGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "FlaredPrincessGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                            ' Dart codes other than 1 and 2 pair the godet with a
                                            ' flared hem. Example: WaistFit 3 with iLength 2
                                            ' places StraightSideFlGodetKnee and then
                                            ' FlaredKneeHem.
                                            Case Else
                                                Select Case udtStyle.WaistFit
                                                    Case 1, 2
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "FlaredGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "FlaredGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "FlaredGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                    Case Else
                                                        Select Case iLength
                                                            Case 3
                                                                SymbolName = "StraightSideFlGodetLong"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredLongHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case 2
                                                                SymbolName = "StraightSideFlGodetKnee"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredKneeHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                            Case Else
                                                                SymbolName = "StraightSideFlGodetShort"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                                SymbolName = "FlaredShortHem"
                                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                        End Select

                                                End Select

                                        End Select

                                    ' The tapered sweep places the godet and its hem by length
                                    ' first, then runs a second test on BDarts. Example: BDarts 1
                                    ' with iLength 3 places TaperedGodetLong, TaperedLongHem,
                                    ' PrincessGodetLong and StraightLong.
                                    Case 3 ' Tapered Hemline

                                        Select Case iLength
                                            Case 3
                                                SymbolName = "TaperedGodetLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLongHem"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2
                                                SymbolName = "TaperedGodetKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedKneeHemK"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else
                                                SymbolName = "TaperedGodetShort"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedShortHem"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                        ' Only BDarts 1 and 2 add princess symbols here. A short
                                        ' length adds nothing in either branch of this test.
                                        Select Case udtStyle.BDarts
                                            Case 1, 2
                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessGodetKnee"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 3
                                                        SymbolName = "PrincessGodetLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "StraightLong"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                            Case Else
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "TaperedLongHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 2
                                                        SymbolName = "TaperedKneeHem"
                                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                        End Select

                                End Select

                        End Select

                    ' Handkerchief, Ribbing and Pleats each place one symbol named by sweep and
                    ' length, with no extra seam or hem symbol.
                    Case "Handkerchief"
                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightHandLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "StraightHandKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "StraightHandShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 ' Flared Hemline
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredHandLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "FlaredHandKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "FlaredHandShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3 ' Tapered Hemline

                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedHandLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "TaperedHandKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "TaperedHandShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case "Ribbing"
                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                ' Ribbing and Pleats use If chains instead of Select Case but give
                                ' the same mapping: 3 is Long, 2 is Knee and any other value is
                                ' Short.
                                If iLength = 3 Then
                                    SymbolName = "StraightRibbingLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ElseIf iLength = 2 Then
                                    SymbolName = "StraightRibbingKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "StraightRibbingShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 2 ' Flared Hemline

                                If iLength = 3 Then
                                    SymbolName = "FlaredRibbingLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ElseIf iLength = 2 Then
                                    SymbolName = "FlaredRibbingKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredRibbingShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 3 ' Tapered Hemline

                                If iLength = 3 Then
                                    SymbolName = "TaperedRibbingLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ElseIf iLength = 2 Then
                                    SymbolName = "TaperedRibbingKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Else
                                    SymbolName = "TaperedRibbingShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                        End Select

                    ' As with the other single-symbol treatments, a sweep outside 1 to 3 places no
                    ' pleat symbol.
                    Case "Pleats"
                        Select Case udtStyle.HemlineSweep

                            Case 1 ' Straight Hemline

                                If iLength = 3 Then
                                    SymbolName = "StraightPleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "StraightPleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "StraightPleatsShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 2 ' Flared Hemline

                                If iLength = 3 Then
                                    SymbolName = "FlaredPleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "FlaredPleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Else
                                    SymbolName = "FlaredPleatsShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 3 ' Tapered Hemline
                                If iLength = 3 Then
                                    SymbolName = "TaperedPleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ElseIf iLength = 2 Then
                                    SymbolName = "TaperedPleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Else
                                    SymbolName = "TaperedPleatsShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Adds the back waist finish, train, lower side and train trim symbols for a garment with a
    ''' train. The train symbol depends on train style and train hemline; outside garment type 8 it
    ''' also depends on waist fit, sweep text and upper length. Later sections add a
    ''' detachable-train waist and pleat or gather trim on their own tests. Inside this routine the
    ''' name iLength refers to the ByRef parameter, which hides the module field of the same name.
    ''' </summary>
    Friend Sub PMBGetSkirtTrainBackDrawing(ByRef iLength As Integer)

        ' Train Closure
        ' ********************************************
        If giGarmentType = 8 Then
            ' Garment type 8 first draws its waist finish from the LWaist code. Codes not listed
            ' here place no waist symbol.
            Select Case udtStyle.LWaist
                Case 2, 10, 11, 13
                    SymbolName = "ZipperWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Belt loops are added only with the zipper waist codes 2, 10, 11 and 13, and
                    ' only when BeltLoops is True.
                    If udtStyle.BeltLoops = True Then
                        SymbolName = "BeltLoops"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 7
                    SymbolName = "FacingWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Codes 12 and 1 draw the elastic waist together with its gathers.
                Case 12, 1
                    SymbolName = "ElasticWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 14
                    SymbolName = "CurvedWaistband"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            'draw the train
            Select Case udtStyleText.TrainStyle
                ' For type 8 the train does not depend on upper length. Godet always places
                ' TrainGodetLong, and any other train style uses the hemline text. A hemline other
                ' than Straight, Oval or Pointed places no train.
                Case "Godet"
                    SymbolName = "TrainGodetLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    Select Case udtStyleText.TrainHemline
                        Case "Straight"
                            SymbolName = "TrainStraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Oval"
                            SymbolName = "TrainOvalLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Pointed"
                            SymbolName = "TrainPointedLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else
            ' check train style
            Select Case udtStyleText.TrainStyle
                ' Outside type 8, a godet train depends only on upper length: 4 gives the drop
                ' version, 3 the Empire version, and any other value the plain long godet.
                Case "Godet"
                    ' handle the train godet special case
                    Select Case udtStyle.ULength
                        Case 4
                            SymbolName = "DropTrainGodet"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "EmpireTrainGodet"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TrainGodetLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                ' Non-godet trains are chosen by hemline text, then waist fit, then the sweep text
                ' for unfitted waists, and finally upper length. Only WaistFit 1 and 3 are
                ' handled, so a semi-fitted waist 2 places no train symbol. The same happens for a
                ' sweep text other than Straight or Flared.
                Case Else

                    ' non-godet train
                    Select Case udtStyleText.TrainHemline
                        ' determine the hemline type
                        Case "Straight"
                            ' determine fit
                            Select Case udtStyle.WaistFit
                                ' Fitted waist example: ULength 4 gives DropStraightTrain, ULength
                                ' 3 gives EmpireStraightTrain, and ULength 1 gives
                                ' TrainStraightLong.
                                Case 1
                                    ' determine upperlength
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropStraightTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "EmpireStraightTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "TrainStraightLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For an unfitted waist, a straight sweep uses the unfitted drop
                                ' and Empire symbols. A flared sweep uses the fitted drop and
                                ' Empire symbols at lengths 4 and 3.
                                Case 3
                                    ' unfitted
                                    ' determine hemline style
                                    Select Case udtStyleText.HemlineSweep
                                        Case "Straight"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "UnfittedDropStraightTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "UnfittedEmpireStraightTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedStraightTrainStraight"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case "Flared"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "DropStraightTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "EmpireStraightTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedFlaredTrainStraight"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select


                        ' Oval trains use the drop and Empire oval symbols for both fitted and
                        ' unfitted waists. Only the remaining upper lengths get an unfitted
                        ' straight or flared oval symbol.
                        Case "Oval"
                            ' determine fit
                            Select Case udtStyle.WaistFit
                                Case 1
                                    ' determine upperlength
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropOvalTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "EmpireOvalTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "TrainOvalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    ' unfitted
                                    ' determine hemline style
                                    Select Case udtStyleText.HemlineSweep
                                        Case "Straight"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "DropOvalTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "EmpireOvalTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedStraightTrainOval"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case "Flared"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "DropOvalTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "EmpireOvalTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedFlaredTrainOval"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select


                        ' Pointed trains follow the oval layout: drop and Empire pointed symbols
                        ' for lengths 4 and 3 whatever the fit, and a sweep-specific unfitted
                        ' symbol otherwise.
                        Case "Pointed"
                            ' determine fit
                            Select Case udtStyle.WaistFit
                                Case 1
                                    ' determine upper length
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropPointedTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "EmpirePointedTrain"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "TrainPointedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    ' determine hemline style
                                    Select Case udtStyleText.HemlineSweep
                                        Case "Straight"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "DropPointedTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "EmpirePointedTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedStraightTrainPointed"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case "Flared"
                                            ' determine upper length
                                            Select Case udtStyle.ULength
                                                Case 4
                                                    SymbolName = "DropPointedTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "EmpirePointedTrain"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "UnfittedFlaredTrainPointed"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                    End Select
            End Select
        End If

        ' upper waist drawing
        ' ***********************
        ' make sure there is no upper waist
        Select Case giGarmentType
            ' Only garment type 3 with upper length 4 adds the fitted lower side here, and a Gored
            ' lower style also gets DropTrainGathers. Upper length 3 and every other garment type
            ' add nothing.
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyleText.LStyle = "Gored" Then
                            SymbolName = "DropTrainGathers"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                End Select
            Case Else
        End Select

        ' Draw the detachable train
        If udtStyleText.TrainStyle = "Detachable" Then
            ' A detachable train adds a waist symbol only for upper lengths 1 and 2. Fitted waist
            ' 1 places FacingWaist for either sweep, while unfitted waist 3 places
            ' UnfittedWaistline for Straight and StraightFlaredWaistline for Flared. Lengths 3 and
            ' 4 and other fits add nothing.
            Select Case udtStyle.ULength
                Case 1, 2
                    Select Case udtStyleText.HemlineSweep
                        Case "Straight"
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FacingWaist"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedWaistline"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Flared"
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FacingWaist"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightFlaredWaistline"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 3
                Case 4

            End Select
        End If

        ' add the train trim
        Select Case udtStyleText.TrainWaist
            ' Train trim runs for every train style and garment type. Pleated and Gathered each
            ' pick a drop, Empire or default symbol by upper length, and any other TrainWaist text
            ' adds nothing. Example: Gathered with ULength 2 places ElasticGathers.
            Case "Pleated"
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "DropTrainPleats"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireTrainPleats"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrainPleats"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Gathered"
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "DropTrainGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireTrainGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ElasticGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub

End Module
