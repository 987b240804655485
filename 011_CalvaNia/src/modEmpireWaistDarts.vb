' Draws empire-waist dart and pleat markings onto the active CAD drawing for skirt fronts and
' backs, princess-seam skirt panels, and jumpsuit pant fronts and backs. Each routine builds its
' points from global dart positions and settings, then issues lines through DrawDartLeg,
' DrawDartLegNew, DrawDartCenter or AddLineBP. The four skirt routines choose one of three cases
' by comparing a waist dart point's Y with a reference height. Module fields hold working points
' shared across the routines: the skirt routines get the lower dart point from GetFrontDartPoint
' or GetBackDartPoint, the pant routines compute it themselves, and dpP0, dpP1 and P0 are scratch
' points rewritten on each call. Layer and colour are set on gActiveCAD before drawing so the
' lines land on the intended layer.
Option Explicit On

Imports System.Windows.Forms
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit
Imports USC
Imports CAMEOLib

Module modEmpireWaistDarts
    'Dart Outside legs
    Private FrontFinLength As Double = 0.0
    Private BackFinLength As Double = 0.0
    Private SideFrontFinLength As Double = 0.0
    Private SideBackFinLength As Double = 0.0
    Private HemAllowance As Double = 0.0
    'Points
    Private dpP0 As Point2d
    ''' <summary>
    ''' Scratch end point for pleat and extension lines; its X and Y are both set again before every
    ''' use.
    ''' </summary>
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    ''' <summary>
    ''' Lower front dart point, filled by GetFrontDartPoint in the skirt routines and computed
    ''' directly in JumpsuitEmpirePantFrontWaistDarts; dart legs and pleat lines end at its Y.
    ''' </summary>
    Private FLDartPoint As Point2d
    Private FUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private BUDartPoint As Point2d
    ''' <summary>
    ''' Midpoint of the two waist dart points from LocateMid; the dart centre line starts here and,
    ''' in the pleated style, its Y is where the pleat lines begin.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    '**************************************************************************
    'Empire Waist For Skirt
    '**************************************************************************
    Friend Sub EmpireSkirtFrontWaistDarts(ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

        ' Front dart of an empire skirt on the given layer and colour. The Angel points sit at Y =
        ' 0 under the waist darts, with dpLAngel taking the right dart's X and dpRAngel the left
        ' dart's X, so each leg drawn to them is vertical.
        Dim dpLAngel As New Point2d
        Dim dpRAngel As New Point2d
        Dim dpRWaistDart As New Point2d
        Dim dpLWaistDart As New Point2d

        ' Cleared before drawing; this routine never sets it back to True.
        gbFDartHemInt = False
        gActiveCAD.SetLayer(-1, LayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        'Get front length including the hem allowance
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        'Call glabal function to get the points
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        dpRWaistDart.X = gdpEmpireFRDart.X
        dpRWaistDart.Y = gdpEmpireFRDart.Y
        dpLWaistDart.X = gdpEmpireFLDart.X
        dpLWaistDart.Y = gdpEmpireFLDart.Y
        dpLAngel.X = dpRWaistDart.X
        dpLAngel.Y = 0
        dpRAngel.X = dpLWaistDart.X
        dpRAngel.Y = 0
        'Draw line from right waist to angel to dart point
        If dpRWaistDart.Y > udtSetting.RaiseWaist Then
            DrawDartLeg(dpRWaistDart, dpLAngel)
            DrawDartLeg(dpLWaistDart, dpRAngel)
            If udtStyleText.LStyle = "Pleated" Then
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                ' Pleat lines start at the average height of the two waist points: with waist Ys
                ' of 2 and 1.5, P0.Y is 1.75, and each pleat line runs vertically from there to
                ' FLDartPoint.Y at its dart's X.
                dpLAngel.Y = P0.Y
                dpRAngel.Y = P0.Y
                dpP1.X = dpLAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                dpP1.X = dpRAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                DrawDartCenter(P0, FLDartPoint)
            Else
                ' Non-pleated: the legs converge from the lower dart point to the Y = 0 points,
                ' not to the waist points themselves.
                DrawDartLeg(FLDartPoint, dpLAngel)
                DrawDartLeg(FLDartPoint, dpRAngel)
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, FLDartPoint)
            End If
        ElseIf dpRWaistDart.Y < udtSetting.RaiseWaist Then
            If udtStyleText.LStyle = "Pleated" Then
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                dpLAngel.Y = P0.Y
                dpRAngel.Y = P0.Y
                dpP1.X = dpLAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                dpP1.X = dpRAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                DrawDartCenter(P0, FLDartPoint)
            Else
                DrawDartLeg(FLDartPoint, dpRWaistDart)
                DrawDartLeg(FLDartPoint, dpLWaistDart)
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, FLDartPoint)
            End If
        Else  'Equal lengths
            ' Here the pleated lines start at Y = 0, because the Angel points are not moved to
            ' P0.Y as in the other two cases.
            DrawDartLeg(dpRWaistDart, dpLAngel)
            DrawDartLeg(dpRAngel, dpLWaistDart)
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = dpLAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                dpP1.X = dpRAngel.X
                dpP1.Y = FLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, FLDartPoint)
            Else
                DrawDartLeg(FLDartPoint, dpLAngel)
                DrawDartLeg(FLDartPoint, dpRAngel)
                LocateMid(dpRWaistDart, dpLWaistDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, FLDartPoint)
            End If

        End If

    End Sub
    '**************************************************************************
    Friend Sub EmpireSkirtBackWaistDarts(ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

        ' Back version of the front skirt routine, with the same three cases keyed on
        ' gdpEmpireBLDart.Y and drawing straight from the global back dart points. Here dpRAngel
        ' takes the right dart's X and dpLAngel the left one's.
        Dim dpLAngel As New Point2d
        Dim dpRAngel As New Point2d

        gActiveCAD.SetLayer(-1, LayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        gbBDartHemInt = False
        GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength)
        ' Supplies BLDartPoint, whose Y is the end of every back dart leg and pleat line below.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Back
        dpRAngel.X = gdpEmpireBRDart.X
        dpRAngel.Y = 0.0
        dpLAngel.X = gdpEmpireBLDart.X
        dpLAngel.Y = 0.0
        If gdpEmpireBLDart.Y > udtSetting.RaiseWaist Then
            DrawDartLeg(gdpEmpireBRDart, dpRAngel)
            DrawDartLeg(gdpEmpireBLDart, dpLAngel)
            If udtStyleText.LStyle = "Pleated" Then
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                dpRAngel.Y = P0.Y
                dpLAngel.Y = P0.Y
                dpP1.X = dpRAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                dpP1.X = dpLAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                DrawDartCenter(P0, BLDartPoint)
            Else
                ' Only this case draws the converging legs with DrawDartLegNew, passing 1 and 1;
                ' the others use DrawDartLeg.
                DrawDartLegNew(BLDartPoint, dpRAngel, 1, 1)
                DrawDartLegNew(BLDartPoint, dpLAngel, 1, 1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, BLDartPoint)
            End If
        ElseIf gdpEmpireBLDart.Y < udtSetting.RaiseWaist Then
            If udtStyleText.LStyle = "Pleated" Then
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                dpRAngel.Y = P0.Y
                dpLAngel.Y = P0.Y
                dpP1.X = dpRAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                dpP1.X = dpLAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                DrawDartCenter(P0, BLDartPoint)
            Else
                DrawDartLeg(BLDartPoint, gdpEmpireBRDart)
                DrawDartLeg(BLDartPoint, gdpEmpireBLDart)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, BLDartPoint)
            End If
        Else  'Equal lengths
            DrawDartLeg(gdpEmpireBRDart, dpRAngel)
            DrawDartLeg(dpLAngel, gdpEmpireBLDart)
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = dpRAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpRAngel, dpP1)
                dpP1.X = dpLAngel.X
                dpP1.Y = BLDartPoint.Y  'Pointer to the top of the dart
                DrawDartLeg(dpLAngel, dpP1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, BLDartPoint)
            Else
                DrawDartLeg(BLDartPoint, dpRAngel)
                DrawDartLeg(BLDartPoint, dpLAngel)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0) 'Muid point to draw the key
                DrawDartCenter(P0, BLDartPoint)
            End If
        End If

    End Sub
    '**************************************************************************
    'Empire Princess-Waist
    '**************************************************************************
    Friend Sub EmpireSkirtPrincessFrontWaistDarts(ByVal RWDart As Point2d, ByVal LWDart As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d)

        ' Princess skirt front: the right leg goes on the front layer and the left on the
        ' side-front layer. The parameters WaistRightDart and WaistLeftDart hide the module fields
        ' of the same name inside this routine.
        Dim dpLAngel As New Point2d
        Dim dpRAngel As New Point2d

        gbFDartHemInt = False
        'Front
        gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lFront)
        gActiveCAD.SetColor(-1, colLFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        dpRAngel.X = RWDart.X
        dpRAngel.Y = 0.0
        dpLAngel.X = LWDart.X
        dpLAngel.Y = 0.0
        'Draw line from right waist to angel to dart point
        If WaistRightDart.Y > RWDart.Y Then
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lFront)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(WaistRightDart, dpRAngel)
            AddLineBP(FLDartPoint, dpRAngel)

            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(WaistLeftDart, dpLAngel)
            AddLineBP(FLDartPoint, dpLAngel)
        ElseIf WaistRightDart.Y < RWDart.Y Then

            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lFront)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(FLDartPoint, WaistRightDart)

            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(FLDartPoint, WaistLeftDart)

        Else  'Equal lengths
            ' With equal Ys the bend starts at RWDart and LWDart, which share the waist points'
            ' height in this case.
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lFront)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(RWDart, dpRAngel)
            AddLineBP(FLDartPoint, dpRAngel)
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(dpLAngel, LWDart)
            AddLineBP(FLDartPoint, dpLAngel)
        End If
        ' Leaves gActiveCAD on the front layer and colour so drawing after this call is not left
        ' on the side-front layer.
        gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lFront)
        gActiveCAD.SetColor(-1, colLFront)
    End Sub
    '**************************************************************************
    Friend Sub EmpireSkirtPrincessBackWaistDarts(ByVal LWDart As Point2d, ByVal RWDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d)

        ' Back version of the princess front routine: the case is chosen from WaistLeftDart.Y
        ' against LWDart.Y, and the right dart's Y is not checked.
        Dim dpLAngel As New Point2d
        Dim dpRAngel As New Point2d
        Dim dHandF As Double = 0.0
        dHandF = udtMeas.Cf / 3 * 2

        gbBDartHemInt = False
        GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Back
        dpRAngel.X = RWDart.X
        dpRAngel.Y = 0.0
        dpLAngel.X = LWDart.X
        dpLAngel.Y = 0.0
        If WaistLeftDart.Y > LWDart.Y Then
            ' The side back layer and colLSBack belong to the side back, which takes the right leg.
            ' The back layer and colLBack belong to the back, which takes the left leg.
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            AddLineBP(WaistRightDart, dpRAngel)
            AddLineBP(dpRAngel, BLDartPoint)
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lBack)
            gActiveCAD.SetColor(-1, colLBack)
            AddLineBP(WaistLeftDart, dpLAngel)
            AddLineBP(dpLAngel, BLDartPoint)
        ElseIf WaistLeftDart.Y < LWDart.Y Then
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            AddLineBP(BLDartPoint, WaistRightDart)
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lBack)
            gActiveCAD.SetColor(-1, colLBack)
            AddLineBP(BLDartPoint, WaistLeftDart)
        Else  'Equal lengths
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            AddLineBP(RWDart, dpRAngel)
            AddLineBP(dpRAngel, BLDartPoint)
            gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lBack)
            gActiveCAD.SetColor(-1, colLBack)
            AddLineBP(dpLAngel, LWDart)
            AddLineBP(dpLAngel, BLDartPoint)
        End If
        ' Restores the back layer and colour after the side-back lines.
        gActiveCAD.SetLayer(-1, BodiceMarkingLayers.lBack)
        gActiveCAD.SetColor(-1, colLBack)
    End Sub
    '**************************************************************************
    'Empire Waist For Pant
    '**************************************************************************
    Friend Sub JumpsuitEmpirePantFrontWaistDarts()

        ' Jumpsuit front: every point is offset by gdSideseam, so the waist dart points sit at Y =
        ' gdSideseam. The layer is given as a literal number, unlike the named layers used
        ' elsewhere.
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)
        'Front
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdSideseam
        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdSideseam
        LocateMid(WaistRightDart, WaistLeftDart, FLDartPoint)
        ' LocateMid supplies the X; the Y is then replaced so the tip lies LFDartLength below the
        ' waist points: with gdSideseam 10 and LFDartLength 4, the tip is at Y = 6.
        FLDartPoint.Y = (-udtSetting.LFDartLength) + gdSideseam
        dpP1.X = WaistRightDart.X
        ' Each waist dart point gets a vertical line to RaiseWaist + gdSideseam; with RaiseWaist 3
        ' and gdSideseam 10 these end at Y = 13.
        dpP1.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(WaistRightDart, dpP1)
        dpP1.X = WaistLeftDart.X
        dpP1.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(WaistLeftDart, dpP1)
        DrawDartLeg(WaistRightDart, FLDartPoint)
        DrawDartLeg(WaistLeftDart, FLDartPoint)
        ' The centre line runs from the tip at Y = 6 to the same height, 13 in the example, so the
        ' tip and the extensions share one top level.
        dpP0.X = FLDartPoint.X
        dpP0.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(FLDartPoint, dpP0)
    End Sub
    '**************************************************************************
    Friend Sub JumpsuitEmpirePantBackWaistDarts()

        ' Back pant darts: this routine sets no layer or colour itself, so its lines use whatever
        ' gActiveCAD was last given. The side extensions reach gdpBSideWaist.Y + gdSideseam, taken
        ' from dpLeftWaist, rather than RaiseWaist as on the front.
        Dim dpLeftWaist As New Point2d
        Dim dpRightWaist As New Point2d

        dpLeftWaist.X = -gdBodyWidth
        dpLeftWaist.Y = gdpBSideWaist.Y + gdSideseam
        dpRightWaist.X = gdpBSideWaist.X
        dpRightWaist.Y = gdpBSideWaist.Y + gdSideseam
        'Back
        WaistLeftDart.X = gdpEmpireBLDart.X
        WaistLeftDart.Y = gdSideseam
        WaistRightDart.X = gdpEmpireBRDart.X
        WaistRightDart.Y = gdSideseam
        LocateMid(WaistRightDart, WaistLeftDart, BLDartPoint)
        ' Same placement as the front dart: X from the midpoint, Y set LBDartLength below
        ' gdSideseam.
        BLDartPoint.Y = (-udtSetting.LBDartLength) + gdSideseam
        dpP0.X = WaistLeftDart.X
        dpP0.Y = dpLeftWaist.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP1.X = WaistRightDart.X
        dpP1.Y = dpLeftWaist.Y
        DrawDartLeg(WaistRightDart, dpP1)
        DrawDartLeg(WaistLeftDart, BLDartPoint)
        DrawDartLeg(WaistRightDart, BLDartPoint)
        dpP0.X = BLDartPoint.X
        ' Unlike the side extensions, the centre line ends at RaiseWaist + gdSideseam, so the two
        ' tops differ whenever gdpBSideWaist.Y differs from RaiseWaist.
        dpP0.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(BLDartPoint, dpP0)

    End Sub
    '**************************************************************************
End Module
