' Chooses which named back-pattern symbols to draw for darts, princess seams, hems and peplums,
' and places each one with PlaceBackDrawingSymbolBP at the shared point dpP0. Every routine reads
' style settings from udtStyle and udtStyleText, writes the shared SymbolName just before each
' placement, and adds symbols in a fixed order. GetBackDartsDrawing and GetDressBackDartsDrawing
' first store the length band from GetDrawingLength in the shared iLength. GetPeplumBackDrawing
' reads iLength without setting it, so a value must already be stored before it runs. Settings
' that match no case place nothing for that branch.
Imports CADENGINECAMEOLib
Imports AltaTia.modMeasurementTable
Imports AltaTia.modGlobalVariables
Imports AltaTia.modVariableCalls
Imports AltaTia.modConstants
Partial Module modDrawingsBack
#Disable Warning IDE0044 ' Add readonly modifier
#Enable Warning IDE0044 ' Add readonly modifier
#Disable Warning IDE0044 ' Add readonly modifier
#Enable Warning IDE0044 ' Add readonly modifier
    ''' <summary>
    ''' Draws the back darts and princess seams, then, only when a princess option is on, the
    ''' matching hem extensions. It makes two passes over udtStyle.BDarts: the first picks seam and
    ''' dart symbols, and the second adds hem pieces by hem sweep and length. For example, BDarts 1
    ''' with style "Dress Shirt", no yoke, two torso darts, HemlineSweep 1, HemShape 0 and iLength 3
    ''' places EmpirePrincess, YokeShoulderPrincess, UpperWaistDart2, WaistDart2,
    ''' PrincessShirtTailBackShort, PrincessKnee and PrincessLong.
    ''' </summary>
    Friend Sub GetBackDartsDrawing()
        Dim sDartName As String = "Dart"

        If udtStyle.BWaistPleats Then
            sDartName = "Pleat"
        End If

        ' iLength is the shared length band that the hem branches below read: 1, 2 and 3 pick
        ' short, knee and full-length pieces, and other values add no length-specific piece except
        ' where iLength > 0 is tested.
        iLength = GetDrawingLength()

        ' BDarts 0 places only torso darts, 1 adds a princess line ending at the shoulder, and 2
        ' adds one ending at the armhole. Any other value places nothing in either pass.
        Select Case udtStyle.BDarts
            Case 0
                ' Each torso-dart count from 1 to 4 places its upper and lower waist dart as a
                ' numbered pair, so 3 gives UpperWaistDart3 and WaistDart3. Counts outside 1 to 4
                ' draw no darts.
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "UpperWaistDart1"
                        ' SymbolName is shared, so it is assigned immediately before each
                        ' placement, and every symbol in this module goes to the same point dpP0.
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UpperWaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UpperWaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "UpperWaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 1
                ' EmpirePrincess is placed for every style in this case, before the shoulder-line
                ' choice.
                SymbolName = "EmpirePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The style name is tested first, so a Sundress or Halter gets
                ' SunSqShoulderPrincess even when a back yoke is set. Only other styles reach the
                ' yoke check.
                Select Case udtStyleText.UStyle
                    Case "Sundress", "Halter"
                        SymbolName = "SunSqShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        ' With a back yoke, the yoked variant wins over the Dress Shirt variant. A
                        ' Dress Shirt without a yoke falls through to YokeShoulderPrincess.
                        If udtStyle.BYoke Then
                            SymbolName = "YokedShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt"
                                    SymbolName = "YokeShoulderPrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ShoulderPrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select


                ' Unlike the plain-dart case, a count of 1 places only UpperWaistDart1 here, with
                ' no matching WaistDart1.
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "UpperWaistDart1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UpperWaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UpperWaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "UpperWaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2
                SymbolName = "EmpirePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' ArmholeType picks the armhole princess variant. Values 0, 1, 2 and 4 are
                ' handled, while 3 or any other value leaves the princess line without an armhole
                ' end.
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

                ' Counts 2 to 4 add dart pairs as above, and a count of 1 adds nothing in the
                ' armhole princess case.
                Select Case udtStyle.NumBTorsoDarts
                    Case 2
                        SymbolName = "UpperWaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UpperWaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "UpperWaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "WaistDart4"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Second pass over BDarts: hem extensions for the princess seams are added only for 1 and
        ' 2, so plain-dart backs get no hem pieces from this routine.
        Select Case udtStyle.BDarts
            Case 1, 2
                ' HemlineSweep 1 and 3 share the shirttail path, 2 uses the flared pieces, and
                ' other values add no hem.
                Select Case udtStyle.HemlineSweep
                    Case 1, 3                        'Shirttail hem
                        ' The short piece is chosen first. HemShape 2 or style "Dress Shirt" gets
                        ' PrincessShirtTailBackShort whatever iLength is, even 0, while other
                        ' cases add PrincessShort only when iLength is above 0.
                        Select Case udtStyle.HemShape
                            Case 2
                                SymbolName = "PrincessShirtTailBackShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Dress Shirt"
                                        SymbolName = "PrincessShirtTailBackShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        If iLength > 0 Then
                                            SymbolName = "PrincessShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select

                        End Select

                        ' Longer lengths stack on top of the short piece. Knee adds one knee
                        ' piece, and full length with a non-shirttail HemShape adds both
                        ' PrincessKnee and PrincessLong, so such a back carries short, knee and
                        ' long segments.
                        Select Case iLength
                            Case 2 'knee length
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailBackKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3 'full length
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case 2 'Standard hems
                        ' Full length places FlaredKnee, FlaredLong and FlaredPrincessLong, knee
                        ' places FlaredKnee and FlaredPrincessKnee, and short places only
                        ' PrincessShort. iLength 0 adds nothing here.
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
                End Select

        End Select

    End Sub
    ''' <summary>
    ''' Draws the dress back in three parts: princess seam pieces chosen by BDarts, torso darts
    ''' chosen by ULength, then skirt waist darts for the listed lower styles. Names in the second
    ''' and third parts are built from sDartName plus a count and an R or L side, so each side is
    ''' placed as a separate symbol.
    ''' </summary>
    Friend Sub GetDressBackDartsDrawing()
        Dim sDartName As String = "Dart"

        ' With waist pleats, every dart name built below uses "Pleat". For example, NumBTorsoDarts
        ' 1 and ULength 3 give UpperWaistPleat1R, UpperWaistPleat1L, WaistPleat1R and
        ' WaistPleat1L.
        If udtStyle.BWaistPleats Then
            sDartName = "Pleat"
        End If

        ' Only the ULength 0 branches read iLength, to add knee and long princess pieces.
        iLength = GetDrawingLength()

        ' BDarts 1 and 2 differ only in the upper end of the princess line, shoulder versus
        ' armhole; the waist and length handling after it is the same in both. BDarts 0 or any
        ' other value places no princess pieces here.
        Select Case udtStyle.BDarts
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Sundress", "Halter"
                        SymbolName = "SunSqShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' BWaistStyle 3 adds EmpireSkirtDart in both princess cases.
                If udtStyle.BWaistStyle = 3 Then
                    SymbolName = "EmpireSkirtDart"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' ULength 4 and 0 place the short princess piece with EmpirePrincess, 1 places
                ' only EmpirePrincess, and any other value, such as 3, places no princess body
                ' pieces. Only 0 extends further by iLength: knee adds PrincessKnee, and full
                ' length adds PrincessKnee then PrincessLong.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "PrincessShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "PrincessShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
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
                End Select
            Case 2
                ' Same ArmholeType mapping as in GetBackDartsDrawing; 3 or unlisted values place
                ' no armhole end.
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
                If udtStyle.BWaistStyle = 3 Then
                    SymbolName = "EmpireSkirtDart"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Same length handling as the shoulder case above, so a change to one usually
                ' belongs in both.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "PrincessShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "PrincessShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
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
                End Select
        End Select
        ' Torso darts are drawn here only for NumBTorsoDarts 1, and higher counts place nothing.
        ' ULength 1 gets the upper pair only; 0 and 4 get upper and lower pairs, but only when no
        ' princess seams were drawn (BDarts 0); and 3 gets both pairs whatever BDarts is.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "UpperWaist" & sDartName & "1R"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & sDartName & "1L"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 0, 4
                If udtStyle.BDarts = 0 Then
                    Select Case udtStyle.NumBTorsoDarts
                        Case 1
                            SymbolName = "UpperWaist" & sDartName & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartName & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartName & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartName & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case 3
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "UpperWaist" & sDartName & "1R"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaist" & sDartName & "1L"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & sDartName & "1R"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & sDartName & "1L"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' EmpireBodiceDart is added only when the front has no darts (FDarts 0),
                        ' while EmpireSkirtDart is added at ULength 3 whenever there is one torso
                        ' dart.
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "EmpireBodiceDart"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "EmpireSkirtDart"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Skirt waist darts are added only for ULength 1 and the listed lower styles, whose text
        ' must match one of the literals. NumBWaistDarts 1 to 3 picks the R and L pair, so 2 gives
        ' Waist plus sDartName plus 2R and 2L; other counts add none.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyleText.LStyle
                    Case "Classic", "Yoked", "Inset Hem", "Scarf Hem", "Pleated"
                        Select Case udtStyle.NumBWaistDarts
                            Case 1
                                SymbolName = "Waist" & sDartName & "1R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & sDartName & "1L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Waist" & sDartName & "2R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & sDartName & "2L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Waist" & sDartName & "3R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "Waist" & sDartName & "3L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws the back peplum: waistline and upper side pieces first, depending on whether the back
    ''' is belted, then the peplum body chosen by PeplumStyle and the length band. It reads the
    ''' shared iLength without assigning it, so a current value must already be stored, such as the
    ''' one the dart routines take from GetDrawingLength. Being Private, it is reachable only from
    ''' this module.
    ''' </summary>
    Private Sub GetPeplumBackDrawing()

        ' A belted back adds the empire waist pieces and a midriff treatment, while an unbelted
        ' back gets only SemiFittedWaistline and SemiFittedUpperSide.
        If udtStyle.BeltedBack Then
            SymbolName = "EmpireSemiFittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedEmpireWaist"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedUpperSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Only "Gathered", "Pleated" and "Cummerbund" add a midriff symbol; any other text
            ' adds none.
            Select Case udtStyleText.MidriffStyle
                Case "Gathered"
                    SymbolName = "MidriffGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "MidriffPleats"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Cummerbund"
                    SymbolName = "MidriffCummerbund"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            SymbolName = "SemiFittedWaistline"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            SymbolName = "SemiFittedUpperSide"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' Most styles add SemiFittedLowerSide only at knee or full length, because their short
        ' pieces stand alone; for example, "Gathered" at iLength 1 places just
        ' StraightGatheredSemiFittedShort. Straight and Petal add it whatever iLength is, Pleated
        ' adds it at every length from 1 to 3, and Graduated, Split, Scarf Hem and Waistband never
        ' add it. An unlisted style places nothing after the upper pieces.
        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                SymbolName = "SemiFittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Lengths stack: full length places the knee and long pieces plus the long hem,
                ' knee places the knee piece plus the knee hem, and short places only the short
                ' hem.
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Gathered"
                Select Case iLength
                    Case 3
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightGatheredSemiFittedShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Flounce"
                Select Case iLength
                    Case 3
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "CircleSkirtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Graduated and Scarf Hem use one self-contained symbol per length band, with no lower
            ' side piece.
            Case "Graduated"
                Select Case iLength
                    Case 3
                        SymbolName = "GraduatedSemiFittedBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GraduatedSemiFittedBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "GraduatedSemiFittedBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Split"
                ' The split peplum is a single symbol whatever the length band.
                SymbolName = "SplitPeplumSemiFittedBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Pleated"
                Select Case iLength
                    Case 3
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsPeplum"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Petal places exactly the same symbols as Straight.
            Case "Petal"
                SymbolName = "SemiFittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Handkerchief"
                Select Case iLength
                    Case 3
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "HandkerchiefSemiFittedShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Scarf Hem"
                Select Case iLength
                    Case 3
                        SymbolName = "ScarfHemSemiFittedBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ScarfHemSemiFittedBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ScarfHemSemiFittedBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Waistband"
                SymbolName = "PeplumWaistbandSemiFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' BClosure picks the waistband closure variant. Values 3, 1 and 4 each add one
                ' waistband, and 2 adds a back gusset before FOpenPeplumWaistband; other values
                ' add only the base waistband piece.
                Select Case udtStyle.BClosure
                    Case 3
                        SymbolName = "SngPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ZipPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        ' BNeckline 17 or CollarStyle 29 selects the crew gusset, and any other
                        ' combination uses BackGusset. Both tests are evaluated because Or does
                        ' not short-circuit.
                        If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                            SymbolName = "CrewBackGusset"
                        Else
                            SymbolName = "BackGusset"
                        End If
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FOpenPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BOverlapPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub

End Module
