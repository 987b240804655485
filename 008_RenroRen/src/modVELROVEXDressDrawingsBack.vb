''' <summary>
''' Picks the named symbols to place on the back view of a dress drawing, driven only by the style
''' fields in udtStyle and udtStyleText. VELROVEXGetDressBackDartsDrawing is the entry point: it
''' first places the symbols for the back dart type (BDarts), then, when NumBTorsoDarts is positive,
''' hands off to either VELROVEXGetBackTorsoDartsDrawing or VELROVEXGetDressBackTorsoDartsDrawing.
''' That second routine routes by BDarts, FDarts, ULength and lower style, either placing empire
''' markers itself or calling the private VELROVEXGetBackTorsoDartsDrawingForDresses. That routine
''' builds names such as UpperWaistDart2R or WaistPleat1L from the dart counts. Every placement in
''' this module goes through PlaceBackDrawingSymbolBP with the shared SymbolName field and dpP0, so
''' symbols are placed in the order of these calls.
''' </summary>
Module modVELROVEXDressDrawingsBack
    ''' <summary>
    ''' Point passed unchanged to every PlaceBackDrawingSymbolBP call in this module, so each symbol
    ''' placed here receives the same value.
    ''' </summary>
    Private dpP0 As Point2d
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Shared scratch field: each branch writes the next symbol name here just before the placement
    ''' call that reads it, so its value only matters between those two lines.
    ''' </summary>
    Private SymbolName As String = ""
    Private iLength As Integer = 0

    ''' <summary>
    ''' Places the back-view dart symbols chosen by BDarts, each value from 1 to 8 having its own
    ''' set, then adds torso darts. A BDarts value outside 1 to 8, such as 0, places nothing in the
    ''' first Select but can still reach the torso-dart step at the end.
    ''' </summary>
    Friend Sub VELROVEXGetDressBackDartsDrawing()
        iLength = VELROVEXGetDrawingLength()

        Select Case udtStyle.BDarts
            Case 1 'Classic
                ' Shoulder darts are skipped for Raglan and One Shoulder styles, for CollarStyle
                ' 19 or 20 and for FNeckline 22 or 23; any one of these conditions suppresses the
                ' whole branch, including the dartless gathers.
                If udtStyleText.UStyle <> "Raglan" And Not udtStyle.CollarStyle = 19 And Not udtStyle.CollarStyle = 20 And udtStyleText.UStyle <> "One Shoulder" And Not udtStyle.FNeckline = 23 And Not udtStyle.FNeckline = 22 Then
                    ' BDartShape 2 replaces the darts with a single gathers symbol; every other
                    ' shape value goes on to the shoulder darts.
                    Select Case udtStyle.BDartShape
                        Case 2 'Dartless
                            SymbolName = "ShoulderGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                Case Else
                                    ' BClosure 4 places only the left shoulder dart; every other
                                    ' closure value places the right dart first, then the left.
                                    If udtStyle.BClosure = 4 Then
                                        SymbolName = "BShoulderDartsL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "BShoulderDartsR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "BShoulderDartsL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                            End Select
                    End Select
                End If
            ' Neck darts are one symbol with no style conditions.
            Case 2
                SymbolName = "BNeckDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3 'armscye
                ' Only ArmholeType 1 and 4 have an armscye-dart symbol; any other armhole type
                ' places nothing for this dart type.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "BArmscyeDarts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleevelessArmscyeDart"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4
                ' Center darts are one symbol regardless of style.
                SymbolName = "BCenterDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Shoulder princess builds up to three layers: an empire seam for ULength 1 or 4, a
            ' shoulder piece picked by style, and a shorts extension for ULength 4. Example:
            ' ULength 4 with style Sundress places EmpirePrincess, SunSqShoulderPrincess, then
            ' PrincessShort.
            Case 5
                Select Case udtStyle.ULength
                    ' Case 1, Is = 4 matches the same values as the Case 1, 4 lists in the later
                    ' branches.
                    Case 1, Is = 4
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select
                Select Case udtStyleText.UStyle
                    ' Off Shoulder places a shoulder piece only for back necklines 2 and 3; any
                    ' other neckline adds nothing here.
                    Case "Off Shoulder"
                        Select Case udtStyle.BNeckline
                            Case 2
                                SymbolName = "OffShoulderScoopShoulder"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderVShoulder"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Sundress", "Halter"
                        SymbolName = "SunSqShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Strapless lands in an empty branch and gets no shoulder symbol; Yoked
                        ' gets the yoke variant only when BYoke is also True, otherwise it falls
                        ' to the plain ShoulderPrincess.
                        If udtStyleText.UStyle = "Strapless" Then
                        ElseIf udtStyleText.UStyle = "Yoked" And udtStyle.BYoke = True Then
                            SymbolName = "YokeShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "ShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                ' ULength 4 adds the shorts extension after every other symbol of this branch,
                ' whatever the style.
                If udtStyle.ULength = 4 Then 'shorts
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Armscye princess: Wrap Dress uses the wrap variants, Off Shoulder picks by back
            ' neckline instead of armhole, and every other style picks by armhole type.
            Case 6 'princess
                Select Case udtStyleText.UStyle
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
                        ' Placed for every Wrap Dress, even when ArmholeType matches none of 1, 2
                        ' or 4. It always follows the armhole-specific wrap symbol.
                        SymbolName = "ArmscyePrincessWrapExt"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Off Shoulder gets no armhole symbol at all; back necklines other than 2 and
                    ' 3 leave only the empire seam, if any.
                    Case "Off Shoulder"
                        Select Case udtStyle.ULength
                            Case 1, 4 'empire
                                SymbolName = "EmpirePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.BNeckline
                            Case 2
                                SymbolName = "OffShoulderScoopArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderVArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Unlike the Wrap Dress list, this one also covers ArmholeType 0. Wrap Dress
                    ' never gets the empire seam, while these styles do for ULength 1 or 4.
                    Case Else
                        Select Case udtStyle.ULength
                            Case 1, 4 'empire
                                SymbolName = "EmpirePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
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
                End Select
                ' Applies to every style in this branch, including Wrap Dress and Off Shoulder.
                If udtStyle.ULength = 4 Then 'shorts
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Neckline princess always places BNecklinePrincess, with the empire seam before it
            ' and the shorts extension after it, chosen by ULength as in BDarts 5.
            Case 7 'neckline
                Select Case udtStyle.ULength
                    Case 1, 4 'empire
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select
                SymbolName = "BNecklinePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.ULength = 4 Then 'shorts
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Princess panel pairs each seam symbol with a panel piece. Empire lengths add
            ' EmpirePrincess plus EmpirePrincessPanel, and ULength 4 adds both PrincessShort and
            ' PrincessPanelShort.
            Case 8
                Select Case udtStyle.ULength
                    Case 1, 4 'empire
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select
                ' Same armhole split as BDarts 6, including ArmholeType 0; any other armhole type
                ' places no panel symbol.
                Select Case udtStyle.ArmholeType
                    Case 1 'armscye
                        SymbolName = "PrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'sleeveless
                        SymbolName = "SleevelessPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "JumperPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Placed for every style here, with none of the Strapless, Yoked or Off Shoulder
                ' exceptions that BDarts 5 applies.
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.ULength = 4 Then 'shorts
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

        ' Torso darts are added after the BDarts symbols, and only when NumBTorsoDarts is above 0.
        ' Wrap Dress goes straight to VELROVEXGetBackTorsoDartsDrawing and skips the BDarts routing in
        ' VELROVEXGetDressBackTorsoDartsDrawing.
        If udtStyle.NumBTorsoDarts > 0 Then
            Select Case udtStyleText.UStyle
                Case "Wrap Dress"
                    VELROVEXGetBackTorsoDartsDrawing(True, True)
                Case Else
                    Call VELROVEXGetDressBackTorsoDartsDrawing()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Routes torso darts for dresses other than Wrap Dress by back dart type. BDarts 0, BDarts 1
    ''' to 4 or 9, and BDarts 5 to 8 each have their own tree over FDarts, ULength and the lower
    ''' style name. Some leaves place empire markers directly, others call
    ''' VELROVEXGetBackTorsoDartsDrawingForDresses with flags choosing the upper row, the lower row
    ''' or both. Any BDarts value not listed, such as 10, places nothing.
    ''' </summary>
    Friend Sub VELROVEXGetDressBackTorsoDartsDrawing()
        Dim bLowerDarts As Boolean = True
        Select Case udtStyle.BDarts
            Case 0
                ' The FDarts 11 subtree is repeated word for word in the BDarts 1 to 4 or 9
                ' branch; change both together to keep them matching.
                Select Case udtStyle.FDarts
                    Case 11
                        Select Case udtStyle.ULength
                            ' ULength 1 or 2 with a listed skirt style draws only the lower row,
                            ' because bUpperDarts is False. Styles not in the list, such as
                            ' Gathered, draw no torso darts.
                            Case 1, 2
                                Select Case udtStyleText.LStyle
                                    Case "A-Line", "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Culottes"
                                        Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                                End Select
                            Case 3
                                Select Case udtStyleText.LStyle
                                    Case "Classic", "Gored", "Pleated", "Yoked", "Inset Hem", "Scarf Hem", "Flounced"
                                        ' Only a single torso dart draws anything in this subtree:
                                        ' the empire skirt dart first, then both rows.
                                        ' NumBTorsoDarts 2 to 4 place nothing here.
                                        Select Case udtStyle.NumBTorsoDarts
                                            Case 1
                                                SymbolName = "EmpireSkirtDart"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                ' Any nonzero TrainStyle stops here, after the skirt
                                                ' dart is placed.
                                                If udtStyle.TrainStyle = 0 Then
                                                    Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                                End If
                                        End Select
                                End Select
                            Case Else
                        End Select
                    Case Else
                        ' BDarts 0 with other front darts: ULength 3 places the bodice and skirt
                        ' empire darts before both rows; ULength 2 adds the bodice dart only for a
                        ' single torso dart, then draws the lower row; any other length draws both
                        ' rows.
                        Select Case udtStyle.ULength
                            Case 3
                                SymbolName = "EmpireBodiceDart"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireSkirtDart"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                            Case 2
                                ' The bodice marker needs exactly one torso dart, but the
                                ' lower-row call below runs for any count.
                                If udtStyle.NumBTorsoDarts = 1 Then
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                            Case Else
                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                        End Select
                End Select
            Case 1, 2, 3, 4, 9
                Select Case udtStyle.FDarts
                    Case 11
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyleText.LStyle
                                    Case "A-Line", "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Culottes"
                                        Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                                End Select
                            Case 3
                                Select Case udtStyleText.LStyle
                                    Case "Classic", "Gored", "Pleated", "Yoked", "Inset Hem", "Scarf Hem", "Flounced"
                                        Select Case udtStyle.NumBTorsoDarts
                                            Case 1
                                                SymbolName = "EmpireSkirtDart"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                If udtStyle.TrainStyle = 0 Then
                                                    Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                                End If
                                        End Select
                                End Select
                            Case Else
                        End Select
                    Case Else
                        ' For these front darts, the lower style name and HemlineSweep decide how
                        ' the rows are split at each length.
                        Select Case udtStyle.ULength
                            Case 1
                                Select Case udtStyleText.LStyle
                                    Case "A-Line", "Culottes", "Flounced", "Scarf Hem", "Inset Hem", "Classic", "Pleated", "Wrap"
                                        ' HemlineSweep 2 drops the lower row for the listed
                                        ' styles. Example: A-Line with HemlineSweep 2 draws upper
                                        ' darts only, the same result as Tiered or Circle.
                                        If udtStyle.HemlineSweep = 2 Then
                                            Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, False)
                                        Else
                                            Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                        End If
                                    ' Yoked ignores HemlineSweep and always draws both rows.
                                    Case "Yoked"
                                        Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                    ' Fuller or paneled skirts draw upper darts only. A style
                                    ' missing from all three lists draws no torso darts.
                                    Case "Tiered", "Chevron", "Circle", "Asymmetrical", "Eight Panel", "Draped", "Slinky", "Box Pleats", "Knife Pleats", "Princess", "Gored", "Gathered", "Handkerchief"
                                        Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, False)
                                End Select
                            Case 2
                                ' A single torso dart gets one empire bodice marker: the upper
                                ' waist pleat when BWaistPleats is True, else the bodice dart.
                                If udtStyle.NumBTorsoDarts = 1 Then
                                    Select Case udtStyle.BWaistPleats
                                        Case True
                                            SymbolName = "EmpireUpperWaistPleats1"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "EmpireBodiceDart"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                End If
                                Select Case udtStyleText.LStyle
                                    Case "Wrap", "A-Line", "Classic", "Inset Hem", "Scarf Hem", "Flounced", "Culottes", "Pleated"
                                        ' HemlineSweep 2 removes the lower-row call entirely, so
                                        ' these styles keep only the marker placed above; Yoked
                                        ' again ignores the sweep.
                                        If udtStyle.HemlineSweep <> 2 Then
                                            Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                                        End If
                                    Case "Yoked"
                                        Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                                    Case Else
                                End Select

                            ' ULength 0 and 4 go to VELROVEXGetBackTorsoDartsDrawing instead of the dress
                            ' routine, here and in the BDarts 5 to 8 branch.
                            Case 0, 4
                                Call VELROVEXGetBackTorsoDartsDrawing(True, True)
                            Case 3

                                ' The empire marker and the skirt-dart step below it are
                                ' independent. Example: a Pleated style with one torso dart gets
                                ' both the marker and the fixed Pleated darts.
                                If udtStyle.NumBTorsoDarts = 1 Then
                                    Select Case udtStyle.BWaistPleats
                                        Case True   'add waist pleats
                                            SymbolName = "EmpireUpperWaistPleats1"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            ' Without waist pleats, BWaistStyle 2 picks the
                                            ' pointed-up dart and BWaistStyle 3 the pointed-down
                                            ' dart; any other value gets the plain bodice dart.
                                            If udtStyle.BWaistStyle = 2 Then
                                                SymbolName = "EmpirePointedUpDart"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                If udtStyle.BWaistStyle = 3 Then
                                                    SymbolName = "EmpirePointedDownDart"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Else
                                                    SymbolName = "EmpireBodiceDart"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End If
                                            End If
                                            ' The skirt dart is added only with no train. This
                                            ' Select reads the numeric udtStyle.LStyle, not the
                                            ' udtStyleText.LStyle name used elsewhere. Codes 1, 6,
                                            ' 16, 18, 20 and 23 always add it; code 4 adds it only
                                            ' with BWaistStyle 3.
                                            If udtStyle.TrainStyle = 0 Then
                                                Select Case udtStyle.LStyle
                                                    Case 1, 6, 16, 18, 20, 23      'long
                                                        SymbolName = "EmpireSkirtDart"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 4 'short
                                                        If udtStyle.BWaistStyle = 3 Then
                                                            SymbolName = "EmpireSkirtDart"
                                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        End If
                                                End Select
                                            End If
                                    End Select
                                End If
                                Select Case udtStyleText.LStyle
                                    Case "Classic", "Gored", "Pleated", "Yoked", "Inset Hem", "Scarf Hem", "Flounced", "Wrap"
                                        ' Pleated and Gored place fixed names spelled with Dart,
                                        ' whatever BWaistPleats is, so they never get the Pleat
                                        ' spelling that VELROVEXGetBackTorsoDartsDrawingForDresses
                                        ' would build. Pleated also adds one waist pleat on each
                                        ' side.
                                        Select Case udtStyleText.LStyle
                                            Case "Pleated"
                                                SymbolName = "UpperWaistDart1R"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "UpperWaistDart1L"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "WaistPleat1R"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "WaistPleat1L"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case "Gored"
                                                SymbolName = "UpperWaistDart1R"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "UpperWaistDart1L"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                ' The other listed styles draw both rows only with
                                                ' exactly one waist dart and no train;
                                                ' NumBWaistDarts 2 to 4 draw nothing here.
                                                Select Case udtStyle.NumBWaistDarts
                                                    Case 1
                                                        If udtStyle.TrainStyle = 0 Then
                                                            Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                                        End If
                                                End Select
                                        End Select
                                End Select
                        End Select
                End Select
            ' Princess-type back darts, where the dresses routine leaves out upper index 1 unless
            ' ULength is 3.
            Case 5, 6, 7, 8
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "A-Line"
                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(False, True)
                            ' Example: with NumBTorsoDarts 1 at ULength 1 or 2, the dresses
                            ' routine places no upper dart for BDarts 5 to 8. This call and the
                            ' A-Line call above then give the same lower darts.
                            Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Culottes"
                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                            Case Else
                        End Select
                    Case 0, 4 'full length and short
                        Call VELROVEXGetBackTorsoDartsDrawing(True, True)
                    Case 3 '3/4 
                        ' With one torso dart, Gathered gets the empire skirt dart only for
                        ' BWaistStyle 3, while the listed straight styles always get it. No
                        ' TrainStyle check applies to this marker.
                        If udtStyle.NumBTorsoDarts = 1 Then
                            Select Case udtStyleText.LStyle
                                Case "Gathered"
                                    Select Case udtStyle.BWaistStyle
                                        Case 3 'crosslayed pointed down
                                            SymbolName = "EmpireSkirtDart"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                    End Select
                                Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Gored", "Wrap", "Pleated", "Culottes"
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' Repeats the Pleated, Gored and other-style split from the ULength 3
                        ' subtree of the BDarts 1 to 4 branch.
                        Select Case udtStyleText.LStyle
                            Case "Classic", "Gored", "Pleated", "Yoked", "Inset Hem", "Scarf Hem", "Flounced", "Wrap"
                                Select Case udtStyleText.LStyle
                                    Case "Pleated"
                                        SymbolName = "UpperWaistDart1R"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "UpperWaistDart1L"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WaistPleat1R"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WaistPleat1L"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case "Gored"
                                        SymbolName = "UpperWaistDart1R"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "UpperWaistDart1L"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case udtStyle.NumBWaistDarts
                                            Case 1
                                                ' Unlike the matching BDarts 1 to 4 branch,
                                                ' TrainStyle is not checked here. ULength is 3 at
                                                ' this point, so VELROVEXGetBackTorsoDartsDrawingForDresses
                                                ' still drops the lower row for TrainStyle 2.
                                                Call VELROVEXGetBackTorsoDartsDrawingForDresses(True, True)
                                            Case Else
                                        End Select
                                End Select

                        End Select
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Places right and left symbols for an upper row sized by NumBTorsoDarts and a lower row sized
    ''' by NumBWaistDarts. Names are built from a prefix, a type word, an index and a side. Example:
    ''' BWaistPleats True, NumBTorsoDarts 2 and BDarts 3 give UpperWaistPleat1R, UpperWaistPleat2R,
    ''' UpperWaistPleat1L, UpperWaistPleat2L. A count outside 1 to 4, including 0, places nothing
    ''' for that row.
    ''' </summary>
    Private Sub VELROVEXGetBackTorsoDartsDrawingForDresses(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)
        ' The type word is fixed for the whole call, so both rows always share the same Dart or
        ' Pleat spelling.
        Dim sTypeOfDart As String = "Dart"
        If udtStyle.BWaistPleats = True Then
            sTypeOfDart = "Pleat"
        End If
        'one per quadrant
        If bUpperDarts = True Then
            ' Right side of the upper row. For BDarts 5 to 8 index 1 is left out, except that a
            ' single torso dart at ULength 3 keeps it. Example: BDarts 6 with NumBTorsoDarts 3
            ' gives only UpperWaistDart2R and UpperWaistDart3R.
            Select Case udtStyle.NumBTorsoDarts
                Case 1
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                            If udtStyle.ULength = 3 Then
                                SymbolName = "UpperWaist" & sTypeOfDart & "1R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' BDarts 8 also drops index 2 here, so BDarts 8 with NumBTorsoDarts 2 places
                    ' no upper-row symbol on either side.
                    If udtStyle.BDarts <> 8 Then
                        SymbolName = "UpperWaist" & sTypeOfDart & "2R"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 3
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sTypeOfDart & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sTypeOfDart & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "4R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
            ' The left side repeats the right-side rules case by case and runs only after all
            ' right-side symbols are placed; keep the two Selects in step.
            Select Case udtStyle.NumBTorsoDarts
                Case 1
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                            If udtStyle.ULength = 3 Then
                                SymbolName = "UpperWaist" & sTypeOfDart & "1L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If udtStyle.BDarts <> 8 Then
                        SymbolName = "UpperWaist" & sTypeOfDart & "2L"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 3
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sTypeOfDart & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case udtStyle.BDarts
                        Case 5 To 8
                        Case Else
                            SymbolName = "UpperWaist" & sTypeOfDart & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sTypeOfDart & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & sTypeOfDart & "4L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        ' A train (TrainStyle 2) cancels the lower row for every length except 4, even when the
        ' caller passed True. Example: ULength 3 with TrainStyle 2 gives upper darts only, while
        ' ULength 4 with TrainStyle 2 keeps both rows.
        If udtStyle.TrainStyle = 2 And udtStyle.ULength <> 4 Then
            bLowerDarts = False
        End If
        If bLowerDarts = True Then
            ' The lower row has no BDarts exceptions: a count n places indices 1 to n, right side
            ' first.
            Select Case udtStyle.NumBWaistDarts
                Case 1
                    SymbolName = "Waist" & sTypeOfDart & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Waist" & sTypeOfDart & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & sTypeOfDart & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "Waist" & sTypeOfDart & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "4R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' The left side mirrors the right side, with the same index range for each count.
            Select Case udtStyle.NumBWaistDarts
                Case 1
                    SymbolName = "Waist" & sTypeOfDart & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Waist" & sTypeOfDart & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & sTypeOfDart & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "Waist" & sTypeOfDart & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & sTypeOfDart & "4L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
End Module
