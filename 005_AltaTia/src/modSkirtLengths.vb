Module modSkirtLengths

    ''' <summary>
    ''' Module-wide hem depth used by the straight, sheath and flared routines. The straight
    ''' princess routines declare a local of the same name, so they neither read nor change this
    ''' one. When no Select branch in a routine assigns it, the value left by the previous call is
    ''' used for drawing.
    ''' </summary>
    Private HemAllowance, dAngle, LegLength As Double
    ''' <summary>
    ''' Starts at 0 and is not reassigned anywhere in this module. It is added to or subtracted from
    ''' the inner end of the horizontal hem line, so at 0 that end sits exactly SeamAll in from the
    ''' side point.
    ''' </summary>
    Dim dPlacketWidth As Double = 0

    ''' <summary>
    ''' Shared scratch points. dpP0 and dpP1 are refilled just before each drawing call, and P0–P3
    ''' carry results of Locate, LinePt and LocateMid between steps. The sheath routines declare
    ''' local Int1 and Int2 that hide these module-level ones, while the gored and princess-panel
    ''' routines use the module-level ones.
    ''' </summary>
    Private dpP0, dpP1, dpP2, P0, P1, P2, P3, Int1, Int2 As Point2d

    ''' <summary>
    ''' Draws the front hem turn-up of a straight piece: a vertical drop of HemAllowance set SeamAll
    ''' in from FSideHem, then a horizontal line at that depth across to centre front at X = 0.
    ''' Example with FSideHem (10, 30), SeamAll 0.625, HemAllowance 1.5 and giFBodySide 0: the
    ''' vertical runs from (9.375, 30) to (9.375, 28.5), then the horizontal runs from (9.375, 28.5)
    ''' to (0, 28.5). FSideHem is passed ByVal and is only read.
    ''' </summary>
    Friend Sub DrawStraightFrontHemline(ByVal FSideHem As Point2d)

        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)
        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 2, 4, 7, 14
                'SWEATSHIRT
                Select Case udtStyleText.UStyle
                    ' A "Sweatshirt" upper style takes the seam allowance as hem depth, whatever
                    ' the HemlineTreatment value.
                    Case "Sweatshirt"
                        HemAllowance = udtSetting.SeamAll
                    ' For other styles, a HemlineTreatment greater than 0 means the edge is
                    ' finished with only a seam allowance; a value of 0 or less uses the full
                    ' HemWidth turn-up.
                    Case Else
                        'Bottom Hem
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            HemAllowance = udtSetting.HemWidth
                        End If
                End Select
            ' For garment types 3 and 8 the component flag decides. With flags 1 and 2, a ULength
            ' of 0 takes HemWidth and any other ULength takes SeamAll. Flag 5 takes HemWidth.
            ' Other flags assign nothing.
            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2
                        'Skirt
                        If udtStyle.ULength = 0 Then
                            HemAllowance = udtSetting.HemWidth
                        Else
                            HemAllowance = udtSetting.SeamAll
                        End If
                    Case 5
                        HemAllowance = udtSetting.HemWidth
                End Select
            ' Types 5 and 6, and any type not listed, assign nothing, so the drawing below uses
            ' whatever HemAllowance an earlier call left.
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
        End Select
        ' Side 0 places the seam offsets toward smaller X by subtracting SeamAll; side 1 mirrors
        ' this by adding it. Both sides end the horizontal hem line at X = 0.
        Select Case giFBodySide
            Case 0
                ' The vertical side drop is skipped for box-pleat styles and for a "Side Placket"
                ' upper style, leaving only the horizontal hem line.
                If Not udtStyle.SsBoxPleat And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = FSideHem.X - udtSetting.SeamAll
                    dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X - udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
                ' The horizontal line starts at the same X as the drop (SeamAll from the side,
                ' plus dPlacketWidth) and lies HemAllowance below FSideHem.Y, so the two lines
                ' meet at a corner.
                dpP0.X = FSideHem.X - dPlacketWidth - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = 0
                dpP1.Y = FSideHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            Case 1
                ' Side 1 also checks the lower style text for "Side Placket", which the side 0
                ' branch does not.
                If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = FSideHem.X + udtSetting.SeamAll
                    dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X + udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                ' Mirror of the side 0 hem line: dPlacketWidth and SeamAll are added, so the line
                ' runs from the right of FSideHem back to X = 0.
                dpP0.X = FSideHem.X + dPlacketWidth + udtSetting.SeamAll
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = 0
                dpP1.Y = FSideHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawStraightFrontHemline. It draws the same vertical-then-horizontal
    ''' pair, but the side offsets have the opposite sign and the horizontal line ends at
    ''' -gdBodyWidth. Unlike the front, garment type 1 is handled here, and with no hemline
    ''' treatment a component flag of 2 takes SeamAll instead of HemWidth.
    ''' </summary>
    Friend Sub DrawStraightBackHemline(ByVal BSideHem As Point2d)

        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)
        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 1, 2, 4, 7, 14
                'SWEATSHIRT
                Select Case udtStyleText.UStyle
                    Case "Sweatshirt"
                        HemAllowance = udtSetting.SeamAll
                    Case Else
                        'Bottom Hem
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            ' Component flag 2 uses only a seam allowance on the back hem when
                            ' there is no treatment; every other flag in this branch takes
                            ' HemWidth.
                            If giComponentFlag = 2 Then 'Skirt
                                HemAllowance = udtSetting.SeamAll
                            Else
                                HemAllowance = udtSetting.HemWidth
                            End If
                        End If
                End Select
            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2
                        'Skirt
                        If udtStyle.ULength = 0 Then
                            HemAllowance = udtSetting.HemWidth
                        Else
                            HemAllowance = udtSetting.SeamAll
                        End If
                    Case 5
                        HemAllowance = udtSetting.HemWidth
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
        End Select

        ' Side 0 on the back adds SeamAll to BSideHem.X, the reverse of front side 0, because the
        ' back piece lies toward negative X.
        Select Case giBBodySide
            Case 0
                If Not udtStyle.SsBoxPleat And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
                dpP0.X = BSideHem.X + dPlacketWidth + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                ' The back hem line ends at -gdBodyWidth. Example: with gdBodyWidth 20, BSideHem
                ' (-9, 30), SeamAll 0.625 and HemAllowance 1.5, the line runs from (-8.375, 28.5)
                ' to (-20, 28.5).
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

            ' Side 1 subtracts SeamAll and dPlacketWidth, mirroring side 0, and it checks both
            ' placket style texts before drawing the drop.
            Case 1
                'dress
                If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X - udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X - udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                dpP0.X = BSideHem.X - dPlacketWidth - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

        End Select

    End Sub

    ''' <summary>
    ''' Draws a straight hem on a two-piece princess front. The centre-front piece gets a hem line
    ''' from CfHem to SeamAll short of FCenterHem plus a drop at that X. On the underlining layer
    ''' the side-front piece gets a drop SeamAll past FCenterHem, a hem line to SeamAll before
    ''' FSideHem, and a drop there. All points are passed ByVal and only read.
    ''' </summary>
    Friend Sub DrawStraightPrincessFrontHemline(ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal FCenterHem As Point2d)

        ' This local starts at 0 and hides the module field. For garment types 5, 6, 7 and
        ' unlisted types it stays 0, so the lines are drawn with no depth.
        Dim HemAllowance As Double
        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)
        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 2, 4
                ' Types 2 and 4 switch to layer 100 with colUFront before drawing and take
                ' HemWidth. Type 14, below, sets only the allowance and keeps the layer already in
                ' effect.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                'Bottom Hem
                HemAllowance = udtSetting.HemWidth

            Case 14
                'Bottom Hem
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
            ' For types 3 and 8, component flags 1–3 use layer 100 with SeamAll. Flag 5 uses layer
            ' 108 with HemWidth, or with SeamAll when HemShape is 6. Other flags set neither layer
            ' nor allowance.
            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2, 3
                        'Skirt
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                        HemAllowance = udtSetting.SeamAll

                    Case 5
                        'Dress Vest
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                        'Hem Shape
                        If udtStyle.HemShape = 6 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            HemAllowance = udtSetting.HemWidth
                        End If
                End Select
            ' These cases do nothing, so the allowance stays 0 and no layer is set for the centre
            ' piece.
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'HEMLINE
        'Not Slit
        If udtStyle.HemShape <> 6 Then
            ' HemShape 6 skips the centre-front piece hem entirely. Otherwise only the
            ' SkirtWrapShape text "Straight" draws it; any other text draws nothing here.
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    ' The centre piece drop sits SeamAll on the CfHem side of FCenterHem and uses
                    ' FCenterHem's own Y, so it lines up with the princess seam.
                    If Not udtStyle.SsBoxPleat And udtStyleText.UStyle <> "Side Placket" Then
                        dpP0.X = FCenterHem.X - udtSetting.SeamAll
                        dpP0.Y = FCenterHem.Y
                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                        dpP1.Y = FCenterHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                    ' The hem line lies HemAllowance below CfHem.Y and runs from CfHem.X to the
                    ' drop's X. Example: with CfHem (0, 30), FCenterHem.X 6, SeamAll 0.625 and
                    ' HemAllowance 1.5, it runs from (0, 28.5) to (5.375, 28.5).
                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = FCenterHem.X - udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

        'UNDERLINING
        Select Case giGarmentType
            ' Switches to the underlining layer for the side-front piece. Type 14 is grouped with
            ' 3 and 8 here even though its allowance came from its own branch above.
            Case 2, 4 'DRESS/SUIT/COAT/SWEATSHIRT 
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)

            Case 3, 8, 14
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2, 3
                        'Skirt
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'LINING
        If udtSetting.CfExtension = 0 And udtSetting.TummyAdj = 0 Then
            ' The side-front lines are drawn only when CfExtension and TummyAdj are both 0. This
            ' drop sits SeamAll past FCenterHem, on the opposite side of the seam from the centre
            ' piece's drop.
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FCenterHem.X + udtSetting.SeamAll
                dpP0.Y = FCenterHem.Y
                dpP1.X = FCenterHem.X + udtSetting.SeamAll
                dpP1.Y = FCenterHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            ' The start X comes from FCenterHem but both Y values come from FSideHem, so the line
            ' is level at the side hem depth even if the two hem points differ in Y.
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FSideHem.Y - HemAllowance

            ' dPlacketWidth is subtracted along with SeamAll, as in the straight front side 0
            ' case.
            dpP1.X = FSideHem.X - dPlacketWidth - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart for a two-piece princess back. The centre-back piece gets its hem line and
    ''' a drop at BCenterHem + SeamAll. The side-back piece, on the underlining layer, gets drops at
    ''' BCenterHem - SeamAll and BSideHem + SeamAll joined by a hem line. How the centre-back hem is
    ''' drawn depends on the garment type: type 8, type 3 split by ULength, or a general case.
    ''' SkirtBackActionPleatHemShapes calls this routine with (CbHem, BSideHem, BCenterHem).
    ''' </summary>
    Friend Sub DrawStraightPrincessBackHemline(ByVal CbHem As Point2d, ByVal BSideHem As Point2d, ByVal BCenterHem As Point2d)

        ' A local that hides the module field. It stays 0 for types 5–7, for unlisted types and
        ' for unlisted component flags.
        Dim HemAllowance As Double = 0.0
        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)
        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 2, 4
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                'Bottom Hem
                HemAllowance = udtSetting.HemWidth

            Case 14
                'Bottom Hem
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2, 3
                        'Skirt
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                        HemAllowance = udtSetting.SeamAll

                    Case 5
                        'Dress Vest
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                        'Hem Shape
                        If udtStyle.HemShape = 6 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            HemAllowance = udtSetting.HemWidth
                        End If
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'HEMLINE
        Select Case giGarmentType
            ' Type 8 checks only the upper style for "Side Placket". Its hem line lies at
            ' BSideHem's depth and runs from SeamAll past BCenterHem to CbHem.X.
            Case 8
                If Not udtStyle.SsBoxPleat And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                ' The Y here comes from BSideHem rather than CbHem, unlike the type 3 branch
                ' below.
                dpP0.X = BCenterHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = CbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

            ' For type 3, a ULength of 1 or 2 gates the drop on box pleat and both placket texts.
            ' The hem line then lies at CbHem's depth.
            Case 3 'SUIT COAT
                Select Case udtStyle.ULength
                    Case 1, 2 'L_L,X_L
                        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = BCenterHem.X + udtSetting.SeamAll
                            dpP0.Y = BCenterHem.Y
                            dpP1.X = BCenterHem.X + udtSetting.SeamAll
                            dpP1.Y = BCenterHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                    ' Any other ULength on type 3 draws the centre-back drop with no style check,
                    ' followed by the same hem line.
                    Case Else
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = BCenterHem.Y
                        dpP1.X = BCenterHem.X + udtSetting.SeamAll
                        dpP1.Y = BCenterHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            ' All other types draw the hem line first and the drop second, with the drop gated
            ' like the type 3 ULength 1 or 2 case.
            Case Else ' XX_WEAR
                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = BCenterHem.X + udtSetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select

        'UNDERLINING
        Select Case giGarmentType
            ' Moves to the underlining layer for the side-back piece. Types 3, 8 and 14 pick the
            ' layer by component flag.
            Case 2, 4 'DRESS/SUIT/COAT/SWEATSHIRT '
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)

            Case 3, 8, 14
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1, 2, 3
                        'Skirt
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)

                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)

                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select
        'LINING
        If udtSetting.CbExtension = 0 Then
            ' The side-back lines are drawn only when CbExtension is 0. The front counterpart also
            ' requires TummyAdj to be 0.
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BCenterHem.X - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BCenterHem.X - udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            ' The side-back hem line runs at BSideHem's depth from SeamAll inside BCenterHem to
            ' SeamAll inside BSideHem, with a drop at each end when the style gate allows.
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y - HemAllowance

            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BSideHem.X + udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a straight hem for a three-piece front (centre, panel and side), each on its own
    ''' layer: the centre piece on 100 or 108, the panel on 102 or 109, and the side on 103 or 110.
    ''' Each piece gets vertical drops of HemAllowance SeamAll inside its seams and a horizontal hem
    ''' line between them. The panel and side pieces each end with a short level segment from
    ''' SeamAll before their hem point out to the point itself. The parameters are ByRef but are
    ''' only read.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelFrontHemline(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, ByRef FPanelHem As Point2d, ByRef FSideHem As Point2d)
        Dim HemAllowance As Double
        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)
        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 1, 2, 4, 14
                ' Types 1, 2, 4 and 14 all use layer 100 and HemWidth. The local allowance stays 0
                ' for types 5–7 and for component flags other than 1 and 5 under types 3 and 8.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                'Bottom Hem
                HemAllowance = udtSetting.HemWidth

            ' Under types 3 and 8, flag 1 uses SeamAll on layer 100 and flag 5 uses HemWidth on
            ' layer 108.
            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                        HemAllowance = udtSetting.HemWidth
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'HEMLINES
        If Not udtStyle.SsBoxPleat Then
            ' The centre piece drop is gated only on box pleat; the later drops also check the
            ' lower style text.
            dpP0.X = FCenterHem.X - udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X - udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        ' The centre hem line runs from CfHem.X to the drop at FCenterHem.X - SeamAll,
        ' HemAllowance below CfHem.Y.
        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y - HemAllowance
        dpP1.X = FCenterHem.X - udtSetting.SeamAll
        dpP1.Y = CfHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

        'UNDERLINING LAYERS
        Select Case giGarmentType
            ' Switches to the panel piece's layer; flag 5 under types 3 and 8 uses 109 with
            ' colLSFront.
            Case 1, 2, 4, 14 'DRESS/SUIT/COAT/SWEATSHIRT '
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)

            Case 3, 8 'SUIT COAT
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        'Skirt
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'LINING
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            ' The panel's first drop sits SeamAll past FCenterHem, mirroring the centre piece drop
            ' across the seam.
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        ' The panel hem line lies at FPanelHem's depth and runs from the centre seam offset to
        ' SeamAll before FPanelHem.
        dpP0.X = FCenterHem.X + udtSetting.SeamAll
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X - udtSetting.SeamAll
        dpP1.Y = FPanelHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            dpP0.X = FPanelHem.X - udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X - udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        ' This closing segment spans the seam allowance at hem depth. Example: with FPanelHem.X 8
        ' and SeamAll 0.625 it runs from X 7.375 to 8. It is drawn even when the drop above is
        ' skipped.
        dpP0.X = FPanelHem.X - udtSetting.SeamAll
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X
        dpP1.Y = FPanelHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)


        ' Switches to the side piece's layer, 103 or 110, before drawing its drops and hem line.
        Select Case giGarmentType
            Case 1, 2, 4, 14 'DRESS/SUIT/COAT/SWEATSHIRT '
                gActiveCAD.SetLayer(-1, 103)
                gActiveCAD.SetColor(-1, colUSSFront)

            Case 3, 8 'SUIT COAT
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        'Skirt
                        gActiveCAD.SetLayer(-1, 103)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 110)
                        gActiveCAD.SetColor(-1, colLSSFront)

                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'LINING
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            ' The side piece's drops sit SeamAll past FPanelHem and SeamAll before FSideHem, and
            ' its hem line lies at FSideHem's depth.
            dpP0.X = FPanelHem.X + udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X + udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        dpP0.X = FPanelHem.X + udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X - udtSetting.SeamAll
        dpP1.Y = FSideHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        ' The closing segment at the side seam mirrors the one on the panel, from FSideHem.X -
        ' SeamAll to FSideHem.X.
        dpP0.X = FSideHem.X - udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back counterpart for three back pieces: centre back on layer 104 or 112, back panel on 105
    ''' or 113, and side back on 106 or 114. The centre-back hem line is drawn before its drop, and
    ''' the panel's two drops share one style gate.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelBackHemline(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, ByRef BPanelHem As Point2d, ByRef BSideHem As Point2d)
        Dim HemAllowance As Double
        ' Starts at 0, so types 5–7 and component flags other than 1 and 5 under types 3 and 8
        ' draw with no depth.
        HemAllowance = 0.0
        'GARMENTTYPE(DRESS SUIT COAT)(LONG SHEATH SLIP SKIRT)

        Select Case giGarmentType
            'DRESS/SUIT/COAT/SWEATSHIRT 
            Case 1, 2, 4, 14
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                'Bottom Hem
                HemAllowance = udtSetting.HemWidth

            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                        HemAllowance = udtSetting.HemWidth
                End Select
            Case 5 'DRESS VEST
            Case 6 'COAT VEST
            Case 7 'RAIN CAPE SWEATSHIRT
        End Select

        'HEMLINE
        dpP0.X = CbHem.X
        ' The centre-back hem runs from CbHem to SeamAll past BCenterHem, HemAllowance below
        ' CbHem.Y, before any layer change.
        dpP0.Y = CbHem.Y - HemAllowance
        dpP1.X = BCenterHem.X + udtSetting.SeamAll
        dpP1.Y = CbHem.Y - HemAllowance
        Call DrawHemlineSeam(dpP0, dpP1)
        ' The centre-back drop is gated only on box pleat, matching the front panel routine.
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = BCenterHem.X + udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X + udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        'UNDERLINING
        Select Case giGarmentType
            ' Only types 2 and 4 set a new layer here, and the later lining Select handles the
            ' same types. Types 1 and 14 therefore get no new layer in this routine after 104.
            Case 2, 4 'DRESS/SUIT/COAT/SWEATSHIRT '
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)

            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        'Skirt
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
                'LINING
        End Select
        ' One gate draws both panel drops: one SeamAll outside BCenterHem and one SeamAll inside
        ' BPanelHem, both starting at BPanelHem.Y.
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BPanelHem.X + udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BPanelHem.X + udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If
        ' The panel hem line between the two drops is drawn whether or not the drops were.
        dpP0.X = BCenterHem.X - udtSetting.SeamAll
        dpP0.Y = BPanelHem.Y - HemAllowance
        dpP1.X = BPanelHem.X + udtSetting.SeamAll
        dpP1.Y = BPanelHem.Y - HemAllowance
        Call DrawHemlineSeam(dpP0, dpP1)

        'LINING
        Select Case giGarmentType
            ' Switches to the side-back layer, 106 or 114 depending on the component flag.
            Case 2, 4 'DRESS/SUIT/COAT/SWEATSHIRT '
                gActiveCAD.SetLayer(-1, 106)
                gActiveCAD.SetColor(-1, colUSSBack)

            Case 3, 8
                'Bottom Hem
                Select Case giComponentFlag
                    Case 1
                        'Skirt
                        gActiveCAD.SetLayer(-1, 106)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case 5
                        'Skirt Dress
                        gActiveCAD.SetLayer(-1, 114)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select

        End Select
        ' The side-back drops sit SeamAll outside BPanelHem and SeamAll inside BSideHem. The hem
        ' between them lies at BSideHem's depth.
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            dpP0.X = BPanelHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BPanelHem.X - udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If
        dpP0.X = BPanelHem.X - udtSetting.SeamAll
        dpP0.Y = BSideHem.Y - HemAllowance
        dpP1.X = BSideHem.X + udtSetting.SeamAll
        dpP1.Y = BSideHem.Y - HemAllowance
        Call DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" Then
            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Draws the top of a high-waisted skirt front at a fixed 2.5 above the waist. A side point P1
    ''' is built from FSideWaist and LeftBot. AddArcBP is given the centre-front band point at X =
    ''' 0, a point at LDart1.X and an adjusted P1. A line then joins FSideWaist to P1, and the first
    ''' dart is extended up to the band top.
    ''' </summary>
    Friend Sub DrawSkirtFrontHighWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef CfWaistPt As Point2d, ByRef RightBot As Point2d, ByRef FSideWaist As Point2d, ByRef LeftBot As Point2d)

        Dim WaistbandWidth As Double
        ' The band height is fixed at 2.5 here. The faced-waist routines read
        ' udtSetting.WaistbandWidth instead.
        WaistbandWidth = 2.5
        Call Locate(FSideWaist, LeftBot, WaistbandWidth, P0)
        ' dpP1 is WaistbandWidth to the left of P0 at FSideWaist's height. CalcAngle takes
        ' FSideWaist, P0 and dpP1, and LinePt uses twice that result with the same length to place
        ' P1.
        dpP1.X = P0.X - WaistbandWidth
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        Call LinePt(FSideWaist, P0, WaistbandWidth, dAngle * 2, P1)

        ' Both band-top reference points sit 2.5 above CfWaistPt.Y. For a waist at Y 0 they are
        ' (0, 2.5) and (LDart1.X, 2.5).
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y + 2.5
        dpP1.X = LDart1.X
        dpP1.Y = CfWaistPt.Y + 2.5
        ' LocatePtArc writes its result back into P1, replacing the side point found above, and is
        ' passed 1/4. The arc and the side line both use this new P1.
        Call LocatePtArc(P1, dpP1, dpP0, 1 / 4, P1)
        Call AddArcBP(dpP0, dpP1, P1)
        Call AddLineBP(FSideWaist, P1)

        'DART LEGS
        Call LocateMid(RDart1, LDart1, P0)
        ' P0 comes from LocateMid(RDart1, LDart1). Both dart legs run from the dart ends to P0.X
        ' at band height, and a third line runs from LFDartLength below the waist up to that
        ' height.
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y + 2.5
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y + 2.5
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
        dpP1.X = P0.X
        dpP1.Y = CfWaistPt.Y + 2.5
        Call DrawDartLeg(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtFrontHighWaist. The band top starts at CbWaistPt.X, and
    ''' centre-back closure lines are drawn before the dart.
    ''' </summary>
    Friend Sub DrawSkirtBackHighWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef CbWaistPt As Point2d, ByRef RightBot As Point2d, ByRef BSideWaist As Point2d, ByRef LeftBot As Point2d)

        Dim WaistbandWidth As Double
        WaistbandWidth = 2.5
        Call Locate(BSideWaist, LeftBot, WaistbandWidth, P0)
        dpP1.X = P0.X - WaistbandWidth
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        Call LinePt(BSideWaist, P0, WaistbandWidth, dAngle * 2, P1)

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + 2.5
        dpP1.X = LDart1.X
        dpP1.Y = CbWaistPt.Y + 2.5
        Call LocatePtArc(P1, dpP1, dpP0, 1 / 4, P1)
        Call AddArcBP(dpP0, dpP1, P1)
        Call AddLineBP(BSideWaist, P1)
        ' The closure line runs from the band top at CbWaistPt.X down to CbWaistPt.
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + 2.5
        ' LClosure 4 draws a plain boundary line. Every other closure value goes through DrawCB.
        Select Case udtStyle.LClosure
            Case 4 'CB ZIPPER SPLIT/OPEN
                Call AddLineBP(dpP0, CbWaistPt)
            Case Else
                Call DrawCB(dpP0, CbWaistPt)
                ' With a positive SeamAll, a second CB segment continues SeamAll above the band
                ' top. Example: for a waist at Y 0 and SeamAll 0.625 it runs from 2.5 to 3.125.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + 2.5
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + 2.5 + udtSetting.SeamAll
                    Call DrawCB(dpP0, dpP1)
                End If
        End Select

        'DART LEGS
        Call LocateMid(RDart1, LDart1, P0)
        ' The dart is built as on the front; its centre line length comes from
        ' udtSetting.LFDartLength.
        dpP0.X = P0.X
        dpP0.Y = CbWaistPt.Y + 2.5
        Call DrawDartLeg(RDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = CbWaistPt.Y + 2.5
        Call DrawDartLeg(LDart1, dpP0)
        dpP0.X = P0.X
        dpP0.Y = CbWaistPt.Y - udtSetting.LFDartLength
        dpP1.X = P0.X
        dpP1.Y = CbWaistPt.Y + 2.5
        Call DrawDartLeg(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws the hem of a flared sheath front. Int1 is placed by LocatePtArc from SideHem against a
    ''' level reference pair at FinLength - CfExtension and then moved by LinePt. FArmDepth and
    ''' SideHem are rewritten by LinePt with SeamAll. A hip seam drop of HemAllowance is drawn from
    ''' the new SideHem, then DrawHemlineSeamCurve and DrawHemline join the centre reference to Int1
    ''' and Int1 to Int2. FArmDepth and SideHem are ByVal, so the rewrites do not reach the caller.
    ''' </summary>
    Friend Sub DrawSheathFlaredFrontHemline(ByVal FArmDepth As Point2d, ByVal SideHem As Point2d, ByVal FinLength As Double)

        Dim Int1, Int2, Int3 As Point2d

        ' HemAllowance is SeamAll when there is a treatment or when the component flag is 2, and
        ' HemWidth otherwise. The module field is written, so later routines that assign nothing
        ' see this value.
        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll   'BOTTOM HEMLINE
        Else
            If giComponentFlag = 2 Then 'SKIRT
                HemAllowance = udtSetting.SeamAll   'BOTTOM HEMLINE
            Else
                HemAllowance = udtSetting.HemWidth   'BOTTOM HEMLINE
            End If
        End If

        Select Case giFBodySide
            ' Side 0 uses a reference pair from X 0 to -3 and a negative gdRAngle for Int1. Side 1
            ' mirrors this with X 3 and a positive gdRAngle.
            Case 0
                dpP0.X = 0
                dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - udtSetting.CfExtension
                ' The reference Y is FinLength - CfExtension. Example: with FinLength 25 and
                ' CfExtension 0.5 both points sit at Y 24.5.
                Call LocatePtArc(SideHem, dpP1, dpP0, HemAllowance, Int1)
                Call LinePt(SideHem, Int1, HemAllowance, -gdRAngle, Int1)


                ' Int2 and Int3 come from Locate between FArmDepth and SideHem with SeamAll.
                ' LinePt then overwrites FArmDepth and SideHem with gdRAngle of opposite sign at
                ' each end.
                Call Locate(FArmDepth, SideHem, udtSetting.SeamAll, Int2)
                Call Locate(SideHem, FArmDepth, udtSetting.SeamAll, Int3)
                Call LinePt(FArmDepth, Int2, udtSetting.SeamAll, -gdRAngle, FArmDepth)
                Call LinePt(SideHem, Int3, udtSetting.SeamAll, gdRAngle, SideHem)
                'HIP SEAM
                Call Locate(SideHem, FArmDepth, -HemAllowance, Int2)
                ' Int2 is reused. Locate from the new SideHem toward FArmDepth with a negative
                ' HemAllowance gives the hip seam end that DrawHemline later joins to Int1.
                Call DrawHemlineSeam(SideHem, Int2)
                'HEMLINE
                dpP0.X = 0
                ' The curve reference lies HemAllowance less in Y than the arc reference above.
                ' Example: FinLength 25, HemAllowance 1.5 and CfExtension 0 give Y 23.5.
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension
                Call DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                Call DrawHemline(Int1, Int2)

            ' Side 1 flips every gdRAngle sign used by side 0 and places the reference point at X
            ' 3.
            Case 1
                dpP0.X = 0
                dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = 3
                dpP1.Y = FinLength - udtSetting.CfExtension
                Call LocatePtArc(SideHem, dpP1, dpP0, HemAllowance, Int1)
                Call LinePt(SideHem, Int1, HemAllowance, gdRAngle, Int1)

                Call Locate(FArmDepth, SideHem, udtSetting.SeamAll, Int2)
                Call Locate(SideHem, FArmDepth, udtSetting.SeamAll, Int3)
                Call LinePt(FArmDepth, Int2, udtSetting.SeamAll, gdRAngle, FArmDepth)
                Call LinePt(SideHem, Int3, udtSetting.SeamAll, -gdRAngle, SideHem)
                'HIP SEAM
                Call Locate(SideHem, FArmDepth, -HemAllowance, Int2)
                Call DrawHemlineSeam(SideHem, Int2)
                'HEMLINE
                dpP0.X = 0
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = 3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension
                Call DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                Call DrawHemline(Int1, Int2)

        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSheathFlaredFrontHemline. The reference pair starts at -gdBodyWidth
    ''' at FinLength - CbExtension. Side 0 ends it at -(gdBodyWidth - 3) with a positive gdRAngle
    ''' for Int1; side 1 ends it at -(gdBodyWidth + 3) with a negative one, the reverse of the
    ''' front's sign pattern.
    ''' </summary>
    Friend Sub DrawSheathFlaredBackHemline(ByVal BArmDepth As Point2d, ByVal BSideHem As Point2d, ByVal FinLength As Double)

        Dim Int1, Int2, Int3 As Point2d

        'GET BOTTOM HEMLINE
        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll   'BOTTOM HEMLINE
        Else
            If giComponentFlag = 2 Then 'SKIRT
                HemAllowance = udtSetting.SeamAll   'BOTTOM HEMLINE
            Else
                HemAllowance = udtSetting.HemWidth   'BOTTOM HEMLINE
            End If
        End If

        Select Case giBBodySide
            Case 0
                ' Example: with gdBodyWidth 20, side 0 uses X -20 and -17, and side 1 uses -20 and
                ' -23.
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - udtSetting.CbExtension
                Call LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, Int1)
                Call LinePt(BSideHem, Int1, HemAllowance, gdRAngle, Int1)

                Call Locate(BArmDepth, BSideHem, udtSetting.SeamAll, Int2)
                Call Locate(BSideHem, BArmDepth, udtSetting.SeamAll, Int3)
                Call LinePt(BArmDepth, Int2, udtSetting.SeamAll, gdRAngle, BArmDepth)
                Call LinePt(BSideHem, Int3, udtSetting.SeamAll, -gdRAngle, BSideHem)
                'HIP SEAM
                Call Locate(BSideHem, BArmDepth, -HemAllowance, Int2)
                DrawHemlineSeam(BSideHem, Int2)
                'HEMLINE
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension
                Call DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                Call DrawHemline(Int1, Int2)
            ' Side 1 mirrors side 0 with each gdRAngle sign swapped. The hip seam drop is drawn
            ' the same way.
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - udtSetting.CbExtension
                Call LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, Int1)
                Call LinePt(BSideHem, Int1, HemAllowance, -gdRAngle, Int1)

                Call Locate(BArmDepth, BSideHem, udtSetting.SeamAll, Int2)
                Call Locate(BSideHem, BArmDepth, udtSetting.SeamAll, Int3)
                Call LinePt(BArmDepth, Int2, udtSetting.SeamAll, -gdRAngle, BArmDepth)
                Call LinePt(BSideHem, Int3, udtSetting.SeamAll, gdRAngle, BSideHem)
                'LEG SEAM
                Call Locate(BSideHem, BArmDepth, -HemAllowance, Int2)
                Call DrawHemlineSeam(BSideHem, Int2)
                'HEMLINE
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension
                Call DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                Call DrawHemline(Int1, Int2)
        End Select

    End Sub

    ''' <summary>
    ''' Draws hems on a gored front: the centre gore on layer 100 or 108 and the side-front gore on
    ''' 102 or 109. Each gore seam gets an offset start point built with Locate and LinePt at
    ''' SeamAll, an end point found HemAllowance further along by Locate with a negative distance,
    ''' and a hemline seam between them. Int1 and Int2 take Int3's Y, so the gore hems share the
    ''' centre hem level of P0. The centre lines are drawn only when SkirtWrapShape is 1. The points
    ''' are ByRef, and only the local and module scratch points are written.
    ''' </summary>
    Friend Sub DrawFlaredGoredFrontHemline(ByRef CfHem As Point2d, ByRef CenterHip As Point2d,
                                           ByRef SideFrontHip As Point2d, ByRef SideHip As Point2d, ByRef CenterHem As Point2d, ByRef SideFrontHem As Point2d,
                                           ByRef SideHem As Point2d, ByRef FinLength As Double)

        Dim Int3, HemSeamPt, HipSeamPt As Point2d

        ' Component flag 1 uses the upper-layer set and 5 the lower-layer set. Other flags keep
        ' the layer already in effect.
        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)
        End Select

        'HEMLINE
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            ' HemWidth is used only when HemShape is 1 and there is no treatment. Example:
            ' HemShape 1 with treatment 0 gives HemWidth, while HemShape 3 gives SeamAll.
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        ' HemSeamPt starts from CenterHem toward CenterHip and HipSeamPt from CenterHip toward
        ' CenterHem, each offset by SeamAll through LinePt with opposite gdRAngle signs.
        Call Locate(CenterHem, CenterHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(CenterHem, HemSeamPt, udtSetting.SeamAll, gdRAngle, HemSeamPt)
        Call Locate(CenterHip, CenterHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(CenterHip, HipSeamPt, udtSetting.SeamAll, -gdRAngle, HipSeamPt)
        ' Int3 is found from HemSeamPt along the offset seam with a negative HemAllowance. Its Y
        ' is replaced below.
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int3)
        Select Case giGarmentType
            Case 8
                ' For type 8 with two gores, the centre-front hem is slanted. dpP1 sits SeamAll
                ' beyond CfHem at hem height, dpP0 sits at X 0 and 10 greater in Y, and P0 is
                ' found from dpP1 toward dpP0 with a negative HemAllowance.
                If udtStyle.NumGores = 2 Then
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y + 10
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y
                    Call Locate(dpP1, dpP0, -HemAllowance, P0)
                    ' The slanted centre edge is drawn only for wrap shape 1, though P0 is still
                    ' used to set the hem level.
                    If udtStyle.SkirtWrapShape = 1 Then
                        Call DrawHemlineSeam(dpP1, P0)
                    End If
                Else
                    ' Otherwise P0 is CfHem lowered by HemAllowance. Example: CfHem.Y 30 and
                    ' HemAllowance 0.625 give P0.Y 29.375.
                    P0.X = CfHem.X
                    P0.Y = CfHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CfHem.X
                P0.Y = CfHem.Y - HemAllowance
        End Select

        ' Int3 takes P0's Y, so the centre gore hem line from P0 to Int3 is level.
        Int3.Y = P0.Y
        If udtStyle.SkirtWrapShape = 1 Then
            Call DrawHemlineSeam(HemSeamPt, Int3)
        End If
        If udtStyle.SkirtWrapShape = 1 Then
            Call DrawHemlineSeam(P0, Int3)
        End If

        ' Moves to the side-front gore's layer before its two seam drops and connecting line.
        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)
        End Select

        ' The side-front seam point is offset with the gdRAngle signs reversed from the centre
        ' seam, so the offset lies on the opposite side of that seam.
        Call Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(SideFrontHem, HemSeamPt, udtSetting.SeamAll, -gdRAngle, HemSeamPt)
        Call Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(SideFrontHip, HipSeamPt, udtSetting.SeamAll, gdRAngle, HipSeamPt)
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int1)
        ' This forces the side-front gore hem to the centre gore's level, whatever Y the Locate
        ' above produced.
        Int1.Y = Int3.Y
        Call DrawHemlineSeam(HemSeamPt, Int1)

        ' The side seam is handled the same way as the centre seam, with matching gdRAngle signs,
        ' and Int2 is also levelled to Int3.
        Call Locate(SideHem, SideHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(SideHem, HemSeamPt, udtSetting.SeamAll, gdRAngle, HemSeamPt)
        Call Locate(SideHip, SideHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(SideHip, HipSeamPt, udtSetting.SeamAll, -gdRAngle, HipSeamPt)
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int2)
        Int2.Y = Int3.Y
        Call DrawHemlineSeam(HemSeamPt, Int2)

        'Connect
        Call DrawHemlineSeam(Int1, Int2)

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawFlaredGoredFrontHemline, with reversed gdRAngle signs and layers
    ''' 104/112 then 105/113. HemShape 6 forces HemWidth after the general rule. Unlike the front,
    ''' the centre lines are drawn without checking SkirtWrapShape, and type 8 slants the centre
    ''' back for two or four gores.
    ''' </summary>
    Friend Sub DrawFlaredGoredBackHemline(ByRef CbHem As Point2d, ByRef CenterHip As Point2d, ByRef SideBackHip As Point2d, ByRef SideHip As Point2d,
                                          ByRef CenterHem As Point2d, ByRef SideBackHem As Point2d, ByRef SideHem As Point2d, ByRef FinLength As Double)

        Dim Int3, HemSeamPt, HipSeamPt As Point2d

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)
        End Select

        'HEMLINE
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        'HEM SHAPE SLIT
        If udtStyle.HemShape = 6 Then
            ' This overrides the rule above. On its own, HemShape 6 would give SeamAll because it
            ' is not 1.
            HemAllowance = udtSetting.HemWidth
        End If
        ' The centre seam offsets use gdRAngle signs opposite to the front's.
        Call Locate(CenterHem, CenterHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(CenterHem, HemSeamPt, udtSetting.SeamAll, -gdRAngle, HemSeamPt)
        Call Locate(CenterHip, CenterHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(CenterHip, HipSeamPt, udtSetting.SeamAll, gdRAngle, HipSeamPt)
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int3)
        Select Case giGarmentType
            Case 8
                ' The slant reference sits at -gdBodyWidth, 10 greater in Y than CbHem, and the
                ' slanted edge starts SeamAll inside CbHem.X.
                If udtStyle.NumGores = 2 Or udtStyle.NumGores = 4 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbHem.Y + 10
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y
                    Call Locate(dpP1, dpP0, -HemAllowance, P0)
                    Call DrawHemlineSeam(dpP1, P0)
                Else
                    P0.X = CbHem.X
                    P0.Y = CbHem.Y - HemAllowance
                End If

            Case Else
                P0.X = CbHem.X
                P0.Y = CbHem.Y - HemAllowance
        End Select
        ' The centre-back gore hem line is levelled to P0 as on the front, and both of its lines
        ' are drawn unconditionally.
        Int3.Y = P0.Y
        Call DrawHemlineSeam(HemSeamPt, Int3)
        Call DrawHemlineSeam(P0, Int3)

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)
        End Select

        Call Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(SideBackHem, HemSeamPt, udtSetting.SeamAll, gdRAngle, HemSeamPt)
        Call Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(SideBackHip, HipSeamPt, udtSetting.SeamAll, -gdRAngle, HipSeamPt)
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int1)
        Int1.Y = Int3.Y
        Call DrawHemlineSeam(HemSeamPt, Int1)

        Call Locate(SideHem, SideHip, udtSetting.SeamAll, HemSeamPt)
        Call LinePt(SideHem, HemSeamPt, udtSetting.SeamAll, -gdRAngle, HemSeamPt)
        Call Locate(SideHip, SideHem, udtSetting.SeamAll, HipSeamPt)
        Call LinePt(SideHip, HipSeamPt, udtSetting.SeamAll, gdRAngle, HipSeamPt)
        Call Locate(HemSeamPt, HipSeamPt, -HemAllowance, Int2)
        Int2.Y = Int3.Y
        Call DrawHemlineSeam(HemSeamPt, Int2)

        'Connect
        Call DrawHemlineSeam(Int1, Int2)

    End Sub

    ''' <summary>
    ''' Draws hems for a flared front with a centre piece, a side-front/panel piece and a
    ''' side-panel/side piece. The layers are 100/108, then 102/109, then 103/110, chosen by
    ''' component flag 1 or 5. Each seam gets a drop from an offset point P0 to an Int point found
    ''' by Locate with a negative HemAllowance, and the two drops on the second and third pieces are
    ''' joined. All parameters are ByVal, so only the module scratch points change.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelFrontHemline(ByVal CfHem As Point2d, ByVal CenterHip As Point2d, ByVal SideFrontHip As Point2d, ByVal SideHip As Point2d,
                                                    ByVal PanelHip As Point2d, ByVal CenterHem As Point2d, ByVal SideFrontHem As Point2d, ByVal SideHem As Point2d,
                                                    ByVal PanelHem As Point2d, ByVal SidePanelHem As Point2d, ByVal FinLength As Double)

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)

        End Select

        'CENTER HEMLINE
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            ' HemWidth applies only to HemShape 1 with no treatment. Unlike the back routine,
            ' HemShape 6 is not special-cased here.
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        ' P0 and P1 are SeamAll offsets of CenterHem and CenterHip, built with opposite gdRAngle
        ' signs, and Int1 lies a negative HemAllowance from P0 along that line.
        Call Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        Call LinePt(CenterHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Call Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        Call LinePt(CenterHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int1)
        ' Int1's Y is forced to CfHem.Y - HemAllowance so that the centre hem line from CfHem is
        ' level.
        Int1.Y = CfHem.Y - HemAllowance
        Call DrawHemlineSeam(P0, Int1)
        ' P0 is reused as the CfHem end of the centre hem line, which replaces the seam offset
        ' point computed above.
        P0.X = CfHem.X
        P0.Y = CfHem.Y - HemAllowance
        Call DrawHemlineSeam(P0, Int1)

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)

        End Select

        'FRONT SIDE HEMLINE
        Call Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, P0)
        Call LinePt(SideFrontHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Call Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, P1)
        Call LinePt(SideFrontHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        ' Unlike the centre seam, the side-front and panel Int points keep the Y that Locate
        ' gives, so the connecting line between them can slope.
        Call Locate(P0, P1, -HemAllowance, Int1)
        Call DrawHemlineSeam(P0, Int1)

        'PANEL HEMLINE
        Call Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        Call LinePt(PanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Call Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        Call LinePt(PanelHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        ' The panel seam is offset with gdRAngle signs opposite to the side-front seam, placing it
        ' on the other side of that piece.
        Call Locate(P0, P1, -HemAllowance, Int2)
        Call DrawHemlineSeam(P0, Int2)
        'CONNECTING
        Call DrawHemlineSeam(Int1, Int2)

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 103)
                gActiveCAD.SetColor(-1, colUSSFront)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 110)
                gActiveCAD.SetColor(-1, colLSSFront)

        End Select

        'SIDE PANEL HEMLINE
        Call Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        Call LinePt(SidePanelHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Call Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        Call LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        ' The side-panel drop is offset from SidePanelHem toward PanelHip. It gives the Int1 that
        ' the side hemline is levelled to.
        Call Locate(P0, P1, -HemAllowance, Int1)
        Call DrawHemlineSeam(P0, Int1)

        'SIDE HEMLINE
        P0.X = SideHem.X - udtSetting.SeamAll
        P0.Y = SideHem.Y
        ' The side seam drop starts SeamAll inside SideHem at SideHem's own Y, not at a LinePt
        ' offset point. P1 is still built from SideHip for the Locate below.
        Call Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        Call LinePt(SideHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        ' Only the Y of this Locate result survives. X is reset to 1/4 less than P0.X, a second
        ' Locate from P0 toward that point at HemAllowance gives the drop end, and its Y is then
        ' matched to Int1 so the connecting line is level.
        Call Locate(P0, P1, -HemAllowance, Int2)

        Int2.X = P0.X - 1 / 4
        Call Locate(P0, Int2, HemAllowance, Int2)
        Int2.Y = Int1.Y

        'CONNECTING
        Call DrawHemlineSeam(P0, Int2)
        'CONNECTING
        Call DrawHemlineSeam(Int1, Int2)


    End Sub

    ''' <summary>
    ''' Back counterpart of DrawFlaredPrincessPanelFrontHemline, with layers 104/112, 105/113 and
    ''' 106/114, reversed gdRAngle signs, and the side seam offset added rather than subtracted.
    ''' HemShape 6 forces HemWidth. Here the panel's Int2 is levelled to Int1, where the front lets
    ''' it slope.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelBackHemline(ByVal CbHem As Point2d, ByVal CenterHip As Point2d, ByVal SideBackHip As Point2d, ByVal SideHip As Point2d,
                                                    ByVal PanelHip As Point2d, ByVal CenterHem As Point2d, ByVal SideBackHem As Point2d, ByVal SideHem As Point2d,
                                                    ByVal PanelHem As Point2d, ByVal SidePanelHem As Point2d, ByVal FinLength As Double)

        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)
        End Select
        'CENTER HEMLINE
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        'HEM SHAPE SLIT
        If udtStyle.HemShape = 6 Then
            ' This overrides the general rule, so a slit back hem gets the full HemWidth even
            ' though its front counterpart does not.
            HemAllowance = udtSetting.HemWidth
        End If
        Call Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        Call LinePt(CenterHem, P0, udtSetting.SeamAll, -gdRAngle, P0)


        Call Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        Call LinePt(CenterHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int1)
        ' The centre-back hem is levelled at CbHem.Y - HemAllowance, mirroring the front centre.
        Int1.Y = CbHem.Y - HemAllowance
        Call DrawHemlineSeam(P0, Int1)
        P0.X = CbHem.X
        P0.Y = CbHem.Y - HemAllowance
        Call DrawHemlineSeam(P0, Int1)

        'BACK HEMLINE
        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)
        End Select

        Call Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, P0)
        Call LinePt(SideBackHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Call Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, P1)
        Call LinePt(SideBackHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int1)
        Call DrawHemlineSeam(P0, Int1)

        'INSIDE LAYER
        Call Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        Call LinePt(PanelHem, P0, udtSetting.SeamAll, -gdRAngle, P0)

        Call Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        Call LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int2)
        ' Levels the panel drop end to the side-back drop end so that the connecting line between
        ' them is horizontal.
        Int2.Y = Int1.Y
        Call DrawHemlineSeam(P0, Int2)
        'CONNECTING
        Call DrawHemlineSeam(Int1, Int2)

        'BACK SIDE HEMLINE
        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 106)
                gActiveCAD.SetColor(-1, colUSSBack)

            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 114)
                gActiveCAD.SetColor(-1, colLSSBack)

        End Select
        Call Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        Call LinePt(SidePanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Call Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        Call LinePt(PanelHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int1)
        Call DrawHemlineSeam(P0, Int1)

        'SIDE HEMLINE
        P0.X = SideHem.X + udtSetting.SeamAll
        ' The back side drop starts SeamAll outside SideHem, the mirror of the front.
        P0.Y = SideHem.Y
        Call Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        Call LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Call Locate(P0, P1, -HemAllowance, Int2)
        ' The 1/4 is added rather than subtracted, which turns the construction toward the back
        ' side.
        Int2.X = P0.X + 1 / 4
        Call Locate(P0, Int2, HemAllowance, Int2)
        Int2.Y = Int1.Y
        Call DrawHemlineSeam(P0, Int2)
        'CONNECTING
        Call DrawHemlineSeam(Int1, Int2)

    End Sub

    ''' <summary>
    ''' Draws the faced waist of a skirt front: a level line at CfWaistPt.Y + WaistbandWidth from X
    ''' 0 to a side point P1, a line from FSideWaist to P1, and dart legs extended up to that line.
    ''' Dart 1 depends on HemlineSweep. Dart 2 is drawn in the two-dart case unless LStyle is 12,
    ''' and darts 2 and 3 in the three-dart case. The ByRef parameters are only read.
    ''' </summary>
    Friend Sub DrawSkirtFrontFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d,
                                        ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef LeftBot As Point2d)

        Dim WaistbandWidth As Double

        'WaistbanD
        WaistbandWidth = udtSetting.WaistbandWidth
        ' P1 is built from FSideWaist and LeftBot as in DrawSkirtFrontHighWaist, using CalcAngle's
        ' result doubled, but with the configured band width.
        Call Locate(FSideWaist, LeftBot, WaistbandWidth, P0)
        dpP1.X = P0.X - WaistbandWidth
        dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        Call LinePt(FSideWaist, P0, WaistbandWidth, dAngle * 2, P1)

        ' P1 keeps its X from LinePt, but its Y is forced to the band top so the line from X 0 is
        ' level. Example: a waist at Y 0 with a width of 1.25 puts both ends at Y 1.25.
        P1.Y = CfWaistPt.Y + WaistbandWidth
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y + WaistbandWidth
        Call AddLineBP(dpP0, P1)
        Call AddLineBP(FSideWaist, P1)

        ' HemlineSweep 2 skips the first dart; any other value draws it.
        If udtStyle.HemlineSweep <> 2 Then

            'DART LEGS
            Call LocateMid(RDart1, LDart1, P0)
            ' Each dart gets three lines: one from each end to the band top above the LocateMid
            ' point, and a centre line from LFDartLength below the waist up to the band top.
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart1, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart1, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)


        End If
        ' LStyle 12 draws no second dart in the two-dart case. The three-dart block below does not
        ' check LStyle.
        If udtStyle.LStyle = 12 Then
        Else
            If udtStyle.NumFWaistDarts = 2 Then
                Call LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(RDart2, dpP0)
                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(LDart2, dpP0)
                dpP0.X = P0.X
                dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
                dpP1.X = P0.X
                dpP1.Y = CfWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(dpP0, dpP1)
            End If
        End If


        If udtStyle.NumFWaistDarts = 3 Then

            'FRONT TUCK
            Call LocateMid(RDart2, LDart2, P0)
            ' With three darts, the second and third darts are both drawn with the same three
            ' lines as dart 1, and dart 1 still depends only on HemlineSweep.
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)

            'BACK TUCK
            Call LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X
            dpP1.Y = CfWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtFrontFacedWaist. The band line starts at CbWaistPt.X, CB
    ''' closure lines are drawn as in DrawSkirtBackHighWaist, and LBDartLength sets the length of
    ''' the dart centre lines.
    ''' </summary>
    Friend Sub DrawSkirtBackFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d,
                                       ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LeftBot As Point2d)

        Dim WaistbandWidth As Double

        'WaistbanD
        WaistbandWidth = udtSetting.WaistbandWidth
        Call Locate(BSideWaist, LeftBot, WaistbandWidth, P0)
        dpP1.X = P0.X - WaistbandWidth
        dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        Call LinePt(BSideWaist, P0, WaistbandWidth, dAngle * 2, P1)

        ' The band top is levelled at CbWaistPt.Y + WaistbandWidth from the CB point to P1.
        P1.Y = CbWaistPt.Y + WaistbandWidth
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + WaistbandWidth
        Call AddLineBP(dpP0, P1)
        Call AddLineBP(BSideWaist, P1)

        'CLOSURE
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + WaistbandWidth
        ' LClosure 4 draws a plain line from the band top to CbWaistPt. Other values use DrawCB,
        ' plus a segment SeamAll above the band when SeamAll is positive.
        Select Case udtStyle.LClosure
            Case 4 'CB ZIPPER SPLIT/OPEN
                Call AddLineBP(dpP0, CbWaistPt)
            Case Else
                Call DrawCB(dpP0, CbWaistPt)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + WaistbandWidth
                    dpP1.X = CbWaistPt.X
                    dpP1.Y = CbWaistPt.Y + WaistbandWidth + udtSetting.SeamAll
                    Call DrawCB(dpP0, dpP1)
                End If
        End Select

        ' As on the front, HemlineSweep 2 suppresses the first dart.
        If udtStyle.HemlineSweep <> 2 Then

            'DART LEGS
            Call LocateMid(RDart1, LDart1, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart1, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart1, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)


        End If
        ' LStyle 12 suppresses only the two-dart case's second dart.
        If udtStyle.LStyle = 12 Then
        Else
            If udtStyle.NumBWaistDarts = 2 Then
                'BACK CENTER
                Call LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(RDart2, dpP0)
                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(LDart2, dpP0)
                dpP0.X = P0.X
                dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
                dpP1.X = P0.X
                dpP1.Y = CbWaistPt.Y + WaistbandWidth
                Call DrawDartLeg(dpP0, dpP1)
            End If
        End If
        ' The three-dart case draws darts 2 and 3 regardless of LStyle.
        If udtStyle.NumBWaistDarts = 3 Then
            'BACK CENTER
            Call LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)

            'BACK OTHER
            Call LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X
            dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X
            dpP1.Y = CbWaistPt.Y + WaistbandWidth
            Call DrawDartLeg(dpP0, dpP1)
        End If
    End Sub


    ''' <summary>
    ''' Draws the hem of an unfitted-waist front as a straight under layer (108) and a flared layer
    ''' (109) split at SidePt. The straight layer drops HemWidth SeamAll left of SidePt and runs its
    ''' hem to X 0. The flared layer drops SeamAll right of SidePt, runs its hem to X, then draws a
    ''' side drop and a short closing segment. FSideHip is ByRef, and the 2-inch flare moves it, so
    ''' the caller sees the change.
    ''' </summary>
    Friend Sub DrawWaistUnfittedFrontHemline(ByRef SidePt As Double, ByRef FSideHip As Point2d, ByRef FinLength As Double)
        'STRAIGHT UNDERLAYER
        gActiveCAD.SetLayer(-1, 108)
        ' The straight under layer's hem lies HemWidth below FinLength. Example: FinLength 25 and
        ' HemWidth 1.5 give Y 23.5.
        gActiveCAD.SetColor(-1, colLFront)
        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = 0
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        'FLARE UNDERLAYER
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        'FLARE
        Dim X As Double
        ' For HemlineSweep 3, X = FSideHip.X + 0.85 and FSideHip.X grows by 1. With FSideHip.X 12
        ' and SeamAll 0.625, the side drop runs from (12.375, FinLength) to (12.225, FinLength -
        ' HemWidth) and the closing segment from 12.225 to 12.85.
        If udtStyle.HemlineSweep = 3 Then
            '2 INCH FLARE
            X = FSideHip.X + 0.85
            FSideHip.X = FSideHip.X + 1
        Else
            X = FSideHip.X
        End If
        ' The flared layer's drop sits SeamAll on the flare side of SidePt, opposite the straight
        ' layer's drop.
        dpP0.X = SidePt + udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' This drop is vertical when HemlineSweep is not 3, because FSideHip.X and X are then
        ' equal.
        dpP0.X = FSideHip.X - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = X - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' The closing segment spans the seam allowance at hem depth, from X - SeamAll out to X.
        dpP0.X = X - udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = X
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back mirror of DrawWaistUnfittedFrontHemline. The straight layer 112 runs from SidePt +
    ''' SeamAll to -gdBodyWidth and is skipped when the lower style text is "Inset Hem". The flare
    ''' layer 113 moves X and BSideHip toward smaller X. The flare draws three lines where the front
    ''' draws four.
    ''' </summary>
    Friend Sub DrawWaistUnfittedBackHemline(ByRef SidePt As Double, ByRef BSideHip As Point2d, ByRef FinLength As Double)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        ' With "Inset Hem", neither the straight layer's drop nor its hem is drawn, but the layer
        ' is still switched to 113 below.
        If udtStyleText.LStyle <> "Inset Hem" Then
            dpP0.X = SidePt + udtSetting.SeamAll
            dpP0.Y = FinLength - 0
            dpP1.X = SidePt + udtSetting.SeamAll
            dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = SidePt + udtSetting.SeamAll
            dpP0.Y = FinLength - udtSetting.HemWidth
            dpP1.X = -gdBodyWidth
            dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        'FLARE
        Dim X As Double
        '2 INCH FLARE
        If udtStyle.HemlineSweep = 3 Then
            ' Example: BSideHip.X -12 gives X -12.85 and moves BSideHip.X to -13, a change the
            ' caller sees through ByRef.
            X = BSideHip.X - 0.85
            BSideHip.X = BSideHip.X - 1
        Else
            X = BSideHip.X
        End If
        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' The flare hem runs from SeamAll inside X to the drop at SidePt - SeamAll.
        dpP0.X = X + udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' The side drop is slanted from BSideHip.X + SeamAll at FinLength to X + SeamAll at hem
        ' depth, and is vertical when HemlineSweep is not 3.
        dpP0.X = BSideHip.X + udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = X + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

    End Sub


    ''' <summary>
    ''' Draws the centre seam and hem of an action-pleat back, first on the underlining layer and
    ''' again on the lining layer, optionally adds the straight princess back hem, and leaves the
    ''' back hem length in gdBHemline. The underlining hem is an arc when CbExtension is non-zero.
    ''' Otherwise the hem is a plain line or a hemline seam chosen by HemlineTreatment, ULength and
    ''' the component flag. This routine sets layers only for garment types 2 and 8.
    ''' </summary>
    Friend Sub SkirtBackActionPleatHemShapes(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal MidBSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)

        '****BACK PANEL
        Select Case giGarmentType
            ' Types 2 and 8 choose the underlining layer by component flag. For other types the
            ' lines below go to whatever layer is already in effect.
            Case 2, 8 'DRESS, COAT
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)

                    Case 5 'DRESS VEST 
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)

                End Select
        End Select
        'CENTER SEAM
        Call AddLineBP(BCenterHem, MidBSideWaist)
        ' With a non-zero CbExtension, AddArcBP is given BCenterHem, a point 1/4 further in X at
        ' the same Y, and BSideHem. gdBHemline is set from LENGTHOFARC of those points plus
        ' gdHemLength and gdBHemlineExt.
        If udtSetting.CbExtension <> 0 Then
            'IF BOTTOM D EXISTS THEN JOIN WITH AN ARC FOR THAT LOOK
            dpP1.X = BCenterHem.X + 1 / 4
            dpP1.Y = BCenterHem.Y
            Call AddArcBP(BCenterHem, dpP1, BSideHem)
            gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt

        Else
            'STRAIGHT LINE
            If udtStyle.HemlineTreatment > 0 Then
                ' A hemline treatment means a plain boundary line rather than a hem seam.
                Call AddLineBP(BSideHem, BCenterHem)
            Else
                Select Case udtStyle.ULength
                    ' ULength 4 draws a plain line, or nothing at all for component flag 5.
                    Case 4 'X_SHORT
                        'NO HEM LINE
                        'DRAW HEMLINE SEAM
                        If giComponentFlag <> 5 Then
                            Call AddLineBP(BSideHem, BCenterHem)
                        End If
                    Case Else
                        ' Every other ULength draws the side-to-centre edge as a hemline seam.
                        Call DrawHemlineSeam(BSideHem, BCenterHem)
                End Select
            End If
        End If

        '******BACK PANEL LINING
        Select Case giGarmentType
            ' Switches to the lining layer for the second copy of the centre seam and hem.
            Case 2, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        '2 WEAR 
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)

                    Case 5 '2 WEAR DRESS
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)

                End Select
        End Select
        Call AddLineBP(BCenterHem, MidBSideWaist)
        ' The lining hem runs from CbHem to BCenterHem, and the underlining hem from BSideHem to
        ' BCenterHem. It follows the same treatment and ULength rules, but has no arc case.
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(CbHem, BCenterHem)
        Else
            Select Case udtStyle.ULength
                Case 4 'X_SHORT
                    'DRAW HEMLINE SEAM
                    If giComponentFlag <> 5 Then
                        Call AddLineBP(CbHem, BCenterHem)
                    End If
                Case Else
                    Call DrawHemlineSeam(CbHem, BCenterHem)
            End Select
        End If
        '*******STRAIGHT
        If udtSetting.SeamAll > 0 Then
            ' The straight princess back hem is added only when SeamAll is positive and the
            ' treatment text is "None". Type 1 skips it, type 2 draws it for component flag 5 or
            ' ULength 0, and every other type draws it. That routine sets its own layers.
            If udtStyleText.HemlineTreatment = "None" Then
                Select Case giGarmentType
                    Case 1
                    Case 2
                        Select Case giComponentFlag
                            Case 5 '2 WEAR DRESS
                                DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                            Case Else
                                Select Case udtStyle.ULength
                                    Case 0 'A_LINE
                                        DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                                End Select
                        End Select
                    Case Else
                        DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                End Select
            End If
        End If
        ' This runs last on every path, so gdBHemline leaves here as the straight
        ' BSideHem-to-CbHem length plus gdBHemlineExt. Example: a length of 15 and an extension of
        ' 0.5 give 15.5.
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

    End Sub


    ''' <summary>
    ''' Draws the flared action-pleat back hem using HemWidth throughout rather than the module
    ''' HemAllowance. On the lining layer it draws a hem line from CbHem to SeamAll past CenterHem
    ''' and a drop there. On the back panel layer it draws a drop SeamAll on the other side of
    ''' CenterHem, a side-seam drop from an offset SideHem point, and a hem curve joining them.
    ''' </summary>
    Friend Sub DrawFlaredActionPleatBackHemline(ByVal CbHem As Point2d, ByVal CenterHem As Point2d, ByVal SideWaist As Point2d, ByVal SideHem As Point2d)

        'BACK PANEL LINING


        Select Case giComponentFlag
            ' Component flag 1 selects 104 and flag 5 selects 112. Other flags keep the layer
            ' already in effect.
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 112)
                gActiveCAD.SetColor(-1, colLBack)
        End Select

        'HEMLINE
        P0.X = CbHem.X
        ' P0 takes CbHem's Y and P1 takes CenterHem's Y, so this hem line is level only when the
        ' two hem points share a Y.
        P0.Y = CbHem.Y - udtSetting.HemWidth
        P1.X = CenterHem.X + udtSetting.SeamAll
        P1.Y = CenterHem.Y - udtSetting.HemWidth
        P2.X = CenterHem.X + udtSetting.SeamAll
        P2.Y = CenterHem.Y
        Call DrawHemlineSeam(P0, P1)
        Call DrawHemlineSeam(P2, P1)

        'BACK PANEL
        Select Case giComponentFlag
            Case 1 '2 WEAR
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
            Case 5 '2 WEAR DRESS
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)
        End Select
        ' The panel's centre drop sits SeamAll on the opposite side of CenterHem from the lining
        ' drop, and is drawn as a plain line through AddLineBP.
        P3.X = CenterHem.X - udtSetting.SeamAll
        P3.Y = CenterHem.Y - udtSetting.HemWidth
        P2.X = CenterHem.X - udtSetting.SeamAll
        P2.Y = CenterHem.Y
        Call AddLineBP(P3, P2)
        ' The side seam offset is built from SideHem toward SideWaist and from SideWaist toward
        ' SideHem with opposite gdRAngle signs, as in the flared gored routines.
        Call Locate(SideHem, SideWaist, udtSetting.SeamAll, P0)       '***SEAM TAKEN REF SEAMALLOW
        Call LinePt(SideHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Call Locate(SideWaist, SideHem, udtSetting.SeamAll, P1)
        Call LinePt(SideWaist, P1, udtSetting.SeamAll, gdRAngle, P1)
        ' Int2 lies HemWidth along the offset seam from P0 (a negative distance to Locate) and
        ' becomes the far end of the hem curve.
        Call Locate(P0, P1, -udtSetting.HemWidth, Int2)
        Call DrawHemlineSeam(P0, Int2)
        'INTERSECT
        dpP1.X = CenterHem.X
        ' dpP1, at CenterHem.X and hem depth, is the middle point passed to DrawHemlineSeamCurve
        ' between P3 and Int2.
        dpP1.Y = CenterHem.Y - udtSetting.HemWidth
        Call DrawHemlineSeamCurve(P3, dpP1, Int2)

    End Sub

    ''' <summary>
    ''' Draws the same lines as DrawWaistUnfittedFrontHemline. The straight under layer 108 runs to
    ''' X 0, and the flared layer 109 applies the 0.85 and 1 shifts for HemlineSweep 3, which moves
    ''' the caller's FSideHip through ByRef.
    ''' </summary>
    Friend Sub DrawStraightSideFrontHemline(ByRef SidePt As Double, ByRef FSideHip As Point2d, ByRef FinLength As Double)
        'STRAIGHT UNDERLAYER
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = 0
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        'FLARE UNDERLAYER
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        'FLARE
        Dim X As Double
        ' Example: FSideHip.X 12 gives X 12.85 and moves FSideHip.X to 13, so the side drop slants
        ' by 0.15 between FinLength and hem depth.
        If udtStyle.HemlineSweep = 3 Then
            '2 INCH FLARE
            X = FSideHip.X + 0.85
            FSideHip.X = FSideHip.X + 1
        Else
            X = FSideHip.X
        End If
        dpP0.X = SidePt + udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FSideHip.X - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = X - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = X - udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = X
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws the same lines as DrawWaistUnfittedBackHemline, except that the straight under layer
    ''' is skipped for the lower style text "Inset Panel".
    ''' </summary>
    Friend Sub DrawStraightSideBackHemline(ByRef SidePt As Double, ByRef BSideHip As Point2d, ByRef FinLength As Double)
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        ' With "Inset Panel", only the flare layer's three lines are drawn, after the switch to
        ' layer 113.
        If udtStyleText.LStyle <> "Inset Panel" Then
            dpP0.X = SidePt + udtSetting.SeamAll
            dpP0.Y = FinLength - 0
            dpP1.X = SidePt + udtSetting.SeamAll
            dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = SidePt + udtSetting.SeamAll
            dpP0.Y = FinLength - udtSetting.HemWidth
            dpP1.X = -gdBodyWidth
            dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        'FLARE
        Dim X As Double
        '2 INCH FLARE
        If udtStyle.HemlineSweep = 3 Then
            ' The back flare shifts toward smaller X: BSideHip.X -12 gives X -12.85 and a new
            ' BSideHip.X of -13.
            X = BSideHip.X - 0.85
            BSideHip.X = BSideHip.X - 1
        Else
            X = BSideHip.X
        End If

        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = X + udtSetting.SeamAll
        dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = BSideHip.X + udtSetting.SeamAll
        dpP0.Y = FinLength
        dpP1.X = X + udtSetting.SeamAll
        dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

End Module
