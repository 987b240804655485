Option Strict Off
Option Explicit On

Module modBlouses

    ''' <summary>
    ''' Module-level state shared by both pieces. BlouseBack overwrites ShoulderPt, UArmMid,
    ''' ArmscyeTop and Depth left by BlouseFront.
    ''' </summary>
    Private NeckPt As modStructures.Point2d
    Private BNeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private Depth As Double
    Private FChest As Double
    Private BChest As Double
    Private FWaist As Double
    Private BWaist As Double
    Private FHip As Double
    Private BHip As Double
    Private Bsw As Double
    Private BShHt As Double
    Private Cb As Double
    Private FArmDepth As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private UArmMid As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private HemAllowance As Double
    Private FUDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    Private BDartPoint As modStructures.Point2d
    Private LegLength As Double
    Private dAngle As Double
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d

    Friend Sub BlouseFront()
        'PURPOSE: Create the front side of the bodice
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            Call GetChest(FChest, BChest)

            Call GetWaist(FWaist, BWaist)

            Call GetHip(FHip, BHip)

            'GET FRONT SIDE WAIST
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            'GET FRONT DART POINT
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'GET FRONT BODY DEPTH
            Depth = udtMeas.Cb * 0.44

            'SET FRONT BODICE ARM DEPTH
            FArmDepth.X = -FChest
            ' The arm depth sits Depth plus Armdrop below Cf. Cf 16, Depth 7.48 and Armdrop 1
            ' give a Y of 7.52.
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            'DRAW THE FRONT NECKLINE AGAINST THE X-AXIS
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            ' Reassert layer 100 and the front colour after the neckline routine, so the
            ' shoulder, armhole and seams land on the front layer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' When a shoulder length is set, the shoulder point is raised 0.25 before it is
            ' relocated from the neck point.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' BlouseBack reads gdFShLth to give the back shoulder the same length, so
            ' BlouseFront must run first.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'TO PERFORM FRONT SHOULDER AND ARMSCYE DRAFTING
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)

            'CALCULATE THE UPPER ARM MIDSECTION ANCHOR POINT  FRONT
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            'SET THE ARMSCYE TOP DEPTH TO MID WAY BETWEEN SHOULDER AND ARMDEPTH POINT
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' Halfway between the shoulder and the arm depth, then moved by FChestLevel. A
            ' shoulder Y of 16 and an arm depth Y of 8 give 12 before the setting.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            'LOCATE THE FRONT ARMHOLE POINTS
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest,
                      FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom)

            ' With this style combination the side waist sits on the arm depth point, so the
            ' side seam length below comes out as zero.
            If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                Call AddLineBP(FArmDepth, FSideWaist)
            End If

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                'PERFORM FRONT WAIST DARTS
                Call SheathFrontWaistDarts()
            End If

            'BUT, FOR SHEATH DRESS, DRAW THE SKIRT HERE
            If Not giGarmentType = 5 Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            'THEN DRAW THE CASING IN
            If udtStyle.Casing = True Then
                Call DrawFrontWaistCasing(FChest)
            End If

            'PERFORM SEAM ADD
            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)

            dpP0.X = -(FChest / 2)
            dpP0.Y = udtMeas.Cf / 2
            ' DrawStyleText takes the piece name from gsPieceName, so it is set first.
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim erName As String
            erName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(erName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' There is no error handler here, unlike BlouseFront, so exceptions reach the caller.
    ''' </summary>
    Friend Sub BlouseBack()
        'PURPOSE: Create the back side of the bodice
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Call GetChest(FChest, BChest)

        Call GetWaist(FWaist, BWaist)

        Call GetHip(FHip, BHip)

        'GET BACK SIDE WAIST AT WAIST AND HIP LEVEL
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'GET BACK BODY DEPTH
        Depth = udtMeas.Cb * 0.44
        'SET BACK BODICE ARM DEPTH
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        'DRAW THE BACK NECKLINE AGAINST Y AXIS
        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        If udtSetting.ShoulderLength > 0 Then
            gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
            ShoulderPt.Y = gdpBShldPt.Y
        End If

        ' The back shoulder is placed at the front shoulder length from BlouseFront, so the
        ' two shoulder seams match.
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        'PERFORM BACK SHOULDER AND ARMSCYE DRAFTING
        Call DrawBackShoulderLine(BNeckPt, ShoulderPt)

        'CALCULATE THE UPPER ARM MIDSECTION ANCHOR POINT  BACK
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        'SET THE ARMSCYE TOP DEPTH TO MID WAY BETWEEN SHOULDER AND ARMDEPTH POINT
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ' This mirrors the front: the same halfway rule with BChestLevel, and the X offsets
        ' run the other way.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'LOCATE THE BACK ARMHOLE POINTS
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest,
                 BArmDepth, UArmMid, ArmscyeTop)

        If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            Call AddLineBP(BArmDepth, BSideWaist)
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            'PERFORM BACK WAIST DARTS
            Call SheathBackWaistDarts()
        End If

        'BUT, FOR SHEATH DRESS ONLY, DRAW THE SKIRT HERE
        If Not giGarmentType = 5 Then
            Call DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        'THEN DRAW THE CASING IN
        If udtStyle.Casing = True Then
            Call DrawBackWaistCasing(BChest)
        End If

        'PERFORM SEAM ADD
        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)

        'PLACE THE PIECE LABEL
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2

        gsPieceName = "Back"

        ' The label must be drawn before dpP0 is reused as the cut-layout offset below.
        Call DrawText(dpP0, 104)

        'NEXT DETERMINE WHERE TO PLACE BACK ON CUT LAYOUT
        Call GetSeparatePiecesBackOffset(dpP0)

        'ACTUALLY MOVE THE BACK PIECE TO IT'S CUT LAYOUT LOCATION
        Call SeparatePieces(104, dpP0)
        ' The back's horizontal shift is kept in gdBackXOffset for use after the piece has
        ' been moved.
        gdBackXOffset = dpP0.X

    End Sub

End Module
