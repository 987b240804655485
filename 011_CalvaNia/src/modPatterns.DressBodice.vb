' Builds the full set of bodice pieces for the current style on the shared CAD drawing. It hides
' and clears gActiveCAD, then reads the global records udtStyleText and udtStyle and walks nested
' Select Case blocks keyed on style name, length code, neckline, yoke and front and back dart
' codes. Each path calls one front routine and, for many styles, one back routine from the rest of
' modPatterns. It then calls StraightStraps, CenterBackGusset or GetSloperArmDrop when neckline,
' sleeve, closure or global flags ask for them, and shows the drawing again in some modes. Several
' branches write to udtStyle or udtStyleText around those calls, so the order of assignments and
' calls matters.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports CADEngCameoNET

Partial Module modPatterns


    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from udtStyleText.UStyle, the
    ''' udtStyle codes and udtGlobal, and all output goes through the piece routines it calls and
    ''' the fields it writes back into udtStyle and udtStyleText. Any style name not listed below
    ''' reaches only the neckline, closure and sloper checks at the end.
    ''' </summary>
    Friend Sub DrawDressBodice()
        ' b_rags is set to True and never changed in this sub, so each FYoke = b_rags or BYoke =
        ' b_rags comparison is a test for True.
        Dim b_rags As Boolean

        b_rags = True

        ' Both body-side globals are reset to 0 before any piece routine is called, so each draw
        ' starts from zero for them rather than from a value left by an earlier call.
        giFBodySide = 0
        giBBodySide = 0

        ' The drawing is hidden and emptied before any piece is added, so pieces from a previously
        ' drawn style do not remain under the new ones. It is made visible again only by the mode
        ' check at the end.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' A length code of 0 is written back as 1, so an unset length follows the Dress (1)
        ' branches. For example, a Classic style with ULength 0 takes the Case 1 path below, and
        ' the stored value stays 1 after this sub returns.
        If udtStyle.ULength = 0 Then udtStyle.ULength = 1
        ' The top-level split is on the style name as text. Within each style, ULength 4 usually
        ' selects the Sheath-named routines and the other lengths the Dress-named ones, though
        ' some styles list lengths explicitly.
        Select Case udtStyleText.UStyle
            ' These four style names share one decision tree, so a change here affects all of
            ' them. Only ULength 1 to 4 is handled inside it.
            Case "Classic", "Tee Shirt", "Sleeveless", "Princess"

                ' ULength picks the family of routines: 1 Dress, 2 peplum, 3 Tunic and 4 Sheath,
                ' as the case labels mark.
                Select Case udtStyle.ULength
                    Case 1 'Dress
                        ' In every length of this group, FNeckline 20 or 21 sends the front to a
                        ' cowl routine instead of the dart-coded front table.
                        Select Case udtStyle.FNeckline
                            Case 21, 20
                                DressCowlFront()
                                ' With both dart codes 0 the back is DressBack with no further
                                ' checks. For example, FDarts 0 and BDarts 0 gives DressCowlFront
                                ' then DressBack, while FDarts 11 and BDarts 0 falls through to
                                ' the BDarts table below and gives DressGathersBack.
                                If udtStyle.FDarts = 0 And udtStyle.BDarts = 0 Then
                                    DressBack()
                                Else
                                    If udtStyle.FDarts = 10 Then
                                        '"Front darts selected as single dart and no back dart"
                                    Else
                                        ' The back is chosen by BDarts. For 0 to 4 or 9 it also
                                        ' depends on the front code, where FDarts 11 pairs with
                                        ' DressGathersBack. Codes 5 to 8 each map to one
                                        ' princess-style back whatever FDarts is.
                                        Select Case udtStyle.BDarts
                                            Case 0, 1, 2, 3, 4, 9
                                                Select Case udtStyle.FDarts
                                                    Case 11
                                                        DressGathersBack()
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
                                    End If
                                End If
                            Case Else
                                ' For non-cowl necklines the front routine is taken from FDarts.
                                ' Codes without their own case, such as 16, fall to DressFront,
                                ' the same routine used for 1, 2 and 4 to 7.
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
                                    Case 13
                                        DressPrincessPanelFront()
                                    ' FDarts 10 draws DressPanelStyleFront, and the check just
                                    ' below then skips the whole back selection. For FDarts 10
                                    ' this path produces only a front piece.
                                    Case 10
                                        DressPanelStyleFront()
                                    Case 11
                                        DressGathersFront()
                                    Case 14
                                        BodiceAsymmetricDartsFront()
                                    Case 15
                                        BodiceIntersectingDartsFront()
                                    Case 17
                                        DressXDartFront()
                                    Case Else
                                        DressFront()
                                End Select
                                If udtStyle.FDarts = 10 Then
                                    '"Front darts selected as single dart and no back dart"
                                Else

                                    ' For BDarts 0 through 4 or 9 the back follows the front:
                                    ' FDarts 11 gets DressGathersBack, and any other front code
                                    ' gets DressBack. For example, FDarts 3 with BDarts 2 gives
                                    ' DressWaistFront then DressBack.
                                    Select Case udtStyle.BDarts
                                        Case 0
                                            Select Case udtStyle.FDarts
                                                Case 11
                                                    DressGathersBack()
                                                Case Else
                                                    DressBack()
                                            End Select
                                        Case 1, 2, 3, 4, 9
                                            Select Case udtStyle.FDarts
                                                Case 11
                                                    DressGathersBack()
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
                                End If

                        End Select

                    ' The peplum routines run while PeplumStyle is empty and both belted flags are
                    ' True. These fields are overwritten after the back is drawn, so the order of
                    ' these assignments relative to the calls below must be kept.
                    Case 2 'peplum
                        udtStyleText.PeplumStyle = ""
                        udtStyle.BeltedFront = True
                        udtStyle.BeltedBack = True
                        Select Case udtStyle.FNeckline
                            Case 21, 20
                                PeplumCowlFront()
                            Case Else
                                ' Peplum has its own front table. FDarts 1, 2 and 3 and any
                                ' unlisted code fall to PeplumFront, and FDarts 10 here draws
                                ' PeplumFront with a back still drawn, unlike the Dress branch.
                                Select Case udtStyle.FDarts
                                    Case 0
                                        PeplumNoDartsFront()
                                    Case 4, 5, 6, 7
                                        PeplumFrontDarts()
                                    Case 8
                                        PeplumShoulderPrincessFront()
                                    Case 9
                                        PeplumArmscyePrincessFront()
                                    Case 12
                                        PeplumNecklinePrincessFront()
                                    Case 11
                                        PeplumGathersFront()
                                    Case 13
                                        PeplumPrincessPanelFront()
                                    Case Else
                                        PeplumFront()
                                End Select
                        End Select

                        ' The peplum back is drawn for every BDarts value, cowl or not. BDarts 0
                        ' gives PeplumNoDartsBack even when FDarts is 11. Only the Case Else path
                        ' looks at FDarts, so FDarts 11 with BDarts 3 gives PeplumGathersBack.
                        Select Case udtStyle.BDarts
                            Case 0
                                PeplumNoDartsBack()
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

                        ' After both pieces are drawn, PeplumStyle becomes "Straight" and both
                        ' belted flags become False. Whatever they held before this branch is not
                        ' restored, so code reading them later sees these values.
                        udtStyleText.PeplumStyle = "Straight"
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False

                    Case 3 'Tunic

                        ' Tunic clears both belted flags before any piece is drawn, and they stay
                        ' False after this sub returns.
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                        Select Case udtStyle.FNeckline
                            Case 21, 20
                                '"Tunic Cowl"
                                DressCowlFront()
                                ' Unlike the Dress cowl path, the tunic cowl always pairs with
                                ' DressBack, whatever the dart codes are.
                                DressBack()
                            Case Else
                                ' The tunic front table has no own case for 10, 14, 15 or 17, so
                                ' those codes draw DressFront. With FDarts 10 the back is still
                                ' skipped by the check below.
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
                                    Case Else
                                        DressFront()
                                End Select
                                If udtStyle.FDarts = 10 Then
                                    '"Front darts selected as single dart and no back dart"
                                Else

                                    ' BDarts 0 gives DressBack even when FDarts is 11, which
                                    ' differs from the Dress branch. For example, FDarts 11 with
                                    ' BDarts 0 gives DressGathersFront and DressBack, while FDarts
                                    ' 11 with BDarts 1 gives DressGathersFront and
                                    ' DressGathersBack.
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

                    Case 4 'Sheath
                        Select Case udtStyle.FNeckline
                            Case 21, 20
                                SheathCowlFront()
                                ' For a sheath cowl front the back depends only on the back
                                ' neckline code: 8 or 9 gives SheathCowlBack, any other gives
                                ' SheathBack. The dart codes are not read on this path.
                                Select Case udtStyle.BNeckline
                                    Case 8, 9
                                        SheathCowlBack()
                                    Case Else
                                        SheathBack()
                                End Select
                            Case Else
                                ' FDarts 16 has its own sheath front, SheathSideWaistFront. FDarts
                                ' 0 and any unlisted code fall to SheathFront.
                                Select Case udtStyle.FDarts
                                    Case 16
                                        SheathSideWaistFront()
                                    Case 1, 2, 4, 5, 6, 7
                                        SheathFront()
                                    Case 3
                                        SheathWaistFront()
                                    Case 8
                                        SheathShoulderPrincessFront()
                                    Case 9
                                        SheathArmscyePrincessFront()
                                    Case 12
                                        SheathNecklinePrincessFront()
                                    Case 13
                                        SheathPrincessPanelFront()
                                    Case 10
                                        SheathPanelStyleFront()
                                    Case 11
                                        SheathGathersFront()
                                    Case Else
                                        SheathFront()
                                End Select
                                If udtStyle.FDarts = 10 Then
                                    '"Front darts selected as single dart and no back dart"
                                Else

                                    ' For BDarts 0 through 4 or 9 the sheath back is
                                    ' SheathGathersBack when FDarts is 11. Otherwise the back
                                    ' neckline decides between SheathCowlBack (8 or 9) and
                                    ' SheathBack, so a cowl back can pair with a non-cowl front.
                                    Select Case udtStyle.BDarts
                                        Case 0, 1, 2, 3, 4, 9
                                            Select Case udtStyle.FDarts
                                                Case 11
                                                    SheathGathersBack()
                                                Case Else 'Standard Sheath back bodice
                                                    Select Case udtStyle.BNeckline
                                                        Case 8, 9
                                                            SheathCowlBack()
                                                        Case Else
                                                            SheathBack()
                                                    End Select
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
                                End If

                        End Select

                End Select

            ' Twist calls only a front routine here, picked by length alone. No back routine is
            ' called from this sub for this style.
            Case "Twist"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathTwistTopFront()
                    Case Else
                        Call TwistTopFront()
                End Select

            ' Yoked styles branch first on length: ULength 4 uses Sheath-named yoke routines and
            ' every other length uses the Dress-named ones.
            Case "Yoked"
                Select Case udtStyle.ULength
                    Case 4
                        If udtStyle.FYoke = b_rags Then
                            '' Front Yokes
                            Select Case udtStyle.YokeSeam
                                ' With a front yoke, YokeSeam 2 to 5 each select one sheath front
                                ' regardless of darts. Any other seam code falls to the FDarts
                                ' test, where 0 and 8 have their own routines and the rest get
                                ' SheathGathersYokedFront.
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

                            ''back 
                            If udtStyle.BYoke = b_rags Then
                                ' YokeSeam 5 has no back case, so it falls to the BDarts test. For
                                ' example, YokeSeam 5 with BYoke True and BDarts 0 gives
                                ' SheathTuxedoYoke then SheathNoDartArmscyeYokeBack.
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
                                ' Without a back yoke the unyoked sheath back is chosen by BDarts
                                ' 5 to 8. Every other BDarts value ends in SheathBack.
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
                            ''back mod supports Sheath 
                            Select Case udtStyle.FDarts
                                ' Without a front yoke the front comes from the same FDarts table
                                ' as the Dress branch, including the 14, 15 and 17 cases, even
                                ' though the length is 4. The back below still uses the
                                ' Sheath-named routines.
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
                                Case 13
                                    DressPrincessPanelFront()
                                Case 10
                                    DressPanelStyleFront()
                                Case 11
                                    DressGathersFront()
                                Case 14
                                    BodiceAsymmetricDartsFront()
                                Case 15
                                    BodiceIntersectingDartsFront()
                                Case 17
                                    DressXDartFront()
                                Case Else
                                    DressFront()
                            End Select

                            ' With a back yoke and no front yoke, YokeSeam 2 to 4 pick the back
                            ' directly. Other seam codes use BDarts, where only 0 has its own
                            ' routine and 5 goes to SheathYokedBack, unlike the front-yoke path
                            ' above.
                            If udtStyle.BYoke = b_rags Then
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

                    Case Else
                        ' For other lengths with a front yoke, the front piece depends on YokeSeam
                        ' 1 to 5. Without a front yoke, the dart-coded dress front is drawn and
                        ' the back is the yoked back when BYoke is set, else chosen by BDarts.
                        If udtStyle.FYoke = b_rags Then
                            '' Front Yokes
                            Select Case udtStyle.YokeSeam
                                ' For YokeSeam 1 the front also depends on darts: FDarts 0 gives
                                ' DressNoDartArmscyeYokeFront, 8 gives
                                ' DressArmscyePrincessYokedFront, and any other code gives
                                ' DressYokedFront.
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


                            ''back 
                            If udtStyle.BYoke = b_rags Then
                                ' As in the sheath case, YokeSeam 5 and 1 have no back case and go
                                ' to the BDarts test. For example, YokeSeam 1 with BDarts 5 gives
                                ' DressShoulderPrincessYokedBack.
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
                                ' With a front yoke but no back yoke, BDarts 5 to 8 give the
                                ' princess-style dress backs and any other value gives DressBack.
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
                            ''  back mod supports Sheath 
                            Select Case udtStyle.FDarts
                                ' This front table matches the Dress-length table in the Classic
                                ' group, so FDarts 16 or any unlisted code draws DressFront.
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
                                Case 10
                                    DressPanelStyleFront()
                                Case 14
                                    BodiceAsymmetricDartsFront()
                                Case 15
                                    BodiceIntersectingDartsFront()
                                Case 17
                                    DressXDartFront()
                                Case Else
                                    DressFront()
                            End Select

                            ''back 
                            If udtStyle.BYoke = b_rags Then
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

            ' Jumper, like Twist, calls only a front routine here, picked by whether the length is
            ' 4.
            Case "Jumper"
                Select Case udtStyle.ULength
                    Case 4
                        Call JumperSheathFront()
                    Case Else
                        Call DressJumperFront()
                End Select

            Case "Sundress"
                Select Case udtStyle.ULength
                    Case 4
                        ' For the sheath length, FDarts 0 and 3 both give
                        ' SundressSheathWaistFront. For other lengths FDarts 0 is not listed and
                        ' gives DressSundressFront, so the same code draws different front types
                        ' depending on length.
                        Select Case udtStyle.FDarts 'sundresses at waist
                            Case 0
                                SundressSheathWaistFront()
                            Case 3
                                SundressSheathWaistFront()
                            Case 11
                                SheathSundressGathersFront()
                            Case Else
                                SundressSheathFront()
                        End Select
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


                ' StrapStyle is set to 2 before StraightStraps so that routine sees it. With
                ' FNeckline 22 the call is skipped here, but the neckline check at the end sets
                ' StrapStyle 2 and calls StraightStraps there, so straps are still drawn once.
                udtStyle.StrapStyle = 2 'straight Strap Styles
                If udtStyle.FNeckline = 22 Then
                Else
                    StraightStraps()
                End If

            ' Halter also calls only front routines. FDarts codes without their own case, such as
            ' 0 or 8, fall to HalterSheathFront or DressHalterFront.
            Case "Halter"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 3
                                HalterSheathWaistFront()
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

                ' HalterTie runs for every front neckline except 11, 12, 34 and 35. For example,
                ' FNeckline 12 draws no tie, while FNeckline 13 draws the tie and then, through
                ' the neckline check at the end, StraightStraps with StrapStyle 2.
                Select Case udtStyle.FNeckline
                    Case 11 To 12, 34 To 35
                    Case Else
                        HalterTie()
                End Select

            ' Dolman pairs front and back by length. Only FDarts 8 and BDarts 5 get their own
            ' routines, and each is tested separately, so FDarts 8 with BDarts 0 gives a
            ' shoulder-princess front with the plain dolman back.
            Case "Dolman"
                Select Case udtStyle.ULength
                    Case 4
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

            ' Raglan calls a front only, and lists ULength 1 and 4. For the sheath, FDarts 1 or 2
            ' gives SheathRaglanFront and any code from 3 up, such as 5, gives
            ' SheathRaglanWaistDartFront.
            Case "Raglan"
                Select Case udtStyle.ULength
                    Case 1
                        Select Case udtStyle.FDarts
                            Case 0
                                DressRaglanNoDartFront()
                            Case Else
                                DressRaglanFront()
                        End Select
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 0
                                SheathRaglanNoDartFront()
                            Case 1, 2
                                SheathRaglanFront()
                            Case Else
                                SheathRaglanWaistDartFront()
                        End Select
                End Select

            ' Kimono follows the same pairing as Dolman: FDarts 8 and BDarts 5 select the
            ' shoulder-princess pieces, and every other code selects the plain front or back for
            ' the length.
            Case "Kimono"
                Select Case udtStyle.ULength
                    Case 4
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

            ' Tie Top draws a single front chosen by length. Bib Top just below ignores length and
            ' dart codes and always calls BibTopFront.
            Case "Tie Top"
                Select Case udtStyle.ULength
                    Case 4
                        TieTopSheathFront()
                    Case Else
                        DressTieTopFront()
                End Select

            Case "Bib Top"
                BibTopFront()

            ' Strapped lists lengths 1 to 3 together and 4 on its own. Its front tables have no
            ' Case Else, so a front code not listed, such as 0 or 8, calls no front routine.
            Case "Strapped"
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        Select Case udtStyle.FDarts
                            Case 1, 2
                                StrappedDressFront()
                            Case 3
                                StrappedDressWaistFront()
                            Case 5
                                StrappedDressFrontDarts()
                            Case 9
                                StrappedDressArmscyePrincessFront()
                            Case 11
                                StrappedDressGathersFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 0, 1, 2, 3, 4, 9
                                Select Case udtStyle.FDarts
                                    Case 11
                                    Case Else
                                        StrappedDressBack()
                                End Select
                            Case 6
                                StrappedDressArmscyePrincessBack()
                        End Select
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 1, 2
                                StrappedSheathFront()
                            Case 3
                                StrappedSheathWaistFront()
                            Case 5
                                StrappedSheathFrontDarts()
                            Case 9
                                StrappedSheathArmscyePrincessFront()
                            Case 11
                                StrappedSheathGathersFront()
                        End Select

                        ' For the sheath length, BDarts 0 through 4 or 9 give
                        ' StrappedSheathGathersBack when FDarts is 11 and StrappedSheathBack
                        ' otherwise. BDarts 6 gives the armscye princess back, and other BDarts
                        ' values call no back.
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
                ' Every Strapped length ends with StrapStyle 1 and a StraightStraps call. If
                ' FNeckline is 13 or 22, the check at the end sets StrapStyle to 2 and calls
                ' StraightStraps again.
                udtStyle.StrapStyle = 1 'Straight Strap Styles
                StraightStraps()

            ' Strapless chooses by Styleline rather than by dart codes: Styleline 1 gives the
            ' bra-top front for the length, and any other value gives the plain strapless front.
            Case "Strapless"
                Select Case udtStyle.ULength
                    Case 4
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
                udtStyle.StrapStyle = 1 'Straight Strap Styles
                StraightStraps()

            ' Off Shoulder uses the dart code to choose the front: 8 and 9 get princess-style
            ' routines, and 1, 2, 3 and 16 share the plain off-shoulder front of the length.
            Case "Off Shoulder"
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        Select Case udtStyle.FDarts
                            Case 8
                                DressOffShoulderPrincessFront()
                            Case 9
                                DressOffShoulderArmscyePrincessFront()
                            Case 1, 2, 3, 16
                                DressOffShoulderFront()
                            Case 4
                            Case 5
                            Case 6
                            Case 7
                        End Select
                    Case 4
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


            ' One Shoulder draws one front chosen only by whether the length is 4.
            Case "One Shoulder"
                Select Case udtStyle.ULength
                    Case 4
                        SheathOneShoulderFront()
                    Case Else
                        DressOneShoulderFront()
                End Select

            ' For the sheath length, FDarts 0 and 9 have their own wrap fronts and every other
            ' code, including 10, gives SheathWrapSideDartFront.
            Case "Wrap Dress"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 0
                                SheathWrapNoDartsFront()
                            Case 9
                                SheathWrapArmscyePrincessFront()
                            Case Else
                                SheathWrapSideDartFront()
                        End Select
                        ' On the sheath path FDarts 10 still draws a front but skips the back. The
                        ' non-sheath path has no such check, so a wrap dress with FDarts 10 and
                        ' BDarts 0 gives DressWrapSideDartFront and DressBack.
                        If udtStyle.FDarts = 10 Then
                            '"Front darts selected as single dart and no back dart"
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
                                    ' Only the Case Else back looks at FDarts. FDarts 11 gives
                                    ' SheathGathersBack, but FDarts 11 with BDarts 5 still gives
                                    ' SheathShoulderPrincessBack.
                                    Select Case udtStyle.FDarts
                                        Case 11
                                            SheathGathersBack()
                                        Case Else
                                            SheathBack()
                                    End Select
                            End Select
                        End If

                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                DressWrapNoDartsFront()
                            Case 9
                                DressWrapArmscyePrincessFront()
                            Case Else
                                DressWrapSideDartFront()
                        End Select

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
                End Select
                ' Every wrap length ends by setting StrapStyle 1 and calling StraightStraps, after
                ' both pieces are drawn.
                udtStyle.StrapStyle = 1
                StraightStraps()


            ' Asian uses one front per length and the usual BDarts 5 to 8 back table. Any other
            ' BDarts value gives the plain back for the length.
            Case "Asian"
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        DressAsianFront()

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
                    Case 4
                        AsianSheathFront()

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
                End Select


            ' Victorian calls a single front routine whatever the length or dart codes.
            Case "Victorian"
                BodiceVictorianFront()

            Case "Criss Cross"
                Select Case udtStyle.ULength
                    Case 4
                        ' For the sheath criss-cross, the no-darts front is used when FDarts is 0
                        ' or when WaistFit is 2. For example, FDarts 5 with WaistFit 2 gives
                        ' SheathCrissCrossNoDarts, and FDarts 5 with WaistFit 1 gives
                        ' SheathCrissCrossFront.
                        Select Case udtStyle.FDarts
                            Case 0
                                SheathCrissCrossNoDarts()
                            Case Else
                                Select Case udtStyle.WaistFit
                                    Case 2
                                        SheathCrissCrossNoDarts()
                                    Case Else
                                        SheathCrissCrossFront()
                                End Select
                        End Select

                        If udtStyle.FDarts = 10 Then
                            '"Front darts selected as single dart and no back dart"
                        Else

                            ' Criss Cross lists its back codes explicitly: 0 to 4 and 9 give the
                            ' plain back, and 5 to 8 give the princess backs. Front code 11 has no
                            ' effect on the back here.
                            Select Case udtStyle.BDarts
                                Case 0, 1, 2, 3, 4, 9
                                    SheathBack()

                                Case 5
                                    SheathShoulderPrincessBack()
                                Case 6
                                    SheathArmscyePrincessBack()
                                Case 7
                                    SheathNecklinePrincessBack()
                                Case 8
                                    SheathPrincessPanelBack()
                            End Select

                        End If

                    ' For other lengths, WaistFit is not read. Only FDarts 0 selects
                    ' DressCrissCrossNoDarts, and the back follows the same explicit BDarts list
                    ' as the sheath path.
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                DressCrissCrossNoDarts()
                            Case Else
                                DressCrissCrossFront()
                        End Select

                        If udtStyle.FDarts = 10 Then
                            '"Front darts selected as single dart and no back dart"
                        Else
                            Select Case udtStyle.BDarts
                                Case 0, 1, 2, 3, 4, 9
                                    DressBack()
                                Case 5
                                    DressShoulderPrincessBack()
                                Case 6
                                    DressArmscyePrincessBack()
                                Case 7
                                    DressNecklinePrincessBack()
                                Case 8
                                    DressPrincessPanelBack()
                            End Select
                        End If
                End Select

        End Select

        ' This check runs after every style branch, so straps added here come after the pieces and
        ' after any strap call made inside a style branch.
        Select Case udtStyle.FNeckline
            Case 23
                Select Case udtStyle.SleeveStyle
                    ' FNeckline 23 adds straps only with SleeveStyle 0, 1 or 39. For example,
                    ' FNeckline 23 with SleeveStyle 5 adds nothing here.
                    Case 0 To 1, 39
                        udtStyle.StrapStyle = 2 'Straight Strap Styles
                        StraightStraps()
                End Select
            ' FNeckline 13 or 22 always sets StrapStyle 2 and calls StraightStraps, whatever the
            ' style. A Sundress with FNeckline 22 skips its own strap call and gets its straps
            ' here instead.
            Case 13, 22
                udtStyle.StrapStyle = 2
                StraightStraps()
        End Select

        ' A back closure code of 2 adds CenterBackGusset after all front, back and strap calls.
        ' Other closure codes add nothing.
        Select Case udtStyle.BClosure
            Case 2
                CenterBackGusset()
        End Select

        ' GetSloperArmDrop runs only when the global ShowSloper flag is set, after every piece has
        ' been drawn.
        If udtGlobal.ShowSloper Then
            GetSloperArmDrop()
        End If

        ' The drawing hidden at the start is shown again when InterfaceStyle is 1 or gbReleaseMode
        ' is False. For example, with InterfaceStyle 2 and gbReleaseMode True it stays hidden when
        ' this sub returns.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
