Option Strict Off
Option Explicit On

Module modSkirtStyles
#Region "Declarations"
    Dim BCwd As Double
    Dim FCwd As Double
    Dim FDart As Double
    Dim BDart As Double
    Dim HemAllowance As Double
    Dim dSideHemLength As Double
    Dim dCenterHemLength As Double
    Dim dFSideseamLength As Double
    Dim dBSideseamLength As Double
    Dim FCenterHem As Point2d
    Dim FPanelHem As Point2d
    Dim BCenterHem As Point2d
    Dim BPanelHem As Point2d
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim FInsetLength As Double
    Dim BInsetLength As Double
    Dim BDartPt1 As Point2d
    Dim dInsetPanelHeight As Double
    Dim dPanelHeight As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim dAngle As Double
    Dim DartAngle As Double
    Dim DartPoint As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FSideHem As Point2d
    Dim CenterHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideWaist As Point2d
    Dim LDart1 As Point2d
    Dim DartPt1 As Point2d
    Dim RDart1 As Point2d
    Dim RDart2 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt2 As Point2d
    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    Dim DartPt3 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim FExtension As Double
    Dim BExtension As Double
#End Region


    '*****************************************************************************
    '*  Name: SkirtFrontSeams                                                    *
    '*  Purpose: Draw the skirt front seams and hemlines                         *
    '*****************************************************************************
    Friend Sub SkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)

#Region "Declarations"
        Dim SeamType As Integer = 0
        Dim ToleranceType As Integer = 0
        Dim Tolerance As Double = 0.0
        Dim MidSeamline As Double = 0.0
#End Region

        'Tolerance for waistline section
        If udtSetting.ButtonWidth < 0.75 Then
            Tolerance = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            Tolerance = 0.5
        End If

        MidSeamline = 0.0
        Select Case udtStyle.LWaist
            ' With a waist style of 3 the mid seamline is twice the waistband width. For example,
            ' a 1.25 band gives 2.5.
            Case 3
                MidSeamline = udtSetting.WaistbandWidth * 2.0
            Case Else
                MidSeamline = 0.0
        End Select

        ' Layer 8 and colLFront belong to the front piece. AddSeams, DrawStyleText and
        ' SeparatePieces below use the same layer number 8.
        gActiveCAD.SetLayer(-1, 8)
        gActiveCAD.SetColor(-1, colLFront)

        'Draw CF waistline from midseam to this point
        CfHem.X = 0.0
        CfHem.Y = CfHem.Y - udtSetting.CfExtension

        HemAllowance = udtSetting.SeamAll

        'Draw CF hemline to this point
        Select Case udtStyle.LClosure
            ' Closures 0, 4 and 5 share the plain CF treatment. Gored styles always draw CF as a
            ' fold with the label at y = 2.0.
            Case 0, 4, 5 'Plain
                If udtStyleText.LStyle = "Gored" Then
                    'Draw CF from midseam to this point
                    dpP0.X = 0.0
                    dpP0.Y = CfWaistPt.Y
                    DrawCF(dpP0, CfHem)
                    dpP0.X = 0.0
                    dpP0.Y = 2.0
                    DrawPlaceOnFoldText(dpP0)
                Else
                    dpP0.X = 0.0
                    dpP0.Y = CfWaistPt.Y
                    ' The CF is drawn as a fold, with its "place on fold" text, only when the CF
                    ' drop equals the side-seam drop. Otherwise it is drawn as a plain line.
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        'Draw CF from midseam to this point
                        AddLineBP(dpP0, CfHem)
                    Else
                        DrawCF(dpP0, CfHem)
                        'Draw CF from midseam to this point
                        dpP0.X = 0.0
                        dpP0.Y = 2.0
                        DrawPlaceOnFoldText(dpP0)
                    End If
                End If
                ' No allowance lines are drawn when SeamAll is 0 or negative.
                If udtSetting.SeamAll > 0.0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        If udtStyleText.LStyle = "Gored" Then
                            'from previous point to center hem at construction line
                            dpP1.X = 0.0
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            DrawCF(CfWaistPt, dpP1)

                        Else
                            dpP1.X = CfWaistPt.X
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            If udtSetting.CfDrop = udtSetting.SsDrop Then
                                DrawCF(CfWaistPt, dpP1)
                            End If
                        End If
                    End If
                    ' The numeric HemlineTreatment and the text HemlineTreatment are separate
                    ' settings. This test uses the number, while the one above uses the text
                    ' "None".
                    If udtStyle.HemlineTreatment > 0 Then
                        'Draw shortest hemline
                        'Draw seam allowance line from last point to this point
                        dpP1.X = CfHem.X
                        ' HemAllowance is set from SeamAll at the start of this routine.
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(CfHem, dpP1)
                    Else
                        If giGarmentType <> 1 Then
                            If udtStyleText.LStyle = "Gored" Then
                                dpP1.X = CfHem.X
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(CfHem, dpP1)
                            Else
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    'Draw seam allowance line at CF from last panel edge to this point
                                    dpP0.X = CfHem.X + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = CfHem.X + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                Else
                                    If udtSetting.CfDrop = udtSetting.SsDrop Then
                                        'Draw seam allowance line at CF from last panel edge to this point
                                        dpP1.X = CfHem.X
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(CfHem, dpP1)
                                    Else
                                        dpP1.X = CfHem.X
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(CfHem, dpP1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case 2 'Overlay Left
                'Draw seam line from CF-CB to this point
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                DrawCF(dpP0, CfHem)
                'Draw seam line at CB from WL to this point
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                Select Case udtStyle.LWaist
                    Case 3
                        DrawCF(dpP0, dpP1)
                    Case Else
                        AddLineBP(dpP0, dpP1)
                End Select
                If udtSetting.SeamAll > 0.0 Then
                    If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = CfHem.X
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = -udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = -udtSetting.SeamAll
                        AddLineBP(dpP0, dpP1)
                    Else
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If


            ' Overlap and side-zipper closures add an extension strip of width FExtension beside
            ' CF. It is closed by a hem line out to FExtension and a vertical line back up to the
            ' waist.
            Case 1, 8, 12, 13 'Overlap Left, Overlap Right, Overlap Both, Side Zipper
                'Draw Seam lines from CF-CB to this point
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                DrawCF(dpP0, CfHem)
                'Draw seam line at CB from WL to this point
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        Select Case udtStyle.LWaist
                            Case 3
                                DrawCF(dpP0, dpP1)
                            Case Else
                                AddLineBP(dpP0, dpP1)
                        End Select
                    Case Else
                        ' For length style 3 the waist edge of the extension is drawn only when
                        ' the hemline sweep is 2.
                        Select Case udtStyle.ULength
                            Case 3
                                If udtStyle.HemlineSweep = 2 Then
                                    AddLineBP(dpP0, dpP1)
                                End If
                            Case Else
                                AddLineBP(dpP0, dpP1)
                        End Select
                End Select
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y
                DrawHemlineSeam(CfHem, dpP1)
                'Draw line along center for Extension
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                If udtSetting.SeamAll > 0.0 Then
                    If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = CfHem.X
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = -udtSetting.SeamAll
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = -udtSetting.SeamAll
                        AddLineBP(dpP0, dpP1)
                    Else
                        dpP0.X = FExtension + udtSetting.SeamAll
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = FExtension + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

            ' Closed-waist styles draw CF as an ordinary line, not a fold. Both hemline branches
            ' therefore add the full SeamAll by HemAllowance box at CF.
            Case 3, 9, 10 'Closed Waist, Left Waist, Right Waist
                dpP0.X = 0.0
                dpP0.Y = CfWaistPt.Y
                AddLineBP(dpP0, CfHem)
                If udtSetting.SeamAll > 0.0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        dpP0.X = CfHem.X + udtSetting.SeamAll
                        dpP0.Y = CfHem.Y
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    Else
                        dpP0.X = CfHem.X + udtSetting.SeamAll
                        dpP0.Y = CfHem.Y
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = CfHem.X + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
        End Select

        gActiveCAD.SetLayer(-1, 8)
        gActiveCAD.SetColor(-1, colLFront)
    End Sub


    '*****************************************************************************
    '*  Name: SkirtBackSeams                                         *
    '*  Purpose: Draw the skirt back seams and hemlines        *
    '*****************************************************************************
    Friend Sub SkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)

        '#########Declaration section########
        Dim SeamType As Integer = 0
        Dim MidSeamline As Double = 0.0

        ' BExtension is cleared on every call, so a back extension from an earlier piece is never
        ' carried over.
        BExtension = 0.0
        MidSeamline = 0.0

        ' Layer 9 and colLBack belong to the back piece and must match the layer given to AddSeams
        ' and SeparatePieces.
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        'Draw CB waistline from midseam to this point
        CbHem.X = -gdBodyWidth
        ' Like the front, this writes back through ByRef. CbHem moves to CB (x = -gdBodyWidth) and
        ' drops by CbExtension, and every later step that uses CbHem sees the moved point.
        CbHem.Y = CbHem.Y - udtSetting.CbExtension

        HemAllowance = udtSetting.SeamAll
        'Draw CB from WL to back hemline
        Select Case udtStyle.LClosure
            ' Every closure except 4 (Open) is handled here. Closure values not listed in either
            ' case draw no CB line or CB allowance.
            Case 0, 1, 2, 3, 5, 8, 9, 10, 12, 13 'Closed waist, Straight, Gored
                If udtStyleText.LStyle = "Gored" Then
                    DrawCB(CbWaistPt, CbHem)
                Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        'Draw CB from WL to hemline
                        AddLineBP(CbWaistPt, CbHem)
                    Else
                        DrawCB(CbWaistPt, CbHem)
                    End If

                End If
                If udtSetting.SeamAll > 0.0 Then
                    'Draw seam allowance along CB
                    If udtStyleText.LStyle = "Gored" Then
                        dpP1.X = CbHem.X
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawHemlineSeam(CbWaistPt, dpP1)
                    Else
                        If udtSetting.CbDrop = udtSetting.SsDrop Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                        End If
                    End If
                    If udtStyleText.LStyle = "Gored" Then
                        'Draw seamline at CB from center hem to CenterHem at construction line
                        dpP1.X = CbWaistPt.X
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawHemlineSeam(CbWaistPt, dpP1)
                        'Draw seam allowance line from last point to this point
                        If udtStyle.HemlineTreatment > 0 Then
                            'Draw seam allowance line from last point to this point
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(CbHem, dpP1)
                        Else
                            'Draw seam allowance line from last point to this point
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(CbHem, dpP1)
                        End If
                    Else
                        If udtStyle.HemlineTreatment > 0 Then
                            'Draw seam allowance line from last point to this point
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(CbHem, dpP1)
                        Else
                            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                ' This is the back counterpart of the front hem box, mirrored
                                ' leftwards. With SeamAll 0.625 the outer corner is at
                                ' (CbWaistPt.X - 0.625, CbHem.Y - 0.625).
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(CbHem, dpP1)
                            End If
                        End If
                    End If
                End If


            Case 4 'Open
                If udtStyleText.LStyle = "Gored" Then
                    ' This hip-line case ends CB at the Y of CbHem, the back hem point.
                    If udtStyle.HemlineSweep = 2 Then 'hip line
                        dpP1.X = CbWaistPt.X
                        dpP1.Y = CbHem.Y
                        AddLineBP(CbWaistPt, dpP1)
                    Else
                        AddLineBP(CbWaistPt, CbHem) 'Draw CB from WL to hemline
                    End If
                Else
                    AddLineBP(CbWaistPt, CbHem) 'Draw CB from WL to hemline
                End If
                If udtSetting.SeamAll > 0.0 Then
                    'Draw seam allowance along CB
                    'Draw seam allowance from last point to this point
                    If giGarmentType <> 1 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtStyleText.LStyle = "Gored" Then
                                If udtStyle.HemlineSweep = 2 Then 'hip line
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbHem.Y - HemAllowance
                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP0.Y = CbHem.Y
                                    dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = dpP0.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    End If
                End If
        End Select

        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)
    End Sub


    '*****************************************************************************
    '*  Name:  StraightDartedSkirtFront                                          *
    '*  Purpose:  Draw a front skirt with waist darts and a shaped hemline      *
    '*  External References:  GetSkirtDimensions, GetDressSkirtDimensions,       *
    '*                       CalcFrontSkirtHemline, SkirtFrontHemShapes          *
    '*****************************************************************************
    Friend Sub StraightDartedSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, 8)
            gActiveCAD.SetColor(-1, colLFront)

            Select Case udtStyleText.UStyle
                Case "Dress"
                    ' The dress and skirt dimension routines take their point and width arguments
                    ' in different orders, so keep each list as written when editing. Any other
                    ' UStyle calls neither routine and leaves the module fields from the previous
                    ' piece.
                    GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
                Case "Skirt"
                    'Call outine to obtain necessary variables for plotting skirt including center front,
                    'center back, front side seam, and back side seam waist points, front side seam hip point,
                    'back side seam hip point, front & back side seam waistline length, front panel width,
                    'back panel width, total front and back dart allowances.
                    GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            'Determine front panel hem shape based on UStyle variable
            'If UStyle = dress then shape hemline to outside hip (DressHem)
            'If UStyle = skirt then shape hemline to inside hip
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            '#########Call Subroutine to draw Front & Back Seam Allowance########
            SkirtFrontSeams(CfWaistPt, CfHem)

            '#########Call Subroutine(s) to plot front waist dart(s)########
            If udtGlobal.BodyType = 0 Then
                If udtStyle.NumFWaistDarts = 1 Then
                    DrawOneFrontSkirtDart()
                ElseIf udtStyle.NumFWaistDarts = 2 Then
                    DrawTwoFrontSkirtDarts()
                ElseIf udtStyle.NumFWaistDarts = 3 Then
                    DrawThreeFrontSkirtDarts()
                End If
            Else
                Select Case udtStyleText.UStyle
                    Case "Dress"
                        'Just need to draw waistline from CF to side seam
                        AddLineBP(CfWaistPt, FSideWaist)
                    Case Else
                        If udtStyle.NumFWaistDarts = 1 Then
                            DrawOneFrontSkirtDart()
                        ElseIf udtStyle.NumFWaistDarts = 2 Then
                            DrawTwoFrontSkirtDarts()
                        ElseIf udtStyle.NumFWaistDarts = 3 Then
                            DrawThreeFrontSkirtDarts()
                        End If
                End Select
            End If

            ' Waist fit 3 gives a straight hip line. Any other fit curves through a point at the
            ' hip's X, 0.25 above the hip point. For a hip at (-9, -8) that point is (-9, -7.75).
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            ' The hip marking runs from CF (x = 0) across to the side seam hip point.
            dpP0.X = 0.0
            dpP0.Y = FSideHip.Y
            DrawMarkings(dpP0, FSideHip)

            '#########Plot Front Sideseam Hemline & Notches########
            AddLineBP(FSideHip, FSideHem)

            SkirtFrontHemShapes(CfHem, FSideHem)

            '##########GENERAL CLEANUP###############
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(8, colLFront, True)
            End If

            ' The label sits 6 left of the origin and 4 below the CF waist point.
            dpP0.X = -6.0
            dpP0.Y = CfWaistPt.Y - 4.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, 8)
            '#######################################
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    '*****************************************************************************
    '*  Name:  StraightDartedSkirtBack                                           *
    '*  Purpose:  Draw a back skirt with waist darts and a shaped hemline       *
    '*  External References:  GetSkirtDimensions, GetDressSkirtDimensions,       *
    '*                       CalcBackSkirtHemline, SkirtBackHemShapes            *
    '*****************************************************************************
    Friend Sub StraightDartedSkirtBack()

        ' This routine has no Try block, so an exception here propagates to the caller.
        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case udtStyleText.UStyle
            Case "Dress"
                ' Same argument-order difference as the front. Any UStyle other than "Dress" or
                ' "Skirt" reuses the dimensions left by the last call.
                GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                'Call outine to obtain necessary variables for plotting skirt including center front,
                'center back, front side seam, and back side seam waist points, front side seam hip point,
                'back side seam hip point, front & back side seam waistline length, front panel width,
                'back panel width, total front and back dart allowances.
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        'Determine back panel hem shape based on GarmentSubType variable
        'If GarmentSubType = dress then shape hemline to outside hip (DressHem)
        'If GarmentSubType = skirt then shape hemline to inside hip
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        '#########Call Subroutine to draw Front & Back Seam Allowance########
        SkirtBackSeams(CbWaistPt, CbHem)

        '#########Call Subroutine(s) to plot back waist dart(s)########
        If udtGlobal.BodyType = 0 Then
            Select Case udtStyle.NumBWaistDarts
                Case 1
                    DrawOneBackSkirtDart()
                Case 2
                    DrawTwoBackSkirtDarts()
                Case 3
                    DrawThreeBackSkirtDarts()
            End Select '##################################
        Else
            Select Case udtStyleText.UStyle
                Case "Dress"
                    'Just need to draw waistline from CB to side seam
                    AddLineBP(CbWaistPt, BSideWaist)
                Case Else
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            DrawOneBackSkirtDart()
                        Case 2
                            DrawTwoBackSkirtDarts()
                        Case 3
                            DrawThreeBackSkirtDarts()
                    End Select '##################################
            End Select
        End If


        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
        End Select

        '#########Draw BP line(s) at sideseam########
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideHip.Y
        DrawMarkings(dpP0, BSideHip)

        '#########Plot Back Sideseam Hemline & Notches########
        AddLineBP(BSideHip, BSideHem)
        SkirtBackHemShapes(CbHem, BSideHem)

        '##########GENERAL CLEANUP###############
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(9, colLBack, True)
        End If

        ' The back label is placed 2 units inside CB and 4 below the CB waist point.
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        gsPieceName = "Back"
        DrawText(dpP0, 9)
        '#######################################

        If udtStyle.LStyle = 2 Then
            dpP0.X = -(6.0 + udtSetting.PleatWidth)
            dpP0.Y = 0.0
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = 0.0
        End If
        'set the origin for that piece (layer number)
        SeparatePieces(9, dpP0)

    End Sub

    '*****************************************************************************
    '*  Name: StraightSkirtFront                                          *
    '*  Purpose:  Draw a front skirt and shape the hemline      *
    '*  External References:                                          *
    '*  Reference to GetKnitSkirtDimensions, CalcFrontSkirtHemline,       *
    '*  DrawSkirtFrontCasing, SkirtFrontHemShapes                *
    '*****************************************************************************
    Friend Sub StraightSkirtFront()

        Try
            gActiveCAD.SetLayer(-1, 8)
            gActiveCAD.SetColor(-1, colLFront)

            'Call outine to obtain necessary variables for plotting skirt including center front,
            'center back, front side seam, and back side seam waist points, front side seam hip point,
            'back side seam hip point, front & back side seam waistline length.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            'Determine front panel hem shape based on GarmentSubType variable
            'If GarmentSubType = dress then shape hemline to outside hip (DressHem)
            'If GarmentSubType = skirt then shape hemline to inside hip    (SkirtHem)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' This is the arc's middle point, 0.25 above the side hip, used when the waist fit is
            ' not 3.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, 8, colLFront)

            '#########Call Subroutine to draw Front & Back Seam Allowance########
            SkirtFrontSeams(CfWaistPt, CfHem)
            '###################################################################

            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select


            '#########Draw BP line(s) at sideseam########
            dpP0.X = 0.0
            dpP0.Y = FSideHip.Y
            DrawMarkings(dpP0, FSideHip)

            '#########Plot Front Sideseam Hemline & Notches########
            If udtSetting.FinLength > udtSetting.HipDepth Then
                AddLineBP(FSideHip, FSideHem)
            End If
            SkirtFrontHemShapes(CfHem, FSideHem)

            '##########GENERAL CLEANUP###############
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(8, colLFront, True)
            End If

            dpP0.X = -6.0
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, 8)
            '#######################################

            dpP0.X = 0.0
            ' The front piece is moved below the drawing by its finished length plus 3. For
            ' example, a length of 24 gives y = -27.
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces(8, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '*****************************************************************************
    '*  Name: StraightSkirtBack                                          *
    '*  Purpose: Draw a back skirt and shape the hemline          *
    '*  External References:                                          *
    '*  Reference to GetKnitSkirtDimensions, CalcBackSkirtHemline,       *
    '*  DrawSkirtBackCasing, SkirtBackHemShapes                *
    '*****************************************************************************
    Friend Sub StraightSkirtBack()

        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        'Call outine to obtain necessary variables for plotting skirt including center front,
        'center back, front side seam, and back side seam waist points, front side seam hip point,
        'back side seam hip point, front & back side seam waistline length.
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

        'Determine back panel hem shape based on GarmentSubType variable
        'If GarmentSubType = dress then shape hemline to outside hip (DressHem)
        'If GarmentSubType = skirt then shape hemline to inside hip    (SkirtHem)
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' This is the back arc's middle point, 0.25 above the back side hip.
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, 9, colLBack)

        '#########Call Subroutine to draw Front & Back Seam Allowance########
        SkirtBackSeams(CbWaistPt, CbHem)
        '###################################################################

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHip)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
        End Select

        ' As on the front, there is no side seam below the hip unless the finished length is
        ' greater than the hip depth.
        If udtSetting.FinLength > udtSetting.HipDepth Then
            AddLineBP(BSideHip, BSideHem)
        End If

        '#########Draw BP line(s) at sideseam########
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideHip.Y
        DrawMarkings(dpP0, BSideHip)

        '#########Plot Back Sideseam Hemline & Notches########
        SkirtBackHemShapes(CbHem, BSideHem)

        '##########GENERAL CLEANUP###############
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(9, colLBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Back"
        DrawText(dpP0, 9)
        'General Cleanup###################
        If gdBackXOffset = 0.0 Then gdBackXOffset = -4.0
        dpP0.X = gdBackXOffset
        ' The back piece drops by the same finished length plus 3 as the front, so the two pieces
        ' line up vertically.
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces(9, dpP0)

    End Sub

End Module
