' Adds to the back drawing the symbol that joins the armhole to the bodice. The choice depends on
' the sleeve style, the upper-style text, the back neckline code and the armhole type, all read
' from the shared style records. Each branch sets SymbolName and passes it with dpP0 to
' modFunctionCalls.PlaceBackDrawingSymbolBP, so one call places at most two symbols.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module modVELSANIADrawingsBack
    '*** Variable Declarations ***
    ''' <summary>
    ''' Sleeve styles 16 and 20 place no armhole symbol, whatever the neckline or armhole type.
    ''' </summary>
    Private Sub VELSANIAGetArmholeStyleBackDrawing()
        'If sleeveless with no neckline then exit
        If Not (udtStyle.SleeveStyle = 16 Or udtStyle.SleeveStyle = 20) Then


            'The connecting armhole to the bodice
            Select Case udtStyleText.UStyle
                'N/A
                Case "Pinafore", "Pinafore Vest", "Ballerina", "Tie Top", "Formal Vest", "Jeans", "Pleated Shrug"
                ' The styles listed in the case above end here with nothing placed, while every
                ' other style goes on to the sleeve, neckline and armhole tests.
                Case Else
                    ' Sleeve styles 21 and 7 always take Classic, so the neckline and armhole type
                    ' are never consulted for them.
                    If udtStyle.SleeveStyle = 21 Or udtStyle.SleeveStyle = 7 Then
                        SymbolName = "Classic"

                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        ' Apart from those sleeves, the back neckline decides first: 13 draws both
                        ' arm pieces, 16 draws them under conditions, and every other code falls
                        ' through to the armhole type.
                        Select Case udtStyle.BNeckline
                            Case 13
                                'Tank - Draw the Upper and Lower Arm
                                SymbolName = "ClassicUpperArm"

                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicLowerArm"

                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Under neckline 16 the two pieces are tested separately. A sleeve
                            ' style of 0 or below skips the upper arm, and a Sundress skips the
                            ' lower arm, so a Sundress with sleeve style 0 places nothing at all.
                            Case 16
                                'Sleeveless - Draw the Lower Arm
                                If udtStyle.SleeveStyle > 0 Then
                                    SymbolName = "ClassicUpperArm"

                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                If udtStyleText.UStyle <> "Sundress" Then
                                    SymbolName = "ClassicLowerArm"

                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If
                            Case Else
                                ' Armhole types 2 and 3 both map to Casual. A type outside 1 to 5
                                ' places no armhole symbol.
                                Select Case udtStyle.ArmholeType
                                    Case 1
                                        'Place Classic
                                        SymbolName = "Classic"

                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        'Casual
                                        SymbolName = "Casual"

                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        'Casual
                                        SymbolName = "Casual"

                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        'Sleeveless/Collar - Place Sleeveless (not for Jumper)
                                        If udtStyleText.UStyle <> "Jumper" Then
                                            SymbolName = "Sleeveless"

                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case 5
                                        'Straight Arm
                                        SymbolName = "StraightArm"

                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
            End Select
        End If

    End Sub
End Module
