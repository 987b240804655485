' Draws skirt pattern pieces as CAD lines and three-point arcs: a flared swirl front, an
' asymmetrical yoked front with a mirrored right side, a wrap front facing, and a straight darted
' dress skirt front and back. Each routine picks a layer with GetLayer and fills the shared
' module-level points (CfWaistPt, FSideWaist, FSideHip and the rest) through GetSkirtDimensions
' and the hemline helpers. It then draws the outline, adds seam allowances only when
' udtSetting.SeamAll > 0, and labels the piece; some routines also move the piece with
' SeparatePieces. The scratch points dpP0, dpP1, dpP2, P0, P1 and P2 are shared and reused, so
' each use sets the coordinates it needs first. AsymmetricalSkirtFront finishes by calling the
' yoke facing, the back and the godet, in that order.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports CalvaNia.modStructures


Partial Module modSkirtStyles

    ''' <summary>
    ''' Builds one flared front. The dart at DartPt1 is closed by rotating the side waist about the
    ''' dart apex, the hip and hem are swung further outward, and the center edge is drawn as an arc
    ''' from the swung hem to a point squared off the side seam.
    ''' </summary>
    Friend Sub SwirlSkirt()
        Dim HemDepth As Double = 0

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            ' HemDepth is the finished length plus 3. The side hem is later placed HemDepth -
            ' HipDepth from FSideHip, so FinLength 24 and HipDepth 8 put it 19 from the hip point.
            HemDepth = udtSetting.FinLength + 3
            '
            ' Calculate skirt pattern
            '
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                    FDart, BDart)
            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            ' Moves the dart apex down to hip depth below the side waist, so the rotations below
            ' pivot at hip level.
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth
            '
            ' Lengthen side hip because of flare
            '
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)
            ' CalcAngle gives the dart's opening at DartPt1. Rotating FSideWaist by its negative
            ' about DartPt1, at the unchanged radius LegLength, turns the dart intake into side
            ' flare.
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
            dpP1.X = -0.25
            dpP1.Y = CfWaistPt.Y
            ' The rotated side waist is re-placed with LocatePtArc, using a reference 0.25 left of
            ' center front at waist height and the front waist measure FWaist.
            LocatePtArc(CfWaistPt, dpP1, FSideWaist, FWaist, FSideWaist)
            '
            ' Lengthen side waist because of flare
            '
            dpP1.X = 0
            dpP1.Y = 0
            ' INCHtoRAD turns 8 into an angle against CfWaistPt and the origin. FSideHip is then
            ' rotated by that angle about DartPt1, again at constant radius.
            dAngle = INCHtoRAD(CfWaistPt, dpP1, 8)
            LegLength = LINELENGTH(FSideHip, DartPt1)
            LinePt(DartPt1, FSideHip, LegLength, -dAngle, FSideHip)
            ' FSideHip is pulled back along the waist-to-hip direction so that it sits exactly
            ' HipDepth from the new side waist.
            Locate(FSideWaist, FSideHip, udtSetting.HipDepth, FSideHip)
            ' Calculate front hem point
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            ' The point straight below the hip at Y 0 is swung by the same angle to give a
            ' provisional hem. P0 is placed 0.25 from the hip toward it and becomes the middle
            ' point of the side seam arc.
            LegLength = LINELENGTH(DartPt1, dpP0)
            LinePt(DartPt1, dpP0, LegLength, -dAngle, FSideHem)
            Locate(FSideHip, FSideHem, 0.25, P0)
            '
            dAngle = DEG2RAD(35)
            LegLength = LINELENGTH(FSideHip, FSideHem)
            ' The hem is turned a further 35 degrees about the hip and then trimmed to HemDepth -
            ' HipDepth. This fixes the side length below the hip whatever the swing.
            LinePt(FSideHip, FSideHem, LegLength, -dAngle, FSideHem)
            Locate(FSideHip, FSideHem, HemDepth - udtSetting.HipDepth, FSideHem)
            '
            Locate(FSideHip, FSideWaist, FWaist / 2, P1)
            ' P1 is squared off the side seam at FSideHip by gdRAngle, FWaist/2 out. It is the far
            ' end of the closing hem arc.
            LinePt(FSideHip, P1, FWaist / 2, -gdRAngle, P1)
            ' LegLength has to be read here, before the next line moves CfWaistPt to the midpoint
            ' of the waist line; all drawing below uses the moved point.
            LegLength = LINELENGTH(CfWaistPt, P1)
            LocateMid(FSideWaist, CfWaistPt, CfWaistPt)
            '
            ' Draw Front parts
            '
            AddLineBP(CfWaistPt, FSideWaist)
            ' P2 lies LegLength + 0.25 along the line from the moved CfWaistPt through P1. It is
            ' the middle point of the FSideHem-to-P1 arc that closes the outline.
            Locate(CfWaistPt, P1, LegLength + 0.25, P2)
            AddLineBP(CfWaistPt, P1)
            AddLineBP(FSideWaist, FSideHip)
            AddArcBP(FSideHip, P0, FSideHem)
            FilledRectangleMarking(FSideHip)
            ' The grainline runs vertically 3 to the right of the hip point, from 2 to 6 below the
            ' waist Y.
            dpP0.X = FSideHip.X + 3
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X + 3
            dpP1.Y = CfWaistPt.Y - 6
            DrawGrainline(dpP0, dpP1)
            AddArcBP(FSideHem, P2, P1)
            ' Seam allowances are added under piece id 108 with the left front colour.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True) 'Add seam allowances
            'write style name
            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Swirl Skirt"
            DrawStyleText(dpP0, sewLeftFront)

        Catch ex As Exception
            ' A failure is reported through GeneralError with this method's name, and drawing
            ' stops at the failing step.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the asymmetrical front as two pieces that share the yoke point P0: a left front on
    ''' layer 1 and a mirrored right front on the front facing layer, which is moved off as its own
    ''' piece. Afterwards it draws the yoke facing, the back and the godet.
    ''' </summary>
    Friend Sub AsymmetricalSkirtFront()
        Dim BYokeDepth As Double = 0
        Dim BRightSideWaist, BRightSideHip, BRightSideHem As New Point2d
        Dim FYokeSeam As Double = 0
        Dim BYokeSeam As Double = 0

        Try

            'get layer
            GetLayer(iLayerNum, colLayerColor, 1)
            ' Calculate skirt pattern
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            giFBodySide = 0
            '
            BYokeDepth = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
            ' P0 is the off-center yoke point, FWaist/2 right of center front and BYokeDepth + 4
            ' below the waist. Both yoke seams and the center edge down to the hem start here.
            P0.X = CfWaistPt.X + FWaist / 2
            P0.Y = CfWaistPt.Y - BYokeDepth - 4
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' FSideWaist is moved along the side curve, which passes through a point 0.25 above
            ' the hip, using BYokeDepth. The yoke seam meets the side at this new point.
            LocatePtArc(FSideWaist, dpP1, FSideHip, BYokeDepth, FSideWaist)
            '
            ' find points to draw right side of pattern
            '
            BRightSideWaist.X = -FSideWaist.X
            BRightSideWaist.Y = FSideWaist.Y
            BRightSideHip.X = -FSideHip.X
            BRightSideHip.Y = FSideHip.Y
            BRightSideHem.X = -FSideHem.X
            BRightSideHem.Y = FSideHem.Y
            '
            ' Draw Front parts
            '
            CfHem.X = P0.X
            AddLineBP(P0, FSideWaist)
            ' The handle of the yoke seam line just drawn is fetched and flagged with
            ' SetDoNotCopyXData.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
            ' FYokeSeam is the left yoke seam length. It is passed to
            ' AsymmetricalYokeWaistlineFacing at the end.
            FYokeSeam = LINELENGTH(P0, FSideWaist)
            AddLineBP(P0, CfHem)
            ' The P0-to-hem length is stored in udtSetting.GodetHeight before TriangleGodet is
            ' called below.
            udtSetting.GodetHeight = LINELENGTH(P0, CfHem)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            ' Sweep 3 places the hem 1 beyond the hip. The right piece subtracts 1 because its X
            ' values are mirrored.
            If udtStyle.HemlineSweep = 3 Then '6 - 6.5 = -0.5; hem at low point; forces hem to FWidth  = 34
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The hem is put at Y 0 for every sweep.
            FSideHem.Y = 0
            AddLineBP(FSideHip, FSideHem)
            DrawHemline(FSideHem, CfHem)
            '*** write style name
            dpP0.X = -6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, sewLeftFront)
            '*** end
            '*** draw hemline allowance if asked for ***
            If udtSetting.SeamAll > 0 Then
                ' With no hemline treatment, the hem allowance is a line HemWidth above the hem,
                ' from X 0 to SeamAll past CfHem, plus a vertical closing segment at that outer X.
                If udtStyleText.HemlineTreatment = "None" Then
                    DrawStraightFrontHemline(FSideHem)
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.HemWidth
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CfHem.X + udtSetting.SeamAll
                    dpP0.Y = CfHem.Y
                    dpP1.X = CfHem.X + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                AddSeams(sewLeftFront, colLFront, True) 'Add seam allowances
            End If

            '
            ' make right side of skirt pattern
            '

            'get layer
            'temporarily we draw right side of skirt but it gets separated before going to plot book.
            'this is to deal with a soft glitch in that the weighted fabric graphic only recognizes the shape of an area and boundary when it starts with a line.
            'to resolve this go to modSetLayers.ChangeFabricLayer.
            'there also could be a glitch in that when the graphic starts with an arc one of its 3 points is coincident with the start point of a line and not at the arcs true start point.
            'and for these reasons we started right side of skirt with a line centered on the left end point of the left side 
            GetLayer(iLayerNum, colLayerColor, layerFrontFacings)
            ' giFBodySide is 0 while the left piece is drawn and 1 for the right piece.
            giFBodySide = 1
            '
            ' Draw Front parts
            '
            'I'm starting with a line that continues from the yoke seam, as it relates to f/r same size shapes..
            'and it's hem is exactly 2.375 to 75 higher than outer most hem point, which is needed for those shapes.
            'but that lower point is a tricky thing here, 1 higher and so the side seam length is 1 + the high point.

            AddLineBP(BRightSideWaist, P0)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0) ' do not copy to new Cameo File
            ' BYokeSeam measures the right yoke seam from P0 to the mirrored side waist. It
            ' differs from FYokeSeam because P0 is off center.
            BYokeSeam = LINELENGTH(P0, BRightSideWaist)
            AddLineBP(P0, CfHem)
            dpP1.X = BRightSideHip.X
            dpP1.Y = BRightSideHip.Y + 0.25
            '
            AddArcBP(BRightSideWaist, dpP1, BRightSideHip)
            FilledRectangleMarking(BRightSideHip)
            If udtStyle.HemlineSweep = 3 Then '6 - 6.5 = -0.5; hem at low point; forces hem to FWidth  = 34
                BRightSideHem.X = BRightSideHip.X - 1
            Else
                BRightSideHem.X = BRightSideHip.X
            End If
            BRightSideHem.Y = 0
            AddLineBP(BRightSideHip, BRightSideHem)
            DrawHemline(BRightSideHem, CfHem)
            '*** write style name
            dpP0.X = 6
            dpP0.Y = CfHem.Y + 4
            gsPieceName = "Right Front"
            DrawText(dpP0, sewRightFront)
            '*** end
            '*** draw hemline allowance if asked for ***
            If udtSetting.SeamAll > 0 Then
                If udtStyleText.HemlineTreatment = "None" Then
                    ' On the right piece the hem allowance band runs from SeamAll left of CfHem to
                    ' SeamAll past the mirrored side hem, with vertical closers at both ends.
                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y - udtSetting.HemWidth
                    dpP1.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CfHem.X - udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y
                    dpP1.X = CfHem.X - udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP0.Y = BRightSideHem.Y
                    dpP1.X = BRightSideHem.X + udtSetting.SeamAll
                    dpP1.Y = BRightSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                AddSeams(sewRightFront, colLSFront, True) 'Add seam allowances
            End If
            ' The right front is moved by the front offset so that it plots as a separate piece.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(sewRightFront, dpP0)

            ' These calls run only after both fronts are drawn, because the facing takes the yoke
            ' depth and both measured seam lengths, and GodetHeight has been set above.
            AsymmetricalYokeWaistlineFacing(BYokeDepth, FYokeSeam, BYokeSeam)
            StraightDartedYokeSkirtBack()
            TriangleGodet()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Draws the wrap front facing on layer 13, with the outline chosen by SkirtWrapShape and the
    ''' hem edge by HemlineSweep. FExtension is the X of the wrap's front edge. The method has no
    ''' Try block, so an exception propagates to the caller.
    ''' </summary>
    Friend Sub SkirtFrontFacing(ByVal CfWaistPt As Point2d, ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal FExtension As Double)

        'get layer
        GetLayer(iLayerNum, colLayerColor, 13)
        ' The hemline is recomputed first. Sweep 2 also recomputes the dimensions and the flared
        ' side seam so that FSideHip and FSideHem follow the flare. Sweep 3 moves the side hem 1
        ' left and to Y 0.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' Draw Front parts
        Select Case udtStyle.HemlineSweep
            Case 2
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
                CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)
            Case 3
                FSideHem.X -= 1
                FSideHem.Y = 0
        End Select
        Select Case udtStyle.SkirtWrapShape
            Case 4
                ' Shape 4 runs the inner facing edge down X -1 from the waist to FacingWidth above
                ' the hem, where it meets a band along the hem.
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        ' For a flared sweep, P0 is FacingWidth up the side seam from the hem. The
                        ' band top is an arc from the inner edge through (-4, band height) to P0,
                        ' and the hem is an arc bending through 3 left of CfHem.
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = -1
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -4
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        ' dpP1 still holds the bottom of the inner edge here. Taking dpP0 at its Y
                        ' and 0.5 left of the side hem forms the band top; the straight variant
                        ' puts that point directly above the side hem.
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                ' The waist runs from the inner edge out to FExtension. The front edge then curves
                ' from there, through a point 0.25 lower, to X 0 at hem level.
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)
            Case 6
                Dim HipEase As Double = 0
                GetHip(FHip, HipEase)
                ' Shape 6 sets the side hem to -FHip at Y 0 and replaces FExtension with twice
                ' FDartPosition. The outline is an arc from the extension at the waist to the side
                ' hem, a rise of FacingWidth, and an arc back to center front at the waist.
                FSideHem.X = -FHip
                FSideHem.Y = 0
                FExtension = udtSetting.FDartPosition * 2
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y - 0.25
                AddArcBP(dpP0, dpP1, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, FSideHem)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = CfWaistPt.Y
                AddArcBP(dpP0, dpP1, dpP2)
            Case 5
                Dim ArcLen As Double = 0
                ' Shape 5 and shape 3 put the inner edge at X 0, where shapes 4 and 2 use -1.
                dpP1.X = 0
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -3
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                ' The front edge is scalloped by splitting the center length into ten equal arcs,
                ' each bulging 0.5 past FExtension. A 25 waist-to-hem length gives 2.5 per
                ' scallop, with its middle point 1.25 down. The last scallop ends at CfHem.Y only
                ' when CfWaistPt and CfHem share an X.
                LegLength = LINELENGTH(CfWaistPt, CfHem)
                ArcLen = LegLength / 10
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                For i As Integer = 1 To 10
                    dpP1.X = FExtension + 0.5
                    dpP1.Y = dpP0.Y - ArcLen / 2
                    dpP2.X = FExtension
                    dpP2.Y = dpP0.Y - ArcLen
                    AddArcBP(dpP0, dpP1, dpP2)
                    dpP0.Y = dpP0.Y - ArcLen
                Next
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                ' A hem line from CfHem to the extension closes the scallops.
                AddLineBP(CfHem, dpP0)
            Case 2
                ' Shape 2 matches shape 4 except for the front edge, which is a straight line from
                ' the extension at the waist to X 0 at hem level.
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = -1
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = -1
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -4
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = -1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = CfHem.Y
                AddLineBP(dpP0, dpP1)
            Case 3
                ' In shape 3 the front edge drops straight at FExtension to 3 above the hem. It
                ' then rounds through a point 0.25 lower to half the extension at hem level, and a
                ' line joins that point to CfHem.
                dpP1.X = 0
                dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                AddLineBP(CfWaistPt, dpP1)
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
                        AddLineBP(P0, FSideHem)
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                        dpP1.X = -3
                        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, P0)
                        dpP0.X = CfHem.X - 3
                        dpP0.Y = CfHem.Y
                        AddArcBP(CfHem, dpP0, FSideHem)
                    Case 3
                        dpP0.X = FSideHem.X - 0.5
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                    Case Else
                        dpP0.X = FSideHem.X
                        dpP0.Y = dpP1.Y
                        AddLineBP(dpP0, FSideHem)
                        AddLineBP(dpP0, dpP1)
                        AddLineBP(CfHem, FSideHem)
                End Select
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y + 3
                AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y + 2.75
                dpP2.X = FExtension / 2
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(CfHem, dpP2)
        End Select
        'write facing name
        dpP0.X = 1
        ' The grainline runs at X 1 from 2 below the waist to 10 above the hem, and the label
        ' starts at the same top point.
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = 1
        dpP1.Y = CfHem.Y + 10
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Wrap Facing Front"
        DrawText(dpP0, sewWrapFacingFront)
        If udtSetting.SeamAll > 0 Then AddSeams(sewWrapFacingFront, colFacingFront, True) 'Add seam allowances
        ' Garment type 6 moves the facing 35 in X; every other type moves it 15.
        Select Case giGarmentType
            Case 6
                dpP0.X = 35
                dpP0.Y = 0
            Case Else
                dpP0.X = 15
                dpP0.Y = 0
        End Select
        SeparatePieces(sewWrapFacingFront, dpP0)
    End Sub

    Friend Sub DressStraightDartedSkirtFront()
        Try
            ' Draws the darted front on layer 1. Hem shape 8 takes fishtail hem points, and every
            ' other shape takes the standard hemline.
            GetLayer(iLayerNum, colLayerColor, 1)
            '
            ' Calculate skirt pattern
            '
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            '
            ' Draw Front parts
            '
            Select Case udtStyle.HemShape
                Case 8
                    GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select
            ' Center seams are drawn first, and waist darts are drawn only when NumFWaistDarts >
            ' 0.
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            If udtStyle.NumFWaistDarts > 0 Then DressFrontWaistDarts()

            AddLineBP(CfWaistPt, FSideWaist)
            ' The side curve from waist to hip passes through a point 0.25 above the hip, and the
            ' hip then gets a filled rectangle mark.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            If udtStyle.SsBoxPleat Then
                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If
            '
            ' Cut-on train - train is not stitched on
            '
            Select Case udtStyle.TrainStyle
                Case 1
                    CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Select Case udtStyle.HemShape
                        Case 6
                            CfHem.X = -3
                            AddLineBP(CfHem, FSideHem)
                        Case Else
                            SkirtFrontHemShapes(CfHem, FSideHem)
                    End Select
            End Select
            ' The crotch tuck is drawn only for seated figures. The kick pleat is drawn after the
            ' seam allowances.
            If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            If udtSetting.SeamAll > 0 Then AddSeams(sewLeftFront, colLFront, True) 'Add seam allowances
            If udtStyle.FKickPleat Then DrawFrontKickPleat(0)
            'write style name
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, sewLeftFront)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub DressStraightDartedSkirtBack()
        ' Draws the back on layer 2, using the same hem and train choices as the front but with
        ' back helpers. It has no Try block, so exceptions reach the caller.
        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
            FDart, BDart)
        Select Case udtStyle.HemShape
            Case 8
                GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select
        ' Center back seams are drawn first, and back darts only when NumBWaistDarts > 0.
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        If udtStyle.NumBWaistDarts > 0 Then DressBackWaistDarts()
        AddLineBP(CbWaistPt, BSideWaist)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If
        FilledRectangleMarking(BSideHip)
        '
        ' Cut-on train - train is not stitched on
        '
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Select Case udtStyle.HemShape
                    Case 6
                        AddLineBP(CbHem, BSideHem)
                    Case Else
                        SkirtBackHemShapes(CbHem, BSideHem)
                End Select
        End Select
        If udtSetting.SeamAll > 0 Then AddSeams(sewLeftBack, colLBack, True) 'Add seam allowances
        ' The kick pleat always needs HemlineTreatment 0 and BKickPleat. Garment types 3 and 16
        ' also need BClosure 1, and all other types need LClosure 4.
        Select Case giGarmentType
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then DrawBackKickPleat(0)
        End Select
        'write style name
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, sewLeftBack)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(sewLeftBack, dpP0)
    End Sub

End Module
