' Chooses which back-view symbols to draw for the current garment style, reading the shared
' udtStyle and udtStyleText records, and places each one by setting the shared SymbolName and
' passing it with dpP0 to PlaceBackDrawingSymbolBP. One procedure runs four independent Select
' blocks in a fixed order: back dart or princess-seam style from BDarts, front-dart styles 10 and
' 11 that also show on the back, hem extensions for BDarts 5 to 7, and finally back torso darts
' through GetBackTorsoDartsDrawing. iLength is filled once from GetDrawingLength before any block
' runs, and every hem choice below reads it. Symbols from the blocks add up, so one style can
' receive many placements in a single call.
Imports CalvaNia.modNumbers
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modStructures
Imports DevExpress.XtraEditors

Partial Module modDrawingsBack


    ''' <summary>
    ''' Gives no return value; its output is the series of PlaceBackDrawingSymbolBP calls it makes.
    ''' SymbolName is left holding the last symbol placed, so code that reads it after this call
    ''' sees that name rather than an empty value.
    ''' </summary>
    Friend Sub GetBackDartsDrawing()

        ' Sleeve style 45 ends the call at once, so none of the four blocks below places anything,
        ' not even the torso darts at the end.
        If udtStyle.SleeveStyle = 45 Then Exit Sub
        ' iLength is stored, not local, and must be set before the hem choices below; the blocks
        ' test its values 1, 2 and 3, and any other value falls to a Case Else or places nothing.
        iLength = GetDrawingLength()

        ' First block: exactly one BDarts value is handled, and values outside 1 to 8 place
        ' nothing here.
        Select Case udtStyle.BDarts
            Case 1
                ' VB's And does not short-circuit, so every test is evaluated; if any one matches
                ' (Raglan, One Shoulder, collar 19 or 20, front neckline 22 or 23), no shoulder
                ' dart or gather symbol is placed at all for BDarts 1.
                If udtStyleText.UStyle <> "Raglan" _
                                         And udtStyle.CollarStyle <> 19 And udtStyle.CollarStyle <> 20 _
                                         And udtStyleText.UStyle <> "One Shoulder" And udtStyle.FNeckline <> 23 And udtStyle.FNeckline <> 22 Then
                    ' Dart shape 2 swaps the darts for a single gathers symbol; every other shape
                    ' falls through to the paired dart symbols.
                    Select Case udtStyle.BDartShape
                        Case 2
                            SymbolName = "ShoulderGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            If udtStyle.SleeveStyle <> 45 Then
                                ' Back closure 4 draws only the left-hand symbol; every other
                                ' closure value draws both the right and the left symbol, in that
                                ' order.
                                If udtStyle.BClosure = 4 Then
                                    SymbolName = "BShoulderDartsL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "BShoulderDartsR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BShoulderDartsL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                    End Select
                End If

            ' Neck darts follow the same closure rule as shoulder darts: closure 4 gives the left
            ' symbol alone, anything else gives right then left.
            Case 2
                If udtStyle.SleeveStyle <> 45 Then
                    If udtStyle.BClosure = 4 Then
                        SymbolName = "BNeckDartsL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "BNeckDartsR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "BNeckDartsL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If

            ' Armhole dart symbols exist for armhole types 1 and 4 only; types 0 and 2 get no back
            ' dart from this case.
            Case 3
                Select Case udtStyle.ArmholeType
                    Case 1
                        If udtStyle.SleeveStyle <> 45 Then
                            SymbolName = "BArmscyeDarts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "SleevelessArmscyeDart"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 4
                SymbolName = "BCenterDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Shoulder princess style: EmpirePrincess is placed first for every upper style, then
            ' at most one shoulder-seam symbol picked by UStyle.
            Case 5
                SymbolName = "EmpirePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' UStyle is compared as exact, case-sensitive text, so a spelling that differs
                ' from these literals goes to Case Else.
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        ' Off Shoulder adds a shoulder line only with no collar (CollarStyle 0)
                        ' and back neckline 2 or 3; any other combination leaves just
                        ' EmpirePrincess.
                        Select Case udtStyle.CollarStyle
                            Case 0
                                Select Case udtStyle.BNeckline
                                    Case 2
                                        SymbolName = "OffShoulderScoopShoulder"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "OffShoulderVShoulder"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    Case "Sundress", "Halter"
                        SymbolName = "SunSqShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Strapless deliberately adds nothing beyond EmpirePrincess.
                        If udtStyleText.UStyle = "Strapless" Then
                        ElseIf udtStyleText.UStyle = "Yoked" And udtStyle.BYoke = True Then
                            SymbolName = "YokedShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt"
                                    SymbolName = "YokeShoulderPrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Collar styles 19 and 20 use the sailor version of each
                                    ' princess line throughout this procedure; the same test
                                    ' recurs for BDarts 6, 7 and 8.
                                    If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                                        SymbolName = "ShoulderPrincessBSailor"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "ShoulderPrincess"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        End If
                End Select

            ' Armhole princess style: unlike BDarts 5, the upper line here depends on armhole
            ' type, and Wrap Dress does not place EmpirePrincess.
            Case 6
                Select Case udtStyleText.UStyle
                    ' For Wrap Dress an unmatched armhole type places no armhole symbol, but the
                    ' extension symbol below is still added.
                    Case "Wrap Dress"
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Placed for every Wrap Dress regardless of armhole type, after the
                        ' armhole-specific symbol.
                        SymbolName = "ArmscyePrincessWrapExt"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Off Shoulder ignores armhole type and collar; back neckline 2 or 3 chooses
                    ' the armhole line, and other neckline values leave only EmpirePrincess.
                    Case "Off Shoulder"
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.BNeckline
                            Case 2
                                SymbolName = "OffShoulderScoopArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderVArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' With a sailor collar the armhole type is not consulted; otherwise types 1,
                    ' 2, 4 and 0 each have their own symbol and any other type adds none.
                    Case Else
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                            SymbolName = "ArmscyePrincessBSailor"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyle.ArmholeType
                                Case 1
                                    SymbolName = "ArmscyePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "CasualArmscyePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SleevelessArmscyePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 0
                                    SymbolName = "JumperArmscyePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

            ' Neckline princess style: EmpirePrincess plus one neckline seam, sailor or plain; no
            ' armhole or hem symbols are chosen here, and the hem comes from the third block.
            Case 7
                SymbolName = "EmpirePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                    SymbolName = "NecklinePrincessBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "BNecklinePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Princess panel style: this case places its own hem symbols, so the third block
            ' (BDarts 5 to 7) skips it. Example with collar 0, armhole 2, sweep 1, train 0 and
            ' iLength 3: EmpirePrincess, EmpirePrincessPanel, CasualPrincessPanel,
            ' ShoulderPrincess, PrincessShort, PrincessPanelShort, PrincessKnee, PrincessLong,
            ' PrincessPanelKnee, PrincessPanelLong.
            Case 8
                SymbolName = "EmpirePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "EmpirePrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' With a sailor collar only armhole type 4 has its own panel symbol; every other
                ' armhole type shares PrincessPanelSailor.
                If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                    If udtStyle.ArmholeType = 4 Then
                        SymbolName = "SleevelessPrincessPanelBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "PrincessPanelSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Else
                    ' An armhole type other than 0, 1, 2 or 4 places no panel symbol here, though
                    ' the shoulder and hem symbols that follow are still placed.
                    Select Case udtStyle.ArmholeType
                        Case 1
                            SymbolName = "PrincessPanel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CasualPrincessPanel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleevelessPrincessPanel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 0
                            SymbolName = "JumperPrincessPanel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' The shoulder seam is added on top of the panel for every BDarts 8 style, sailor
                ' or plain.
                If udtStyle.CollarStyle = 19 Or udtStyle.CollarStyle = 20 Then
                    SymbolName = "ShoulderPrincessBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ShoulderPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Hemline sweep values 1 and 3 share the straight princess symbols, 2 uses flared
                ' symbols, and any other sweep adds no hem symbols.
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        ' The short pieces are skipped only for train style 2, while the knee and
                        ' long pieces below need train style 0; train style 1, for example, gets
                        ' the short pieces but nothing longer.
                        If udtStyle.TrainStyle <> 2 Then
                            SymbolName = "PrincessShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Lengths build up: iLength 2 adds the knee pieces, 3 adds knee and long,
                        ' and 1 adds nothing more than the short pieces.
                        If udtStyle.TrainStyle = 0 Then
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessPanelLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Flared sweep depends only on train style not being 2. Knee length adds
                    ' FlaredKneeHem, while long length adds FlaredLongHem and no knee hem.
                    Case 2
                        If udtStyle.TrainStyle <> 2 Then
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLongHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessPanelLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Any length other than 2 or 3, including 1, falls back to the
                                ' straight short princess and panel symbols.
                                Case Else
                                    SymbolName = "PrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessPanelShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

        ' Second block: runs for every BDarts value, so front-dart styles 10 and 11 add their back
        ' symbols on top of whatever the first block placed.
        Select Case udtStyle.FDarts
            ' FDarts 10 places the panel pieces on the back; for a BDarts 8 style with armhole
            ' type 1 this repeats EmpirePrincessPanel, PrincessPanel and the matching hem panels.
            Case 10
                SymbolName = "EmpirePrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Train style 2 keeps only the upper panel symbols; any other train style adds the
                ' short panel plus the length-dependent knee and long pieces.
                If udtStyle.TrainStyle <> 2 Then
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' FDarts 11 places the upper side symbol, then, as with FDarts 10, train style 2 stops
            ' before any lower or hem symbol.
            Case 11
                SymbolName = "UnfittedFlaredUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Each length adds one hem symbol: FlaredKneeHem for 2, FlaredLongHem for 3,
                ' FlaredShortHem otherwise.
                If udtStyle.TrainStyle <> 2 Then
                    SymbolName = "UnfittedFlaredLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedFlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UnfittedFlaredLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Any iLength other than 2 or 3 gets the short hem symbol.
                        Case Else
                            SymbolName = "FlaredShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
        End Select

        ' Third block: hem symbols for BDarts 5, 6 and 7, whose first-block cases place no hem
        ' symbols.
        Select Case udtStyle.BDarts
            Case 5 To 7
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        ' Shirt-tail hem shape 2 wins over style; for a Dress Shirt without hem
                        ' shape 2 the short piece is still a shirt tail, but the knee and long
                        ' pieces below follow HemShape, so they are the plain princess symbols.
                        If udtStyle.HemShape = 2 Then
                            SymbolName = "PrincessShirtTailBackShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Outside a Dress Shirt, train style 2 suppresses the short piece.
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt"
                                    SymbolName = "PrincessShirtTailBackShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    If udtStyle.TrainStyle <> 2 Then
                                        SymbolName = "PrincessShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        End If
                        ' Longer pieces need train style 0. With hem shape 2 a single shirt-tail
                        ' symbol covers the length; otherwise long length places both knee and
                        ' long princess symbols.
                        If udtStyle.TrainStyle = 0 Then
                            Select Case iLength
                                Case 2
                                    If udtStyle.HemShape = 2 Then
                                        SymbolName = "PrincessShirtTailBackKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case 3
                                    If udtStyle.HemShape = 2 Then
                                        SymbolName = "PrincessShirtTailBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        End If
                    ' Unlike the BDarts 8 flared sweep, this branch needs train style 0, gives
                    ' iLength 1 the straight short piece, and places no Hem symbols.
                    Case 2
                        If udtStyle.TrainStyle = 0 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

        ' Fourth block: back torso darts. Strapless draws them only when NumBTorsoDarts is exactly
        ' 2, so 1 or 3 draws none.
        Select Case udtStyleText.UStyle
            Case "Strapless"
                ' Both flags are passed as True on every call from this procedure.
                If udtStyle.NumBTorsoDarts = 2 Then
                    GetBackTorsoDartsDrawing(True, True)
                End If
            Case Else
                ' Front-dart style 10 suppresses back torso darts for every non-strapless style;
                ' otherwise any positive dart count draws them, and zero or negative counts draw
                ' none.
                Select Case udtStyle.FDarts
                    Case 10
                    Case Else
                        If udtStyle.NumBTorsoDarts > 0 Then
                            GetBackTorsoDartsDrawing(True, True)
                        End If
                End Select
        End Select

    End Sub

End Module
