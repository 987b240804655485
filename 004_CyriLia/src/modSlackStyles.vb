Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modSlackStyles

    ''' <summary>
    ''' FExtension is filled by GetExtensions for bodysuit styles and is then used directly as an X
    ''' coordinate for the front closure extension, so it is an absolute position rather than a
    ''' width added to CfWaistPt.X.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double

    ''' <summary>
    ''' SidePanelSlacksFront totals the drawn front side seam here: waist to hip, the hip drop, then
    ''' the leg. SlacksSidePanel reads it as the strip height, so the front has to run before the
    ''' strip.
    ''' </summary>
    Dim dFSideseamLength As Double

    ''' <summary>
    ''' Holds the return flag of the gActiveCAD First, Next, SelectAll and DeSelectAll calls; the
    ''' layer-merging loops keep walking entities while it stays True.
    ''' </summary>
    Dim bReturnVal As Boolean

    ''' <summary>
    ''' Holds the layer of the entity under EHandle inside the merging loops; EHandle is the entity
    ''' handle that First and Next advance through the drawing.
    ''' </summary>
    Dim lLayer As Long
    Dim EHandle As Long

    Dim InseamAtHem As modStructures.Point2d
    Dim gdpFSideseamAtHem As modStructures.Point2d
    Dim gdpFInseam As modStructures.Point2d
    Dim gdpFInseamAtHem As modStructures.Point2d

    ''' <summary>
    ''' Front inseam length in the no-side-seam front: the straight run from the crotch-extension
    ''' end to Inseam plus the crotch-extension arc.
    ''' </summary>
    Dim gdFInseamLen As Double

    ''' <summary>
    ''' Copy of the front hem point Ss made by NoSideseamSlacksFront; NoSideseamSlacksBack measures
    ''' its turning angle against it and aligns the back to it.
    ''' </summary>
    Dim gdpFSsAtHem As modStructures.Point2d
    Dim FCenterHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d

    ''' <summary>
    ''' Set by both no-side-seam routines: SeamAll when HemlineTreatment is positive and not 6,
    ''' otherwise HemWidth (so treatment 0 and treatment 6 both take HemWidth).
    ''' </summary>
    Dim HemAllowance As Double
    Dim YokeSideWaist As modStructures.Point2d
    Dim BackYokePt As modStructures.Point2d
    Dim FMidCrotch As modStructures.Point2d
    Dim BMidCrotch As modStructures.Point2d
    Dim CfWaistPt As modStructures.Point2d
    Dim CenterWaist As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim SsPivotPt As modStructures.Point2d
    Dim INPivotPt As modStructures.Point2d
    Dim SsAtKnee As modStructures.Point2d
    Dim InseamAtKnee As modStructures.Point2d
    Dim BInseamAtKnee As modStructures.Point2d
    Dim BCrotchPt As modStructures.Point2d
    Dim BSs As modStructures.Point2d
    Dim BInseam As modStructures.Point2d
    Dim BikeFCrotchPt As modStructures.Point2d
    Dim BikeFInseam As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim CenterHem As modStructures.Point2d
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double
    Dim CbWaistPt As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim LDart1 As modStructures.Point2d
    Dim DartPt1 As modStructures.Point2d
    Dim RDart1 As modStructures.Point2d
    Dim RDart2 As modStructures.Point2d
    Dim LDart2 As modStructures.Point2d
    Dim DartPt2 As modStructures.Point2d
    Dim RDart3 As modStructures.Point2d
    Dim LDart3 As modStructures.Point2d
    Dim DartPt3 As modStructures.Point2d
    Dim RDart4 As modStructures.Point2d
    Dim LDart4 As modStructures.Point2d
    Dim DartPt4 As modStructures.Point2d
    ''' <summary>
    ''' Scratch points reused by nearly every routine and by helpers such as DrawPantsCrotchTuck and
    ''' GetFrontKneeLine; each one is rebuilt just before the call that reads it, and none keeps a
    ''' meaning across calls.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim Ss As modStructures.Point2d
    Dim Inseam As modStructures.Point2d
    ''' <summary>
    ''' Reused for several unrelated quantities: the crotch-curve arc length, the straight inseam
    ''' length, the X gap between the front and back side hips, and the waist-to-hip length. Read it
    ''' only right after it is assigned.
    ''' </summary>
    Dim LegLength As Double
    Dim ArcLength As Double
    Dim CrotchInt As modStructures.Point2d
    Dim MidCrotch As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim FMidSideHip As modStructures.Point2d
    Dim BMidSideHip As modStructures.Point2d
    Dim FCrotchPt As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Angle returned by CalcAngle. In the front leg-style-2 hem it is doubled to place
    ''' InseamAtHem. In the no-side-seam back, half of it turns the back about BSideHip.
    ''' </summary>
    Dim DartAngle As Double

    ''' <summary>
    ''' P0 and P1 hold points found along the side curve or along the seam allowance; Locate and
    ''' LocatePtArc reassign them before each use.
    ''' </summary>
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d

    ''' <summary>
    ''' Draws the one-piece front leg on layer 108: waist, side to hip, hip marks, knee line,
    ''' grainline, crotch curve, side seam and inseam, then cuff or hem, tuck, seams, label and
    ''' jumpsuit placement. Any exception stops drawing at that point and goes to GeneralError with
    ''' this method's name; entities already added stay in the drawing.
    ''' </summary>
    Friend Sub SlacksFront()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' All twenty arguments are this module's shared fields. Everything below reads them,
            ' so this call must come first; every front and back routine makes the same call
            ' before deriving its own points.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            ' Ss and Inseam become the side-seam and inseam hem points. The knee line and
            ' grainline depend on them, so this call must precede GetFrontKneeLine.
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            ' The extension is fetched only for a bodysuit jumpsuit, the same condition under
            ' which FExtension is later drawn.
            If (giGarmentType = 11) And (udtStyleText.UStyle = "Bodysuit") Then
                GetExtensions(FExtension, BExtension)
            End If

            ' Middle point for the curved waist-to-hip side: same X as the side hip and a quarter
            ' unit higher, so the arc from FSideWaist bends only slightly near the hip.
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + (1 / 4)

            ' LWaist 1 or 3 draws a casing. LWaist 2 or 4 draws a plain waist line and stores its
            ' length in gdFWaistLength. Any other value draws no waist edge and leaves
            ' gdFWaistLength untouched.
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' WaistFit 3 gives a straight waist-to-hip side; every other value curves it through
            ' FMidSideHip.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            ' The hip-line marking runs across at side-hip height, from the X of FMidHip to the
            ' side hip.
            dpP0.X = FMidHip.X
            dpP0.Y = FSideHip.Y

            DrawMarkings(dpP0, FSideHip)
            FilledRectangleMarking(FSideHip)

            ' The side seam drops straight down from the hip by 1 + HipShape. For example,
            ' HipShape 0.5 ends it 1.5 below FSideHip. The same drop point is used again as the
            ' start of the leg-style-2 cuff.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)

            AddLineBP(FSideHip, dpP1)

            ' The knee line only appears when PantsFinLength exceeds KneeDepth minus
            ' gdCrotchDepth. With KneeDepth 22 and gdCrotchDepth 10, the finished length must be
            ' more than 12. gdFKneeWidth is only refreshed in that case.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            ' The grainline sits FGrain from the side hip. It runs from hip height to 2 units
            ' above the hem point Ss, since Y falls toward the hem.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2

            DrawGrainline(dpP0, dpP1)

            ' The crotch curve is measured right after it is drawn so that gdFCrotchLength can add
            ' it to the straight centre-front segment.
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            If (giGarmentType = 11) And (udtStyleText.UStyle = "Bodysuit") Then
                ' Closure 1 marks the centre front and builds the extension out to X = FExtension.
                ' The top edge is drawn only when ULength is non-zero, then the vertical edge from
                ' waist height to FMidHip height, then the bottom edge back to FMidHip. Other
                ' closures get a plain centre-front line.
                Select Case udtStyle.UClosure
                    Case 1
                        DrawCF(CfWaistPt, FMidHip)
                        If udtStyle.ULength <> 0 Then
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            AddLineBP(CfWaistPt, dpP0)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FMidHip.Y
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = FMidHip.Y
                        AddLineBP(FMidHip, dpP1)
                    Case Else
                        AddLineBP(CfWaistPt, FMidHip)
                End Select
            Else
                AddLineBP(CfWaistPt, FMidHip)
            End If

            ' Crotch length is the straight centre-front segment from waist to FMidHip plus the
            ' arc length. It uses that segment even when the extension was drawn instead.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' SsAtKnee.Y lets the side seam and inseam bend at the knee height chosen by
            ' GetFrontKneeLine.
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            ' This front chooses cuffs from the style text. SlacksBack and the other routines test
            ' HemlineTreatment = 5 instead.
            If udtStyleText.HemlineTreatment = "Cuffs" Then
                Select Case udtStyle.PantLegStyle
                    ' The leg-style-2 cuff runs from the hip drop point to the crotch-extension
                    ' end. That end uses FCrotchExt as an absolute X (FCrotchExt - 3/4) and lies
                    ' FCrotchExt below FCrotchPt.
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - (3 / 4)
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    ' Leg styles 1 and 4 pass two points at the knee height formula FSideWaist.Y -
                    ' KneeDepth + SsDrop. Leg style 3 and any other value get no cuff.
                    Case 1, 4
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                ' Without cuffs, leg styles 1, 2 and 5 get a hemline unless giGarmentType is 1;
                ' styles 3 and 4 get none here.
                Select Case udtStyle.PantLegStyle
                    Case 1, 2, 5
                        If giGarmentType <> 1 Then
                            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
                        End If
                End Select
            End If

            ' Seated figures get a crotch tuck. It runs after gdFCrotchLength has been computed,
            ' because the tuck overwrites LegLength, dpP0 and dpP1.
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            ' Seams are added only when SeamAll is positive, after the outline of layer 108 is
            ' complete.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' A Front label is drawn only for garment type 6 or for a bodysuit with non-zero
            ' ULength. It sits at half the side-hip X, one unit below the front dart length.
            If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
                dpP0.X = FSideHip.X / 2
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Front"
                DrawStyleText(dpP0, 108)
            End If

            ' A jumpsuit front is offset by the negated waist height, raised 3 more for ULength 1
            ' or 2 and 7 more for ULength 4. With CfWaistPt.Y = 30 and ULength 4, the Y offset is
            ' -37. gdSloperYOffset keeps the unshifted waist Y. Other garments are not offset
            ' here.
            Select Case giGarmentType
                Case 11 ' Jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    SeparatePieces(108, dpP0)
                    ChangeJumpsuitLayers(108, 100)
                    gdSloperYOffset = CfWaistPt.Y
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of SlacksFront on layer 112. It is mirrored in X: the grain, knee and cuff
    ''' points subtract BGrain. It has no exception handler, so a failure goes to the caller. It
    ''' always finishes by storing the X offset it used in gdSloperXOffset.
    ''' </summary>
    Friend Sub SlacksBack()


        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' Fills the module's Ss and Inseam with the back hem points, replacing whatever a front
        ' routine left there.
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' Quarter-unit middle point for the curved back side, mirroring FMidSideHip.
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + (1 / 4)

        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        ' WildCut forces a straight waist-to-hip side whatever WaistFit says.
        If udtStyle.WildCut Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        dpP0.X = BMidHip.X
        dpP0.Y = BSideHip.Y

        DrawMarkings(dpP0, BSideHip)
        FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(BSideHip, dpP1)


        ' The back grainline sits BGrain toward negative X from the side hip and ends 2 units
        ' above the hem.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2

        DrawGrainline(dpP0, dpP1)

        ' Same knee-line rule as the front; only when the finished length is past KneeDepth -
        ' gdCrotchDepth is gdBKneeWidth updated.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        ' The centre-back line runs from FMidHip's back twin up to the waist. Its straight length
        ' plus the seat arc gives gdBCrotchLength.
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Treatment 5 selects a cuff. Leg style 2 starts at the point HipDepth + 1 below the side
        ' waist and ends at BCrotchPt. Leg styles 1 and 4 use the mirrored knee points at
        ' BSideHip.X - BGrain ± (BHem/2 + KneeCir).
        If udtStyle.HemlineTreatment = 5 Then 'rolled cuff
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        End If
        ' Every non-cuff back with leg style 1, 2 or 5 gets a hemline, except garment type 1.
        If udtStyle.HemlineTreatment <> 5 Then
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    If giGarmentType <> 1 Then
                        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
                    End If
            End Select
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        ' The Back label goes 2 units in from -gdBodyWidth and 4 below the centre-back waist.
        If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Back"
            DrawText(dpP0, 112)
        End If

        ' A jumpsuit back takes gdBackXOffset with the same Y offsets as the front, still computed
        ' from CfWaistPt.Y. Otherwise the back is offset by FSideHip.X in X only. Either X is then
        ' saved in gdSloperXOffset.
        Select Case giGarmentType
            Case 11 ' Jumpsuit
                dpP0.X = gdBackXOffset
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 4
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.Y = -CfWaistPt.Y
                End Select

                SeparatePieces(112, dpP0)
                ChangeJumpsuitLayers(112, 104)
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                SeparatePieces(112, dpP0)
        End Select
        gdSloperXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the front crotch padding on layer 109. It then calls BikeShortsBack and
    ''' BikeShortsLiningFront in that order. Both read BikeFCrotchPt and BikeFInseam as this routine
    ''' leaves them, so they rely on this routine running first.
    ''' </summary>
    Friend Sub BikeShortsFront()

        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        ' BikeFCrotchPt takes the place of FCrotchPt in the argument list, so the front crotch
        ' point is stored in the padding-specific field.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, BikeFCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' BikeFInseam first holds the front inseam hem point; it is reassigned twice below.
        SlackFrontPantLength(Ss, BikeFInseam)

        ' Inseam-side knee point from the default knee formula: grain X plus FHem/2 + KneeCir, at
        ' height FSideWaist.Y - KneeDepth + SsDrop.
        InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
        InseamAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' PantLenOption 1 or 2 uses an arc from the crotch point, through a point a quarter above
        ' the inseam hem, to that hem. Other options use the knee inseam point instead.
        ' LocatePtArc gets a distance of 3 and writes its result back into BikeFInseam, which from
        ' then on marks the padding's lower inseam end.
        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BikeFInseam.X
                dpP0.Y = BikeFInseam.Y + (1 / 4)
                LocatePtArc(BikeFCrotchPt, dpP0, BikeFInseam, 3, BikeFInseam)

            Case Else
                dpP0.X = InseamAtKnee.X
                dpP0.Y = InseamAtKnee.Y + (1 / 4)
                LocatePtArc(BikeFCrotchPt, dpP0, InseamAtKnee, 3, BikeFInseam)
        End Select

        ' The padding's upper edge follows the same crotch curve as the pant front.
        AddArcBP(FMidHip, FMidCrotch, BikeFCrotchPt)


        ' The second arc from FMidHip runs through a point 5 lower in X and 2 above the crotch
        ' point, and ends 5 lower in X and 1 above it. For crotch point (12, -10), those are (7,
        ' -8) and (7, -9).
        dpP0.X = BikeFCrotchPt.X - 5
        dpP0.Y = BikeFCrotchPt.Y + 2


        dpP1.X = BikeFCrotchPt.X - 5
        dpP1.Y = BikeFCrotchPt.Y + 1

        AddArcBP(FMidHip, dpP0, dpP1)


        ' Locate is given BikeFInseam, BikeFCrotchPt and a distance of -1, and stores its result
        ' back in BikeFInseam before the closing arc starts there.
        Locate(BikeFInseam, BikeFCrotchPt, -1, BikeFInseam)

        dpP0.X = BikeFInseam.X - 1
        dpP0.Y = BikeFInseam.Y + (1 / 2)

        ' The closing arc ends at the same point as the second arc, (crotch X - 5, crotch Y + 1),
        ' so the two curves meet.
        dpP1.X = BikeFCrotchPt.X - 5
        dpP1.Y = BikeFCrotchPt.Y + 1
        AddArcBP(BikeFInseam, dpP0, dpP1)


        ' The label sits 4 lower in X than the crotch point and 2 below FMidHip.
        dpP0.X = BikeFCrotchPt.X - 4
        dpP0.Y = FMidHip.Y - 2
        gsPieceName = "Crotch Padding"
        DrawText(dpP0, 109)

        If udtSetting.SeamAll > 0 Then
            AddSeams(109, colLSFront, True)
        End If

        Select Case giGarmentType
            Case 11 ' Jumpsuit
                dpP0.X = 10
                dpP0.Y = -25
            Case Else
                dpP0.X = 10
                dpP0.Y = 0

        End Select


        BikeShortsBack()

        BikeShortsLiningFront()

    End Sub

    ''' <summary>
    ''' Draws the back padding on layer 113 with mirrored offsets (+5 in X instead of -5). It aligns
    ''' it against the front padding's BikeFCrotchPt and BikeFInseam, moves it onto layer 109 in the
    ''' front colour, and then offsets layer 109 as one set.
    ''' </summary>
    Friend Sub BikeShortsBack()

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        ' BSs and BInseam hold the back hem points, so the front's Ss and BikeFInseam stay intact
        ' for AlignPieces below.
        SlackBackPantLength(BSs, BInseam)
        BInseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
        BInseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' Same choice as the front: 3 units along an arc ending at the hem for options 1 and 2, or
        ' ending at the knee inseam otherwise; the result overwrites BInseam.
        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BInseam.X
                dpP0.Y = BInseam.Y + (1 / 4)
                LocatePtArc(BCrotchPt, dpP0, BInseam, 3, BInseam)
            Case Else
                dpP0.X = BInseamAtKnee.X
                dpP0.Y = BInseamAtKnee.Y + (1 / 4)
                LocatePtArc(BCrotchPt, dpP0, BInseamAtKnee, 3, BInseam)
        End Select
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        dpP0.X = BCrotchPt.X + 5
        dpP0.Y = BCrotchPt.Y + 2
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1

        AddArcBP(BMidHip, dpP0, dpP1)

        ' As on the front, Locate gets a distance of -1 from BInseam toward BCrotchPt and writes
        ' back into BInseam.
        Locate(BInseam, BCrotchPt, -1, BInseam)

        dpP0.X = BInseam.X + 1
        dpP0.Y = BInseam.Y + (1 / 2)
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BInseam, dpP0, dpP1)

        ' Back padding seams are added while it is still on layer 113, before it is aligned and
        ' merged.
        If udtSetting.SeamAll > 0 Then
            AddSeams(113, colLSBack, True)
        End If
        ' AlignPieces gets layer 113's crotch point and inseam end, paired with the front's
        ' matching crotch point and inseam end.
        AlignPieces(113, BCrotchPt, BInseam, BikeFCrotchPt, BikeFInseam)

        ' ChangeSelectedLayer moves layer 113 onto 109 with colLSFront, so the following
        ' SeparatePieces on 109 offsets front and back padding together.
        ChangeSelectedLayer(113, 109, colLSFront)


        ' The joined padding is offset 10 in X, and 25 down for a jumpsuit or not down at all
        ' otherwise.
        Select Case giGarmentType
            Case 11 ' Jumpsuit

                dpP0.X = 10
                dpP0.Y = -25


            Case Else

                dpP0.X = 10
                dpP0.Y = 0

        End Select

        SeparatePieces(109, dpP0)

    End Sub

    ''' <summary>
    ''' Redraws the front padding outline on layer 110 and scales it by 1.45 in X and 1.35 in Y. It
    ''' then labels it and calls BikeShortsLiningBack, which aligns to the BikeFCrotchPt and
    ''' BikeFInseam recomputed here.
    ''' </summary>
    Friend Sub BikeShortsLiningFront()
        gActiveCAD.SetLayer(-1, 110)
        gActiveCAD.SetColor(-1, colLSSFront)
        ' Repeats the padding's point setup so BikeFCrotchPt and BikeFInseam are rebuilt from the
        ' measurements rather than reused.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, BikeFCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackFrontPantLength(Ss, BikeFInseam)

        InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
        InseamAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BikeFInseam.X
                dpP0.Y = BikeFInseam.Y + (1 / 4)
                LocatePtArc(BikeFCrotchPt, dpP0, BikeFInseam, 3, BikeFInseam)
            Case Else
                dpP0.X = InseamAtKnee.X
                dpP0.Y = InseamAtKnee.Y + (1 / 4)
                LocatePtArc(BikeFCrotchPt, dpP0, InseamAtKnee, 3, BikeFInseam)
        End Select

        AddArcBP(FMidHip, FMidCrotch, BikeFCrotchPt)

        dpP0.X = BikeFCrotchPt.X - 5
        dpP0.Y = BikeFCrotchPt.Y + 2

        dpP1.X = BikeFCrotchPt.X - 5
        dpP1.Y = BikeFCrotchPt.Y + 1

        AddArcBP(FMidHip, dpP0, dpP1)

        Locate(BikeFInseam, BikeFCrotchPt, -1, BikeFInseam)

        dpP0.X = BikeFInseam.X - 1
        dpP0.Y = BikeFInseam.Y + (1 / 2)

        dpP1.X = BikeFCrotchPt.X - 5
        dpP1.Y = BikeFCrotchPt.Y + 1

        AddArcBP(BikeFInseam, dpP0, dpP1)

        ' Scale factors: a piece 4 units wide and 3 tall becomes 5.8 by 4.05. The origin passed is
        ' dpP0 as the closing arc left it: 1 lower in X and 1/2 above BikeFInseam.
        Dim SFactors As modStructures.Point2d
        SFactors.X = 1.45
        SFactors.Y = 1.35

        ' This function will resize selected pieces.
        ScaleSelectedPieces(110, dpP0, SFactors)


        dpP0.X = FCrotchPt.X - 4
        dpP0.Y = FMidHip.Y - 2
        gsPieceName = "Crotch Pad Lining"
        DrawText(dpP0, 110)

        BikeShortsLiningBack()
    End Sub

    ''' <summary>
    ''' Back lining on layer 114: the same outline as BikeShortsBack, scaled by the same factors
    ''' about dpP0. It is aligned to the front lining's points, merged onto layer 110 in
    ''' colLSSFront, seamed, and offset.
    ''' </summary>
    Friend Sub BikeShortsLiningBack()
        gActiveCAD.SetLayer(-1, 114)
        gActiveCAD.SetColor(-1, colLSSBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(BSs, BInseam)
        BInseamAtKnee.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
        BInseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        Select Case udtStyle.PantLenOption
            Case 1, 2
                dpP0.X = BInseam.X
                dpP0.Y = BInseam.Y + (1 / 4)

                LocatePtArc(BCrotchPt, dpP0, BInseam, 3, BInseam)
            Case Else
                dpP0.X = BInseamAtKnee.X
                dpP0.Y = BInseamAtKnee.Y + (1 / 4)
                LocatePtArc(BCrotchPt, dpP0, BInseamAtKnee, 3, BInseam)
        End Select

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        dpP0.X = BCrotchPt.X + 5
        dpP0.Y = BCrotchPt.Y + 2

        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1

        AddArcBP(BMidHip, dpP0, dpP1)

        Locate(BInseam, BCrotchPt, -1, BInseam)

        dpP0.X = BInseam.X + 1
        dpP0.Y = BInseam.Y + (1 / 2)
        dpP1.X = BCrotchPt.X + 5
        dpP1.Y = BCrotchPt.Y + 1
        AddArcBP(BInseam, dpP0, dpP1)
        Dim SFactors As modStructures.Point2d
        SFactors.X = 1.45
        SFactors.Y = 1.35
        ' The scale origin is again the middle point of the closing arc, here 1 higher in X and
        ' 1/2 above BInseam.
        ScaleSelectedPieces(114, dpP0, SFactors)

        AlignPieces(114, BCrotchPt, BInseam, BikeFCrotchPt, BikeFInseam)

        ChangeSelectedLayer(114, 110, colLSSFront)

        ' Seams are added after the merge, so layer 110 holds both lining halves when AddSeams
        ' runs. The padding itself seams 109 and 113 before merging.
        If udtSetting.SeamAll > 0 Then
            AddSeams(110, colLSSFront, True)
        End If
        ' The lining is offset 10 in X, and 45 down for a jumpsuit or 10 up otherwise, away from
        ' the padding.
        Select Case giGarmentType
            Case 11 ' Jumpsuit
                dpP0.X = 10
                dpP0.Y = -45


            Case Else
                dpP0.X = 10
                dpP0.Y = 10

        End Select

        SeparatePieces(110, dpP0)

    End Sub




    ''' <summary>
    ''' Splits the front at the knee into an upper piece on layer 108 and a lower piece labelled on
    ''' layer 109, each with its own grainline, seams and offset. The knee height is fixed by the
    ''' knee-depth formula whatever the leg style.
    ''' </summary>
    Friend Sub ChevronSlacksFront()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            ' Here the extension is fetched for any bodysuit, but it is still only drawn for a
            ' bodysuit jumpsuit.
            If udtStyleText.UStyle = "Bodysuit" Then
                GetExtensions(FExtension, BExtension)
            End If

            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + (1 / 4)
            ' This replaces the knee Y from GetFrontKneeLine with FSideWaist.Y - KneeDepth +
            ' SsDrop. For example, waist 30, KneeDepth 22 and SsDrop 0.5 give 8.5. The grainlines
            ' and the Lower Front label below key off this height.
            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            ' Unlike SlacksFront, this front adds no hip-line marking, only the filled rectangle
            ' at the side hip.
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)


            ' The upper grainline stops 2 above the knee instead of 2 above the hem.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = SsAtKnee.Y + 2

            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)


            If (giGarmentType = 11) And (udtStyleText.UStyle = "Bodysuit") Then
                If udtStyle.UClosure = 1 Then
                    DrawCF(CfWaistPt, FMidHip)

                    If udtStyle.ULength <> 0 Then
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        AddLineBP(CfWaistPt, dpP0)
                    End If

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)
                Else
                    AddLineBP(CfWaistPt, FMidHip)
                End If
            Else
                AddLineBP(CfWaistPt, FMidHip)
            End If

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' The seated tuck is drawn before the side seam and inseam, after the crotch length
            ' already used LegLength.
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            ' The knee-split side-seam/inseam routine gets the hem points but no knee Y argument.
            DrawChevronPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)


            ' The lower grainline shares the upper one's X and runs from 5 below the knee to 2
            ' above the hem.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = SsAtKnee.Y - 5
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' Leg styles 1, 2 and 5 get a hemline with no cuff or garment-type check here.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End Select

            ' Each of the two layers is seamed separately when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(109, colLSFront, True)
            End If

            If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
                dpP0.X = FSideHip.X / 2
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Front"
                DrawStyleText(dpP0, 108)
            End If

            ' The Lower Front label is always drawn, at half the side-hip X and 6 below the knee.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = SsAtKnee.Y - 6
            gsPieceName = "Lower Front"
            DrawText(dpP0, 109)

            ' A jumpsuit offsets the upper piece exactly as SlacksFront does. Then dpP0.Y is
            ' lowered 6 more for the lower piece. A non-jumpsuit gives the lower piece (0, -6); a
            ' jumpsuit with ULength 4 and waist Y 30 gives (0, -43).
            Select Case giGarmentType
                Case 11 ' Jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    dpP0.X = 0
                    SeparatePieces(108, dpP0)
                    ChangeJumpsuitLayers(108, 100)
                    gdSloperYOffset = CfWaistPt.Y
                Case Else
                    dpP0.X = 0
                    dpP0.Y = 0
            End Select
            dpP0.Y = dpP0.Y - 6
            SeparatePieces(109, dpP0)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back mirror of ChevronSlacksFront on layers 112 (upper) and 113 (lower), with the knee
    ''' height replaced the same way. Both pieces are offset, the lower one 6 further down. For a
    ''' jumpsuit they move to layers 104 and 105.
    ''' </summary>
    Friend Sub ChevronSlacksBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + (1 / 4)

        ' The knee Y is replaced with BSideWaist.Y - KneeDepth + SsDrop, so the back splits at the
        ' same knee height as the front's formula.
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop


        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtStyle.WildCut Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        FilledRectangleMarking(BSideHip)


        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(BSideHip, dpP1)


        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        ' The upper back grainline ends 2 above the knee; the lower one below runs from 5 under
        ' the knee to 2 above the hem.
        dpP1.Y = SsAtKnee.Y + 2
        DrawGrainline(dpP0, dpP1)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawChevronPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)


        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = SsAtKnee.Y - 5

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)


        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)

        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(113, colLSBack, True)
        End If
        ' The Back label is conditional, like the front's; the Lower Back label after it is always
        ' drawn, 6 below the knee.
        If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Back"
            DrawText(dpP0, 112)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = SsAtKnee.Y - 6
        gsPieceName = "Lower Back"
        DrawText(dpP0, 113)

        ' Both pieces use the same X: gdBackXOffset for a jumpsuit, FSideHip.X otherwise. The
        ' lower piece's Y is the upper piece's Y minus 6.
        Select Case giGarmentType
            Case 11 ' Jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 4
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.Y = -CfWaistPt.Y
                End Select
                dpP0.X = gdBackXOffset
                SeparatePieces(112, dpP0)
                dpP0.Y = dpP0.Y - 6
                SeparatePieces(113, dpP0)
                ChangeJumpsuitLayers(112, 104)
                ChangeJumpsuitLayers(113, 105)
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                SeparatePieces(112, dpP0)
                dpP0.Y = dpP0.Y - 6
                SeparatePieces(113, dpP0)

        End Select
    End Sub

    ''' <summary>
    ''' Front for trousers with a separate side strip. It moves the side seam half a strip width
    ''' toward the strip, draws the front on layer 108, and totals the drawn side seam into
    ''' dFSideseamLength. It then hands the moved FSideHip to SlacksSidePanel.
    ''' </summary>
    Friend Sub SidePanelSlacksFront()
        Try

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)

            ' The side points and Ss shift by half the strip width while FGrain shrinks by the
            ' same amount, so FSideHip.X + FGrain, the grainline, does not move. PantPanelWidth 4
            ' shifts the side +2 and FGrain -2.
            FSideWaist.X = FSideWaist.X + (udtSetting.PantPanelWidth / 2)
            FSideHip.X = FSideHip.X + (udtSetting.PantPanelWidth / 2)
            Ss.X = Ss.X + (udtSetting.PantPanelWidth / 2)
            FGrain = FGrain - (udtSetting.PantPanelWidth / 2)


            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + (1 / 4)

            ' The knee points are built here instead of by GetFrontKneeLine. In the side knee the
            ' two half-width shifts cancel, and the extra + PantPanelWidth/2 moves it half a strip
            ' from the default knee. The inseam knee equals the default.
            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir + (udtSetting.PantPanelWidth / 2)
            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
            InseamAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            ' The layer is chosen only now; nothing above this line draws.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' The waist-to-hip length starts dFSideseamLength and is measured the same way it is
            ' drawn: a straight line for WaistFit 3, an arc otherwise.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                    dFSideseamLength = LINELENGTH(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
                    dFSideseamLength = LENGTHOFARC(FSideWaist, FMidSideHip, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2

            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)


            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)


            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)


            ' The hip drop point is rebuilt and its 1 + HipShape length added, so the total
            ' includes the straight drop under the hip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            dFSideseamLength = dFSideseamLength + LINELENGTH(FSideHip, dpP1)
            ' Leg styles 2 and 4 add one straight run from the drop point to the hem; styles 1, 3
            ' and 5 add drop-to-knee plus knee-to-hem. With a hip arc of 8, drop 1.5, drop-to-knee
            ' 13 and knee-to-hem 18, the total is 40.5. Other leg styles add no leg part.
            Select Case udtStyle.PantLegStyle
                Case 2, 4
                    dFSideseamLength = dFSideseamLength + LINELENGTH(dpP1, Ss)
                Case 1, 3, 5
                    dFSideseamLength = dFSideseamLength + LINELENGTH(dpP1, SsAtKnee)
                    dFSideseamLength = dFSideseamLength + LINELENGTH(Ss, SsAtKnee)
            End Select

            ' Cuffs here come from HemlineTreatment = 5, with the same point choices as
            ' SlacksFront.
            If udtStyle.HemlineTreatment = 5 Then 'rolled cuff
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - (3 / 4)
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                Select Case udtStyle.PantLegStyle
                    Case 1, 2, 5
                        If giGarmentType <> 1 Then
                            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

                        End If
                End Select
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' This variant always draws the Front label, whatever the garment type.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)


            ' A jumpsuit gets the usual front offset and gdSloperYOffset, but no
            ' ChangeJumpsuitLayers call.
            Select Case giGarmentType
                Case 11 ' Jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                    End Select

                    SeparatePieces(108, dpP0)
                    gdSloperYOffset = CfWaistPt.Y
            End Select

            ' Besides the moved FSideHip passed here, the strip reads dFSideseamLength,
            ' FSideWaist, Ss and CfWaistPt from the module fields this routine left.
            SlacksSidePanel(FSideHip)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back for the side-strip trousers. The side points and Ss move half a strip width toward
    ''' negative X and BGrain shrinks to match, so the grainline BSideHip.X - BGrain stays put. The
    ''' side knee moves half a strip further. It does not call SlacksSidePanel; only the front does.
    ''' </summary>
    Friend Sub SidePanelSlacksBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)

        BSideWaist.X = BSideWaist.X - (udtSetting.PantPanelWidth / 2)
        BSideHip.X = BSideHip.X - (udtSetting.PantPanelWidth / 2)
        Ss.X = Ss.X - (udtSetting.PantPanelWidth / 2)
        BGrain = BGrain - (udtSetting.PantPanelWidth / 2)


        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + (1 / 4)


        ' The inseam knee equals the default back knee. The side knee's two half-width shifts
        ' cancel, and the final - PantPanelWidth/2 moves it half a strip from the default.
        InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
        InseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir - (udtSetting.PantPanelWidth / 2)
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtStyle.WildCut Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If
        FilledRectangleMarking(BSideHip)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)


        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' Same cuff and hemline rules as SlacksBack.
        If udtStyle.HemlineTreatment = 5 Then 'rolled cuff
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        End If
        If udtStyle.HemlineTreatment <> 5 Then
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    If giGarmentType <> 1 Then
                        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
                    End If
            End Select
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        ' The Back label is drawn unconditionally here.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' The X offset is gdBackXOffset for a jumpsuit. Otherwise it is FSideHip.X, the front side
        ' hip as set by this routine's GetPantDimensions call, without the strip shift.
        Select Case giGarmentType
            Case 11 ' Jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 3)

                    Case 4
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -CfWaistPt.Y
                End Select
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
        End Select

        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the side strip on layer 113 as a rectangle PantPanelWidth wide. It spans X from
    ''' FSideHip.X - PantPanelWidth to FSideHip.X and Y from dFSideseamLength down to 0, so its
    ''' height equals the front side seam total. The FSideHip parameter hides the module field;
    ''' FSideWaist, Ss and CfWaistPt are still the module fields.
    ''' </summary>
    Friend Sub SlacksSidePanel(FSideHip As modStructures.Point2d)
        Dim SideSeamEndPt As modStructures.Point2d

        ' The strip's bottom edge is always at Y = 0. dpP1 is its lower-X top corner and dpP0 its
        ' higher-X top corner.
        SideSeamEndPt.X = FSideHip.X
        SideSeamEndPt.Y = 0
        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = dFSideseamLength
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        ' For the top edge, LWaist 1 or 3 draws a casing, except a jumpsuit with ULength 2, which
        ' gets the empire strip routine with dpP0 passed twice. LWaist 2 or 4 draws a plain top
        ' line. Other values leave the top open.
        Select Case udtStyle.LWaist
            Case 1, 3
                Select Case giGarmentType
                    Case 11 ' Jumpsuit
                        If udtStyle.ULength = 2 Then
                            EmpireSidePanel(dpP0, dpP0, dpP1)
                        Else
                            DrawPantsBackCasing(dpP1, dpP0, FSideHip)
                        End If
                    Case Else
                        DrawPantsBackCasing(dpP1, dpP0, FSideHip)
                End Select

            Case 2, 4
                AddLineBP(dpP1, dpP0)
        End Select

        dpP0.X = FSideHip.X
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X
        dpP1.Y = SideSeamEndPt.Y

        AddLineBP(dpP0, dpP1)

        dpP0.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP0.Y = dFSideseamLength
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = SideSeamEndPt.Y

        AddLineBP(dpP0, dpP1)

        dpP0.X = FSideHip.X
        dpP0.Y = SideSeamEndPt.Y
        dpP1.X = FSideHip.X - udtSetting.PantPanelWidth
        dpP1.Y = SideSeamEndPt.Y

        ' Any non-zero HemlineTreatment gives a plain bottom edge; treatment 0 goes through the
        ' hemline routine.
        If udtStyle.HemlineTreatment > 0 Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawHemline(dpP0, dpP1)
        End If
        ' With treatment 0 and positive SeamAll, a hem allowance outline is drawn. Verticals sit
        ' SeamAll outside each side from Y 0 down to -HemWidth and are joined at the bottom.
        ' FSideHip.X -10, width 4, SeamAll 0.5 and HemWidth 1.5 put the sides at X -14.5 and -9.5
        ' and the bottom at -1.5.
        If udtSetting.SeamAll > 0 And udtStyle.HemlineTreatment = 0 Then
            dpP0.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP0.Y = SideSeamEndPt.Y
            dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP1.Y = SideSeamEndPt.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHip.X + udtSetting.SeamAll
            dpP0.Y = SideSeamEndPt.Y
            dpP1.X = FSideHip.X + udtSetting.SeamAll
            dpP1.Y = SideSeamEndPt.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHip.X + udtSetting.SeamAll
            dpP0.Y = SideSeamEndPt.Y - udtSetting.HemWidth
            dpP1.X = FSideHip.X - udtSetting.SeamAll - udtSetting.PantPanelWidth
            dpP1.Y = SideSeamEndPt.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(113, colLSBack, True)
        End If
        ' The label sits one unit in from the strip's lower-X edge and 5 below FSideWaist.Y.
        dpP0.X = FSideHip.X - (udtSetting.PantPanelWidth - 1)
        dpP0.Y = FSideWaist.Y - 5
        gsPieceName = "Side Panel"
        DrawText(dpP0, 113)
        ' The strip is first offset by (-PantPanelWidth, Ss.Y). A jumpsuit gets a second call with
        ' X 2 and the jumpsuit Y for ULength 1, 2 or 4; for other ULength values that second call
        ' keeps Y = Ss.Y.
        dpP0.X = -udtSetting.PantPanelWidth
        dpP0.Y = Ss.Y
        SeparatePieces(113, dpP0)

        Select Case giGarmentType
            Case 11 ' Jumpsuit

                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 4
                        dpP0.Y = -(CfWaistPt.Y + 7)
                End Select
                dpP0.X = 2
                SeparatePieces(113, dpP0)


        End Select
    End Sub

    ''' <summary>
    ''' Front with a level waist. The side waist is moved to the centre-front waist height, and the
    ''' waist width is stored as both gdFYokeLength and gdFWaistLength. The side is always straight
    ''' to the hip. There is no bodysuit or jumpsuit handling and no SeparatePieces call.
    ''' </summary>
    Friend Sub StretchYokePantFront()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' Setting FSideWaist.Y to CfWaistPt.Y makes the waist edge horizontal. The knee points
            ' were already found from the original height, while later uses such as the cuff knee
            ' points and the side-seam routine get the new height.
            FSideWaist.Y = CfWaistPt.Y
            AddLineBP(CfWaistPt, FSideWaist)

            gdFYokeLength = LINELENGTH(CfWaistPt, FSideWaist)
            gdFWaistLength = gdFYokeLength

            AddLineBP(FSideWaist, FSideHip)

            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)


            AddLineBP(FSideHip, dpP1)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2

            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            AddLineBP(CfWaistPt, FMidHip)

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            If udtStyle.HemlineTreatment = 5 Then 'rolled cuff
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X
                        dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - (3 / 4)
                        dpP1.Y = FCrotchPt.Y - FCrotchExt
                        RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 + udtSetting.KneeCir
                        dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                Select Case udtStyle.PantLegStyle
                    Case 1, 2, 5
                        DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
                End Select
            End If
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            ' The Front label is always drawn, at half the side-hip X and 4 below the waist.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back with a level waist, mirroring StretchYokePantFront on layer 112. Its offset depends on
    ''' the dart choice.
    ''' </summary>
    Friend Sub StretchYokePantBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' The side waist height is set to the centre-back waist height, so gdBYokeLength is the
        ' horizontal waist width and is also stored as gdBWaistLength.
        BSideWaist.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, BSideWaist)

        gdBYokeLength = LINELENGTH(CbWaistPt, BSideWaist)
        gdBWaistLength = gdBYokeLength

        AddLineBP(BSideWaist, BSideHip)

        FilledRectangleMarking(BSideHip)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)


        AddLineBP(BSideHip, dpP1)


        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y

        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)


        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        If udtStyle.HemlineTreatment = 5 Then 'rolled cuff
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1)
                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y
                    RolledCuff(dpP0, Ss, dpP1, Inseam)
                Case 1, 4
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                    dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                    dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                    StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            End Select
        End If

        If udtStyle.HemlineTreatment <> 5 Then
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
            End Select
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        ' With LDarts = 2 the back is offset by -(6 + PleatWidth) in X, so PleatWidth 1.5 gives
        ' -7.5. Otherwise it is offset by FSideHip.X.
        If udtStyle.LDarts = 2 Then
            dpP0.X = -(6 + udtSetting.PleatWidth)
            dpP0.Y = 0
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = 0
        End If

        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Divides the front along a vertical seam through the waist dart. The centre front on layer
    ''' 108 runs from CF to the right dart leg and down. The side front on layer 109 runs from the
    ''' left dart leg to the side seam. Both pieces share the line from DartPt1 straight down to hem
    ''' height. Dart legs and tip come from one of three rules chosen by giGarmentType and ULength,
    ''' and the two pieces' knee widths add up in gdFKneeWidth.
    ''' </summary>
    Friend Sub PrincessSeamPantFront()
        ' Dart width, later halved; it stays 0 outside the jumpsuit ULength 0 case.
        Dim ldx As Double
        ldx = 0
        Try

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            If udtStyleText.UStyle = "Bodysuit" Then
                GetExtensions(FExtension, BExtension)
            End If

            ' A jumpsuit with ULength 0 centres a dart of computed width on the dart point. A
            ' width of 1.5 puts RDart1 and LDart1 0.75 either side of DartPt1.X. The width routine
            ' gets FWaist and the side hip's distance from centre.
            If giGarmentType = 11 Then
                If udtStyle.ULength = 0 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    ldx = GetFrontDartWidth(FWaist, Math.Abs(FSideHip.X))
                    ' With Option Strict Off, any non-zero width counts as True; a zero width
                    ' skips the halving and gives legs that coincide.
                    If ldx Then
                        ldx = ldx / 2
                    End If
                    RDart1.X = DartPt1.X + ldx
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = DartPt1.X - ldx
                    LDart1.Y = RDart1.Y
                    ' Every branch ends with the dart tip LFDartLength below the centre-front
                    ' waist height.
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

                ElseIf udtStyle.ULength = 2 Then
                    GetFrontDartPoint(DartPt1, dpP0)
                    RDart1.X = gdpEmpireFRDart.X
                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = gdpEmpireFLDart.X
                    LDart1.Y = RDart1.Y
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                Else
                    ' Otherwise both legs and the tip X sit at the point found FDartPosition along
                    ' the waist from CfWaistPt, so the seam opens no dart and the pieces simply
                    ' split there.
                    Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)

                    RDart1.Y = CfWaistPt.Y
                    LDart1.X = RDart1.X
                    LDart1.Y = RDart1.Y
                    DartPt1.X = RDart1.X
                    DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
                End If
            Else
                ' Non-jumpsuit garments always use this zero-width rule.
                Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)

                RDart1.Y = CfWaistPt.Y
                LDart1.X = RDart1.X
                LDart1.Y = RDart1.Y
                DartPt1.X = RDart1.X
                DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
            End If


            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + (1 / 4)

            ' FCenterHem, the panel seam's hem end, takes RDart1.X, which differs from DartPt1.X
            ' only when the dart has width.
            FCenterHem.X = RDart1.X
            FCenterHem.Y = Ss.Y

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' Casing waists use the gored casing, which receives both dart legs. Plain waists draw
            ' only CF to RDart1 on this piece, yet gdFWaistLength records the full CF-to-side
            ' distance.
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, LDart1, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            ' Layer 108 and colLFront are selected again so the dart leg and panel seam are placed
            ' on the centre-front piece.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            AddLineBP(RDart1, DartPt1)

            FilledCircleMarking(DartPt1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            If (giGarmentType = 11) And (udtStyleText.UStyle = "Bodysuit") Then
                If udtStyle.UClosure = 1 Then


                    DrawCF(CfWaistPt, FMidHip)

                    If udtStyle.ULength <> 0 Then
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        AddLineBP(CfWaistPt, dpP0)
                    End If

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = FExtension
                    dpP1.Y = FMidHip.Y
                    AddLineBP(FMidHip, dpP1)
                Else
                    AddLineBP(CfWaistPt, FMidHip)
                End If
            Else
                AddLineBP(CfWaistPt, FMidHip)
            End If

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength


            ' The centre piece's panel seam runs straight down from the tip at DartPt1.X to hem
            ' height Ss.Y.
            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y

            AddLineBP(DartPt1, dpP1)

            ' This piece's knee line runs from the panel seam to the inseam knee. The side front's
            ' share is added to gdFKneeWidth further down.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, InseamAtKnee)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)
            End If


            ' For seated figures the centre piece gets a dart centre line at hip height, from
            ' FMidHip.X to the panel seam, with markings half a unit above and below.
            If udtMeas.SeatedFigure Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y
                DrawDartCenter(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 1 / 2
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y + 1 / 2
                DrawMarkings(dpP0, dpP1)
                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 1 / 2
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y - 1 / 2
                DrawMarkings(dpP0, dpP1)
            End If

            ' The centre piece's grainline runs 1 beside the panel seam, from hip depth below the
            ' waist to 2 above the hem.
            dpP0.X = DartPt1.X + 1
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = dpP0.X
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' Everything from here to the seams goes onto the side front, layer 109.
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            ' Only plain waists draw the side front's waist edge here, from the side waist to the
            ' left dart leg.
            Select Case udtStyle.LWaist
                Case 2, 4
                    AddLineBP(FSideWaist, LDart1)
            End Select

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select
            FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)


            AddLineBP(FSideHip, dpP1)

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)


            ' Adds the side front's knee segment, from SsAtKnee to the panel seam, to the centre
            ' piece's knee width.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(SsAtKnee, dpP1)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)
            End If

            ' The side front grainline sits at FSideHip.X + FGrain - 2, over the same height range
            ' as the centre one.
            dpP0.X = FSideHip.X + (FGrain - 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth


            dpP1.X = FSideHip.X + (FGrain - 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' The side-seam/inseam routine also receives FCenterHem, the panel seam's hem end.
            DrawPrincessPantsFrontSSInseam(FCenterHem, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)


            ' For leg styles 1, 2 and 5, the hemline is drawn only when SeamAll is positive.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    If udtSetting.SeamAll > 0 Then
                        DrawPrincessPantsFrontHemline(FCenterHem, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
                    End If
            End Select

            If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
                dpP0.X = FSideHip.X + (FGrain + (1 / 2))
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Front"
                DrawStyleText(dpP0, 108)

                dpP0.X = FSideHip.X + 2
                dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                gsPieceName = "Side Front"
                DrawText(dpP0, 109)

            End If

            ' This second seated-figure call draws a tuck from the dart tip X to the side hip
            ' while layer 109 is active.
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(DartPt1, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(109, colLSFront, True)
            End If
            ' For a jumpsuit, layer 108 gets the usual Y offset with X 0.
            ' GetSeparatePiecesFrontOffset then supplies dpP0 for the side front, and its Y is
            ' recomputed the same way. Only ULength 0 moves the pieces to layers 100 and 102.
            ' Other garments offset only the side front, by (-4, 0).
            Select Case giGarmentType
                Case 11 ' Jumpsuit
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    dpP0.X = 0
                    SeparatePieces(108, dpP0)
                    GetSeparatePiecesFrontOffset(dpP0)
                    Select Case udtStyle.ULength
                        Case 1, 2
                            dpP0.Y = -(CfWaistPt.Y + 3)
                        Case 4
                            dpP0.Y = -(CfWaistPt.Y + 7)
                        Case Else
                            dpP0.Y = -CfWaistPt.Y
                    End Select
                    SeparatePieces(109, dpP0)
                    gdSloperYOffset = CfWaistPt.Y

                    If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(108, 100)
                    If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(109, 102)

                Case Else
                    dpP0.X = -4
                    dpP0.Y = 0
                    SeparatePieces(109, dpP0)

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back mirror of PrincessSeamPantFront on layers 112 (centre back) and 113 (side back). The
    ''' dart rules are the same, with the back dart routines, BDartPosition and LBDartLength. The
    ''' centre piece runs from CB to LDart1, the side back from RDart1. gdBKneeWidth sums both
    ''' pieces' knee segments.
    ''' </summary>
    Friend Sub PrincessSeamPantBack()

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)


        If giGarmentType = 11 Then
            If udtStyle.ULength = 0 Then
                GetBackDartPoint(DartPt1, dpP0)
                Dim ldx As Double
                ' The width routine gets BWaist and the distance from the side hip to gdBodyWidth.
                ' A width of 1.2 sets LDart1 and RDart1 0.6 either side of the tip.
                ldx = GetBackDartWidth(BWaist, gdBodyWidth - Math.Abs(BSideHip.X))
                If ldx Then
                    ldx = ldx / 2
                End If
                LDart1.X = DartPt1.X - ldx
                LDart1.Y = CbWaistPt.Y
                RDart1.X = DartPt1.X + ldx
                RDart1.Y = LDart1.Y
                DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
            ElseIf udtStyle.ULength = 2 Then
                GetBackDartPoint(DartPt1, dpP0)
                RDart1.X = gdpEmpireBRDart.X
                RDart1.Y = CbWaistPt.Y
                LDart1.X = gdpEmpireBLDart.X
                LDart1.Y = RDart1.Y
                DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
            Else
                ' Zero-width rule again: both legs and the tip X sit BDartPosition along the waist
                ' from CbWaistPt.
                Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
                LDart1.Y = CbWaistPt.Y
                RDart1.X = LDart1.X
                RDart1.Y = LDart1.Y
                DartPt1.X = RDart1.X
                DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
            End If
        Else
            Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
            LDart1.Y = CbWaistPt.Y
            RDart1.X = LDart1.X
            RDart1.Y = LDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
        End If

        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + (1 / 4)

        ' BCenterHem, the back panel seam's hem end, takes LDart1.X, the leg on the centre-back
        ' side.
        BCenterHem.X = LDart1.X
        BCenterHem.Y = Ss.Y
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        ' Plain waists draw only CB to LDart1 on the centre piece, but gdBWaistLength stores the
        ' full CB-to-side distance.
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsGoredBackCasing(CbWaistPt, BSideWaist, LDart1, RDart1, BSideHip)

            Case 2, 4
                AddLineBP(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        AddLineBP(LDart1, DartPt1)

        ' The centre back's panel seam goes straight down from the tip to hem height.
        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y

        AddLineBP(DartPt1, dpP1)


        ' gdBKneeWidth starts as the centre back's segment, from the panel seam to the inseam
        ' knee.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP1.X = DartPt1.X
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(dpP1, InseamAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
        End If
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        ' The centre-back grainline sits at BSideHip.X - (BGrain + 2); the side-back one below
        ' uses BGrain - 2.
        dpP0.X = BSideHip.X - (BGrain + 2)
        dpP0.Y = BSideHip.Y


        dpP1.X = BSideHip.X - (BGrain + 2)
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Only plain waists draw the side back's waist edge, from the side waist to RDart1.
        Select Case udtStyle.LWaist
            Case 2, 4
                AddLineBP(BSideWaist, RDart1)
        End Select

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidSideHip, BSideHip)
        End Select
        FilledRectangleMarking(BSideHip)
        AddLineBP(RDart1, DartPt1)

        ' The side back marks the dart tip with a rectangle marking, where the side front uses a
        ' circle.
        FilledRectangleMarking(DartPt1)


        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

        AddLineBP(BSideHip, dpP1)

        dpP1.X = DartPt1.X
        dpP1.Y = Ss.Y
        AddLineBP(DartPt1, dpP1)
        ' Adds the side back's knee segment, from the panel seam to SsAtKnee.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP0.X = DartPt1.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            DrawKneeline(dpP0, SsAtKnee)
            gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
        End If

        dpP0.X = BSideHip.X - (BGrain - 2)
        dpP0.Y = BSideHip.Y


        dpP1.X = BSideHip.X - (BGrain - 2)
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        DrawPrincessPantsBackSSInseam(BCenterHem, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        ' For leg styles 1, 2 and 5, the back hemline is drawn only when SeamAll is positive.
        Select Case udtStyle.PantLegStyle
            Case 1, 2, 5
                If udtSetting.SeamAll > 0 Then
                    DrawPrincessPantsBackHemline(BCenterHem, Ss, Inseam, BSideHip)
                End If
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(113, colLSBack, True)
        End If

        ' Both labels are conditional, at -(gdBodyWidth - 1) and -(gdBodyWidth - 4), 4 below the
        ' waist.
        If (giGarmentType = 6) Or ((udtStyleText.UStyle = "Bodysuit" And udtStyle.ULength <> 0)) Then
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Back"
            DrawText(dpP0, 112)

            dpP0.X = -(gdBodyWidth - 4)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Side Back"
            DrawText(dpP0, 113)
        End If

        ' For a jumpsuit with ULength 1, 2 or 4, the centre back goes 3 lower in X than
        ' gdBackXOffset and gdSideBackXOffset is set to gdBackXOffset. Other ULength values use
        ' gdBackXOffset directly and leave gdSideBackXOffset as it was. Other garments use
        ' FSideHip.X - 3.
        Select Case giGarmentType
            Case 11 ' Jumpsuit
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = gdBackXOffset - 3
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        gdSideBackXOffset = gdBackXOffset
                    Case 4
                        dpP0.X = gdBackXOffset - 3
                        dpP0.Y = -(CfWaistPt.Y + 7)
                        gdSideBackXOffset = gdBackXOffset
                    Case Else
                        dpP0.X = gdBackXOffset
                        dpP0.Y = -CfWaistPt.Y

                End Select
            Case Else
                dpP0.X = FSideHip.X - 3
                dpP0.Y = 0
        End Select
        SeparatePieces(112, dpP0)

        ' The side back reuses the Y just computed. Its X is gdSideBackXOffset for a jumpsuit and
        ' FSideHip.X otherwise. Only ULength 0 moves the pieces to layers 104 and 105.
        Select Case giGarmentType
            Case 11 ' Jumpsuit

                dpP0.X = gdSideBackXOffset
                SeparatePieces(113, dpP0)
                If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(112, 104)
                If udtStyle.ULength = 0 Then ChangeJumpsuitLayers(113, 105)

            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                SeparatePieces(113, dpP0)

        End Select
    End Sub

    ''' <summary>
    ''' Draws the front half of a pattern with no side seam on layer 108. Only the upper part of the
    ''' side curve is drawn, then the crotch, the crotch extension, the inseam and the hem. The
    ''' front hem points are saved for NoSideseamSlacksBack, which is called last so the back ends
    ''' up on the same layer.
    ''' </summary>
    Friend Sub NoSideseamSlacksFront()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)

            If (udtStyle.HemlineTreatment > 0) And (udtStyle.HemlineTreatment <> 6) Then
                HemAllowance = udtSetting.SeamAll
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' P0 and P1 lie 2 and 2.25 along the arc from the side hip, through a point a quarter
            ' above it, toward the side waist. WaistFit 1 or 2 draws the waist-to-P0 curve and
            ' marks from the hip to P0. Other fits draw no side line.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + (1 / 4)
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2, P0)
            LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25, P1)

            Select Case udtStyle.WaistFit
                Case 1, 2
                    AddArcBP(FSideWaist, P1, P0)
                    DrawMarkings(FSideHip, P0)
            End Select

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            ' The crotch extension is an arc from FCrotchPt through (FCrotchExt - 1/2, FCrotchPt.Y
            ' - FCrotchExt/2) to (FCrotchExt - 3/4, FCrotchPt.Y - FCrotchExt), using FCrotchExt as
            ' an absolute X. With FCrotchExt 2 and FCrotchPt.Y -10, the middle is (1.5, -11) and
            ' the end (1.25, -12).
            dpP1.X = FCrotchExt - (1 / 2)
            dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
            dpP2.X = FCrotchExt - (3 / 4)
            dpP2.Y = FCrotchPt.Y - FCrotchExt
            AddArcBP(FCrotchPt, dpP1, dpP2)

            ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

            dpP0.X = FCrotchExt - (3 / 4)
            dpP0.Y = FCrotchPt.Y - FCrotchExt
            AddLineBP(dpP0, Inseam)

            ' gdFInseamLen is the straight inseam from the extension end down to Inseam plus the
            ' extension arc measured above.
            LegLength = LINELENGTH(dpP0, Inseam)
            gdFInseamLen = LegLength + ArcLength


            ' Leg style 2 curves the hem from Ss through a point 1 greater in X and 1/20 higher,
            ' to Inseam.
            Select Case udtStyle.PantLegStyle
                Case 2
                    dpP0.X = Ss.X + 1
                    dpP0.Y = Ss.Y + (1 / 20)
                    DrawHemlineCurve(Ss, dpP0, Inseam)

                    ' Inseam hem allowance: start at the inseam hem moved SeamAll in X, and find
                    ' P0 at HemWidth along the allowance line toward the extension end. CalcAngle
                    ' measures the angle at dpP0 between P0 and a point HemWidth back in X at hem
                    ' height. LinePt gets HemWidth and twice that angle and returns InseamAtHem.
                    dpP0.X = Inseam.X + udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    dpP1.X = FCrotchExt - (3 / 4) + udtSetting.SeamAll
                    dpP1.Y = FCrotchPt.Y - FCrotchExt
                    Locate(dpP0, dpP1, udtSetting.HemWidth, P0)
                    dpP1.X = dpP0.X - udtSetting.HemWidth
                    dpP1.Y = Ss.Y
                    DartAngle = CalcAngle(dpP0, P0, dpP1)

                    LinePt(dpP0, P0, udtSetting.HemWidth, DartAngle * 2, InseamAtHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = Ss.X + 1
                        dpP0.Y = Ss.Y + (1 / 20) - udtSetting.HemWidth
                        dpP1.X = Ss.X
                        dpP1.Y = Ss.Y - udtSetting.HemWidth
                        DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)

                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y
                        DrawHemlineSeam(dpP0, InseamAtHem)

                    End If
                ' Leg style 4 has a straight hem, and its hem allowance corner sits SeamAll past
                ' Inseam in X and HemWidth below it.
                Case 4
                    InseamAtHem.X = Inseam.X + udtSetting.SeamAll

                    InseamAtHem.Y = Inseam.Y - udtSetting.HemWidth

                    DrawHemline(Inseam, Ss)

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y

                        DrawHemlineSeam(dpP0, InseamAtHem)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.HemWidth

                        DrawHemlineSeam(dpP0, InseamAtHem)


                    End If

            End Select


            ' The hem points are saved before the back routine runs, because that routine reloads
            ' Ss and Inseam with back values.
            gdpFSsAtHem.X = Ss.X
            gdpFSsAtHem.Y = Ss.Y

            gdpFInseam.X = Inseam.X
            gdpFInseam.Y = Inseam.Y

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            NoSideseamSlacksBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back half of the no-side-seam pattern on layer 112. For leg style 2 it turns the
    ''' back so its side meets the front's saved hem point. Then it moves every layer-112 entity
    ''' onto layer 108, so front and back become one piece.
    ''' </summary>
    Friend Sub NoSideseamSlacksBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)

        If (udtStyle.HemlineTreatment > 0) And (udtStyle.HemlineTreatment <> 6) Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        Dim FBShoulder As Double
        FBShoulder = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select


        ' WildCut draws a straight line from the side waist to the point 2 from BSideHip toward
        ' BSideWaist, and marks the hip to it. Otherwise the back follows the front's arc rule.
        If udtStyle.WildCut Then
            Locate(BSideHip, BSideWaist, 2, P0)
            AddLineBP(BSideWaist, P0)
            DrawMarkings(BSideHip, P0)
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + (1 / 4)
            LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
            LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)

            Select Case udtStyle.WaistFit
                Case 1, 2
                    AddArcBP(BSideWaist, P1, P0)

                    DrawMarkings(BSideHip, P0)
            End Select
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)

        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        ' Leg style 4 gives the inseam hem the X of BCrotchPt, so the back inseam is vertical.
        If udtStyle.PantLegStyle = 4 Then
            Inseam.X = BCrotchPt.X
        End If

        AddLineBP(Inseam, BCrotchPt)

        ' Leg style 2 hem allowance: P0 and P1 are found SeamAll in from each inseam end and
        ' turned by gdRAngle with LinePt. P1 is then re-found at -HemWidth from P0. InseamAtHem
        ' comes from LinePt with HemWidth and -8 degrees.
        If udtStyle.PantLegStyle = 2 Then
            dpP0.X = Ss.X - 1
            dpP0.Y = Ss.Y + (1 / 20)
            DrawHemlineCurve(Ss, dpP0, Inseam)
            If udtSetting.SeamAll > 0 Then

                Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
                Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)

                LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                LinePt(Inseam, P0, udtSetting.SeamAll, gdRAngle, P0)

                Locate(P0, P1, -(udtSetting.HemWidth), P1)

                LinePt(P0, P1, udtSetting.HemWidth, DEG2RAD(-8), InseamAtHem)
                DrawHemlineSeam(P0, InseamAtHem)

                dpP0.X = Ss.X - 1
                dpP0.Y = Ss.Y + (1 / 20) - udtSetting.HemWidth
                dpP1.X = Ss.X
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)

            End If

        End If
        ' Here LegLength is the X gap between the front and back side hips; FSideHip.X 9 and
        ' BSideHip.X -11 give 2. The back side hip and hem are shifted by that gap, and CalcAngle
        ' measures the angle at the shifted hip between the front hem point and the shifted back
        ' hem.
        LegLength = Math.Abs(Math.Abs(FSideHip.X) - Math.Abs(BSideHip.X))
        dpP0.X = BSideHip.X - LegLength
        dpP0.Y = BSideHip.Y
        dpP1.X = Ss.X - LegLength
        dpP1.Y = Ss.Y
        DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)

        Select Case udtStyle.PantLegStyle
            Case 4
                DrawHemline(Ss, Inseam)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = Inseam.X - udtSetting.SeamAll
                    dpP0.Y = Inseam.Y
                    InseamAtHem.X = Inseam.X - udtSetting.SeamAll
                    InseamAtHem.Y = Inseam.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, InseamAtHem)
                    dpP1.X = Ss.X
                    dpP1.Y = Ss.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP1, InseamAtHem)

                End If

        End Select

        ' Leg style 2 swings BSideWaist about BSideHip by -DartAngle/2, keeping the waist-to-hip
        ' length. It aligns layer 112 to the front side hip and saved hem, then turns the
        ' selection about BSideHip by +DartAngle/2. Leg style 4 skips turning and offsets layer
        ' 112 by -(gap + 1/2) and then by 1.5 in X; a gap of 2 gives -2.5 then 1.5.
        Select Case udtStyle.PantLegStyle
            Case 2
                LegLength = LINELENGTH(BSideWaist, BSideHip)
                If udtStyle.PantLegStyle = 2 Then
                    LinePt(BSideHip, BSideWaist, LegLength, -DartAngle / 2, BSideWaist)
                End If
                AlignPieces(112, BSideHip, Ss, FSideHip, gdpFSsAtHem)
            Case 4
                dpP0.X = -(LegLength + (1 / 2))
                dpP0.Y = 0

                SeparatePieces(112, dpP0)

        End Select

        Select Case udtStyle.PantLegStyle
            Case 2
                ' The rotation acts on whatever SelectAll selects; DeSelectAll clears the
                ' selection afterwards.
                bReturnVal = gActiveCAD.SelectAll()
                RotateSelectedBP(BSideHip, DartAngle / 2)
                bReturnVal = gActiveCAD.DeSelectAll()
            Case 4
                dpP0.X = (1 + (1 / 2))
                dpP0.Y = 0

                SeparatePieces(112, dpP0)

        End Select

        ' The grainline is placed at the front side-hip X, where the joined pieces meet, from 5
        ' below the hip to 2 above the hem.
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 5
        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y + 2
        LegLength = LINELENGTH(dpP0, dpP1)
        DrawGrainline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        ' The combined label is drawn on layer 108, 4 lower in X than centre and 7 below the
        ' waist.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 7
        gsPieceName = "Front and Back"
        DrawStyleText(dpP0, 108)

        ' First and Next step through every drawing entity until the call returns False; EHandle
        ' always holds the current entity.
        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 108 Then
                gActiveCAD.SetLayer(EHandle, 108)

            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While
        ' This pass reassigns each layer-112 entity to layer 108, so the back becomes part of the
        ' front piece.
        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal

            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 112 Then
                gActiveCAD.SetLayer(EHandle, 108)

            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While

    End Sub

    ''' <summary>
    ''' Boyfriend-style front on layer 108 with straight sides. The side runs straight from waist to
    ''' hip, the knee line spans FHem from the side hip, and the grainline sits at half of FHem.
    ''' BoyfriendFrontPantLength sets the hem points and also receives the hip, hem width and crotch
    ''' values. This routine does not call a back routine.
    ''' </summary>
    Friend Sub BoyfriendSlacks()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(FSideWaist, FSideHip)

            FilledRectangleMarking(FSideHip)


            ' The knee line goes from the side-hip X to FHem beyond it at height FSideWaist.Y -
            ' KneeDepth + SsDrop, so gdFKneeWidth equals FHem.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = FSideHip.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FHem
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP0, dpP1)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)
            End If

            ' The grainline is centred between the side hip and the knee line's far end.
            dpP0.X = FSideHip.X + (FHem / 2)
            dpP0.Y = FSideHip.Y

            dpP1.X = FSideHip.X + (FHem / 2)
            dpP1.Y = Ss.Y + 2

            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            AddLineBP(CfWaistPt, FMidHip)

            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)


            ' Cuffs use the two ends of the knee line; any other treatment gets the regular front
            ' hemline.
            If udtStyle.HemlineTreatment = 5 Then ' rolled cuff
                dpP0.X = FSideHip.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FHem
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
            Else
                DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)

            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Boyfriend back on layer 112, mirrored: the knee line and grainline extend toward negative X
    ''' by BHem and BHem/2. It is always offset by (FSideHip.X, 0).
    ''' </summary>
    Friend Sub BoyfriendSlacksBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)

        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        AddLineBP(BSideWaist, BSideHip)
        FilledRectangleMarking(BSideHip)

        dpP0.X = BSideHip.X - (BHem / 2)
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - (BHem / 2)
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' The back knee line spans BHem toward negative X from the side hip, at the knee height
        ' formula.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            dpP0.X = BSideHip.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BHem
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            DrawKneeline(dpP0, dpP1)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)


        ' Treatment 5 uses a cuff at the knee-line ends; any other treatment gets the back
        ' hemline.
        If udtStyle.HemlineTreatment = 5 Then
            dpP0.X = BSideHip.X
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BHem
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
        End If

        If udtStyle.HemlineTreatment <> 5 Then
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Boyfriend front with no side seam. No side line is drawn at all, the knee points come from
    ''' GetFrontKneeLine, and the hem is always a plain hemline. NoSideseamBoyfriendSlacksBack then
    ''' adds the back and merges it into layer 108.
    ''' </summary>
    Friend Sub NoSideseamBoyfriendSlacks()
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)

            ' With LStyle "Boyfriend" or "No Ss Boyfriend", GetFrontKneeLine measures the knee
            ' along the side from FSideWaist for every leg style but 4.
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            NoSideseamBoyfriendSlacksBack()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back for the no-side-seam boyfriend. It draws on layer 112 and offsets that layer by the
    ''' difference in side-hip distances. Then it recolours layer-108 entities with colLFront and
    ''' moves layer-112 entities onto 108 in the same colour.
    ''' </summary>
    Friend Sub NoSideseamBoyfriendSlacksBack()
        Dim SideSeamDifference As Double

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Select Case udtStyle.LWaist
            Case 1, 3
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        ' The grainline uses the front side-hip X, the line where the joined pieces meet.
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 6)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Front and Back"
        DrawText(dpP0, 112)

        ' SideSeamDifference = |BSideHip.X| - |FSideHip.X|. Side hips at -11 and 9 give an X
        ' offset of 2.
        SideSeamDifference = Math.Abs(BSideHip.X) - Math.Abs(FSideHip.X)
        dpP0.X = SideSeamDifference
        dpP0.Y = 0

        SeparatePieces(112, dpP0)

        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 108 Then
                gActiveCAD.SetLayer(EHandle, 108)
                gActiveCAD.SetColor(EHandle, colLFront)
            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While

        ' This second pass moves layer-112 entities onto 108 and paints them colLFront, completing
        ' the single joined piece.
        bReturnVal = gActiveCAD.First(EHandle)
        While bReturnVal
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 112 Then
                gActiveCAD.SetLayer(EHandle, 108)
                gActiveCAD.SetColor(EHandle, colLFront)

            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        End While


    End Sub

    ''' <summary>
    ''' Draws a tuck on the active layer: a centre line at hip height from FMidHip.X to FSideHip,
    ''' plus arc markings half a unit above and below. Each marking starts at FMidHip.X, passes a
    ''' point a quarter lower in X, and ends at FSideHip. The parameters hide the module fields, but
    ''' dpP0, dpP1 and LegLength are overwritten, and every caller calls it after it has finished
    ''' using them.
    ''' </summary>
    Friend Sub DrawPantsCrotchTuck(FMidHip As modStructures.Point2d, FSideHip As modStructures.Point2d)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y
        LegLength = LINELENGTH(dpP0, FSideHip)
        DrawDartCenter(dpP0, FSideHip)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y - 1 / 2
        dpP1.X = FMidHip.X - 1 / 4
        dpP1.Y = FSideHip.Y - 1 / 2
        DrawArcMarkings(dpP0, dpP1, FSideHip)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y + 1 / 2
        dpP1.X = FMidHip.X - 1 / 4
        dpP1.Y = FSideHip.Y + 1 / 2
        DrawArcMarkings(dpP0, dpP1, FSideHip)
    End Sub

    ''' <summary>
    ''' Sets SsAtKnee and InseamAtKnee for the front according to leg style. These two are ByRef;
    ''' the other parameters are ByVal and hide the module fields of the same name. dpP0 and dpP1
    ''' are overwritten. For leg style 1, both knee points finally move by -PantHemMove in X.
    ''' </summary>
    Friend Sub GetFrontKneeLine(FSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d, FCrotchPt As modStructures.Point2d, FGrain As Double, FHem As Double, Ss As modStructures.Point2d, Inseam As modStructures.Point2d, ByRef SsAtKnee As modStructures.Point2d, ByRef InseamAtKnee As modStructures.Point2d)
        Dim dy As Double
        dy = udtSetting.KneeDepth
        Select Case udtStyle.PantLegStyle
            ' With LStyle "Boyfriend" or "No Ss Boyfriend", leg style 2 places the side knee
            ' KneeDepth along the side from FSideWaist toward Ss and puts the inseam knee straight
            ' across at Inseam.X.
            Case 2

                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(FSideWaist, Ss, dy, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        ' Other leg-style-2 fronts start from the hip drop point and go KneeDepth
                        ' - (HipDepth + 1) toward Ss; 22 - (8 + 1) gives 13. A horizontal from X 0
                        ' at that height is then intersected with the crotch-to-inseam line.
                        dy = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)

                        Locate(dpP1, Ss, dy, SsAtKnee)

                        dpP0.X = 0
                        dpP0.Y = SsAtKnee.Y
                        FindInt(SsAtKnee, dpP0, FCrotchPt, Inseam, InseamAtKnee)
                End Select


            ' Leg style 4 forces the side knee to FSideHip.X, keeping the side vertical, and puts
            ' the inseam knee at Inseam.X.
            Case 4

                Locate(FSideWaist, Ss, dy, SsAtKnee)
                SsAtKnee.X = FSideHip.X
                InseamAtKnee.X = Inseam.X
                InseamAtKnee.Y = SsAtKnee.Y

            Case Else
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(FSideWaist, Ss, dy, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    ' The default knee is centred on the grain X FSideHip.X + FGrain with
                    ' half-width FHem/2 + KneeCir. FSideHip.X 9, FGrain 4, FHem 8 and KneeCir 1
                    ' give side X 8 and inseam X 18, a width of 10. The height is FSideWaist.Y -
                    ' KneeDepth + SsDrop.
                    Case Else
                        SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y

                End Select


        End Select

        ' Only leg style 1 applies PantHemMove; the front subtracts it and GetBackKneeLine adds
        ' it, so both knees shift the same way relative to their own grainline.
        Select Case udtStyle.PantLegStyle
            Case 1
                SsAtKnee.X = SsAtKnee.X - udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X - udtSetting.PantHemMove
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of GetFrontKneeLine, mirrored in X, with both points moved by +PantHemMove
    ''' for leg style 1. The body reads BGrain, which resolves to the module field rather than the
    ''' parameter ByValBGrain. Every caller here passes that same field, so the two hold the same
    ''' value.
    ''' </summary>
    Friend Sub GetBackKneeLine(BSideWaist As modStructures.Point2d, BSideHip As modStructures.Point2d, BCrotchPt As modStructures.Point2d, ByValBGrain As Double, BHem As Double, Ss As modStructures.Point2d, Inseam As modStructures.Point2d, ByRef SsAtKnee As modStructures.Point2d, ByRef InseamAtKnee As modStructures.Point2d)
        Dim dy As Double
        dy = udtSetting.KneeDepth
        Select Case udtStyle.PantLegStyle
            Case 2

                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(BSideWaist, Ss, dy, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        dy = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)

                        Locate(dpP1, Ss, dy, SsAtKnee)

                        dpP0.X = 0
                        dpP0.Y = SsAtKnee.Y
                        FindInt(SsAtKnee, dpP0, BCrotchPt, Inseam, InseamAtKnee)
                End Select


            Case 4
                Locate(BSideWaist, Ss, dy, SsAtKnee)
                SsAtKnee.X = BSideHip.X
                InseamAtKnee.X = Inseam.X
                InseamAtKnee.Y = SsAtKnee.Y
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Boyfriend", "No Ss Boyfriend"
                        Locate(BSideWaist, Ss, dy, SsAtKnee)
                        InseamAtKnee.X = Inseam.X
                        InseamAtKnee.Y = SsAtKnee.Y
                    Case Else
                        ' The default back knee is centred on BSideHip.X - BGrain with the side
                        ' seam on the higher-X side. BSideHip.X -11, BGrain 4, BHem 8 and KneeCir
                        ' 1 give side X -10 and inseam X -20.
                        SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                        InseamAtKnee.Y = SsAtKnee.Y

                End Select

        End Select
        Select Case udtStyle.PantLegStyle
            Case 1
                SsAtKnee.X = SsAtKnee.X + udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X + udtSetting.PantHemMove
        End Select
    End Sub


End Module
