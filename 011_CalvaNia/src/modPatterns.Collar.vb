' DrawCollar clears the CAD drawing and redrafts the collar, lapel or neckline pieces for the
' current style, reading module-level udtStyle and udtStyleText and drawing into gActiveCAD. The
' main choice is made on CollarStyle. Some styles draw a stand or tab first and then a second
' piece on the same cleared drawing. Styles 26 to 28 first choose a front facing or lining front
' from the UStyle text, Lining and FDarts, and style 0 draws neckline facings from FNeckline. The
' surface stays hidden while the drafting routines run and is shown again only under the interface
' and release-mode check at the end.
Option Compare Binary
Option Explicit On

Imports System.Math
Imports System.Reflection

Partial Module modPatterns
    ''' <summary>
    ''' Takes no arguments: every decision comes from udtStyle, udtStyleText and udtGlobal, and all
    ''' output goes to gActiveCAD.
    ''' </summary>
    Friend Sub DrawCollar()

        ' Both body-side values are reset to 0 before any drafting routine runs, so a value left
        ' by an earlier call is not carried into this one.
        giFBodySide = 0
        giBBodySide = 0

        ' The surface is hidden here and shown again only by the final check, so in release mode
        ' with an InterfaceStyle other than 1 it stays hidden after drawing.
        gActiveCAD.Visible = False
        ' Clear drawing
        gActiveCAD.ClearDrawing()

        ' Every value from 0 to 43 has its own case, and each appears only once, so the unsorted
        ' order does not change which case runs; any other value draws nothing and leaves the
        ' cleared drawing empty.
        Select Case udtStyle.CollarStyle
            Case 38
                BindingCollar()
            Case 1
                ' When CollarBand is set, the stand is drafted before the collar on the same
                ' drawing; otherwise only the collar is drawn.
                If udtStyle.CollarBand Then CollarStand()
                ConvertibleCollar()
            Case 2
                If udtStyle.CollarBand Then CollarStand()
                ShirtCollar()
            Case 3
                ' Unlike styles 1, 2, 7 and 10, styles 3 and 5 draw the stand whatever CollarBand
                ' holds, and style 5 draws only the stand.
                CollarStand()
                DressShirtCollar()
            Case 4
                MandarinCollar()
            Case 5
                CollarStand()
            Case 6
                NehruCollar()
            Case 7
                If udtStyle.CollarBand Then CollarStand()
                WingCollar()
            Case 8
                KnitBand()
            Case 9
                ' Styles 9 and 24 both call TurtleNeckCollar, so they give the same drawing here.
                TurtleNeckCollar()
            Case 43
                MockTurtleNeckCollar()
            Case 37
                SportCollar()
            Case 10
                If udtStyle.CollarBand Then CollarStand()
                TieCollar()
            Case 11
                ' The tab is drawn first and then ShirtCollar for style 11, or BindingCollar for
                ' style 42 below.
                TabCollar()
                ShirtCollar()
            Case 42
                TabCollar()
                BindingCollar()
            Case 12
                RuffleCollar()
            Case 13
                FlatCollar()
            Case 14
                PeterPanCollar()
            Case 15
                SquareCollar()
            Case 16
                FittedHood()
            Case 17
                DrapedHood()
            Case 41
                SportHood()
            Case 18
                VNeckCollar()
            Case 19
                SailorCollar()
            Case 20
                SailorInsetCollar()
            Case 21
                ItalianCollar()
            Case 22
                FlounceCollar()
            Case 40
                CowlCollar()
            Case 24
                TurtleNeckCollar()
            Case 25
                SquareNeckCollar()
            Case 30
                DartedCollar()
            Case 39
                PleatedCollar()
            Case 32
                WrappedTieCollar()
            Case 33
                TriangleDrapeCollar()
            Case 31
                InsetCowlCollar()
            Case 34
                MockFlatCollar()
            Case 29
                RibbingCollar()
            Case 35
                GatheredCollar()
            Case 36
                StandFallCollar()
            Case 23
                CrossOverCollar()
            Case 26
                ' With Option Compare Binary these text matches are case-sensitive, so "tie front"
                ' would fall through to Case Else.
                Select Case udtStyleText.UStyle
                    Case "Tie Front"
                        TieBlouseFrontFacing()
                        Select Case udtStyle.LapelStyle
                            Case 3
                                ' Lapel style 3 selects SquaredNotchedCollar, and every other
                                ' value, 0 included, selects NotchedUpperCollar; both are passed
                                ' 0.
                                SquaredNotchedCollar(0)
                            Case Else
                                NotchedUpperCollar(0)
                        End Select
                    Case "Classic Vest"
                        ClassicVestLiningFront()
                        Select Case udtStyle.LapelStyle
                            Case 3
                                SquaredNotchedCollar(0)
                            Case Else
                                NotchedUpperCollar(0)
                        End Select
                    Case "Halter"
                        HalterSheathFacingFront()
                        Select Case udtStyle.LapelStyle
                            Case 3
                                SquaredNotchedCollar(0)
                            Case Else
                                NotchedUpperCollar(0)
                        End Select
                    Case Else
                        ' Lining 1 draws only the neckline facing, and Lining 2 draws a lining
                        ' front followed by the upper collar; any other Lining value draws nothing
                        ' for this style.
                        Select Case udtStyle.Lining
                            Case 1
                                LapelNecklineFacing()
                            Case 2
                                Select Case udtStyleText.UStyle
                                    Case "Panel"
                                        PanelJacketLiningFront()
                                    Case Else
                                        ' FDarts 0 gives the no-darts front, 1 to 7 the plain
                                        ' front, 8 to 10 and 12 to 13 the shoulder princess front,
                                        ' and 11 the gathers front; any other value skips the
                                        ' lining front, but the upper collar below is still drawn.
                                        Select Case udtStyle.FDarts
                                            Case 0
                                                JacketLiningNoDartsFront()
                                            Case 1, 2, 3, 4, 5, 6, 7
                                                JacketLiningFront()
                                            Case 8, 9, 10, 12, 13
                                                JacketLiningShoulderPrincessFront()
                                            Case 11
                                                JacketLiningGathersFront()
                                        End Select
                                End Select
                                Select Case udtStyle.LapelStyle
                                    Case 3
                                        SquaredNotchedCollar(0)
                                    Case Else
                                        NotchedUpperCollar(0)
                                End Select
                        End Select
                End Select
            Case 27
                ' No upper collar routine is called anywhere in style 27; only a facing or a
                ' lining front is drawn.
                Select Case udtStyleText.UStyle
                    Case "Tie Front"
                        TieBlouseFrontFacing()
                    Case "Classic Vest"
                        ClassicVestLiningFront()
                    Case "Halter"
                        HalterSheathFacingFront()
                    Case Else
                        Select Case udtStyle.Lining
                            Case 1
                                ' ShawlType 1 to 4 each pick a shawl facing, and any other value
                                ' draws nothing.
                                Select Case udtStyle.ShawlType
                                    Case 1
                                        ShawlFacing()
                                    Case 2
                                        WingShawlFacing()
                                    Case 3
                                        NotchedShawlFacing()
                                    Case 4
                                        ScallopedShawlFacing()
                                End Select
                            Case 2
                                Select Case udtStyleText.UStyle
                                    Case "Panel"
                                        PanelJacketLiningFront()
                                    Case Else
                                        Select Case udtStyle.FDarts
                                            Case 0
                                                JacketLiningNoDartsFront()
                                            Case 1, 2, 3, 4, 5, 6, 7
                                                JacketLiningFront()
                                            Case 8, 9, 10, 12, 13
                                                JacketLiningShoulderPrincessFront()
                                            Case 11
                                                JacketLiningGathersFront()
                                        End Select
                                End Select
                        End Select
                End Select
            Case 28
                Select Case udtStyleText.UStyle
                    Case "Tie Front"
                        TieBlouseFrontFacing()
                    Case "Classic Vest"
                        ClassicVestLiningFront()
                    Case "Halter"
                        HalterSheathFacingFront()
                    Case Else
                        Select Case udtStyle.Lining
                            Case 1
                                RevereNecklineFacing()
                            Case 2
                                ' Unlike styles 26 and 27, this branch has no "Panel" check, so a
                                ' Panel style is handled by FDarts like any other.
                                Select Case udtStyle.FDarts
                                    Case 0
                                        JacketLiningNoDartsFront()
                                    Case 1, 2, 3, 4, 5, 6, 7
                                        JacketLiningFront()
                                    Case 8, 9, 10, 12, 13
                                        JacketLiningShoulderPrincessFront()
                                    Case 11
                                        JacketLiningGathersFront()
                                End Select
                        End Select
                End Select
            Case 0
                ' With collar style 0, only neckline facings are drawn, chosen by the front
                ' neckline value.
                Select Case udtStyle.FNeckline
                    Case 14
                        BandNeckFacing()
                    Case 8
                        BackNecklineFacings()
                    Case 20, 21
                        ' Back facings are skipped when BNeckline is 8 or 9. For example,
                        ' FNeckline 20 with BNeckline 9 draws nothing, while FNeckline 21 with
                        ' BNeckline 3 draws the back facings.
                        If Not (udtStyle.BNeckline = 8 Or udtStyle.BNeckline = 9) Then
                            BackNecklineFacings()
                        End If
                    ' The empty case keeps necklines 11 and 12 out of Case Else, so no facing is
                    ' drawn for them.
                    Case 11, 12
                    Case Else
                        DrawFacing()
                End Select
        End Select

        ' Or evaluates both operands, which is harmless here. For example, InterfaceStyle 2 with
        ' gbReleaseMode True leaves the surface hidden, while InterfaceStyle 2 with gbReleaseMode
        ' False shows it.
        If udtGlobal.InterfaceStyle = 1 Or Not (gbReleaseMode) Then
            gActiveCAD.Visible = True
        End If
    End Sub
End Module
