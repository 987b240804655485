' Turns the stored back-view style settings into a sequence of named symbols placed on the back
' drawing. GetBackTorsoDartsDrawing handles the torso and waist darts or pleats, gated by its two
' Boolean arguments. GetYokeBackDrawing takes no arguments and handles the yoke outline, yoke
' gathers and box pleat pieces. Both routines read udtStyle and related settings, write each name
' into the shared SymbolName, and pass it with dpP0 to PlaceBackDrawingSymbolBP, one call per
' symbol. Neither returns a value, so their only effect is which symbols get placed and in what
' order.
Option Strict Off
Option Explicit On

Imports CADEngineCameo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.Model
Imports CalvaNia.CADEngineCameo
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.API.Layout
Imports System.Data.SqlServerCe
Imports DevExpress.XtraRichEdit
Partial Module modDrawingsBack


    ''' <summary>
    ''' Places the back-view dart or pleat symbols. The upper set is driven by NumBTorsoDarts and
    ''' the lower set by NumBWaistDarts. Each set is placed right side first, then left. A count
    ''' outside 1 to 4 places nothing for that set.
    ''' </summary>
    Friend Sub GetBackTorsoDartsDrawing(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)


        ' Holds the dart-or-pleat word for the whole call. It is set once before any placement,
        ' and every name in the routine, upper and lower, is built around it.
        Dim strDartLocation As String

        ' Every symbol name is built around this word. Dart 1 on the right is "UpperWaistDart1R"
        ' by default, "UpperWaistPleat1R" with waist pleats, and "UpperPleat1ShortR" for a pleated
        ' wrap dress.
        strDartLocation = "Dart"
        ' The default has to be assigned before this check, because the check can only turn the
        ' word into "Pleat" and never sets it back to "Dart".
        With udtStyle
            ' This switches every symbol in the routine, upper and lower sets alike, from the dart
            ' family to the pleat family.
            If .BWaistPleats = True Then strDartLocation = "Pleat"
        End With

        ' The two flags are independent. False for both places nothing, and when both are True
        ' every upper symbol is placed before any lower one, right side before left within each
        ' set.
        If bUpperDarts = True Then

            ' Right-hand upper darts. The Select that follows repeats this with L names, so both
            ' must change together.
            Select Case udtStyle.NumBTorsoDarts
                ' Example: one torso dart, BDarts 3, not a wrap dress and no waist pleats gives
                ' UpperWaistDart1R here. BDarts 7 with the same settings places nothing on this
                ' side.
                Case 1

                    Select Case udtStyle.BDarts
                        ' The range is inclusive, so BDarts 5 and 8 both skip dart 1, while 4 and
                        ' 9 fall through to Case Else and place it.
                        Case 5 To 8 'Ignore

                        Case Else

                            ' UStyle is matched against one literal, and any other UStyle text
                            ' selects the UpperWaist names.
                            Select Case udtStyleText.UStyle

                                ' A wrap dress uses the shorter "Upper...Short" symbols instead of
                                ' the "UpperWaist" ones. This applies to the upper set only; the
                                ' lower darts have no wrap-dress variant.
                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    ' SymbolName is not declared in this routine, so it is shared
                                    ' state; each assignment overwrites it just before the call
                                    ' that reads it. Every placement in the module passes the same
                                    ' dpP0, so symbols are told apart only by name.
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            End Select


                    End Select


                ' Example: two torso darts, BDarts 6, not a wrap dress and no waist pleats. The
                ' block below skips dart 1, and the If after it places UpperWaistDart2R.
                Case 2

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' With two torso darts, BDarts 5 to 7 skip only dart 1 and still place dart 2.
                    ' BDarts 8 skips both.
                    If udtStyle.BDarts <> 8 Then

                        ' Dart 2 repeats the wrap dress test instead of sharing it with dart 1, so
                        ' a change to the naming must be made in both blocks and on the left side
                        ' as well.
                        Select Case udtStyleText.UStyle

                            Case "Wrap Dress"

                                SymbolName = "Upper" & strDartLocation & "2ShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "UpperWaist" & strDartLocation & "2R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If


                ' Example: three torso darts, BDarts 8, a wrap dress and waist pleats. Dart 1 is
                ' skipped, then UpperPleat2ShortR and UpperPleat3ShortR are placed in that order.
                Case 3

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            End Select

                    End Select

                    ' From three darts up, darts 2 and beyond are placed whatever BDarts holds.
                    ' Only dart 1 follows the 5 to 8 rule.
                    Select Case udtStyleText.UStyle

                        ' Darts 2 and 3 are placed in ascending order within one branch, so adding
                        ' a dart means adding another name-and-place pair here and in the Case
                        ' Else.
                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        ' Case Else gives the UpperWaist names for darts 2 and 3, for example
                        ' UpperWaistPleat2R and UpperWaistPleat3R when waist pleats are set.
                        Case Else

                            SymbolName = "UpperWaist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

                ' Four darts extend the three-dart case with dart 4. With BDarts 5 to 8, three
                ' symbols per side remain; with any other BDarts, all four are placed.
                Case 4

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' This block runs regardless of the BDarts result above, so BDarts never
                    ' suppresses darts 2 to 4 of a four-dart set.
                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "4ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "UpperWaist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


            End Select

            ' Left-hand mirror of the Select above, with identical rules.
            Select Case udtStyle.NumBTorsoDarts
                ' The left side reads NumBTorsoDarts, BDarts and UStyle again instead of reusing
                ' the right-hand outcome. It differs from the right side only in the trailing L of
                ' each name.
                Case 1

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                    End Select


                Case 2

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' This is the same BDarts 8 test as the right-hand dart 2. With BDarts 5 to 7,
                    ' the left side also gets dart 2 without dart 1.
                    If udtStyle.BDarts <> 8 Then

                        Select Case udtStyleText.UStyle

                            Case "Wrap Dress"

                                SymbolName = "Upper" & strDartLocation & "2ShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "UpperWaist" & strDartLocation & "2L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If


                Case 3

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' Example: three torso darts, no wrap dress and no waist pleats give
                    ' UpperWaistDart2L then UpperWaistDart3L, in the same order as the right side.
                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case Else
                            SymbolName = "UpperWaist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

                Case 4

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else

                            Select Case udtStyleText.UStyle

                                Case "Wrap Dress"

                                    SymbolName = "Upper" & strDartLocation & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "UpperWaist" & strDartLocation & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' As on the right, darts 2 to 4 here are placed whatever BDarts holds; only
                    ' dart 1 above depends on it.
                    Select Case udtStyleText.UStyle

                        Case "Wrap Dress"

                            SymbolName = "Upper" & strDartLocation & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Upper" & strDartLocation & "4ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case Else
                            SymbolName = "UpperWaist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "UpperWaist" & strDartLocation & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select

            End Select

        End If

        ' A train style of 2 drops the lower darts unless ULength is 4. bLowerDarts is passed
        ' ByVal, so clearing it here leaves the caller's variable unchanged.
        If udtStyle.TrainStyle = 2 And udtStyle.ULength <> 4 Then bLowerDarts = False


        ' Example: TrainStyle 2 with ULength 3 skips this whole block even when the caller passed
        ' True. With ULength 4, or any other TrainStyle, the argument alone decides.
        If bLowerDarts = True Then


            ' Right-hand lower darts. The Select that follows mirrors it with L names.
            Select Case udtStyle.NumBWaistDarts
                ' Example: one lower dart with BDarts 4 places WaistDart1R, while BDarts 5 places
                ' nothing on either side.
                Case 1

                    ' A single lower dart follows the same 5 to 8 rule as the upper darts.
                    Select Case udtStyle.BDarts


                        Case 5 To 8 'Ignore

                        Case Else

                            ' Lower names carry only the Waist prefix and have no Short variant,
                            ' so udtStyleText.UStyle is never read in the lower set.
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                ' Example: two lower darts with BDarts 6 place WaistDart1R and WaistDart2R. The
                ' same BDarts in a two-dart upper set would drop dart 1.
                Case 2

                    Select Case udtStyle.BDarts
                        ' The lower set is looser than the upper set from two darts up. Only
                        ' BDarts 8 suppresses it, and then it drops every dart in the set, not
                        ' just the first.
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Three and four lower darts place every dart in ascending order, unless BDarts is
                ' 8.
                Case 3

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Example: four lower darts with BDarts 7 place WaistDart1R to WaistDart4R in
                ' order. Only BDarts 8 leaves this side empty.
                Case 4

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

            ' Left-hand mirror of the lower set, with identical rules.
            Select Case udtStyle.NumBWaistDarts
                ' A single left-hand lower dart keeps the 5 to 8 range, matching the right side.
                ' Two or more use only the value 8.
                Case 1

                    Select Case udtStyle.BDarts
                        Case 5 To 8 'Ignore

                        Case Else


                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select


                Case 2

                    Select Case udtStyle.BDarts

                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                Case 4

                    Select Case udtStyle.BDarts
                        Case 8 'Ignore

                        Case Else
                            ' With BDarts 8 and four lower darts, nothing is placed on this side.
                            ' Any other BDarts places WaistDart1L to WaistDart4L, or the Pleat
                            ' names when waist pleats are set.
                            SymbolName = "Waist" & strDartLocation & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "Waist" & strDartLocation & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


            End Select

        End If

    End Sub

    ''' <summary>
    ''' Places the yoke seam outline chosen by YokeSeam: 4 neckline, 3 chest, 2 shoulder, 1 and 5
    ''' armscye. Box pleat symbols follow. A YokeSeam outside these values places no yoke outline,
    ''' but the box pleat block still runs.
    ''' </summary>
    Private Sub GetYokeBackDrawing()

        ' Only one YokeSeam branch can run, and there is no Case Else. An unlisted seam leaves out
        ' the outline without any error and moves straight on to the box pleat check.
        Select Case udtStyle.YokeSeam

            ' The neckline yoke ignores YokeStyle and ArmholeType and has one outline and one
            ' gathers symbol.
            Case 4

                SymbolName = "NecklineYokeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Gathers are drawn only when YokeGathers is strictly positive. Zero or a negative
                ' value leaves the plain yoke alone. Every yoke branch below repeats this check
                ' with its own gathers symbol.
                If udtSetting.YokeGathers > 0# Then

                    SymbolName = "NeckYokeBackGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End If

            ' The chest yoke does not read ArmholeType, so casual and sleeveless armholes get the
            ' same chest symbols.
            Case 3

                ' Chest yoke style 1 is straight, 2 curved and 3 vee. Any other value places
                ' nothing.
                Select Case udtStyle.YokeStyle

                    Case 1

                        SymbolName = "ChestYokeStraight"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        ' In every yoke branch the gathers are placed after their outline, so the
                        ' outline precedes its gathers in placement order.
                        If udtSetting.YokeGathers > 0# Then

                            SymbolName = "ChestStraightGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        End If

                    Case 2

                        SymbolName = "ChestYokeCurved"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtSetting.YokeGathers > 0# Then


                            SymbolName = "ChestCurvedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        End If

                    Case 3

                        SymbolName = "ChestYokeVee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "ChestVeeGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End If

                End Select

            ' The shoulder yoke chooses by YokeStyle and then by ArmholeType, giving six
            ' outline-and-gathers pairs in all.
            Case 2

                ' Here YokeStyle 1 gives the vee symbols and 2 the curved ones, unlike the chest
                ' and armscye seams where 1 is straight. YokeStyle 3 places no shoulder yoke.
                Select Case udtStyle.YokeStyle
                    ' Example: YokeSeam 2, YokeStyle 2, ArmholeType 3 and YokeGathers 1.5 place
                    ' CasualShoulderCurvedYoke and then ShoulderCasualCurvedGathers.
                    Case 2

                        ' ArmholeType 2 and 3 share the casual symbols, 4 takes the sleeveless
                        ' ones, and any other value takes the plain ones. The same split is used
                        ' in every yoke branch below.
                        Select Case udtStyle.ArmholeType

                            Case 2, 3

                                SymbolName = "CasualShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ShoulderCasualCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 4

                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ShoulderSleevelessCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case Else

                                SymbolName = "ShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then


                                    SymbolName = "ShoulderCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                End If

                        End Select


                    ' Example: YokeStyle 1 with ArmholeType 4 and YokeGathers 0 places
                    ' ShoulderSleevelessVeeYoke alone, because zero fails the strictly positive
                    ' gathers test.
                    Case 1

                        Select Case udtStyle.ArmholeType

                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ShoulderCasualVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ShoulderSleevelessVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then


                                    SymbolName = "ShoulderveeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If


                        End Select


                End Select

            ' YokeSeam 1 and 5 draw the same armscye yoke symbols.
            Case 1, 5

                ' Armscye yokes use the chest yoke's order for YokeStyle 1 to 3: straight, curved,
                ' vee. They use the same ArmholeType split as the shoulder yoke, and other
                ' YokeStyle values place nothing.
                Select Case udtStyle.YokeStyle

                    Case 1

                        Select Case udtStyle.ArmholeType

                            Case 2, 3

                                SymbolName = "ArmscyeCasualStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmCasualStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 4

                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case Else

                                ' Example: YokeSeam 5, YokeStyle 1, ArmholeType 1 and gathers
                                ' above zero give ArmscyeStraightYoke then ArmscyeStraightGathers,
                                ' the same pair as YokeSeam 1.
                                SymbolName = "ArmscyeStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then


                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                End If

                        End Select


                    ' Example: YokeStyle 2 with ArmholeType 2 gives ArmCasualCurvedYoke, and with
                    ' ArmholeType 5 falls to ArmscyeCurvedYoke.
                    Case 2

                        Select Case udtStyle.ArmholeType

                            Case 2, 3

                                SymbolName = "ArmCasualCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmCasualCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 4

                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmSleevelessCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case Else

                                SymbolName = "ArmscyeCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmscyeCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                        End Select

                    Case 3

                        Select Case udtStyle.ArmholeType

                            Case 2, 3

                                SymbolName = "ArmscyeCasualVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmCasualVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case 4

                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then

                                    SymbolName = "ArmSleevelessVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End If

                            Case Else

                                SymbolName = "ArmscyeVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If udtSetting.YokeGathers > 0# Then


                                    SymbolName = "ArmscyeVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                                End If

                        End Select

                End Select


        End Select

        ' The box pleat is placed after the yoke outline and whether or not a yoke symbol matched.
        ' A YokeSeam outside 1 to 5 gets no pleat top but still gets the extension.
        If udtStyle.CbBoxPleat = True Then
            ' The pleat top reads YokeSeam and YokeStyle again and does not depend on which
            ' outline was placed, so the outline and the pleat top are matched only through these
            ' values.
            Select Case udtStyle.YokeSeam
                ' Example: YokeSeam 3 with YokeStyle 3 draws the ChestYokeVee outline above but
                ' takes YokePleatChestCurved here. YokeStyle 1 takes YokePleatChestStraight.
                Case 3

                    Select Case udtStyle.YokeStyle

                        ' Yoke styles 2 and 3 both take the curved pleat top. Style 1 or any other
                        ' value takes the straight one.
                        Case 2, 3


                            SymbolName = "YokePleatChestCurved"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "YokePleatChestStraight"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' This is the only branch that adds FOpenBJewel alongside the pleat top.
                Case 4


                    ' Example: YokeSeam 4 with CbBoxPleat set places NecklineYokeBack, then any
                    ' gathers, then YokePleatWaist and FOpenBJewel, and then the extensions below.
                    SymbolName = "YokePleatWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The shoulder yoke takes the curved pleat top whatever YokeStyle holds.
                Case 2


                    SymbolName = "YokePleatCurved"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Example: YokeSeam 1 with YokeStyle 1 pairs the ArmscyeStraightYoke outline with
                ' YokePleatWaist. YokeStyle 3 pairs ArmscyeVeeYoke with YokePleatCurved.
                Case 1, 5

                    ' Armscye yokes with style 2 or 3 take the curved pleat top. Any other style
                    ' takes the waist one.
                    Select Case udtStyle.YokeStyle

                        Case 2, 3


                            SymbolName = "YokePleatCurved"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "YokePleatWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

            ' The short extension is always placed. Knee and long add a further piece on top of
            ' it, so a long length gets BoxPleatExtShort plus BoxPleatExtLong. An iLength of 1 or
            ' any unlisted value gets the short piece only.
            SymbolName = "BoxPleatExtShort"
            ' This piece is placed before any length piece, so for a long length the order is
            ' BoxPleatExtShort then BoxPleatExtLong.
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' iLength is neither a parameter nor a local, so this routine reads whatever shared
            ' value it holds at the time of the call. The yoke outline and pleat top do not depend
            ' on it.
            Select Case iLength
                Case 3 'Long

                    SymbolName = "BoxPleatExtLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2 'Knee

                    SymbolName = "BoxPleatExtKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' HemShape 2 adds the shirt-tail extension for the current length. Unlike the box
            ' pleat extension, length 1 has its own piece here. Values other than 1 to 3 add none.
            If udtStyle.HemShape = 2 Then
                ' Example: HemShape 2 with iLength 2 adds ShirtTailPleatExtKnee after
                ' BoxPleatExtShort and BoxPleatExtKnee, giving three extension symbols. The
                ' shirt-tail pieces sit inside the box pleat If, so without a box pleat no
                ' shirt-tail piece is placed.
                Select Case iLength
                    Case 1 'Short

                        SymbolName = "ShirtTailPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2 'Knee

                        SymbolName = "ShirtTailPleatExtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3 'Long

                        SymbolName = "ShirtTailPleatExtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select


            End If

        End If

    End Sub


End Module
