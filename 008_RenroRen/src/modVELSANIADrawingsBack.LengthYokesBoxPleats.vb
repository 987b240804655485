' Chooses which back-view yoke and pleat symbols to draw for the current style and places each one
' by name. VELSANIAGetDrawingLength reduces giGarmentType, the style's length options and its
' UStyle text to a length class from 0 to 3. VELSANIAGetBackBoxPleatDrawing stores that class in
' the module field iLength and then picks box, kick and side pleat symbols by garment type.
' VELSANIAGetYokeBackDrawing picks yoke symbols and centre back pleat symbols from udtStyle's yoke
' seam, yoke style and armhole codes, and it reads iLength without setting it, so the length must
' be stored before it runs. Every symbol name passes through the shared field SymbolName to
' PlaceBackDrawingSymbolBP with the anchor dpP0. Several branches place a short extension and then
' add a knee or long extension on top of it.
Partial Module modVELSANIADrawingsBack
    ''' <summary>
    ''' Returns 0 for styles that get no extension, 1 for short, 2 for knee and 3 for long. If an
    ''' inner Select matches no case, control falls out of the outer Select and the function returns
    ''' Integer's default of 0. For example, garment type 3 with SkirtLenOption 6 gives 0, and the
    ''' pleat routines then draw no knee or long extension.
    ''' </summary>
    Friend Function VELSANIAGetDrawingLength() As Integer
        ' The designer drafts from its length options only (no measurements), so the lengths come
        ' from the chosen option; the pants option runs 1 Shorts, 2 Bermuda, 3 Knee, 4 Capri, 5 Long.
        Select Case giGarmentType
            ' Bodice (3) and skirt (8) both read SkirtLenOption. Options 3 through 5 all map to
            ' long, so SkirtLenOption 4 gives 3.
            Case 3, 8
                Select Case udtStyle.SkirtLenOption
                    Case 1
                        Return 1
                    Case 2
                        Return 2
                    Case 3, 4, 5
                        Return 3
                End Select
            Case 4
                ' "Cropped" returns before the option is read, so it wins over it.
                Select Case udtStyleText.UStyle
                    Case "Cropped"
                        Return 0
                    Case "Cloak"
                        Return 3
                End Select
                ' This is reached only when UStyle is neither Cropped nor Cloak. Options 2 and 3
                ' both give knee, so SheathLenOption 3 yields 2. An option outside 1 to 5 falls
                ' through and yields the default 0.
                Select Case udtStyle.SheathLenOption
                    Case 1
                        Return 1
                    Case 2, 3
                        Return 2
                    Case 4, 5
                        Return 3
                End Select
            Case 15
                Select Case udtStyleText.UStyle
                    ' This garment type never returns 3. That is why the dress branch of
                    ' VELSANIAGetBackBoxPleatDrawing adds only the knee extension.
                    Case "One Piece Dress", "Sundress", "Drop Waist Dress", "Empire Waist Dress", "Two Piece Dress", "Yoked Dress", "Jumper", "Pinafore", "Princess"
                        Return 2
                    ' Any other style gets 1, including Tie Top, which the type 15 pleat branch
                    ' handles, so only the short extension is drawn.
                    Case Else
                        Return 1
                End Select
            ' Types 2, 5 and 13 read no length option at all. Crop Top and Formal Vest give 0,
            ' Bunting gives 2, and any other style gives 1.
            Case 2, 5, 13
                Select Case udtStyleText.UStyle
                    Case "Crop Top", "Formal Vest"
                        Return 0
                    Case "Bunting"
                        Return 2
                End Select
                Return 1
            Case Else
                ' Long past the knee, knee at the knee, short above it.
                Select Case udtStyle.PantLenOption
                    Case 4, 5
                        Return 3
                    Case 3
                        Return 2
                    ' This Case Else also catches 0 and any out-of-range option, so this branch
                    ' never returns 0.
                    Case Else
                        Return 1
                End Select
        End Select
    End Function
    ''' <summary>
    ''' Places back yoke symbols and, when CbBoxPleat is set, the centre back pleat head and its
    ''' extensions. iLength is read here but never set, so it must already hold a VELSANIAGetDrawingLength
    ''' result, as VELSANIAGetBackBoxPleatDrawing stores it. Every symbol uses the same anchor dpP0, which
    ''' none of these routines changes.
    ''' </summary>
    Private Sub VELSANIAGetYokeBackDrawing()
        ' YokeSeam 1 and 5 share the armscye drawings. Any other seam code places no yoke symbol,
        ' though the box pleat below can still be drawn. No yoke gathers are drawn: the designer has
        ' no gathers setting.
        Select Case udtStyle.YokeSeam
            ' At most one yoke symbol is placed here. The choice nests YokeSeam, then YokeStyle,
            ' then ArmholeType. Neckline yokes read neither YokeStyle nor ArmholeType.
            Case 4  'neckline
                SymbolName = "NecklineYokeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3  'chest
                ' Chest yokes ignore ArmholeType. A YokeStyle outside 1 to 3 places no chest yoke
                ' symbol.
                Select Case udtStyle.YokeStyle
                    Case 1  'straight
                        SymbolName = "ChestYokeStraight"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'curved
                        SymbolName = "ChestYokeCurved"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'v
                        SymbolName = "ChestYokeVee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2  'shoulder
                ' In this branch YokeStyle 1 picks the vee symbols and 2 picks the curved ones.
                ' Any other style places no shoulder yoke.
                Select Case udtStyle.YokeStyle
                    Case 2  'curved
                        ' ArmholeType 2 and 3 share the casual drawing and 4 uses the sleeveless
                        ' one. Every other value, including 0, gets the plain drawing.
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 1  'vee
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 1, 5  'armscye & bodice
                Select Case udtStyle.YokeStyle
                    ' Straight covers YokeStyle 1 and 4 here, so a style 4 yoke still gets a
                    ' drawing on armscye and bodice seams. The ArmholeType split is the same as in
                    ' the shoulder branch.
                    Case 1, 4  'straight
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyeStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2  'curved
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmCasualCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyeCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3  'vee
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyeVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
        ' The centre back pleat part runs whether or not a yoke symbol was placed above. It adds a
        ' pleat head that matches the seam, then extensions sized by iLength.
        If udtStyle.CbBoxPleat Then
            Select Case udtStyle.YokeSeam
                Case 3  'pleat into chest yoke
                    ' Curved and vee chest yokes (2 and 3) share the curved head. Straight yokes
                    ' and any other style use the straight head.
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatChestCurved"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "YokePleatChestStraight"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    ' A neckline yoke gets two symbols: the waist pleat head and FOpenBJewel.
                    SymbolName = "YokePleatWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "YokePleatCurved"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1, 5
                    ' For armscye and bodice seams, UStyle Dolman gets the short Dolman heads.
                    ' Other styles reuse either the curved head shared with the shoulder seam or
                    ' the waist head.
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatDolmanCurvedShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatDolmanShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatCurved"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
            ' The short extension is always placed, and a knee or long extension is added over it.
            ' So iLength 3 places BoxPleatExtShort and BoxPleatExtLong, while 0 or 1 places only
            ' the short one. A YokeSeam outside 1 to 5 places no head but still gets these
            ' extensions.
            SymbolName = "BoxPleatExtShort"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Select Case iLength
                Case 3
                    SymbolName = "BoxPleatExtLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "BoxPleatExtKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' HemShape 2 adds a shirt tail extension that matches the length. iLength 0 matches no
            ' case here, so a style with length 0 gets no shirt tail extension.
            If udtStyle.HemShape = 2 Then
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtTailPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtTailPleatExtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirtTailPleatExtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Places back box, kick and side pleat symbols by garment type. iLength is stored first
    ''' because every branch here, and VELSANIAGetYokeBackDrawing, reads the module field rather than
    ''' calling VELSANIAGetDrawingLength.
    ''' </summary>
    Friend Sub VELSANIAGetBackBoxPleatDrawing()
        ' Worked example: giGarmentType 8 with SkirtLenOption 2 stores 2. A skirt with box and
        ' kick pleats then gets BoxPleatExtKnee and KickPleatKnee.
        iLength = VELSANIAGetDrawingLength()
        Select Case giGarmentType
            Case 3  'bodice
                ' The bodice box pleat depends only on BYoke being False. CbBoxPleat is not read
                ' in this branch, so any bodice without a back yoke gets a centre back pleat head.
                If udtStyle.BYoke = False Then
                    Select Case udtStyleText.UStyle
                        ' Bib Top, Sundress and Halter pair an opening symbol with the empire
                        ' head. Tie Top pairs FOpenScoop with the jewel head, and every other
                        ' style gets the jewel head alone.
                        Case "Bib Top", "Sundress", "Halter"
                            SymbolName = "FOpenSunSqNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireBoxPleat"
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
                    ' Same stacking as in VELSANIAGetYokeBackDrawing: short always, then knee or long on
                    ' top.
                    SymbolName = "BoxPleatExtShort"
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
            Case 8  'skirt
                ' Skirt box pleats need CbBoxPleat. Unlike the bodice, this branch places exactly
                ' one extension, and iLength 0 or 1 takes the short one through Case Else.
                If udtStyle.CbBoxPleat Then
                    Select Case udtStyleText.LStyle
                        ' Jeans and Hip Hugger use their own head, and every other LStyle uses
                        ' BoxPleat.
                        Case "Jeans", "Hip Hugger"
                            SymbolName = "HipHuggerBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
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
                ' Box, kick and side pleats are checked independently, so a skirt can carry all
                ' three. The kick pleat symbol is chosen by length alone, with 0 treated as short.
                If udtStyle.BKickPleat Then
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
                ' Side pleats always get the side symbol that matches the length. A Gored LStyle
                ' adds the princess symbol, and NumGores 2 also adds the panel symbol. For
                ' example, iLength 2, Gored and 2 gores places SidePleatKnee,
                ' SidePleatPrincessKnee and SidePleatPanelKnee.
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
            Case 15  'dress/jumper
                ' As in the bodice branch, dress box pleats depend only on BYoke and do not read
                ' CbBoxPleat.
                If udtStyle.BYoke = False Then
                    Select Case udtStyleText.UStyle
                        ' Tie Top places both the jewel head and FOpenScoop. Sundress uses its own
                        ' head, and unlike the bodice branch it adds no opening symbol.
                        Case "Tie Top"
                            SymbolName = "JewelBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Sundress"
                            SymbolName = "SundressBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "JewelBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "BoxPleatExtShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' VELSANIAGetDrawingLength gives only 1 or 2 for type 14, so no long extension case is
                    ' needed.
                    Select Case iLength
                        ' For giGarmentType 15, Sundress yields 2 and gets the knee extension. Tie
                        ' Top yields 1 and keeps only the short extension.
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case 2, 4 'Shirt or Blouse
                ' Shirts and blouses need both no back yoke and CbBoxPleat. Type 4 lengths come
                ' from UStyle or SheathLenOption, while type 2 lengths come from UStyle alone. So
                ' a Crop Top (0) gets only the short extension below, and a Cloak (3) also gets
                ' the long one.
                If udtStyle.BYoke = False And udtStyle.CbBoxPleat = True Then
                    Select Case udtStyleText.UStyle
                        Case "Peplum"
                            ' A Peplum with BeltedBack uses the waistband head; otherwise it uses
                            ' the jewel head.
                            If udtStyle.BeltedBack Then
                                SymbolName = "PeplumWaistbandBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case "Dress Shirt"
                            ' Dress Shirt places the waist head and a short shirt tail extension
                            ' regardless of HemShape and length. The BoxPleatExtShort below is
                            ' still added.
                            SymbolName = "YokePleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirtTailPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "JewelBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' A second pass on the same UStyle runs after the head and adds an FOpen
                    ' symbol for Tie Top, Sundress and Peasant. Other styles add nothing here.
                    Select Case udtStyleText.UStyle
                        Case "Tie Top"
                            SymbolName = "FOpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Sundress"
                            SymbolName = "FOpenSunSqNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Peasant"
                            SymbolName = "FOpenPeasant"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "BoxPleatExtShort"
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
                ' Side pleats here use BDarts instead of a gore style: BDarts 1 and 2 add the
                ' princess symbol. Side and kick pleats need neither CbBoxPleat nor the absence of
                ' a back yoke.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' Kick pleats follow the same length-only choice as in the skirt branch, so
                ' iLength 0 still places KickPleatShort.
                If udtStyle.BKickPleat Then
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
            ' Garment types 5 to 7, like any type with no Case here such as 13, place no back
            ' pleat symbols from this routine.
            Case 5
            Case 6
            Case 7
        End Select
    End Sub
End Module
