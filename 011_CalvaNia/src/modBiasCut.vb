' Drafts a bias-cut slip as four pattern pieces: front, upper front, back and upper back.
' BiasCutSlipFront loads the bust, chest, waist and hip measures into module fields. It draws the
' upper front and the lower front with its skirt, mirrors the front about center front, then
' labels and seams it. It then calls BiasCutSlipBack before moving the upper front apart. The back
' reuses the same module fields and reads gdFSideseamLength, which the front sets, so
' BiasCutSlipFront must run first. Center front lies at x = 0, center back at x = -gdBodyWidth,
' the waist at y = 0 and the hem at the negated length setting.
Option Strict Off
Option Explicit On

Imports DxUtl = DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.DataProcessing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.CodeParser
Imports DevExpress.XtraPrinting.Native.InputEditors
Imports DevExpress.XtraSpreadsheet.Model.History


Module modBiasCut

    ''' <summary>
    ''' Working points and measures shared by both routines. Scratch points such as dpP0, P0 and
    ''' LegLength are reassigned many times within one routine, so each use depends only on the
    ''' lines just before it.
    ''' </summary>
    Private NeckPt As New Point2d
    Private ShoulderPt As New Point2d
    Private SideDartCenter As New Point2d ' Added for Side Hip Dart
    Private SideBustAngle As Double = 0

    Private FArmDepth As New Point2d
    Private BArmDepth As New Point2d
    Private BChest As Double = 0
    Private BSideWaist As New Point2d
    Private bReturnVal As Boolean = False
    Private FUDartPoint As New Point2d
    Private FLDartPoint As New Point2d
    Private dpP0 As New Point2d
    Private dpP1 As New Point2d
    Private dpP2 As New Point2d

    Private FChest As Double = 0
    Private Depth As Double = 0
    Private FWaist As Double = 0
    Private FSideWaist As New Point2d
    Private LegLength As Double = 0
    Private Int1 As New Point2d
    Private Cb As Double = 0
    Private P0 As New Point2d
    Private P1 As New Point2d
    Private FinLength As Double = 0
    Private colLayerColor As Drawing.Color
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private SideTop As New Point2d
    Private SideBottom As New Point2d
    Private SideDartPt As New Point2d
    Private BustAdj As Double = 0
    Private BWaist As Double = 0
    Private MidShlth As New Point2d
    Private iLayerNum As Integer = 0 ' Holds current layer or pattern piece layer Ex 2
    '             being the slip, 50 being the main dart piece

    Friend Sub BiasCutSlipFront()

        ' Tmpp2 and Tmpp3 are center-front points at neck and bust level, placed from the bust
        ' point with the side bust angle. Tmpp2 is later reused for the angled upper-front corner.
        Dim Tmpp2 As New Point2d
        Dim Tmpp3 As New Point2d
        Try
            ' Layer group 1 takes the lower front and group 7 the upper front. The code switches
            ' back to 1 once the upper front's grainline is drawn.
            GetLayer(iLayerNum, colLayerColor, 1)

            ' gdpFNeckPt and gdpFShldPt are copied right after these calls, so this setup must
            ' come first.
            BustCupAdjustment(BustAdj) ' Added for C and D cup
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' Negated so the hem falls below the waist at y = 0. A setting of 24 puts the hem at y
            ' = -24.
            FinLength = -udtSetting.FinLength
            Depth = (udtMeas.Cf / 3) * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt) ' created for Side hip dart

            ' The angle is measured at the bust point between the top and bottom of the side dart.
            ' The center-front, shoulder and arm-depth points below are all placed from the bust
            ' point with it.
            SideBustAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)   ' hip angle added for side hip dart 


            ' Bust Angle for side hip dart

            dpP0.X = 0
            ' Using the unchanged leg length keeps Tmpp2 at the same distance from the bust point
            ' as center front at neck level.
            dpP0.Y = udtMeas.Cf
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideBustAngle, Tmpp2) ' Bust Angle changed for Slash & spread Hip Dart
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideBustAngle, Tmpp3)  ' Bust Angle changed for Slash & spread Bust Dart
            ' MidShlth starts midway between neck and shoulder, is placed with the same angle,
            ' then steps 5.25 (4 3/4 + 1/2) toward the bust point.
            MidShlth = LocateMid1(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, MidShlth)
            LinePt(FUDartPoint, MidShlth, LegLength, SideBustAngle, MidShlth)
            Locate(MidShlth, FUDartPoint, (4 + 3 / 4) + 4 / 8, MidShlth)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2   ' This adjustment is for having a straight side seam that does not change 

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideBustAngle, FArmDepth) ' Bust Angle added Slash & spread Hip Dart

            ' Pulls arm depth 2 along the side seam toward the waist.
            Locate(FArmDepth, FSideWaist, 2, FArmDepth)
            ' FindInt takes the crossing of the side-waist-to-bust line with the Tmpp2-to-MidShlth
            ' line. Int1 is then replaced by a point 3 7/8 from Tmpp3 toward center front at bust
            ' level.
            FindInt(FSideWaist, FUDartPoint, Tmpp2, MidShlth, Int1)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            Locate(Tmpp3, dpP0, 3 + 7 / 8, Int1)

            LegLength = LINELENGTH(FUDartPoint, Int1)
            ' Tmpp2 becomes Int1 placed with the opposite angle. Its distance from center front at
            ' bust level sets how far above the bust the center-front line starts.
            LinePt(FUDartPoint, Int1, LegLength, -SideBustAngle, Tmpp2)
            GetLayer(iLayerNum, colLayerColor, 7)
            ' Outlines the upper front on layer group 7: corner, shoulder point, arm depth, side
            ' waist, and back to the corner.
            AddLineBP(Int1, MidShlth)
            AddLineBP(MidShlth, FArmDepth)
            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(FSideWaist, Int1)

            ' Adds two match marks on the lower edge: one 1 in from Int1, and one measured from
            ' the side waist at the side-waist-to-bust distance.
            Locate(Int1, FSideWaist, 1, P0)
            CircleMarking(P0)
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Locate(FSideWaist, Int1, LegLength, P0)

            CircleMarking(P0)
            ' The grainline raises a perpendicular stub of length 1 at 1 in from each end of the
            ' lower edge. Each end is then pulled 3 toward the other.
            Locate(FSideWaist, Int1, 1, P0)
            LinePt(FSideWaist, P0, 1, gdRAngle, dpP0)
            Locate(Int1, FSideWaist, 1, P0)
            LinePt(Int1, P0, 1, -gdRAngle, dpP1)
            Locate(dpP0, dpP1, 3, dpP0)
            Locate(dpP1, dpP0, 3, dpP1)

            DrawGrainline(dpP0, dpP1)
            GetLayer(iLayerNum, colLayerColor, 1)

            ' The notch reference sits 1/4 outward in x from the side waist.
            dpP0.X = FSideWaist.X + (1 / 4)
            dpP0.Y = FSideWaist.Y

            DrawNotch(dpP0, FSideWaist)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            LegLength = LINELENGTH(dpP0, Tmpp2)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + LegLength

            dpP1.X = 0
            dpP1.Y = FinLength

            DrawCF(dpP0, dpP1)

            AddLineBP(FUDartPoint, dpP0)


            Locate(dpP0, FUDartPoint, 1, P0)
            CircleMarking(P0)

            CircleMarking(FUDartPoint)

            AddLineBP(FSideWaist, FUDartPoint)

            ' For example, gdBodyWidth 30 and BHip 10 give -(30 - 9.25) = -20.75.
            BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
            BSideWaist.Y = 0
            ' BiasCutSlipBack lays the back arm depth this far from the back side waist, so the
            ' two side seams match in length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            ' dpP0 and dpP1 were reused for the notch and marks, so the center-front line is
            ' rebuilt from the same LegLength before piece 100 is mirrored about it.
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + LegLength
            dpP1.X = 0
            dpP1.Y = FinLength

            MirrorPiece(100, dpP0, dpP1)

            dpP0.X = -2
            dpP0.Y = 4
            dpP1.X = -2
            dpP1.Y = -4

            ' The front uses the negated gd45Angle; the back uses the positive value.
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' Takes the handle of the last added entity, the bias grainline, so that it can be
            ' flagged not to carry extended data into copies.
            bReturnVal = gActiveCAD.Last(glEHandle0)

            SetDoNotCopyXData(glEHandle0)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y - 2

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y + 3

            gsPieceName = "Upper Front"

            DrawText(dpP0, 102)

            ' Seams for both front pieces are added only when SeamAll is positive. Zero or less
            ' leaves them unseamed.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(102, colUSFront, True)
            End If

            ' The back is drafted before piece 102 is separated with the offset (0, 4).
            BiasCutSlipBack()
            dpP0.X = 0
            dpP0.Y = 4

            SeparatePieces(102, dpP0)

        Catch ex As Exception
            ' Any exception, including one raised in BiasCutSlipBack, is reported under this
            ' method's name, and drafting stops at that point.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub BiasCutSlipBack()

        ' Changes for optional single back dart

        ' These variables must be initilized in each new function
        ' or your point data will be lost. This function is the first time
        ' these points are set for all slips.
        GetLayer(iLayerNum, colLayerColor, 2)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        CalcNeckline()

        ' Zero bust adjustment: the back takes no cup allowance.
        CalcNeckShoulderPoints(0)
        FinLength = -udtSetting.FinLength
        Depth = (udtMeas.Cf / 3) * 2
        Cb = udtMeas.Cb
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Stantalized placement of ArmDepth X
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Arm depth level is two thirds of Cf, for example 10 for a Cf of 15.
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        LinePt(BSideWaist, BArmDepth, LegLength, gdRAngle, P1)

        ' Places the back arm depth at the front side-seam length from the back side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        MidShlth = LocateMid1(NeckPt, ShoulderPt)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        ' The mid-shoulder point steps 4 7/8 toward a point 3 in from center back at arm depth.
        Locate(MidShlth, dpP0, (4 + 3 / 4) + 1 / 8, MidShlth)

        GetLayer(iLayerNum, colLayerColor, 8)

        dpP0.X = -gdBodyWidth
        ' Upper back starts on center back at Cb - 8, for example y = 9 for a Cb of 17.
        dpP0.Y = Cb - 8
        AddLineBP(dpP0, MidShlth)
        AddLineBP(MidShlth, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb - 8
        AddLineBP(dpP0, BSideWaist)

        ' The match mark sits 2 from center back along the lower edge. The lower back repeats it
        ' so the pieces line up.
        Locate(dpP0, BSideWaist, 2, P0)
        CircleMarking(P0)
        Int1.X = -gdBodyWidth
        Int1.Y = Cb - 8

        Locate(BSideWaist, Int1, 1, P0)
        ' The perpendicular angles are the opposite of the front's because this piece lies on the
        ' negative x side.
        LinePt(BSideWaist, P0, 1, -gdRAngle, dpP0)
        Locate(Int1, BSideWaist, 1, P0)
        LinePt(Int1, P0, 1, gdRAngle, dpP1)
        Locate(dpP0, dpP1, 3, dpP0)
        Locate(dpP1, dpP0, 3, dpP1)
        DrawGrainline(dpP0, dpP1)
        GetLayer(iLayerNum, colLayerColor, 2)

        ' The notch reference sits 1/4 outward, to the left of the back side waist.
        dpP0.X = BSideWaist.X - (1 / 4)
        dpP0.Y = BSideWaist.Y

        DrawNotch(dpP0, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        dpP1.X = -gdBodyWidth
        dpP1.Y = Cb - 8

        DrawCB(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb - 8
        AddLineBP(dpP0, BSideWaist)
        Locate(dpP0, BSideWaist, 2, P0)
        CircleMarking(P0)

        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        dpP1.X = -gdBodyWidth
        dpP1.Y = Cb - 8
        ' Mirrors piece 104 about the center-back line from the hem to Cb - 8.
        MirrorPiece(104, dpP0, dpP1)
        dpP0.X = -gdBodyWidth + 4
        dpP0.Y = -1
        dpP1.X = -gdBodyWidth + 4
        dpP1.Y = -7

        DrawBiasGrainline(dpP0, dpP1, gd45Angle)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -gdBodyWidth + 2
        dpP0.Y = BArmDepth.Y - 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)

        dpP0.X = -gdBodyWidth + 2
        dpP0.Y = MidShlth.Y - 3

        gsPieceName = "Upper Back"

        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(105, colUSBack, True)
        End If

        ' Both back pieces use the x offset that fills dpP0.X; 105 is also lifted 4 while 104
        ' keeps a y offset of 0.
        GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 4
        SeparatePieces(105, dpP0)

        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        ' Record global for back xOffset for frac mark
        gdBackXOffset = dpP0.X

    End Sub

End Module
