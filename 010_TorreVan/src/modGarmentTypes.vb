''' <summary>
''' Sends the current pattern piece to the drafting routines that match its garment type and piece
''' name. It reads the shared state udtStyle.iGarmentType, udtPatterns.PieceTypes,
''' udtPatterns.NumPieces, the per-piece dart arrays, and giPieceCounter, which the caller must set
''' to the piece being drafted before calling GetGarmentType. Almost every branch ends by calling a
''' pair of routines, the "Client" routine first and then its plain-named partner. Front bodices,
''' kimono and raglan fronts, back bodices and applied pockets go through the helper subs below,
''' which choose the pair by garment family or by which dart amount is set.
''' </summary>
Module modGarmentTypes
    ''' <summary>
    ''' Dispatch runs in two independent stages that both run for every call. The first stage
    ''' handles body pieces and depends on the garment type. The second handles sleeves, collars,
    ''' hoods, pockets, waistbands and straps for any garment type. No piece name appears in both
    ''' stages, so a shown name is drafted at most once. A name matching no Case is skipped
    ''' silently, because neither stage has a Case Else.
    ''' </summary>
    Friend Sub GetGarmentType()

        Select Case udtStyle.iGarmentType

            ' These garment types share one table of body piece names, and facings and yokes are
            ' drafted by the same routine as the main piece on their side.
            Case 1, 2, 3, 4, 5, 6, 7, 10
                Rem SHEATH, SHIRT, COAT, LAB COAT
                Rem WAIST YOKES
                Select Case udtPatterns.PieceTypes(giPieceCounter)

                    Case "Front",
                         "Side Front",
                         "Front Neck Facing",
                         "Front Arm Facing",
                         "Yoke Front",
                         "Side Panel"
                        ' The front routine is picked from the dart settings, so it goes through a
                        ' helper rather than a fixed Client pair.
                        DartedGarmentFront()

                    Case "Back",
                         "Side Back",
                         "Back Arm Facing",
                         "Back Neck Facing",
                         "Yoke Back"
                        DartedGarmentBack()

                    Case "Kimono Front",
                         "Kimono Side Front"
                        KimonoFront()

                    Case "Kimono Back",
                         "Kimono Side Back"
                        ' For kimono and raglan backs, the Client routine is called before the
                        ' main routine, the same order used throughout this module.
                        KimonoBackClient()
                        KimonoBack()

                    Case "Raglan Front",
                         "Raglan Side Panel",
                         "Raglan Side Front"
                        RaglanFront()

                    Case "Raglan Back",
                         "Raglan Side Back"
                        RaglanBackClient()
                        RaglanBack()

                    Case "Skirt Front",
                         "Skirt Side Front",
                         "Peplum Front"

                        ' Only fronts check the piece count. A "Skirt Front" with NumPieces = 1
                        ' goes to OnePieceSkirtClient and OnePieceSkirt, while NumPieces = 2 goes
                        ' to SkirtFrontClient and SkirtFront. Backs below always use the back
                        ' routines.
                        If udtPatterns.NumPieces = 1 Then
                            OnePieceSkirtClient()
                            OnePieceSkirt()
                        Else
                            SkirtFrontClient()
                            SkirtFront()
                        End If

                    Case "Skirt Back",
                         "Skirt Side Back",
                         "Peplum Back"
                        SkirtBackClient()
                        SkirtBack()

                    Case "Pant Front",
                         "Pant Side Front"
                        PantsFrontClient()
                        PantsFront()

                    Case "Pant Back",
                         "Pant Side Back"
                        PantsBackClient()
                        PantsBack()

                End Select


            ' In this garment type the generic names "Front" and "Back" mean skirt pieces, and
            ' waist facings are drafted with them.
            Case 8
                Rem SKIRT
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Front",
                         "Side Front",
                         "Front Waist Facing"
                        ' This is the same one-piece test as the skirt fronts above.
                        If udtPatterns.NumPieces = 1 Then
                            OnePieceSkirtClient()
                            OnePieceSkirt()
                        Else
                            SkirtFrontClient()
                            SkirtFront()
                        End If

                    Case "Back",
                         "Side Back",
                         "Back Waist Facing"
                        SkirtBackClient()
                        SkirtBack()

                End Select


            ' Here the same generic names mean pant pieces, and there is no piece-count test.
            Case 9
                Rem PANTS
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Front",
                         "Side Front",
                         "Front Waist Facing"
                        PantsFrontClient()
                        PantsFront()

                    Case "Back",
                         "Side Back",
                         "Back Waist Facing"
                        PantsBackClient()
                        PantsBack()
                End Select

            ' Leotard yokes are drafted by the same routine as the main front or back.
            Case 11
                Rem LEOTARD
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Front",
                         "Side Front",
                         "Yoke Front"
                        LeotardFrontClient()
                        LeotardFront()

                    Case "Back",
                         "Side Back",
                         "Yoke Back"
                        LeotardBackClient()
                        LeotardBack()
                End Select

            Case 12
                Rem BRA
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Front"

                    Case "Side Front"

                    Case "Back"

                    Case "Side Back"

                    Case "Side Panel"

                    Case "Upper Cup"

                    Case "Lower Cup"

                    Case "Upper Cup Right"


                    Case "Upper Cup Left"

                    Case "Lower Cup Right"

                    Case "Lower Cup Left"

                    Case "Center Piece"

                    Case "Band"


                    Case "Strap"


                End Select

        End Select

        ' This stage runs after the garment-type stage whatever the garment type was, so a sleeve
        ' or waistband named here is drafted the same way for every garment type.
        Select Case udtPatterns.PieceTypes(giPieceCounter)

            Case "One Piece Sleeve",
                 "Placket",
                 "Cuff"

                Call OnePieceSleevesClient()
                OnePieceSleeves()

            Case "Two Piece Sleeve"
                TwoPieceSleevesClient()
                TwoPieceSleeves()
            Case "Raglan Sleeve"
                RaglanSleeveClient()
                RaglanSleeve()

            Case "Straight Collar"
                StraightCollarClient()
                StraightCollar()

            Case "Flat Collar"
                FlatCollarClient()
                FlatCollar()

            Case "Hood"
                HoodClient()
                Hood()

            ' Both pocket names go through one helper, because the garment type can override which
            ' pocket style is used.
            Case "Upper Applied Pocket", "Lower Applied Pocket"
                AppliedPocketStyles()

            Case "Upper Inset Pocket",
                 "Under Inset Pocket"
                InsetPocketClient()
                InsetPocket()

            Case "Waistband"
                WaistbandClient()
                Waistband()

            Case "Shoulder Strap"
                ShoulderStrapClient()
                ShoulderStrap()

        End Select

    End Sub
    ''' <summary>
    ''' Dart settings are checked in a fixed priority order: center, neck, shoulder, armscye, side,
    ''' then waist as the fallback. Only the first one greater than zero is drafted. For example,
    ''' CenterDart 0, NeckDart 0, ShoulderDart 1.5 and ArmscyeDart 2 select the shoulder routines,
    ''' and all zero selects the waist routines.
    ''' </summary>
    Friend Sub DartedGarmentFront()

        Select Case udtStyle.iGarmentType
            Case 1, 2, 3, 4, 5
                If udtPatterns.CenterDart(giPieceCounter) > 0 Then
                    SheathCenterDartsClient()
                    SheathCenterDarts()
                ElseIf udtPatterns.NeckDart(giPieceCounter) > 0 Then
                    SheathNeckDartsClient()
                    SheathNeckDarts()
                ElseIf udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
                    SheathShoulderDartsClient()
                    SheathShoulderDarts()
                ElseIf udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
                    SheathArmscyeDartsClient()
                    SheathArmscyeDarts()
                ElseIf udtPatterns.SideDart(giPieceCounter) > 0 Then
                    SheathSideWaistDartsClient()
                    SheathSideWaistDarts()
                Else
                    SheathWaistDartsClient()
                    SheathWaistDarts()
                End If

            ' These types use the Coverall routines, with the same dart priority as the sheath
            ' branch. Any other garment type matches neither Case, and nothing is drafted.
            Case 6, 7, 10
                If udtPatterns.CenterDart(giPieceCounter) > 0 Then
                    CoverallCenterDartsClient()
                    CoverallCenterDarts()
                ElseIf udtPatterns.NeckDart(giPieceCounter) > 0 Then
                    CoverallNeckDartsClient()
                    CoverallNeckDarts()
                ElseIf udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
                    CoverallShoulderDartsClient()
                    CoverallShoulderDarts()
                ElseIf udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
                    CoverallArmscyeDartsClient()
                    CoverallArmscyeDarts()
                ElseIf udtPatterns.SideDart(giPieceCounter) > 0 Then
                    CoverallSideWaistDartsClient()
                    CoverallSideWaistDarts()
                Else
                    CoverallWaistDartsClient()
                    CoverallWaistDarts()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Backs are split only by garment family, and no dart amount is consulted.
    ''' </summary>
    Friend Sub DartedGarmentBack()

        Select Case udtStyle.iGarmentType
            Case 6, 7, 10
                CoverallBackClient()
                CoverallBack()

            Case 1, 2, 3, 4, 5
                SheathBackClient()
                SheathBack()

        End Select

    End Sub

    ''' <summary>
    ''' Raglan fronts check only the center and side darts, with waist as the fallback. Neck,
    ''' shoulder and armscye amounts are ignored here, and there is no split by garment family.
    ''' </summary>
    Friend Sub RaglanFront()

        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RaglanCenterDartsClient()
            RaglanCenterDarts()
        ElseIf udtPatterns.SideDart(giPieceCounter) > 0 Then
            RaglanSideDartsClient()
            RaglanSideDarts()
        Else
            RaglanWaistDartsClient()
            RaglanWaistDarts()
        End If

    End Sub
    ''' <summary>
    ''' Kimono fronts use center, then neck, then shoulder, with waist as the fallback. Armscye and
    ''' side dart amounts are not consulted.
    ''' </summary>
    Friend Sub KimonoFront()

        If udtPatterns.CenterDart(giPieceCounter) > 0 Then

            KimonoCenterDartsClient()
            KimonoCenterDarts()

        ElseIf udtPatterns.NeckDart(giPieceCounter) > 0 Then

            KimonoNeckDartsClient()
            KimonoNeckDarts()

        ElseIf udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            KimonoShoulderDartsClient()
            KimonoShoulderDarts()
        Else
            KimonoWaistDartsClient()
            KimonoWaistDarts()
        End If

    End Sub
    ''' <summary>
    ''' Garment types 8 and 9 always get the lower pocket style, even for an "Upper Applied Pocket"
    ''' piece. Other types choose the style from the piece name.
    ''' </summary>
    Friend Sub AppliedPocketStyles()

        If (udtStyle.iGarmentType = 8 Or
            udtStyle.iGarmentType = 9) Then

            LowerPocketStyleClient()
            LowerPocketStyle()

        Else
            ' This Select relies on the caller having routed only the two applied pocket names
            ' here, so any other name would draft nothing.
            Select Case udtPatterns.PieceTypes(giPieceCounter)
                Case "Upper Applied Pocket"
                    UpperPocketStyleClient()
                    UpperPocketStyle()

                Case "Lower Applied Pocket"
                    LowerPocketStyleClient()
                    LowerPocketStyle()

            End Select
        End If

    End Sub
End Module
