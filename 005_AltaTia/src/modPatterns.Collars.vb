' Picks and runs the drafting routines for the selected collar onto the shared CAD drawing. It
' first resets both body sides and clears a hidden drawing, then branches on the collar style in
' udtStyle. Some branches also branch on the garment style text, lining, front darts, lapel style,
' shawl type or neckline. Several collar branches draw a stand first when CollarBand is set, and a
' neckline facing replaces the collar when none is chosen. The drawing is shown again only under
' the interface and release-mode test at the end.
Partial Module modPatterns

    ''' <summary>
    ''' Draws into gActiveCAD from the shared style records, which must already be filled. Each
    ''' routine called below adds its pieces to the same cleared drawing, so pieces drawn in one
    ''' branch accumulate in call order.
    ''' </summary>
    Friend Sub DrawCollar()

        ' Front and back body sides are both set before any routine runs. This way every drafting
        ' call sees the same side setting, whatever earlier pattern work left in these globals.
        giFBodySide = E_BODYSIDE.BODYSIDEBOTH
        giBBodySide = E_BODYSIDE.BODYSIDEBOTH

        ' The surface stays hidden while it is cleared and drawn. It only becomes visible again if
        ' the closing condition allows it.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' Each collar style maps to one or more drafting calls. A style value not listed matches
        ' no Case, which leaves only the cleared, hidden canvas.
        Select Case udtStyle.CollarStyle

            Case E_ECOLLAR.COLLARBINDING
                Call BindingCollar()
            Case E_ECOLLAR.COLLARCONVERTIBLE
                ' With a band, the stand is drawn before the convertible collar, so both pieces
                ' end up on one drawing in that order.
                If udtStyle.CollarBand = True Then Call CollarStand()
                Call ConvertibleCollar()

            Case E_ECOLLAR.COLLARSHIRT
                If udtStyle.CollarBand = True Then Call CollarStand()
                Call ShirtCollar()

            Case E_ECOLLAR.COLLARMANDARIN
                Call MandarinCollar()
            Case E_ECOLLAR.COLLARSTAND
                'Called by the others
                Call CollarStand()
            Case E_ECOLLAR.COLLARNEHRU
                Call NehruCollar()
            Case E_ECOLLAR.COLLARWING
                If udtStyle.CollarBand = True Then Call CollarStand()
                Call WingCollar()
            Case E_ECOLLAR.COLLARKNITBAND
                Call KnitBand()
            Case E_ECOLLAR.COLLARTURTLENECK
                Call TurtleNeckCollar()
            Case E_ECOLLAR.COLLARTURTLENECK45
                Call MockTurtleNeckCollar()
            Case E_ECOLLAR.COLLARMOCKTURTLE
                Call SportCollar()
            Case E_ECOLLAR.COLLARTIE
                Call TieCollar()
            Case E_ECOLLAR.COLLARTAB
                ' The tab collar is a composite: the tab comes first, then the optional stand,
                ' then the shirt collar, giving up to three pieces.
                Call TabCollar()
                If udtStyle.CollarBand = True Then Call CollarStand()
                Call ShirtCollar()
            Case E_ECOLLAR.COLLARTABBINDING
                ' Tab binding combines the tab with a binding collar and never checks CollarBand.
                Call TabCollar()
                Call BindingCollar()
            Case E_ECOLLAR.COLLARRUFFLE
                Call RuffleCollar()
            Case E_ECOLLAR.COLLARFLAT
                Call FlatCollar()
            Case E_ECOLLAR.COLLARPETERPAN
                Call PeterPanCollar()
            Case E_ECOLLAR.COLLARSQUARE
                Call SquareCollar()
            Case E_ECOLLAR.COLLARFITTEDHOOD
                Call FittedHood()
            Case E_ECOLLAR.COLLARDRAPEHOOD
                Call DrapedHood()
            Case E_ECOLLAR.COLLARHOOD
                Call SportHood()
            Case E_ECOLLAR.COLLARVNECK
                Call VNeckCollar()
            Case E_ECOLLAR.COLLARSAILOR
                Call SailorCollar()
            Case E_ECOLLAR.COLLARSAILORINSET
                Call SailorInsetCollar()
            Case E_ECOLLAR.COLLARITALIAN
                Call ItalianCollar()
            Case E_ECOLLAR.COLLARFLOUNCE
                Call FlounceCollar()
            Case E_ECOLLAR.COLLARTURTLENECK930
                ' This style reuses the plain turtleneck routine, so both style values produce the
                ' same drawing here.
                Call TurtleNeckCollar()
            Case E_ECOLLAR.COLLARBAREBACK
                Call SquareNeckCollar()
            Case E_ECOLLAR.COLLARDARTED
                If udtStyle.CollarBand = True Then Call CollarStand()
                Call DartedCollar()
            Case E_ECOLLAR.COLLARBOWTIE
                Call WrappedTieCollar()
            Case E_ECOLLAR.COLLARDRAPE
                Call TriangleDrapeCollar()
            Case E_ECOLLAR.COLLARINSET
                Call InsetCowlCollar()
            Case E_ECOLLAR.COLLARMOCKFLAT
                Call MockFlatCollar()
            Case E_ECOLLAR.COLLARRIBBING
                Call RibbingCollar()
            Case E_ECOLLAR.COLLARVEERIBBING
                Call VeeRibbingCollar()
            Case E_ECOLLAR.COLLARCROSSOVER
                Call CrossOverCollar()
            Case E_ECOLLAR.COLLARGATHERED
                Call GatheredCollar()
            Case E_ECOLLAR.COLLARSTANDFALL
                Call StandFallCollar()
            Case E_ECOLLAR.COLLARSHAWL
                ' The garment style text is matched as an exact string. "Formal Vest" draws only
                ' the vest. "Tie Front", "Classic Vest" and "Halter" each draw their front facing
                ' and then an upper collar, where a square notch selects SquaredNotchedCollar and
                ' any other lapel style selects NotchedUpperCollar.
                Select Case udtStyleText.UStyle
                    Case "Formal Vest"
                        Call FormalVest()

                    Case "Tie Front"
                        Call TieBlouseFrontFacing()
                        Select Case udtStyle.LapelStyle
                            Case E_NOTCH.NOTCHSQUARE
                                Call SquaredNotchedCollar()
                            Case Else
                                Call NotchedUpperCollar()
                        End Select

                    Case "Classic Vest"
                        Call ClassicVestLiningFront()
                        Select Case udtStyle.LapelStyle
                            Case E_NOTCH.NOTCHSQUARE
                                Call SquaredNotchedCollar()
                            Case Else
                                Call NotchedUpperCollar()
                        End Select

                    Case "Halter"

                        Call HalterSheathFacingFront()
                        Select Case udtStyle.LapelStyle
                            Case E_NOTCH.NOTCHSQUARE
                                Call SquaredNotchedCollar()
                            Case Else
                                Call NotchedUpperCollar()
                        End Select

                    Case Else
                        ' For any other garment, a lined style draws only the lapel neckline
                        ' facing. An unlined style draws a lining front chosen by darts, plus the
                        ' upper collar. Lining values other than yes or no draw nothing in this
                        ' branch.
                        Select Case udtStyle.Lining
                            Case E_LINING.LININGYES
                                Call LapelNecklineFacing()
                            Case E_LINING.LININGNO
                                Select Case udtStyle.FDarts
                                    ' One or two front darts select the shoulder princess lining
                                    ' front. Any other dart value, including none, falls to the
                                    ' no-darts front.
                                    Case E_DARTS.DARTONE, E_DARTS.DARTTWO
                                        Call JacketLiningShoulderPrincessFront()
                                    Case Else
                                        Call JacketLiningNoDartsFront()
                                End Select
                                Select Case udtStyle.LapelStyle
                                    Case E_NOTCH.NOTCHSQUARE
                                        Call SquaredNotchedCollar()
                                    Case Else
                                        Call NotchedUpperCollar()
                                End Select
                        End Select
                End Select
            Case E_ECOLLAR.COLLARSHAWLPEAKED
                ' Unlike the plain shawl, the named garment styles here draw only their front
                ' piece, with no upper collar call after it.
                Select Case udtStyleText.UStyle

                    Case "Formal Vest"
                        Call FormalVest()

                    Case "Tie Front"
                        Call TieBlouseFrontFacing()

                    Case "Classic Vest"
                        Call ClassicVestLiningFront()

                    Case "Halter"
                        Call HalterSheathFacingFront()

                    Case Else
                        Select Case udtStyle.Lining
                            Case E_LINING.LININGYES
                                ' The lined peaked shawl draws a facing matched to ShawlType. A
                                ' shawl type outside these four draws no facing at all.
                                Select Case udtStyle.ShawlType
                                    Case E_COLLAR.COLLARSHAWL
                                        Call ShawlFacing()
                                    Case E_COLLAR.COLLARSHAWLWING
                                        Call WingShawlFacing()
                                    Case E_COLLAR.COLLARSHAWLNOTCH
                                        Call NotchedShawlFacing()
                                    Case E_COLLAR.COLLARSHAWLSCALLOP
                                        Call ScallopedShawlFacing()
                                End Select
                            Case E_LINING.LININGNO
                                ' Unlined peaked shawls get only the lining front chosen by dart
                                ' count, the same one-or-two-darts rule as the plain shawl, and no
                                ' collar piece.
                                Select Case udtStyle.FDarts
                                    Case E_DARTS.DARTONE, E_DARTS.DARTTWO
                                        Call JacketLiningShoulderPrincessFront()
                                    Case Else
                                        Call JacketLiningNoDartsFront()
                                End Select
                        End Select
                End Select

            Case E_ECOLLAR.COLLARREVERE

                ' Revere uses the same style-text dispatch as the peaked shawl. Only its lined
                ' branch differs, drawing the revere neckline facing.
                Select Case udtStyleText.UStyle

                    Case "Formal Vest"
                        Call FormalVest()

                    Case "Tie Front"
                        Call TieBlouseFrontFacing()

                    Case "Classic Vest"
                        Call ClassicVestLiningFront()

                    Case "Halter"
                        Call HalterSheathFacingFront()

                    Case Else
                        Select Case udtStyle.Lining
                            Case E_LINING.LININGYES
                                Call RevereNecklineFacing()

                            Case E_LINING.LININGNO
                                Select Case udtStyle.FDarts
                                    Case E_DARTS.DARTONE, E_DARTS.DARTTWO
                                        Call JacketLiningShoulderPrincessFront()
                                    Case Else
                                        Call JacketLiningNoDartsFront()
                                End Select
                        End Select
                End Select

            Case E_ECOLLAR.COLLARNONE
                ' Resolve collarband/neckline facing conflict

                Select Case udtStyle.FNeckline
                    Case E_NECKLINE.NECKBAND
                        Call BandNeckFacing()
                    Case E_NECKLINE.NECKSPLIT
                        Call BackNecklineFacings()
                    Case E_NECKLINE.CIRCLESPLIT
                        ' Resolve collarband/neckline facing conflict
                        If udtStyle.BNeckline <> E_NECKLINE.NECKSPLIT Then
                            Call BackNecklineFacings()
                        End If

                    Case Else
                        ' Both sides of the And are evaluated. Off-shoulder necklines, on or off,
                        ' draw no facing, and every other front neckline reaching this Case Else
                        ' calls DrawFacing.
                        If Not udtStyle.FNeckline = E_NECKLINE.OFFSHOULDEROFF And _
                           Not udtStyle.FNeckline = E_NECKLINE.OFFSHOULDERON Then
                            Call DrawFacing()
                        End If

                End Select

        End Select

        ' The Or evaluates both conditions. The drawing is made visible in the explorer interface
        ' or whenever release mode is off. In release mode with another interface, it stays hidden
        ' after drawing.
        If udtGlobal.InterfaceStyle = E_INTERFACE.INTERFACEEXPLORER Or _
           Not gbReleaseMode Then

            gActiveCAD.Visible = True
        End If

    End Sub

End Module
