' Places named drawing symbols on a garment drawing, chosen from the current style settings in
' udtStyle and udtStyleText. GetPantFrontDarts draws the front waist darts or pleats for trousers
' and skort panels, and for pleated styles it also draws the leg shape. GetSideShapeDrawing draws
' the side outline from the waist fit, hemline sweep, sleeve style and length. Both write the
' shared SymbolName and iLength, and each symbol they place goes at the same anchor point dpP0
' through PlaceDrawingSymbolBP. Style values these routines do not list fall through without
' drawing anything.
Imports System.Drawing.Printing.PrinterSettings
Imports System.Windows.Forms.LinkLabel
Imports CADEngineLibCameo7

Partial Module modDrawings
#Region "Declarations"

#End Region
#Region "Subroutines"
    ''' <summary>
    ''' Front dart drawing for trousers. A skort panel takes its own short path; otherwise LDarts
    ''' chooses between box pleats, darts and pleats. Leg-length symbols are only added in the
    ''' pleats case.
    ''' </summary>
    Friend Sub GetPantFrontDarts()

        ' bTrousers never changes from True, so the test below is simply whether SkortPanel is
        ' set.
        Dim bTrousers As Boolean = True

        Dim iNumLDarts As Integer
        ' Fills the shared iLength from the pant length option. Only the pleats branch reads it,
        ' and GetSideShapeDrawing later overwrites it with its own value.
        iLength = udtStyle.PantLenOption
        Dim bSkortPanel As Boolean

        bSkortPanel = udtStyle.SkortPanel

        ' A skort panel gets only right-hand waist dart symbols and then leaves before any leg
        ' logic. The symbols add up: for example, 3 darts places WaistDart3R, WaistDart1R and
        ' WaistDart2R. A dart count of 0 or more than 3 draws nothing.
        If bSkortPanel = bTrousers Then
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "WaistDart3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
            Exit Sub
        End If

        ' LDarts is read as a style code: 3 means box pleats, 1 means darts and 2 means pleats.
        ' Any other value leaves the front undrawn.
        iNumLDarts = udtStyle.LDarts

        Select Case iNumLDarts
            Case 3 ' Box pleats
                SymbolName = "BoxPleats"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 1 ' Darts -----------------
                ' Jeans-type styles use hip darts. Each dart count maps to a single combined
                ' symbol, so these symbols do not build on each other.
                If (udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans") Then
                    Select Case udtStyle.NumFWaistDarts
                        Case 1
                            SymbolName = "HipWaistDart1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HipWaistDart2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HipWaistDart3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else

                    ' Other dart styles hand off to GetFrontTorsoDartsDrawing with the arguments
                    ' False and True, but only when at least one front waist dart is requested.
                    If udtStyle.NumFWaistDarts > 0 Then GetFrontTorsoDartsDrawing(False, True)

                End If
            ' Pleats are the only case that goes on to draw the leg shape after the waist.
            Case 2 ' pleats
                If (udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans") Then
                    ' Jeans-type styles get one hip pleat symbol whatever the dart count.
                    SymbolName = "HipWaistPleats"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Else

                    ' The pleat symbols add up: 2 places TrouserPleats1 and TrouserPleats2. A
                    ' count of 3 or more places no pleats here.
                    Select Case udtStyle.NumFWaistDarts
                        Case 1
                            SymbolName = "TrouserPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TrouserPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TrouserPleats2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' When ULength is 2, the leg shape is skipped entirely. Otherwise iLength from 1
                ' to 5 picks the leg length, and only 5 looks further at the leg style.
                If udtStyle.ULength <> 2 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "TrousersBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "TrousersKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "TrousersCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            ' Leg styles 2 and 4 both map to the plain Trousers symbol; any style
                            ' other than 1 to 5 adds no leg.
                            Select Case udtStyle.PantLegStyle

                                Case 2
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                                Case 1
                                    SymbolName = "TrousersSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                                Case 3
                                    SymbolName = "TrousersFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "TrousersBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' Side outline drawing. The upper side and lower side are placed separately, then extra knee
    ''' and long pieces are added depending on the length. Wrap Dress styles skip some of the
    ''' fitted-waist side pieces.
    ''' </summary>
    Friend Sub GetSideShapeDrawing()

        ' Overwrites the shared iLength. Below, only the values 2 and 3 add knee or long pieces;
        ' every other value takes each Case Else path.
        iLength = GetDrawingLength()

        ' Only waist fits 1 and 2 are drawn; any other value leaves the side shape empty.
        Select Case udtStyle.WaistFit

            Case 1
                ' Sleeve styles 22 and 23 always get the kimono upper side, even for a Wrap Dress.
                ' Any other sleeve gets the fitted upper side, unless the style is a Wrap Dress.
                Select Case udtStyle.SleeveStyle
                    Case 22, 23
                        SymbolName = "KimonoFittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyleText.UStyle <> "Wrap Dress" Then
                            SymbolName = "FittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' HemlineSweep chooses straight (1), flared (2) or tapered (3) lower pieces.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        If udtStyleText.UStyle <> "Wrap Dress" Then
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' HemShape 8 decides the knee and long pieces. For example, length 3 with
                        ' HemShape 8 places only StraightKnee and no StraightLong. Any length
                        ' other than 2 or 3 with HemShape 8 still gets StraightKnee.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.HemShape <> 8 Then
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                If udtStyle.HemShape = 8 Then
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 2
                        ' For a flared sweep, lengths 2 and 3 keep the fitted lower side and add
                        ' flare pieces. Shorter lengths use the single FlaredLowerSide symbol
                        ' instead.
                        Select Case iLength
                            Case 3
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                ' Length 3 places both the long and the knee flare pieces.
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FlaredLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' In the tapered case, FittedLowerSide is placed without the Wrap Dress check
                    ' that the straight and flared cases apply.
                    Case 3
                        Select Case iLength
                            ' Length 3 combines StraightKnee with TaperedLong; length 2 uses
                            ' TaperedKnee instead.
                            Case 3
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "TaperedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' The unfitted waist branch has no Wrap Dress checks, so those styles get every side
            ' piece here.
            Case 2

                Select Case udtStyle.HemlineSweep
                    Case 1
                        ' UnfittedLowerSide is placed either way; only the upper side changes for
                        ' kimono sleeves 22 and 23.
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23 ' KimonoFitted
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The straight unfitted side adds knee and long pieces only for lengths 3
                        ' and 2; other lengths keep just the upper and lower sides.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        ' The flared unfitted side ignores the sleeve style, so kimono sleeves get
                        ' no kimono upper side here.
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' For other lengths, the combined flared upper and lower symbols
                                ' replace the separate flare pieces.
                                SymbolName = "UnfittedFlaredUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "UnfittedFlaredLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case 3
                        ' The tapered unfitted side places its upper side here, before the length
                        ' decides the lower pieces.
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23 ' KimonoFitted
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' Length 3 adds UnfittedLowerSide, StraightKnee and TaperedLong; length 2
                        ' adds UnfittedLowerSide and TaperedKnee. Other lengths use the single
                        ' UnfittedTaperedLowerSide symbol.
                        Select Case iLength
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "UnfittedTaperedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select

    End Sub
#End Region
End Module
