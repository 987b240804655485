' Builds the back-view sketch of a swimwear garment on the gsDrawBackCAD canvas by placing named
' symbols at the point dpP0, choosing each name from the text selections in udtStyleText and the
' numeric codes in udtStyle. Every placement writes the shared module variable SymbolName and then
' passes it to PlaceBackDrawingSymbolBP, so SymbolName only holds the most recent name. The work
' runs in fixed stages: bodice, body waistline and upper side, optional leotard legs, skirt,
' bikini panty, then neckline and open-back finishing. The canvas is hidden and cleared first,
' then deselected, shown and zoomed once all stages have run.
Imports CADEngine
Imports PLUSManaged
Imports System.Math

Partial Module modDrawingsBack

    ''' <summary>
    ''' Rebuilds the whole back drawing from the current style records on every call. It returns
    ''' nothing; its only effect is the symbols left on gsDrawBackCAD and calls into
    ''' GetLeotardLegStyleBackDrawing, GetPantyBackDrawing and GetSwimwearNecklineBackDrawing.
    ''' </summary>
    Friend Sub GetSwimwearBackDrawing()
        ' The canvas stays hidden while symbols are added one by one and is made visible again
        ' only near the end of this method.
        gsDrawBackCAD.Visible = False
        ' Clearing first means symbols from an earlier style selection never remain, so each call
        ' starts from an empty drawing.
        gsDrawBackCAD.ClearDrawing()

        With udtStyleText
            ' Bodice stage. Only the exact strings listed below place anything; a BodiceStyle that
            ' matches no case adds no bodice symbol.
            Select Case .BodiceStyle
                Case "Tank", "Cut Out"
                    ' A BNeckline of 7 skips the tank outline and its princess lines. The neckline
                    ' call at the end still runs for Tank and Cut Out whatever BNeckline holds.
                    If udtStyle.BNeckline <> 7 Then
                        SymbolName = "Tank"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Princess seams are added only when BDarts is 1; every other value leaves
                        ' the plain bodice.
                        Select Case udtStyle.BDarts
                            Case 1
                                SymbolName = "TankPrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' The range 0 To 1 matches both 0 and 1. With ULength 2 no
                                ' EmpirePrincess is placed here, although the Gored skirt branch
                                ' later adds it for exactly that length.
                                Select Case udtStyle.ULength
                                    Case 0 To 1
                                        SymbolName = "EmpirePrincess"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If

                ' Bandeau follows the same pattern as Tank: the outline, princess lines when
                ' BDarts is 1, and EmpirePrincess for ULength 0 or 1, with no check on UStyle.
                Case "Bandeau"
                    SymbolName = "Bandeau"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BDarts
                        Case 1
                            SymbolName = "BandeauPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.ULength
                                Case 0 To 1
                                    SymbolName = "EmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Halter shares SpaghettiPrincessBack with Spaghetti Strap. Unlike Tank and
                ' Bandeau, it adds EmpirePrincess only for Maillot or Tankini. For example, a
                ' Bikini with BDarts 1 and ULength 0 gets princess lines but no EmpirePrincess
                ' here.
                Case "Halter"
                    SymbolName = "HalterBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BDarts
                        Case 1
                            SymbolName = "SpaghettiPrincessBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            With udtStyleText
                                Select Case .UStyle
                                    Case "Maillot", "Tankini"
                                        Select Case udtStyle.ULength
                                            Case 0 To 1
                                                SymbolName = "EmpirePrincess"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            End With
                    End Select

                ' Plunge and One Shoulder each place a single symbol, and BDarts and ULength are
                ' not read for them.
                Case "Plunge"
                    SymbolName = "Plunge"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "One Shoulder"
                    SymbolName = "OneShoulderBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Ballerina"
                    ' Only WaistFit 3 selects the unfitted ballerina back; any other value,
                    ' including 0, draws the fitted one.
                    Select Case udtStyle.WaistFit
                        Case 3
                            SymbolName = "UnfittedBallerinaBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FittedBallerinaBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Spaghetti Strap adds EmpirePrincess for ULength 0 or 1 whatever UStyle is,
                ' unlike Halter, which shares its princess symbol.
                Case "Spaghetti Strap"
                    SymbolName = "SpaghettiStrapBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.BDarts
                        Case 1
                            SymbolName = "SpaghettiPrincessBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.ULength
                                Case 0 To 1
                                    SymbolName = "EmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' These bikini-top styles each place one symbol and read no other field.
                Case "String"
                    SymbolName = "BikiniString"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Gathered Band"
                    SymbolName = "GatheredBand"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Horizontal Bra"
                    SymbolName = "BikiniHorizontal"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Seamless"
                    SymbolName = "BikiniSeamless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End With
        ''********* Draw Body of Swimwear *********

        With udtStyleText
            ' Body stage: waistline and side-seam symbols that depend on the upper-garment type.
            Select Case .UStyle
                Case "Bikini"
                    With udtStyleText
                        Select Case .BodiceStyle
                            ' A Bikini gets the empire waistline and upper side only with these
                            ' five bodices. Cut Out, Plunge, Ballerina and the bikini-top styles
                            ' add no body symbols here.
                            Case "Tank", "One Shoulder", "Bandeau", "Halter", "Spaghetti Strap"
                                SymbolName = "EmpireFittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "EmpireFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End With

                Case "Maillot", "Tankini"
                    ' ULength 1 picks the natural-waist symbols and ULength 2 the Empire ones.
                    ' ULength 0, or a WaistFit outside 1 to 3, places no waistline.
                    Select Case udtStyle.ULength
                        Case 1
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SemiFittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "EmpireFittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "EmpireSemiFittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "EmpireUnfittedWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' A Tankini with BDarts 1 and ULength 0 adds PrincessShort. The same
                    ' three-part test at the leg step below turns off the leotard leg drawing for
                    ' this case.
                    If udtStyleText.UStyle = "Tankini" And udtStyle.BDarts = 1 And udtStyle.ULength = 0 Then
                        SymbolName = "PrincessShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Plunge takes no upper-side symbol. Here any WaistFit other than 2 or 3,
                    ' including 0, falls to FittedUpperSide, whereas the waistline choice above
                    ' places nothing for such values.
                    Select Case udtStyleText.BodiceStyle
                        Case "Plunge"

                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SymbolName = "UnFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SemiFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End With

        ' The empty Then branch makes the short-princess Tankini skip the leg drawing. Otherwise a
        ' numeric LStyle of 0 on a non-Bikini calls the leotard legs; Bikini uses the same 0 code
        ' for the panty call further down.
        If udtStyleText.UStyle = "Tankini" And udtStyle.BDarts = 1 And udtStyle.ULength = 0 Then
        Else
            If udtStyle.LStyle = 0 And udtStyleText.UStyle <> "Bikini" Then
                GetLeotardLegStyleBackDrawing()
            End If
        End If

        With udtStyleText
            ' Skirt stage, keyed on the text form of LStyle, unlike the numeric udtStyle.LStyle
            ' tested just above.
            Select Case .UStyle
                Case "Bikini"
                    With udtStyleText
                        ' Bikini skirts ignore WaistFit and ULength: each skirt name maps to one
                        ' symbol, and unlisted names place none.
                        Select Case .LStyle
                            Case "Classic"
                                SymbolName = "StraightSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Gored"
                                SymbolName = "GoredSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Gathered"
                                SymbolName = "GatheredSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Flounced"
                                SymbolName = "FlounceSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Handkerchief"
                                SymbolName = "HandkerchiefBackSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Scarf Hem"
                                SymbolName = "ScarfHemBackSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case "Slash Waist"
                                SymbolName = "SlashWaistBackSkirt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End With

                Case "Tankini", "Maillot"
                    With udtStyleText
                        Select Case .LStyle
                            ' A "No Skirt" Tankini still places the straight skirt symbol that
                            ' matches its WaistFit, while a Maillot with "No Skirt" places nothing
                            ' here.
                            Case "No Skirt"
                                With udtStyleText
                                    Select Case .UStyle
                                        Case "Tankini"
                                            Select Case udtStyle.WaistFit
                                                Case 1
                                                    SymbolName = "StraightSkirt"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "SemiFittedStraightSkirt"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "UnfittedStraightSkirt"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                                End With

                            Case "Classic"
                                ' This WaistFit mapping (1 fitted, 2 semi-fitted, 3 unfitted)
                                ' repeats for every Tankini and Maillot skirt below. A value
                                ' outside 1 to 3 draws no skirt.
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "StraightSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedStraightSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedStraightSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case "Gored"
                                ' Gored with ULength 2 first adds EmpirePrincess, matching the
                                ' empire length that the bodice stage leaves out. Then the gored
                                ' skirt is chosen by WaistFit.
                                Select Case udtStyle.ULength
                                    Case 2
                                        SymbolName = "EmpirePrincess"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "GoredSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedGoredSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedGoredSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case "Gathered"
                                ' Gathered crosses two choices: WaistFit picks the fit family and
                                ' ULength 2 picks the empire variant. For example, WaistFit 2 with
                                ' ULength 1 gives SemiFittedGatheredSkirt, and WaistFit 3 with
                                ' ULength 2 gives UnfittedEmpireGatheredSkirt.
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        Select Case udtStyle.ULength
                                            Case 2
                                                SymbolName = "EmpireGatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "GatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case udtStyle.ULength
                                            Case 2
                                                SymbolName = "SemiFittedEmpireGatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "SemiFittedGatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.ULength
                                            Case 2
                                                SymbolName = "UnfittedEmpireGatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "UnfittedGatheredSkirt"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Flounced uses the plain WaistFit mapping with no empire variant, so
                            ' ULength does not change the symbol.
                            Case "Flounced"
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "FlounceSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedFlounceSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedFlounceSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' The fitted Handkerchief symbol is the same one the Bikini branch
                            ' uses. The semi-fitted and unfitted symbols use a different name
                            ' order ending in SkirtBack.
                            Case "Handkerchief"
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "HandkerchiefBackSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedHandkerchiefSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedHandkerchiefSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Scarf Hem has the same structure as Handkerchief: the shared fitted
                            ' symbol plus fit-specific SkirtBack variants.
                            Case "Scarf Hem"
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "ScarfHemBackSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedScarfHemSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedScarfHemSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Slash Waist also follows that structure, and any WaistFit outside 1
                            ' to 3 leaves the skirt out.
                            Case "Slash Waist"
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "SlashWaistBackSkirt"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SemiFittedSlashWaistSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "UnfittedSlashWaistSkirtBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End With
            End Select
        End With

        With udtStyleText
            Select Case .UStyle
                Case "Bikini"
                    ' A Bikini with numeric LStyle 0 gets the panty drawing. This is the Bikini
                    ' counterpart of the leotard leg call that other upper styles receive for the
                    ' same code.
                    If udtStyle.LStyle = 0 Then
                        GetPantyBackDrawing()
                    End If
            End Select
        End With

        ' Finishing stage: neckline and open-back details, placed after the body and skirt.
        With udtStyleText
            Select Case .BodiceStyle
                Case "Tank", "Cut Out"

                    ' Tank and Cut Out hand the neckline to GetSwimwearNecklineBackDrawing for
                    ' every BNeckline, including the 7 that skipped the tank outline.
                    GetSwimwearNecklineBackDrawing()
                Case "Bandeau"

                    ' A Bandeau with ULength 0 gets the open back and empire line for any UStyle.
                    ' The crotch symbol is added unless LeotardLegStyle is 5.
                    If udtStyle.ULength = 0 Then
                        SymbolName = "FOpenBandeau"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "BackEmpire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.LeotardLegStyle <> 5 Then
                            SymbolName = "LeotardBackCrotch"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                ' Halter and Spaghetti Strap get this open-back set only on a Maillot with ULength
                ' 0. A Tankini or Bikini with the same length gets nothing here.
                Case "Halter", "Spaghetti Strap"
                    With udtStyleText
                        Select Case .UStyle
                            Case "Maillot"
                                If udtStyle.ULength = 0 Then
                                    SymbolName = "SpaghettiFOpenBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "BackEmpire"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.LeotardLegStyle <> 5 Then
                                        SymbolName = "LeotardBackCrotch"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If
                        End Select
                    End With

                Case "Plunge"
                    ' Plunge adds the crotch for any UStyle and ULength, with the same
                    ' LeotardLegStyle 5 exclusion as the other branches.
                    If udtStyle.LeotardLegStyle <> 5 Then
                        SymbolName = "LeotardBackCrotch"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End With

        ' The DeSelectAll result is stored in ReturnVal and not checked in this method. The canvas
        ' is then shown and ZoomAllTool is called after every symbol has been placed.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub
End Module
