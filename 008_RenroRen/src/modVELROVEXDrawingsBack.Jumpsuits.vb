' Builds the back view of a jumpsuit on the gsDrawBackCAD canvas by placing named drawing symbols
' through PlaceBackDrawingSymbolBP. The symbols are chosen from the global style records udtStyle
' (numeric codes) and udtStyleText (style names). Every placement goes through the shared
' SymbolName global and the same dpP0 point, so the chosen symbols themselves carry their own
' positions. VELROVEXGetJumpsuitBackDrawing clears the canvas, then places the armhole, the
' upper-style pieces, the upper sides, the waistline and the neckline, then calls
' VELROVEXGetJumpsuitPantsBackDrawing, the yoke and the sleeves, and finally deselects, shows and
' zooms. The pants routine stores the pant length code in the shared iLength, draws the crotch,
' side, leg and trouser-line symbols by lower style, and ends with the hemline drawing.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraBars.Localization.BarLocalizer_ro
Imports System.Data.SqlServerCe
Imports System.Math
Imports PLUSManaged
Imports CADEngineCameo.CadEngine_Interop

Partial Module modVELROVEXDrawingsBack

    ''' <summary>
    ''' Rebuilds the whole jumpsuit back from scratch on each call. For example, UStyle "Classic"
    ''' with FDarts 0, ULength 1 and SleeveStyle 0 places no upper-style symbol, then the back darts
    ''' and FittedUpperSide, then FittedWaistline, then the standard back neckline and the pants.
    ''' </summary>
    Friend Sub VELROVEXGetJumpsuitBackDrawing()

        ' The canvas stays hidden while symbols are added and is shown again only after the last
        ' placement and the deselect.
        gsDrawBackCAD.Visible = False
        ' Clearing first means symbols from a previous style do not pile up under the new ones,
        ' because every later step only adds symbols.
        gsDrawBackCAD.ClearDrawing()

        ' The armhole symbols go down before any upper-style piece, so the style symbols below are
        ' layered on top of them.
        Call VELROVEXGetArmholeStyleBackDrawing()

        ' Chooses upper-style pieces by the style name. Names not listed here, such as "Classic"
        ' or "Halter", place nothing in this block and rely on the upper-side and neckline blocks
        ' further down.
        Select Case udtStyleText.UStyle
            ' Dolman layers two symbols: the Kimono shape first, then the Dolman one.
            Case "Dolman"
                SymbolName = "Kimono"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 9 move - px 0
                SymbolName = "Dolman"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 9 move - px 0

            Case "Kimono"
                SymbolName = "Kimono"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 9 move - px 0

            Case "Overalls"
                SymbolName = "OverallsBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 9 move - px 0

            ' Coveralls and Straight Arm place both unfitted sides here. The pants routine checks
            ' for these same names so that it does not add a FittedLowerSide on top.
            Case "Coveralls"
                SymbolName = "UnfittedUpperSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                SymbolName = "UnfittedLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

            Case "Jumper"
                ' Jumper picks its symbol by collar code: 19 or 20 gives the sleeveless sailor
                ' back, and any other code gives the plain Jumper symbol.
                Select Case udtStyle.CollarStyle
                    Case 19, 20
                        SymbolName = "SleevelessBSailor"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case Else
                        SymbolName = "Jumper"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

            Case "Straight Arm"
                SymbolName = "UnfittedUpperSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                SymbolName = "UnfittedLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

            Case "Strapped"
                SymbolName = "ClassicLowerArm"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                ' StrapStyle 1, 2 and 3 each place WideStraps; 0 or any other code adds no strap
                ' symbol, leaving only the lower arm.
                If udtStyle.StrapStyle = 1 Then
                    SymbolName = "WideStraps"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                ElseIf udtStyle.StrapStyle = 2 Then
                    SymbolName = "WideStraps"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                ElseIf udtStyle.StrapStyle = 3 Then
                    SymbolName = "WideStraps"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End If


            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

            ' Asian and Criss Cross both start from ClassicShoulder; Criss Cross always adds both
            ' arm pieces.
            Case "Asian"
                SymbolName = "ClassicShoulder"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px -16.07262
                ' The empty Then branch means SleeveStyle 27 keeps only the shoulder symbol and
                ' skips both arm symbols.
                If udtStyle.SleeveStyle = 27 Then
                Else
                    SymbolName = "ClassicUpperArm"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    SymbolName = "ClassicLowerArm"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End If

            Case "Victorian"
                SymbolName = "VictorianBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

            Case "Criss Cross"
                SymbolName = "ClassicShoulder"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px -16.07262
                SymbolName = "ClassicUpperArm"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                SymbolName = "ClassicLowerArm"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

        End Select

        ' FDarts 11, marked Empire further down, replaces the fitted upper sides with a blouson
        ' symbol chosen by ULength. ULength 2 and 3 both give EmpireBlouson, and ULength 0 or
        ' above 4 places nothing here.
        If udtStyle.FDarts = 11 Then
            Select Case udtStyle.ULength
                Case 1
                    SymbolName = "Blouson"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Case 2
                    SymbolName = "EmpireBlouson"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Case 3
                    SymbolName = "EmpireBlouson"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Case 4
                    SymbolName = "DropBlouson"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
            End Select
        Else
            ' Only the listed upper styles get an upper side symbol. Overalls, Coveralls, Straight
            ' Arm, Strapped, Victorian and Criss Cross get none from this block.
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Yoked", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Strapless", "Off Shoulder", "Asian", "One Shoulder"
                    ' With ULength 3, the back darts are drawn only when the lower style is
                    ' Classic or Gathered, and the side symbol then depends on WaistFit.
                    If udtStyle.ULength = 3 Then 'Princess
                        Select Case udtStyleText.LStyle
                            Case "Classic", "Gathered"
                                Call VELROVEXGetDressBackDartsDrawing()
                        End Select
                        ' WaistFit 1 tests the lower style by its text name, while WaistFit 2
                        ' tests the numeric udtStyle.LStyle code (4 or 7). Any other WaistFit
                        ' value places no upper side.
                        Select Case udtStyle.WaistFit
                            Case 1
                                Select Case udtStyleText.LStyle
                                    Case "Gathered"
                                        SymbolName = "EmpireFittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                    Case Else
                                        SymbolName = "FittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                End Select

                            Case 2
                                Select Case udtStyle.LStyle
                                    Case 4, 7
                                        SymbolName = "EmpireUnfittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                    Case Else
                                        SymbolName = "UnfittedUpperSide"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                End Select
                        End Select
                    Else
                        ' For every other bodice length the back darts are always drawn. The side
                        ' symbol then depends only on the sleeve code: 22 or 23 gives the
                        ' kimono-fitted variant.
                        Call VELROVEXGetDressBackDartsDrawing()
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23
                                SymbolName = "KimonoFittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case Else
                                SymbolName = "FittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        End Select
                    End If
            End Select
        End If

        ' Places the waistline by bodice length. ULength 0, and any value above 3, draws no
        ' waistline here.
        Select Case udtStyle.ULength
            Case 1  'Fitted
                ' FDarts 0 to 10, 12 and 13 all give the same FittedWaistline. FDarts 11 and any
                ' unlisted code draw none.
                Select Case udtStyle.FDarts
                    Case 0          'None
                        SymbolName = "FittedWaistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 1, 2, 3, 4, 5, 6, 7
                        SymbolName = "FittedWaistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 8, 9, 10, 12, 13
                        SymbolName = "FittedWaistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 11          'Empire
                        ' draws nothing
                End Select
            ' A midriff gets EmpireFittedWaistline unless FDarts is 11, and always gets
            ' FittedWaistline, so a non-Empire midriff places both symbols.
            Case 2  'Midriff
                If udtStyle.FDarts <> 11 Then
                    SymbolName = "EmpireFittedWaistline"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End If
                SymbolName = "FittedWaistline"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                ' The midriff finish is chosen by name. Any other name, or an empty one, adds no
                ' finish symbol.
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
            ' Princess length uses EmpireBlouson for Empire darts and EmpireFittedWaistline for
            ' every other dart code.
            Case 3  'Princess
                Select Case udtStyle.FDarts
                    Case 11         'Empire
                        SymbolName = "EmpireBlouson"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case Else
                        SymbolName = "EmpireFittedWaistline"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select
        End Select

        ' Chooses the neckline by upper style. Halter has its own routine, Overalls and Peasant
        ' draw no neckline at all, Strapless builds its top edge and closure, and every other name
        ' gets the standard back neckline.
        Select Case udtStyleText.UStyle
            Case "Halter"
                Call VELROVEXGetHalterNecklineBackDrawing()
            Case "Overalls", "Peasant"
            Case "Strapless"
                SymbolName = "StraplessBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                ' After the plain and princess strapless edges, the closure is picked by BClosure:
                ' 0 is open, 1 is a zipper and 3 is concealed. A code of 2 or any other value adds
                ' no closure symbol.
                SymbolName = "StraplessBackPrincess"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                'get strapless closure
                Select Case udtStyle.BClosure
                    Case 0  'open
                        SymbolName = "FOpenStrapless"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3  'Concealed
                        SymbolName = "StraplessSngBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 1  'Zipper
                        SymbolName = "StraplessZipBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

                ' Strapless uses the neckline extension drawing in place of the standard back
                ' neckline.
                Call VELROVEXGetNecklineExtensionBackDrawing()
            Case Else

                Call VELROVEXGetNecklineBackDrawing()

        End Select

        ' The pants go in after the neckline and before the yoke and sleeves, so the yoke and
        ' sleeve symbols are always the last placed.
        Call VELROVEXGetJumpsuitPantsBackDrawing()

        If udtStyle.BYoke = True Then
            Call VELROVEXGetYokeBackDrawing()
        End If

        ' A SleeveStyle of 0, or any negative value, skips the sleeve drawing entirely.
        If udtStyle.SleeveStyle > 0 Then
            Call VELROVEXGetSleeveBackDrawing()
        End If

        ' Clears any selection left by the placements. The result goes into the shared bReturnVal
        ' and is not checked here.
        bReturnVal = gsDrawBackCAD.DeSelectAll

        gsDrawBackCAD.Visible = True
        ' Zooming after showing the canvas fits the view to every symbol placed above.
        gsDrawBackCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Draws the pants part of the jumpsuit back. iLength runs 1 to 5, from shorts to full length,
    ''' as the Gathered case comments mark. For example, LStyle "Classic", UStyle "Coveralls",
    ''' PantLenOption 4, PantLegStyle 3 and CrotchCut 2 place BackCrotch, FlaredCapri and
    ''' TrousersCapri, then the hemline.
    ''' </summary>
    Friend Sub VELROVEXGetJumpsuitPantsBackDrawing()

        ' The pant length code is copied into the shared iLength. A value outside 1 to 5 places no
        ' length or trouser-line symbol, but the crotch and side symbols are still drawn.
        iLength = udtStyle.PantLenOption

        ' Branches on the lower-style name. A name other than Culottes, Classic, Princess or
        ' Gathered places no pants symbols and goes straight to the hemline.
        Select Case udtStyleText.LStyle
            ' Culottes always gets the crotch and the fitted lower side, then a culottes symbol
            ' matching the length.
            Case "Culottes"
                SymbolName = "BackCrotch"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                SymbolName = "FittedLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Select Case iLength
                    Case 1
                        SymbolName = "CulottesShorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2
                        SymbolName = "CulottesBermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3
                        SymbolName = "CulottesKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4
                        SymbolName = "CulottesCapri"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 5
                        SymbolName = "Culottes"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

            ' Classic and Princess share the side, crotch, leg and crotch-cut logic. Princess also
            ' gets the princess seam and trouser lines further down.
            Case "Classic", "Princess"
                Select Case udtStyleText.UStyle
                    ' Coveralls and Straight Arm already placed UnfittedLowerSide in
                    ' VELROVEXGetJumpsuitBackDrawing, so these styles get only the crotch and no
                    ' FittedLowerSide.
                    Case "Overalls", "Coveralls", "Straight Arm"
                        SymbolName = "BackCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case Else
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        SymbolName = "BackCrotch"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

                ' Lengths 1 to 3 use a fixed symbol each. Capri (4) and full length (5) depend on
                ' PantLegStyle codes 1 to 5, as the case comments mark, and any other leg code
                ' places no leg symbol.
                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2
                        SymbolName = "Bermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3
                        SymbolName = "Knee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 2          'Princess not gathered at the bottom
                                SymbolName = "TaperedCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 1          'Classic not gathered at bottom
                                SymbolName = "SlimCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 3          'Flared
                                SymbolName = "FlaredCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 5          'BootCut
                                SymbolName = "BootCutCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                            Case 4          'Straight
                                SymbolName = "StraightCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        End Select

                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 2          'Princess not gathered at the bottom
                                SymbolName = "TaperedAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                            Case 1          'Classic not gathered at bottom
                                SymbolName = "SlimAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 3          'Flared
                                SymbolName = "FlaredAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 4          'Straight
                                SymbolName = "StraightAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            Case 5          'BootCut
                                SymbolName = "BootCutAnkle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        End Select

                End Select

                ' CrotchCut 2 adds the trouser line matching the length. At full length, leg codes
                ' 2 and 4 share the plain Trousers symbol.
                If udtStyle.CrotchCut = 2 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                            End Select
                    End Select
                End If

                ' This checks the bodice length, not the pant length. Only ULength 0 with BDarts 5
                ' to 8 adds the princess seam and trouser lines here; VELROVEXGetJumpsuitBackDrawing draws
                ' no waistline for ULength 0.
                If udtStyle.ULength = 0 Then
                    'if low bdarts then Princess line left included under hips
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                            ' The waist version: the designer has no side seam drop for the hip
                            ' hugger one.
                            SymbolName = "PrincessWaist"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                            ' Uses the same length-to-symbol mapping as the CrotchCut block above
                            ' and the Princess block below, so a change to one mapping must be
                            ' made in all three to keep them matching.
                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0

                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4
                                            SymbolName = "Trousers"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 1
                                            SymbolName = "TrouserSlim"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 3
                                            SymbolName = "TrouserFlared"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                        Case 5
                                            SymbolName = "TrouserBootCut"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                                    End Select

                            End Select
                    End Select
                End If

                ' Every Princess lower style gets the princess waist and its trouser line,
                ' whatever the CrotchCut and ULength values are. The existing comments mark these
                ' placements with scale 6.
                If udtStyleText.LStyle = "Princess" Then
                    SymbolName = "PrincessWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 6 move - px 0
                            End Select
                    End Select

                End If

            ' Gathered places the crotch and a peg-top leg but no side symbol. For example,
            ' iLength 3 places BackCrotch and then EmpirePegTopKnee.
            Case "Gathered"
                SymbolName = "BackCrotch"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                Select Case iLength
                    Case 1 'Shorts
                        SymbolName = "EmpirePegTopShorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 2 'Bermuda
                        SymbolName = "EmpirePegTopBermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 3 'Knee
                        SymbolName = "EmpirePegTopKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 4 'Capri
                        SymbolName = "EmpirePegTopCapri"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                    Case 5 'Gathered Leg Pant
                        SymbolName = "EmpirePegTop"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0) 'scale - 0 move - px 0
                End Select

        End Select

        ' The hemline is drawn for every lower style, including names that placed no other pants
        ' symbol.
        Call VELROVEXGetPantsBackHemlineDrawing()

        'DeSelect All for Jumpsuit before calling Jumpsuit Global Notes
        bReturnVal = gsDrawBackCAD.DeSelectAll

    End Sub

End Module
