''' <summary>
''' Drafts flat pattern pieces for several shirt and top styles into the active CAD document:
''' casual, caftan, oversized, dress shirt with yoke, tie-top sheath, dress tie-top, yoga shirt, and
''' an inset top with a rib panel and lower pieces. Each front routine sets layer 100, computes
''' widths and lengths from udtMeas and udtSetting, draws the outline with lines and arcs, adds text
''' and seam allowances, and then calls its back routine, plus the yoke, rib and lower pieces where
''' the style has them. Fronts run from the CF at X = 0 toward negative X. Backs run from the CB at
''' X = -gdBodyWidth, and the waist sits at Y = 0 with the hem at negative Y. Module fields and
''' globals such as gdFShLth, FArmDepth, FYokeNeck, Depth and gdBackXOffset carry values from a
''' front to the pieces drawn after it, so the call order inside each front routine matters. Only
''' the front routines catch exceptions, and the back routines they call run inside that Try.
''' </summary>
Module modShirtStyles
    ''' <summary>
    ''' Corner points of the rectangular pieces (rib panel, lower front and lower back); the top
    ''' points sit at Y = 3 for the rib panel and Y = -3 for the lower pieces.
    ''' </summary>
    Private CbBotPt As modStructures.Point2d
    Private CbTopPt As modStructures.Point2d
    Private CfTopPt As modStructures.Point2d
    Private CfBotPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d 'shoulder point
    Private CfNeckPt As modStructures.Point2d 'center front neckline point
    Private CbNeckPt As modStructures.Point2d 'center back neckline point
    Private BLDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Working copies of the global neck and shoulder points (gdpFNeckPt, gdpBNeckPt, gdpBShldPt)
    ''' so that each routine can move them locally without changing the globals.
    ''' </summary>
    Private FNeckPt, BNeckPt, BShoulderPt As modStructures.Point2d
    Private ArmscyeBottom, ShoulderRight, ShoulderLeft As modStructures.Point2d
    Private FSideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private EmpireSideWaist As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private MidCfWaist As modStructures.Point2d
    Private FWDart2 As Double
    Private FShoulderPt As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private WaistLeftDart, WaistRightDart As modStructures.Point2d
    Private SideTop, SideBottom As modStructures.Point2d
    Private SideDartCenter, SideDartPt As modStructures.Point2d
    Private WaistDartCenter, WaistDartPt As modStructures.Point2d
    Private SideDartAngle As Double
    Private BWaistDart As Double
    Private CbWaist As Double
    Private BustAdj As Double
    Private FExtension As Double
    Private BExtension As Double
    Private BWDart As Double
    Private ArmscyeTop, UarmMid, LArmMid As modStructures.Point2d
    Private BYokeArmPt As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private SideHem As modStructures.Point2d
    Private DartPoint As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Horizontal distance between the front and back shoulder points; DressShirtYoke uses it to
    ''' shift the front yoke points onto the back draft.
    ''' </summary>
    Private FXOffset As Double
    Private BYokeOffset As Double
    ''' <summary>
    ''' Front yoke seam ends on the neckline and the armhole, set by DressShirtFront and then reused
    ''' and overwritten by DressShirtYoke.
    ''' </summary>
    Private FYokeNeck As modStructures.Point2d
    Private FYokeNeck2 As modStructures.Point2d
    Private FYokeArm As modStructures.Point2d
    Private FYokeArm2 As modStructures.Point2d
    ''' <summary>
    ''' Front underarm point; YogaShirtBack reads the value YogaShirtFront left here, so the yoga
    ''' back must be drawn after its front.
    ''' </summary>
    Private FArmDepth As modStructures.Point2d
    ''' <summary>
    ''' Scratch points that most drawing calls reuse; each block reassigns the coordinates it needs,
    ''' and GetSeparatePiecesBackOffset also overwrites dpP0 with a layer offset.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private ArmShelf As Double
    Private FShHt As Double
    Private FChest As Double
    Private BChest As Double
    Private FWDart As Double
    Private Ff As Double
    Private FSw As Double
    ''' <summary>
    ''' Armhole depth derived from udtMeas.Cb, usually Cb * 0.44; besides geometry it sets the
    ''' height of the style text on several pieces.
    ''' </summary>
    Private Depth As Double
    Private Chest As Double
    Private Cb As Double
    Private Fb As Double
    Private Bsw As Double
    Private Blade As Double
    Private Neck As Double
    Private FWaist As Double
    Private BWaist As Double
    Private RiseA As Double
    Private RiseB As Double
    Private RiseC As Double
    Private RiseD As Double
    Private FShRise As Double
    Private MidChest As modStructures.Point2d
    Private BladeLevel As Double 'blade level
    Private BShHt As Double 'back shoulder height
    ''' <summary>
    ''' Hem levels as Y values below the waist (negative); they are filled by GetSkirtFinLength,
    ''' GetDressWaistLength or GetEmpireFinLength, or set directly as 0 - udtSetting.FinLength.
    ''' </summary>
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FHip As Double
    Private dAngle As Double
    Private LegLength As Double
    ''' <summary>
    ''' Scratch points for derived geometry such as shoulder extensions and the midpoints of hem
    ''' curves.
    ''' </summary>
    Private P0, P1, P2 As modStructures.Point2d
    Private P3, P4, P5 As modStructures.Point2d
    ''' <summary>
    ''' Hem allowance handed to the neckline and center-line helpers, normally reset to
    ''' udtSetting.SeamAll before use.
    ''' </summary>
    Private HemAllowance As Double
    Private BHip As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last each time a CB or CF line is fetched to be tagged as
    ''' a mirror line.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Draws a boxy front: a horizontal shoulder at neck height running 5 units past the shoulder
    ''' point toward the side, a vertical armhole line dropping half the neck height, and a sideseam
    ''' to the side waist at (-FChest, 0). Optional skirt shaping and a casing follow, then text and
    ''' seams. The back is drawn last so that it can reuse gdFShLth.
    ''' </summary>
    Friend Sub CasualShirtFront()
        'draws sheath front pattern
        'Sequence for drawing patterns:
        '1 - layer
        '2 - CF line
        '3 - Neckline if applicable (this will draw CB line also)
        '4 - Shoulder points
        '5 - draw center lines, (unless oversized, then draw sideseam and waistline before CB/CF lines)
        '6 - shoulder line
        '7 - armhole (sloper), if long darts are converted to inset darts then most of sequence 10 is required here. (unless oversized - no armhole before side waistline and sideseam)
        '8 - Darts
        '9 - Skirt Shape
        '10 - sideseam, waistline, back neckline, shoulders, armhole (see sequence 7)
        '11 - text, grainline, notches, buttons, label, closure, etc.
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            'now get fin length
            modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            'now get chest and hip
            GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            ' Adds 2 to the usual 0.44 × Cb depth, for example Cb 16 gives 9.04; in this pair the
            ' value only positions the back's text.
            Depth = udtMeas.Cb * 0.44 + 2
            ' The side waist sits one full front chest width from the CF on the waistline (Y = 0).
            FSideWaist.X = -FChest
            FSideWaist.Y = 0
            'now draw neckline and shoulder
            OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)
            'now draw left shoulder
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            FNeckPt.X = gdpFNeckPt.X
            FNeckPt.Y = gdpFNeckPt.Y
            FShoulderPt.X = gdpFShldPt.X
            FShoulderPt.Y = gdpFShldPt.Y
            ' Subtracting 5 moves the shoulder end further from the CF, and the Y of the neck
            ' point makes the shoulder line horizontal.
            ShoulderPt.X = gdpFShldPt.X - 5
            ShoulderPt.Y = gdpFNeckPt.Y
            FArmDepth.X = ShoulderPt.X
            ' The armhole ends halfway down the neck height, for example a neck point at Y 18
            ' gives an underarm at Y 9.
            FArmDepth.Y = ShoulderPt.Y - (ShoulderPt.Y / 2)
            AddLineBP(FNeckPt, ShoulderPt)
            ' Stored so that CasualShirtBack can cut its shoulder line to the same length.
            gdFShLth = LINELENGTH(FNeckPt, ShoulderPt)
            'now draw armhole as vertical line
            AddLineBP(ShoulderPt, FArmDepth)
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            'now draw sideseam and waistline
            dpP1.X = FSideWaist.X
            dpP1.Y = 0.25
            If dpP0.X = FSideWaist.X Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                AddArcBP(FArmDepth, dpP1, FSideWaist)
            End If
            'draw skirt shaping
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, Math.Abs(FSideWaist.X))
            End If
            If udtStyle.Casing Then
                modSheathHemlineShapes.DrawFrontWaistCasing(FChest)
            End If
            'now collect points for text
            dpP0.X = -(FChest / 2)
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            '########################################################################
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            'draw back
            CasualShirtBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors CasualShirtFront from the CB line, using the shoulder length and the chest values
    ''' the front computed. It must therefore run after the front.
    ''' </summary>
    Friend Sub CasualShirtBack()
        'draws sheath back pattern
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'now get fin length
        modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        'now get chest and hip
        GetChest(FChest, BChest)
        modDartCalculations.GetHip(FHip, BHip)
        Depth = udtMeas.Cb * 0.44 + 2
        ' The side waist is placed FChest in from the CB, matching the front width, for example
        ' gdBodyWidth 40 and FChest 12 give X = -28.
        BSideWaist.X = -(gdBodyWidth - FChest)
        BSideWaist.Y = 0
        'now draw neckline and shoulder
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        ' Sets the shoulder end at neck height, then Locate moves it along that horizontal line to
        ' the front's shoulder length gdFShLth.
        BShoulderPt.Y = gdpBNeckPt.Y
        Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
        AddLineBP(BNeckPt, BShoulderPt)
        'now draw armhole as vertical line
        BArmDepth.X = BShoulderPt.X
        ' As on the front, the vertical armhole drops half the shoulder height.
        BArmDepth.Y = BShoulderPt.Y - (BShoulderPt.Y / 2)
        AddLineBP(BShoulderPt, BArmDepth)
        gdBArmLength = LINELENGTH(BShoulderPt, BArmDepth)
        'now draw sideseam and waistline
        dpP1.X = BSideWaist.X
        dpP1.Y = 0.25
        If dpP0.X = BSideWaist.X Then
            AddLineBP(BArmDepth, BSideWaist)
        Else
            AddArcBP(BArmDepth, dpP1, BSideWaist)
        End If
        'draw skirt shaping
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, Math.Abs(BSideWaist.X))
        End If
        If udtStyle.Casing Then
            modSheathHemlineShapes.DrawBackWaistCasing(BChest)
        End If
        '########################################################################
        'now collect points for text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        'add size and grainline info - layer and style number
        DrawText(dpP0, 104)
        '########################################################################
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################
        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts a caftan front as one straight block. A horizontal shoulder runs from the neck point
    ''' out to dNeckCirc. A vertical edge falls from the shoulder end, with a notch where the sleeve
    ''' opening stops, and continues to 6 units above the hem. There it curves in to the hip and a
    ''' straight hem returns to the CF. Chest and hip quarters get an extra 3 units of width on top
    ''' of the ease.
    ''' </summary>
    Friend Sub CaftanFront()
        Dim dNeckCirc As Double = 0
        Dim dDepth As Double = 0
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'now get fin length
            modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            'have to do this sooner as draft is NOT continuous to shoulderpoint
            'to get proper location of arcs
            '####################################################
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
            FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3
            ' Horizontal span from the neck point to the shoulder end, for example FChest 13 and
            ' NeckWidth 2 give 8.5.
            dNeckCirc = FChest - 2.5 - udtSetting.NeckWidth
            ' Overwrites the hem allowance from GetSkirtFinLength so that the neckline helper gets
            ' the plain seam allowance.
            HemAllowance = udtSetting.SeamAll

            OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)

            'now draw left shoulder and neck measurement
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            FNeckPt.X = gdpFNeckPt.X
            FNeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = FNeckPt.X - dNeckCirc
            ShoulderPt.Y = FNeckPt.Y
            ' Half the shoulder height; the sleeve opening runs from the shoulder down by this
            ' amount, for example from Y 18 to Y 9.
            dDepth = ShoulderPt.Y - (ShoulderPt.Y / 2)
            AddLineBP(FNeckPt, ShoulderPt)
            '#####################################################
            'draw vertical line
            dpP1.X = FNeckPt.X - dNeckCirc
            dpP1.Y = FNeckPt.Y - dDepth
            AddLineBP(ShoulderPt, dpP1)

            ''####################################################
            'draw  vertical line to reference hip level - overall height
            dpP0.X = FNeckPt.X - dNeckCirc
            dpP0.Y = FNeckPt.Y - dDepth
            dpP1.X = FNeckPt.X - dNeckCirc
            dpP1.Y = FrontFinLength + 6
            AddLineBP(dpP0, dpP1)
            'draw half hip line
            dpP0.X = FNeckPt.X - dNeckCirc
            dpP0.Y = FrontFinLength + 6
            dpP1.X = FNeckPt.X - dNeckCirc
            dpP1.Y = FrontFinLength + 5.75
            dpP2.X = -(FHip - 6)
            dpP2.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, dpP2)
            CircleMarking(dpP0)
            'now draw hipline
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -2
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)

            ' The hem runs straight from the end of the curve to the CF.
            dpP0.X = -(FHip - 6)
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)

            'draw shoulder notch
            dpP0.X = (FNeckPt.X - dNeckCirc) + 0.25
            dpP0.Y = FNeckPt.Y - dDepth
            dpP1.X = FNeckPt.X - dNeckCirc
            dpP1.Y = FNeckPt.Y - dDepth
            DrawNotch(dpP0, dpP1)
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            'need to add seam allowances after text placement
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            CaftanBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors CaftanFront from the CB. Here the shoulder end is found by adding dNeckCirc to the
    ''' back neck X, since the back grows from -gdBodyWidth toward the side. The hem level comes
    ''' straight from udtSetting.FinLength instead of GetSkirtFinLength.
    ''' </summary>
    Friend Sub CaftanBack()

        Dim dNeckCirc As Double = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'razdvorka is the sleeve hole
        'shoulder - half of wrist circ or more.
        'have to do this sooner as draft is NOT continuous to shoulderpoint
        'to get proper location of arcs
        '####################################################
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3
        BackFinLength = 0 - udtSetting.FinLength
        ' Uses BChest, which equals FChest here because both are computed from the same formula.
        dNeckCirc = BChest - 2.5 - udtSetting.NeckWidth

        'now draw shoulder
        BShoulderPt.X = gdpBNeckPt.X + dNeckCirc
        BShoulderPt.Y = gdpBNeckPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        Dim dDepth As Double = BShoulderPt.Y - (BShoulderPt.Y / 2)
        AddLineBP(BNeckPt, BShoulderPt)
        '#####################################################
        'draw vertical line
        dpP1.X = BNeckPt.X + dNeckCirc
        dpP1.Y = BNeckPt.Y - dDepth
        AddLineBP(BShoulderPt, dpP1)
        dpP0.X = BNeckPt.X + dNeckCirc
        dpP0.Y = BNeckPt.Y - dDepth
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 6
        AddLineBP(dpP0, dpP1)
        '###########################################################
        'draw half hip line
        dpP0.X = BNeckPt.X + dNeckCirc
        dpP0.Y = BackFinLength + 6
        dpP1.X = BNeckPt.X + dNeckCirc
        dpP1.Y = BackFinLength + 5.75
        ' The curve ends 6 units inside the back hip, measured from the CB, for example
        ' gdBodyWidth 40 and BHip 14 give X = -32.
        dpP2.X = -(gdBodyWidth - (BHip - 6))
        dpP2.Y = BackFinLength
        AddArcBP(dpP0, dpP1, dpP2)
        CircleMarking(dpP0)
        'now draw hipline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - (BHip - 6))
        dpP1.Y = BackFinLength
        AddLineBP(dpP0, dpP1)

        'draw shoulder notch
        dpP0.X = (BNeckPt.X + dNeckCirc) - 0.25
        dpP0.Y = BNeckPt.Y - dDepth
        dpP1.X = BNeckPt.X + dNeckCirc
        dpP1.Y = BNeckPt.Y - dDepth
        DrawNotch(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        '########################################################################
        DrawText(dpP0, 104)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################

        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        '########################################################################
    End Sub
    ''' <summary>
    ''' Drafts an oversized front with a dropped shoulder. The shoulder runs past the shoulder point
    ''' and is raised. The sideseam comes from the line joining that extended shoulder to the hip at
    ''' the hem, and the closure setting decides the shape of the hem.
    ''' </summary>
    Friend Sub OversizedShirtFront()
        'Sequence for drawing patterns:
        '1 - layer
        '2 - CF line
        '3 - Neckline if applicable (this will draw CB line also)
        '4 - Shoulder points
        '5 - draw centerlines, (unless oversized, then draw sideseam and waistline before CB/CF lines)
        '6 - shoulderline
        '7 - armhole, if long darts are converted to inset darts then most of sequence 10 is required here. (unless oversized - no armhole before side waistline and sideseam)
        '8 - Darts
        '9 - Skirt Shape
        '10 - sideseam, waistline, back neckline, shoulders, armhole (see sequence 7)
        '11 - text, grainline, notches, buttons, label, closure, etc.
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetExtensions(FExtension, BExtension)
            'now get fin length
            modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            'now get hips
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            HemAllowance = udtSetting.SeamAll
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength
            ' Kept in a global so that later steps can read the front hip.
            gdFrontHip = FHip
            OversizedShirtNecklines(FrontFinLength, BackFinLength, HemAllowance)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            'shoulder points
            Locate(gdpFShldPt, gdpFNeckPt, -6, ShoulderPt)
            ShoulderPt.Y = ShoulderPt.Y + 2
            ' P0, the actual end of the drawn shoulder, lies half a unit from ShoulderPt along the
            ' line to the neck point, with the same negative sign as the previous Locate.
            Locate(ShoulderPt, gdpFNeckPt, -0.5, P0)
            AddLineBP(gdpFNeckPt, P0)
            gdFShLth = LINELENGTH(gdpFNeckPt, P0)
            ' The waist line from (0, 0) to (-20, 0) is used only as an intersection reference.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -20
            dpP1.Y = 0
            ' The side waist is where the line from the extended shoulder to the side hem crosses
            ' the waist. It is then moved 5 units along that line, with a negative distance,
            ' before the sideseam is drawn.
            FindInt(dpP0, dpP1, ShoulderPt, FSideHem, FSideWaist)
            Locate(FSideWaist, FSideHem, -5, FSideWaist)
            AddLineBP(FSideWaist, FSideHem)
            ' The front chest and waist are both taken as the absolute X of the moved side point,
            ' because this draft has no waist shaping.
            gdFrontChest = Math.Abs(FSideWaist.X)
            gdFrontWaist = gdFrontChest
            ' A single straight line joins the shoulder end to the side point and serves as the
            ' armhole; its length is stored as gdFArmLength.
            AddLineBP(P0, FSideWaist)
            gdFArmLength = LINELENGTH(P0, FSideWaist)
            ' Closure code 11 draws a slanted edge from the front extension at the waist to a
            ' point BustPoint in from the CF and FrontHemDepth below the hem. The hem meets that
            ' point. Every other code gives a straight hem to the CF.
            Select Case udtStyle.UClosure
                Case 11
                    dpP0.X = FExtension
                    dpP0.Y = 0
                    'bust point to line intersection
                    dpP1.X = -udtMeas.BustPoint
                    dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                    AddLineBP(dpP0, dpP1)
                    'vertical line
                    AddLineBP(FSideHem, dpP1)
                Case Else
                    'aysmmetrical closure
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength
                    AddLineBP(FSideHem, dpP1)
            End Select
            FilledRectangleMarking(FSideWaist)

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            '########################################################################
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            OversizedShirtBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the oversized back from the front's shoulder height and shoulder length, so
    ''' OversizedShirtFront must run first. The sideseam is found the same way as on the front, and
    ''' the back chest and waist copy the front chest.
    ''' </summary>
    Friend Sub OversizedShirtBack()
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        BackFinLength = 0 - udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        ' The side hem is BHip in from the CB.
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' Steps toward the back shoulder at front shoulder length, takes the front shoulder
        ' height, then re-measures gdFShLth from the back neck toward that point. This keeps both
        ' shoulders the same length at the same height.
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
        ShoulderPt.Y = gdpFShldPt.Y
        Locate(gdpBNeckPt, ShoulderPt, gdFShLth, P0)

        AddLineBP(gdpBNeckPt, P0)
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        ' Same construction as the front: intersect the shoulder-to-hem line with the waist, then
        ' move 5 units along it.
        FindInt(dpP0, dpP1, ShoulderPt, BSideHem, BSideWaist)
        Locate(BSideWaist, BSideHem, -5, BSideWaist)
        '##########################################################
        gdBackChest = gdFrontChest
        gdBackWaist = gdBackChest
        gdBackHip = BHip
        '##########################################################
        AddLineBP(BSideWaist, BSideHem)
        AddLineBP(P0, BSideWaist)
        gdBArmLength = LINELENGTH(P0, BSideWaist)
        ' The hem runs from the CB to the side hem.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideHem)
        'add filled rectangle marking to BSideWaist
        FilledRectangleMarking(BSideWaist)
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(BackFinLength)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        '########################################################################
        DrawText(dpP0, 104)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################

        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)

        '########################################################################
    End Sub
    ''' <summary>
    ''' Drafts a fitted dress-shirt front whose upper part is cut off by a yoke seam from FYokeNeck
    ''' to FYokeArm. It adds a button extension box at the CF, a two-part armhole and a shirttail
    ''' hem that rises 2 units at the side. It stores the neck, armhole and yoke measurements that
    ''' DressShirtBack and DressShirtYoke rely on, and then calls both.
    ''' </summary>
    Friend Sub DressShirtFront()
        'this is basically a sheath style and uses standard fitting techniques
        Dim NeckExt As Double
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetExtensions(NeckExt, 0)
            ' Armhole depth, for example Cb 16 gives 7.04. Cf 17 and Armdrop 1 then put the
            ' underarm at Y 8.96.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            FrontFinLength = 0 - udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            'draw neckline
            CalcNeckline()
            CalcNeckShoulderPoints()
            'now draw left shoulder
            FNeckPt.X = gdpFNeckPt.X
            FNeckPt.Y = gdpFNeckPt.Y
            FShoulderPt.X = gdpFShldPt.X
            FShoulderPt.Y = gdpFShldPt.Y
            ' Moves the shoulder end along the neck–shoulder line by udtSetting.ShoulderLength
            ' before the shoulder length is measured.
            Locate(FShoulderPt, FNeckPt, -udtSetting.ShoulderLength, FShoulderPt)
            Dim ShLength As Double = LINELENGTH(FNeckPt, FShoulderPt)
            gdFShLth = ShLength
            ' The upper armhole bends through a point 0.125 toward the CF and 0.75 below the
            ' shoulder end.
            UarmMid.X = FShoulderPt.X + 0.125
            UarmMid.Y = FShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armhole pivot sits halfway between shoulder and underarm height, adjusted by
            ' FChestLevel, for example (17 + 8.96) / 2 = 12.98 before the adjustment.
            ArmscyeTop.Y = FShoulderPt.Y - ((FShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            'add CF line
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            DrawCF(dpP0, dpP1)
            gdFinCFLength = LINELENGTH(dpP0, dpP1)
            ' Button placement starts one unit above the CF neck height.
            gdStartButton = dpP1.Y + 1
            dpP0.X = 0
            dpP0.Y = FrontFinLength / 2
            DrawCFText(dpP0)
            ' The fold line is marked at the extension width NeckExt, from the hem to the neck
            ' height.
            dpP0.X = NeckExt  'front extension
            dpP0.Y = FrontFinLength
            dpP1.X = NeckExt
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            DrawMarkings(dpP0, dpP1)
            dpP0.X = NeckExt
            dpP0.Y = FrontFinLength / 2
            DrawFoldlineText(dpP0)
            'draw foldline at height of neckdepth for calculating neck circumference.
            dpP0.X = NeckExt * 3
            dpP0.Y = FrontFinLength
            dpP1.X = NeckExt * 3
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpP1.X = NeckExt * 3
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = NeckExt * 3
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)
            'draw neckline
            dpP1.X = -0.25
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpP0.X = 0
            dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
            ' LocatePtArc gives the yoke seam's neckline end FYokeNeck. The neckline arc then runs
            ' from the CF neck through a point 0.25 toward the side and ends there.
            LocatePtArc(FNeckPt, dpP1, dpP0, 1, FYokeNeck)
            dpP1.X = -0.25
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpP0.X = 0
            dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
            AddArcBP(dpP0, dpP1, FYokeNeck)
            'CalculateNeckCircum
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FYokeNeck) + 1
            'now draw armhole as two arcs
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)
            LocatePtArc(FShoulderPt, UarmMid, ArmscyeTop, 1, FYokeArm)
            dpP1.X = FYokeArm.X + 0.05
            dpP1.Y = FYokeArm.Y - 0.25
            'Lower Front Armscye
            AddArcBP(ArmscyeTop, dpP1, FYokeArm)
            AddLineBP(FYokeNeck, FYokeArm)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            'draw armscye line as vertical line
            dpP0.X = FArmDepth.X
            dpP0.Y = FrontFinLength + 2
            AddLineBP(dpP0, FArmDepth)
            'now draw the hemline
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -(FChest / 3)
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = -(FChest / 3)
            dpP0.Y = FrontFinLength
            dpP1.X = -(FChest - 0.5)
            dpP1.Y = FrontFinLength + 2
            LocateMid(dpP0, dpP1, P0)
            dpP1.X = -((FChest / 3) + 0.25)
            dpP1.Y = FrontFinLength
            dpP2.X = -(FChest / 3)
            dpP2.Y = FrontFinLength
            AddArcBP(P0, dpP1, dpP2)
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FrontFinLength + 2
            dpP2.X = FArmDepth.X
            dpP2.Y = FrontFinLength + 2
            AddArcBP(P0, dpP1, dpP2)
            'draw waist marking
            dpP0.Y = 0
            dpP0.X = 0
            dpP1.Y = 0
            dpP1.X = -2
            DrawMarkings(dpP0, dpP1)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Right Front"
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' The back comes first because it sets BNeckPt, BShoulderPt and gdBackXOffset, which
            ' the yoke needs together with this front's yoke points.
            DressShirtBack()
            DressShirtYoke()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the dress-shirt back below the yoke. A horizontal yoke seam sits at BYokeDepth below
    ''' udtMeas.Cb, the armhole runs from the yoke to the underarm and the hem is shaped like the
    ''' front's. At the CB it drops 2 units lower than the front hem. The CB is either tagged as a
    ''' mirror line or given a 1-unit box pleat.
    ''' </summary>
    Friend Sub DressShirtBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        BackFinLength = 0 - udtSetting.FinLength
        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, BShoulderPt)
        ' The yoke seam meets the armhole 0.125 inside the back shoulder point.
        BYokeArmPt.X = BShoulderPt.X - 0.125
        BYokeArmPt.Y = udtMeas.Cb - udtSetting.BYokeDepth
        ArmscyeTop.X = BYokeArmPt.X
        ArmscyeTop.Y = BShoulderPt.Y - ((BShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' The CB line reaches past both the yoke seam and the lowered hem by one seam allowance.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2 - udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        ' The mirror-line tag needs the handle of the CB line just drawn, so these two calls must
        ' directly follow DrawCB.
        If udtStyle.CbBoxPleat <> True Then
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
        End If
        ' The box pleat adds a marking 1 unit out from the CB, with short ticks closing it at the
        ' yoke seam and at the hem.
        If udtStyle.CbBoxPleat Then
            dpP0.X = -gdBodyWidth + 1
            dpP0.Y = BackFinLength - 2 - udtSetting.SeamAll
            dpP1.X = -gdBodyWidth + 1
            dpP1.Y = BYokeArmPt.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BYokeArmPt.Y
            dpP1.X = -gdBodyWidth + 1
            dpP1.Y = BYokeArmPt.Y
            AddLineBP(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - 2
            dpP1.X = -gdBodyWidth + 1
            dpP1.Y = BackFinLength - 2
            AddLineBP(dpP0, dpP1)
        End If
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        LegLength = LINELENGTH(BYokeArmPt, ArmscyeTop)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        AddLineBP(BYokeArmPt, dpP1)
        ' The top armhole length is measured over a curve from the back shoulder point, though the
        ' drawn armhole starts at the yoke point.
        gdBArmTop = LENGTHOFARC(gdpBShldPt, BYokeArmPt, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(BYokeArmPt, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength + 2
        AddLineBP(BArmDepth, dpP1)
        ' As on the front, a straight hem covers a third of BChest from the CB, but it lies 2
        ' units below BackFinLength. P0, the midpoint between that end and the side point 2 units
        ' above the hem, joins two curves.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = -(gdBodyWidth - (BChest / 3))
        dpP1.Y = BackFinLength - 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BackFinLength + 2
        dpP1.X = -(gdBodyWidth - (BChest / 3))
        dpP1.Y = BackFinLength - 2
        LocateMid(dpP0, dpP1, P0)
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = BackFinLength + 2
        dpP1.X = -(gdBodyWidth - BChest + 0.5)
        dpP1.Y = BackFinLength + 2
        AddArcBP(dpP0, dpP1, P0)

        dpP0.X = -(gdBodyWidth - (BChest / 3))
        dpP0.Y = BackFinLength - 2
        dpP1.X = -(gdBodyWidth - ((BChest / 3) + 0.25))
        dpP1.Y = BackFinLength - 2
        AddArcBP(dpP0, dpP1, P0)

        BWDart = 0.5
        'draw dart legs
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        ' Saved so that DressShirtYoke can be placed next to the moved back.
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Builds the back yoke from the back neck and shoulder plus the front's yoke-seam ends. The
    ''' front points are shifted by the shoulder offsets and swung about the back shoulder point so
    ''' that the front strip above the yoke seam joins the back yoke. FYokeNeck and FYokeArm are
    ''' overwritten, so this must run once, after DressShirtFront and DressShirtBack.
    ''' </summary>
    Friend Sub DressShirtYoke()
        Dim BackArmArcRad As Double = 0.1875
        'draw yoke
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        'now draw left shoulder
        Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
        DrawMarkings(BNeckPt, BShoulderPt)
        Dim ShA As modStructures.Point2d
        Dim SliverWidth As Double = 0.125
        ' The yoke's armhole corner is 0.125 inside the shoulder end, at yoke depth.
        ShA.X = BShoulderPt.X - SliverWidth
        ShA.Y = udtMeas.Cb - udtSetting.BYokeDepth
        FXOffset = Math.Abs(FShoulderPt.X - BShoulderPt.X)
        'draw CB
        dpP0.X = -gdBodyWidth
        dpP0.Y = udtMeas.Cb - udtSetting.BNeckDepth + udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = ShA.Y - udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        'yoke to sleeve cap
        dpP1.X = -gdBodyWidth
        dpP1.Y = ShA.Y
        AddLineBP(ShA, dpP1)
        'Yoke
        P2.X = FNeckPt.X - FXOffset
        P2.Y = FNeckPt.Y - (FShoulderPt.Y - BShoulderPt.Y)
        dAngle = CalcAngle(BShoulderPt, BNeckPt, P2)
        ' Each front yoke point is shifted the same way, then re-placed by LinePt at its own
        ' distance from BShoulderPt using the angle π − dAngle.
        dpP1.X = FYokeNeck.X - FXOffset
        dpP1.Y = FYokeNeck.Y - (FShoulderPt.Y - BShoulderPt.Y)
        LegLength = LINELENGTH(BShoulderPt, dpP1)
        LinePt(BShoulderPt, dpP1, LegLength, Math.PI - dAngle, FYokeNeck)
        ' The back neckline runs from the CB at BNeckDepth below udtMeas.Cb, through a point 0.5
        ' off the CB, to the back neck point; its length is stored as gdBNeckLength.
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = udtMeas.Cb - udtSetting.BNeckDepth
        dpP2.X = -gdBodyWidth
        dpP2.Y = udtMeas.Cb - udtSetting.BNeckDepth
        AddArcBP(dpP2, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP2, dpP1, BNeckPt)
        AddLineBP(BNeckPt, FYokeNeck)
        'Yoke2 ================================================
        dpP1.X = FYokeArm.X - FXOffset
        dpP1.Y = FYokeArm.Y - (FShoulderPt.Y - BShoulderPt.Y)
        LegLength = LINELENGTH(BShoulderPt, dpP1)
        LinePt(BShoulderPt, dpP1, LegLength, Math.PI - dAngle, FYokeArm)

        dpP0.X = FYokeArm.X - 0.05
        dpP0.Y = FYokeArm.Y - BackArmArcRad
        ' The yoke's armhole edge is an arc from the moved FYokeArm through the back shoulder
        ' point down to the armhole corner.
        AddArcBP(FYokeArm, BShoulderPt, ShA)
        gdBArmTop = LENGTHOFARC(FYokeArm, BShoulderPt, ShA)
        AddLineBP(FYokeNeck, FYokeArm)
        'back yoke
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = udtMeas.Cb - 1
        gsPieceName = "Yoke"
        '########################################################################
        DrawText(dpP0, 132)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If
        'sort out layers
        '########################################################################
        dpP0.X = gdBackXOffset
        dpP0.Y = 3 'there is no set distance to move; 2 to 4 inches
        SeparatePieces(132, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts a sheath-style tie-top front with no shoulder. A curved neckline runs from a CF point
    ''' 2 units below the armhole pivot to a point 2 units toward the CF from that pivot. A 2-by-10
    ''' strip stands on that neckline end, the armhole curves down to the underarm and a straight
    ''' sideseam leads to the waist point from GetFrontSideWaist. Darts, skirt shaping, casing,
    ''' seams and text follow, then the back.
    ''' </summary>
    Friend Sub TieTopSheathFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            'now get fin length
            modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcNeckline()
            CalcNeckShoulderPoints()
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' ArmscyeTop is placed as for a sleeved armhole but lowered by an extra Armdrop, for
            ' example shoulder Y 17, underarm 8.96, level 0 and Armdrop 1 give 11.98.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y - 2
            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, 100, colUFront)
            ' Stored as the CF neck Y plus the CF hem level less CfExtension.
            gdCFLength = CfNeckPt.Y + (FrontFinLength - udtSetting.CfExtension)
            'now draw neckline
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            AddArcBP(CfNeckPt, dpP1, dpP2)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            'now draw sideseam
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            'Draw Chest marking
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(ArmscyeTop, dpP1)
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            'draw skirt shaping
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If
            If udtStyle.Casing Then
                modSheathHemlineShapes.DrawFrontWaistCasing(FChest)
            End If
            '########################################################################
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            TieTopSheathBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors TieTopSheathFront from the CB. Here the chest-width adjustment is added, and the
    ''' neckline end and strip lie 2 units toward the CB from ArmscyeTop. The side waist comes from
    ''' GetBackSideWaist.
    ''' </summary>
    Friend Sub TieTopSheathBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance) ' get skirt length

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        modDartCalculations.GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y

        ArmscyeTop.X = BShoulderPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = BShoulderPt.Y - ((BShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The CB neck point is 2 units below ArmscyeTop, matching the front.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = ArmscyeTop.Y - 2
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(CbNeckPt, BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)

        'CB Neckline.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'now draw neckline
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y
        AddArcBP(CbNeckPt, dpP1, dpP2)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10

        AddLineBP(ArmscyeTop, dpP1)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If
        If udtStyle.Casing Then
            modSheathHemlineShapes.DrawBackWaistCasing(BChest)
        End If
        '########################################################################
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a tie-top bodice front ending at an empire waistline. Dart positions come first, with
    ''' the dress waist length, and only then are the fin lengths replaced by the empire lengths.
    ''' The side waist is lowered by udtSetting.Blousing. The neckline, strip and armhole match
    ''' TieTopSheathFront. A belt is added for length code 2 or a belted front, and then the back is
    ''' drawn.
    ''' </summary>
    Friend Sub DressTieTopFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            HemAllowance = udtSetting.SeamAll
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcNeckline()
            CalcNeckShoulderPoints()
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' CalcEmpireFrontDarts runs while FrontFinLength still holds the dress waist length;
            ' the next call then sets the empire lengths used for the CF line.
            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Lowering the side waist by the blousing amount lengthens the sideseam drawn below.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ArmShelf = Math.Abs((FChest - Chest) * 0.15)
            If ArmShelf < 0.25 Then
                ArmShelf = 0.25
            End If
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y - 2
            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, 100, colUFront)
            gdCFLength = CfNeckPt.Y + (FrontFinLength - udtSetting.CfExtension)
            'now draw neckline
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            AddArcBP(dpP0, dpP1, dpP2)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            'now draw sideseam
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'Draw Chest marking
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(ArmscyeTop, dpP1)
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)
            'draw empire waist
            EmpireFrontWaistline()
            '########################################################################
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront Then
                BeltFront()
            End If
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            DressTieTopBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors DressTieTopFront from the CB: empire back darts come from the dress waist length
    ''' before GetEmpireFinLength, the side waist is lowered by Blousing, and a belt is added for
    ''' length code 2 or a belted back. Here the text is drawn before the empire waistline and the
    ''' seams.
    ''' </summary>
    Friend Sub DressTieTopBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        'draw down one point if there is a blousing allowance.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y
        'BackArmscye
        ArmscyeTop.X = BShoulderPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = BShoulderPt.Y - ((BShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = ArmscyeTop.Y - 2
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(CbNeckPt, BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)

        'CB Neckline.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'now draw neckline
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y

        AddArcBP(dpP0, dpP1, dpP2)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10

        AddLineBP(ArmscyeTop, dpP1)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        EmpireBackWaistline()
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack Then
            BeltBack()
        End If
        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a yoga-shirt front ending 4 units below the waist. The shoulder slope and neck
    ''' position come from the slope, front width and shoulder-length measurements instead of the
    ''' shared neck routines. The shoulder extends into a short cap and the underarm juts 1.5 units
    ''' past the side. Some lines are placed at -FArmDepth.X, the mirror of the side across the CF.
    ''' This routine leaves FArmDepth for YogaShirtBack.
    ''' </summary>
    Friend Sub YogaShirtFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            FrontFinLength = -4
            FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            ' Chest and hip quarters are made equal to the larger one, for example chest 10 and
            ' hip 11 both become 11, so the side runs straight.
            If FHip > FChest Then
                FChest = FHip
            ElseIf FChest > FHip Then
                FHip = FChest
            End If
            ' Shoulder geometry from measurements: FShHt is the shoulder height from the slope and
            ' half the front width, RiseA is the neck-to-shoulder drop, and FShRise is the neck's
            ' distance from the CF. For example slope 17, half width 7, Cf 14 and ShLth 5 give
            ' 15.49, 1.26 and 2.16. If ShLth is shorter than RiseA, RiseB is negative and
            ' Math.Sqrt returns NaN.
            Ff = udtMeas.Cf + 2.75
            FSw = udtMeas.FWidth / 2
            FShHt = Math.Sqrt((gdFSlope ^ 2) - (FSw ^ 2))
            RiseA = Ff - FShHt
            RiseB = (udtMeas.ShLth ^ 2) - (RiseA ^ 2)
            FShRise = FSw - Math.Sqrt(RiseB)
            dpP0.X = -FShRise
            dpP0.Y = Ff
            dpP1.X = -FSw
            dpP1.Y = FShHt
            ' The shoulder end is moved 1 unit along the shoulder line with a negative distance,
            ' and the neck point moves half a unit toward the shoulder.
            Locate(dpP1, dpP0, -1, ShoulderPt)
            Locate(dpP0, dpP1, 0.5, FNeckPt)
            'Find Mid Chest coordinates
            Chest = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            Depth = udtMeas.Cb * 0.44
            MidChest.X = -Chest
            MidChest.Y = (Depth / 2) + Depth + udtSetting.FChestLevel
            'now locate arm depth
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y - 2.25
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            dpP1.X = 0
            dpP1.Y = FrontFinLength + 2
            DrawCF(dpP0, dpP1)
            dpP0.X = -0.125
            dpP0.Y = FrontFinLength + 4
            DrawCFText(dpP0)
            'round neckline
            dpP0.X = -FShRise + -0.5
            dpP0.Y = Ff
            ' -FArmDepth.X equals +FChest, so the neckline curve ends on the mirror of the side
            ' across the CF, at underarm height.
            dpP1.X = -FArmDepth.X - 0.25
            dpP1.Y = FArmDepth.Y
            dpP2.X = -FArmDepth.X
            dpP2.Y = FArmDepth.Y
            AddArcBP(FNeckPt, dpP1, dpP2)
            ' The cap end P0 lies 5 units from the shoulder point along the shoulder line
            ' (negative distance), dropped 0.75.
            Locate(ShoulderPt, FNeckPt, -5, P0)
            P0.Y = P0.Y - 0.75
            AddLineBP(FNeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, P0)
            gdFShLth = LINELENGTH(FNeckPt, ShoulderPt)
            ' The underarm juts out: a short arc runs from 1.5 units past the side and half a unit
            ' up into FArmDepth, and the armhole arc from the cap end finishes at that jut.
            dpP0.X = FArmDepth.X - 1.5
            dpP0.Y = FArmDepth.Y + 0.5
            dpP1.X = FArmDepth.X - 0.1
            dpP1.Y = FArmDepth.Y + 0.1
            AddArcBP(dpP0, dpP1, FArmDepth)
            dpP1.X = FArmDepth.X - 1.5
            dpP1.Y = FArmDepth.Y + 0.75
            dpP2.X = FArmDepth.X - 1.5
            dpP2.Y = FArmDepth.Y + 0.5
            AddArcBP(P0, dpP1, dpP2)

            ' The side drops straight from the underarm to the waist.
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            AddLineBP(FArmDepth, dpP1)
            '##############################################################
            'draw vertical line for marker stick at waist and below.
            dpP0.X = -FArmDepth.X
            dpP0.Y = FArmDepth.Y
            dpP1.X = -FArmDepth.X
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = FArmDepth.X
            dpP0.Y = 0
            dpP1.X = -FArmDepth.X - 0.25
            dpP1.Y = FrontFinLength
            dpP2.X = -FArmDepth.X
            dpP2.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, dpP2)
            dpP0.X = -(MidChest.X - 2)
            dpP0.Y = MidChest.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            '########################################################################
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            YogaShirtBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the yoga back from the CB with its own neck and shoulder heights. It overwrites the
    ''' global back neck and shoulder points and reuses FArmDepth and gdFShLth from YogaShirtFront,
    ''' so it must follow the front. The hem level is reset to -4 as on the front.
    ''' </summary>
    Friend Sub YogaShirtBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        FrontFinLength = -4
        '####################################################
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        ' The same equalizing as the front keeps the back side straight.
        If BHip > BChest Then
            BChest = BHip
        ElseIf BChest > BHip Then
            BHip = BChest
        End If
        Depth = udtMeas.Cb * 0.44
        ' This simplifies to Depth + udtMeas.Cb / 2 + 0.375, for example Cb 16 gives 15.415; Fb is
        ' 1.625 higher and is the back neck height.
        Cb = Depth + 1 - (udtMeas.Cb / 2) + udtMeas.Cb - 0.625
        Fb = Cb + 1.625
        Bsw = udtMeas.BWidth / 2
        Blade = Bsw - 0.5 + udtSetting.BChestWidth
        BShHt = Fb - 0.5
        BladeLevel = BShHt - 3.5 + udtSetting.BChestLevel
        ' Half of half the neck circumference with 1 added and then 1 taken off, for example
        ' NeckCir 14 gives 3.25 in from the CB.
        Neck = (((udtMeas.NeckCir + 1) / 2) - 1) / 2
        gdpBNeckPt.X = -(gdBodyWidth - Neck)
        gdpBNeckPt.Y = Fb
        BShoulderPt.X = -(gdBodyWidth - Bsw)
        BShoulderPt.Y = BShHt
        ' The back shoulder point is put at the front shoulder length from the new neck point,
        ' toward the shoulder at half the back width.
        Locate(gdpBNeckPt, BShoulderPt, gdFShLth, gdpBShldPt)
        '##########################################################################
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb
        dpP1.X = -gdBodyWidth
        dpP1.Y = FrontFinLength
        DrawCB(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = FrontFinLength + 4
        DrawCBText(dpP0)
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = FrontFinLength + 6
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        ' The back neckline curves from the CB through a point half a unit off it to the neck
        ' point.
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = Cb
        AddArcBP(dpP0, dpP1, gdpBNeckPt)

        'back shoulder slope line - neck to shoulder point and back of armhole
        Locate(gdpBShldPt, gdpBNeckPt, -5, P0)
        P0.Y = P0.Y - 1.5

        AddLineBP(gdpBNeckPt, gdpBShldPt)
        AddLineBP(gdpBShldPt, P0)
        '##########################################################################

        dpP0.X = FArmDepth.X + 1.5
        dpP0.Y = FArmDepth.Y + 0.5
        dpP1.X = FArmDepth.X + 0.1
        dpP1.Y = FArmDepth.Y + 0.1
        AddArcBP(dpP0, dpP1, FArmDepth)

        dpP1.X = FArmDepth.X + 1.5
        dpP1.Y = FArmDepth.Y + 0.75
        dpP2.X = FArmDepth.X + 1.5
        dpP2.Y = FArmDepth.Y + 0.5
        AddArcBP(P0, dpP1, dpP2)

        ' The side falls straight from FArmDepth to the hem, and the hem runs from the CB to the
        ' side.
        dpP0.X = FArmDepth.X
        dpP0.Y = FrontFinLength
        AddLineBP(FArmDepth, dpP0)


        dpP0.X = -gdBodyWidth
        dpP0.Y = FrontFinLength
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 3)
        ' BladeLevel, three and a half units below the shoulder height plus BChestLevel, is used
        ' only to place the label.
        dpP0.Y = BladeLevel
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        '########################################################################

        'move second piece if present.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
    End Sub
    ''' <summary>
    ''' Drafts a short bodice ending at Y = 3. The lower front and back start at Y = -3, and the
    ''' 6-unit-tall rib panel fills the gap. The shared neckline, shoulder and armhole routines are
    ''' used. The pieces are drawn in this order: front, rib panel, back, lower front, lower back.
    ''' The back reads Depth and gdFSideseamLength from here.
    ''' </summary>
    Friend Sub InsetTopFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)

            FrontFinLength = 3
            BackFinLength = 3
            HemAllowance = udtSetting.SeamAll
            'include neckline, shoulder points, overarm seam, overarm dart
            Depth = (udtMeas.Cb * 0.44)
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The underarm is Armdrop from (-FChest, Depth) along the line toward the hip at the
            ' bodice bottom, then raised half a unit.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            'make standard front neckline call
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            FNeckPt.X = gdpFNeckPt.X
            FNeckPt.Y = gdpFNeckPt.Y
            FShoulderPt.X = gdpFShldPt.X
            FShoulderPt.Y = gdpFShldPt.Y
            ' A positive shoulder-length setting first raises the shoulder end a quarter unit,
            ' then moves it along the shoulder line by that setting.
            If udtSetting.ShoulderLength > 0 Then
                FShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(FShoulderPt, FNeckPt, -udtSetting.ShoulderLength, FShoulderPt)
            Dim ShLength As Double = LINELENGTH(FNeckPt, FShoulderPt)
            gdFShLth = ShLength
            UarmMid.X = FShoulderPt.X + 0.125
            UarmMid.Y = FShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = FShoulderPt.Y - ((FShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            DrawFrontShoulderLine(FNeckPt, FShoulderPt, ShoulderRight, ShoulderLeft)
            'Calculate armhole here
            DrawFrontArmhole(FNeckPt, FShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' The side drops straight from the underarm to the bodice bottom at Y = 3, and its X
            ' is stored in gdpFSideWaist.
            FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            FSideWaist.Y = FrontFinLength
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            'draw waist
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, FSideWaist)
            '########################################################################
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If
            '########################################################################
            dpP0.X = FShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            'top, back, lower front, then lower back
            InsetTopRibPanel()
            InsetTopBack()
            InsetTopSkirtFront()
            InsetTopSkirtBack()
        Catch ex As Exception
            Dim ErrorName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the back bodice with the shared back neckline, shoulder and armhole routines. The
    ''' side seam is forced to the front's length gdFSideseamLength, measured up from the back side
    ''' at Y = 3. The moved X offset is saved both as gdSloperXOffset and as gdBackXOffset.
    ''' </summary>
    Friend Sub InsetTopBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        BackFinLength = 3
        HemAllowance = udtSetting.SeamAll
        ' Depth comes from InsetTopFront; by the identity noted there, repeating the adjustment
        ' keeps it at udtMeas.Cb / 2 - 0.625.
        CbWaist = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (CbWaist - 0.375)
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y
        'ArmDepth Points
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        'Waist Points
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength
        gdpBSideWaist.X = BSideWaist.X
        ' Moves the underarm so that the back side seam matches the length the front stored.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        DrawBackShoulderLine(BNeckPt, BShoulderPt)
        UarmMid.X = BShoulderPt.X - 0.125
        UarmMid.Y = BShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = BShoulderPt.Y - ((BShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        DrawBackArmhole(BNeckPt, BShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        AddLineBP(BArmDepth, BSideWaist)
        'draw waist
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)
        '########################################################################
        'add text with size
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws the rib inset as a rectangle 6 units tall, from Y -3 to 3, running from the CF to 0.8
    ''' of the combined chest quarters, for example FChest 10 and BChest 9 give X = -15.2. Seam
    ''' allowances are added without the front/back flag, and the layer is moved by (-5, -3).
    ''' </summary>
    Friend Sub InsetTopRibPanel()
        gActiveCAD.SetLayer(-1, 144)
        gActiveCAD.SetColor(-1, colFBelt)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        'prestitched strip
        CfTopPt.X = 0
        CfTopPt.Y = 3
        CfBotPt.X = 0
        CfBotPt.Y = -3
        CbTopPt.X = -((FChest + BChest) * 0.8)
        CbTopPt.Y = 3
        CbBotPt.X = -((FChest + BChest) * 0.8)
        CbBotPt.Y = -3
        AddLineBP(CfTopPt, CfBotPt)
        AddLineBP(CbTopPt, CbBotPt)
        AddLineBP(CfTopPt, CbTopPt)
        AddLineBP(CfBotPt, CbBotPt)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(144, colFBelt, False)
        End If
        '########################################################################
        dpP0.X = -(FChest / 2)
        dpP0.Y = 0
        gsPieceName = "Rib Inset"
        DrawText(dpP0, 144)
        dpP0.X = -5
        dpP0.Y = -3
        SeparatePieces(144, dpP0)
    End Sub
    ''' <summary>
    ''' Draws the lower front as a rectangle from Y -3 down to the finished length, FChest wide.
    ''' Closure code 3 gives a plain CF edge. Code 1 marks the CF and adds an extension box out to
    ''' FExtension. Any other code draws a CF mirror line, extended past both ends by the seam
    ''' allowance when there is one.
    ''' </summary>
    Friend Sub InsetTopSkirtFront()

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        GetExtensions(FExtension, 0)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        CfTopPt.X = 0
        CfTopPt.Y = -3
        CfBotPt.X = 0
        CfBotPt.Y = 0 - udtSetting.FinLength
        FSideWaist.X = -FChest
        FSideWaist.Y = -3
        FSideHem.X = -FChest
        FSideHem.Y = 0 - udtSetting.FinLength
        'if center front style closure
        If udtStyle.UClosure = 3 Then
            AddLineBP(CfTopPt, CfBotPt)
        ElseIf udtStyle.UClosure = 1 Then
            DrawMarkings(CfTopPt, CfBotPt)
            'Draw behind markings line for centerfront or centerfoldline, whichever is applicable.
            dpP0.X = FExtension
            dpP0.Y = CfTopPt.Y
            AddLineBP(CfTopPt, dpP0)
            dpP1.X = FExtension
            dpP1.Y = CfBotPt.Y
            AddLineBP(CfBotPt, dpP1)
            AddLineBP(dpP0, dpP1)
        Else
            DrawCF(CfTopPt, CfBotPt)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
            '########################################################################
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                ' With SeamAll 0.5 this runs from Y -2.5 down to the top edge at -3, and at the
                ' bottom from the hem to the hem less SeamAll.
                dpP0.Y = -(3 - udtSetting.SeamAll)
                DrawCF(dpP0, CfTopPt)
                dpP1.X = 0
                dpP1.Y = -(udtSetting.FinLength + udtSetting.SeamAll)
                DrawCF(CfBotPt, dpP1)
            End If
            '########################################################################
        End If
        'draw Sidseam
        AddLineBP(CfTopPt, FSideWaist)
        AddLineBP(FSideWaist, FSideHem)
        'and Hemline
        AddLineBP(CfBotPt, FSideHem)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(108, colLFront, False)
        End If
        '########################################################################
        dpP0.X = -(FChest / 2)
        dpP0.Y = -5
        gsPieceName = "Lower Front"
        DrawText(dpP0, 108)
        dpP0.X = 0
        dpP0.Y = -6
        SeparatePieces(108, dpP0)
    End Sub
    ''' <summary>
    ''' Draws the lower back the same way from the CB, BChest wide. Closure code 1 gives a plain CB
    ''' edge, and any other code gives a mirror-tagged CB line extended by the seam allowance. The
    ''' layer is moved by (-5, -6).
    ''' </summary>
    Friend Sub InsetTopSkirtBack()
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        CbTopPt.X = -gdBodyWidth
        CbTopPt.Y = -3
        CbBotPt.X = -gdBodyWidth
        CbBotPt.Y = 0 - udtSetting.FinLength
        BSideWaist.X = -(gdBodyWidth - BChest)
        BSideWaist.Y = -3
        BSideHem.X = -(gdBodyWidth - BChest)
        BSideHem.Y = 0 - udtSetting.FinLength
        '##########################################################################################################
        'if center back style closure
        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(CbTopPt, CbBotPt)
            Case Else
                DrawCB(CbTopPt, CbBotPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                '########################################################################
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = -(3 - udtSetting.SeamAll)
                    DrawCB(dpP0, CbTopPt)
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = -(udtSetting.FinLength + udtSetting.SeamAll)
                    DrawCB(CbBotPt, dpP1)
                End If
                '########################################################################
        End Select
        'draw Sidseam
        AddLineBP(CbTopPt, BSideWaist)
        AddLineBP(BSideWaist, BSideHem)
        'and Hemline
        AddLineBP(CbBotPt, BSideHem)
        '########################################################################
        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, False)
        End If
        '########################################################################
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = -5
        gsPieceName = "Lower Back"
        DrawText(dpP0, 112)
        dpP0.X = -5
        dpP0.Y = -6
        SeparatePieces(112, dpP0)
    End Sub
End Module
