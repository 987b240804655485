' Works out where the hem corners of a skirt or lower-garment pattern sit, then draws the hem
' outline for front, back, princess-panel and toddler pieces, plus box-pleat strips at a side seam
' or panel seam. The Calc routines fill the caller's centre and side hem points from the fin
' lengths passed through GetSkirtFinLength, udtStyle, udtSetting and the body-side flags. The
' HemShapes routines take those points and branch on udtStyle.HemShape. They emit geometry through
' AddLineBP, AddArcBP, DrawHemline and DrawMarkings, and store hem spans in gdFHemline, gdBHemline
' or the waist-length globals. The princess routines switch CAD layer and colour between the side
' panel and the centre panel, so each panel's edges are drawn on their own layer. All routines
' share the module-level scratch points dpP0, dpP1, dpP2 and TopInt1, and the FrontFinLength read
' by the princess shape-4 branch is refreshed only by the Calc routines, so one of them must run
' first.
Option Strict Off
Option Explicit On
Module modSkirtHemlineShapes

    Dim FSideseamLength As Double
    ''' <summary>
    ''' TopInt1 receives the point that FindInt writes in the princess branches. It then becomes the
    ''' hem corner shared by the side panel and the centre panel.
    ''' </summary>
    Dim TopInt1 As Point2d, lReturnVal As Long
    ''' <summary>
    ''' Scratch points reused by every routine in the module, the pleat helpers included. After any
    ''' call they hold that routine's last values, so each routine assigns them before reading them.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' BackFinLength is filled alongside the front lengths at the top of both Calc routines. It
    ''' gives the centre-back hem Y, less CbExtension in most branches.
    ''' </summary>
    Dim BackFinLength As Double, BArmDepth As Point2d
    Dim UDartPoint As Point2d, RDartPoint As Point2d, LDartPoint As Point2d, DartPoint As Point2d, Cwd, HemAllowance, dFlareAngle, LegLength, FWaist, Dart, Depth, dAngle As Double
    Dim SideHem As Point2d, FSideHem As Point2d, SideHip As Point2d, BSideHem As Point2d, BSideHip As Point2d, SideFlare As Point2d, CenterHip As Point2d, CenterHem As Point2d
    Dim FWDart, FWDart2, BWDart, BWaistDart As Double
    Dim FArmDepth As Point2d, FChest, BChest As Double, ReturnVal As Boolean, BSideWaist As Point2d
    ''' <summary>
    ''' FrontFinLength and SideFrontFinLength are passed to GetSkirtFinLength at the start of each
    ''' Calc routine and then give the Y of the centre and side hem points.
    ''' SkirtFrontPrincessHemShapes also reads FrontFinLength directly for hem shape 4, so it sees
    ''' whatever the last Calc call left.
    ''' </summary>
    Dim FSideWaist As Point2d, Int1 As Point2d, Int2 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d, FrontFinLength, FHip, BHip, SideFrontFinLength, SideBackFinLength, BWaist, WDartLength As Double

    ''' <summary>
    ''' Sets the front centre hem CfHem and side hem FSideHem from garment type, style text and
    ''' length. FSideHip is only read, for its X. Every branch that sets CfHem puts it on X 0, and
    ''' FSideHem copies FSideHip.X, shifted one unit on a high sweep. For garment types 5, 6 and 7,
    ''' for types no case lists, or for style text no inner case matches, both outputs keep the
    ''' values the caller passed in.
    ''' </summary>
    Friend Sub CalcFrontSkirtHemline(ByRef CfHem As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        ' The fin lengths are fetched on every call, so the branches below and the later princess
        ' shape-4 drawing use lengths for the current style settings.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Select Case giGarmentType
            Case ModbSloper.Bodice
                Select Case udtStyleText.UStyle
                    ' A fitting skirt puts both hem points on Y 0. With FSideHip.X at -10,
                    ' FSideHem becomes (-10, 0) and CfHem (0, 0).
                    Case "Fitting Skirt"
                        CfHem.X = 0
                        CfHem.Y = 0
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = 0
                    Case "Fitting Top"
                        CfHem.X = 0
                        ' The centre hem drops by CfExtension from the fin length while the side
                        ' keeps the full side length. FrontFinLength 24 with CfExtension 2 gives
                        ' CfHem (0, 22).
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = SideFrontFinLength
                End Select
            Case ModbSloper.FittedBodice
                Select Case udtStyleText.UStyle
                    ' The fitted bodice repeats the Bodice rules, keyed on the shorter style texts
                    ' Skirt and Top.
                    Case "Skirt"
                        CfHem.X = 0
                        CfHem.Y = 0
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = 0
                    Case "Top"
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = SideFrontFinLength
                End Select
            Case ModbSloper.SkirtTrouser
                Select Case udtStyle.ULength
                    Case ModbSloper.Uyoke
                        Select Case udtStyleText.LStyle
                            ' A yoked lower style puts both hem points at minus the yoke depth.
                            ' With LYokeDepth 3 the hem runs along Y -3 from X 0 to FSideHip.X.
                            Case "Yoked"
                                CfHem.X = 0
                                CfHem.Y = -udtSetting.LYokeDepth
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = -udtSetting.LYokeDepth
                            Case Else
                                CfHem.X = 0
                                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                                ' A high sweep moves the side hem one unit in X, with the
                                ' direction set by giFBodySide. FSideHip.X -10 gives -9 on side 0
                                ' and -11 on side 1. Any other giFBodySide value leaves FSideHem
                                ' exactly as the caller passed it.
                                If udtStyle.HemlineSweep = ModbSloper.High Then
                                    Select Case giFBodySide
                                        Case 0
                                            FSideHem.X = FSideHip.X + 1
                                            FSideHem.Y = SideFrontFinLength
                                        Case 1
                                            FSideHem.X = FSideHip.X - 1
                                            FSideHem.Y = SideFrontFinLength
                                    End Select
                                Else
                                    FSideHem.X = FSideHip.X
                                    FSideHem.Y = SideFrontFinLength
                                End If
                        End Select
                    ' ULength 4 splits by component. Components 1 to 3 use the full FrontFinLength
                    ' with no CfExtension taken off. Component 5 follows the usual extension and
                    ' sweep rules. Any other component sets neither point.
                    Case 4
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                CfHem.X = 0
                                CfHem.Y = FrontFinLength
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = SideFrontFinLength
                            Case 5
                                CfHem.X = 0
                                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                                If udtStyle.HemlineSweep = ModbSloper.High Then
                                    Select Case giFBodySide
                                        Case 0
                                            FSideHem.X = FSideHip.X + 1
                                            FSideHem.Y = SideFrontFinLength
                                        Case 1
                                            FSideHem.X = FSideHip.X - 1
                                            FSideHem.Y = SideFrontFinLength
                                    End Select
                                Else
                                    FSideHem.X = FSideHip.X
                                    FSideHem.Y = SideFrontFinLength
                                End If
                        End Select

                    ' ULength 0 uses the standard rule: the centre hem is at the fin length less
                    ' CfExtension, and the side hem is at SideFrontFinLength with the optional
                    ' sweep shift.
                    Case 0
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = ModbSloper.High Then
                            Select Case giFBodySide
                                Case 0
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = SideFrontFinLength
                                Case 1
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = SideFrontFinLength
                            End Select
                        Else
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = SideFrontFinLength
                        End If
                    ' ULength 1 and 2 keep the side hem on Y 0 while the centre hem goes down to
                    ' the fin length less CfExtension. With those 24 and 2 values the hem runs
                    ' from (FSideHip.X, 0) to (0, 22).
                    Case 1, 2
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = ModbSloper.High Then
                            Select Case giFBodySide
                                Case 0
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = 0
                                Case 1
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = 0
                            End Select
                        Else
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = 0
                        End If
                End Select

            ' Garment types 2, 4 and 14 take the same centre, extension and sweep rules as ULength
            ' 0 in the SkirtTrouser branch.
            Case 2, 4, 14
                CfHem.X = 0
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = ModbSloper.High Then
                    Select Case giFBodySide
                        Case 0
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = SideFrontFinLength
                        Case 1
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = SideFrontFinLength
                    End Select
                Else
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = SideFrontFinLength
                End If

            ' The wrap skirt, like ULength 1 and 2, pins the side hem to Y 0 and only lowers the
            ' centre.
            Case ModbSloper.SkirtWrap
                CfHem.X = 0
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = ModbSloper.High Then
                    Select Case giFBodySide
                        Case 0
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = 0
                        Case 1
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = 0
                    End Select
                Else
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = 0
                End If
            ' Types 5, 6 and 7 are matched but set nothing, so the caller's points pass through
            ' unchanged.
            Case 5
            Case 6
            Case 7
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of CalcFrontSkirtHemline. The centre back sits at X -gdBodyWidth instead of
    ''' 0, the lengths come from BackFinLength, SideBackFinLength and CbExtension, and the
    ''' high-sweep shift runs the other way for each giBBodySide value. ULength 0 is listed before
    ''' ULength 4 here, which changes nothing because Select Case runs only the one matching case.
    ''' </summary>
    Friend Sub CalcBackSkirtHemline(ByRef CbHem As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Select Case giGarmentType
            Case ModbSloper.Bodice
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        ' With gdBodyWidth 20 the back centre hem is (-20, 0), so back coordinates
                        ' run from -gdBodyWidth at the centre toward the side hip X.
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = 0
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = 0
                    Case "Fitting Top"
                        CbHem.X = -gdBodyWidth
                        ' With BackFinLength 25 and CbExtension 1 the centre back hem lands at
                        ' (-gdBodyWidth, 24).
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = SideBackFinLength
                End Select
            Case ModbSloper.FittedBodice
                Select Case udtStyleText.UStyle
                    Case "Skirt"
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = 0
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = 0
                    Case "Top"
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = SideBackFinLength
                End Select
            Case ModbSloper.SkirtTrouser
                Select Case udtStyle.ULength
                    Case ModbSloper.Uyoke
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                CbHem.X = -gdBodyWidth
                                ' The yoked back mirrors the front: both back hem points sit at
                                ' minus LYokeDepth.
                                CbHem.Y = -udtSetting.LYokeDepth
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = -udtSetting.LYokeDepth
                            Case Else
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BackFinLength - udtSetting.CbExtension
                                ' On a high sweep, side 0 moves the back side hem to X - 1 and
                                ' side 1 to X + 1, the reverse of the front. BSideHip.X -12 gives
                                ' -13 or -11. Other giBBodySide values leave BSideHem untouched.
                                If udtStyle.HemlineSweep = ModbSloper.High Then
                                    Select Case giBBodySide
                                        Case 0
                                            BSideHem.X = BSideHip.X - 1
                                            BSideHem.Y = SideBackFinLength
                                        Case 1
                                            BSideHem.X = BSideHip.X + 1
                                            BSideHem.Y = SideBackFinLength
                                    End Select
                                Else
                                    BSideHem.X = BSideHip.X
                                    BSideHem.Y = SideBackFinLength
                                End If
                        End Select
                    Case 0
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = ModbSloper.High Then
                            Select Case giBBodySide
                                Case 0
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = SideBackFinLength
                                Case 1
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = SideBackFinLength
                            End Select
                        Else
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = SideBackFinLength
                        End If
                    ' Components 1 to 3 use the full BackFinLength with no extension removed.
                    ' Component 5 takes the extension and sweep path. Other components set
                    ' nothing.
                    Case 4
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BackFinLength
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = SideBackFinLength
                            Case 5
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BackFinLength - udtSetting.CbExtension
                                If udtStyle.HemlineSweep = ModbSloper.High Then
                                    Select Case giBBodySide
                                        Case 0
                                            BSideHem.X = BSideHip.X - 1
                                            BSideHem.Y = SideBackFinLength
                                        Case 1
                                            BSideHem.X = BSideHip.X + 1
                                            BSideHem.Y = SideBackFinLength
                                    End Select
                                Else
                                    BSideHem.X = BSideHip.X
                                    BSideHem.Y = SideBackFinLength
                                End If
                        End Select

                    ' ULength 1 and 2 hold the back side hem on Y 0 while the centre drops to the
                    ' fin length less CbExtension.
                    Case 1, 2
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = ModbSloper.High Then
                            Select Case giBBodySide
                                Case 0
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = 0
                                Case 1
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = 0
                            End Select
                        Else
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = 0
                        End If
                End Select

            ' Garment types 2, 4 and 14 follow the ULength 0 back rule.
            Case 2, 4, 14
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength - udtSetting.CbExtension
                If udtStyle.HemlineSweep = ModbSloper.High Then
                    Select Case giBBodySide
                        Case 0
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = SideBackFinLength
                        Case 1
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = SideBackFinLength
                    End Select
                Else
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = SideBackFinLength
                End If

            ' The wrap skirt's back side hem stays on Y 0, matching the front wrap branch.
            Case ModbSloper.SkirtWrap
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength - udtSetting.CbExtension
                If udtStyle.HemlineSweep = ModbSloper.High Then
                    Select Case giBBodySide
                        Case 0
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = 0
                        Case 1
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = 0
                    End Select
                Else
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = 0
                End If
            ' Types 5, 6 and 7 set no back points.
            Case 5
            Case 6
            Case 7
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front hem between CfHem and FSideHem for the current hem shape and records its
    ''' length in gdFHemline, or in gdFStWaistLen for SkirtTrouser components 1 to 3. Both points
    ''' are ByRef. The square branch with a Shaped closure moves CfHem and the Triangular branch
    ''' raises FSideHem.Y, and the caller gets those moved values back. The kick pleat at the end
    ''' also uses them.
    ''' </summary>
    Friend Sub SkirtFrontHemShapes(ByRef CfHem As Point2d, ByRef FSideHem As Point2d)

        Dim ngExtQt As Double, nhDepthQt As Double
        ' For a side or shaped closure, the extension quantity from GetExtensions becomes both the
        ' local offset and gdFHemlineExt. Any other closure uses the negated bust point as the
        ' offset and leaves gdFHemlineExt at whatever it already held, which is still added to
        ' every gdFHemline set below.
        Select Case udtStyle.UClosure
            Case ModbSloper.Side, ModbSloper.Shaped
                GetExtensions(ngExtQt, nhDepthQt)
                gdFHemlineExt = ngExtQt
            Case Else
                ngExtQt = -udtMeas.BustPoint
        End Select
        ' A Weskit style overwrites the shared udtStyle.HemShape with 4 before the shape switch,
        ' so the change stays in udtStyle after this call returns.
        If udtStyleText.UStyle = "Weskit" Then udtStyle.HemShape = 4

        Select Case udtStyle.HemShape
            Case ModbSloper.Square, ModbSloper.PartCircular
                ' The hem start dpP0 sits 3 units left of the centre line for a part-circular hem
                ' and on it for a square hem, both at the centre hem's Y.
                If udtStyle.HemShape = ModbSloper.PartCircular Then
                    dpP0.X = -3
                    dpP0.Y = CfHem.Y
                Else
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y
                End If
                Select Case giGarmentType
                    Case ModbSloper.SkirtTrouser
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                ' For components 1 to 3, only ULength 0 with no hemline treatment
                                ' gets DrawHemline. Every other combination is a plain AddLineBP
                                ' from side to centre.
                                If udtStyle.ULength = 0 Then
                                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                                        AddLineBP(FSideHem, CfHem)
                                    Else
                                        DrawHemline(FSideHem, CfHem)
                                    End If
                                Else
                                    AddLineBP(FSideHem, CfHem)
                                End If
                                ' This path stores the span in gdFStWaistLen and leaves gdFHemline
                                ' as it was.
                                gdFStWaistLen = LINELENGTH(CfHem, FSideHem)

                            Case 5
                                ' For component 5 with no treatment, a centre extension gives an
                                ' arc from CfHem through a point 0.25 left of it to FSideHem.
                                ' Without an extension, a Straight wrap shape gets DrawHemline,
                                ' Petal draws nothing, and other shapes get a plain line.
                                ' Component values other than 1, 2, 3 and 5 draw no hem at all.
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtSetting.CfExtension <> 0 Then
                                        dpP0.X = CfHem.X - 0.25
                                        dpP0.Y = CfHem.Y
                                        AddArcBP(CfHem, dpP0, FSideHem)
                                    Else
                                        If udtStyleText.SkirtWrapShape = "Straight" Then
                                            DrawHemline(FSideHem, CfHem)
                                        Else
                                            If udtStyleText.SkirtWrapShape <> "Petal" Then
                                                AddLineBP(FSideHem, CfHem)
                                            End If
                                        End If
                                    End If
                                Else
                                    AddLineBP(FSideHem, CfHem)
                                End If

                        End Select
                    Case Else
                        ' For other garments with a centre extension, the arc starts at dpP0 (X 0
                        ' or -3), not at CfHem. It bends through a point 0.25 either side of X 0,
                        ' right on side 1 and left otherwise, and gdFHemline takes the arc length.
                        If udtSetting.CfExtension <> 0 Then
                            If giFBodySide = 1 Then
                                dpP1.X = 0.25
                                dpP1.Y = CfHem.Y
                            Else
                                dpP1.X = -0.25
                                dpP1.Y = CfHem.Y
                            End If
                            AddArcBP(dpP0, dpP1, FSideHem)
                            gdFHemline = LENGTHOFARC(FSideHem, dpP1, CfHem) + gdFHemlineExt
                        Else
                            If udtStyleText.HemlineTreatment = "None" Then
                                ' Without an extension or treatment, a part-circular hem runs
                                ' straight from the offset start at X -3 to the side. A square hem
                                ' branches on closure and wrap shape.
                                If udtStyle.HemShape = ModbSloper.PartCircular Then
                                    AddLineBP(dpP0, FSideHem)
                                Else
                                    Select Case udtStyle.UClosure
                                        ' A Shaped closure moves CfHem itself. With ngExtQt 2,
                                        ' CfHem.Y 22 and FrontHemDepth 1.5 it becomes (-2, 20.5).
                                        ' A line runs from (2, 0) to it, and a second line joins
                                        ' it to FSideHem. The moved CfHem is what the caller
                                        ' receives.
                                        Case ModbSloper.Shaped
                                            dpP0.X = ngExtQt
                                            dpP0.Y = 0
                                            CfHem.X = -ngExtQt
                                            CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                                            AddLineBP(dpP0, CfHem)
                                            dpP0.X = -ngExtQt
                                            dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                            AddLineBP(CfHem, FSideHem)
                                        Case Else
                                            ' Diagonal, Rounded, Curved and Scalloped wrap shapes
                                            ' get a plain line. Petal draws nothing here. Any
                                            ' other shape, Straight included, gets DrawHemline.
                                            Select Case udtStyleText.SkirtWrapShape
                                                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                                                    AddLineBP(dpP0, FSideHem)
                                                Case "Petal"
                                                Case Else
                                                    DrawHemline(dpP0, FSideHem)
                                            End Select
                                    End Select
                                End If
                                ' The length is measured from CfHem (the moved one in the Shaped
                                ' case), not from dpP0, with gdFHemlineExt added.
                                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
                            Else
                                AddLineBP(dpP0, FSideHem)
                                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
                            End If
                        End If
                End Select
                ' The straight seam hemline needs every one of these: a closure other than Shaped,
                ' a garment type that is neither 1 nor FittedBodice, a positive seam allowance,
                ' treatment text None and no centre extension.
                If udtStyle.UClosure <> ModbSloper.Shaped Then
                    If giGarmentType <> 1 And giGarmentType <> ModbSloper.FittedBodice Then
                        If udtSetting.SeamAll > 0 Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtSetting.CfExtension = 0 Then
                                    Select Case giGarmentType
                                        Case ModbSloper.SkirtTrouser
                                            Select Case udtStyle.ULength
                                                ' For SkirtTrouser at ULength 4, the seam hemline is
                                                ' drawn only on component 5 with a Straight wrap
                                                ' shape. Other lengths always draw it.
                                                Case 4
                                                    If giComponentFlag = 5 Then
                                                        If udtStyleText.SkirtWrapShape = "Straight" Then
                                                            DrawStraightFrontHemline(FSideHem)
                                                        End If
                                                    End If
                                                Case Else
                                                    DrawStraightFrontHemline(FSideHem)
                                            End Select
                                        Case Else
                                            ' Other garment types also need hem shape text other
                                            ' than Rounded and a Straight wrap shape.
                                            If udtStyleText.HemShape <> "Rounded" Then
                                                If udtStyleText.SkirtWrapShape = "Straight" Then
                                                    DrawStraightFrontHemline(FSideHem)
                                                End If
                                            End If
                                    End Select

                                End If
                            End If
                        End If
                    End If
                End If

            ' Shapes 3 and 8 draw one line between the side and centre hem points and store its
            ' length.
            Case 3, 8
                AddLineBP(FSideHem, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            Case 4
                ' Shape 4 draws two lines that meet at an apex FrontHemDepth above the centre hem.
                ' A shaped closure first adds an edge from (ngExtQt, 0) down to the centre hem on
                ' X 0.
                Select Case udtStyle.UClosure
                    Case ModbSloper.Shaped
                        dpP0.X = ngExtQt
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                End Select
                ' The apex X is ngExtQt on side 0 and -ngExtQt on side 1. With a non-side closure
                ' and BustPoint 4, ngExtQt is -4, so side 0 puts the apex at X -4. Other side
                ' values draw no apex lines, and this shape stores no hem length.
                Select Case giFBodySide
                    Case 0
                        dpP0.X = ngExtQt
                        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, CfHem)
                        dpP0.X = ngExtQt
                        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, FSideHem)
                    Case 1
                        dpP0.X = -ngExtQt
                        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, CfHem)
                        dpP0.X = -ngExtQt
                        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, FSideHem)
                End Select
            ' Triangular raises the side hem by FrontHemDepth: FSideHem (-10, 22) with depth 2
            ' becomes (-10, 20). The vertical from the old point is a marking for Side Placket and
            ' a line otherwise, and the sloped hem runs from the raised point to CfHem.
            Case ModbSloper.Triangular
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y
                FSideHem.Y = (FSideHem.Y - udtSetting.FrontHemDepth)
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(dpP0, FSideHem)
                    Case Else
                        AddLineBP(dpP0, FSideHem)
                End Select
                AddLineBP(FSideHem, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
            ' Double-hip draws only the hem line and does not update gdFHemline.
            Case ModbSloper.DoubleHip
                AddLineBP(CfHem, FSideHem)

            Case ModbSloper.Curved
                ' The curve point sits half of FrontHemDepth above the side hem. The arc runs from
                ' it through a point 0.25 left of CfHem to CfHem. The remaining side segment is a
                ' marking for Side Placket and a line otherwise. No length is stored.
                Dim HemCurvePoint As Point2d
                HemCurvePoint.X = FSideHem.X
                HemCurvePoint.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2
                dpP0.X = CfHem.X - 0.25
                dpP0.Y = CfHem.Y
                AddArcBP(HemCurvePoint, dpP0, CfHem)
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(FSideHem, HemCurvePoint)
                    Case Else
                        AddLineBP(FSideHem, HemCurvePoint)
                End Select
        End Select

        ' A kick pleat is added only on component 5, at the side hem's Y as it stands after the
        ' shape branch, so a Triangular hem passes the raised Y.
        If giComponentFlag = 5 And udtStyle.FKickPleat = True Then DrawFrontKickPleat(FSideHem.Y)

    End Sub

    ''' <summary>
    ''' This is the back counterpart of SkirtFrontHemShapes. Hem shape 4 is drawn like Square here,
    ''' and arcs bend to +0.25 rather than -0.25. In the square branch, gdBHemline is the straight
    ''' chord plus gdBHemlineExt, but the arc length where a skirt's CB extension draws an arc.
    ''' </summary>
    Friend Sub SkirtBackHemShapes(ByRef CbHem As Point2d, ByRef BSideHem As Point2d)

        ' dpP0 is the start of the extension arc: the centre back X of -gdBodyWidth at the centre
        ' hem's Y. Unlike the front, this routine fetches no extension quantity and does not force
        ' a shape from the style text.
        Select Case udtStyle.HemShape
            Case ModbSloper.Square, ModbSloper.PartCircular, 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbHem.Y
                Select Case giGarmentType
                    Case ModbSloper.SkirtTrouser
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                ' Components 1 to 3 follow the front rule, and the span is stored
                                ' in gdBStWaistLen.
                                If udtStyle.ULength = 0 Then
                                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                                        AddLineBP(CbHem, BSideHem)
                                    Else
                                        DrawHemline(BSideHem, CbHem)
                                    End If
                                Else
                                    AddLineBP(CbHem, BSideHem)
                                End If
                                gdBStWaistLen = LINELENGTH(CbHem, BSideHem)

                            Case 5
                                ' For component 5 with no treatment, an extension arcs from CbHem
                                ' through a point 0.25 right of it. Otherwise a Wrap lower style
                                ' uses DrawHemline only for the Straight wrap shape and a line for
                                ' other shapes, while any non-Wrap lower style always uses
                                ' DrawHemline.
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtSetting.CbExtension <> 0 Then
                                        dpP0.X = CbHem.X + 0.25
                                        dpP0.Y = CbHem.Y
                                        AddArcBP(CbHem, dpP0, BSideHem)
                                    Else
                                        Select Case udtStyleText.LStyle
                                            Case "Wrap"
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case "Straight"
                                                        DrawHemline(CbHem, BSideHem)
                                                    Case Else
                                                        AddLineBP(CbHem, BSideHem)
                                                End Select

                                            Case Else
                                                DrawHemline(CbHem, BSideHem)
                                        End Select

                                    End If
                                Else
                                    AddLineBP(CbHem, BSideHem)
                                End If
                        End Select
                    Case Else
                        ' The bend point is 0.25 from CbHem.X, to the left on side 1 and to the
                        ' right otherwise, so with gdBodyWidth 20 it is at X -20.25 or -19.75. The
                        ' front measures its bend from X 0 instead.
                        If udtSetting.CbExtension <> 0 Then
                            If giBBodySide = 1 Then
                                dpP1.X = CbHem.X - 0.25
                                dpP1.Y = CbHem.Y
                            Else
                                dpP1.X = CbHem.X + 0.25
                                dpP1.Y = CbHem.Y
                            End If
                            AddArcBP(dpP0, dpP1, BSideHem)
                        Else
                            If udtStyleText.HemlineTreatment = "None" Then
                                DrawHemline(CbHem, BSideHem)
                            Else
                                AddLineBP(CbHem, BSideHem)
                            End If
                        End If
                End Select
                ' This test repeats the one that drew the arc in the non-SkirtTrouser branch, so
                ' dpP1 is read only after this call has set it.
                If giGarmentType <> ModbSloper.SkirtTrouser And udtSetting.CbExtension <> 0 Then
                    gdBHemline = LENGTHOFARC(BSideHem, dpP1, CbHem) + gdBHemlineExt
                Else
                    gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
                End If

                ' The back seam hemline has no Shaped-closure check. For non-SkirtTrouser garments
                ' it needs no wrap-shape test, only a positive seam allowance, no treatment and no
                ' extension.
                If Not giGarmentType = ModbSloper.Bodice And Not giGarmentType = ModbSloper.FittedBodice Then
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtSetting.CbExtension = 0 Then
                                Select Case giGarmentType
                                    Case ModbSloper.SkirtTrouser
                                        Select Case udtStyle.ULength
                                            Case 4
                                                If giComponentFlag = 5 Then
                                                    If udtStyleText.SkirtWrapShape = "Straight" Then
                                                        DrawStraightBackHemline(BSideHem)
                                                    End If
                                                End If
                                            Case Else
                                                DrawStraightBackHemline(BSideHem)
                                        End Select
                                    Case Else
                                        DrawStraightBackHemline(BSideHem)
                                End Select
                            End If
                        End If
                    End If
                End If
            ' Shape 3 draws the line but leaves gdBHemline as it was. Shape 8 is handled with
            ' double-hip below and does set it.
            Case 3
                AddLineBP(CbHem, BSideHem)
            ' Triangular raises the back side hem by BackHemDepth. The vertical from the old
            ' corner is a marking for Side Placket and a line otherwise.
            Case ModbSloper.Triangular
                dpP0.X = BSideHem.X
                dpP0.Y = BSideHem.Y
                BSideHem.Y = (BSideHem.Y - udtSetting.BackHemDepth)
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(dpP0, BSideHem)
                    Case Else
                        AddLineBP(dpP0, BSideHem)
                End Select
                AddLineBP(BSideHem, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case ModbSloper.DoubleHip, 8
                AddLineBP(BSideHem, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' The back curve point sits half of udtSetting.FrontHemDepth above the side hem. The
            ' arc bends through a point 0.25 right of CbHem, and no length is stored.
            Case ModbSloper.Curved
                Dim HemCurvePoint As Point2d
                HemCurvePoint.X = BSideHem.X
                HemCurvePoint.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(BSideHem, HemCurvePoint)
                    Case Else
                        AddLineBP(BSideHem, HemCurvePoint)
                End Select
                dpP0.X = CbHem.X + 0.25
                dpP0.Y = CbHem.Y
                AddArcBP(HemCurvePoint, dpP0, CbHem)
        End Select

        ' The back kick pleat is likewise added only on component 5, at the final BSideHem.Y.
        If giComponentFlag = 5 And udtStyle.BKickPleat = True Then DrawBackKickPleat(BSideHem.Y)

    End Sub

    ''' <summary>
    ''' Draws the hem and panel seams of a front princess skirt. FLDartPoint is the lower end of the
    ''' panel seam, FCenterHem its hem end, and CfHem and FSideHem the outer hem corners. Every
    ''' argument is ByVal, so the Vee, Shaped and part-circular moves made here stay local. For each
    ''' shape the side panel is drawn on one layer, then the layer and colour switch and the centre
    ''' panel is drawn. The panel seam is drawn again on the second layer.
    ''' </summary>
    Friend Sub SkirtFrontPrincessHemShapes(ByVal CfHem As Point2d, ByVal FCenterHem As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal FLDartPoint As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)
        Dim ngExtQt As Double, nhDepthQt As Double
        ' Extensions are fetched on every call. In this routine only the square branch with a
        ' Shaped closure reads ngExtQt.
        GetExtensions(ngExtQt, nhDepthQt)

        Select Case udtStyle.HemShape
            Case ModbSloper.Square, ModbSloper.PartCircular
                ' Component 5 uses layer 109 with the lower side-front colour, and any other
                ' component uses layer 102 with the upper side-front colour. The centre panel
                ' later uses 108 or 100 on the same split.
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                ' Dart legs from the waist and their filled rectangle marks are drawn for
                ' components 1 to 3 only. Component 5 and other values start at the panel seam.
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                Select Case udtStyle.FNeckline
                    Case ModbSloper.Vee
                        ' A Vee neckline lowers the panel seam's hem end by FrontHemDepth before
                        ' anything uses it, so both panels and the hem meet at the lowered point.
                        FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
                End Select
                AddLineBP(FCenterHem, FLDartPoint)
                ' With a centre extension, the side panel's hem arcs from FCenterHem through a
                ' point 0.25 left of it, at CfHem's Y, to FSideHem.
                If udtSetting.CfExtension <> 0 Then
                    dpP1.X = FCenterHem.X - 0.25
                    dpP1.Y = CfHem.Y
                    AddArcBP(FCenterHem, dpP1, FSideHem)
                    gdFHemline = LENGTHOFARC(FSideHem, dpP1, FCenterHem) + gdFHemlineExt
                Else
                    ' Without an extension, any hem treatment, a Vee neckline or ULength 4 gives a
                    ' plain line. Otherwise the side panel hem uses DrawHemline.
                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                        AddLineBP(FSideHem, FCenterHem)
                    Else
                        Select Case udtStyle.FNeckline
                            Case ModbSloper.Vee
                                AddLineBP(FSideHem, FCenterHem)
                            Case Else
                                Select Case udtStyle.ULength
                                    Case 4
                                        AddLineBP(FSideHem, FCenterHem)
                                    Case Else
                                        DrawHemline(FSideHem, FCenterHem)
                                End Select


                        End Select
                    End If
                End If

                ' Bodice garments get a marking across the side panel at hip level, from the panel
                ' seam's X to FSideHip.
                If giGarmentType = ModbSloper.Bodice Then
                    dpP0.X = FLDartPoint.X
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                End If
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                ' A side-seam box pleat replaces the centre panel's seam line with the pleat
                ' strip, using FLDartPoint and FCenterHem as its top and hem ends. The pleat
                ' routine overwrites dpP0 and dpP1, and both are assigned again below before
                ' reuse.
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtFrontSsBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                ' For a part-circular hem the centre hem starts 3 units left of X 0. It is drawn
                ' only when the panel seam's hem end lies more than 3 from the centre line:
                ' FCenterHem.X -5 gives a line from -3 to -5, while -2 draws nothing.
                If udtStyle.HemShape = ModbSloper.PartCircular Then
                    If Math.Abs(FCenterHem.X) > 3 Then
                        CfHem.X = -3
                        AddLineBP(CfHem, FCenterHem)
                    End If
                Else
                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                        AddLineBP(CfHem, FCenterHem)
                    Else
                        Select Case udtStyle.UClosure
                            ' A Shaped closure replaces FCenterHem with (-BustPoint, CfHem.Y -
                            ' FrontHemDepth) and draws from (ngExtQt, 0) to it. The seam-allowance
                            ' hem below then receives this moved point.
                            Case ModbSloper.Shaped
                                dpP0.X = ngExtQt
                                dpP0.Y = 0
                                FCenterHem.X = -udtMeas.BustPoint
                                FCenterHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, FCenterHem)
                            Case Else
                                ' Diagonal and Rounded wrap shapes get straight lines. For
                                ' SkirtTrouser, components 1 to 3 get DrawHemline only at ULength
                                ' 0, and component 5 always does.
                                Select Case giGarmentType
                                    Case ModbSloper.SkirtWrap
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case "Diagonal", "Rounded"
                                                AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                DrawHemline(CfHem, FCenterHem)
                                        End Select
                                    Case ModbSloper.SkirtTrouser
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case "Diagonal", "Rounded"
                                                AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                Select Case giComponentFlag
                                                    Case 1, 2, 3
                                                        If udtStyle.ULength = 0 Then
                                                            DrawHemline(CfHem, FCenterHem)
                                                        Else
                                                            AddLineBP(CfHem, FCenterHem)
                                                        End If
                                                    Case 5
                                                        DrawHemline(CfHem, FCenterHem)
                                                End Select
                                        End Select

                                    Case Else
                                        DrawHemline(CfHem, FCenterHem)
                                End Select

                        End Select
                    End If
                End If
                ' Bodice garments also get a hip-level marking across the centre panel, from the
                ' panel seam's X to X 0.
                If giGarmentType = ModbSloper.Bodice Then
                    dpP0.X = FLDartPoint.X
                    dpP0.Y = FSideHip.Y
                    dpP1.X = 0
                    dpP1.Y = FSideHip.Y
                    DrawMarkings(dpP0, dpP1)
                End If
                ' The straight princess seam hemline is added for non-bodice garments when a seam
                ' allowance is set and no hem treatment is chosen.
                If udtSetting.SeamAll > 0 And udtStyle.HemlineTreatment = ModbSloper.None Then
                    If Not giGarmentType = ModbSloper.Bodice Then
                        DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
                    End If
                End If
                ' This runs after the arc branch, so for these shapes gdFHemline always ends as
                ' the straight FSideHem-to-CfHem distance plus the extension, replacing any arc
                ' length set above.
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
                ' The front kick pleat here is drawn at Y 0 on any component.
                If udtStyle.FKickPleat = True Then DrawFrontKickPleat(0)

            Case 3, 8
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select

                ' For shapes 3 and 8, FindInt is given the vertical through FCenterHem (its second
                ' point 50 units lower in Y) and the FSideHem–CfHem line. It writes TopInt1, which
                ' then takes FCenterHem's place as the panel seam's hem end for both panels.
                dpP0.X = FCenterHem.X
                dpP0.Y = FCenterHem.Y - 50
                FindInt(FCenterHem, dpP0, FSideHem, CfHem, TopInt1)
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, FLDartPoint)
                AddLineBP(FSideHem, TopInt1)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, FLDartPoint)
                AddLineBP(TopInt1, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            Case 4
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select

                ' Shape 4 first draws a vertical from the panel seam's X at the centre hem's Y up
                ' to FLDartPoint.
                dpP0.X = FLDartPoint.X
                dpP0.Y = CfHem.Y
                AddLineBP(dpP0, FLDartPoint)
                dpP0.X = FCenterHem.X
                ' The apex is at FCenterHem.X and FrontFinLength less FrontHemDepth, joined to
                ' FSideHem and to FCenterHem. FrontFinLength is whatever the last Calc call left,
                ' and this shape stores no hem length.
                dpP0.Y = FrontFinLength - udtSetting.FrontHemDepth
                AddLineBP(dpP0, FSideHem)
                AddLineBP(dpP0, FCenterHem)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtFrontSsBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If
                ' The centre panel repeats the apex and joins it to (0, FrontFinLength), the
                ' centre front at the full fin length.
                dpP0.X = FCenterHem.X
                dpP0.Y = FrontFinLength - udtSetting.FrontHemDepth
                dpP2.X = 0
                dpP2.Y = FrontFinLength
                AddLineBP(dpP0, dpP2)
                AddLineBP(dpP0, FCenterHem)

            ' Triangular raises the side corner dpP1 by FrontHemDepth. TopInt1 comes from FindInt
            ' with the vertical through FCenterHem and the dpP1–CfHem line, and the vertical from
            ' FSideHem to dpP1 closes the side panel.
            Case ModbSloper.Triangular
                dpP0.X = FCenterHem.X
                dpP0.Y = FCenterHem.Y - 50
                dpP1.X = FSideHem.X
                dpP1.Y = (FSideHem.Y - udtSetting.FrontHemDepth)
                FindInt(FCenterHem, dpP0, dpP1, CfHem, TopInt1)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, FLDartPoint)
                AddLineBP(dpP1, FSideHem)
                AddLineBP(dpP1, TopInt1)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtFrontSsBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If
                AddLineBP(FCenterHem, TopInt1)
                AddLineBP(TopInt1, CfHem)
                ' gdFHemline is measured from the unraised FSideHem to CfHem, plus the extension.
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' Double-hip draws direct lines with no FindInt point and no stored length. The kick
            ' pleat is drawn at Y 0.
            Case ModbSloper.DoubleHip
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select

                AddLineBP(FCenterHem, FLDartPoint)
                AddLineBP(FSideHem, FCenterHem)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                    Case 5
                End Select
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtFrontSsBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If
                AddLineBP(CfHem, FCenterHem)
                If udtStyle.FKickPleat = True Then DrawFrontKickPleat(0)

        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of SkirtFrontPrincessHemShapes. The side panel uses layer 105 or 113 and
    ''' the centre panel 104 or 112, and the extension bends toward +X. Hem shape 4 is grouped with
    ''' 3 rather than drawn as a pointed hem, and 8 is grouped with double-hip. Arguments are ByVal,
    ''' and the back kick pleat is checked after every shape on any component.
    ''' </summary>
    Friend Sub SkirtBackPrincessHemShapes(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal BLDartPoint As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)

        Select Case udtStyle.HemShape
            Case ModbSloper.Square, ModbSloper.PartCircular
                ' For the side panel, components 1 to 3 take layer 105 and component 5 takes 113.
                ' Any other component keeps the current layer and colour, unlike the front, whose
                ' Case Else always sets one.
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                ' With a centre extension, the stored arc length adds gdHemLength as well as
                ' gdBHemlineExt.
                If udtSetting.CbExtension <> 0 Then
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    AddArcBP(BCenterHem, dpP1, BSideHem)
                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                        AddLineBP(BSideHem, BCenterHem)
                    Else
                        ' Without an extension or treatment, ULength 4 gives a plain side-panel
                        ' hem and any other length uses DrawHemline.
                        Select Case udtStyle.ULength
                            Case 4
                                AddLineBP(BSideHem, BCenterHem)
                            Case Else
                                DrawHemline(BSideHem, BCenterHem)
                        End Select

                    End If

                End If

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(BCenterHem, BLDartPoint)
                ' Bodice garments get a hip-level marking across the centre panel, from the panel
                ' seam's X to CbHem.X.
                If giGarmentType = ModbSloper.Bodice Then
                    dpP0.X = BLDartPoint.X
                    dpP0.Y = BSideHip.Y
                    dpP1.X = CbHem.X
                    dpP1.Y = BSideHip.Y
                    DrawMarkings(dpP0, dpP1)
                End If

                ' The centre-back hem follows the same treatment and ULength 4 rule as the side
                ' panel.
                If udtStyle.HemlineTreatment > ModbSloper.None Then
                    AddLineBP(CbHem, BCenterHem)
                Else
                    Select Case udtStyle.ULength
                        Case 4
                            AddLineBP(CbHem, BCenterHem)
                        Case Else
                            DrawHemline(CbHem, BCenterHem)
                    End Select
                End If
                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        If Not giGarmentType = ModbSloper.Bodice Then
                            DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                        End If
                    End If
                End If
                ' This runs after the arc branch, so gdBHemline always ends as the straight
                ' BSideHem-to-CbHem distance plus gdBHemlineExt for these shapes.
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' For shapes 3 and 4, the side panel hem is a straight line unless an extension arcs
            ' it, and the centre-back hem is always straight.
            Case 3, 4
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                If udtSetting.CbExtension <> 0 Then
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    AddArcBP(BCenterHem, dpP1, BSideHem)
                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    AddLineBP(BSideHem, BCenterHem)
                End If
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                AddLineBP(CbHem, BCenterHem)
                ' As with the square shape, the straight distance here replaces any arc length
                ' stored above.
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case ModbSloper.DoubleHip, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
                ' FindInt is given the vertical through BCenterHem and the BSideHem–CbHem line.
                ' TopInt1 then serves as the panel seam's hem end for both panels.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                FindInt(BCenterHem, dpP0, BSideHem, CbHem, TopInt1)
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(BSideHem, TopInt1)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(TopInt1, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case ModbSloper.Triangular
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
                ' The back triangular shape raises the side corner dpP1 by BackHemDepth and finds
                ' TopInt1 against the dpP1–CbHem line.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                dpP1.X = BSideHem.X
                dpP1.Y = BSideHem.Y - udtSetting.BackHemDepth
                FindInt(BCenterHem, dpP0, dpP1, CbHem, TopInt1)
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(dpP1, BSideHem)
                AddLineBP(dpP1, TopInt1)
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(TopInt1, CbHem)
                ' For this shape the length runs from the raised corner dpP1 to CbHem.
                gdBHemline = LINELENGTH(dpP1, CbHem) + gdBHemlineExt

        End Select
        ' Drawn after every hem shape and for any component, unlike SkirtBackHemShapes, which
        ' requires component 5.
        If udtStyle.BKickPleat = True Then DrawBackKickPleat(0)

    End Sub

    ''' <summary>
    ''' Draws a box-pleat strip PleatWidth to the left of the line from FSideHip to FSideHem. It is
    ''' made of a marking on that fold line, a parallel line, a cross line at the top and the hem
    ''' across the pleat. With a seam allowance it adds two hem-allowance lines: a vertical at
    ''' PleatWidth + SeamAll to the left, running HemWidth less in Y, and a horizontal at that
    ''' height back to the fold. For FSideHem (-10, 22), PleatWidth 2, SeamAll 0.5 and HemWidth 1.5
    ''' they run (-12.5, 22)–(-12.5, 20.5) and (-10, 20.5)–(-12.5, 20.5).
    ''' </summary>
    Friend Sub DrawSkirtFrontSsBoxPleat(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)

        DrawMarkings(FSideHip, FSideHem)
        dpP0.X = FSideHip.X - udtSetting.PleatWidth
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHem.X - udtSetting.PleatWidth
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = FSideHip.X - udtSetting.PleatWidth
        dpP0.Y = FSideHip.Y
        AddLineBP(dpP0, FSideHip)
        dpP0.X = FSideHem.X - udtSetting.PleatWidth
        dpP0.Y = FSideHem.Y
        DrawHemline(dpP0, FSideHem)
        ' The allowance lines are skipped when SeamAll is zero or negative, leaving just the strip
        ' and its hem.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of DrawSkirtFrontSsBoxPleat, built PleatWidth toward +X. The allowance vertical sits
    ''' at PleatWidth + SeamAll to the right, so BSideHem.X -20 with 2 and 0.5 puts it at X -17.5.
    ''' </summary>
    Friend Sub DrawSkirtBackSsBoxPleat(ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)
        DrawMarkings(BSideHip, BSideHem)
        dpP0.X = BSideHip.X + udtSetting.PleatWidth
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHem.X + udtSetting.PleatWidth
        dpP1.Y = BSideHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = BSideHip.X + udtSetting.PleatWidth
        dpP0.Y = BSideHip.Y
        AddLineBP(dpP0, BSideHip)

        dpP0.X = BSideHem.X + udtSetting.PleatWidth
        dpP0.Y = BSideHem.Y
        DrawHemline(dpP0, BSideHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y - udtSetting.HemWidth
            dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Same strip as the front side-seam pleat, but built toward +X from the panel seam running
    ''' from FLDartPoint to FCenterHem. SkirtFrontPrincessHemShapes calls DrawSkirtFrontSsBoxPleat
    ''' rather than this routine.
    ''' </summary>
    Friend Sub DrawPrincessSkirtFrontSsBoxPleat(ByVal FLDartPoint As Point2d, ByVal FCenterHem As Point2d)

        DrawMarkings(FLDartPoint, FCenterHem)
        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        dpP1.X = FCenterHem.X + udtSetting.PleatWidth
        dpP1.Y = FCenterHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        AddLineBP(dpP0, FLDartPoint)
        dpP0.X = FCenterHem.X + udtSetting.PleatWidth
        dpP0.Y = FCenterHem.Y
        DrawHemline(dpP0, FCenterHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FCenterHem.X
            dpP0.Y = FCenterHem.Y - udtSetting.HemWidth
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Princess back pleat strip, built toward -X from the panel seam. With BCenterHem.X -15,
    ''' PleatWidth 2 and SeamAll 0.5 the allowance vertical falls at X -17.5.
    ''' </summary>
    Friend Sub DrawPrincessSkirtBackSsBoxPleat(ByVal BLDartPoint As Point2d, ByVal BCenterHem As Point2d)

        DrawMarkings(BLDartPoint, BCenterHem)
        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        dpP1.X = BCenterHem.X - udtSetting.PleatWidth
        dpP1.Y = BCenterHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        AddLineBP(dpP0, BLDartPoint)
        dpP0.X = BCenterHem.X - udtSetting.PleatWidth
        dpP0.Y = BCenterHem.Y
        DrawHemline(dpP0, BCenterHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BCenterHem.X
            dpP0.Y = BCenterHem.Y - udtSetting.HemWidth
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Toddler variant of the front princess hem, drawn the same way whatever udtStyle.HemShape is.
    ''' Its points are ByRef, so a Vee neckline's lowered FCenterHem.Y returns to the caller. The
    ''' centre panel's layer is chosen by garment type first: Bodice, 2 and 4 use layer 100 on any
    ''' component, SkirtTrouser, SkirtWrap and 14 choose by component, and 5, 6 and 7 keep the side
    ''' panel's layer.
    ''' </summary>
    Friend Sub ToddlerSkirtFrontPrincessHemShapes(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FLDartPoint As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        Dim ngExtQt As Double, nhDepthQt As Double
        GetExtensions(ngExtQt, nhDepthQt)

        ' The side panel layer is picked by component only: 102 for 1 to 3 and 109 for 5. Other
        ' component values leave the current layer.
        Select Case giComponentFlag
            Case 1, 2, 3
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
            Case 5
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)
        End Select
        Select Case giComponentFlag
            Case 1, 2, 3
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
            Case 5
        End Select
        Select Case udtStyle.FNeckline
            Case ModbSloper.Vee
                FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End Select

        AddLineBP(FCenterHem, FLDartPoint)

        ' With a centre extension, the side panel hem arcs through a point 0.25 left of FCenterHem
        ' at CfHem's Y, and gdFHemline briefly holds that arc length.
        If udtSetting.CfExtension <> 0 Then
            dpP1.X = FCenterHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(FCenterHem, dpP1, FSideHem)
            gdFHemline = LENGTHOFARC(FSideHem, dpP1, FCenterHem) + gdFHemlineExt
        Else
            If udtStyle.HemlineTreatment > ModbSloper.None Then
                AddLineBP(FSideHem, FCenterHem)
            Else
                Select Case udtStyle.FNeckline
                    Case ModbSloper.Vee
                        AddLineBP(FSideHem, FCenterHem)
                    Case Else
                        Select Case udtStyle.ULength
                            Case 4
                                AddLineBP(FSideHem, FCenterHem)
                            Case Else
                                DrawHemline(FSideHem, FCenterHem)
                        End Select
                End Select
            End If
        End If
        Select Case giGarmentType
            Case ModbSloper.Bodice, 2, 4
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
            Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
            Case 5

            Case 6

            Case 7

        End Select
        Select Case giComponentFlag
            Case 1, 2, 3
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
            Case 5
        End Select
        AddLineBP(FCenterHem, FLDartPoint)
        ' The centre hem gets DrawHemline whenever no treatment is set, without the ULength,
        ' closure or wrap-shape checks of the non-toddler routine.
        If udtStyle.HemlineTreatment > ModbSloper.None Then
            AddLineBP(CfHem, FCenterHem)
        Else
            DrawHemline(CfHem, FCenterHem)
        End If
        ' Here the seam hemline has no bodice exclusion, so it is drawn for every garment type
        ' once a seam allowance is set and the treatment is None.
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
            End If
        End If
        ' The straight side-to-centre distance replaces any arc length stored above, so gdFHemline
        ' always ends on this value.
        gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

    End Sub

    ''' <summary>
    ''' Toddler back variant with the same shape groups as SkirtBackPrincessHemShapes. The
    ''' differences are that layers are chosen by garment type as in the toddler front, the points
    ''' are ByRef, and no kick pleat is drawn. Shape 8 is not matched here, so it draws nothing.
    ''' </summary>
    Friend Sub ToddlerSkirtBackPrincessHemShapes(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef BLDartPoint As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        Select Case udtStyle.HemShape
            Case ModbSloper.Square, ModbSloper.PartCircular
                ' Bodice, 2 and 4 use layer 105 on any component. SkirtTrouser, SkirtWrap and 14
                ' choose 105 or 113 by component. Types 5, 6 and 7 keep the current layer.
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 105)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 113)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                If udtSetting.CbExtension <> 0 Then
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    AddArcBP(BCenterHem, dpP1, BSideHem)
                    ' The extension arc length again adds gdHemLength and gdBHemlineExt, and the
                    ' straight distance stored at the end of this case replaces it.
                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    If udtStyle.HemlineTreatment > ModbSloper.None Then
                        AddLineBP(BSideHem, BCenterHem)
                    Else
                        Select Case udtStyle.ULength
                            Case 4
                                AddLineBP(BSideHem, BCenterHem)
                            Case Else
                                DrawHemline(BSideHem, BCenterHem)
                        End Select

                    End If
                End If

                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 104)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 112)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                ' For a bodice, the hip-level marking runs across the centre panel from the panel
                ' seam's X to CbHem.X.
                If giGarmentType = ModbSloper.Bodice Then
                    dpP0.X = BLDartPoint.X
                    dpP0.Y = BSideHip.Y
                    dpP1.X = CbHem.X
                    dpP1.Y = BSideHip.Y
                    DrawMarkings(dpP0, dpP1)
                End If
                If udtStyle.HemlineTreatment > ModbSloper.None Then
                    AddLineBP(CbHem, BCenterHem)
                Else
                    Select Case udtStyle.ULength
                        Case 4
                            AddLineBP(CbHem, BCenterHem)
                        Case Else
                            DrawHemline(CbHem, BCenterHem)
                    End Select
                End If
                ' Unlike the toddler front, the straight back seam hemline still skips Bodice
                ' garments.
                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        If Not giGarmentType = ModbSloper.Bodice Then
                            DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                        End If

                    End If
                End If
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Shapes 3 and 4 give a straight side-panel hem unless an extension arcs it, and a
            ' straight centre-back hem.
            Case 3, 4
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 105)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 113)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(BCenterHem, BLDartPoint)
                If udtSetting.CbExtension <> 0 Then
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    AddArcBP(BCenterHem, dpP1, BSideHem)
                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    AddLineBP(BSideHem, BCenterHem)
                End If
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 104)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 112)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select

                AddLineBP(BCenterHem, BLDartPoint)
                AddLineBP(CbHem, BCenterHem)
                ' gdBHemline ends as the straight side-to-centre distance plus gdBHemlineExt.
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case ModbSloper.DoubleHip
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 105)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 113)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                ' The double-hip hem end comes from FindInt against the BSideHem–CbHem line, with
                ' a vertical probe 50 units lower in Y than BCenterHem.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                FindInt(BCenterHem, dpP0, BSideHem, CbHem, TopInt1)
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(BSideHem, TopInt1)
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 104)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 112)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(TopInt1, CbHem)
                ' The stored length is the straight BSideHem-to-CbHem distance.
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case ModbSloper.Triangular
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 105)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 113)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                ' The triangular back raises the side corner by BackHemDepth and finds TopInt1
                ' against the dpP1–CbHem line.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                dpP1.X = BSideHem.X
                dpP1.Y = BSideHem.Y - udtSetting.BackHemDepth
                FindInt(BCenterHem, dpP0, dpP1, CbHem, TopInt1)
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(dpP1, BSideHem)
                AddLineBP(dpP1, TopInt1)
                Select Case giGarmentType
                    Case ModbSloper.Bodice, 2, 4
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case ModbSloper.SkirtTrouser, ModbSloper.SkirtWrap, 14
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, 104)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, 112)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                    Case 5

                    Case 6

                    Case 7

                End Select
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                    Case 5
                End Select
                AddLineBP(TopInt1, BLDartPoint)
                AddLineBP(TopInt1, CbHem)
                ' As in the non-toddler back, the length runs from the raised corner dpP1 to
                ' CbHem.
                gdBHemline = LINELENGTH(dpP1, CbHem) + gdBHemlineExt

        End Select
    End Sub

    ''' <summary>
    ''' Side-seam box pleat whose direction follows giFBodySide: side 0 builds it PleatWidth toward
    ''' -X and side 1 toward +X. The fold marking is drawn before the side test, so any other side
    ''' value yields only that marking. The hem across the pleat uses DrawHemline for None or Godets
    ''' treatments and a plain line otherwise. The allowance lines come only with those two
    ''' treatments and a positive SeamAll.
    ''' </summary>
    Friend Sub DrawSkirtFrontSideBoxPleat(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)
        DrawMarkings(FSideHip, FSideHem)
        Select Case giFBodySide
            Case 0
                dpP0.X = FSideHip.X - udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                dpP1.X = FSideHem.X - udtSetting.PleatWidth
                dpP1.Y = FSideHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FSideHip.X - udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                AddLineBP(dpP0, FSideHip)
                dpP0.X = FSideHem.X - udtSetting.PleatWidth
                dpP0.Y = FSideHem.Y
                ' Godets is treated like no treatment here, so the pleat hem keeps the DrawHemline
                ' styling.
                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        DrawHemline(dpP0, FSideHem)
                    Case Else
                        AddLineBP(dpP0, FSideHem)
                End Select

                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = FSideHem.X
                            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select

            ' Side 1 repeats the side 0 steps with every PleatWidth and SeamAll offset added
            ' instead of subtracted.
            Case 1
                dpP0.X = FSideHip.X + udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                dpP1.X = FSideHem.X + udtSetting.PleatWidth
                dpP1.Y = FSideHem.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FSideHip.X + udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                AddLineBP(dpP0, FSideHip)
                dpP0.X = FSideHem.X + udtSetting.PleatWidth
                dpP0.Y = FSideHem.Y
                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        DrawHemline(dpP0, FSideHem)
                    Case Else
                        AddLineBP(dpP0, FSideHem)
                End Select

                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = FSideHem.X
                            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                            dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back mirror of the front side pleat: side 0 builds toward +X and side 1 toward -X. The fold
    ''' marking is inside each case, so other giBBodySide values draw nothing at all.
    ''' </summary>
    Friend Sub DrawSkirtBackSideBoxPleat(ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)
        Select Case giBBodySide
            Case 0
                DrawMarkings(BSideHip, BSideHem)
                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X + udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                AddLineBP(dpP0, BSideHip)

                dpP0.X = BSideHem.X + udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y
                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        DrawHemline(dpP0, BSideHem)
                    Case Else
                        AddLineBP(dpP0, BSideHem)
                End Select
                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP0.Y = BSideHem.Y
                            dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = BSideHem.X
                            dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                            dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
            ' With BSideHem.X -20, PleatWidth 2 and SeamAll 0.5, side 1 puts the allowance
            ' vertical at X -22.5.
            Case 1
                DrawMarkings(BSideHip, BSideHem)
                dpP0.X = BSideHip.X - udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X - udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = BSideHip.X - udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                AddLineBP(dpP0, BSideHip)

                dpP0.X = BSideHem.X - udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y
                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        DrawHemline(dpP0, BSideHem)
                    Case Else
                        AddLineBP(dpP0, BSideHem)
                End Select

                Select Case udtStyleText.HemlineTreatment
                    Case "None", "Godets"
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP0.Y = BSideHem.Y
                            dpP1.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = BSideHem.X
                            dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                            dpP1.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Princess front side pleat, always built toward +X with no body-side or treatment test. It
    ''' draws the same lines as DrawPrincessSkirtFrontSsBoxPleat.
    ''' </summary>
    Friend Sub DrawPrincessSkirtFrontSideBoxPleat(ByVal FLDartPoint As Point2d, ByVal FCenterHem As Point2d)

        DrawMarkings(FLDartPoint, FCenterHem)
        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        dpP1.X = FCenterHem.X + udtSetting.PleatWidth
        dpP1.Y = FCenterHem.Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        AddLineBP(dpP0, FLDartPoint)
        dpP0.X = FCenterHem.X + udtSetting.PleatWidth
        dpP0.Y = FCenterHem.Y
        DrawHemline(dpP0, FCenterHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FCenterHem.X
            dpP0.Y = FCenterHem.Y - udtSetting.HemWidth
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Princess back side pleat, always built toward -X. It draws the same lines as
    ''' DrawPrincessSkirtBackSsBoxPleat, with the allowance vertical at BCenterHem.X less PleatWidth
    ''' and SeamAll.
    ''' </summary>
    Friend Sub DrawPrincessSkirtBackSideBoxPleat(ByVal BLDartPoint As Point2d, ByVal BCenterHem As Point2d)

        DrawMarkings(BLDartPoint, BCenterHem)
        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        dpP1.X = BCenterHem.X - udtSetting.PleatWidth
        dpP1.Y = BCenterHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        AddLineBP(dpP0, BLDartPoint)
        dpP0.X = BCenterHem.X - udtSetting.PleatWidth
        dpP0.Y = BCenterHem.Y
        DrawHemline(dpP0, BCenterHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BCenterHem.X
            dpP0.Y = BCenterHem.Y - udtSetting.HemWidth
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

End Module
