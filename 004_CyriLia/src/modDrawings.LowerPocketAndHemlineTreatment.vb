' Chooses and places named drawing symbols for a garment's lower pocket and its hemline treatment,
' based on style settings held in shared module state (udtStyleText, udtStyle). Both procedures
' nest Select Case blocks over those settings to build a single symbol name in the shared
' SymbolName variable. They then hand that name to modFunctionCalls.PlaceDrawingSymbolBP with the
' same base point, dpP0. Neither procedure returns a value; its only effect is the symbols it
' places. A combination that matches no branch places nothing and leaves SymbolName holding
' whatever was last assigned. dpP0 and the style records must therefore be set before either
' procedure is called.
Imports CADEngineCameo.NET
Imports System.Data.SqlServerCe
Imports DevExpress.Utils.Taskbar.Core

Partial Module modDrawings

#Region "Methods"

#Region "Pocket Methods"
    ''' <summary>
    ''' Reads the pocket style as text from udtStyleText.LPocket, narrows it by the numeric udtStyle
    ''' fields where a style has fit or length variants, and places at most one symbol at dpP0. A
    ''' pocket text that matches none of the listed names, such as an empty string, places nothing.
    ''' </summary>
    Friend Sub GetLowerPocketDrawing()
        ' ********************************************************************************
        ' Description:  This procedure gets the "Lower" pocket drawing.
        '
        '     Parameters:
        '      Name                   Type           I/O          Description
        '
        ' Change History:
        ' Date      Reason
        ' 09/26/08  Change For...Next to a For loop and use seam name in Case statement
        ' 09/20/22  Replaced base point so pbase variable not used
        ' ********************************************************************************                       
        Select Case udtStyleText.LPocket
            ' These three pocket styles have a single drawing each, so they ignore WaistFit and
            ' ULength and place their symbol directly.
            Case "Zip Pouch" : SymbolName = "LZipPouch" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Welt" : SymbolName = "LWelt" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash" : SymbolName = "SlashPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Front Hip is the only pocket that branches on udtStyle.ULength as well as on
            ' WaistFit.
            Case "Front Hip"
                Select Case udtStyle.ULength
                    ' ULength 0, 2 or 3 selects the "Jmp"-prefixed set of drawings; any other
                    ' ULength value falls through to the plain set below. For example, ULength 2
                    ' with WaistFit 3 places "JmpUnfittedFrontHip", while ULength 1 with WaistFit
                    ' 3 places "UnfittedFrontHip".
                    Case 0, 2, 3
                        Select Case udtStyle.WaistFit
                            ' WaistFit 1, 2 and 3 map to the fitted, semi-fitted and unfitted
                            ' drawing names. Any other WaistFit value, here and in each pocket
                            ' branch below, places no symbol.
                            Case Is = 1 : SymbolName = "JmpFrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "JmpSemiFittedFrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3 : SymbolName = "JmpUnfittedFrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case Is = 1 : SymbolName = "FrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "SemiFittedFrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3 : SymbolName = "UnfittedFrontHip" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Both the "Control" and "Inseam" texts share one set of inseam pocket drawings.
            Case "Control", "Inseam"
                Select Case udtStyle.WaistFit
                    Case Is = 1 : SymbolName = "InseamPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2 : SymbolName = "SemiFittedInseamPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3 : SymbolName = "UnfittedInseamPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Trouser, Western, Scoop and Jeans each follow the same pattern: a base name for
            ' WaistFit 1, with a "SemiFitted" or "Unfitted" prefix for WaistFit 2 or 3.
            Case "Trouser"
                Select Case udtStyle.WaistFit
                    Case Is = 1 : SymbolName = "TrouserPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2 : SymbolName = "SemiFittedTrouserPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3 : SymbolName = "UnfittedTrouserPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Western"
                Select Case udtStyle.WaistFit
                    Case Is = 1 : SymbolName = "WesternPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2 : SymbolName = "SemiFittedWesternPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3 : SymbolName = "UnfittedWesternPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Scoop"
                Select Case udtStyle.WaistFit
                    Case Is = 1 : SymbolName = "ScoopPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2 : SymbolName = "SemiFittedScoopPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3 : SymbolName = "UnfittedScoopPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Jeans"
                Select Case udtStyle.WaistFit
                    Case Is = 1 : SymbolName = "JeansPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2 : SymbolName = "SemiFittedJeansPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3 : SymbolName = "UnfittedJeansPocket" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
#End Region

#Region "Hem and Hand Methods"
    ''' <summary>
    ''' Places the hem symbol or symbols for the current style by combining
    ''' udtStyle.HemlineTreatment, udtStyle.HemlineSweep, the length code from GetDrawingLength and,
    ''' for Godet only, udtStyle.WaistFit. Treatment codes not handled below, such as 1 or 5, place
    ''' nothing.
    ''' </summary>
    Friend Sub GetHemlineTreatmentDrawing()
        ' ********************************************************************************
        ' Description: This procedure gets the proper hem by relating the style name to
        '   a particular drawing name and inserts it.
        '
        '     Parameters:
        '      Name                   Type           I/O          Description
        '
        ' Change History:
        ' Date      Reason
        '
        ' ********************************************************************************

        'calculate the quartile point that you will insert the symbol in relation to.
        iLength = GetDrawingLength()

        ' iLength is assigned before this Select rather than inside it, because every treatment
        ' branch uses it to pick Long, Knee or Short. The value also stays in the shared variable
        ' after the procedure returns.
        Select Case udtStyle.HemlineTreatment
            Case Is = 3 'Ruffle
                ' In every treatment except Band, HemlineSweep 1 selects the "Straight" drawings
                ' and 2 the "Flared" drawings. Any other sweep value places nothing.
                Select Case udtStyle.HemlineSweep
                    Case Is = 1
                        Select Case iLength
                            ' iLength 3 selects the long drawing and 2 the knee drawing. Every
                            ' other length value, including 0 and 1, falls to the short drawing,
                            ' so a short symbol is placed whenever treatment and sweep match.
                            Case Is = 3 : SymbolName = "StraightRuffleLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "StraightRuffleKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "StraightRuffleShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2
                        Select Case iLength
                            Case Is = 3 : SymbolName = "FlaredRuffleLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "FlaredRuffleKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "FlaredRuffleShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Flounce uses the same sweep and length mapping as Ruffle, with "Flounce" in the
            ' symbol names.
            Case Is = 4 'Flounce
                Select Case udtStyle.HemlineSweep
                    Case Is = 1
                        Select Case iLength
                            Case Is = 3 : SymbolName = "StraightFlounceLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "StraightFlounceKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "StraightFlounceShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2
                        Select Case iLength
                            Case Is = 3 : SymbolName = "FlaredFlounceLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "FlaredFlounceKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "FlaredFlounceShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Godet is the only treatment that places two symbols: the godet drawing first, then a
            ' separate hem drawing. Both are placed at dpP0.
            Case Is = 6 'Godet
                Select Case udtStyle.HemlineSweep
                    Case Is = 1
                        Select Case iLength
                            ' Straight long and knee godets have no fit variants, so WaistFit is
                            ' not consulted here.
                            Case Is = 3
                                SymbolName = "GodetStraightLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLongHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "GodetStraightKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' For a short straight godet, only the godet drawing depends on
                            ' WaistFit; the hem drawing after this inner Select is placed
                            ' regardless.
                            Case Else
                                Select Case udtStyle.WaistFit
                                    Case Is = 1 : SymbolName = "GodetStraightFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2 : SymbolName = "GodetStraightSemiFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3 : SymbolName = "GodetStraightUnFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' This line sits outside the WaistFit Select, so it still runs
                                ' when WaistFit is not 1, 2 or 3. In that case only
                                ' "StraightShortHem" is placed, with no godet drawing.
                                SymbolName = "StraightShortHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Flared godets branch on WaistFit before length, the reverse of the straight
                    ' case. The long and knee results are identical for all three fits, and only
                    ' the short godet name carries the fit. Example: WaistFit 2 with iLength 1
                    ' places "GodetFlaredSemiFittedShort" then "FlaredShortHem".
                    Case Is = 2
                        ' Unlike the straight branch, a WaistFit outside 1 to 3 here matches no
                        ' case, so neither the godet nor the hem drawing is placed.
                        Select Case udtStyle.WaistFit
                            Case Is = 1
                                Select Case iLength
                                    Case Is = 3
                                        SymbolName = "GodetFlaredLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "GodetFlaredKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Any length other than 3 or 2 counts as short and pairs the
                                    ' fitted short godet with "FlaredShortHem".
                                    Case Else
                                        SymbolName = "GodetFlaredFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 2
                                Select Case iLength
                                    Case Is = 3
                                        SymbolName = "GodetFlaredLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "GodetFlaredKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' The semi-fitted short case differs from the fitted one only
                                    ' in the godet symbol; the hem symbol is the same
                                    ' "FlaredShortHem".
                                    Case Else
                                        SymbolName = "GodetFlaredSemiFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 3
                                Select Case iLength
                                    Case Is = 3
                                        SymbolName = "GodetFlaredLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "GodetFlaredKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' The unfitted short case likewise changes only the godet
                                    ' symbol and keeps the shared flared short hem.
                                    Case Else
                                        SymbolName = "GodetFlaredUnFittedShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' Hand follows the Ruffle and Flounce pattern of sweep 1 or 2 by length, with "Hand"
            ' in the names.
            Case Is = 7 'Hand
                Select Case udtStyle.HemlineSweep
                    Case Is = 1
                        Select Case iLength
                            Case Is = 3 : SymbolName = "StraightHandLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "StraightHandKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "StraightHandShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 2
                        Select Case iLength
                            Case Is = 3 : SymbolName = "FlaredHandLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "FlaredHandKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "FlaredHandShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ribbing makes the same length choice with If/ElseIf instead of a nested Select: 3 is
            ' long, 2 is knee, and any other value is short.
            Case Is = 8 'Ribbing
                Select Case udtStyle.HemlineSweep
                    Case Is = 1
                        ' For example, HemlineTreatment 8, HemlineSweep 1 and iLength 2 skip the
                        ' first test and place "StraightRibbingKnee".
                        If iLength = 3 Then
                            SymbolName = "StraightRibbingLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "StraightRibbingKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "StraightRibbingShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' The flared ribbing branch mirrors the straight one, with "Flared" drawing
                    ' names.
                    Case Is = 2
                        If iLength = 3 Then
                            SymbolName = "FlaredRibbingLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "FlaredRibbingKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FlaredRibbingShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Band is the only treatment whose sweep test ends in Case Else. Sweep 2 selects the
            ' flared band drawings, and every other sweep value, including 1 and 0, selects the
            ' plain band drawings. A band hem is therefore placed for any sweep.
            Case Is = 2 'Band
                Select Case udtStyle.HemlineSweep
                    Case Is = 2
                        Select Case iLength
                            Case Is = 3 : SymbolName = "SkirtBandFlaredLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "SkirtBandFlaredKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "SkirtBandFlaredShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' This is where a sweep of 1, or any value that is not 2, ends up. It then
                    ' uses the same 3 to long, 2 to knee, otherwise short length mapping.
                    Case Else
                        Select Case iLength
                            Case Is = 3 : SymbolName = "SkirtBandLong" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2 : SymbolName = "SkirtBandKnee" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "SkirtBandShort" : modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

#End Region


#End Region

End Module
