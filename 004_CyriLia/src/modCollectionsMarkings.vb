' Computes how far collection garment pieces are moved when they are separated. Each routine
' writes a negated amount to the X of a caller-supplied offset point, and writes 0 or 3 to its Y.
' The front routine picks that amount from the garment type, the upper style text and the hemline
' sweep, then widens it for box pleats. The back routine first gets a Hip value from GetHip, then
' scales from Hip, hem flare, pleat width or gathers. When no case matches, the caller's incoming
' values stay in place, so the caller should set them first.
Option Strict Off
Option Explicit On

Module modCollectionsMarkings
    ''' <summary>
    ''' Garment type 18 and any type not listed share one hemline sweep rule, and types 16, 19 and
    ''' 20 use it too. Sweep 1 or 3 gives (-3, 0), and sweep 2 moves further left by the hem flare:
    ''' HemFlare 2 gives (-5, 0). Any other sweep leaves dpOffset as it was passed in.
    ''' </summary>
    Friend Sub GetCollectionsSeparatePiecesFrontOffset(ByRef dpOffset As Point2d)
        Select Case giGarmentType
            Case 18
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        dpOffset.X = -3
                        dpOffset.Y = 0
                    Case 2
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                End Select
            Case 16, 19, 20
                ' "Gathered Side" is tested before the sweep, so it overrides every hemline sweep,
                ' and it is the only front case that sets Y to 3.
                Select Case udtStyleText.UStyle
                    Case "Gathered Side"
                        dpOffset.X = -3
                        dpOffset.Y = 3
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                dpOffset.X = -3
                                dpOffset.Y = 0
                            Case 2
                                dpOffset.X = -(3 + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select
                End Select
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        dpOffset.X = -3
                        dpOffset.Y = 0
                    Case 2
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                End Select
        End Select

        ' This runs after every branch, even when no case matched, so it shifts whatever X is
        ' present at that point. For example, X -5 with PleatWidth 1.5 becomes -7.5.
        If udtStyle.SsBoxPleat = True Then
            dpOffset.X = dpOffset.X - (udtSetting.PleatWidth + 1)
        End If
    End Sub

    ''' <summary>
    ''' Only garment types 20, 16, 19 and 18 are handled, and any other type leaves dpOffset
    ''' untouched. Unlike the front routine, no box pleat adjustment is made.
    ''' </summary>
    Friend Sub GetCollectionsSeparatePiecesBackOffset(ByRef dpOffset As Point2d)

        Dim Hip As Double = 0
        Dim HipRiseNudge As Double

        ' Hip starts at 0 and is handed to GetHip along with HipRiseNudge. Every Hip-based offset
        ' below uses the value Hip holds after this call, and HipRiseNudge is not read again.
        GetHip(Hip, HipRiseNudge)


        Select Case giGarmentType
            Case 20
                ' For type 20, a flared sweep (2) adds hem flare to Hip. Two gores take four
                ' flares, so Hip 20 and HemFlare 2 give X -28, and other gore counts take 1.5
                ' flares, giving -23.
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                Select Case udtStyle.NumGores
                                    Case 2
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 4))
                                        dpOffset.Y = 0
                                    Case Else
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 1.5))
                                        dpOffset.Y = 0
                                End Select
                            Case Else
                                dpOffset.X = -(Hip + (udtSetting.HemFlare))
                                dpOffset.Y = 0
                        End Select
                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Gathered"
                                ' Gathered skirts ignore Hip and use a third of the gathered
                                ' waist. SkirtGathers 2, WaistCir 28 and WaistEase 1 give X = -(2
                                ' * 29 / 3), about -19.33.
                                dpOffset.X = -(udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 3)
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -(Hip)
                                dpOffset.Y = 0
                        End Select
                End Select

            Case 16, 19
                ' Types 16 and 19 branch on sweep first, then on the upper style text. The lower
                ' style text decides only when no upper style matches.
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case udtStyleText.UStyle
                            Case "Gored"
                                Select Case udtStyle.NumGores
                                    Case 2
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 4))
                                        dpOffset.Y = 0
                                    Case Else
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 1.5))
                                        dpOffset.Y = 0
                                End Select
                            Case Else
                                dpOffset.X = -(Hip + (udtSetting.HemFlare))
                                dpOffset.Y = 0
                        End Select
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Diamond Chemise"
                                dpOffset.X = -(Hip * 1.5)
                                dpOffset.Y = 0
                            Case "Crossover 1"
                                dpOffset.X = -(Hip * 1.2)
                                dpOffset.Y = 0
                            Case "Stepped Inset Panel"
                                dpOffset.X = -6
                                dpOffset.Y = 0
                            Case "Princess Pleats"
                                dpOffset.X = -(Hip + (udtSetting.PleatWidth * 4)) 'x is just an arbitrary number for the group move
                                dpOffset.Y = 0
                            Case "Gathered Side"
                                ' Both FDarts branches give the same result: X is -12 times
                                ' SkirtGathers, and BDarts 5 or 6 also sets Y to 3.
                                Select Case udtStyle.FDarts
                                    Case 8, 9, 12
                                        Select Case udtStyle.BDarts
                                            Case 5, 6
                                                dpOffset.X = -(udtSetting.SkirtGathers * 12)
                                                dpOffset.Y = 3
                                            Case Else
                                                dpOffset.X = -(udtSetting.SkirtGathers * 12)
                                                dpOffset.Y = 0
                                        End Select
                                    Case Else
                                        Select Case udtStyle.BDarts
                                            Case 5, 6
                                                dpOffset.X = -(udtSetting.SkirtGathers * 12)
                                                dpOffset.Y = 3
                                            Case Else
                                                dpOffset.X = -(udtSetting.SkirtGathers * 12)
                                                dpOffset.Y = 0
                                        End Select
                                End Select
                            Case Else
                                Select Case udtStyleText.LStyle
                                    Case "Side Drape"
                                        dpOffset.X = -(Hip * 2)
                                        dpOffset.Y = 0
                                    Case "Gathered Side"
                                        ' This mirrors the upper Gathered Side case but uses a
                                        ' factor of 14 instead of 12, so SkirtGathers 1.5 gives X
                                        ' -21.
                                        Select Case udtStyle.FDarts
                                            Case 8, 9, 12
                                                Select Case udtStyle.BDarts
                                                    Case 5, 6
                                                        dpOffset.X = -(udtSetting.SkirtGathers * 14)
                                                        dpOffset.Y = 3
                                                    Case Else
                                                        dpOffset.X = -(udtSetting.SkirtGathers * 14)
                                                        dpOffset.Y = 0
                                                End Select
                                            Case Else
                                                Select Case udtStyle.BDarts
                                                    Case 5, 6
                                                        dpOffset.X = -(udtSetting.SkirtGathers * 14)
                                                        dpOffset.Y = 3
                                                    Case Else
                                                        dpOffset.X = -(udtSetting.SkirtGathers * 14)
                                                        dpOffset.Y = 0
                                                End Select
                                        End Select
                                    Case "Yoked with Side Train", "Yoked with Side Pleats", "Side Pleats", "Side Train"
                                        dpOffset.X = -(Hip * 3)
                                        dpOffset.Y = 0
                                    Case Else
                                        ' The remaining lower styles fall back on the front dart
                                        ' code. Codes 8, 9 and 12 and any unlisted code use -Hip,
                                        ' 13 uses a fixed -10, and 11 uses four hem flares with no
                                        ' Hip term.
                                        Select Case udtStyle.FDarts
                                            Case 8, 9, 12  'CIRCLED UP
                                                dpOffset.X = -Hip
                                                dpOffset.Y = 0
                                            Case 13 'DROPPED
                                                dpOffset.X = -10
                                                dpOffset.Y = 0
                                            Case 11
                                                dpOffset.X = -(udtSetting.HemFlare * 4)
                                                dpOffset.Y = 0
                                            Case Else
                                                dpOffset.X = -Hip
                                                dpOffset.Y = 0
                                        End Select
                                End Select
                        End Select
                End Select
            Case 18
                ' Type 18 reads only the lower style text. Under sweep 2, a style that is not
                ' Gored is checked again for X Yoke and Double U Yoke; other sweeps give 1.5 times
                ' Hip for the three listed styles and -Hip otherwise.
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                Select Case udtStyle.NumGores
                                    Case 2
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 4))
                                        dpOffset.Y = 0
                                    Case Else
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 1.5))
                                        dpOffset.Y = 0
                                End Select
                            Case Else
                                Select Case udtStyleText.LStyle
                                    Case "X Yoke"
                                        dpOffset.X = -(Hip * 1.5)
                                        dpOffset.Y = 0
                                    Case "Double U Yoke"
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare * 4))
                                        dpOffset.Y = 0
                                    Case Else
                                        dpOffset.X = -(Hip + (udtSetting.HemFlare))
                                        dpOffset.Y = 0
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Sunburst", "Double U Yoke", "U Yoke with Pleat"
                                dpOffset.X = -(Hip * 1.5)
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -Hip
                                dpOffset.Y = 0
                        End Select
                End Select
        End Select
    End Sub
End Module

Module modCollectionsNeckCalculations
    ''' <summary>
    ''' These are Private, so only code inside this module can read or write the two points and
    ''' BustAdj.
    ''' </summary>
    Private FUDartpoint, FLDartPoint As Point2d
    Private BustAdj As Double



End Module
