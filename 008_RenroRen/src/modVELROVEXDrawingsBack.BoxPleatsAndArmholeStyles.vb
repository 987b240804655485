' Chooses named symbols for the back drawing's pleats and armhole shape and places them, driven by
' the shared style records udtStyle and udtStyleText and by the garment type in giGarmentType.
' Both routines only set the module-level SymbolName and pass it, with the anchor point dpP0, to
' PlaceBackDrawingSymbolBP, so each placement is a separate call and several symbols stack on the
' same drawing. The box-pleat routine first fills iLength from VELROVEXGetDrawingLength and uses
' it to pick Long, Knee or Short variants. The armhole routine reads no length or garment type.
' Neither routine returns a value or removes symbols placed earlier.
Partial Module modVELROVEXDrawingsBack

#Region "Back Drawing Stuff"

    ''' <summary>
    ''' Places pleat symbols for garment types 3, 8 and 2/4/7; any other garment type places
    ''' nothing, though the length is still computed. In types 8 and 2/4/7 the pleat flags are
    ''' tested independently, so a style with box, side and kick pleats set gets all three sets of
    ''' symbols.
    ''' </summary>
    Friend Sub VELROVEXGetBackBoxPleatDrawing()

        ' iLength is module-level and is refreshed here on every call. Every length branch below
        ' reads it: 3 and 2 select the Long and Knee variants, and any other value gives the Short
        ' variant or no extra symbol.
        iLength = VELROVEXGetDrawingLength()

        Select Case giGarmentType
            Case 3
                ' Garment type 3 places nothing at all when the back has a yoke. Otherwise it
                ' checks no pleat flag, so a box pleat symbol is always drawn, preceded by a
                ' neck-opening symbol for the listed upper styles.
                If udtStyle.BYoke Then Exit Sub

                ' For the listed styles the neck opening is placed before the pleat. Sundress,
                ' Halter and Bib Top share the square-neck opening with the empire pleat, while
                ' Off Shoulder, Strapped and Tie Top pair their openings with the jewel pleat.
                Select Case udtStyleText.UStyle
                    Case "Sundress", "Halter", "Bib Top"
                        SymbolName = "FOpenSunSqNeck"                               'Square neck notch for empire box pleat back
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireBoxPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Strapless"
                        SymbolName = "FOpenStrapless"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireBoxPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Off Shoulder", "Strapped"
                        SymbolName = "OpenStrappedScoop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "JewelBoxPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Tie Top"
                        SymbolName = "FOpenScoop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "JewelBoxPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "JewelBoxPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The short extension is placed unconditionally for this garment type, and the
                ' length switch below only adds to it. iLength 3 gives BoxPleatExtShort plus
                ' BoxPleatExtLong, iLength 2 gives the short plus the knee extension, and any
                ' other length leaves only the short one.
                SymbolName = "BoxPleatExtShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' comment next lines to remove extension at bottom of back
                Select Case iLength
                    Case 3
                        SymbolName = "BoxPleatExtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BoxPleatExtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Garment type 8 never checks a yoke, and each of the three pleat flags adds its own
            ' symbols independently.
            Case 8

                ' The center box pleat picks its body by lower style, then exactly one extension
                ' by length. This differs from type 3, where the short extension is always added
                ' first.
                If udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.LStyle
                        Case "Jeans", "Hip Hugger"
                            SymbolName = "HipHuggerBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' comment next lines to remove extension at bottom of box pleat
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' A kick pleat places exactly one symbol, chosen by iLength alone.
                If udtStyle.BKickPleat Then
                    ' comment next lines to remove extension at bottom of kick pleat
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Side pleats always place the base side-pleat symbol for the length. A Gored
                ' lower style adds the princess-line variant of the same length, and only two
                ' gores add the panel variant as well. Example: iLength 2, Gored and NumGores 2
                ' places SidePleatKnee, SidePleatPrincessKnee and SidePleatPanelKnee; with
                ' NumGores 3 the panel symbol is skipped.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If

            ' Types 2, 4 and 7 share one rule set. The center box pleat needs both no back yoke
            ' and the box-pleat flag, but the side and kick pleat blocks below run whatever the
            ' yoke setting.
            Case 2, 4, 7
                If udtStyle.BYoke = False And udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.UStyle
                        Case "Peplum"
                            ' A Peplum with a belted back gets the waistband pleat; without the
                            ' belt it falls back to the jewel pleat like any other style.
                            If udtStyle.BeltedBack Then
                                SymbolName = "PeplumWaistbandBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case "Dress Shirt"
                            ' Dress Shirt places a waist yoke pleat and its own shirt-tail
                            ' extension, and the generic BoxPleatExtShort below is still added
                            ' after them.
                            SymbolName = "YokePleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirtTailPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "JewelBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The neck opening is a second, separate switch placed after the pleat, so a
                    ' Sundress gets JewelBoxPleat and then FOpenSunSqNeck. Styles not listed get
                    ' no opening symbol.
                    Select Case udtStyleText.UStyle
                        Case "Sundress"
                            SymbolName = "FOpenSunSqNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Tie Top"
                            ' Tie top beefed up fold open neck curve for more room.
                            SymbolName = "FOpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Peasant"
                            SymbolName = "FOpenPeasant"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' comment next lines to remove extension at bottom of back
                    SymbolName = "BoxPleatExtShort"
                    ' As in type 3, the short extension is always placed, and iLength 3 or 2
                    ' stacks the long or knee extension on top of it.
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Here the side-pleat variants are chosen by the back dart code rather than by
                ' lower style: BDarts 5 through 8 adds the princess symbol, and only 8 also adds
                ' the panel symbol. Example: iLength 3 with BDarts 8 places SidePleatLong,
                ' SidePleatPrincessLong and SidePleatPanelLong. BDarts 6 stops after the princess
                ' symbol, and BDarts 4 gives only SidePleatLong.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 5, 6, 7, 8
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.BDarts
                                Case 8
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 5, 6, 7, 8
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.BDarts
                                Case 8
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 5, 6, 7, 8
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.BDarts
                                Case 8
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

                ' Makes the same single kick-pleat choice by length as garment type 8.
                If udtStyle.BKickPleat Then
                    ' comment next lines to remove extension at bottom of back
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Places at most two armhole symbols for the back. The choice is made by sleeve style first,
    ''' then upper style, then back neckline, then armhole type, and a match on any do-nothing case
    ''' leaves the drawing unchanged. Unlike the pleat routine, it ignores giGarmentType and
    ''' iLength.
    ''' </summary>
    Friend Sub VELROVEXGetArmholeStyleBackDrawing()

        ' Sleeve style 27 suppresses every armhole symbol before any upper style is examined.
        If udtStyle.SleeveStyle = 27 Then
            ' do nothing
        Else

            ' These upper styles get no armhole symbol whatever their sleeve, neckline or armhole
            ' type; only styles that fall to Case Else go on.
            Select Case udtStyleText.UStyle
                Case "Halter", "Strapped", "Strapless", "One Shoulder", "Off Shoulder", "Victorian", "Bias Cut Slip"
                    ' do nothing
                Case "Chemise", "Kimono Robe", "Jeans", "Poncho", "Tie Top"
                    ' do nothing
                Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Pinafore Vest"
                    ' do nothing
                Case Else
                    ' Sleeve styles 31 and 7 force the Classic symbol and skip the neckline and
                    ' armhole-type checks, while sleeve style 45 places nothing.
                    If udtStyle.SleeveStyle = 31 Or udtStyle.SleeveStyle = 7 Then
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf udtStyle.SleeveStyle = 45 Then
                        ' do nothing
                    Else
                        ' Neckline codes 13 and 16 override the armhole type with the split upper
                        ' and lower arm symbols; any other neckline is resolved by ArmholeType.
                        Select Case udtStyle.BNeckline
                            Case 13
                                SymbolName = "ClassicUpperArm"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicLowerArm"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 16
                                ' For neckline 16 the two halves are independent: the upper arm
                                ' needs a sleeve style above zero, and the lower arm is left off
                                ' for Sundress. Example: SleeveStyle 0 on a non-Sundress gives
                                ' only ClassicLowerArm, and a Sundress with SleeveStyle 0 gets
                                ' nothing.
                                If udtStyle.SleeveStyle > 0 Then
                                    SymbolName = "ClassicUpperArm"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                If udtStyleText.UStyle <> "Sundress" Then
                                    SymbolName = "ClassicLowerArm"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else

                                If udtStyleText.UStyle <> "Victorian" Then
                                    ' ArmholeType 1 gives Classic, 2 and 3 both give Casual, and 5
                                    ' gives StraightArm. Any value outside 1 to 5 places no
                                    ' symbol.
                                    Select Case udtStyle.ArmholeType
                                        Case 1
                                            SymbolName = "Classic"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2, 3
                                            SymbolName = "Casual"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            ' A Jumper with armhole type 4 gets no sleeveless
                                            ' symbol; other styles use the sailor variant when the
                                            ' collar style is 19 or 20.
                                            If Not udtStyleText.UStyle = "Jumper" Then
                                                Select Case udtStyle.CollarStyle
                                                    Case 19, 20
                                                        SymbolName = "SleevelessBSailor"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "Sleeveless"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            End If

                                        Case 5

                                            SymbolName = "StraightArm"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                                End If

                        End Select
                    End If
            End Select
        End If

    End Sub

#End Region

End Module
