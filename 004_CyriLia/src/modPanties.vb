' Drafts flat pattern pieces for several panty styles: plain, princess-seamed, bloomer,
' waist-height, thong and string bikini. Each routine works out quarter hip and waist widths from
' body measurements and stretch settings. It then draws lines, arcs, fold lines and labels into
' the active CAD document on numbered layers. Front pieces run from center front at X=0 toward
' negative X, back pieces start at X=-gdBodyWidth, and negative Y goes down the body. Points and
' widths live in module fields shared by every routine, so the back routines read values such as
' FHip that the front routine calling them left behind. Each routine may add seam allowances, then
' shifts its pieces apart with SeparatePieces and stores edge lengths in globals such as
' gdFWaistLength.
Option Strict Off
Option Explicit On

Module modPanties

    ''' <summary>
    ''' The fields below are scratch state for the whole module. A value set by one routine stays
    ''' visible to the next one called, and PantiesBack and PrincessPantiesBack rely on that.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' CfWaistPt and CbWaistPt are the center-front and center-back ends of the waist edge. The
    ''' back routines place CbWaistPt from gdBodyWidth and gdCbIndent.
    ''' </summary>
    Dim CfWaistPt As Point2d = New Point2d
    Dim CbWaistPt As Point2d = New Point2d
    ''' <summary>
    ''' FSideHip and BSideHip are assigned only in the default PantyStyle branches. With Hip Huggers
    ''' or Bikinis they keep whatever an earlier call stored when a casing routine reads them.
    ''' </summary>
    Dim FSideWaist As Point2d = New Point2d
    Dim FSideHip As Point2d = New Point2d
    Dim BSideWaist As Point2d = New Point2d
    Dim BSideHip As Point2d = New Point2d
    Dim BInseam As Double
    Dim dAngle As Double
    Dim BCrotch As Double
    Dim CBack As Double

    Dim SideWaist As Point2d = New Point2d
    Dim RDart1 As Point2d = New Point2d
    Dim LDart1 As Point2d = New Point2d
    Dim P0 As Point2d = New Point2d
    Dim P1 As Point2d = New Point2d
    Dim P2 As Point2d = New Point2d
    Dim LegLength As Double
    Dim Int1 As Point2d = New Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are reused as arc control points, label anchors and SeparatePieces
    ''' offsets. Each use sets the coordinates it needs right before the call, and any coordinate
    ''' not reset carries over.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim dpP2 As Point2d = New Point2d
    ''' <summary>
    ''' Quarter-body widths: one quarter of a circumference, with ease where applied, scaled by a
    ''' stretch reduction.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    ''' <summary>
    ''' Crotch and BCrotch are vertical depths for the front and back crotch points, measured
    ''' downward from the reference level.
    ''' </summary>
    Dim Crotch As Double
    Dim Inseam As Point2d = New Point2d
    Dim CFront As Double
    Dim Ss As Point2d = New Point2d
    Dim dHipDepth As Double
    Dim FInseam As Double
    Dim dHipHeight As Double
    Dim SideAtHip As Point2d = New Point2d

    ''' <summary>
    ''' Draws the front piece on layer 131, then calls PantiesBack, so one call yields both pieces.
    ''' PantiesBack has no handler of its own, so an exception in either routine lands in this
    ''' Catch.
    ''' </summary>
    Friend Sub PantiesFront()

        Try

            ' The layer and colour are set before any drawing so that every entity lands on layer
            ' 131, which AddSeams and SeparatePieces address below.
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            'GARMENT CALCULATIONS
            Select Case giGarmentType

                ' Garment type 12 uses PantyStretchReduction only for the Bikini and Tankini upper
                ' styles. Type 11 always uses StretchReduction, and other types use
                ' PantyStretchReduction. Example: hip 38, ease 2, reduction 0.9 gives (38 + 2) / 4
                ' * 0.9 = 9.
                Case 12
                    Select Case udtStyleText.UStyle
                        Case "Bikini", "Tankini"
                            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                            FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                        Case Else
                            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                            FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                    End Select
                Case 11
                    FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                    FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction

                Case Else
                    FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                    FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
            End Select

            ' FInseam is half the crotch width, and dHipDepth sits 2 above HipDepth. A HipDepth of
            ' 8 gives dHipDepth 6.
            FInseam = udtSetting.CrotchWidth / 2
            dHipDepth = udtSetting.HipDepth - 2

            ' Preset to the quarter waist width. Branches below that draw a straight waist line
            ' replace it with the drawn length; the casing branches and type 11 lengths other than
            ' 1 or 2 keep this value.
            gdFWaistLength = FWaist

            Select Case udtStyleText.PantyStyle
                ' Hip Huggers: the side curve runs from the waist width at Y=0 to the hip width at
                ' dHipDepth, through a point 0.25 above it. FSideWaist comes from LocatePtArc at a
                ' third of dHipDepth (6 gives 2) instead of being set directly, which lowers the
                ' side waist onto that curve.
                Case "Hip Huggers"
                    dHipHeight = dHipDepth / 3

                    dpP0.X = -FWaist
                    dpP0.Y = 0

                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.25)

                    dpP2.X = -FHip
                    dpP2.Y = -(dHipDepth)

                    LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, FSideWaist)
                ' Bikinis uses half of dHipDepth (6 gives 3), so the side waist sits lower than
                ' for Hip Huggers. The curve's control points are 0.5 and 0.125 above dHipDepth.
                Case "Bikinis"
                    dHipHeight = dHipDepth / 2

                    dpP0.X = -FWaist
                    dpP0.Y = 0

                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -FHip
                    dpP2.Y = -(dHipDepth - 0.125)

                    LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, FSideWaist)

                ' Any other style keeps a straight waist at Y=0 and sets the side hip point
                ' explicitly; this is the only branch that assigns FSideHip.
                Case Else
                    FSideWaist.X = -FWaist
                    FSideWaist.Y = 0

                    FSideHip.X = -FHip
                    FSideHip.Y = udtSetting.HipDepth - 2
            End Select

            'DRAW FRONT ON COPY LAYER
            CfWaistPt.X = 0
            ' The center-front waist is dropped by CfDrop below the side waist level. With a side
            ' at Y=0 and a CfDrop of 0.5, it sits at (0, -0.5).
            CfWaistPt.Y = FSideWaist.Y - udtSetting.CfDrop

            ' Chooses the waist edge. Type 11, and type 12 Maillot, draw a line for ULength 1 and
            ' a casing for ULength 2, and draw no waist edge for other lengths. Other type 12
            ' styles and all other garment types draw a straight line.
            Select Case giGarmentType
                Case 11
                    Select Case udtStyle.ULength
                        Case 1
                            AddLineBP(CfWaistPt, FSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        Case 2
                            DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, 131, colYFront)
                    End Select

                Case 12
                    Select Case udtStyleText.UStyle
                        Case "Maillot"
                            Select Case udtStyle.ULength
                                Case 1
                                    AddLineBP(CfWaistPt, FSideWaist)
                                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                                Case 2
                                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, 131, colYFront)
                            End Select
                        Case Else
                            AddLineBP(CfWaistPt, FSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End Select
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            'Draw leg profiles
            FrontPanelLegCut(FSideWaist, CfWaistPt, 131, colYFront)

            ' The label anchor sits 4 left of center front and half a unit below the center-front
            ' waist, so the label falls inside the piece.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 0.5

            gsPieceName = "Panties Front"
            DrawStyleText(dpP0, 131)

            ' A SeamAll of zero or below skips seam allowances entirely.
            If udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
            End If

            'SEPARATE PIECES
            If udtStyle.LStyle > 0 Then
                ' The vertical offset for separating the front depends on the lower style.
                ' Flounced, Handkerchief and Slash Waist use a fixed -6. Other lower styles scale
                ' with FinLength + 5 + RaiseWaist, e.g. 10 + 5 + 1 gives -16. Without a lower
                ' style, only a Tankini with ULength 0 uses -(FinLength + 4).
                Select Case udtStyleText.LStyle
                    Case "Flounced", "Handkerchief", "Slash Waist"
                        dpP0.X = 0
                        dpP0.Y = -6
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -(udtSetting.FinLength + 5 + udtSetting.RaiseWaist)
                End Select
            Else
                Select Case udtStyleText.UStyle
                    Case "Tankini"
                        Select Case udtStyle.ULength
                            Case 0
                                dpP0.X = 0
                                dpP0.Y = -(udtSetting.FinLength + 4)
                            Case Else
                                dpP0.X = 0
                                dpP0.Y = -4
                        End Select
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -4
                End Select
            End If

            ' This runs after AddSeams, so the seam allowances on layer 131 already exist when the
            ' layer's pieces are separated.
            SeparatePieces(131, dpP0)

            ' Called inside the Try, so errors raised in PantiesBack are reported under this
            ' method's name.
            PantiesBack()

        Catch ex As Exception

            ' GetCurrentMethod names the method whose Catch is running, so GeneralError receives
            ' the routine name along with the exception.
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back piece on layer 132, mirroring the front logic but measured from the
    ''' center-back line at X=-gdBodyWidth. It has no Try of its own, so callers must handle its
    ''' exceptions. The Bikinis branch reads FHip, which only the front routines assign.
    ''' </summary>
    Friend Sub PantiesBack()

        'DRAW BACK ON COPY LAYER
        'STYLE OPTION BACK GARMENT
        gActiveCAD.SetLayer(-1, 132)
        ' Layer 132 receives the back piece, and the AddSeams and SeparatePieces calls below
        ' target the same layer.
        gActiveCAD.SetColor(-1, colYBack)

        'GARMENT CALCULATIONS
        Select Case giGarmentType
            ' Same width selection as the front. Example: waist 30, ease 2, reduction 0.9 gives
            ' (30 + 2) / 4 * 0.9 = 7.2.
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Bikini", "Tankini"
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                    Case Else
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                End Select
            Case 11
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

            Case Else
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
        End Select

        BInseam = udtSetting.CrotchWidth / 2
        dHipDepth = udtSetting.HipDepth - 2

        ' Preset to the quarter back waist width and kept unless a straight waist line is drawn
        ' below.
        gdBWaistLength = BWaist

        Select Case udtStyleText.PantyStyle
            Case "Hip Huggers"
                dHipHeight = dHipDepth / 3

                ' Back X positions are counted from the center-back line. With gdBodyWidth 20 and
                ' BWaist 7.2, the side waist control point is at X = -12.8, which is 7.2 from
                ' center back.
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.25)

                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth)

                LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, BSideWaist)
            Case "Bikinis"
                dHipHeight = dHipDepth / 2

                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0

                ' This branch uses FHip rather than BHip for the hip control points. FHip is only
                ' assigned by a front routine, so the result depends on a front routine having run
                ' first.
                dpP1.X = -(gdBodyWidth - FHip)
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - FHip)
                dpP2.Y = -(dHipDepth - 0.125)

                LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, BSideWaist)

            Case Else
                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = 0

                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = udtSetting.HipDepth - 2
        End Select

        'DRAW BACK
        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        ' Center back is inset by gdCbIndent from the body-width line. It sits level with the side
        ' waist, so the back waist has no drop like the front's CfDrop.
        CbWaistPt.Y = BSideWaist.Y

        Select Case giGarmentType
            Case 11
                Select Case udtStyle.ULength
                    Case 1
                        AddLineBP(CbWaistPt, BSideWaist)
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    Case 2
                        DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, 132, colYBack)
                End Select

            Case 12
                Select Case udtStyleText.UStyle
                    Case "Maillot"
                        Select Case udtStyle.ULength
                            Case 1
                                AddLineBP(CbWaistPt, BSideWaist)
                                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

                            Case 2
                                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, 132, colYBack)
                        End Select
                    Case Else
                        AddLineBP(CbWaistPt, BSideWaist)
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End Select
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' The leg cut takes the finished side and center-back waist points, so it must follow the
        ' waist edge placement above.
        BackPanelLegCut(BSideWaist, CbWaistPt, 132, colYBack)

        ' The label sits 1 inside center back and 2 below the side waist.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = BSideWaist.Y - 2

        gsPieceName = "Panties Back"
        DrawText(dpP0, 132)


        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        'SEPARATE PIECES
        If gdBackXOffset = 0 Then
            ' The -3 default applies only when no earlier routine has set an offset. Once set, the
            ' value persists into later calls.
            gdBackXOffset = -3
        End If

        ' Same vertical offsets as the front, but shifted horizontally by gdBackXOffset so the
        ' back ends up beside the front.
        If udtStyle.LStyle > 0 Then
            Select Case udtStyleText.LStyle
                Case "Flounced", "Handkerchief", "Slash Waist"
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -6
                Case Else
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -(udtSetting.FinLength + 5 + udtSetting.RaiseWaist)
            End Select
        Else
            Select Case udtStyleText.UStyle
                Case "Tankini"
                    Select Case udtStyle.ULength
                        Case 0
                            dpP0.X = gdBackXOffset
                            dpP0.Y = -(udtSetting.FinLength + 4)
                        Case Else
                            dpP0.X = gdBackXOffset
                            dpP0.Y = -4
                    End Select
                Case Else
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -4
            End Select
        End If

        ' Moves layer 132 by the offset chosen above, after seams were added.
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a princess-seamed front split into a center panel on layer 131 and a side panel on
    ''' layer 133, separated at a dart X taken from GetFrontDartPoint. It then draws the back chosen
    ''' by the LDarts text. The whole sequence, back included, runs inside this method's error
    ''' handler.
    ''' </summary>
    Friend Sub PrincessPantiesFront()

        Dim RDart2 As Point2d = New Point2d
        ' Adj raises the center-front waist above the side waist, but only when LDarts is 2;
        ' otherwise it stays 0 and the waist edge is level.
        Dim Adj As Double = 0

        Try

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            ' Only RDart1.X from this call is used later, because both Y values and RDart2.X are
            ' reassigned after the waist points are known.
            GetFrontDartPoint(RDart1, RDart2)

            'GARMENT CALCULATIONS
            Select Case giGarmentType
                Case 12
                    Select Case udtStyleText.UStyle
                        Case "Bikini", "Tankini"
                            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                            FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                        Case Else
                            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                            FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                    End Select
                Case 11
                    FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                    FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction

                Case Else
                    FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                    FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
            End Select

            FInseam = udtSetting.CrotchWidth / 2
            dHipDepth = udtSetting.HipDepth - 2


            gdFWaistLength = FWaist

            Select Case udtStyleText.PantyStyle
                Case "Hip Huggers"
                    dHipHeight = dHipDepth / 3

                    ' Hip Huggers rise: twice the side height. HipDepth 8 gives dHipDepth 6,
                    ' dHipHeight 2 and Adj 4.
                    If udtStyle.LDarts = 2 Then
                        Adj = dHipHeight * 2
                    End If


                    dpP0.X = -FWaist
                    dpP0.Y = 0

                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.25)

                    dpP2.X = -FHip
                    dpP2.Y = -(dHipDepth)

                    LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, FSideWaist)
                Case "Bikinis"
                    dHipHeight = dHipDepth / 2

                    If udtStyle.LDarts = 2 Then
                        ' Bikinis rise: 1.5 times the side height. dHipDepth 6 gives dHipHeight 3
                        ' and Adj 4.5.
                        Adj = dHipHeight * 1.5
                    End If

                    dpP0.X = -FWaist
                    dpP0.Y = 0

                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -FHip
                    dpP2.Y = -(dHipDepth - 0.125)

                    LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, FSideWaist)

                Case Else

                    If udtStyle.LDarts = 2 Then
                        ' Default style rise: 0.6 of dHipDepth, so dHipDepth 6 gives Adj 3.6.
                        Adj = dHipDepth * 0.6

                    End If

                    FSideWaist.X = -FWaist
                    FSideWaist.Y = 0

                    FSideHip.X = -FHip
                    FSideHip.Y = udtSetting.HipDepth - 2
            End Select

            CfWaistPt.X = 0
            ' Center front is raised by Adj. With a side waist at 0 and Adj 4, it sits at Y = 4.
            CfWaistPt.Y = FSideWaist.Y + Adj

            ' The panel seam runs vertically at RDart1.X, from the raised center-front level down
            ' to the side waist level. RDart1 ends the center panel's waist and RDart2 starts the
            ' side panel's.
            RDart1.Y = CfWaistPt.Y
            RDart2.X = RDart1.X
            RDart2.Y = FSideWaist.Y

            ' The dart ends are copied to globals so that code outside this routine can use them.
            gdpEmpireFRDart.X = RDart1.X
            gdpEmpireFRDart.Y = RDart1.Y

            gdpEmpireFLDart.X = RDart2.X
            gdpEmpireFLDart.Y = RDart2.Y

            ' For garment types 11 and 12 with ULength 2, a gored casing spans both panel layers.
            ' Otherwise each panel gets its own straight waist segment on its own layer.
            Select Case giGarmentType
                Case 11, 12
                    Select Case udtStyle.ULength
                        Case 2
                            DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip, 131, colYFront, 133, colYSFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, 131)
                            gActiveCAD.SetColor(-1, colYFront)

                            'DRAW FRONT ON COPY LAYER
                            AddLineBP(CfWaistPt, RDart1)
                            ' The stored length runs from center front to the side waist, spanning
                            ' both panels, and not just the drawn center segment.
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                            gActiveCAD.SetLayer(-1, 133)
                            gActiveCAD.SetColor(-1, colYSFront)

                            AddLineBP(RDart2, FSideWaist)

                    End Select

                Case Else

                    gActiveCAD.SetLayer(-1, 131)
                    gActiveCAD.SetColor(-1, colYFront)

                    'DRAW FRONT ON COPY LAYER
                    AddLineBP(CfWaistPt, RDart1)
                    ' Same measure as the branch above: center front to side waist, across both
                    ' panels.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                    gActiveCAD.SetLayer(-1, 133)
                    gActiveCAD.SetColor(-1, colYSFront)

                    AddLineBP(RDart2, FSideWaist)

            End Select

            ' Restores layer 131 after drawing on 133, so the front label and the leg cut go to
            ' the center panel layer.
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 0.5

            gsPieceName = "Panties Front"
            DrawStyleText(dpP0, 131)

            ' The side panel label sits 1 inside the side waist and half a unit below it, on layer
            ' 133.
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FSideWaist.Y - 0.5

            gsPieceName = "Panties Side Front"
            DrawText(dpP0, 133)

            ' The leg cut is drawn once the waist points, including the raised center front, are
            ' final.
            FrontPanelPrincessLegCut(FSideWaist, CfWaistPt, 131, colYFront)

            If udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
                AddSeams(133, colYSFront, True)
            End If

            'SEPARATE PIECES
            If gdBackXOffset = 0 Then
                ' Setting -4 here means that when PrincessPantiesBack or PantiesBack runs next,
                ' its own default (-7 or -3) does not apply, because the offset is no longer zero.
                gdBackXOffset = -4
            End If

            ' Lower styles other than the three fixed ones drop by FinLength + 10 + RaiseWaist,
            ' e.g. 10 + 10 + 1 gives -21. Without a lower style the drop is 6.
            If udtStyle.LStyle > 0 Then
                Select Case udtStyleText.LStyle
                    Case "Flounced", "Handkerchief", "Slash Waist"
                        dpP0.X = 0
                        dpP0.Y = -6
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -(udtSetting.FinLength + 10 + udtSetting.RaiseWaist)
                End Select
            Else
                dpP0.X = 0
                dpP0.Y = -6
            End If

            SeparatePieces(131, dpP0)

            ' Only X changes, so the side panel gets the same vertical drop as the center panel
            ' but ends up 3 further left.
            dpP0.X = -3
            SeparatePieces(133, dpP0)

            ' Any LDarts text other than Princess or Shirred draws no back piece.
            Select Case udtStyleText.LDarts
                Case "Princess"
                    PrincessPantiesBack()

                Case "Shirred"
                    PantiesBack()
            End Select

        Catch ex As Exception

            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a princess-seamed back split at LDart1.X into a center-back panel on layer 132 and a
    ''' side-back panel on layer 134. It shares the width rules and the FHip dependence of
    ''' PantiesBack and has no error handler of its own.
    ''' </summary>
    Friend Sub PrincessPantiesBack()

        'DRAW BACK ON COPY LAYER
        'STYLE OPTION BACK GARMENT
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' Only LDart1.X is kept from this call, because its Y is replaced by the side waist level
        ' further down.
        GetBackDartPoint(LDart1, LDart1)
        'GARMENT CALCULATIONS
        Select Case giGarmentType
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Bikini", "Tankini"
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                    Case Else
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                End Select
            Case 11
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

            Case Else
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
        End Select

        BInseam = udtSetting.CrotchWidth / 2
        dHipDepth = udtSetting.HipDepth - 2

        ' Preset to the quarter back waist width; the line branches below replace it with the
        ' center-back-to-side distance.
        gdBWaistLength = BWaist

        Select Case udtStyleText.PantyStyle
            Case "Hip Huggers"
                dHipHeight = dHipDepth / 3

                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.25)

                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth)

                LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, BSideWaist)
            Case "Bikinis"
                dHipHeight = dHipDepth / 2

                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0

                ' As in PantiesBack, the Bikinis control points use FHip set by a front routine.
                dpP1.X = -(gdBodyWidth - FHip)
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - FHip)
                dpP2.Y = -(dHipDepth - 0.125)

                LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, BSideWaist)

            Case Else
                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = 0

                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = udtSetting.HipDepth - 2
        End Select

        'DRAW BACK
        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        ' The center-back waist is level with the side waist, inset by gdCbIndent from the
        ' body-width line.
        CbWaistPt.Y = BSideWaist.Y

        ' The back uses one seam point at the waist, so both empire back dart globals receive the
        ' same coordinates.
        LDart1.Y = BSideWaist.Y
        gdpEmpireBRDart.X = LDart1.X
        gdpEmpireBRDart.Y = LDart1.Y

        gdpEmpireBLDart.X = LDart1.X
        gdpEmpireBLDart.Y = LDart1.Y

        ' A gored casing covers both back layers for garment types 11 and 12 with ULength 2.
        ' Otherwise the center-back segment goes on layer 132 and the side-back segment on 134.
        Select Case giGarmentType
            Case 11, 12
                Select Case udtStyle.ULength
                    Case 2
                        DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip, 132, colYBack, 134, colYSBack)

                    Case Else
                        gActiveCAD.SetLayer(-1, 132)
                        gActiveCAD.SetColor(-1, colYBack)

                        AddLineBP(CbWaistPt, LDart1)
                        ' The length measures from center back to the side waist, across both
                        ' panels.
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

                        gActiveCAD.SetLayer(-1, 134)
                        gActiveCAD.SetColor(-1, colYSBack)

                        AddLineBP(LDart1, BSideWaist)
                End Select
            Case Else
                gActiveCAD.SetLayer(-1, 132)
                gActiveCAD.SetColor(-1, colYBack)

                AddLineBP(CbWaistPt, LDart1)
                ' The length measures from center back to the side waist, across both panels.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

                gActiveCAD.SetLayer(-1, 134)
                gActiveCAD.SetColor(-1, colYSBack)

                AddLineBP(LDart1, BSideWaist)
        End Select

        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = BSideWaist.Y - 2

        gsPieceName = "Panties Back"
        DrawText(dpP0, 132)

        ' The side-back label sits 1 right of the seam point and 2 below the waist.
        dpP0.X = LDart1.X + 1
        dpP0.Y = BSideWaist.Y - 2

        gsPieceName = "Panties Side Back"
        DrawText(dpP0, 134)

        ' The leg cut follows the waist edge, using the finished side and center-back points.
        BackPanelPrincessLegCut(BSideWaist, CbWaistPt, 132, colYBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
            AddSeams(134, colYSBack, True)
        End If

        'SEPARATE PIECES
        If gdSideBackXOffset = 0 Then
            ' The side-back panel defaults to a -5 shift when no offset was set earlier.
            gdSideBackXOffset = -5
        End If

        If gdBackXOffset = 0 Then
            ' The -7 default takes effect only if PrincessPantiesFront was not the caller, because
            ' that routine sets the offset to -4 first.
            gdBackXOffset = -7
        End If

        If udtStyle.LStyle > 0 Then
            Select Case udtStyleText.LStyle
                Case "Flounced", "Handkerchief", "Slash Waist"
                    dpP0.X = gdSideBackXOffset
                    dpP0.Y = -6
                Case Else
                    dpP0.X = gdSideBackXOffset
                    dpP0.Y = -(udtSetting.FinLength + 10 + udtSetting.RaiseWaist)
            End Select
        Else
            dpP0.X = gdSideBackXOffset
            dpP0.Y = -6
        End If

        ' The side back is moved first. Then center back is moved 6 further left using the same Y,
        ' so a side-back X of -5 puts center back at -11.
        SeparatePieces(134, dpP0)

        dpP0.X = dpP0.X - 6
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Draws bloomer pieces: a front on layer 108, a back on layer 112 and a crotch panel on layer
    ''' 132. Both body pieces swing their lower side outward by an angle, and the crotch panel adds
    ''' to both stored leg lengths.
    ''' </summary>
    Friend Sub Bloomers()

        ' RAnlg receives the swung lower side point, where the side seam ends and the leg arc
        ' begins.
        Dim RAnlg As Point2d = New Point2d

        Try

            'GET INFORMATION FROM INPUT SHEET
            FHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            ' No ease is added here. A hip of 38 with reduction 0.9 gives 38 / 4 * 0.9 = 8.55 for
            ' both front and back.
            BHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            Crotch = (gdCrotchDepth + 1.5) * udtSetting.FourWayStretchReduction
            ' The stretch reduction scales the whole sum. With a crotch depth of 10 and a
            ' reduction of 0.9 this gives (10 + 2.75) * 0.9 = 11.475. Crotch likewise
            ' scales the whole sum: (10 + 1.5) * 0.9 = 10.35.
            BCrotch = (gdCrotchDepth + 2.75) * udtSetting.FourWayStretchReduction

            '**********BEGIN DRAWING PATTERN PIECES***********

            FSideWaist.X = -FHip
            ' The straight side waist starts at the quarter hip width on Y=0 and is replaced by
            ' its swung position below.
            FSideWaist.Y = 0

            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            ' The angle comes from a vertical line of length Crotch - 2.5 (10.35 gives 7.85)
            ' together with the value 2. The front applies it negated and the back applies it
            ' positive, so the two pieces swing by equal amounts in mirrored directions.
            dpP1.Y = -(Crotch - 2.5)

            dAngle = INCHtoRAD(dpP0, dpP1, 2)

            'DRAW FRONT
            gActiveCAD.SetLayer(-1, 108)
            ' The front bloomer piece is drawn on layer 108 with its own colour, separate from the
            ' panty copy layers.
            gActiveCAD.SetColor(-1, colLFront)

            dpP0.X = 0
            ' The fold line overshoots the waist and the crotch seam end by SeamAll, so it still
            ' reaches the outline once seam allowances are added.
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch - 2.5) - udtSetting.SeamAll

            DrawCF(dpP0, dpP1)

            ' Last is read right after DrawCF, so glEHandle0 refers to the fold line just drawn
            ' when SetMirrorLineXData tags it. Drawing anything between the two would change which
            ' entity gets tagged.
            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = -4
            DrawFoldlineText(dpP0)

            dpP0.X = 0
            dpP0.Y = 0

            ' P0 and P1 split the waist at about one third and two thirds from center front. A
            ' width of 8.55 puts them 2.85 and about 5.73 in.
            LegLength = LINELENGTH(FSideWaist, dpP0)
            Locate(dpP0, FSideWaist, LegLength / 3, P0)
            Locate(dpP0, FSideWaist, LegLength * 0.67, P1)

            LegLength = LINELENGTH(FSideWaist, P0)

            ' The last argument of LinePt takes the computed point. dpP1 from this call feeds the
            ' next call, which replaces FSideWaist before the waist arc below uses it.
            LinePt(P0, FSideWaist, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(FSideWaist, P1)

            LinePt(P1, dpP1, LegLength, -dAngle, FSideWaist)

            ' The waist becomes an arc from center front through P0 to the swung side waist.
            AddArcBP(dpP0, P0, FSideWaist)

            dpP0.X = -FHip
            ' The hip point sits 0.75 below HipDepth at the full hip width before it is swung. Its
            ' swung position ends up in RAnlg.
            dpP0.Y = -(udtSetting.HipDepth + 0.75)

            LegLength = LINELENGTH(dpP0, P0)
            LinePt(P0, dpP0, udtSetting.HipDepth + 0.75, -dAngle, dpP0)

            LegLength = LINELENGTH(dpP0, P1)
            LinePt(P1, dpP0, udtSetting.HipDepth + 0.75, -dAngle, RAnlg)

            ' The side seam runs straight from the swung waist to the swung hip point.
            AddLineBP(FSideWaist, RAnlg)

            ' The front crotch curve leaves center front level with the crotch seam end and
            ' reaches CrotchWidth + 0.5 in, 0.25 higher. With Crotch 10.35 it runs from Y -7.85 to
            ' -7.6.
            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP1.X = RAnlg.X + 0.25
            dpP1.Y = RAnlg.Y - 0.05
            dpP2.X = -(udtSetting.CrotchWidth + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            ' The leg arc meets the crotch curve at the same end point. Its length starts
            ' gdFLegLength, and the crotch panel arc is added to it further down.
            AddArcBP(RAnlg, dpP1, dpP2)

            gdFLegLength = LENGTHOFARC(RAnlg, dpP1, dpP2)

            'DRAW BACK
            gActiveCAD.SetLayer(-1, 112)
            ' The back bloomer piece goes on layer 112.
            gActiveCAD.SetColor(-1, colLBack)

            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = 0

            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = -gdBodyWidth
            ' The back fold line stops 4 above BCrotch, compared with 2.5 above Crotch on the
            ' front. An 11.475 back depth gives 7.475, against the front's 7.85.
            dpP1.Y = -(BCrotch - 4) - udtSetting.SeamAll
            DrawCB(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -(gdBodyWidth - 0.25)
            dpP0.Y = -4

            DrawFoldlineText(dpP0)

            dpP0.X = -gdBodyWidth
            dpP0.Y = 0

            LegLength = LINELENGTH(BSideWaist, dpP0)
            Locate(dpP0, BSideWaist, LegLength / 3, P0)
            Locate(dpP0, BSideWaist, LegLength * 0.67, P1)

            LegLength = LINELENGTH(BSideWaist, P0)
            ' A positive dAngle mirrors the front's swing, because the back is drawn facing the
            ' opposite way from its center line.
            LinePt(P0, BSideWaist, LegLength, dAngle, dpP1)

            LegLength = LINELENGTH(BSideWaist, P1)
            LinePt(P1, dpP1, LegLength, dAngle, BSideWaist)

            AddArcBP(dpP0, P0, BSideWaist)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = -(udtSetting.HipDepth + 0.75)

            LegLength = LINELENGTH(dpP0, P0)
            LinePt(P0, dpP0, udtSetting.HipDepth + 0.75, dAngle, dpP0)

            LegLength = LINELENGTH(dpP0, P1)
            LinePt(P1, dpP0, udtSetting.HipDepth + 0.75, dAngle, RAnlg)

            AddLineBP(BSideWaist, RAnlg)

            dpP0.X = -gdBodyWidth
            dpP0.Y = -(BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 0.25)
            dpP1.Y = -(BCrotch - 4)
            ' The back crotch curve reaches CrotchWidth + 2.5 from center back and rises 0.375,
            ' which makes it wider than the front curve.
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth + 2.5))
            dpP2.Y = -(BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP1.X = RAnlg.X - 0.25
            dpP1.Y = RAnlg.Y - 0.05
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth + 2.5))
            dpP2.Y = -(BCrotch - 3.625)
            AddArcBP(RAnlg, dpP1, dpP2)

            ' Starts the back leg length with the back leg arc; the panel's lower arc is added
            ' below.
            gdBLegLength = LENGTHOFARC(RAnlg, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, 132)
            gActiveCAD.SetColor(-1, colYBack)

            'ADD CROTCH PANEL
            dpP0.X = 0
            ' The crotch panel runs from the front crotch seam level down to 4 below Crotch, with
            ' its fold line extended by SeamAll at both ends.
            dpP0.Y = -(Crotch - 2.5) + udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch + 4) - udtSetting.SeamAll

            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = -(Crotch + 3)
            DrawFoldlineText(dpP0)

            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            ' The panel's top edge repeats the front crotch curve exactly so the two pieces join.
            ' Its side then curves down to the panel corner at (-CrotchWidth, -Crotch).
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -udtSetting.CrotchWidth
            dpP0.Y = -Crotch
            dpP1.X = -udtSetting.CrotchWidth
            dpP1.Y = -Crotch + 0.25
            dpP2.X = -(udtSetting.CrotchWidth + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            ' The front leg length becomes the front piece's leg arc plus the panel's upper side
            ' arc.
            gdFLegLength = gdFLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = 0
            dpP0.Y = -(Crotch + 4)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth + 2.5)
            dpP2.Y = -(Crotch + 3.625)
            ' The panel's lower edge copies the shape of the back crotch curve: 2.5 beyond the
            ' crotch width, rising 0.375 from the bottom.
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -udtSetting.CrotchWidth
            dpP0.Y = -Crotch
            dpP1.X = -(udtSetting.CrotchWidth + 0.125)
            dpP1.Y = -(Crotch + 0.25)
            dpP2.X = -(udtSetting.CrotchWidth + 2.5)
            dpP2.Y = -(Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            ' The back leg length becomes the back piece's leg arc plus the panel's lower side
            ' arc.
            gdBLegLength = gdBLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            'ADD TITLES
            dpP0.X = -6
            ' The labels for front, back and panel are placed on their own layers 108, 112 and
            ' 132.
            dpP0.Y = -2
            gsPieceName = "Panties Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = -2
            gsPieceName = "Panties Back"
            DrawText(dpP0, 112)

            dpP0.X = -1.5
            dpP0.Y = -(Crotch + 1)
            gsPieceName = "Panties Crotch Panel"
            DrawText(dpP0, 132)

            ' Seam allowances go on all three bloomer layers.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
                AddSeams(112, colLBack, True)
                AddSeams(132, colYBack, True)
            End If

            'SEPARATE PIECES
            dpP0.X = -8
            ' The back shifts 8 left, and the crotch panel drops 2, clear of the front.
            dpP0.Y = 0
            SeparatePieces(112, dpP0)

            dpP0.X = 0
            dpP0.Y = -2
            SeparatePieces(132, dpP0)

        Catch ex As Exception

            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws waist-height panties with the same three pieces and layers as Bloomers, but with a
    ''' straight waist, a vertical side of HipDepth and no swing angle. The crotch curves use half
    ''' of CrotchWidth.
    ''' </summary>
    Friend Sub WaistHeightPanties()

        Try

            'GET INFORMATION FROM INPUT SHEET
            FHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            ' Front and back share the same quarter hip width here.
            BHip = FHip
            Crotch = (gdCrotchDepth + 1.5) * udtSetting.FourWayStretchReduction
            BCrotch = (gdCrotchDepth + 2.75) * udtSetting.FourWayStretchReduction

            '**********BEGIN DRAWING PATTERN PIECES***********

            'DRAW FRONT
            FSideWaist.X = -FHip
            ' Side waist sits at the quarter hip width on Y=0.
            FSideWaist.Y = 0

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            dpP0.X = 0
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch - 2.5) - udtSetting.SeamAll

            ' Fold line extended by SeamAll above the waist and below the crotch seam end.
            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = -4

            DrawFoldlineText(dpP0)

            dpP0.X = 0
            dpP0.Y = 0

            ' Straight waist from center front to side, so the stored front waist length equals
            ' FHip.
            AddLineBP(dpP0, FSideWaist)

            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            ' The side drops vertically by HipDepth from the waist.
            AddLineBP(FSideWaist, dpP0)

            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch - 2.5)
            ' Half the crotch width plus 0.5: a CrotchWidth of 2.5 puts the curve end 1.75 from
            ' center front.
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - udtSetting.HipDepth
            dpP1.X = FSideWaist.X + 0.15
            dpP1.Y = FSideWaist.Y - udtSetting.HipDepth
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            ' The leg arc runs from the bottom of the side line, leaving 0.15 toward center front,
            ' to the crotch curve end.
            AddArcBP(dpP0, dpP1, dpP2)

            gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            'DRAW BACK
            gActiveCAD.SetLayer(-1, 112)
            ' The back piece goes on layer 112, measured from center back at -gdBodyWidth.
            gActiveCAD.SetColor(-1, colLBack)

            BSideWaist.X = -(gdBodyWidth - BHip)
            BSideWaist.Y = 0
            dpP0.X = -gdBodyWidth
            dpP0.Y = udtSetting.SeamAll
            dpP1.X = -gdBodyWidth
            dpP1.Y = -(BCrotch - 4) - udtSetting.SeamAll
            DrawCB(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -(gdBodyWidth - 0.25)
            dpP0.Y = -4

            DrawFoldlineText(dpP0)

            dpP0.X = -gdBodyWidth
            dpP0.Y = 0

            AddLineBP(dpP0, BSideWaist)

            ' Straight back waist, so the stored length equals BHip.
            gdBWaistLength = LINELENGTH(dpP0, BSideWaist)

            dpP0.X = BSideWaist.X
            dpP0.Y = BSideWaist.Y - udtSetting.HipDepth
            AddLineBP(BSideWaist, dpP0)

            dpP0.X = -gdBodyWidth
            dpP0.Y = -(BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 0.25)
            dpP1.Y = -(BCrotch - 4)
            ' The back crotch curve reaches CrotchWidth/2 + 2.5 from center back, e.g. 1.25 + 2.5
            ' = 3.75.
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 2.5))
            dpP2.Y = -(BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = BSideWaist.X
            dpP0.Y = BSideWaist.Y - udtSetting.HipDepth
            ' The back leg arc leaves the side bottom 0.25 toward center back, mirroring the
            ' front's inward lead.
            dpP1.X = BSideWaist.X - 0.25
            dpP1.Y = BSideWaist.Y - udtSetting.HipDepth
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 2.5))
            dpP2.Y = -(BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            gdBLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            gActiveCAD.SetLayer(-1, 132)
            ' The crotch panel is drawn on layer 132 with the back copy colour.
            gActiveCAD.SetColor(-1, colYBack)

            'ADD CROTCH PANEL
            dpP0.X = 0
            ' The panel fold spans from the front crotch seam level to 4 below Crotch, plus
            ' SeamAll each way.
            dpP0.Y = -(Crotch - 2.5) + udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = -(Crotch + 4) - udtSetting.SeamAll

            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = -(Crotch + 3)
            DrawFoldlineText(dpP0)

            dpP0.X = 0
            dpP0.Y = -(Crotch - 2.5)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(udtSetting.CrotchWidth / 2)
            dpP0.Y = -Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2)
            dpP1.Y = -Crotch + 0.25
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 0.5)
            dpP2.Y = -(Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            ' The front leg length adds the panel's upper side arc to the front leg arc.
            gdFLegLength = gdFLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = 0
            dpP0.Y = -(Crotch + 4)
            dpP1.X = -0.25
            dpP1.Y = -(Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 2.5)
            dpP2.Y = -(Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(udtSetting.CrotchWidth / 2)
            dpP0.Y = -Crotch
            dpP1.X = -(udtSetting.CrotchWidth / 2 + 0.125)
            dpP1.Y = -(Crotch + 0.25)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 2.5)
            dpP2.Y = -(Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            ' The back leg length adds the panel's lower side arc to the back leg arc.
            gdBLegLength = gdBLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            'ADD TITLES
            dpP0.X = -6
            ' Label positions match Bloomers: front and back 2 below the waist, panel 1 below
            ' Crotch.
            dpP0.Y = -2
            gsPieceName = "Panties Front"
            DrawStyleText(dpP0, 108)
            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = -2
            gsPieceName = "Panties Back"
            DrawText(dpP0, 112)

            dpP0.X = -1.5
            dpP0.Y = -(Crotch + 1)
            gsPieceName = "Panties Crotch Panel"
            DrawText(dpP0, 132)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
                AddSeams(112, colLBack, True)
                AddSeams(132, colYBack, True)
            End If

            'SEPARATE PIECES
            dpP0.X = -FHip
            ' The back shifts left by the hip width instead of a fixed amount.
            dpP0.Y = 0
            SeparatePieces(112, dpP0)

            dpP0.X = 0
            dpP0.Y = -2
            SeparatePieces(132, dpP0)

        Catch ex As Exception

            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a thong front on layer 131 and a thong back on layer 132 in one routine. Both follow a
    ''' side curve whose depth comes from the crotch length, not from the hip depth setting. The
    ''' waist edges are arcs, and a final step places both pieces by upper style.
    ''' </summary>
    Friend Sub ThongFront()

        Try

            'DRAW FRONT ON COPY LAYER
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            ' No ease is used. The back waist uses the waist measure, while the back hip control
            ' points further down use FHip.
            FHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            FWaist = udtMeas.WaistCir / 4 * udtSetting.PantyStretchReduction
            BWaist = udtMeas.WaistCir / 4 * udtSetting.PantyStretchReduction

            ' Half the crotch length less 1.25, then stretch-reduced: 26 gives (13 - 1.25) * 0.9 =
            ' 10.575.
            Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.FourWayStretchReduction

            ' The side depth is tied to the crotch, e.g. 10.575 / 2 - 1 = 4.2875. The inseam is a
            ' fixed 3/8.
            dHipDepth = Crotch / 2 - 1
            FInseam = 3 / 8
            CFront = udtMeas.Cf

            ' The side-at-hip point is placed 2.5 along the side curve from the waist width.
            dHipHeight = 2.5

            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - (0.125))

            ' SideAtHip becomes the top corner of the side edge; the front piece has nothing above
            ' it.
            LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, SideAtHip)

            ' LegLength is the remaining curve from SideAtHip to its end. P0 sits at half of it
            ' and P1 a quarter unit short of P0, so P1 is the through point of a short side arc
            ' ending at P0.
            LegLength = LENGTHOFARC(SideAtHip, dpP1, dpP2)

            LocatePtArc(SideAtHip, dpP1, dpP2, LegLength / 2, P0)
            LocatePtArc(SideAtHip, dpP1, dpP2, LegLength / 2 - 0.25, P1)
            AddArcBP(SideAtHip, P1, P0)

            ' The leg arc goes from P0 to the inseam corner at (-3/8, -Crotch), passing 0.25
            ' inward and 0.1 below P0.
            dpP1.X = P0.X + 0.25
            dpP1.Y = P0.Y - 0.1

            dpP2.X = 0 - FInseam
            dpP2.Y = 0 - Crotch

            AddArcBP(P0, dpP1, dpP2)

            gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)

            ' The center-front fold spans from the crotch level to half a unit below the
            ' side-at-hip level, extended by SeamAll at both ends.
            dpP0.X = 0
            dpP0.Y = -Crotch - udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = SideAtHip.Y - 0.5 + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = 0
            dpP0.Y = -Crotch
            dpP1.X = -FInseam
            dpP1.Y = -Crotch
            AddLineBP(dpP0, dpP1)

            ' The top edge arcs from center front, 0.5 below the side-at-hip level, up to
            ' SideAtHip, so the front dips at its center.
            dpP0.X = 0
            dpP0.Y = SideAtHip.Y - 0.5
            dpP1.X = -0.25
            dpP1.Y = SideAtHip.Y - 0.5

            AddArcBP(dpP0, dpP1, SideAtHip)

            ' The front waist length is measured along that top arc.
            gdFWaistLength = LENGTHOFARC(dpP0, dpP1, SideAtHip)

            ' DrawDOGS receives a horizontal span 1 below the side-at-hip level, inset 1 from
            ' center front and 1 from the waist width.
            dpP0.X = -1
            dpP0.Y = SideAtHip.Y - 1
            dpP1.X = -FWaist + 1
            dpP1.Y = SideAtHip.Y - 1
            DrawDOGS(dpP0, dpP1)

            dpP0.X = -4
            dpP0.Y = SideAtHip.Y - 3
            gsPieceName = "Thong Front"
            DrawStyleText(dpP0, 131)

            dpP0.X = -0.125
            dpP0.Y = (SideAtHip.Y) - 5
            DrawFoldlineText(dpP0)

            'DRAW BACK ON COPY LAYER
            gActiveCAD.SetLayer(-1, 132)
            ' The thong back is drawn on layer 132 with the back colour.
            gActiveCAD.SetColor(-1, colYBack)

            ' The back repeats the front side curve, measured from center back, with the back
            ' waist and FHip widths.
            dpP0.X = -(gdBodyWidth - BWaist)
            dpP0.Y = 0

            dpP1.X = -(gdBodyWidth - FHip)
            dpP1.Y = -(dHipDepth - 0.5)

            dpP2.X = -(gdBodyWidth - FHip)
            dpP2.Y = -(dHipDepth - (0.125))

            LocatePtArc(dpP0, dpP1, dpP2, dHipHeight, SideAtHip)

            LegLength = LENGTHOFARC(SideAtHip, dpP1, dpP2)

            LocatePtArc(SideAtHip, dpP1, dpP2, LegLength / 2, P0)
            LocatePtArc(SideAtHip, dpP1, dpP2, LegLength / 2 - 0.25, P1)
            AddArcBP(SideAtHip, P1, P0)

            dpP0.X = -(gdBodyWidth - FInseam)
            dpP0.Y = 0 - Crotch
            LocateMid(dpP0, P0, P1)

            ' The back inseam line rises from the crotch corner, FInseam from center back, moving
            ' 0.75 further in and 2 above P1. LegLength holds its length for the total below.
            dpP0.X = -(gdBodyWidth - FInseam)
            dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - FInseam - 0.75)
            dpP1.Y = P1.Y + 2

            AddLineBP(dpP0, dpP1)
            LegLength = LINELENGTH(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - FInseam - 0.75)
            dpP0.Y = P1.Y + 2
            dpP1.X = P0.X - 0.25
            dpP1.Y = P0.Y + 0.05

            ' The arc from the inseam line's top to P0 bends through a point 0.25 past P0 and 0.05
            ' above it.
            AddArcBP(dpP0, dpP1, P0)

            ' The back leg length is the arc plus the straight inseam segment.
            gdBLegLength = LENGTHOFARC(dpP0, dpP1, P0) + LegLength

            ' The back crotch edge spans from center back to FInseam at the crotch level.
            dpP0.X = -gdBodyWidth
            dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - FInseam)
            dpP1.Y = -Crotch
            AddLineBP(dpP0, dpP1)

            ' The center-back fold matches the front fold's span, extended by SeamAll at both
            ' ends.
            dpP0.X = -gdBodyWidth
            dpP0.Y = SideAtHip.Y - 0.5 + udtSetting.SeamAll
            dpP1.X = -gdBodyWidth
            dpP1.Y = -Crotch - udtSetting.SeamAll
            DrawCB(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            ' The back top edge arcs from center back, 0.5 below the side-at-hip level, up to
            ' SideAtHip, and its length becomes gdBWaistLength.
            dpP0.X = -gdBodyWidth
            dpP0.Y = SideAtHip.Y - 0.5
            dpP1.X = -(gdBodyWidth - 0.25)
            dpP1.Y = SideAtHip.Y - 0.5

            AddArcBP(dpP0, dpP1, SideAtHip)

            gdBWaistLength = LENGTHOFARC(dpP0, dpP1, SideAtHip)

            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = SideAtHip.Y - 1

            dpP1.X = SideAtHip.X - 1
            dpP1.Y = SideAtHip.Y - 1

            DrawDOGS(dpP0, dpP1)

            ' The back label starts at the same point as the DrawDOGS span, 1 inside center back.
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = SideAtHip.Y - 1

            gsPieceName = "Thong Back"
            DrawText(dpP0, 132)


            If udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
                AddSeams(132, colYBack, True)
            End If

            ' Tankini always drops the front by FinLength + 4. Maillot and Bikini do so only with
            ' a lower style, and everything else drops 4.
            Select Case udtStyleText.UStyle
                Case "Maillot"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = 0
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.X = 0
                        dpP0.Y = -4
                    End If

                Case "Tankini"
                    dpP0.X = 0
                    dpP0.Y = -(udtSetting.FinLength + 4)
                Case "Bikini"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = 0
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.X = 0
                        dpP0.Y = -4
                    End If

                Case Else
                    dpP0.X = 0
                    dpP0.Y = -4
            End Select

            SeparatePieces(131, dpP0)

            ' The back gets a -4 default shift only when no offset has been set yet.
            If gdBackXOffset = 0 Then
                gdBackXOffset = -4
            End If

            ' Same vertical drops as the front, shifted left by gdBackXOffset.
            Select Case udtStyleText.UStyle
                Case "Maillot"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -4
                    End If
                Case "Tankini"
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -(udtSetting.FinLength + 4)
                Case "Bikini"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(udtSetting.FinLength + 4)
                    Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -4
                    End If

                Case Else
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -4
            End Select

            SeparatePieces(132, dpP0)

        Catch ex As Exception

            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a string-bikini front on layer 131 and back on layer 132, placed relative to the
    ''' center-front and center-back lengths gdCfl and gdCbl. The front piece extends below the
    ''' crotch point, and that lower edge starts the back leg length.
    ''' </summary>
    Friend Sub StringBikiniPanties()

        'THIS FRONT IS DRAWN BY IT'S INSEAM 
        'SEAMS MUST BE ADDED LATER IN ORDER TO NOT CHANGE THE LEG LENGTHS

        Try

            ' The hip width is reduced to 0.67 of a quarter before stretch. Hip 38 with reduction
            ' 0.9 gives 9.5 * 0.67 * 0.9 = 5.7285.
            FHip = udtMeas.HipCir / 4 * 0.67 * udtSetting.PantyStretchReduction
            CFront = gdCfl
            CBack = gdCbl
            ' The crotch depths are shortened before stretch. With gdCrotchDepth 10 and 0.9, the
            ' front gives 7.625 * 0.9 = 6.8625 and the back 8.875 * 0.9 = 7.9875.
            Crotch = (gdCrotchDepth - 2.375) * udtSetting.FourWayStretchReduction
            BCrotch = (gdCrotchDepth - 1.125) * udtSetting.FourWayStretchReduction

            ' The facing is seven hip widths long and 1 wide, e.g. 5.7285 * 7 = 40.0995.
            gdFacingLength = FHip * 7

            gdFacingWidth = 1


            'DRAW FRONT ON COPY LAYER
            gActiveCAD.SetLayer(-1, 131)
            ' The front is drawn on layer 131.
            gActiveCAD.SetColor(-1, colYFront)

            dpP0.X = 0
            ' The fold runs from 3/4 below CFront down to Crotch + 4 below CFront, plus SeamAll.
            ' CFront 12 and Crotch 6.8625 give 11.25 to 1.1375.
            dpP0.Y = CFront - 3 / 4 + udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = CFront - (Crotch + 4) - udtSetting.SeamAll

            DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = CFront - 3 / 4 - 4
            DrawFoldlineText(dpP0)

            ' The front waist is a straight line of width FHip at 3/4 below CFront.
            dpP0.X = 0
            dpP0.Y = CFront - 3 / 4
            dpP1.X = -FHip
            dpP1.Y = CFront - 3 / 4

            AddLineBP(dpP0, dpP1)

            gdFWaistLength = LINELENGTH(dpP0, dpP1)

            ' The leg arc runs from the side waist down to a point CrotchWidth/2 from center
            ' front, Crotch - 2.25 below CFront.
            dpP0.X = -FHip
            dpP0.Y = CFront - 3 / 4

            dpP1.X = -(udtSetting.CrotchWidth / 2 + 0.125)
            dpP1.Y = CFront - (Crotch - 2.5)
            dpP2.X = -(udtSetting.CrotchWidth / 2)
            dpP2.Y = CFront - (Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' A second arc climbs from the crotch corner, 1/8 inside CrotchWidth/2, to the same
            ' end point. Its length is added to the front leg length.
            dpP0.X = -(udtSetting.CrotchWidth / 2 - 0.125)
            dpP0.Y = CFront - (Crotch)
            dpP1.X = -(udtSetting.CrotchWidth / 2 - 0.125)
            dpP1.Y = CFront - (Crotch - 0.25)
            dpP2.X = -(udtSetting.CrotchWidth / 2)
            dpP2.Y = CFront - (Crotch - 2.25)
            AddArcBP(dpP0, dpP1, dpP2)

            gdFLegLength = gdFLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            ' The front extends below the crotch corner. This arc starts gdBLegLength fresh, so
            ' any earlier value is discarded.
            dpP0.X = -(udtSetting.CrotchWidth / 2 - 0.125)
            dpP0.Y = CFront - (Crotch)
            dpP1.X = -(udtSetting.CrotchWidth / 2 - 0.125)
            dpP1.Y = CFront - (Crotch + 1 / 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1.5)
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            gdBLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' The bottom of the front extension curves from center front at Crotch + 4 to the same
            ' end point as the arc above.
            dpP0.X = 0
            dpP0.Y = CFront - (Crotch + 4)
            dpP1.X = -1 / 4
            dpP1.Y = CFront - (Crotch + 4)
            dpP2.X = -(udtSetting.CrotchWidth / 2 + 1.5)
            dpP2.Y = CFront - (Crotch + 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            'DRAW BACK ON COPY LAYER
            gActiveCAD.SetLayer(-1, 132)
            ' The back is drawn on layer 132.
            gActiveCAD.SetColor(-1, colYBack)

            ' The center-back fold runs from 3/4 above CFront down to 4 above BCrotch, measured
            ' from CBack, extended by SeamAll.
            dpP0.X = -(gdBodyWidth)
            dpP0.Y = CFront + 3 / 4 + udtSetting.SeamAll
            dpP1.X = -(gdBodyWidth)
            dpP1.Y = CBack - (BCrotch - 4) - udtSetting.SeamAll

            DrawCB(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetMirrorLineXData(glEHandle0)

            dpP0.X = -(gdBodyWidth - 1 / 4)
            dpP0.Y = CBack - 2

            DrawFoldlineText(dpP0)

            ' The back waist is a straight line of width FHip at 3/4 above CFront.
            dpP0.X = -gdBodyWidth
            dpP0.Y = CFront + 3 / 4
            dpP1.X = -(gdBodyWidth - FHip)
            dpP1.Y = CFront + 3 / 4

            AddLineBP(dpP0, dpP1)

            gdBWaistLength = LINELENGTH(dpP0, dpP1)

            ' The back crotch curve reaches CrotchWidth/2 + 1.5 from center back and rises 0.375.
            dpP0.X = -gdBodyWidth
            dpP0.Y = CBack - (BCrotch - 4)
            dpP1.X = -(gdBodyWidth - 1 / 4)
            dpP1.Y = CBack - (BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 1.5))
            dpP2.Y = CBack - (BCrotch - 3.625)
            AddArcBP(dpP0, dpP1, dpP2)

            ' The back leg arc runs from the side waist to the crotch curve end and adds to the
            ' back leg length that the front extension started.
            dpP0.X = -(gdBodyWidth - FHip)
            dpP0.Y = CFront + 3 / 4

            dpP1.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 1.625))
            dpP1.Y = CBack - (BCrotch - 4)
            dpP2.X = -(gdBodyWidth - (udtSetting.CrotchWidth / 2 + 1.5))
            dpP2.Y = CBack - (BCrotch - 3.625)

            AddArcBP(dpP0, dpP1, dpP2)

            gdBLegLength = gdBLegLength + LENGTHOFARC(dpP0, dpP1, dpP2)

            ' Labels sit 1.5 below CFront on the front and at CFront on the back.
            dpP0.X = -2
            dpP0.Y = CFront - 1.5
            gsPieceName = "Panties Front"
            DrawText(dpP0, 131)
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = CFront

            gsPieceName = "Panties Back"
            DrawText(dpP0, 132)

            If udtSetting.SeamAll > 0 Then
                AddSeams(131, colYFront, True)
                AddSeams(132, colYBack, True)
            End If

            ' Every vertical shift includes CFront, e.g. CFront 12 gives -12 by default. Tankini,
            ' and Bikini with a lower style, drop a further FinLength + 6.
            Select Case udtStyleText.UStyle
                Case "Maillot"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = 0
                        dpP0.Y = -(CFront + udtSetting.FinLength + 4)
                    Else
                        dpP0.X = 0
                        dpP0.Y = -CFront
                    End If

                Case "Tankini"
                    dpP0.X = 0
                    dpP0.Y = (-(CFront + udtSetting.FinLength + 6))
                Case "Bikini"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = 0
                        dpP0.Y = (-(CFront + udtSetting.FinLength + 6))
                    Else
                        dpP0.X = 0
                        dpP0.Y = -CFront
                    End If

                Case Else
                    dpP0.X = 0
                    dpP0.Y = -CFront
            End Select

            'SEPARATE PIECES

            SeparatePieces(131, dpP0)

            ' gdBackXOffset gets no default here, so it holds whatever an earlier routine left or
            ' its starting value. Tankini and Bikini with a lower style drop 1 more than the
            ' front.
            Select Case udtStyleText.UStyle
                Case "Maillot"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = gdBackXOffset
                        dpP0.Y = (-(CFront + udtSetting.FinLength + 6))
                    Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -CFront
                    End If
                Case "Tankini"
                    dpP0.X = gdBackXOffset
                    dpP0.Y = (-(CFront + udtSetting.FinLength + 7))
                Case "Bikini"
                    If udtStyle.LStyle > 0 Then
                        dpP0.X = gdBackXOffset
                        dpP0.Y = (-(CFront + udtSetting.FinLength + 7))
                    Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -CFront
                    End If

                Case Else
                    dpP0.X = gdBackXOffset
                    dpP0.Y = -CFront
            End Select

            ' The back layer is moved last, after the front layer and after the seams on both
            ' layers.
            SeparatePieces(132, dpP0)

        Catch ex As Exception

            ' Any failure in this routine is reported by name through GeneralError.
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(msg, ex)
        End Try
    End Sub

End Module
