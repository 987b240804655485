' Chooses which named symbols to stamp onto a garment's back drawing, and separately reduces the
' chosen length option to a drawing length code. The back-drawing routine reads the shared style
' records udtStyle and udtStyleText and the module-wide garment type giGarmentType. It runs five
' independent selections in a fixed order: waist closure (invisible-back type only), hem or train,
' trouser lower side, waistline, and train waist treatment. Each selection writes the shared
' SymbolName and passes it, with the same anchor point dpP0, to PlaceBackDrawingSymbolBP, so one
' drawing can receive several symbols. The length function only maps option numbers to 1, 2 or 3
' by garment type and places nothing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modVELROVEXDrawingsBack
    ''' <summary>
    ''' Each branch sets SymbolName just before the placement call that reads it, so reordering
    ''' those two lines would place the previous symbol. Any option value not listed in a Select
    ''' places nothing for that step and raises no error, so an unknown option leaves that symbol
    ''' off the drawing rather than stopping the routine.
    ''' </summary>
    Friend Sub VELROVEXGetSkirtTrainBackDrawing(ByRef iLength As Integer)

        'Place Zips/Elastic/Etc 1/2" below Waistline.
        If giGarmentType = 8 Then 'Invisible Back
            ' Only the invisible-back garment type draws a waist closure symbol. LWaist values not
            ' listed here, such as 5 or 9, add no closure.
            Select Case udtStyle.LWaist
                Case 1, 4, 6, 8 'Invisible Zipper at Center Back, Off Center Back Left, Off Center Back Right, Bluejean Zipper (modified CB+1/8")
                    SymbolName = "ZipperWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2 'Facing Waist at Center Back (Hidden)
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Elastic waists are the only closure drawn with two symbols, the band and then
                ' its gathers, both anchored at dpP0.
                Case 3, 7 'Elastic Waist
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 10 'Crossover Waist (Variable)
                    SymbolName = "CurvedWaistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'Bottom Trim Hemline Center Back
            Select Case udtStyleText.TrainStyle
                ' For this garment type the train ignores WaistFit and ULength. A godet uses the
                ' long godet symbol, and each listed hemline uses its Fitted variant; for example,
                ' "Oval" gives FittedOvalTrain even when WaistFit is 2.
                Case "Godet"
                    SymbolName = "TrainGodetLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' A TrainHemline other than the three listed strings places no hem symbol for
                    ' this garment type.
                    Select Case udtStyleText.TrainHemline
                        Case "Straight"
                            SymbolName = "FittedStraightTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Oval"
                            SymbolName = "FittedOvalTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Pointed"
                            SymbolName = "FittedPointedTrain"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else  'Not Stretch and Not Deep
            ' Other garment types pick the train from two numeric style fields as well as the
            ' text. ULength 4 selects a Drop symbol, 3 an Empire symbol, and anything else the
            ' plain one.
            Select Case udtStyleText.TrainStyle
                Case "Godet"
                    ' Godet trains ignore WaistFit, so ULength alone decides, e.g. ULength 3 gives
                    ' EmpireTrainGodet and ULength 1 gives TrainGodetLong.
                    Select Case udtStyle.ULength
                        Case 4
                            SymbolName = "DropTrainGodet"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "EmpireTrainGodet"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TrainGodetLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    Select Case udtStyleText.TrainHemline
                        Case "Straight"
                            ' WaistFit 1, 3 and 2 choose the Fitted, SemiFitted and Unfitted
                            ' symbols. A WaistFit outside these three places no hem at all, even
                            ' at ULength 4 where the symbol would not depend on fit.
                            Select Case udtStyle.WaistFit
                                Case 1
                                    Select Case udtStyle.ULength
                                        ' Drop symbols share one name across all three fits, so
                                        ' with ULength 4 the fit only decides whether anything is
                                        ' placed.
                                        Case 4
                                            SymbolName = "DropStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FittedEmpireStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FittedStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SemiFittedEmpireStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SemiFittedStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "UnfittedEmpireStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedStraightTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The same fit and length grid as Straight, with Oval names. For example,
                        ' WaistFit 3 and ULength 3 give SemiFittedEmpireOvalTrain.
                        Case "Oval"
                            Select Case udtStyle.WaistFit
                                Case 1
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FittedOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SemiFittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SemiFittedOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "UnfittedEmpireOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedOvalTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Pointed repeats the grid; WaistFit 2 with ULength 0 falls to Case Else
                        ' and gives UnfittedPointedTrain.
                        Case "Pointed"
                            Select Case udtStyle.WaistFit
                                Case 1
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FittedPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SemiFittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SemiFittedPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case udtStyle.ULength
                                        Case 4
                                            SymbolName = "DropPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "UnfittedEmpirePointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedPointedTrain"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
            End Select
        End If

        ' Runs after, and in addition to, the train symbol above. Only the trouser type with
        ' ULength 4 adds a lower-side symbol, again keyed by WaistFit 1, 3 or 2; other lengths and
        ' fits add none.
        If giGarmentType = 3 Then 'Trouser
            If udtStyle.ULength = 4 Then
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        ' This test reads the numeric TrainStyle in udtStyle, not the TrainStyle text used above,
        ' so the two fields are checked independently of each other. And evaluates both sides,
        ' which matters only for cost here because neither side has effects.
        If udtStyle.TrainStyle = 2 And giGarmentType = 7 Then
            Select Case udtStyle.ULength
                ' ULength 0 to 2 share the plain waistline, and 3 uses the Empire one. ULength 4
                ' or any other value adds no waistline symbol.
                Case 0, 1, 2
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "EmpireFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "EmpireSemiFittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "EmpireUnfittedWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        ' This step applies to every garment type and runs after all other symbols. Example: type
        ' 7, TrainStyle 2, TrainHemline "Oval", WaistFit 3, ULength 3 and TrainWaist "Gathered"
        ' place SemiFittedEmpireOvalTrain, then EmpireSemiFittedWaistline, then
        ' EmpireTrainGathers.
        Select Case udtStyleText.TrainWaist
            Case "Pleated"
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "DropTrainPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireTrainPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrainPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The plain-length gathered symbol is named TrainWaistGathers, whereas the plain
            ' pleated one is TrainPleats, so the names do not follow one pattern.
            Case "Gathered"
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "DropTrainGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireTrainGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrainWaistGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Returns 1 (short), 2 (knee) or 3 (long) from the length option the user chose; the designer
    ''' drafts from its options only (no measurements).
    ''' </summary>
    Friend Function VELROVEXGetDrawingLength() As Integer
        'returns udtStyle.Length from 1(full/Long), 2(knee), 3(short/mini) depending on skirt length as determined by GarmentHandler
        Select Case giGarmentType
            ' Types 3 and 8 never return 1, so they are always classed as knee or long.
            Case 3, 8
                ' SkirtLenOption 4 or 5 gives 3. Every other value, including 0 when no option is
                ' set, gives 2.
                Select Case udtStyle.SkirtLenOption
                    Case 4, 5
                        Return 3
                    Case Else
                        Return 2
                End Select
            Case 4, 7
                ' Sheath options split three ways: 1 or 2 give 1, 3 gives 2, and 4 or 5 give 3.
                ' For example, SheathLenOption 2 on type 7 returns 1.
                Select Case udtStyle.SheathLenOption
                    Case 1, 2
                        Return 1
                    Case 3
                        Return 2
                    Case 4, 5
                        Return 3
                    Case Else

                End Select
            ' Types 2 and 5 are always short, whatever the options.
            Case 2, 5
                Return 1
            ' Any garment type not named above, including 0 when the type is unset, is treated as
            ' pants and measured by PantLenOption.
            Case Else
                ' Pants length options run 1 Shorts, 2 Bermuda, 3 Knee, 4 Capri, 5 Long.
                Select Case udtStyle.PantLenOption
                    ' Capri (4) and Long (5) give 3, and Knee (3) gives 2. Shorts, Bermuda, or any
                    ' unlisted value such as 0 give 1.
                    Case 4, 5
                        Return 3
                    Case 3
                        Return 2
                    Case Else
                        Return 1
                End Select
        End Select
    End Function
End Module
