' Builds the hem-allowance outlines under pattern hems. Each routine reads the current allowance
' and moves the given hem points sideways by udtSetting.SeamAll and down by the allowance. It then
' passes the resulting segments and three-point curves to DrawHemlineSeam, DrawHemlineSeamCurve,
' DrawHemline or AddLineBP. Branches are chosen from global style state (udtStyle, udtStyleText,
' udtSetting, giFBodySide, giBBodySide, giGarmentType, giComponentFlag), so callers must set that
' state first. Routines covering several pieces call GetLayer with a section constant before each
' piece's strokes. All routines share the module-level scratch points and the HemAllowance field,
' and each routine that reads the allowance refreshes it first.
Option Strict Off
Option Explicit On

Module modDrawHemAllowances

    ''' <summary>
    ''' Scratch end points shared by nearly every routine. Each routine assigns the fields it reads
    ''' just before the draw call that uses them, so no routine depends on what an earlier call left
    ''' here.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' More shared scratch points. P0 and P1 usually hold points built by Locate and LinePt, and
    ''' Int1 and Int2 hold the lower ends of hem-allowance legs. Gored and panel routines copy one
    ''' foot's Y into another, so these carry values between statements within a single routine.
    ''' </summary>
    Dim P0, P1, P2, P3, Int1, Int2 As modStructures.Point2d

    ''' <summary>
    ''' HemAllowance is passed to GetHemAllowance at the start of each routine that reads it, and
    ''' the value it holds afterwards is subtracted from every hem Y. For example, a hem Y of 30
    ''' with an allowance of 2 puts the allowance line at Y 28.
    ''' </summary>
    Dim HemAllowance As Double = 0.0#, dAngle As Double = 0.0#
    ''' <summary>
    ''' iLayerNum and colLayerColor are only handed to GetLayer together with a section constant.
    ''' New strokes for a piece belong after the GetLayer call naming that piece's section.
    ''' </summary>
    Dim iLayerNum As Integer = -1
    Dim colLayerColor As System.Drawing.Color

    ''' <summary>
    ''' Draws the allowance at gdpCfHem: a vertical leg from the hem down by the allowance, then a
    ''' stroke along the lower level. With bAddSeam the leg sits SeamAll to the right. For example,
    ''' gdpCfHem (0, 30), SeamAll 0.5 and allowance 2 give a leg (0.5, 30) to (0.5, 28), then (0.5,
    ''' 28) back to (0, 28).
    ''' </summary>
    Friend Sub FinishCfHemAllowance(ByVal bAddSeam As Boolean)
        ' The allowance is refreshed here rather than taken from an earlier call, because the
        ' field is shared by every routine in the module.
        GetHemAllowance(HemAllowance)
        If bAddSeam Then
            dpP0.X = gdpCfHem.X + udtSetting.SeamAll
            dpP0.Y = gdpCfHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = gdpCfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        Else
            dpP1.X = gdpCfHem.X
            dpP1.Y = gdpCfHem.Y - HemAllowance
            DrawHemlineSeam(gdpCfHem, dpP1)
        End If

        ' The second stroke runs along the allowance level back toward gdpCfHem.X, closing the
        ' corner the leg started.
        If bAddSeam Then
            dpP0.X = gdpCfHem.X + udtSetting.SeamAll
            dpP0.Y = gdpCfHem.Y - HemAllowance
            dpP1.X = gdpCfHem.X
            dpP1.Y = gdpCfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        Else
            dpP0.X = gdpCfHem.X
            dpP0.Y = gdpCfHem.Y - HemAllowance
            dpP1.X = gdpCfHem.X
            dpP1.Y = gdpCfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Draws a straight front hem allowance between FSideHem and gdpCfHem. giFBodySide decides
    ''' which side of FSideHem gets the seam offset: value 0, and the "Stepped Inset Panel" style
    ''' under value 1, subtract SeamAll; other styles under value 1 add it. Any other giFBodySide
    ''' value draws nothing. The horizontal stroke ends at gdpCfHem.X with no seam offset in every
    ''' branch.
    ''' </summary>
    Friend Sub DrawStraightFrontHemline(ByVal FSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        Select Case giFBodySide
            Case 0 'dart
                'center front hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = FSideHem.X - udtSetting.SeamAll
                    dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X - udtSetting.SeamAll
                    dpP1.Y = FSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side front hem
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                ' Example: FSideHem (15, 30), SeamAll 0.5 and allowance 2 give a line from (14.5,
                ' 28) to (gdpCfHem.X, 28).
                dpP0.Y = FSideHem.Y - HemAllowance
                dpP1.X = gdpCfHem.X
                dpP1.Y = FSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            Case 1
                Select Case udtStyleText.UStyle
                    ' "Stepped Inset Panel" is the one value-1 style that keeps the minus-SeamAll
                    ' offset. It always draws the leg, without the box-pleat or placket check.
                    Case "Stepped Inset Panel"
                        'center front hem
                        dpP0.X = FSideHem.X - udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y
                        dpP1.X = FSideHem.X - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = FSideHem.X - udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = gdpCfHem.X
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        ' Other styles under value 1 flip the offset to plus SeamAll, mirroring
                        ' case 0 while keeping its gating.
                        If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = FSideHem.X + udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - HemAllowance

                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        dpP0.X = FSideHem.X + udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = gdpCfHem.X
                        dpP1.Y = FSideHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawStraightFrontHemline that ends each horizontal stroke at gdpCbHem.X.
    ''' The offset direction is the reverse of the front: giBBodySide 0 adds SeamAll to BSideHem.X
    ''' and 1 subtracts it. Any other value draws nothing after the centre-back default below.
    ''' </summary>
    Friend Sub DrawStraightBackHemline(ByVal BSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        ' A centre-back X of exactly 0 is treated as unset and replaced by -gdBodyWidth; for
        ' example, a body width of 20 makes it -20. This writes the shared global, so later
        ' callers see the replaced value too.
        If gdpCbHem.X = 0 Then
            gdpCbHem.X = -gdBodyWidth
        End If
        Select Case giBBodySide
            Case 0 'dart
                'center back hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side back hem
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                ' The stroke stops at gdpCbHem.X with no seam offset, so the centre-back end of
                ' the allowance is flush with that point.
                dpP1.X = gdpCbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            Case 1
                'center back hem
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BSideHem.X - udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X - udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'side back hem
                dpP0.X = BSideHem.X - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = gdpCbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
        End Select


    End Sub

    ''' <summary>
    ''' Draws a flared front hem allowance whose side legs slant outward. Each leg starts SeamAll
    ''' outside its hem point and ends 2×SeamAll outside it at the allowance depth. The bottom edge
    ''' is a three-point curve through CfHem dropped by the allowance. udtStyle.UClosure and
    ''' udtStyleText.LStyle decide whether the right end gets a slanted leg, a vertical offset leg
    ''' or a vertical leg flush with RightHem.
    ''' </summary>
    Friend Sub DrawFlaredFrontHemAllowance(ByVal bBothSides As Boolean, ByVal CfHem As modStructures.Point2d, ByVal RightHem As modStructures.Point2d, ByVal LeftHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        ' The left leg is drawn in every branch. Example: LeftHem (10, 30), SeamAll 0.5 and
        ' allowance 2 run it from (9.5, 30) to (9, 28), widening by one more SeamAll over the hem
        ' depth.
        dpP0.X = LeftHem.X - udtSetting.SeamAll
        dpP0.Y = LeftHem.Y
        dpP1.X = LeftHem.X - (udtSetting.SeamAll * 2)
        dpP1.Y = LeftHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        ' UClosure values 0 and 5 share one treatment; every other value falls through to the
        ' LStyle check below.
        Select Case udtStyle.UClosure
            Case 0, 5
                ' Both sides: the right leg mirrors the left. The curve's end points equal the two
                ' slanted leg feet, so it joins them exactly.
                If bBothSides = True Then
                    dpP0.X = RightHem.X + udtSetting.SeamAll
                    dpP0.Y = RightHem.Y
                    dpP1.X = RightHem.X + (udtSetting.SeamAll * 2)
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = LeftHem.X - (udtSetting.SeamAll * 2)
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = CfHem.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    dpP2.X = RightHem.X + (udtSetting.SeamAll * 2)
                    dpP2.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                Else
                    ' One side only: the right leg starts at RightHem itself and drops straight
                    ' down with no seam offset.
                    dpP1.X = RightHem.X
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(RightHem, dpP1)

                    dpP0.X = LeftHem.X - udtSetting.SeamAll
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = CfHem.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    dpP2.X = RightHem.X + udtSetting.SeamAll
                    dpP2.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                End If


            Case Else
                Select Case udtStyleText.LStyle
                    ' "Front Inset Panel" drops the right leg straight from RightHem with no seam
                    ' offset; other styles put that leg SeamAll outside.
                    Case "Front Inset Panel"
                        dpP0.X = RightHem.X
                        dpP0.Y = RightHem.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = LeftHem.X - udtSetting.SeamAll
                        dpP0.Y = LeftHem.Y - HemAllowance
                        dpP1.X = CfHem.X
                        dpP1.Y = CfHem.Y - HemAllowance
                        dpP2.X = RightHem.X + udtSetting.SeamAll
                        dpP2.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                    Case Else
                        dpP0.X = RightHem.X + udtSetting.SeamAll
                        dpP0.Y = RightHem.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = LeftHem.X - udtSetting.SeamAll
                        dpP0.Y = LeftHem.Y - HemAllowance
                        dpP1.X = CfHem.X
                        dpP1.Y = CfHem.Y - HemAllowance
                        dpP2.X = RightHem.X + udtSetting.SeamAll
                        dpP2.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back flared counterpart. One slanted side leg is drawn first: on the left when giBBodySide
    ''' is 1, on the right otherwise. udtStyle.BClosure then picks how the bottom curve through
    ''' CbHem is built. When bBothSides is False and BClosure is not 0, the curve ends at the leg
    ''' foot chosen by the same giBBodySide value, so the two giBBodySide tests must stay in step.
    ''' </summary>
    Friend Sub DrawFlaredBackHemAllowance(ByVal bBothSides As Boolean, ByVal CbHem As modStructures.Point2d, ByVal RightHem As modStructures.Point2d, ByVal LeftHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        Select Case giBBodySide
            Case 1
                dpP0.X = LeftHem.X - udtSetting.SeamAll
                dpP0.Y = LeftHem.Y
                dpP1.X = LeftHem.X - (udtSetting.SeamAll * 2)
                dpP1.Y = LeftHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

            Case Else
                dpP0.X = RightHem.X + udtSetting.SeamAll
                dpP0.Y = RightHem.Y
                dpP1.X = RightHem.X + (udtSetting.SeamAll * 2)
                dpP1.Y = RightHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

        End Select

        ' BClosure 0 offsets the right end toward smaller X (RightHem.X - SeamAll) and the left
        ' end toward larger X, the reverse of the other branch.
        Select Case udtStyle.BClosure
            Case 0 'center back hem
                ' Example: RightHem (-5, 30), SeamAll 0.5 and allowance 2 give a right leg from
                ' (-5.5, 30) to (-6, 28). The curve ends at (-6, 28), the same point.
                If bBothSides = True Then
                    dpP0.X = RightHem.X - udtSetting.SeamAll
                    dpP0.Y = RightHem.Y
                    dpP1.X = RightHem.X - (udtSetting.SeamAll * 2)
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = LeftHem.X + (udtSetting.SeamAll * 2)
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    dpP2.X = RightHem.X - (udtSetting.SeamAll * 2)
                    dpP2.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                Else
                    ' Single side with BClosure 0: no extra leg, only the curve between the two
                    ' 2×SeamAll points.
                    dpP0.X = LeftHem.X + (udtSetting.SeamAll * 2)
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    dpP2.X = RightHem.X - (udtSetting.SeamAll * 2)
                    dpP2.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                End If

            Case Else
                ' Both sides: the curve spans the two outward 2×SeamAll points, and a left leg is
                ' drawn after it.
                If bBothSides = True Then
                    dpP0.X = LeftHem.X - (udtSetting.SeamAll * 2)
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    dpP2.X = RightHem.X + (udtSetting.SeamAll * 2)
                    dpP2.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeamCurve(dpP0, dpP1, dpP2)

                    dpP0.X = LeftHem.X - udtSetting.SeamAll
                    dpP0.Y = LeftHem.Y
                    dpP1.X = LeftHem.X - (udtSetting.SeamAll * 2)
                    dpP1.Y = LeftHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    ' Single side: the curve starts at CbHem dropped by the allowance and passes a
                    ' point SeamAll beside it on the same level. It ends at the foot of the leg
                    ' drawn earlier for that giBBodySide value.
                    Select Case giBBodySide
                        Case 1
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            dpP2.X = LeftHem.X - (udtSetting.SeamAll * 2)
                            dpP2.Y = LeftHem.Y - HemAllowance

                            DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                        Case Else
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbHem.X + udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            dpP2.X = RightHem.X + (udtSetting.SeamAll * 2)
                            dpP2.Y = RightHem.Y - HemAllowance

                            DrawHemlineSeamCurve(dpP0, dpP1, dpP2)
                    End Select
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Straight version of DrawFlaredFrontHemAllowance. Legs are vertical and the bottom is a
    ''' straight line, with the same UClosure and LStyle branching. Example: LeftHem (2, 30),
    ''' RightHem (12, 30), SeamAll 0.5 and allowance 2 give legs at X 1.5 and 12.5 and a bottom from
    ''' (1.5, 28) to (12.5, 28).
    ''' </summary>
    Friend Sub DrawStraightFrontHemAllowance(ByVal bBothSides As Boolean, ByVal RightHem As modStructures.Point2d, ByVal LeftHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        dpP0.X = LeftHem.X - udtSetting.SeamAll
        dpP0.Y = LeftHem.Y
        dpP1.X = dpP0.X
        dpP1.Y = LeftHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        Select Case udtStyle.UClosure
            Case 0, 5
                If bBothSides = True Then
                    dpP0.X = RightHem.X + udtSetting.SeamAll
                    dpP0.Y = RightHem.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = LeftHem.X - udtSetting.SeamAll
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = RightHem.X + udtSetting.SeamAll
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    ' One side only: the right leg is flush at RightHem.X and the bottom stops
                    ' there, so only the left end carries a seam offset.
                    dpP1.X = RightHem.X
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(RightHem, dpP1)

                    dpP0.X = LeftHem.X - udtSetting.SeamAll
                    dpP0.Y = LeftHem.Y - HemAllowance
                    dpP1.X = RightHem.X
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Case Else

                ' "Front Inset Panel" treats the right end like the one-sided case above; other
                ' styles offset both ends.
                Select Case udtStyleText.LStyle
                    Case "Front Inset Panel"
                        dpP0.X = RightHem.X
                        dpP0.Y = RightHem.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = LeftHem.X - udtSetting.SeamAll
                        dpP0.Y = LeftHem.Y - HemAllowance
                        dpP1.X = RightHem.X
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        dpP0.X = RightHem.X + udtSetting.SeamAll
                        dpP0.Y = RightHem.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = LeftHem.X - udtSetting.SeamAll
                        dpP0.Y = LeftHem.Y - HemAllowance
                        dpP1.X = RightHem.X + udtSetting.SeamAll
                        dpP1.Y = RightHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Straight back allowance. With bBothSides, both ends get a vertical leg SeamAll outside
    ''' (RightHem.X + SeamAll and LeftHem.X - SeamAll), joined by a bottom line. Otherwise
    ''' giBBodySide picks the single end with a leg: 0 the right, 1 the left. The opposite end of
    ''' the bottom line stays flush with its hem point, and any other value draws nothing.
    ''' </summary>
    Friend Sub DrawStraightBackHemAllowance(ByVal bBothSides As Boolean, ByVal RightHem As modStructures.Point2d, ByVal LeftHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        If bBothSides = True Then
            'Center back hem
            dpP0.X = RightHem.X + udtSetting.SeamAll
            dpP0.Y = RightHem.Y
            dpP1.X = RightHem.X + udtSetting.SeamAll
            dpP1.Y = RightHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = LeftHem.X - udtSetting.SeamAll
            dpP0.Y = LeftHem.Y
            dpP1.X = LeftHem.X - udtSetting.SeamAll
            dpP1.Y = LeftHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)


            ' The bottom line joins the two leg feet. For example, RightHem (-20, 30), LeftHem
            ' (-8, 30), SeamAll 0.5 and allowance 2 give (-19.5, 28) to (-8.5, 28).
            dpP0.X = RightHem.X + udtSetting.SeamAll
            dpP0.Y = RightHem.Y - HemAllowance
            dpP1.X = LeftHem.X - udtSetting.SeamAll
            dpP1.Y = LeftHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        Else
            Select Case giBBodySide
                Case 0
                    'Side back hem
                    dpP0.X = RightHem.X + udtSetting.SeamAll
                    dpP0.Y = RightHem.Y
                    dpP1.X = RightHem.X + udtSetting.SeamAll
                    dpP1.Y = RightHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = RightHem.X + udtSetting.SeamAll
                    dpP0.Y = RightHem.Y - HemAllowance
                    dpP1.X = LeftHem.X
                    dpP1.Y = LeftHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                Case 1
                    'Side back hem
                    dpP0.X = LeftHem.X - udtSetting.SeamAll
                    dpP0.Y = LeftHem.Y
                    dpP1.X = LeftHem.X - udtSetting.SeamAll
                    dpP1.Y = LeftHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = RightHem.X
                    dpP0.Y = RightHem.Y - HemAllowance
                    dpP1.X = LeftHem.X - udtSetting.SeamAll
                    dpP1.Y = LeftHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Draws the straight allowance for two front pieces meeting at FCenterHem. The eFrontSection
    ''' piece runs from CfHem to FCenterHem - SeamAll. The eFrontFourthSection piece runs from
    ''' FCenterHem + SeamAll to FSideHem - SeamAll. The first piece depends on hem shape and wrap
    ''' shape; the second depends on both extension settings being zero.
    ''' </summary>
    Friend Sub DrawStraightPrincessFrontHemline(ByVal CfHem As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d, ByVal FCenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        ' The first piece is drawn only when HemShape is not Angled and the wrap-shape text is
        ' exactly "Straight". Any other text skips it without drawing.
        If udtStyle.HemShape <> eHemShape.Angled Then
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"

                    'draw center front hem
                    If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                        dpP0.X = FCenterHem.X - udtSetting.SeamAll
                        dpP0.Y = FCenterHem.Y
                        dpP1.X = FCenterHem.X - udtSetting.SeamAll
                        dpP1.Y = FCenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                    ' Hem line from the centre front point to the piece's seam leg, both ends at
                    ' CfHem.Y minus the allowance.
                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = FCenterHem.X - udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        ' A nonzero CfExtension or TummyAdj skips the second piece entirely, legs and hem line
        ' alike.
        If udtSetting.CfExtension = 0 And udtSetting.TummyAdj = 0 Then
            'draw center front seam
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FCenterHem.X + udtSetting.SeamAll
                dpP0.Y = FCenterHem.Y
                dpP1.X = FCenterHem.X + udtSetting.SeamAll
                dpP1.Y = FCenterHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
            'draw hem seam
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            ' Both ends use FSideHem.Y, so the line is level even if FCenterHem.Y differs.
            ' Example: FCenterHem.X 6, FSideHem (15, 30), SeamAll 0.5 and allowance 2 give (6.5,
            ' 28) to (14.5, 28).
            dpP0.Y = FSideHem.Y - HemAllowance
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            'draw side front seam
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FSideHem.X - udtSetting.SeamAll
                dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll
                dpP1.Y = FSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart for two pieces split at BCenterHem. The eBackSection piece runs between
    ''' CbHem and BCenterHem + SeamAll. The eBackFifthSection piece runs from BCenterHem - SeamAll
    ''' to BSideHem + SeamAll. The first piece depends on giGarmentType and, for trousers and
    ''' shorts, on length; the second depends only on CbExtension being zero.
    ''' </summary>
    Friend Sub DrawStraightPrincessBackHemline(ByVal CbHem As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eBackSection)
        'Draw Center Back Seamline
        Select Case giGarmentType
            ' Maternity types level the hem line at BSideHem.Y rather than CbHem.Y.
            Case eGarmentType.Maternity, eGarmentType.TopMaternity

                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If
                'Draw Hemline Seam
                dpP0.X = BCenterHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y - HemAllowance
                dpP1.X = CbHem.X
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

            Case eGarmentType.Trouser, eGarmentType.Shorts
                ' Knee and below-knee lengths keep the box-pleat and placket check on the leg.
                ' Every other length draws the leg without it.
                Select Case udtStyle.ULength
                    Case eLength.Knee, eLength.BelowKnee
                        If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = BCenterHem.X + udtSetting.SeamAll
                            dpP0.Y = BCenterHem.Y
                            dpP1.X = BCenterHem.X + udtSetting.SeamAll
                            dpP1.Y = BCenterHem.Y - HemAllowance

                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        'Draw Hemline Seam
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = BCenterHem.Y
                        dpP1.X = BCenterHem.X + udtSetting.SeamAll
                        dpP1.Y = BCenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                        'Draw Hemline Seam
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            ' Other garment types draw the hem line first and then the gated leg, using CbHem.Y as
            ' the level.
            Case Else
                'Draw Hemline Seam
                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = BCenterHem.X + udtSetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                'draw center back seam
                If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll
                    dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll
                    dpP1.Y = BCenterHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select


        'draw side back seam
        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        ' A nonzero CbExtension skips the whole second piece.
        If udtSetting.CbExtension = 0 Then
            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                ' Both legs of the second piece use BSideHem.Y as their top, so the piece hangs
                ' from the side-hem level rather than BCenterHem.Y.
                dpP0.X = BCenterHem.X - udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BCenterHem.X - udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
            'draw hem seam
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y - HemAllowance
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            If udtStyle.SsBoxPleat = False And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BSideHem.X + udtSetting.SeamAll
                dpP0.Y = BSideHem.Y
                dpP1.X = BSideHem.X + udtSetting.SeamAll
                dpP1.Y = BSideHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Straight allowance across three front pieces split at FCenterHem and FPanelHem. Each piece
    ''' follows its own GetLayer call: eFrontSection, eFrontFourthSection, then eFrontFifthSection.
    ''' Unlike DrawStraightPrincessFrontHemline, only SsBoxPleat gates the vertical legs; every hem
    ''' line is drawn.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelFrontHemline(ByVal CfHem As modStructures.Point2d, ByVal FCenterHem As modStructures.Point2d, ByVal FPanelHem As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        If udtStyle.SsBoxPleat = False Then
            'Draw Center Front Hemline Seam
            dpP0.X = FCenterHem.X - udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X - udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' Example: CfHem (0, 30), FCenterHem.X 5, SeamAll 0.5 and allowance 2 give (0, 28) to
        ' (4.5, 28).
        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y - HemAllowance
        dpP1.X = FCenterHem.X - udtSetting.SeamAll
        dpP1.Y = CfHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        'Draw Center Front Seam
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Draw Hemline Seam
        dpP0.X = FCenterHem.X + udtSetting.SeamAll
        ' This level comes from FPanelHem.Y, not FCenterHem.Y.
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X - udtSetting.SeamAll
        dpP1.Y = FPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'Draw Panel Seam
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FPanelHem.X - udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X - udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' A short stroke the width of the seam allowance, from the leg foot across to FPanelHem.X.
        ' It is drawn even when the leg above is skipped for box pleats.
        dpP0.X = FPanelHem.X - udtSetting.SeamAll
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X
        dpP1.Y = FPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, eFrontFifthSection)
        'Draw Side Panel Seamline
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FPanelHem.X + udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X + udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If


        'Draw Hemline Seam
        dpP0.X = FPanelHem.X + udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X - udtSetting.SeamAll
        dpP1.Y = FSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'Draw Side Seamline
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' Same seam-width stroke at the side, from FSideHem.X - SeamAll to FSideHem.X at the
        ' allowance level.
        dpP0.X = FSideHem.X - udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back counterpart across three pieces split at BCenterHem and BPanelHem, under eBackSection,
    ''' eBackFifthSection and eBackSixthSection. Offsets run opposite to the front. The centre piece
    ''' ends at BCenterHem + SeamAll, the middle piece spans BCenterHem - SeamAll to BPanelHem +
    ''' SeamAll, and the side piece spans BPanelHem - SeamAll to BSideHem + SeamAll.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelBackHemline(ByVal CbHem As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d, ByVal BPanelHem As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eBackSection)
        'CB Hemline
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y - HemAllowance
        dpP1.X = BCenterHem.X + udtSetting.SeamAll
        dpP1.Y = CbHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BCenterHem.X + udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X + udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'draw side back seam
        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        ' Both legs of the middle piece share one box-pleat check, and both hang from BPanelHem.Y.
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BPanelHem.X + udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BPanelHem.X + udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If
        'draw hem seam
        dpP0.X = BCenterHem.X - udtSetting.SeamAll
        dpP0.Y = BPanelHem.Y - HemAllowance
        dpP1.X = BPanelHem.X + udtSetting.SeamAll
        dpP1.Y = BPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'draw side panel back
        GetLayer(iLayerNum, colLayerColor, eBackSixthSection)
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BPanelHem.X - udtSetting.SeamAll
            ' The side piece's leg at BPanelHem takes BSideHem.Y as its top.
            dpP0.Y = BSideHem.Y
            dpP1.X = BPanelHem.X - udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'draw hem seam
        dpP0.X = BPanelHem.X - udtSetting.SeamAll
        dpP0.Y = BSideHem.Y - HemAllowance
        dpP1.X = BSideHem.X + udtSetting.SeamAll
        dpP1.Y = BSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Draws a flared front allowance. A side leg is built from SideHem and SideHip, and a curve
    ''' runs from near the centre to that leg's foot. A centre front leg is added only for
    ''' "Culottes". The leg comes from Locate and LinePt with SeamAll and gdRAngle, and its foot
    ''' Int1 from a Locate with the negated allowance.
    ''' </summary>
    Friend Sub DrawFlaredFrontHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        ' P0 comes out of Locate and is then passed to LinePt as both input and output, so the two
        ' calls must stay in this order; the same holds for P1. The back routine passes gdRAngle
        ' with the opposite signs.
        Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        LinePt(SideHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        ' Int1 is the side leg's foot and becomes the curve's last point below.
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)

        'draw arc
        dpP0.X = CenterHem.X + udtSetting.SeamAll
        ' The curve starts SeamAll right of CenterHem at the allowance level and passes 0.25 to
        ' its left. For example, CenterHem (0, 30), SeamAll 0.5 and allowance 2 give (0.5, 28) and
        ' (-0.25, 28).
        dpP0.Y = CenterHem.Y - HemAllowance
        dpP1.X = CenterHem.X - 1 * 0.25
        dpP1.Y = CenterHem.Y - HemAllowance

        DrawHemlineSeamCurve(dpP0, dpP1, Int1)

        ' Every style except "Culottes" leaves through Exit Sub, so the centre front leg under
        ' DrawCFSeam runs only for that style.
        Select Case udtStyleText.LStyle
            Case "Culottes" 'draw center front seam
                GoTo DrawCFSeam
            Case Else 'do nothing
        End Select

        Exit Sub
DrawCFSeam:
        dpP0.X = CenterHem.X + udtSetting.SeamAll
        dpP0.Y = CenterHem.Y
        dpP1.X = CenterHem.X + udtSetting.SeamAll
        dpP1.Y = CenterHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back mirror of DrawFlaredFrontHemline, with gdRAngle signs swapped and the curve's middle
    ''' point 0.25 right of CenterHem. UClosure 4 and the "Culottes" style both add a centre leg
    ''' SeamAll left of CenterHem and start the curve at its foot. Otherwise the curve starts at
    ''' CenterHem dropped by the allowance, with no leg.
    ''' </summary>
    Friend Sub DrawFlaredBackHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        LinePt(SideHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)

        Select Case udtStyle.UClosure
            Case 4
                ' Example: CenterHem (-20, 30), SeamAll 0.5 and allowance 2 give a leg from
                ' (-20.5, 30) to (-20.5, 28). The curve then runs through (-19.75, 28) to Int1.
                dpP0.X = CenterHem.X - udtSetting.SeamAll
                dpP0.Y = CenterHem.Y
                dpP1.X = CenterHem.X - udtSetting.SeamAll
                dpP1.Y = CenterHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = CenterHem.X - udtSetting.SeamAll
                dpP0.Y = CenterHem.Y - HemAllowance
                dpP1.X = CenterHem.X + 1 * 0.25
                dpP1.Y = CenterHem.Y - HemAllowance

                DrawHemlineSeamCurve(dpP0, dpP1, Int1)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Culottes"
                        dpP0.X = CenterHem.X - udtSetting.SeamAll
                        dpP0.Y = CenterHem.Y
                        dpP1.X = CenterHem.X - udtSetting.SeamAll
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = CenterHem.X - udtSetting.SeamAll
                        dpP0.Y = CenterHem.Y - HemAllowance
                        dpP1.X = CenterHem.X + 1 * 0.25
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, Int1)

                    Case Else
                        dpP0.X = CenterHem.X
                        dpP0.Y = CenterHem.Y - HemAllowance
                        dpP1.X = CenterHem.X + 1 * 0.25
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Draws a sheath flared front allowance. It has a side leg built from FArmDepth and FSideHem,
    ''' a curve along the allowance level from the centre to FBSideHemInt, and a DrawHemline join
    ''' from FBSideHemInt to the leg foot FBArmDepthInt. The centre X is gdpCfHem.X for "Stepped
    ''' Inset Panel" and 0 otherwise. The curve's second point lies 3 to the left for giFBodySide 0
    ''' and 3 to the right for 1; other values draw nothing in that branch.
    ''' </summary>
    Friend Sub DrawSheathFlaredFrontHemline(ByVal FArmDepth As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d, ByVal FinLength As Double)

        ' These working points are locals that start as Nothing (a zeroed structure), so they do
        ' not disturb the module's shared scratch points.
        Dim FBSideHemInt As modStructures.Point2d = Nothing
        Dim FBArmDepthInt As modStructures.Point2d = Nothing
        Dim FHemPtInt As modStructures.Point2d = Nothing
        GetHemAllowance(HemAllowance)

        Select Case udtStyleText.UStyle
            Case Is = "Stepped Inset Panel"
                ' The reference line sits at FinLength - CfExtension; for example, FinLength 30
                ' and extension 1 put it at Y 29. It goes to LocatePtArc with the allowance to
                ' produce FBSideHemInt, which LinePt then recomputes with the allowance and
                ' gdRAngle.
                dpP0.X = gdpCfHem.X
                dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - udtSetting.CfExtension

                LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                LinePt(FSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                ' At first FBArmDepthInt is only an input for moving FArmDepth. The Locate after
                ' the two LinePt calls overwrites it, and that later value is the drawn leg's
                ' foot.
                Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                ' FArmDepth and FSideHem are ByVal copies, so overwriting them here shifts the
                ' working line by SeamAll without touching the caller's points.
                LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), FArmDepth)
                LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, FSideHem)
                Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(FSideHem, FBArmDepthInt)

                dpP0.X = gdpCfHem.X
                ' The curve lies HemAllowance below the reference line. With FinLength 30,
                ' extension 1 and allowance 2, it runs at Y 27 from the centre past the point 3
                ' away, then on to FBSideHemInt.
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
            Case Else
                Select Case giFBodySide
                    Case 0 'dart

                        dpP0.X = 0
                        dpP0.Y = FinLength - udtSetting.CfExtension
                        dpP1.X = -3
                        dpP1.Y = FinLength - udtSetting.CfExtension

                        LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                        LinePt(FSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                        Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                        Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                        LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), FArmDepth)
                        LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, FSideHem)
                        Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                        DrawHemlineSeam(FSideHem, FBArmDepthInt)

                        dpP0.X = 0
                        dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                        dpP1.X = -3
                        dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                        DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                        DrawHemline(FBSideHemInt, FBArmDepthInt)

                    ' The opposed side flips both the 3 offset and every gdRAngle sign relative to
                    ' the dart branch.
                    Case 1 'opposed

                        dpP0.X = 0
                        dpP0.Y = FinLength - udtSetting.CfExtension
                        dpP1.X = 3
                        dpP1.Y = FinLength - udtSetting.CfExtension

                        LocatePtArc(FSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                        LinePt(FSideHem, FBSideHemInt, HemAllowance, gdRAngle, FBSideHemInt)
                        Locate(FArmDepth, FSideHem, udtSetting.SeamAll, FBArmDepthInt)
                        Locate(FSideHem, FArmDepth, udtSetting.SeamAll, FHemPtInt)
                        LinePt(FArmDepth, FBArmDepthInt, udtSetting.SeamAll, gdRAngle, FArmDepth)
                        LinePt(FSideHem, FHemPtInt, udtSetting.SeamAll, -(gdRAngle), FSideHem)
                        Locate(FSideHem, FArmDepth, -HemAllowance, FBArmDepthInt)
                        DrawHemlineSeam(FSideHem, FBArmDepthInt)

                        dpP0.X = 0
                        dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                        dpP1.X = 3
                        dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension

                        DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                        DrawHemline(FBSideHemInt, FBArmDepthInt)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back version of DrawSheathFlaredFrontHemline, with the centre at X = -gdBodyWidth and the
    ''' reference line at FinLength - CbExtension. The dart branch puts the curve's second point 3
    ''' right of centre and the opposed branch 3 left. Its gdRAngle signs are the opposite of the
    ''' front's for the same body-side value. Other giBBodySide values draw nothing.
    ''' </summary>
    Friend Sub DrawSheathFlaredBackHemline(ByVal BArmDepth As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d, ByVal FinLength As Double)

        Dim FBSideHemInt As modStructures.Point2d = Nothing
        Dim FBArmDepthInt As modStructures.Point2d = Nothing
        Dim FHemPtInt As modStructures.Point2d = Nothing
        GetHemAllowance(HemAllowance)

        Select Case giBBodySide
            Case 0 'dart

                ' Example: gdBodyWidth 20 puts the dart-side reference points at X -20 and -17.
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - udtSetting.CbExtension

                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                LinePt(BSideHem, FBSideHemInt, HemAllowance, gdRAngle, FBSideHemInt)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, FHemPtInt)
                ' BArmDepth and BSideHem are ByVal, so these shifted values stay local to the
                ' call.
                LinePt(BArmDepth, FBArmDepthInt, udtSetting.SeamAll, gdRAngle, BArmDepth)
                LinePt(BSideHem, FHemPtInt, udtSetting.SeamAll, -(gdRAngle), BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(BSideHem, FBArmDepthInt)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension

                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
            Case 1 'opposed

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - udtSetting.CbExtension
                ' -(gdBodyWidth + 3), for example -23 for a width of 20, places the second point
                ' left of centre.
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - udtSetting.CbExtension

                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, FBSideHemInt)
                LinePt(BSideHem, FBSideHemInt, HemAllowance, -(gdRAngle), FBSideHemInt)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, FBArmDepthInt)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, FHemPtInt)
                LinePt(BArmDepth, FBArmDepthInt, udtSetting.SeamAll, -(gdRAngle), BArmDepth)
                LinePt(BSideHem, FHemPtInt, udtSetting.SeamAll, gdRAngle, BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, FBArmDepthInt)
                DrawHemlineSeam(BSideHem, FBArmDepthInt)

                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension

                DrawHemlineSeamCurve(dpP0, dpP1, FBSideHemInt)
                DrawHemline(FBSideHemInt, FBArmDepthInt)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the flared gored front allowance for the centre front piece (eFrontSection). When
    ''' CfExtension is zero, it also draws the side front piece (eFrontFourthSection). Each seam leg
    ''' is built from its hem and hip points with Locate and LinePt. Every leg foot is then forced
    ''' to HemInt.Y, so all bottom lines share one level, set by the centre front point P0.
    ''' </summary>
    Friend Sub DrawFlaredGoredFrontHemline(ByRef CfHem As modStructures.Point2d, ByRef CenterHip As modStructures.Point2d, ByRef SideFrontHip As modStructures.Point2d, ByRef SideHip As modStructures.Point2d, ByRef CenterHem As modStructures.Point2d, ByRef SideFrontHem As modStructures.Point2d,
                                          ByRef SideHem As modStructures.Point2d, ByRef FinLength As Double)
        Dim cHem, sFHem, HemInt As modStructures.Point2d

        cHem = Nothing
        sFHem = Nothing
        HemInt = Nothing

        GetHemAllowance(HemAllowance)

        'CENTER FRONT HEMLINE
        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        'EXECUTE IF LAST CENTER FRONT GORE HEM ANGLE
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, cHem)
        ' cHem and sFHem come out of Locate and are reused as LinePt input and output, so each
        ' Locate must come before its LinePt.
        LinePt(CenterHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, sFHem)
        LinePt(CenterHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
        ' HemInt is the centre seam leg's foot. Its Y is replaced below by P0.Y, so only its X
        ' from this construction survives.
        Locate(cHem, sFHem, -HemAllowance, HemInt)
        Select Case giGarmentType
            Case eGarmentType.TopMaternity, eGarmentType.Maternity
                ' Maternity types with two gores build a slanted centre front start. dpP1 sits
                ' SeamAll right of CfHem, and P0 comes from Locate on dpP1 and (0, CfHem.Y + 10)
                ' with the negated allowance. Other cases drop CfHem straight down; for example,
                ' CfHem (0, 30) with allowance 2 gives P0 (0, 28).
                If udtStyle.NumGores = 2 Then
                    'Derive CF Seam Intersect with Hemline
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y + 10
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0)
                    ' The slanted leg is drawn only for SkirtWrapShape 1, but P0 is computed
                    ' either way and still sets the level.
                    Select Case udtStyle.SkirtWrapShape 'Case 1
                        Case 1 'Draw HemlineSeam
                            DrawHemlineSeam(dpP1, P0)
                    End Select
                Else
                    P0.X = CfHem.X
                    P0.Y = CfHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CfHem.X
                P0.Y = CfHem.Y - HemAllowance
        End Select
        ' Levels the centre leg foot with P0 so the centre hem line is horizontal.
        HemInt.Y = P0.Y
        ' With a SkirtWrapShape other than 1, the centre front piece draws nothing. HemInt still
        ' sets the level for the side front piece below.
        Select Case udtStyle.SkirtWrapShape 'Case 1
            Case 1 'Draw HemlineSeam
                DrawHemlineSeam(cHem, HemInt)
        End Select
        Select Case udtStyle.SkirtWrapShape 'Case 1
            Case 1 'Draw HemlineSeam
                DrawHemlineSeam(P0, HemInt)
        End Select

        'SIDE FRONT HEMLINE
        'DART Hemline and seamline SIDE FRONT
        'Seam
        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        ' A nonzero CfExtension skips the side front piece.
        If udtSetting.CfExtension = 0 Then

            Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, cHem)
            LinePt(SideFrontHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
            Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, sFHem)
            LinePt(SideFrontHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int1)
            ' Int1 and Int2 take HemInt.Y, so the side front hem line matches the centre front
            ' level rather than each leg's own computed depth.
            Int1.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int1)
            'Hemline
            Locate(SideHem, SideHip, udtSetting.SeamAll, cHem)
            LinePt(SideHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
            Locate(SideHip, SideHem, udtSetting.SeamAll, sFHem)
            LinePt(SideHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int2)
            Int2.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int2)

            DrawHemlineSeam(Int1, Int2)
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart with gdRAngle signs reversed and the centre back reference at -gdBodyWidth.
    ''' Only TopMaternity with 2 or 4 gores gets the slanted centre back start. That leg and both
    ''' centre strokes are drawn without any wrap-shape check. The side back piece under
    ''' eBackFifthSection is drawn only when CbExtension is zero, again levelled to HemInt.Y.
    ''' </summary>
    Friend Sub DrawFlaredGoredBackHemline(ByRef CbHem As modStructures.Point2d, ByRef CenterHip As modStructures.Point2d, ByRef SideBackHip As modStructures.Point2d, ByRef SideHip As modStructures.Point2d, ByRef CenterHem As modStructures.Point2d,
                                          ByRef SideBackHem As modStructures.Point2d, ByRef SideHem As modStructures.Point2d, ByRef FinLength As Double)

        Dim cHem, sFHem, HemInt As modStructures.Point2d

        cHem = Nothing
        sFHem = Nothing
        HemInt = Nothing

        GetHemAllowance(HemAllowance)

        'CENTER BACK HEMLINE
        GetLayer(iLayerNum, colLayerColor, eBackSection)

        'USE IF LAST CENTER BACK GORE HEM ANGLE
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, cHem)
        LinePt(CenterHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, sFHem)
        LinePt(CenterHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
        Locate(cHem, sFHem, -HemAllowance, HemInt)

        Select Case giGarmentType
            Case eGarmentType.TopMaternity
                If udtStyle.NumGores = 2 Or udtStyle.NumGores = 4 Then
                    'Derive CB Seam Intersect with Hemline
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CbHem.Y + 10
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0)
                    DrawHemlineSeam(dpP1, P0)
                Else
                    P0.X = CbHem.X
                    P0.Y = CbHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CbHem.X
                P0.Y = CbHem.Y - HemAllowance
        End Select
        HemInt.Y = P0.Y
        DrawHemlineSeam(cHem, HemInt)
        DrawHemlineSeam(P0, HemInt)

        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        'DART Hemline and seamline SIDE BACK
        If udtSetting.CbExtension = 0 Then
            Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, cHem)
            LinePt(SideBackHem, cHem, udtSetting.SeamAll, gdRAngle, cHem)
            Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, sFHem)
            LinePt(SideBackHip, sFHem, udtSetting.SeamAll, -(gdRAngle), sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int1)
            Int1.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int1)
            'Hemline
            Locate(SideHem, SideHip, udtSetting.SeamAll, cHem)
            LinePt(SideHem, cHem, udtSetting.SeamAll, -(gdRAngle), cHem)
            Locate(SideHip, SideHem, udtSetting.SeamAll, sFHem)
            LinePt(SideHip, sFHem, udtSetting.SeamAll, gdRAngle, sFHem)
            Locate(cHem, sFHem, -HemAllowance, Int2)
            Int2.Y = HemInt.Y

            DrawHemlineSeam(cHem, Int2)
            DrawHemlineSeam(Int1, Int2)
        End If

    End Sub

    ''' <summary>
    ''' Flared allowance across three front pieces: centre front (eFrontSection), side front plus
    ''' panel (eFrontFourthSection), and side panel plus side (eFrontFifthSection). Each seam leg
    ''' comes from a hem and hip pair through Locate, LinePt and a Locate with the negated
    ''' allowance. Each piece's bottom line joins its two leg feet. In the middle piece, the line
    ''' between Int1 and Int2 follows wherever the two feet land.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelFrontHemline(ByVal CfHem As modStructures.Point2d, ByVal CenterHip As modStructures.Point2d, ByVal SideFrontHip As modStructures.Point2d, ByVal SideHip As modStructures.Point2d, ByVal PanelHip As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d, ByVal SideFrontHem As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal PanelHem As modStructures.Point2d, ByVal SidePanelHem As modStructures.Point2d, ByVal FinLength As Double)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eFrontSection)

        'CF Hemline
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        LinePt(CenterHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        LinePt(CenterHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int1)
        ' The centre leg foot is forced to CfHem.Y - HemAllowance so it lines up with the
        ' horizontal drawn from CfHem.
        Int1.Y = CfHem.Y - HemAllowance

        DrawHemlineSeam(P0, Int1)

        ' P0 is reused for the centre front point only after its leg has been drawn; moving these
        ' lines earlier would change the leg.
        P0.X = CfHem.X
        P0.Y = CfHem.Y - HemAllowance

        DrawHemlineSeam(P0, Int1)

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        'Side Front Hemline & Seam
        Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, P0)
        LinePt(SideFrontHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, P1)
        LinePt(SideFrontHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)

        DrawHemlineSeam(P0, Int1)

        'Panel Hemline & Seam
        Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(PanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int2)

        DrawHemlineSeam(P0, Int2)

        DrawHemlineSeam(Int1, Int2)

        GetLayer(iLayerNum, colLayerColor, eFrontFifthSection)
        'Side Panel Hemline & Seam
        Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(SidePanelHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)

        ' The side seam start is placed directly SeamAll left of SideHem instead of through Locate
        ' and LinePt.
        P0.X = SideHem.X - udtSetting.SeamAll
        P0.Y = SideHem.Y
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int2)

        ' Int2 keeps its Y from the Locate above, but its X is set 0.25 left of P0; for example,
        ' P0.X 14.5 gives 14.25. The next Locate takes P0, that point and the positive allowance
        ' to produce the final foot.
        Int2.X = P0.X - (1 / 4)
        Locate(P0, Int2, HemAllowance, Int2)

        ' The final foot is levelled with the side panel foot Int1, so the last bottom line is
        ' horizontal.
        Int2.Y = Int1.Y


        DrawHemlineSeam(P0, Int2)

        DrawHemlineSeam(Int1, Int2)

    End Sub

    ''' <summary>
    ''' Back mirror of DrawFlaredPrincessPanelFrontHemline across eBackSection, eBackFifthSection
    ''' and eBackSixthSection. gdRAngle signs are swapped, the side start sits SeamAll right of
    ''' SideHem, and the aim point lies 0.25 to its right. Unlike the front, the middle piece's
    ''' panel foot is also levelled to Int1.Y.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelBackHemline(ByVal CbHem As modStructures.Point2d, ByVal CenterHip As modStructures.Point2d, ByVal SideBackHip As modStructures.Point2d, ByVal SideHip As modStructures.Point2d, ByVal PanelHip As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d, ByVal SideBackHem As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal PanelHem As modStructures.Point2d, ByVal SidePanelHem As modStructures.Point2d, ByVal FinLength As Double)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eBackSection)

        'CB Hemline
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        LinePt(CenterHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        LinePt(CenterHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        Int1.Y = CbHem.Y - HemAllowance
        DrawHemlineSeam(P0, Int1)

        P0.X = CbHem.X
        P0.Y = CbHem.Y - HemAllowance

        DrawHemlineSeam(P0, Int1)

        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        'Side Back Hemline & Seam
        Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, P0)
        LinePt(SideBackHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, P1)
        LinePt(SideBackHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int1)

        DrawHemlineSeam(P0, Int1)

        'Panel Hemline & Seam
        Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(PanelHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        ' Levels the panel foot with the side back foot, so this bottom line is horizontal.
        Int2.Y = Int1.Y

        DrawHemlineSeam(P0, Int2)

        DrawHemlineSeam(Int1, Int2)

        GetLayer(iLayerNum, colLayerColor, eBackSixthSection)
        'Side Panel Hemline & Seam
        Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(SidePanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int1)

        DrawHemlineSeam(P0, Int1)

        P0.X = SideHem.X + udtSetting.SeamAll
        P0.Y = SideHem.Y
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        Int2.X = P0.X + (1 / 4)
        Locate(P0, Int2, HemAllowance, Int2)
        Int2.Y = Int1.Y

        DrawHemlineSeam(P0, Int2)

        DrawHemlineSeam(Int1, Int2)

    End Sub

    ''' <summary>
    ''' Draws straight allowances on either side of a seam at X = SidePt, with hem Y FinLength. The
    ''' centre piece (eFrontSection) gets a leg at SidePt - SeamAll and a line to X 0. The side
    ''' piece (eFrontFourthSection) gets a leg at SidePt + SeamAll, a line to the side, and a side
    ''' leg near FSideHip.X. FSideHip is ByRef and is moved by this routine when HemlineSweep is 3.
    ''' </summary>
    Friend Sub DrawStraightSideFrontHemline(ByRef SidePt As Double, ByRef FSideHip As modStructures.Point2d, ByRef FinLength As Double)
        Dim iAddSA As Double = 0.0#
        GetLayer(iLayerNum, colLayerColor, eFrontSection)

        GetHemAllowance(HemAllowance)

        dpP0.X = SidePt - udtSetting.SeamAll
        dpP0.Y = (FinLength)
        dpP1.X = SidePt - udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)
        'draw center front hem line
        dpP0.X = (SidePt) - udtSetting.SeamAll
        dpP0.Y = (FinLength) - HemAllowance
        dpP1.X = 0
        dpP1.Y = (FinLength) - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        'draw side front hemline
        If udtStyle.HemlineSweep = 3 Then ' asymmetrical hemline
            iAddSA = (FSideHip.X) + 0.85
            ' FSideHip is ByRef, so the caller's point moves by 1 on every call with this sweep,
            ' and repeated calls keep shifting it.
            FSideHip.X = (FSideHip.X) + 1
        Else
            ' Other sweeps give a vertical side leg at FSideHip.X - SeamAll.
            iAddSA = FSideHip.X
        End If
        dpP0.X = (SidePt) + udtSetting.SeamAll
        dpP0.Y = (FinLength)
        dpP1.X = (SidePt) + udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = (iAddSA) - udtSetting.SeamAll
        dpP0.Y = (FinLength) - HemAllowance
        dpP1.X = (SidePt) + udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = (FSideHip.X) - udtSetting.SeamAll
        dpP0.Y = (FinLength)
        dpP1.X = (iAddSA) - udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back mirror of DrawStraightSideFrontHemline. The centre piece under eBackSection runs from
    ''' SidePt + SeamAll to X = -gdBodyWidth and is skipped entirely for "Inset Hem". The side back
    ''' piece under eBackFifthSection is always drawn. BSideHip is ByRef and shifted by -1 when
    ''' HemlineSweep is 3.
    ''' </summary>
    Friend Sub DrawStraightSideBackHemline(ByRef SidePt As Double, ByRef BSideHip As modStructures.Point2d, ByRef FinLength As Double)
        Dim iAddSA As Double = 0.0#
        GetLayer(iLayerNum, colLayerColor, eBackSection)

        GetHemAllowance(HemAllowance)

        If Not udtStyleText.LStyle = "Inset Hem" Then
            dpP0.X = (SidePt) + udtSetting.SeamAll
            dpP0.Y = (FinLength)
            dpP1.X = (SidePt) + udtSetting.SeamAll
            dpP1.Y = (FinLength) - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = (SidePt) + udtSetting.SeamAll
            dpP0.Y = (FinLength) - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = (FinLength) - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

        End If

        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        'draw side back hemline
        If udtStyle.HemlineSweep = 3 Then ' asymmetrical hemline
            iAddSA = (BSideHip.X) - 0.85
            BSideHip.X = (BSideHip.X) - 1
        Else
            iAddSA = BSideHip.X
        End If
        dpP0.X = (SidePt) - udtSetting.SeamAll
        dpP0.Y = (FinLength)
        dpP1.X = (SidePt) - udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = (iAddSA) + udtSetting.SeamAll
        dpP0.Y = (FinLength) - HemAllowance
        dpP1.X = (SidePt) - udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = (BSideHip.X) + udtSetting.SeamAll
        dpP0.Y = (FinLength)
        dpP1.X = (iAddSA) + udtSetting.SeamAll
        dpP1.Y = (FinLength) - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Outlines the hem end of a back action pleat over two back pieces. For each piece it adds the
    ''' pleat edge from BCenterHem to MidBSideWaist with AddLineBP. It then adds or draws a hem line
    ''' depending on hem treatment, length and component. When SeamAll is positive and the treatment
    ''' text is "None", it hands the allowance to DrawStraightPrincessBackHemline, then stores a hem
    ''' length in gdBHemline. It does not call GetHemAllowance itself; the routine it delegates to
    ''' does.
    ''' </summary>
    Friend Sub SkirtBackActionPleatHemShapes(ByVal CbHem As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d, ByVal MidBSideWaist As modStructures.Point2d, ByVal BSideHip As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d)
        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        AddLineBP(BCenterHem, MidBSideWaist)

        ' With a nonzero CbExtension, the fifth-section hem is an arc from BCenterHem through a
        ' point 0.25 right of it to BSideHem, instead of a line.
        If Not udtSetting.CbExtension = 0 Then
            dpP1.X = BCenterHem.X + (1 / 4)
            dpP1.Y = BCenterHem.Y
            AddArcBP(BCenterHem, dpP1, BSideHem)
            gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
        Else
            ' A hem treatment value above 0 adds the hem as a plain line. With no treatment,
            ' length value 4 adds it only when the current component is not the back yoke, and any
            ' other length sends it through DrawHemlineSeam.
            If udtStyle.HemlineTreatment > 0 Then '<> "None"
                AddLineBP(BSideHem, BCenterHem)
            Else
                Select Case udtStyle.ULength
                    Case 4
                        If Not (giComponentFlag = eComponentFlag.BackYoke) Then
                            AddLineBP(BSideHem, BCenterHem)

                        End If
                    Case Else
                        DrawHemlineSeam(BSideHem, BCenterHem)
                End Select

            End If
        End If

        ' Same sequence for the centre back piece under eBackSection, repeating the pleat edge
        ' line.
        GetLayer(iLayerNum, colLayerColor, eBackSection)
        AddLineBP(BCenterHem, MidBSideWaist)

        'Draw Hemline Seam
        If udtStyle.HemlineTreatment > 0 Then '<> "None"
            AddLineBP(CbHem, BCenterHem)
        Else
            Select Case udtStyle.ULength
                Case 4
                    If Not (giComponentFlag = eComponentFlag.BackYoke) Then
                        'Draw Hemline Seam
                        AddLineBP(CbHem, BCenterHem)
                    End If
                Case Else
                    DrawHemlineSeam(CbHem, BCenterHem)
            End Select

        End If

        ' The allowance is delegated only when SeamAll is positive, the treatment text is "None"
        ' and the garment type is not PrincessSeam. Garment type 2 also requires the back yoke
        ' component or a Mini length. DrawStraightPrincessBackHemline makes its own GetLayer
        ' calls.
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                If giGarmentType <> eGarmentType.PrincessSeam Then
                    Select Case giGarmentType
                        Case 2
                            If giComponentFlag = eComponentFlag.BackYoke Then
                                DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                            Else
                                Select Case udtStyle.ULength
                                    Case eLength.Mini
                                        DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                                End Select
                            End If
                        Case Else
                            DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                    End Select
                End If

            End If
        End If

        ' gdBHemline is the straight distance between BSideHem and CbHem plus gdBHemlineExt.
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

    End Sub

    ''' <summary>
    ''' Draws the flared allowance around a back action pleat. Under eBackSection it draws a level
    ''' line from CbHem to SeamAll right of CenterHem, plus a leg up to CenterHem.Y. Under
    ''' eBackFifthSection it adds a leg SeamAll left of CenterHem with AddLineBP and a side leg from
    ''' the SideWaist and SideHem line. It then draws a curve through CenterHem, dropped by the
    ''' allowance, to that side leg's foot.
    ''' </summary>
    Friend Sub DrawFlaredActionPleatBackHemline(ByVal CbHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d, ByVal SideWaist As modStructures.Point2d, ByVal SideHem As modStructures.Point2d)

        GetLayer(iLayerNum, colLayerColor, eBackSection)
        'draw center back hem
        GetHemAllowance(HemAllowance)

        ' Example: CbHem (-20, 30), CenterHem (-14, 30), SeamAll 0.5 and allowance 2 give a line
        ' from (-20, 28) to (-13.5, 28) and a leg from (-13.5, 30) down to it.
        P0.X = CbHem.X
        P0.Y = CbHem.Y - HemAllowance
        P1.X = CenterHem.X + udtSetting.SeamAll
        P1.Y = CenterHem.Y - HemAllowance

        P2.X = CenterHem.X + udtSetting.SeamAll
        P2.Y = CenterHem.Y

        DrawHemlineSeam(P0, P1)
        DrawHemlineSeam(P2, P1)

        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        ' P3 is kept as the curve's start. P2 is reused for the leg top only after the first
        ' piece's strokes are drawn, so those draws must come first.
        P3.X = CenterHem.X - udtSetting.SeamAll
        P3.Y = CenterHem.Y - HemAllowance
        P2.X = CenterHem.X - udtSetting.SeamAll
        P2.Y = CenterHem.Y
        AddLineBP(P3, P2)

        ' P0 and P1 are overwritten here for the side leg, which is why the centre back strokes
        ' that used them are drawn earlier.
        Locate(SideHem, SideWaist, udtSetting.SeamAll, P0)
        LinePt(SideHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(SideWaist, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideWaist, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)


        DrawHemlineSeam(P0, Int2)
        ' The curve's middle point sits at CenterHem.X itself, between the pleat leg foot P3 and
        ' the side leg foot Int2.
        dpP1.X = CenterHem.X
        dpP1.Y = CenterHem.Y - HemAllowance
        DrawHemlineSeamCurve(P3, dpP1, Int2)

    End Sub

End Module
