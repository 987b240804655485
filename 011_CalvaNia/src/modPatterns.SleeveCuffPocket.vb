' Routes the current style selection to the routines that draw sleeve, cuff and pocket pattern
' pieces on the shared CAD surface gActiveCAD. Each entry point hides that surface, calls one or
' more piece routines chosen from numeric codes or text values in the global style records, then
' shows the surface again only when the interface style is 1 or the program is not in release
' mode. DrawSleeve and DrawPocket clear the drawing first, but DrawSleeveCuff does not, so its
' pieces are added to whatever is already drawn. DrawSleeve calls DrawSleeveCuff as its last step
' when a cuff is selected. DrawPocket reads each slot's size from editor controls and stores it in
' shared settings just before that slot's routine is called.
Imports CADEngine.CameoCAD
Imports System.Math
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Module modPatterns

    Friend Sub DrawSleeve()

        '******************************************************
        'PURPOSE: Sleeve auto sloper always measures right side
        'PARAMETERS: none
        'RETURNS: N/A
        '******************************************************

        '------------------------------------------------
        'Initialize measured sides
        '------------------------------------------------
        giFBodySide = 0
        ' Both measured-side globals are reset to 0 before any piece routine runs, so each sleeve
        ' drawing starts from the same side setting whatever an earlier drawing left in them.
        giBBodySide = 0

        '------------------------------------------------
        'Start drawing...
        '------------------------------------------------
        gActiveCAD.Visible = False : gActiveCAD.ClearDrawing()

        ' Each sleeve code appears in exactly one case, so the order of the cases does not change
        ' the result. A code that no case lists, such as 0 or 49, draws nothing here, although the
        ' gusset, sloper and cuff steps below still run.
        Select Case udtStyle.SleeveStyle
            Case 51
                Call CapeletSleeve()
            Case 50
                Call CrescentSleeve()
            Case 45
                Call CapeSleeve()
            Case 44
                Call CenterPlacketSleeve()
            Case 46
                Call ShapedTwoPieceSleeve()
            Case 47
                Call MockTwoPcSleeve()
            Case 39
                Call BoundArmholeFacing()
            Case 2
                ' Style 2 is split on the treatment text. The three back inset treatments get
                ' DartedSplitSleeve, the same routine as style 9, and every other treatment gets
                ' FittedSleeve. Exit Select only leaves this inner Select.
                Select Case udtStyleText.SleeveTreatment
                    Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
                        Call DartedSplitSleeve()
                        Exit Select
                    Case Else
                        Call FittedSleeve()
                        Exit Select
                End Select
            Case 3
                Call DartedCapSleeve()
            Case 4
                Call PetalSleeve()
            Case 5
                Call BellSleeve()
            Case 26
                Call BishopSleeve()
            Case 6
                Call SplitSleeve()
            Case 7
                Call CapSleeve()
            Case 43
                Call PuffedCapSleeve()
            Case 27
                ' Style 27 draws a whole bodice routine chosen by garment type instead of a
                ' separate sleeve. A garment type that is not listed, such as 4, draws nothing for
                ' this style.
                Select Case giGarmentType
                    Case 2 : Call DrawBlouse()
                    Case 3 : Call DrawDressBodice()
                    Case 7 : Call DrawSheath()
                    Case 5 : Call DrawJumpsuit()
                End Select
            Case 31
                Call ShortCapSleeve()
            Case 9
                Call DartedSplitSleeve()
            Case 28
                Call HalfCircleSleeve()
            Case 29
                Call FlangeSleeve()
            Case 30
                Call FitFlareSleeve()
            Case 32
                Call TwoPcCurvedSeamSleeve()
            Case 33
                Call ThreePcCurvedSleeve()
            Case 34
                Call FlaredGoredSleeve()
            Case 8
                Call PuffSleeve()
            Case 10
                Call CowlSleeve()
            Case 11
                Call PleatedSleeve()
            Case 12
                Call CircleSleeve()
            Case 13
                Call OffsetCircleSleeve()
            Case 14, 35
                ' Codes 14 and 35 produce the same Juliet sleeve.
                Call JulietSleeve()
            Case 15
                Call ShirredSleeve()
            Case 16
                Call JacketUpperSleeve()
            Case 18
                Call LegOMuttonSleeve()
            Case 17
                Call CoatSleeve()
            Case 48
                Call CaftanSleeve()
            Case 20
                Call OversizedSleeve()
            Case 19
                Call LanternSleeve()
            Case 41
                Call RuchedSleeve()
            Case 38
                Call OffShoulderSleeve()
            ' Style 42 draws two routines into the same cleared drawing: the off-shoulder sleeve
            ' first, then the bound armhole facing.
            Case 42
                Call OffShoulderSleeve()
                Call BoundArmholeFacing()
            Case 40
                Call DrapedSleeve()
            Case 21
                ' The "Warm Up" style draws the jacket instead of a sleeve. Other styles use the
                ' raglan code, and a raglan value other than 1, 2 or 3 draws nothing.
                Select Case udtStyleText.UStyle
                    Case "Warm Up"
                        Call DrawJacket()
                        Exit Select
                    Case Else
                        Select Case udtStyle.RaglanStyle
                            Case 1
                                Call RaglanOnePieceSleeve()
                                Exit Select
                            Case 2
                                Call RaglanTwoPieceSleeve()
                                Exit Select
                            Case 3
                                Call RaglanNoDartSleeve()
                                Exit Select
                        End Select
                        Exit Select
                End Select
            ' Styles 22, 23 and 24 use the same garment-type mapping with the cases in a different
            ' order. Each garment type appears once, so the order has no effect, and a garment
            ' type that is not listed draws nothing.
            Case 22
                Select Case giGarmentType
                    Case 4 : Call DrawJacket()
                    Case 2 : Call DrawBlouse()
                    Case 7 : Call DrawSheath()
                    Case 5 : Call DrawJumpsuit()
                    Case 3 : Call DrawDressBodice()
                End Select
            Case 23
                Select Case giGarmentType
                    Case 3 : Call DrawDressBodice()
                    Case 5 : Call DrawJumpsuit()
                    Case 4 : Call DrawJacket()
                    Case 7 : Call DrawSheath()
                    Case 2 : Call DrawBlouse()
                End Select
            Case 24
                Select Case giGarmentType
                    Case 3 : Call DrawDressBodice()
                    Case 5 : Call DrawJumpsuit()
                    Case 4 : Call DrawJacket()
                    Case 7 : Call DrawSheath()
                    Case 2 : Call DrawBlouse()
                End Select
            Case 25
                Call RuffleSleeve()
            Case 37
                Call ShortFlangeSleeve()
            Case 36
                Call SlitSleeve()
            Case 1

                ' Style 1 draws facings only. Necklines 8, 20 and 21 take the bound armhole
                ' facing. Otherwise the branch depends on whether FDarts is 0, and then on the
                ' combo facing flag.
                Select Case udtStyle.FNeckline
                    Case 8, 20, 21
                        Call BoundArmholeFacing()
                        Exit Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                If gbComboFacing Then
                                    Select Case udtStyleText.UStyle
                                        Case "Tie Front"
                                            Call TieBlouseFrontFacing()
                                            Exit Select
                                        Case Else
                                            Select Case udtStyle.FNeckline
                                                Case 11       'Lapel style neckline
                                                    Call LapelNecklineFacing()
                                                    Exit Select
                                                Case Else


                                                    ' The neckline facings are skipped when UClosure is
                                                    ' 7 or 8. For example, with UClosure 7 the first
                                                    ' comparison is False, so the whole condition is
                                                    ' False and nothing is drawn on this path. And
                                                    ' evaluates both sides, but neither side has a side
                                                    ' effect.
                                                    If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then
                                                        Call NoDartNecklineFacings()
                                                    End If

                                                    Exit Select
                                            End Select
                                            Exit Select
                                    End Select
                                Else
                                    ' When the combo facing flag is off and there are no front
                                    ' darts, only the front armhole facing is drawn.
                                    Call SheathArmholeFacingFront()
                                End If
                            Case Else
                                Select Case udtStyle.ArmholeType
                                    ' With this armhole code the front square armhole facing is
                                    ' drawn only when the combo facing flag is off. With the flag
                                    ' on, this branch draws nothing at all, including no neckline
                                    ' facing.
                                    Case 10  'Square armhole style sheath
                                        If Not gbComboFacing Then
                                            Call SheathSquareArmholeFacingFront()
                                        End If
                                        Exit Select
                                    Case Else
                                        If gbComboFacing Then
                                            Select Case udtStyle.FNeckline
                                                Case 11       'Lapel style neckline
                                                    Call LapelNecklineFacing()
                                                    Exit Select
                                                Case Else
                                                    If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then
                                                        ' This is the darted counterpart of the no-dart path
                                                        ' above: it has the same lapel and closure 7/8 rules
                                                        ' but draws SheathNecklineFacings.
                                                        Call SheathNecklineFacings()
                                                    End If
                                                    Exit Select
                                            End Select
                                        Else
                                            Call SheathArmholeFacingFront()
                                        End If
                                        Exit Select
                                End Select
                        End Select
                End Select
        End Select

        '=======================================================
        'Draw style if swing Cape style overrides...
        '=======================================================
        Select Case udtStyleText.UStyle
            ' This runs after the sleeve dispatch, so a Swing Cape adds the jacket pieces on top
            ' of whatever the sleeve code already drew.
            Case "Swing Cape"
                Call DrawJacket()
        End Select

        '------------------------------------------------
        'Draw sleeve gusset if any
        '------------------------------------------------
        If udtStyle.SleeveGusset Then
            ' The gusset is drawn into the same drawing whatever the sleeve code is, even when
            ' that code drew nothing.
            Call SleeveGusset()
        End If

        '------------------------------------------------
        'Draw sleeve sloper if selected
        '------------------------------------------------
        If udtGlobal.ShowSloper Then
            ' A sloper is drawn only for sleeve codes above 1. The listed codes never get one. For
            ' example, code 12 is skipped and code 5 calls SleeveSloper. Code 21 gets a sloper
            ' unless the style is "Warm Up", which matches the case above where a jacket replaces
            ' the sleeve.
            If udtStyle.SleeveStyle > 1 Then
                Select Case udtStyle.SleeveStyle
                    Case 12, 13, 22, 23, 24, 25, 27, 28, 37, 39
                        'skip sleeve slopers, there are none
                    Case 21
                        If udtStyleText.UStyle <> "Warm Up" Then
                            Call SleeveSloper()
                        End If
                    Case Else
                        Call SleeveSloper()
                End Select
            End If
        End If

        '------------------------------------------------
        'Show the drawing
        '------------------------------------------------
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            ' The surface is shown when the interface style is 1 or the program is not in release
            ' mode. Otherwise it stays hidden after drawing.
            gActiveCAD.Visible = True
        End If

        If udtStyle.SleeveCuff > 0 Then
            ' The cuff is drawn after the visibility step. DrawSleeveCuff hides the surface again
            ' and then applies the same show condition, so the end state is the same.
            Call DrawSleeveCuff()
        End If

    End Sub

    ''' <summary>
    ''' The drawing is not cleared here, so cuff and placket pieces are added to the sleeve pieces.
    ''' When called on its own, this routine adds to whatever is currently on the surface.
    ''' </summary>
    Friend Sub DrawSleeveCuff()

        '******************************************************
        'PURPOSE: Draw selected sleeve cuff style and placket
        'PARAMETERS: none
        'RETURNS: N/A
        '******************************************************

        '-------------------------------------------------
        'Notes
        '
        'most of the cuff construction is relative to
        'the selected sleeve style
        '-------------------------------------------------
        gActiveCAD.Visible = False

        ' Cuff codes with no routine listed, or values outside 1 to 19, add no cuff piece, but the
        ' placket step below still runs.
        Select Case udtStyle.SleeveCuff
            Case 1
                Call BarrelCuff()
            Case 2
                Call FrenchCuff()
                ' The French cuff draws its own facing placket. It is excluded from the standard
                ' placket step below, so it never also gets a tailored or bias placket.
                Call FacingPlacket()
            Case 3
                Call BandCuff()
            Case 4
                Call WesternCuff()
            Case 5
                Call FlounceCuff()
            Case 6
                Call OffsetFlounceCuff()
            Case 7
            Case 8
                Call RibbingCuff()
            Case 9
                Call WingCuff()
            Case 10
                Call HandkerchiefCuff()
            Case 11
                Call StandOutCuff()
            Case 12
                Call AngledCuff()
            Case 13
                Call TabbedCuff()
            Case 14
                Call MockFrenchCuff()
            Case 15
                Call PetalCuff()
            Case 16
                Call RuffleCuff()
            Case 17
                Call TieCuff()
            Case 18
                Call PleatedCuff()
            Case 19
                Call ShirtCuff()
        End Select

        '------------------------------------------------
        'Draw sleeve placket standard styles
        '------------------------------------------------
        If udtStyle.SleeveCuff <> 2 Then
            ' Case Is = 1 matches exactly like Case 1. A placket code other than 1 or 2 adds no
            ' placket.
            Select Case udtStyle.SleevePlacket
                Case Is = 1 : Call TailoredPlacket()
                Case Is = 2 : Call BiasPlacket()
            End Select
        End If


        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            gActiveCAD.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Draws up to four pockets from slots 1 to 4 and up to four flaps from slots 5 to 8, then a
    ''' lower pocket chosen by code. It clears the drawing first, so the result holds only pocket
    ''' pieces.
    ''' </summary>
    Friend Sub DrawPocket()

        '============================================================================
        'DrawPocket Module
        '============================================================================
        Dim i As Integer = 0
        ' One variable serves both loops. Every loop value matches a case below, so it is always
        ' reassigned before it is tested.
        Dim PocketVal As String = ""
        ' This is passed to NonOverlapSymbols after every pocket and flap is drawn.
        Dim dZoomVal As Double

        '===========================================================================
        'Initialize procedure
        '===========================================================================
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        '===========================================================================
        'Draw all pockets
        '===========================================================================
        For i = 1 To 4

            ' Slot number i maps to the matching Pocket field. The same i picks the size controls
            ' and is passed to the pocket routine.
            Select Case i
                Case 1
                    PocketVal = udtStyleText.Pocket1
                Case 2
                    PocketVal = udtStyleText.Pocket2
                Case 3
                    PocketVal = udtStyleText.Pocket3
                Case 4
                    PocketVal = udtStyleText.Pocket4
            End Select

            '***************************************************************************************************************
            'Then draw the pocket for each level selected by user
            '***************************************************************************************************************
            If PocketVal <> "No Pocket" Then

                ' The size text for slot i is converted with CDbl, which throws on empty or
                ' non-numeric text, and is then divided by the unit factor. For example, "6" with
                ' a factor of 2 gives 3. A zero factor gives an infinite or NaN size rather than
                ' an error, because the division is done on Doubles. The shared fields are
                ' overwritten for each slot right before that slot's routine is called.
                udtSetting.UPocketHeight = CDbl(DirectCast(cmbPocketHeight(i), TextEdit).Text) / udtGlobal.dUnits
                udtSetting.UPocketWidth = CDbl(DirectCast(cmbPocketWidth(i), TextEdit).Text) / udtGlobal.dUnits

                ' The sizes are parsed before the text is matched, so an unrecognised pocket name
                ' still needs numeric size text but then draws nothing.
                Select Case PocketVal
                    Case "Accordion" : Call AccordionPocket(i)
                    Case "Angled" : Call AngledPocket(i)
                    Case "Banded" : Call BandedPocket(i)
                    Case "Baseball" : Call BaseballPocket(i)
                    Case "Bellows" : Call BellowsPocket(i)
                    Case "Box" : Call BoxPocket(i)
                    Case "Cargo" : Call UpperCargoPocket(i)
                    Case "Chevron" : Call ChevronPocket(i)
                    Case "Diamond" : Call DiamondPocket(i)
                    Case "Gathered" : Call GatheredBandPocket(i)
                    Case "Gusset" : Call GussetPatchPocket(i)
                    Case "Hoodie" : Call HoodiePocket(i)
                    Case "Jeans" : Call JeansPatchPocket(i)
                    Case "Patch" : Call PatchPocket(i)
                    Case "Pleated Horizontal" : Call PleatedHorizontalPocket(i)
                    Case "Pleated Vertical" : Call PleatedVerticalPocket(i)
                    Case "Pointed" : Call PointedPocket(i)
                    Case "Round" : Call RoundPocket(i)
                    Case "Scalloped" : Call ScallopedPocket(i)
                    Case "Tab" : Call TabPocket(i)
                    Case "Tulip" : Call TulipPocket(i)
                    Case "Tucked" : Call BandedTuckedPocket(i)
                    Case "Vee Patch" : Call VeePatchPocket(i)
                    Case "Zip Patch" : Call ZipPatchPocket(i)
                End Select
            End If
        Next

        '***************************************************************************************************************
        'Draw all the flaps
        '***************************************************************************************************************
        For i = 5 To 8

            ' Slots 5 to 8 hold flap names. Some names, such as "Chevron" and "Tab", match pocket
            ' names but call the flap routines here.
            Select Case i
                Case 5
                    PocketVal = udtStyleText.Pocket5
                Case 6
                    PocketVal = udtStyleText.Pocket6
                Case 7
                    PocketVal = udtStyleText.Pocket7
                Case 8
                    PocketVal = udtStyleText.Pocket8
            End Select

            ' Flap slots are tested against "No Flap", not "No Pocket". A flap slot holding "No
            ' Pocket" would pass this test, have its sizes parsed, and match no flap.
            If PocketVal <> "No Flap" Then

                udtSetting.UPocketHeight = CDbl(DirectCast(cmbPocketHeight(i), TextEdit).Text) / udtGlobal.dUnits
                ' As with pockets, the flap sizes replace the shared pocket height and width
                ' before each flap routine runs.
                udtSetting.UPocketWidth = CDbl(DirectCast(cmbPocketWidth(i), TextEdit).Text) / udtGlobal.dUnits

                Select Case PocketVal
                    Case "Rectangle" : Call RectangleFlap(i)
                    Case "Triangle" : Call TriangleFlap(i)
                    Case "Chevron" : Call ChevronFlap(i)
                    Case "Pleated" : Call PleatedFlap(i)
                    Case "Angled" : Call SlantFlap(i)
                    Case "Tucked" : Call TuckedFlap(i)
                    Case "Bellows" : Call BellowsFlap(i)
                    Case "Round" : Call RoundFlap(i)
                    Case "Tulip" : Call TulipFlap(i)
                    Case "Scalloped" : Call ScallopedFlap(i)
                    Case "Pointed" : Call PointedFlap(i)
                    Case "Diamond" : Call DiamondFlap(i)
                    Case "Tab" : Call TabFlap(i)
                End Select
            End If
        Next

        '=======================================================
        'Set default pocket sizes for pocket type
        '=======================================================
        If udtGlobal.InterfaceStyle = 0 Then
            ' Default lower-pocket sizes are looked up from the pocket text only when the
            ' interface style is 0. For other interface styles, the stored sizes are used as they
            ' are.
            Call GetDefaultPocketSizes(udtStyleText.LPocket, udtSetting.LPocketHeight, udtSetting.LPocketWidth)
        End If

        ' The lower pocket is chosen by numeric code, not by text. Codes not listed add no lower
        ' pocket.
        Select Case udtStyle.LPocket
            Case 1 : Call ZipPouchPocket()
            Case 2 : Call WeltPocket()
            Case 8 : Call SlashPocket()
            Case 11 : Call InsetPocket()
            Case 3
                Select Case giGarmentType
                    Case 2
                        ' For garment type 2, a short finished length switches to the upper inseam
                        ' pocket. For example, with HipDepth 8, a FinLength of 9 gives
                        ' UpperInseamPocket, while 9.5 gives InseamPocket. All other garment types
                        ' always use InseamPocket.
                        If udtSetting.FinLength <= (udtSetting.HipDepth + 1) Then
                            Call UpperInseamPocket()
                        Else
                            Call InseamPocket()
                        End If
                    Case Else : Call InseamPocket()
                End Select
            Case 10 : Call FrontHipPocket()
            Case 4 : Call ControlPocketBag()
            ' Four codes share one pocket bag routine.
            Case 5, 6, 7, 9 : Call PocketBag()
        End Select

        ' A fixed zoom value of 1 is passed to the symbol step below.
        dZoomVal = 1

        '======================================================
        'Create block to strip non-overlapping symbols
        '======================================================
        Call CreateBlocks(gActiveCAD)

        ' CreateBlocks always runs, but NonOverlapSymbols is skipped when nothing was drawn, for
        ' example when every slot is "No Pocket" or "No Flap" and there is no lower pocket.
        If Not gActiveCAD.IsDrawingEmpty() Then
            Call gActiveCAD.NonOverlapSymbols(dZoomVal)
        End If

        '***************************************************************************************************************
        'Show pattern on screen
        '***************************************************************************************************************
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            ' The surface uses the same show condition as the sleeve and cuff routines, so in
            ' release mode with another interface style it stays hidden.
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
