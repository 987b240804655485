' Builds the back-view sketch of a dress on the gsDrawBackCAD surface, which is hidden and cleared
' first and shown again only once every piece is in place. Pieces are added in a fixed order:
' armhole, upper-body style, bodice shaping (darts and side seams), waistline, neckline, skirt
' with hem or train, then optional box pleat, yoke, sleeve and hemline treatment. Most pieces are
' named symbols chosen from the numeric codes in udtStyle and the text labels in udtStyleText, and
' each is inserted at the same point dpP0 so they share one origin. Darts, necklines, skirts and
' the optional features come from separate helper drawing routines.
Partial Module modDrawingsBack

    Friend Sub GetDressBackDrawing()
        ' The length is read once, before any drawing starts, and is passed later to
        ' GetSkirtTrainBackDrawing when a train replaces the hem shape.
        iLength = GetDrawingLength()
        ' The surface stays hidden and starts empty, so each call rebuilds the whole sketch rather
        ' than adding to a previous one; it is shown again at the end.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        ' The armhole drawing is placed before any style-specific symbol.
        GetArmholeStyleBackDrawing()

        ' First stage: upper-body symbols chosen by the style label. A label not listed here, such
        ' as "Classic", places nothing in this stage.
        Select Case udtStyleText.UStyle
            Case "Jumper"
                ' Collar codes 19 and 20 swap the plain jumper for the sailor variant. For
                ' example, CollarStyle 19 places "SleevelessBSailor", while CollarStyle 5 places
                ' "Jumper".
                Select Case udtStyle.CollarStyle
                    Case 19, 20
                        SymbolName = "SleevelessBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Bib Top"
                SymbolName = "FittedBibTop"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' A dolman is built from two symbols: the kimono base first, then the dolman overlay.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' The lower-arm symbol is always placed for this style, and "WideStraps" is added only
            ' for StrapStyle 1, 2 or 3. Any other strap code leaves just the lower arm.
            Case "Strapped"
                SymbolName = "ClassicLowerArm"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.StrapStyle
                    Case 1
                        SymbolName = "WideStraps"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2, 3
                        SymbolName = "WideStraps"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' When SleeveStyle is 27, the left arm pieces are left out and only the back
                ' symbol remains.
                If udtStyle.SleeveStyle <> 27 Then
                    SymbolName = "ClassicUpperArmL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "ClassicLowerArmL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Wrap Dress"
                SymbolName = "WrapDressBackBelt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Asian"
                SymbolName = "ClassicShoulder"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                If udtStyle.SleeveStyle <> 27 Then
                    SymbolName = "ClassicUpperArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "ClassicLowerArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Victorian"
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' A back closure of 3 selects the "Sng" Victorian back. Every other closure code,
                ' including 0, selects the zip version.
                Select Case udtStyle.BClosure
                    Case 3
                        SymbolName = "SngVictorianDressBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ZipVictorianDressBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Criss Cross"
                SymbolName = "ClassicShoulder"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ClassicUpperArm"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ClassicLowerArm"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select
        ' Second stage: bodice shaping. FDarts 11 takes the blouson path, keyed by the upper
        ' length. Otherwise, upper length 3 gets empire upper-side symbols, and every other length
        ' gets the natural upper-side symbols.
        If udtStyle.FDarts = 11 Then
            Select Case udtStyle.ULength
                Case 1
                    SymbolName = "Blouson"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "EmpireBlouson"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' At upper length 3, LStyle 4 gives "EmpireUpperBlouson" and any other LStyle
                    ' gives "EmpireBlouson". For example, ULength 3 with LStyle 2 places
                    ' "EmpireBlouson".
                    Select Case udtStyle.LStyle
                        Case 4
                            SymbolName = "EmpireUpperBlouson"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "EmpireBlouson"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 4
                    SymbolName = "DropBlouson"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf udtStyle.ULength = 3 Then
            ' At empire length, back darts are drawn only for the listed style labels. Other
            ' labels get the upper side without darts.
            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Tie Top", "Yoked", "Off Shoulder", "One Shoulder"
                    GetDressBackDartsDrawing()

            End Select

            ' WaistFit 1 is fitted and 2 is unfitted; any other value places no upper side. A
            ' nonzero TrainStyle forces the empire symbol even for the listed LStyle codes. For
            ' example, LStyle 3 with TrainStyle 0 gives "FittedUpperSide", but with TrainStyle 1
            ' it gives "EmpireFittedUpperSide".
            Select Case udtStyle.WaistFit
                Case 1
                    Select Case udtStyle.LStyle
                        Case 1, 3, 5, 6, 11, 15, 16, 17, 18, 20, 23
                            If udtStyle.TrainStyle <> 0 Then
                                SymbolName = "EmpireFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case Else
                            SymbolName = "EmpireFittedUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    ' For unfitted bodices, LStyle 4 or 7 always gets the empire side. Other skirt
                    ' codes get it only when a train is set.
                    Select Case udtStyle.LStyle
                        Case 4, 7
                            SymbolName = "EmpireUnfittedUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            If udtStyle.TrainStyle <> 0 Then
                                SymbolName = "EmpireUnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
            End Select

        Else
            ' "Bib Top" and "Victorian" get neither darts nor an upper side here, because the
            ' first stage already placed their own bodice symbols ("FittedBibTop", and
            ' "FittedUpperSide" plus a Victorian back).
            Select Case udtStyleText.UStyle
                Case "Bib Top", "Victorian"

                Case Else
                    GetDressBackDartsDrawing()

                    ' Sleeve codes 22 and 23 use the kimono upper-side symbols in place of the
                    ' classic ones.
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "KimonoFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoUnFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If

        ' Third stage: the waistline, chosen by upper length. For blouson bodices (FDarts 11), the
        ' darts skipped by the second stage are drawn here for lengths 1 and 2.
        Select Case udtStyle.ULength
            Case 1
                If udtStyle.FDarts = 11 Then
                    GetDressBackDartsDrawing()
                End If
                If udtStyle.FDarts <> 11 Then
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 2
                If udtStyle.FDarts = 11 Then
                    GetDressBackDartsDrawing()
                Else
                    ' Only the three listed midriff labels add a symbol. Any other text adds
                    ' nothing.
                    Select Case udtStyleText.MidriffStyle
                        Case "Gathered"
                            SymbolName = "MidriffGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Pleated"
                            SymbolName = "MidriffPleats"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Cummerbund"
                            SymbolName = "MidriffCummerbund"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If
                If udtStyle.FDarts <> 11 Then
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "EmpireFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' This block runs for every FDarts value. As a result, a blouson bodice still gets
                ' the natural waistline, and a non-blouson fitted bodice gets "FittedWaistline" in
                ' addition to "EmpireFittedWaistline".
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 3
                ' FDarts 1 to 7 and every other code except 11 place the same symbols. BWaistStyle
                ' picks straight (1), pointed up (2) or pointed down (3), and WaistFit picks
                ' fitted or unfitted. For example, BWaistStyle 3 with WaistFit 2 gives
                ' "EmpireUnfittedPointedDown".
                Select Case udtStyle.FDarts
                    Case 1 To 7
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpireFittedWaistline"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedWaistline"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedUp"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedUp"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedDown"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedDown"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select
                    ' A blouson at empire length draws its darts only when there is no train. No
                    ' waistline symbol is placed for it.
                    Case 11
                        If udtStyle.TrainStyle = 0 Then
                            GetDressBackDartsDrawing()
                        End If

                    Case Else
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpireFittedWaistline"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedWaistline"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedUp"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedUp"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3

                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "EmpirePointedDown"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "EmpireUnfittedPointedDown"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select

            ' For a drop waist, blouson bodices add nothing here, so their only waist-related
            ' piece is the "DropBlouson" placed in the second stage.
            Case 4
                If udtStyle.FDarts <> 11 Then
                    Select Case udtStyle.BWaistStyle
                        Case 1
                            SymbolName = "StraightShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "DropPointedUp"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "DropPointedDown"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
        End Select

        ' Fourth stage: the neckline. Strapless dresses place back and princess symbols, then a
        ' closure (1 zip, 3 "Sng", any other code none), then "FOpenStrapless" only when
        ' TrainStyle is exactly 1, and finally the neckline extension.
        Select Case udtStyleText.UStyle
            Case "Strapless"
                SymbolName = "StraplessBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "StraplessBackPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.BClosure
                    Case 1
                        SymbolName = "StraplessZipBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraplessSngBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                If udtStyle.TrainStyle = 1 Then
                    SymbolName = "FOpenStrapless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                GetNecklineExtensionBackDrawing()

            Case "Halter"
                GetHalterNecklineBackDrawing()
            ' Peasant and one-shoulder styles draw no back neckline at all in this routine.
            Case "Peasant", "One Shoulder"
            Case "Victorian"
                GetNecklineExtensionBackDrawing()
            Case Else
                GetNecklineBackDrawing()

        End Select

        ' Fifth stage: the skirt. Upper lengths 1 and 2 get the waist-length skirt. Lengths 3 and
        ' 4 get the full skirt only without a train. When TrainStyle is above 0, the train drawing
        ' takes the place of the hem shape. Any other length draws no skirt.
        Select Case udtStyle.ULength
            Case 1, 2
                GetDressWaistLengthSkirtBackDrawing()

            Case 4
                If udtStyle.TrainStyle = 0 Then
                    GetDressSkirtBackDrawing()
                End If
                ' At drop-waist length, only these three skirt labels get a hem shape or train.
                ' "Pleated" and "Yoked" get neither here.
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gored", "Wrap"
                        If udtStyle.TrainStyle > 0 Then
                            GetSkirtTrainBackDrawing(iLength)
                        Else
                            GetHemShapeBackDrawing()
                        End If
                End Select

            Case 3
                If udtStyle.TrainStyle = 0 Then
                    GetDressSkirtBackDrawing()
                End If
                Select Case udtStyleText.LStyle
                    Case "Classic", "Pleated", "Gored", "Wrap"
                        If udtStyle.TrainStyle > 0 Then
                            GetSkirtTrainBackDrawing(iLength)
                        Else
                            GetHemShapeBackDrawing()
                        End If
                    Case "Yoked"
                        ' Yoked skirts get a hem or train only for LYoke 1 or 3.
                        Select Case udtStyle.LYoke
                            Case 1, 3
                                If udtStyle.TrainStyle > 0 Then
                                    GetSkirtTrainBackDrawing(iLength)
                                Else
                                    GetHemShapeBackDrawing()
                                End If
                        End Select
                End Select

        End Select
        ' The optional features are added last, on top of everything above, and each flag is
        ' tested on its own.
        If udtStyle.CbBoxPleat = True Then
            GetBackBoxPleatDrawing()
        End If

        If udtStyle.BYoke = True Then
            GetYokeBackDrawing()
        End If

        ' A SleeveStyle of 0 means no sleeve drawing. Only positive codes call the sleeve routine.
        If udtStyle.SleeveStyle > 0 Then
            GetSleeveBackDrawing()
        End If

        If udtStyle.HemlineTreatment > 0 Then
            GetHemlineTreatmentBackDrawing()
        End If

        ' Selection is cleared before the surface is shown. The view is then zoomed after it
        ' becomes visible, so the zoom fits the finished drawing.
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True

        gsDrawBackCAD.ZoomAllTool()

    End Sub
End Module
