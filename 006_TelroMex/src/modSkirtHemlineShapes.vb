' Computes the hem endpoints of front and back skirt pieces and draws their hemlines and
' princess-panel seam lines through the active CAD object. The Calc routines fill ByRef hem points
' from the style name and settings, getting the fin length from GetSkirtFinLength. The drawing
' routines take those points as input. The module fields FrontFinLength, BackFinLength, dpP0 and
' dpP1 are shared scratch values that each call overwrites.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraRichEdit.API.Native

Module modSkirtHemlineShapes

    Private FSideseamLength As Double
    Private TopInt1 As Point2d
    Private lReturnVal As Integer

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    Private BackFinLength As Double
    Private BArmDepth As Point2d
    Private UDartPoint As Point2d

    Private RDartPoint As Point2d
    Private LDartPoint As Point2d
    Private DartPoint As Point2d
    Private Cwd As Double
    Private HemAllowance As Double

    Private dFlareAngle As Double
    Private LegLength, FWaist As Double
    Private Dart As Double
    Private Depth As Double
    Private dAngle As Double
    Private SideHem As Point2d
    Private FSideHem As Point2d
    Private SideHip As Point2d
    Private BSideHem As Point2d
    Private BSideHip As Point2d
    Private SideFlare As Point2d
    Private CenterHip As Point2d
    Private CenterHem As Point2d
    Private FWDart As Double
    Private FWDart2 As Double
    Private BWDart As Double
    Private BWaistDart As Double
    Private FArmDepth As Point2d
    Private FChest, BChest As Double
    Private ReturnVal As Boolean
    Private BSideWaist, FSideWaist As Point2d
    Private Int1 As Point2d
    Private Int2 As Point2d

    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d


    Private FrontFinLength As Double
    Private FHip, BHip As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double

    Private BWaist As Double
    Private WDartLength As Double

    ''' <summary>
    ''' Skirt, Dress and Knit Skirt put the side hem at Y = 0 and the CF hem at -CfExtension. Other
    ''' styles shift both by FrontFinLength. For example, with FinLength 2 and CfExtension 0.5 on a
    ''' style that falls to Case Else, CfHem.Y = -2.5 and FSideHem.Y = -2.
    ''' </summary>
    Friend Sub CalcFrontSkirtHemline(ByRef CfHem As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)
        Dim KneeLength As Double


        ' The ByRef arguments are the module fields, so this call updates FrontFinLength and
        ' BackFinLength for the rest of the module.
        GetSkirtFinLength(FrontFinLength, BackFinLength)
        Select Case udtStyleText.UStyle
            Case "Skirt", "Dress", "Knit Skirt"

                CfHem.X = 0 : CfHem.Y = -udtSetting.CfExtension
                ' Copying FSideHip.X keeps the side seam vertical from hip to hem.
                FSideHem.X = FSideHip.X : FSideHem.Y = 0
                Exit Sub

        End Select

        CfHem.X = 0
        CfHem.Y = FrontFinLength - udtSetting.CfExtension
        FSideHem.X = FSideHip.X : FSideHem.Y = FrontFinLength

    End Sub

    ''' <summary>
    ''' Mirrors the front calculation, but CB sits at X = -gdBodyWidth, so the back piece lies on
    ''' the negative X side of the front's origin.
    ''' </summary>
    Friend Sub CalcBackSkirtHemline(ByRef CbHem As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)
        Dim KneeLength As Double

        GetSkirtFinLength(FrontFinLength, BackFinLength)
        Select Case udtStyleText.UStyle
            Case "Skirt", "Dress", "Knit Skirt"
                CbHem.X = -gdBodyWidth : CbHem.Y = -udtSetting.CbExtension
                BSideHem.X = BSideHip.X : BSideHem.Y = 0
                Exit Sub

        End Select

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.CbExtension
        BSideHem.X = BSideHip.X : BSideHem.Y = BackFinLength

    End Sub

    ''' <summary>
    ''' Only Dress, Leotard and Bodysuit get a zero offset. Every other style moves the hem by
    ''' FinLength in the negative Y direction.
    ''' </summary>
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)
        Select Case udtStyleText.UStyle
            Case "Dress"
                FrontFinLength = 0
                BackFinLength = 0
                Exit Sub
            Case "Leotard", "Bodysuit"
                FrontFinLength = 0
                BackFinLength = 0
                Exit Sub

            Case Else
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength

        End Select

    End Sub

    ''' <summary>
    ''' Returns zero for both lengths whatever the style.
    ''' </summary>
    Friend Sub GetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)


        FrontFinLength = 0
        BackFinLength = 0

    End Sub

    Friend Sub SkirtFrontHemShapes(ByRef CfHem As Point2d, ByRef FSideHem As Point2d)

        'Draw a Bezier curve for the front hemline

        Dim Cblength As Double : Cblength = -udtSetting.DartPtHorz


        ' The start point always uses X = 0 and takes only Y from CfHem.
        dpP0.X = 0 : dpP0.Y = CfHem.Y
        ' A positive CF extension makes the hem leave CF along a control point 0.25 away at the
        ' same Y. That point lies on the +X side when giFBodySide is 1 and on the -X side
        ' otherwise.
        If udtSetting.CfExtension > 0 Then
            'Pull back the CF hemline Bezier
            If giFBodySide = 1 Then
                dpP1.X = 0.25 : dpP1.Y = CfHem.Y
            Else
                dpP1.X = -0.25 : dpP1.Y = CfHem.Y
            End If
            AddArcBP(dpP0, dpP1, FSideHem)
        Else
            'Draw a straight (Bezier) line
            AddLineBP(dpP0, FSideHem)
        End If
    End Sub
    Friend Sub SkirtBackHemShapes(ByRef CbHem As Point2d, ByRef BSideHem As Point2d)

        'Draw a Bezier curve for the back hemline

        dpP0.X = -gdBodyWidth : dpP0.Y = CbHem.Y
        ' The curved branch starts at dpP0 (X = -gdBodyWidth), while the straight branch starts at
        ' CbHem itself.
        If udtSetting.CbExtension > 0 Then
            'Pull back the CB hemline Bezier
            dpP1.X = CbHem.X + 0.25 : dpP1.Y = CbHem.Y
            AddArcBP(dpP0, dpP1, BSideHem)
        Else
            'Draw a straight (Bezier) line
            AddLineBP(CbHem, BSideHem)
        End If
    End Sub


    ''' <summary>
    ''' Draws two overlapping panels. Layer 2 takes one dart leg, the dart-point-to-hem line and the
    ''' side panel's hemline. Layer 0 takes the other dart leg, the same dart-point-to-hem line and
    ''' the centre panel's hem from CfHem to FCenterHem. The dart point is marked once per panel.
    ''' </summary>
    Friend Sub SkirtFrontPrincessHemShapes(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FLDartPoint As Point2d,
                                           ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        'Draw the Princess (InsideLeg) side of the bodice front

        gActiveCAD.SetLayer(-1, 2)
        gActiveCAD.SetColor(-1, colUSFront)

        '2004.08.20 added in case dart removed for curved waist
        AddLineBP(WaistLeftDart, FLDartPoint)
        FilledRectangleMarking(FLDartPoint)
        AddLineBP(FCenterHem, FLDartPoint)

        ' The control point sits 0.25 toward -X from FCenterHem but takes its Y from CfHem, so the
        ' two centre points are expected to share a Y.
        If udtSetting.CfExtension > 0 Then
            'Pull back the CF hemline Bezier
            dpP1.X = FCenterHem.X - 0.25 : dpP1.Y = CfHem.Y
            AddArcBP(FCenterHem, dpP1, FSideHem)
        Else
            'Draw a straight (Bezier) line
            AddLineBP(FSideHem, FCenterHem)
        End If


        'Draw the Outside Leg (Princess) side of the bodice front

        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)
        AddLineBP(WaistRightDart, FLDartPoint)
        FilledRectangleMarking(FLDartPoint)
        AddLineBP(FCenterHem, FLDartPoint)
        AddLineBP(CfHem, FCenterHem)


    End Sub

    ''' <summary>
    ''' Follows the front princess pattern for the back, drawing the side panel on layer 3 and the
    ''' centre panel on layer 1.
    ''' </summary>
    Friend Sub SkirtBackPrincessHemShapes(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d,
                                          ByRef BLDartPoint As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        'Draw the Outside Leg (Princess) side of the bodice back

        gActiveCAD.SetLayer(-1, 3)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(BLDartPoint, WaistRightDart)
        FilledRectangleMarking(BLDartPoint)
        AddLineBP(BCenterHem, BLDartPoint)

        ' With a positive CB extension, the control point lies 0.25 toward +X from BCenterHem at
        ' the same Y, so the curve leaves the centre point horizontally.
        If udtSetting.CbExtension > 0 Then
            'Pull back the CB hemline Bezier
            dpP1.X = BCenterHem.X + 0.25 : dpP1.Y = BCenterHem.Y
            AddArcBP(BCenterHem, dpP1, BSideHem)
        Else
            'Draw a straight (Bezier) line
            If udtStyle.HemlineTreatment > 0 Then
                AddLineBP(BSideHem, BCenterHem)
            Else
                AddLineBP(BSideHem, BCenterHem)
            End If
        End If

        'Draw the princess (Outisde leg / Inside leg) side of the bodice back

        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        ' The centre panel reuses the shared dart point and centre hem point, so both panels meet
        ' on the same seam line.
        AddLineBP(BLDartPoint, WaistLeftDart)
        FilledRectangleMarking(BLDartPoint)
        AddLineBP(BCenterHem, BLDartPoint)
        AddLineBP(CbHem, BCenterHem)

    End Sub


End Module
