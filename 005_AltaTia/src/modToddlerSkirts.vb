' Draws toddler skirt pattern pieces into the active CAD drawing. The styles are straight and
' flared gored skirts, yokes, flounced skirts and drop-waist gored skirts, each as a front and
' back pair. Each routine gets waist and hip points from shared dimension helpers and works out
' hem points from them. It draws edges with AddLineBP and AddArcBP onto one numbered layer per
' piece (108 front, 109 side front, 112 back, 113 side back, 131 and 132 yokes), adds seams when
' SeamAll is positive, and moves each layer apart with SeparatePieces. All points and working
' values are module fields, so each routine starts from what the previous one left, and several
' back routines read values or hem totals that their front set.
Option Strict Off
Option Explicit On
Module modToddlerSkirts
    ''' <summary>
    ''' Dart end points on the waistline used by the drop-waist routines; right and left are given
    ''' the same position, and the center and side panels meet there.
    ''' </summary>
    Dim WaistRightDart As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d
    Dim SideFrontHip As modStructures.Point2d
    Dim FSidePivot As modStructures.Point2d
    Dim CenterPivot As modStructures.Point2d
    Dim BSidePivot As modStructures.Point2d
    ''' <summary>
    ''' The fields through CbHem are module-wide scratch values; several are declared but only some
    ''' are assigned in the routines here.
    ''' </summary>
    Dim dFSideseamLength As Double
    Dim dBSideseamLength As Double
    Dim HemAllowance As Double
    Dim FCenterHem As modStructures.Point2d
    Dim FPanelHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim BPanelHem As modStructures.Point2d
    Dim dSideHemLength As Double
    Dim dCenterHemLength As Double
    Dim SideFrontHem As modStructures.Point2d
    Dim SideBackHem As modStructures.Point2d
    Dim dDartWidth As Double
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in the flounced front before the mirror-line XData is
    ''' set.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    Dim Casing As Double = 0.0
    Dim BSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim FInsetLength As Double
    Dim BInsetLength As Double
    Dim BDartPt1 As modStructures.Point2d
    Dim dInsetPanelHeight As Double
    Dim dPanelHeight As Double

    ''' <summary>
    ''' Center widths, hip, waist and dart amounts; GetSkirtDimensions or GetDressSkirtDimensions
    ''' fill these on each call that needs them.
    ''' </summary>
    Dim FCwd As Double, BCwd As Double, FHip As Double, BHip As Double, FWaist As Double, BWaist As Double
    Dim CfWaistPt As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    ''' <summary>
    ''' Flare angle shared by every rotated edge within one routine; each flared routine recomputes
    ''' it before use.
    ''' </summary>
    Dim dAngle As Double
    Dim DartPoint As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim BDart As Double, FDart As Double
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

    ''' <summary>
    ''' Scratch length reused for each LinePt call, always measured just before it is needed.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' P0 and P1 mark one and two thirds of the span below hip depth in the flounced routines.
    ''' </summary>
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim FExtension As Double
    Dim BExtension As Double

    ''' <summary>
    ''' Draws the straight gored front as a center front panel on layer 108 and a side front panel
    ''' on layer 109, split by a vertical seam at X = -FCwd. Errors are reported through
    ''' GeneralError under this method's name.
    ''' </summary>
    Friend Sub ToddlerStraightCasingGoredSkirtFront()
        'FRONT
        'This routine draws the front skirt for a straight skirt.
        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            'Get the skirt dimensions
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            'Calculate the hemline shape
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            'plot the dart points
            RDart1.X = -(FCwd)
            ' RDart1 is the top of the panel seam, level with the center front waist. For FCwd 3
            ' the seam sits at X -3, and FCenterHem lies straight below it at the hem Y from
            ' CalcFrontSkirtHemline.
            RDart1.Y = CfWaistPt.Y
            FCenterHem.X = RDart1.X
            FCenterHem.Y = CfHem.Y
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + (1 / 4)
            ' Only the X of the two empire dart globals is updated here, copied from the panel
            ' seam.
            gdpEmpireFRDart.X = RDart1.X
            gdpEmpireFLDart.X = RDart1.X

            ' Waist styles 3 and 10 let the casing routine draw the waist. Any other style gets a
            ' straight line from the center front to the panel seam.
            Select Case udtStyle.LWaist
                Case 3, 10
                    DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, RDart1)
            End Select
            SkirtFrontSeams(CfWaistPt, CfHem)


            ' The panel seam is added here on layer 108 and again at 137 after switching to 109,
            ' so each panel has the shared edge on its own layer for AddSeams and SeparatePieces.
            FCenterHem.X = RDart1.X
            FCenterHem.Y = CfHem.Y
            AddLineBP(FCenterHem, RDart1)
            ' Hemline treatment 0 draws through DrawHemline and any other value draws a plain
            ' line; the same choice is repeated for every hem below.
            Select Case udtStyle.HemlineTreatment
                Case 0
                    DrawHemline(CfHem, FCenterHem)
                Case Else
                    AddLineBP(CfHem, FCenterHem)
            End Select


            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            ' The side seam depends on the waist style. Styles 3 and 10 drop straight from the
            ' side waist, style 12 also adds the waist segment first, and other styles arc from
            ' waist to hip through a point a quarter above the hip and then drop straight. Every
            ' branch ends the side seam at Y 0.
            Select Case udtStyle.LWaist
                Case 3, 10
                    FSideHem.X = FSideWaist.X
                    FSideHem.Y = 0.0
                    AddLineBP(FSideWaist, FSideHem)
                Case 12
                    AddLineBP(RDart1, FSideWaist)
                    FSideHem.X = FSideWaist.X
                    FSideHem.Y = 0.0
                    AddLineBP(FSideWaist, FSideHem)
                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + (1 / 4)
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = 0.0
                    AddLineBP(FSideHip, FSideHem)
                    AddLineBP(RDart1, FSideWaist)
            End Select


            FCenterHem.X = RDart1.X
            FCenterHem.Y = CfHem.Y
            AddLineBP(FCenterHem, RDart1)
            FilledRectangleMarking(FSideHip)
            ' Grainline runs three units inside the side hip, from one below the side waist down
            ' to Y 1.
            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideWaist.Y - 1
            dpP1.X = FSideHip.X + 3 : dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)
            'Draw the hemline
            Select Case udtStyle.HemlineTreatment
                Case 0
                    DrawHemline(FCenterHem, FSideHem)
                Case Else
                    AddLineBP(FCenterHem, FSideHem)
            End Select

            ' The front hem total is the side panel hem plus the center panel hem, measured
            ' between end points whichever hem treatment drew them.
            gdFHemline = LINELENGTH(FCenterHem, FSideHem) + LINELENGTH(CfHem, FCenterHem)
            ' A positive SeamAll draws the hem allowance outlines first and then seams on both
            ' front layers; with SeamAll 0 none of these are drawn.
            If udtSetting.SeamAll > 0.0 Then DrawToddlerStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
            If udtSetting.SeamAll > 0.0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(109, colLSFront, True)

            'Draw a text
            dpP0.X = RDart1.X + (1 / 2)
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + (1 / 2)
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 109)
            'Separate the pieces
            dpP0.X = -3
            ' Only the side front layer is shifted, three units left; the center front stays where
            ' it was drawn.
            dpP0.Y = 0
            SeparatePieces(109, dpP0)

        Catch ex As Exception
            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sSource, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the straight gored back in the same way as the front, mirrored. The back panel ends at
    ''' X = -(gdBodyWidth - BCwd), so body width 8 and BCwd 3 put the seam at -5. There is no Try
    ''' here, so errors reach the caller.
    ''' </summary>
    Friend Sub ToddlerStraightCasingGoredSkirtBack()
        'BACK
        'This routine draws the back skirt for a straight skirt.

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        'Get the skirt dimensions
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        'Calculate the hemline shape
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        'Draw the back dart 
        LDart1.X = -(gdBodyWidth - BCwd)
        LDart1.Y = CbWaistPt.Y
        BCenterHem.X = LDart1.X
        BCenterHem.Y = CbHem.Y

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + (1 / 4)
        ' Center back seam lines are drawn before the waistline, unlike the front where the waist
        ' comes first.
        SkirtBackSeams(CbWaistPt, CbHem)

        'Draw the waistline
        Select Case udtStyle.LWaist
            Case 3, 10
                DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, LDart1)
        End Select
        BCenterHem.X = LDart1.X
        BCenterHem.Y = CbHem.Y
        AddLineBP(BCenterHem, LDart1)
        Select Case udtStyle.HemlineTreatment
            Case 0
                DrawHemline(CbHem, BCenterHem)
            Case Else
                AddLineBP(CbHem, BCenterHem)
        End Select


        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        ' In styles 3, 10 and 12, BSideHem is reset to the waist X at Y 0 as on the front.
        Select Case udtStyle.LWaist
            Case 3, 10
                BSideHem.X = BSideWaist.X
                BSideHem.Y = 0.0
                AddLineBP(BSideWaist, BSideHem)
            Case 12
                AddLineBP(LDart1, BSideWaist)
                BSideHem.X = BSideWaist.X
                BSideHem.Y = 0.0
                AddLineBP(BSideWaist, BSideHem)
            Case Else
                AddLineBP(LDart1, BSideWaist)

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + (1 / 4)
                AddArcBP(BSideWaist, dpP1, BSideHip)

                BSideHem.X = BSideHip.X
                BSideHem.Y = 0.0
                AddLineBP(BSideHip, BSideHem)
        End Select


        FilledRectangleMarking(BSideHip)
        ' Second copy of the panel seam, now on layer 113, so the side back piece is closed on its
        ' own layer.
        AddLineBP(LDart1, BCenterHem)

        dpP0.X = BSideHip.X - 3
        dpP0.Y = BSideWaist.Y - 1
        ' Grainline three units inside the back side hip, ending two above the side hem.
        dpP1.X = BSideHip.X - 3 : dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)
        ' For a seated figure an extra back hip dart is drawn on the back layer.
        If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        'Draw the hemline
        Select Case udtStyle.HemlineTreatment
            Case 0
                DrawHemline(BCenterHem, BSideHem)
            Case Else
                AddLineBP(BCenterHem, BSideHem)
        End Select

        ' The back hem total combines the side back hem and the back panel hem, as on the front.
        gdBHemline = (LINELENGTH(BCenterHem, BSideHem) + LINELENGTH(CbHem, BCenterHem))
        If udtSetting.SeamAll > 0.0 Then DrawToddlerStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
        If udtSetting.SeamAll > 0.0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(113, colLSBack, True)
        'Draw a text
        dpP0.X = -(gdBodyWidth - (1 / 2))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        dpP0.X = -(gdBodyWidth - (BCwd + (1 / 2)))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        'Separate the pieces
        dpP0.X = FSideHip.X - 3
        ' Separation offsets use the front FSideHip.X from this call's GetSkirtDimensions. For
        ' FSideHip.X -7 the side back moves to -10 and the back to -12, and both offsets are kept
        ' in globals.
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = FSideHip.X - 5
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws the flared gored front. The center and side panel edges are swung by dAngle from the
    ''' panel seam, and the hem ends are then snapped to a level Y. Errors go to GeneralError.
    ''' </summary>
    Friend Sub ToddlerFlaredGoredSkirtFront()
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            'Get the skirt dimensions
            Select Case giGarmentType
                Case 3
                    ' Garment type 3 uses the dress dimension helper, whose argument order differs
                    ' from GetSkirtDimensions, so keep each call's order when editing.
                    GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
                Case Else
                    GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            'Calculate the hemline shape
            Dim CfHem As New Point2d
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            SkirtFrontSeams(CfWaistPt, CfHem)

            RDart1.X = -(FCwd)
            RDart1.Y = CfWaistPt.Y
            ' FCenterHem and SideFrontHem both start straight below the panel seam at Y 0 before
            ' being swung.
            FCenterHem.X = RDart1.X
            FCenterHem.Y = 0.0
            SideFrontHem.X = RDart1.X
            SideFrontHem.Y = 0.0


            'Get Hemline extensions
            Dim FromDart1 As New Point2d, FromFCwd As New Point2d
            ' FromDart1 keeps its own copy of the seam top, used as the side panel's start for its
            ' swung edge.
            FromDart1.X = RDart1.X : FromDart1.Y = RDart1.Y
            FromFCwd.X = FSideWaist.X : FromFCwd.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X : dpP1.Y = SideFrontHem.Y
            ' The flare angle is taken from the vertical under the side waist using a third of
            ' HemFlare, so a HemFlare of 3 passes 1 to INCHtoRAD.
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
            'CALCULATE HEMLINE

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            'Draw the waistline and centerline
            Select Case udtStyle.LWaist
                Case 3, 10
                    DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, RDart1)
            End Select
            FCenterHem.X = RDart1.X
            FCenterHem.Y = FCenterHem.Y
            ' The center panel edge is swung by -dAngle over its full drop to Y 0. Its Y is then
            ' reset to CfHem.Y, so the hem is level while X keeps the flare.
            LegLength = LINELENGTH(RDart1, FCenterHem)
            LinePt(RDart1, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = CfHem.Y
            AddLineBP(RDart1, FCenterHem)

            'Draw the hemline
            AddLineBP(CfHem, FCenterHem)


            ' The front hem total starts with the center panel hem plus gdFHemlineExt; the side
            ' panel hem is added at 365.
            gdFHemline = LINELENGTH(CfHem, FCenterHem) + gdFHemlineExt


            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            ' For casing styles 3 and 10 no waist segment is drawn on the side front layer.
            If Not udtStyle.LWaist = 3 And Not udtStyle.LWaist = 10 Then
                AddLineBP(RDart1, FSideWaist)
            End If
            LegLength = LINELENGTH(FSideHip, FSideWaist)
            ' The side seam is swung by -dAngle from the waist past the hip. Locate then sets its
            ' length to SkirtFinLength minus SsDrop, so 12 and 0.5 give 11.5.
            LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)

            Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
            AddLineBP(FSideWaist, FSideHem)


            LegLength = LINELENGTH(FromDart1, SideFrontHem)
            ' The side panel edge uses +dAngle, the opposite sign from the center panel edge at
            ' 331. It is then snapped to the side seam end's Y so that the side panel hem is
            ' level.
            LinePt(FromDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = FSideHem.Y

            AddLineBP(FromDart1, SideFrontHem)
            ' Grainline sits two units to the side-seam side of the panel seam, from two below the
            ' waist to two above the side hem.
            dpP0.X = RDart1.X - 2 : dpP0.Y = RDart1.Y - 2
            dpP1.X = RDart1.X - 2 : dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)


            AddLineBP(FSideHem, SideFrontHem)
            gdFHemline = gdFHemline + LINELENGTH(SideFrontHem, FSideHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(109, colLSFront, True)

            'Draw a text
            dpP0.X = -2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 109)
            'Separate the pieces
            dpP0.X = -5
            dpP0.Y = 0
            SeparatePieces(109, dpP0)

        Catch ex As Exception
            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sSource, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Draws the flared gored back, mirroring the front with the angle signs reversed: +dAngle on
    ''' the center edge, -dAngle on the side panel edge and +dAngle on the side seam. There is no
    ''' Try.
    ''' </summary>
    Friend Sub ToddlerFlaredGoredSkirtBack()
        'BACK
        'This routine draws the back skirt for a flared skirt.


        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        'Get the skirt dimensions
        Select Case giGarmentType
            Case 3
                GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        'Calculate the hemline shape
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(CbWaistPt, CbHem)
        LDart1.X = -(gdBodyWidth - BCwd)
        LDart1.Y = CbWaistPt.Y
        BCenterHem.X = LDart1.X
        BCenterHem.Y = 0.0
        SideBackHem.X = LDart1.X
        SideBackHem.Y = 0.0
        Dim FromDart1 As New Point2d, FromBCwd As New Point2d


        FromDart1.X = LDart1.X : FromDart1.Y = LDart1.Y
        FromBCwd.X = BSideWaist.X : FromBCwd.Y = BSideWaist.Y
        dpP1.X = BSideWaist.X : dpP1.Y = SideBackHem.Y
        ' Same flare rule as the front: a third of HemFlare measured from the vertical under the
        ' back side waist.
        dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)


        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case udtStyle.LWaist
            Case 3, 10
                DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)


            Case Else
                AddLineBP(CbWaistPt, LDart1)
        End Select

        BCenterHem.X = LDart1.X
        BCenterHem.Y = BCenterHem.Y
        LegLength = LINELENGTH(LDart1, BCenterHem)
        ' The back panel edge is swung by +dAngle, then its Y is reset to the center back hem so
        ' the hem lies level.
        LinePt(LDart1, BCenterHem, LegLength, dAngle, BCenterHem)
        BCenterHem.Y = CbHem.Y

        AddLineBP(LDart1, BCenterHem)

        'Draw the hemline
        AddLineBP(CbHem, BCenterHem)

        gdBHemline = LINELENGTH(CbHem, BCenterHem) + gdBHemlineExt


        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        If Not udtStyle.LWaist = 3 And Not udtStyle.LWaist = 10 Then
            AddLineBP(LDart1, BSideWaist)
        End If
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)

        ' The back side seam gets the same finished length as the front, SkirtFinLength minus
        ' SsDrop.
        Locate(BSideWaist, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, BSideHem)
        AddLineBP(BSideWaist, BSideHem)

        LegLength = LINELENGTH(FromDart1, SideBackHem)
        LinePt(FromDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
        SideBackHem.Y = BSideHem.Y
        AddLineBP(FromDart1, SideBackHem)
        AddLineBP(BSideHem, SideBackHem)
        gdBHemline = gdBHemline + LINELENGTH(SideBackHem, BSideHem)


        ' The skirt hem total adds the front value in gdFHemline, so the flared front must run
        ' before this routine for the sum to match.
        gdHemLength = gdFHemline + gdBHemline

        dpP0.X = LDart1.X + 2 : dpP0.Y = LDart1.Y - 2
        dpP1.X = LDart1.X + 2 : dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0.0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(113, colLSBack, True)
        'Draw a text
        dpP0.X = -(gdBodyWidth - (1 / 2))
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The side back label is placed half a unit past the panel seam top.
        dpP0.X = FromDart1.X + (1 / 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        'Separate the pieces

        dpP0.X = -10
        dpP0.Y = 0.0
        SeparatePieces(113, dpP0)

        dpP0.X = -20
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the front skirt yoke as one piece on layer 131 and then draws the back yoke. Because
    ''' the back call is inside this Try, any error in the back is reported under this method's
    ''' name.
    ''' </summary>
    Friend Sub ToddlerSkirtYokeFront()
        Try
            'FRONT
            'This routine draws the front skirt yoke.

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'Get the front hemline
            GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

            SkirtYokeFrontSeams(CfWaistPt, CfHem)
            Select Case udtStyle.LWaist
                Case 3, 10
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    ' The waist length is recorded only for non-casing styles; with casing,
                    ' gdFWaistLength is left unchanged by this routine.
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Waist styles 3, 4, 10 and 12 drop the yoke side straight from the side waist. Other
            ' styles arc out to hip X at the yoke hem Y through a point a quarter above it.
            Select Case udtStyle.LWaist
                Case 3, 4, 10, 12
                    FSideHem.X = FSideWaist.X
                    FSideHem.Y = CfHem.Y
                    AddLineBP(FSideWaist, FSideHem)
                Case Else
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = CfHem.Y
                    dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + (1 / 4)
                    AddArcBP(FSideWaist, dpP1, FSideHem)
            End Select
            FilledRectangleMarking(FSideHem)
            AddLineBP(CfHem, FSideHem)


            If udtSetting.SeamAll > 0.0 Then AddSeams(131, colYFront, True)

            'Draw the text
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)

            'Separate the pieces
            dpP0.X = 0 : dpP0.Y = 4
            SeparatePieces(131, dpP0)
            ToddlerSkirtYokeBack()
        Catch ex As Exception
            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sSource, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Draws the back yoke on layer 132 in the same order as the front, using back widths and the
    ''' back yoke hemline.
    ''' </summary>
    Friend Sub ToddlerSkirtYokeBack()
        'BACK
        'This routine draws the back skirt yoke.

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)
        SkirtYokeBackSeams(CbWaistPt, CbHem)
        Select Case udtStyle.LWaist
            Case 3, 10
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                ' As on the front, gdBWaistLength is set only when no casing is drawn.
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        Select Case udtStyle.LWaist
            Case 3, 4, 10, 12
                BSideHem.X = BSideWaist.X
                BSideHem.Y = CbHem.Y
                AddLineBP(BSideWaist, BSideHem)

            Case Else
                BSideHem.X = BSideHip.X
                BSideHem.Y = CbHem.Y
                dpP1.X = BSideHem.X : dpP1.Y = BSideHem.Y + 1 / 4
                AddArcBP(BSideWaist, dpP1, BSideHem)
        End Select


        FilledRectangleMarking(BSideHem)
        AddLineBP(CbHem, BSideHem)


        If udtSetting.SeamAll > 0.0 Then AddSeams(132, colYBack, True)

        'Draw the text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        'Separate the pieces
        dpP0.X = -4 : dpP0.Y = 4
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the flounced front on layer 108. The skirt stops two thirds of the way from hip depth
    ''' to the hem, then the back is drawn and CircularRuffles gets one third of that span for the
    ''' flounce.
    ''' </summary>
    Friend Sub ToddlerFlouncedSkirtFront()
        Dim dist As Double = 0
        Try

            'FRONT
            'This routine draws the front flounced skirt.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Select Case udtStyle.LWaist
                Case 3
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            FSideHem.X = FSideHip.X
            FSideHem.Y = 0.0

            dpP0.X = 0.0 : dpP0.Y = CfWaistPt.Y
            dpP1.X = 0.0 : dpP1.Y = FSideHem.Y
            ' LegLength is the drop along the center front from the waist to Y 0. For a waist Y of
            ' 14 and HipDepth 5, dist is (14 - 5) / 3 = 3.
            LegLength = LINELENGTH(dpP0, dpP1)
            dist = (LegLength - udtSetting.HipDepth) / 3

            dpP0.X = 0.0 : dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = 0.0 : dpP1.Y = FSideHem.Y
            ' P0 and P1 sit dist and twice dist from the hip-depth point toward Y 0; with dist 3
            ' that is 3 and 6 below hip depth.
            Locate(dpP0, dpP1, dist, P0)
            Locate(dpP0, dpP1, dist * 2, P1)

            dpP0.X = 0.0 : dpP0.Y = FSideHip.Y
            ' Markings are drawn across the hip line and across the P0 level.
            DrawMarkings(dpP0, FSideHip)
            dpP0.X = FSideHip.X : dpP0.Y = P0.Y
            DrawMarkings(P0, dpP0)

            FSideHem.X = FSideHip.X
            ' The side hem is raised to P1's level, so the skirt body ends there.
            FSideHem.Y = P1.Y
            DrawCF(CfWaistPt, P1)

            ' Last is read straight after DrawCF, so the handle should be the center front line
            ' just added. Anything drawn between the two calls would change which entity gets the
            ' mirror XData.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            ' The center front is extended SeamAll above the waist and SeamAll below P1.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
            DrawCF(CfWaistPt, dpP0)

            dpP0.X = CfWaistPt.X
            dpP0.Y = P1.Y - udtSetting.SeamAll
            DrawCF(P1, dpP0)
            ' Waist fit 3 draws a straight side from waist to the raised hem; other fits arc to
            ' the hip first and then drop straight.
            Select Case udtStyle.WaistFit
                Case 3
                    AddLineBP(FSideWaist, FSideHem)
                Case Else

                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + (1 / 4)
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                    AddLineBP(FSideHip, FSideHem)

            End Select

            FilledRectangleMarking(FSideHip)


            dpP1.X = 0.0 : dpP1.Y = FSideHem.Y
            AddLineBP(FSideHem, dpP1)


            ' The front hem is the single line from the side hem to the center front at P1 level.
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            If udtSetting.SeamAll > 0.0 Then
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP0)
                AddSeams(108, colLFront, True)
            End If

            'Draw a text
            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            ' The back is drawn before the ruffles, and CircularRuffles receives the dist computed
            ' here for the front.
            ToddlerFlouncedSkirtBack()

            CircularRuffles(dist)



        Catch ex As Exception
            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sSource, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the flounced back on layer 112 with the same thirds rule as the front, along the
    ''' center back line at X = -gdBodyWidth. Dimensions are refreshed only for garment types 3 and
    ''' 8; any other value keeps the module points from the previous call.
    ''' </summary>
    Friend Sub ToddlerFlouncedSkirtBack()
        'BACK
        'This routine draws the back flounced skirt.

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        Select Case giGarmentType
            Case 3
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, BSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case 8
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, BSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' Only waist style 3 draws a back casing here, while 3 and 10 both use DrawCB for the
        ' center back further down.
        Select Case udtStyle.LWaist
            Case 3
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
        End Select

        BSideHem.X = BSideHip.X
        BSideHem.Y = 0.0

        dpP0.X = -gdBodyWidth : dpP0.Y = CbWaistPt.Y
        dpP1.X = -gdBodyWidth : dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)
        Dim dist As Double = 0

        ' Same thirds as the front: dist is one third of the center back drop below hip depth.
        dist = (LegLength - udtSetting.HipDepth) / 3
        dpP0.X = -gdBodyWidth : dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
        dpP1.X = -gdBodyWidth : dpP1.Y = BSideHem.Y
        Locate(dpP0, dpP1, dist, P0)
        Locate(dpP0, dpP1, dist * 2, P1)


        dpP0.X = -gdBodyWidth : dpP0.Y = BSideHip.Y
        DrawMarkings(dpP0, BSideHip)
        dpP0.X = BSideHip.X : dpP0.Y = P0.Y
        DrawMarkings(P0, dpP0)
        dpP0.X = -gdBodyWidth : dpP0.Y = P1.Y
        AddLineBP(dpP0, P1)
        BSideHem.X = BSideHip.X
        BSideHem.Y = P1.Y
        Select Case udtStyle.LWaist
            Case 3, 10
                DrawCB(CbWaistPt, P1)
            Case Else
                AddLineBP(CbWaistPt, P1)
        End Select


        ' Side shape follows waist fit exactly as on the front.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHem)
            Case Else

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 1 / 4
                AddArcBP(BSideWaist, dpP1, BSideHip)

                AddLineBP(BSideHip, BSideHem)

        End Select

        FilledRectangleMarking(BSideHip)

        dpP1.X = -gdBodyWidth : dpP1.Y = BSideHem.Y
        AddLineBP(BSideHem, dpP1)
        ' The back hem adds gdBHemlineExt, which the flounced front hem does not.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then AddSeams(112, colLBack, True)

        'Draw a text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        dpP0.X = BSideHip.X
        ' The back layer moves to the back side hip X at Y 0.
        dpP0.Y = 0.0
        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Draws hem allowance outlines for the straight gored front panels. Each vertical sits SeamAll
    ''' outside its panel's own edge and HemWidth below the hem. For FCenterHem.X -4 and SeamAll
    ''' 0.5, the center panel's allowance edge is at -4.5 and the side panel's at -3.5.
    ''' </summary>
    Friend Sub DrawToddlerStraightPrincessFrontHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d)


        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)


        Dim dHemAllowance As Double = 0
        dHemAllowance = udtSetting.HemWidth

        'Draw the center panel first if any
        dpP0.X = FCenterHem.X - udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
        dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - dHemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - dHemAllowance
        dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = CfHem.Y - dHemAllowance
        DrawHemlineSeam(dpP0, dpP1)


        ' The side panel outline goes on layer 109 so it belongs to the side front piece.
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)

        'Draw the side panel
        dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
        dpP1.X = FCenterHem.X + udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - dHemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FSideHem.Y - dHemAllowance
        dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - dHemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
        dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - dHemAllowance
        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back version of the hem allowance outlines with the offsets mirrored: the back panel's edge
    ''' is at BCenterHem.X + SeamAll, and the side back's edges are at BCenterHem.X - SeamAll and
    ''' BSideHem.X + SeamAll.
    ''' </summary>
    Friend Sub DrawToddlerStraightPrincessBackHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        Dim dHem As Double = 0

        dHem = udtSetting.HemWidth
        dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
        dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - dHem
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y - dHem
        dpP1.X = CbHem.X : dpP1.Y = BSideHem.Y - dHem

        DrawHemlineSeam(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        'Draw the side panel
        dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y
        dpP1.X = BCenterHem.X - udtSetting.SeamAll : dpP1.Y = BSideHem.Y - dHem
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y - dHem
        dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - dHem
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = BSideHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y
        dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - dHem
        DrawHemlineSeam(dpP0, dpP1)
    End Sub

    ''' <summary>
    ''' Draws the drop-waist gored front and then the back. giComponentFlag is set to 5 here and
    ''' goes back to 1 only at the end of ToddlerDropSkirtGoredBack.
    ''' </summary>
    Friend Sub ToddlerDropSkirtGoredFront()

        'FRONT
        'This routine draws the drop front skirt.

        giComponentFlag = 5
        ' Only the side waist and hip come from the drop helper; CfWaistPt is not assigned here
        ' and is used as the module field stands after DropSkirtFrontSeams.
        GetDropFrontWaistHip(FSideWaist, FSideHip)

        'Draw the front hemline
        '***********************************************************************
        'Hemline calculation.
        '***********************************************************************
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        'Draw the front center seam
        DropSkirtFrontSeams(CfWaistPt, CfHem)
        'Plot the dart points

        WaistRightDart.X = -udtSetting.FTorsoDartPosition
        ' Both dart points share X = -FTorsoDartPosition, so 2.5 puts the center and side panels'
        ' waist join at X -2.5.
        WaistRightDart.Y = CfWaistPt.Y

        WaistLeftDart.X = -udtSetting.FTorsoDartPosition
        WaistLeftDart.Y = CfWaistPt.Y

        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y

        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        'Draw the waistline and the dart
        dpP0.X = 0.0 : dpP0.Y = CfWaistPt.Y
        ' The center panel waist runs from X 0 to the dart point.
        AddLineBP(dpP0, WaistRightDart)
        FilledCircleMarking(WaistRightDart)

        'Draw a text
        dpP0.X = -2
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)

        'Draw the side front
        gActiveCAD.SetLayer(-1, 109)
        gActiveCAD.SetColor(-1, colLSFront)
        AddLineBP(WaistLeftDart, FSideWaist)
        FilledRectangleMarking(FSideWaist)
        FilledCircleMarking(WaistLeftDart)

        AddLineBP(FSideWaist, FSideHem)

        'Draw a text
        dpP0.X = FSideHem.X + 1
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, 109)

        ' Hem shaping for both front panels is handed to SkirtFrontPrincessHemShapes with the dart
        ' and hem points set above.
        SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, FSideHip, FSideHem)

        ' The drop routines pass False to AddSeams, while the other skirt routines pass True.
        If udtSetting.SeamAll > 0.0 Then AddSeams(108, colLFront, False)
        If udtSetting.SeamAll > 0.0 Then AddSeams(109, colLSFront, False)
        ' The vertical offset depends on the style text. For "Drop Waist Dress", FinLength 10 and
        ' RaiseWaist 1 give -12; otherwise it is -10.
        Select Case udtStyleText.UStyle
            Case "Drop Waist Dress"
                dpP0.Y = -(udtSetting.FinLength + (udtSetting.RaiseWaist) * 2)

            Case Else
                dpP0.Y = 0 - udtSetting.FinLength
        End Select


        dpP0.X = 0

        SeparatePieces(108, dpP0)

        dpP0.X = -3
        SeparatePieces(109, dpP0)

        ToddlerDropSkirtGoredBack()

    End Sub


    ''' <summary>
    ''' Draws the drop-waist gored back, mirroring the front, and finishes by setting
    ''' giComponentFlag back to 1.
    ''' </summary>
    Friend Sub ToddlerDropSkirtGoredBack()


        'BACK
        'This routine draws the drop back skirt.

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        'Draw the back center seam
        DropSkirtBackSeams(CbWaistPt, CbHem)
        'Plot the dart points
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistRightDart.Y = CbWaistPt.Y
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y


        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)


        'Draw the waistline and the dart
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)



        'Draw a text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        'Draw the other dart segments
        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)


        '***********************************************************************
        'Hemline calculation.
        '***********************************************************************

        AddLineBP(BSideWaist, BSideHem)

        'Draw back side hem shapes

        SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(112, colLBack, False)
        If udtSetting.SeamAll > 0.0 Then AddSeams(113, colLSBack, False)

        dpP0.X = WaistRightDart.X + 2 : dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        Select Case udtStyleText.UStyle
            Case "Drop Waist Dress"
                dpP0.Y = -(udtSetting.FinLength + (udtSetting.RaiseWaist) * 2)
            Case Else
                dpP0.Y = 0 - udtSetting.FinLength
        End Select

        ' The side back moves to X -6 and the back to -8, both at the style-dependent Y.
        dpP0.X = -6

        SeparatePieces(113, dpP0)

        dpP0.X = -8

        SeparatePieces(112, dpP0)

        giComponentFlag = 1


    End Sub

    ''' <summary>
    ''' Draws the drop-waist flared gored front and then its back inside the Try, so errors in the
    ''' back are reported here. The flag is set before the Try and reset by the back routine.
    ''' </summary>
    Friend Sub ToddlerDropSkirtFlaredGoredFront()
        giComponentFlag = 5
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetHip(FHip, BHip)


            ' CALCULATE HEMLINE

            GetDropFrontWaistHip(FSideWaist, FSideHip)

            '***********************************************************************
            'Hemline calculation.
            '***********************************************************************
            CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)


            'Draw the front center seam
            DropSkirtFrontSeams(CfWaistPt, CfHem)

            WaistRightDart.X = -udtSetting.FTorsoDartPosition
            WaistRightDart.Y = CfWaistPt.Y

            WaistLeftDart.X = -udtSetting.FTorsoDartPosition
            WaistLeftDart.Y = CfWaistPt.Y

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y
            ' The flare angle here uses half of HemFlare, measured from the vertical under the
            ' dart, where the non-drop flared skirts use a third.
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)

            AddLineBP(CfWaistPt, WaistRightDart)
            FilledCircleMarking(WaistRightDart)
            CenterPivot.X = WaistRightDart.X
            CenterPivot.Y = WaistRightDart.Y

            LegLength = LINELENGTH(WaistRightDart, FCenterHem)
            ' The center panel edge is swung by -dAngle and then snapped to the center front hem
            ' Y.
            LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = CfHem.Y


            AddLineBP(WaistRightDart, FCenterHem)
            DrawHemline(CfHem, FCenterHem)
            ' The front hem total starts with the center panel hem and is completed at 1097.
            gdFHemline = LINELENGTH(CfHem, FCenterHem)

            'Draw the side front
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            AddLineBP(WaistLeftDart, FSideWaist)
            FilledRectangleMarking(FSideWaist)
            FilledCircleMarking(WaistLeftDart)

            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y

            FSidePivot.X = WaistLeftDart.X
            FSidePivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
            ' The side panel's seam edge is swung by +dAngle from the dart toward a point straight
            ' below it at hem level. Unlike the center edge, its Y is not snapped afterwards.
            LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideFrontHem)


            AddLineBP(WaistLeftDart, SideFrontHem)


            FSidePivot.X = FSideWaist.X
            FSidePivot.Y = FSideWaist.Y
            LegLength = LINELENGTH(FSidePivot, FSideHem)

            ' The side seam is swung by -dAngle from the side waist over its full length to the
            ' side hem.
            LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FSidePivot, FSideHem)


            DrawHemline(FSideHem, SideFrontHem)
            ' The hem total adds the side panel hem and gdFHemlineExt to the center panel hem.
            gdFHemline = gdFHemline + LINELENGTH(FSideHem, SideFrontHem) + gdFHemlineExt


            ' CfHem.Y is passed as the level for the flared hem allowance outlines.
            If udtSetting.SeamAll > 0.0 Then DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FSideHip, FCenterHem, SideFrontHem, FSideHem, CfHem.Y)
            If udtSetting.SeamAll > 0.0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0.0 Then AddSeams(109, colLSFront, True)
            'Draw a text

            dpP0.X = -3
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, 109)

            Select Case udtStyleText.UStyle
                Case "Drop Waist Dress"
                    dpP0.Y = -(udtSetting.FinLength + (udtSetting.RaiseWaist) * 2)

                Case Else
                    dpP0.Y = 0 - udtSetting.FinLength
            End Select


            dpP0.X = 0

            SeparatePieces(108, dpP0)
            ' The side front offset scales with HemFlare: 1.5 gives -3, and HemFlare 0 leaves it
            ' at X 0.
            dpP0.X = -2 * udtSetting.HemFlare

            SeparatePieces(109, dpP0)
            ToddlerDropSkirtFlaredGoredBack()

        Catch ex As Exception
            Dim sSource As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sSource, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Draws the drop-waist flared back, mirrored from the front: +dAngle on the center edge,
    ''' -dAngle on the side panel edge and +dAngle on the side seam.
    ''' </summary>
    Friend Sub ToddlerDropSkirtFlaredGoredBack()
        'BACK
        'This routine draws the back of a flared skirt.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)
        GetDropBackWaistHip(BSideWaist, BSideHip)

        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        'Draw the back center seam
        DropSkirtBackSeams(CbWaistPt, CbHem)

        'Plot the dart points
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y

        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistRightDart.Y = CbWaistPt.Y

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y
        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)


        AddLineBP(CbWaistPt, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)

        CenterPivot.X = WaistLeftDart.X
        CenterPivot.Y = WaistLeftDart.Y
        LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
        LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
        BCenterHem.Y = CbHem.Y
        AddLineBP(BCenterHem, WaistLeftDart)

        DrawHemline(CbHem, BCenterHem)


        ' gdHemLength holds only the back panel hem here, replacing any earlier value, and is
        ' folded into gdBHemline at 1206.
        gdHemLength = LINELENGTH(CbHem, BCenterHem)

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        SideBackHem.X = WaistRightDart.X
        SideBackHem.Y = CbHem.Y
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)

        BSidePivot.X = WaistRightDart.X
        BSidePivot.Y = WaistRightDart.Y
        LegLength = LINELENGTH(WaistRightDart, SideBackHem)
        LinePt(WaistRightDart, SideBackHem, LegLength, -dAngle, SideBackHem)

        AddLineBP(WaistRightDart, SideBackHem)

        BSidePivot.X = BSideWaist.X
        BSidePivot.Y = BSideWaist.Y
        LegLength = LINELENGTH(BSidePivot, BSideHem)

        LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(BSidePivot, BSideHem)

        DrawHemline(BSideHem, SideBackHem)
        ' The back total combines the side back hem, the back panel hem and gdBHemlineExt.
        gdBHemline = LINELENGTH(BSideHem, SideBackHem) + gdHemLength + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, BSideHip, BCenterHem, SideBackHem, BSideHem, CbHem.Y)
        If udtSetting.SeamAll > 0.0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0.0 Then AddSeams(113, colLSBack, True)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, 113)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        Select Case udtStyleText.UStyle
            Case "Drop Waist Dress"
                dpP0.Y = -(udtSetting.FinLength + (udtSetting.RaiseWaist) * 2)

            Case Else
                dpP0.Y = 0 - udtSetting.FinLength
        End Select

        ' Offsets scale with HemFlare: for 2, the side back moves to X -8 and the back to -12.
        dpP0.X = -4 * udtSetting.HemFlare

        SeparatePieces(113, dpP0)
        dpP0.X = -6 * udtSetting.HemFlare

        SeparatePieces(112, dpP0)
        giComponentFlag = 1


    End Sub

End Module
