Partial Module modDrawings


    ''' <summary>
    ''' Places at most one upper pocket symbol and then at most one lower pocket symbol at dpP0,
    ''' chosen from the style settings. Pockets 1-8 only pick the upper symbol. Lower placement
    ''' depends on the style name and on whether an upper pocket was chosen.
    ''' </summary>
    Friend Sub GetUpperPocketDrawing()

        Dim sUPKey As String = ""
        Dim bUP1or2 As Boolean = False
        ' The first pocket slot above zero wins, in slot order 1 to 8, so later slots are ignored.
        ' For example, Pocket2 = 3 and Pocket6 = 1 gives sUPKey = Pocket2's text. With all eight
        ' slots at zero, sUPKey stays empty and no upper symbol is placed.
        If udtStyle.Pocket1 > 0 Then
            sUPKey = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            sUPKey = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            sUPKey = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            sUPKey = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            sUPKey = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            sUPKey = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            sUPKey = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            sUPKey = udtStyleText.Pocket8
        End If
        ' When any of slots 1-4 is set, sUPKey came from one of them. Slots 5-8 only reach the
        ' second branch when 1-4 are all zero.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
            ' This is set before the key is matched, so a pocket name with no case here still
            ' counts as an upper pocket. It then suppresses the lower pockets guarded below, even
            ' though no symbol was drawn.
            bUP1or2 = True
            Select Case sUPKey
                Case "Accordion"
                    SymbolName = "UAccordion"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "UBanded"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "UBaseball"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "UBox"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "UCargo"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "UPouch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "UGusset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "UHoodie"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "UJeansPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTucked"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then    'Front bottom.  
            ' Slots 5-8 accept a different set of names from slots 1-4. Here "Rectangle" draws
            ' "UPatch" and "Tucked" draws "UTuckedFlap", not "UTucked".
            bUP1or2 = True
            Select Case sUPKey
                Case "Rectangle"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Triangle"
                    SymbolName = "UTriangle"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"   ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTuckedFlap"   ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"   ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"  ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"  ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"   ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn, including the zipper.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"   ' This symbol is not in Sewing stitches.  So we suggest the item can not be sewn, including the zipper.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Now do top and lower pockets, with the exception of the welt pocket which is done only once in the LPocket case.                    
        ' Top Pocket... Not all top pockets are as listed.
        Dim sTKey As String = udtStyleText.UStyle
        ' Lower pockets are chosen from the style name only after any upper symbol is already
        ' placed. Nothing in this block removes an upper symbol.
        Select Case sTKey
            Case "Cropped", "Box", "Tie Front", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Bolero", "Crop Top", "Capelet", "Scarf Wrap"
                ' Every lower pocket for these styles is skipped when an upper pocket exists. Only
                ' LPocket codes 1 and 2 draw anything.
                If bUP1or2 Then
                    'The top front may extend past the bottom front and the pocket at the bottom front is not needed.
                Else
                    Select Case udtStyle.LPocket
                        Case 1 'Zip Pouch
                            SymbolName = "ZipPouchForBolero"   'This is the best symbol fo us, but it may have a too short zipper for the needs of this class of garment.  It tends to look good though.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Welt
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case "Wrap Dress"
                ' Only zip pouch and welt are blocked by an upper pocket. Slash and inseam (codes
                ' 8, 3, 4) are drawn even when an upper pocket was placed.
                Select Case udtStyle.LPocket
                    Case 1 'Zip Pouch
                        If bUP1or2 Then
                        Else
                            SymbolName = "ZipPouchForBolero"   'This is the best symbol fo us, but it may have a too short zipper for the needs of this class of garment.  It tends to look good though.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2 'Welt
                        If bUP1or2 Then
                        Else
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 8 'Slash No Flap
                        SymbolName = "SlashPocket"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3, 4 'Slash with Flap
                        SymbolName = "InseamPocket"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Trench Coat"
                ' The case order differs from Wrap Dress, but each code is matched exactly, so the
                ' order does not change the result.
                Select Case udtStyle.LPocket
                    Case 2 'Welt
                        If bUP1or2 Then
                        Else
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 1 'Zip Pouch
                        If bUP1or2 Then
                        Else
                            SymbolName = "ZipPouchForBolero"   'This is the best symbol fo us, but it may have a too short zipper for the needs of this class of garment.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 8 'Slash No Flap
                        SymbolName = "SlashPocket"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3, 4 'Slash with Flap
                        ' iLength is a module-level field not set in this method, so it holds
                        ' whatever value was last stored. Only 2 and 3 give the straight inseam;
                        ' every other value, including 0, gives the flared one.
                        Select Case iLength
                            Case 2, 3
                                SymbolName = "InseamPocket"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredInseamPocket"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Shrug"
                'Always put in a pocket because it is a Top - Bottom closure with indefinate overlap of the fronts...  so the Top Pocket must be at the Bottom also.
                If bUP1or2 Then
                Else
                    Select Case udtStyle.LPocket
                        Case 2 'Welt
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1 'Zip Pouch
                            SymbolName = "ZipPouchForShrug"   'This suggests it is a short shrug and a pocket will not be put on it.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                ' These styles never get a lower pocket. Any upper symbol placed above stays on
                ' the drawing.
                Exit Sub
            Case Else
                ' This branch ignores bUP1or2, so an upper and a lower symbol can both be placed.
                ' It matches on the pocket's text rather than its code, and a text with no case
                ' draws nothing.
                If udtStyle.LPocket > 0 Then
                    ' Welt here draws "LWelt", while the named styles above use "UWelt".
                    Select Case udtStyleText.LPocket   'The need for this is no longer done as the LPocket is Undefined on the form if the style is not selected as being in the Front View.  The code is still here.
                        Case "Zip Pouch"
                            SymbolName = "LZipPouch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Welt"
                            SymbolName = "LWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash"
                            SymbolName = "SlashPocket"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Inseam", "Control"                            'Bottom of back portion.
                            ' A WaistFit outside 1-3 draws no inseam symbol.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted Waist
                                    ' For a fitted waist, only sweeps 1 and 2 draw a symbol. Any
                                    ' other sweep draws nothing, unlike the unfitted case below.
                                    Select Case udtStyle.HemlineSweep
                                        Case 1 'Constant from waist to hem 
                                            SymbolName = "InseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Gored or A-Line from waist to hem
                                            SymbolName = "FlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3 'Semi Fitted
                                    ' Semi-fitted ignores HemlineSweep entirely.
                                    SymbolName = "SemiFittedInseamPocket"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Unfitted (loose)
                                    ' For an unfitted waist, only sweep 2 gives the flared symbol.
                                    ' Every other sweep, including 0, falls back to the unflared
                                    ' one.
                                    Select Case udtStyle.HemlineSweep
                                        Case 2 'Gored or A-Line from waist to hem
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select

    End Sub


End Module
