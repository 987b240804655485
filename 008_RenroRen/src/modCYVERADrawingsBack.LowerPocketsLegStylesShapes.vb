' Chooses and places the back-view drawing symbols for a garment's lower pockets, leotard leg
' openings, side seams and hem, reading the shared udtStyle codes and udtStyleText texts. Each
' method maps a code or text to a symbol name, stores it in the shared SymbolName and passes it
' with the point dpP0 to PlaceBackDrawingSymbolBP. A value with no matching case places nothing.
' The side-shape and hem methods both branch on the length class from CYVERAGetDrawingLength,
' which is 3, 2 or any other value. When HemShape is 11, the unfitted lower side is left to the
' hem method.
Imports RenroRen.modStructures

Partial Module modCYVERADrawingsBack

    ''' <summary>
    ''' Places back pocket symbols in two independent steps: a button-pocket style taken from the
    ''' numbered Pocket slots, then a lower-pocket style taken from LPocket.
    ''' </summary>
    Friend Sub CYVERAGetLowerPocketBackDrawing()
        Dim sStyleText As String = ""

        ' Takes the text of the lowest-numbered slot whose code is positive, and later slots are
        ' ignored. For example, Pocket1 = 0, Pocket2 = 4 and Pocket3 = 1 gives Pocket2's text. If
        ' no slot is positive, the text stays empty.
        If udtStyle.Pocket1 > 0 Then
            sStyleText = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            sStyleText = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            sStyleText = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            sStyleText = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            sStyleText = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            sStyleText = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            sStyleText = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            sStyleText = udtStyleText.Pocket8
        End If
        ' The button-pocket symbol is drawn only when one of the first four slots is positive.
        ' Slots 5 to 8 can supply the text chosen above, but they do not enter this step by
        ' themselves.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
            udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
            'Rem BUTTON POCKETS ************************************************
            Select Case sStyleText
                ' Text must match a case exactly, and any other text, including empty, places
                ' nothing. Most symbol names add an L prefix to the text, but Angled, Gathered and
                ' Jeans map to differently worded symbols.
                Case "Accordion"
                    ' Each case stores the name in the shared SymbolName first and then passes it
                    ' with dpP0, the same anchor point that every placement in this module uses.
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Checked separately from the button pockets, so one style can get both a button-pocket
        ' symbol and a lower-pocket symbol.
        If udtStyle.LPocket > 0 Then
            'Rem LOWER POCKET ************************************************
            Select Case udtStyleText.LPocket
                ' Slash maps to SlashPocket, without the L prefix of the other two. Unmatched text
                ' draws nothing.
                Case "Zip Pouch"
                    SymbolName = "LZipPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Welt"
                    SymbolName = "LWelt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Slash"
                    SymbolName = "SlashPocket"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Places the back leg-opening symbol for a leotard from its numeric leg style. Codes 1, 2, 4
    ''' and 5 each map to one symbol, and 3, 0 or any other code places nothing.
    ''' </summary>
    Friend Sub CYVERAGetLeotardLegStyleBackDrawing()

        Select Case udtStyle.LeotardLegStyle
            Case 1
                SymbolName = "HipCutFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = "HighCutFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 4
                SymbolName = "ThighCutFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 5
                SymbolName = "LittleBoyBackFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

    End Sub

    ''' <summary>
    ''' Draws the back side seams. A casing overrides every other choice. Otherwise a flared sweep
    ''' places a single sideseam symbol, and any other sweep builds the side from an upper piece, a
    ''' lower piece and straight extensions chosen by WaistFit.
    ''' </summary>
    Private Sub CYVERAGetSideShapeBackDrawing()
        Dim iFitType, iSweepType As Integer
        ' iLength is module-level state that the branches below read. It holds 3, 2 or another
        ' value, and the selects below treat that other value as the shortest case.
        iLength = CYVERAGetDrawingLength()
        ' With a casing, the semi-fitted upper and lower sides are drawn whatever WaistFit,
        ' HemlineSweep, sleeve style or length say, and no straight extension is added.
        If udtStyle.Casing Then
            SymbolName = "ShirtCasing"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedUpperSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedLowerSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' Sweep code 2 is the flared sweep, the same code that selects the flared hem in
            ' CYVERAGetHemShapeBackDrawing.
            iSweepType = udtStyle.HemlineSweep
            Select Case iSweepType
                Case 2
                    ' Sleeve styles 22 and 23 both select the Kimono variants, here and in every
                    ' WaistFit branch below.
                    iFitType = udtStyle.SleeveStyle
                    Select Case iFitType
                        Case 22, 23
                            ' A flared side is one symbol per length, with no separate upper or
                            ' lower piece: 3 gives Long, 2 gives Knee and anything else gives
                            ' Short.
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoFlaredSideseamLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoFlaredSideseamKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "KimonoFlaredSideseamShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredSideseamLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredSideseamKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredSideseamShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case Else
                    ' Only WaistFit values 1, 3 and 2 draw anything. Any other value leaves the
                    ' side undrawn when the sweep is not flared.
                    Select Case udtStyle.WaistFit
                        Case 1 '"Fitted"
                            iFitType = udtStyle.SleeveStyle
                            Select Case iFitType
                                Case 22, 23
                                    SymbolName = "KimonoFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "FittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Straight extensions stack. Length 3 places both Knee and Long, so a
                            ' long side is the knee piece plus the long piece. Length 2 places
                            ' only Knee, and shorter lengths add nothing below the lower side.
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Same structure as the fitted branch, using the semi-fitted upper and
                        ' lower pieces with the same stacking of straight extensions.
                        Case 3 '"Semi-Fitted"
                            iFitType = udtStyle.SleeveStyle
                            Select Case iFitType
                                Case 22, 23
                                    SymbolName = "KimonoSemiFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "SemiFittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Same structure again with unfitted pieces, except that the lower side
                        ' and its extensions depend on the hem shape below.
                        Case 2 '"Unfitted"
                            iFitType = udtStyle.SleeveStyle
                            Select Case iFitType
                                Case 22, 23
                                    SymbolName = "KimonoUnfittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Hem shape 11 leaves the lower side to CYVERAGetHemShapeBackDrawing,
                            ' which places UnfittedLowerSide itself for lengths 3 and 2. At any
                            ' other length, neither method draws it.
                            If udtStyle.HemShape <> 11 Then
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Draws the back hem. HemShape 11 gives a rounded side, HemShape 2 gives a shirt-tail back
    ''' with optional closure and pleat extensions, and any other shape gives a plain hem chosen by
    ''' HemlineSweep.
    ''' </summary>
    Friend Sub CYVERAGetHemShapeBackDrawing()
        ' Recomputed here so this method can be called without CYVERAGetSideShapeBackDrawing having
        ' run first.
        iLength = CYVERAGetDrawingLength()
        Select Case udtStyle.HemShape
            ' This branch ignores WaistFit and HemlineSweep. At length 3 or 2 it also places
            ' UnfittedLowerSide, and at the shortest length it places only the short round side.
            Case 11
                Select Case iLength
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "RoundSideLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "RoundSideKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "RoundSideShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2 ' "Shirt Tail Back")
                ' Only sweeps 1 and 2 get a tail symbol. Any other sweep skips the tail, while the
                ' closure and pleat steps below still run.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "ShirtTailBackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtTailBackKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ShirtTailBackShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "ShirtTailBackFlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtTailBackFlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ShirtTailBackFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' Runs after the tail step and does not depend on the sweep, so a shirt-tail hem
                ' can place up to three symbols. Example: sweep 2, BClosure 3, CbBoxPleat True and
                ' length 2 give ShirtTailBackFlaredKnee, SngShirtTailExtKnee and
                ' ShirtTailPleatExtKnee. Closure codes outside 1 to 4 add no extension.
                Select Case udtStyle.BClosure
                    ' Codes 1 and 2 share the zip extension, so both closures draw the same shape
                    ' beneath the tail.
                    Case 1, 2 ' "FullPlacketZip", "ZipperPlacket")
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ZipShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 '"SingleButtonPlacket")
                        Select Case iLength
                            Case 3
                                SymbolName = "SngShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SngShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 '"ButtonPlacket")
                        Select Case iLength
                            Case 3
                                SymbolName = "BOverlapShirtTailExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BOverlapShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BOverlapShirtTailExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The pleat extension is added only when CbBoxPleat is set, and it is placed after
                ' any closure extension, in the same three lengths.
                If udtStyle.CbBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "ShirtTailPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ShirtTailPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ShirtTailPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case Else
                ' Sweep 1 gives a straight hem and 2 a flared one, each in three lengths. Any
                ' other sweep draws no hem at all for these shapes.
                Select Case udtStyle.HemlineSweep
                    Case 1 '"Straight"
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightHemLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHemKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightHemShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 ' "Flared"
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredHemLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredHemKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredHemShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub
End Module
