' Draws the facing or lining piece that matches the current garment on the shared CAD canvas,
' taking all of its input from module-level state: udtStyle, udtStyleText, giGarmentType and
' udtGlobal. DrawFacing first screens out certain collar styles. For every other collar style it
' hides and clears gActiveCAD, resets the two body-side globals and makes at most one drawing
' call. That call is chosen by garment type, then style name, then lining, dart or closure
' settings. Afterwards it shows the canvas again only under an interface or build condition, and
' it reports any exception without a dialog.
Partial Module modPatterns

    ''' <summary>
    ''' No value is returned: the result is whatever the single chosen routine leaves on gActiveCAD,
    ''' or an empty canvas when no case matches.
    ''' </summary>
    Friend Sub DrawFacing()
        Try
            ' The listed collar styles fall into an empty case, so for them nothing is cleared or
            ' drawn and the canvas keeps its previous contents and visibility.
            Select Case udtStyle.CollarStyle
                Case 9, 11, 24, 26, 27, 28, 29, 38, 40
                Case Else

                    ' Both side globals start at 0 on every draw rather than carrying over
                    ' whatever an earlier draw left in them.
                    giFBodySide = 0
                    giBBodySide = 0
                    ' Hiding comes before clearing and drawing. The canvas is made visible again
                    ' only by the check after the dispatch, so in release mode with an interface
                    ' style other than 1 it stays hidden.
                    gActiveCAD.Visible = False
                    ' Clearing first means the canvas holds only this call's piece. Garment types
                    ' other than 2 to 5, or a style name that no case lists, leave the canvas
                    ' blank.
                    gActiveCAD.ClearDrawing()

                    Select Case giGarmentType

                        Case 2  'Blouse
                            ' Style names are matched as exact strings, so a name that differs in
                            ' any character from a listed one draws nothing.
                            Select Case udtStyleText.UStyle
                                Case "Classic", "Tee Shirt", "Sleeveless", "Crop Top", "Raglan", "Jumper", "Peplum", "Dolman", "Kimono"
                                    ' Dart count 0 selects the no-dart facing, and any other value
                                    ' selects the sheath facing. For example, FDarts = 2 leads to
                                    ' SheathNecklineFacings.
                                    Select Case udtStyle.FDarts
                                        Case 0
                                            ' The call happens only when both closure tests fail.
                                            ' For example, UClosure = 7 skips it and leaves the
                                            ' freshly cleared canvas empty.
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case Else
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()
                                    End Select

                                Case "Tie Front"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call TieBlouseFrontFacing()

                                Case "Casual Shirt", "Oversized Shirt", "Caftan"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call ShirtNecklineFacings()

                                ' This call has no closure gate, so it draws for every closure
                                ' value.
                                Case "Classic Vest"
                                    Call ClassicVestLiningFront()

                                Case "Sundress"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SundressSheathFacingFront()

                                Case "Halter"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call HalterSheathFacingFront()

                                Case "Tie Top"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call TieTopFacingFront()

                                Case "Criss Cross"
                                    ' Criss Cross also ignores the closure value and draws
                                    ' BackNecklineFacings.
                                    Call BackNecklineFacings()

                            End Select

                        Case 3 'Evening Tops
                            Select Case udtStyleText.UStyle
                                Case "Sundress"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SundressSheathFacingFront()

                                Case "Halter"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call HalterSheathFacingFront()

                                Case "Tie Top"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call TieTopFacingFront()

                                ' This empty case is what keeps these three styles out of the Case
                                ' Else below. Without it they would receive a dart-based neckline
                                ' facing instead of nothing.
                                Case "Bib Top", "Twist", "Strapped"

                                Case "Criss Cross"
                                    Call BackNecklineFacings()

                                ' Every other evening-top style name reaches this branch and gets
                                ' a facing chosen by dart count.
                                Case Else
                                    Select Case udtStyle.FDarts
                                        Case 0
                                            ' As in every other facing branch here, closures 7
                                            ' and 8 suppress this facing.
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case Else
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()
                                    End Select

                            End Select

                        Case 4 'Jackets
                            Select Case udtStyleText.UStyle
                                Case "Classic"
                                    ' For jackets, Lining 1 draws a facing and Lining 2 draws a
                                    ' lining piece. Any other Lining value matches neither case
                                    ' and leaves the canvas empty.
                                    Select Case udtStyle.Lining
                                        Case 1
                                            Select Case udtStyle.FDarts
                                                Case 0
                                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                                Case Else
                                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()
                                            End Select

                                        Case 2
                                            ' The lining split differs from the facing split
                                            ' above. Here only dart counts 1 and 2 choose the
                                            ' princess routine, and everything else, including 0
                                            ' and 3, takes the no-darts routine. So FDarts = 3
                                            ' gives a sheath facing with Lining 1 but
                                            ' JacketLiningNoDartsFront with Lining 2.
                                            Select Case udtStyle.FDarts
                                                Case 1, 2
                                                    Call JacketLiningShoulderPrincessFront()
                                                Case Else
                                                    Call JacketLiningNoDartsFront()
                                            End Select
                                    End Select

                                Case "Box"
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case 2
                                            ' Lining routines are called without the closure gate,
                                            ' so closures 7 and 8 still produce a lining.
                                            Call BoxJacketLiningFront()
                                    End Select

                                Case "Dolman"
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case 2
                                            Call LiningDolmanShoulderPrincessFront()
                                    End Select

                                Case "Kimono"
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case 2
                                            Call LiningKimonoShoulderPrincessFront()
                                    End Select

                                Case "Peplum", "Cropped"
                                    ' Unlike Classic, Lining 1 here always uses the sheath facing
                                    ' whatever the dart count.
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()

                                        Case 2
                                            Select Case udtStyle.FDarts
                                                Case 1, 2
                                                    ' Dart counts 1 and 2 choose the princess lining,
                                                    ' and any other count uses LiningPeplumFront.
                                                    Call LiningPeplumShoulderPrincessFront()
                                                Case Else
                                                    Call LiningPeplumFront()
                                            End Select
                                    End Select

                                Case "Weskit"
                                    ' Weskit ignores the Lining setting and chooses by dart count
                                    ' alone.
                                    Select Case udtStyle.FDarts
                                        Case 0
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case Else
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()
                                    End Select

                                Case "Cape"
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case 2
                                            Call CapeLining()
                                    End Select

                                Case "Capelet"
                                    Select Case udtStyle.Lining
                                        Case 1
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case 2
                                            Call CapeletLining()
                                    End Select

                                ' These styles ignore both Lining and dart count and always use
                                ' the no-dart facing, subject only to the closure gate.
                                Case "Jeans", "Warm Up", "Swing Cape", "Raglan"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()

                                Case "Oversized"
                                    ' Oversized jackets share the shirt neckline facing used by
                                    ' the blouse shirt styles.
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call ShirtNecklineFacings()

                            End Select

                        Case 5 'Coveralls
                            Select Case udtStyleText.UStyle
                                ' Coveralls repeat the blouse rule here: dart count 0 gives the
                                ' no-dart facing and anything else gives the sheath facing.
                                Case "Classic", "Tee Shirt", "Sleeveless", "Raglan", "Dolman", "Kimono", "Jumper"
                                    Select Case udtStyle.FDarts
                                        Case 0
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()
                                        Case Else
                                            If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SheathNecklineFacings()
                                    End Select

                                Case "Sundress"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call SundressSheathFacingFront()

                                Case "Halter"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call HalterSheathFacingFront()

                                ' Style Coveralls takes the no-dart facing without consulting
                                ' FDarts.
                                Case "Coveralls"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call NoDartNecklineFacings()

                                Case "Straight Arm"
                                    ' Straight Arm coveralls use the shirt facing.
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call ShirtNecklineFacings()

                                Case "Tie Top"
                                    If Not udtStyle.UClosure = 7 And Not udtStyle.UClosure = 8 Then Call TieTopFacingFront()

                            End Select

                    End Select

                    ' This line runs even when nothing was drawn. Or evaluates both conditions,
                    ' and the canvas becomes visible when either one holds.
                    If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

            End Select
        Catch ex As Exception
            ' An exception from clearing or from any drawing routine skips the visibility line, so
            ' the canvas remains hidden. The method name read through reflection labels the
            ' report.
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported through GeneralErrorNoDialog and not rethrown, so the caller
            ' continues as if the draw had finished.
            Call GeneralErrorNoDialog(st, ex)

        End Try

    End Sub

End Module
