' Draws historical sleeve pattern pieces into the active CAD drawing, with one routine per sleeve
' style, each building lines, arcs, markings, labels and seam allowances on numbered layers from
' measurement and setting globals. The first six routines extend a sleeve from three points the
' caller passes in, and most of them finish by labelling and separating the piece. Most later
' routines draft a cap from cap-line lengths, solve the bicep half-widths with Pythagoras, and
' build the cap, elbow and wrist from those values. Routines write results back to shared globals
' such as gdFinWrist, gdBCapLength, gdFCapLength, gdCapDiff, gdBicepWidth and
' gdSleeveOverarmLength, and a few also overwrite udtSetting fields. All points and lengths live
' in module-level fields reused as scratch, so a routine must assign a field before reading it,
' and within a routine the layer and colour are set before drawing, with AddSeams, AlignPieces or
' SeparatePieces called only after the outline they act on exists.
Imports System.Math

Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting.Native

''' <summary>
''' Every routine in the module reads and writes the fields declared below; nothing resets them
''' between calls, so a routine sees whatever the previous routine stored unless it assigns the
''' field first.
''' </summary>
Module modHistoricSleevesDolman

#Region "Shared Variables"

    '/// BEGIN SHARED VARIABLES ///
    '=====================================================================================

    Dim TopGrainPt As Point2d
    ''' <summary>
    ''' End points handed to DrawGrainline in SixteenEarlySleeve3 and SixteenEarlySleeve7.
    ''' </summary>
    Dim BotGrainPt As Point2d
    Dim T0, T1, T2, T3, B0, B1, B2, B3 As Point2d
    Dim MidWrist As Point2d
    Dim FMidWrist As Point2d
    Dim MidElbow As Point2d
    Dim BMidWrist As Point2d

    Dim FCapInt As Point2d
    Dim BCapInt As Point2d
    Dim FCapUnderInt As Point2d
    Dim BCapUnderInt As Point2d
    Dim FElbowUnderInt As Point2d
    Dim BElbowUnderInt As Point2d
    Dim FWristUnderInt As Point2d
    Dim BWristUnderInt As Point2d

    Dim MidBBicep As Point2d
    Dim MidFBicep As Point2d
    Dim MidBElbow As Point2d
    Dim MidFElbow As Point2d
    Dim TopCap As Point2d

    ''' <summary>
    ''' Scratch points: dpP0, dpP1 and dpP2 are reassigned constantly as arc guide points, marking
    ''' positions and label anchors, so a value is only meaningful until the next assignment a few
    ''' lines later.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Position of the ease circle marking on the back or front cap.
    ''' </summary>
    Dim dpEasePt As Point2d

    Dim Pivot1 As Point2d
    Dim Pivot2 As Point2d
    Dim Pivot3 As Point2d
    Dim DartPoint As Point2d
    Dim DartBottom As Point2d
    ''' <summary>
    ''' Underarm, elbow and wrist points of the back (B) and front (F) seams; in the drafted sleeves
    ''' back points sit at negative X and front points at positive X, with X = 0 running through the
    ''' cap top.
    ''' </summary>
    Dim FUarmPt As Point2d
    Dim BUArmPt As Point2d
    Dim FElbowPt As Point2d
    Dim BElbowPt As Point2d
    Dim FWristPt As Point2d
    Dim BWristPt As Point2d

    Dim MidHem As Point2d
    Dim Cap0 As Point2d
    ''' <summary>
    ''' Lengths of the back and front cap segments (arc, straight, arc); their sums become
    ''' gdBCapLength and gdFCapLength.
    ''' </summary>
    Dim BCap1, BCap2, BCap3 As Double
    Dim FCap1, FCap2, FCap3 As Double

    ''' <summary>
    ''' Y of the underarm line; it equals SleeveLength, which puts the wrist at Y = 0 before any
    ''' seam is lengthened.
    ''' </summary>
    Dim UArmLength As Double
    ''' <summary>
    ''' Half the difference between the front and back cap excess; the cap-top notch is drawn at X =
    ''' -CapDiff.
    ''' </summary>
    Dim CapDiff As Double
    Dim dAngle As Double
    ''' <summary>
    ''' Y of the cap top: cap height plus sleeve length.
    ''' </summary>
    Dim SlvLength As Double
    Dim Distance As Double

    ''' <summary>
    ''' Back and front cap lines act as hypotenuses in the bicep calculation, so each must exceed
    ''' Cap for the square roots to be real.
    ''' </summary>
    Dim BCapline As Double
    Dim FCapline As Double
    Dim FBicep As Double
    Dim BBicep As Double
    ''' <summary>
    ''' Full drafted bicep width, BBicep + FBicep.
    ''' </summary>
    Dim Bicep As Double
    Dim Cap As Double
    Dim BElbow As Double
    Dim FElbow As Double
    Dim Elbow As Double
    Dim Wrist As Double
    Dim ShldElbow As Double
    ''' <summary>
    ''' X of the bicep midpoint relative to the cap-top line at X = 0; negative when the back half
    ''' is wider than the front.
    ''' </summary>
    Dim CenterBicep As Double

    ''' <summary>
    ''' Four points passed to FindInt, which writes Cap2 from them.
    ''' </summary>
    Dim PtA As Point2d
    Dim PtB As Point2d
    Dim PtD As Point2d
    Dim PtC As Point2d

    ''' <summary>
    ''' Cap construction points: Cap1 to Cap3 on the back side, Cap4 and Cap5 on the front; several
    ''' routines reassign Cap1 and Cap2 to other meanings partway through.
    ''' </summary>
    Dim Cap1 As Point2d
    Dim Cap2 As Point2d
    Dim Cap3 As Point2d
    Dim Cap4 As Point2d
    Dim Cap5 As Point2d
    Dim Cap6 As Point2d

    Dim Int1 As Point2d
    Dim Int2 As Point2d
    ''' <summary>
    ''' Fraction of the mean cap line that sets the cap height; filled by GetSleeveCapline or set
    ''' directly to 3/10, 4/10 or 5/10 less gdCapIncrement.
    ''' </summary>
    Dim CapHeight As Double
    ''' <summary>
    ''' General length holder reused for seam, arc and diagonal lengths; its value changes many
    ''' times within one routine.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' P0 to P7 are reusable construction points whose meaning changes from routine to routine and
    ''' often within one routine.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d

    '=====================================================================================
    '/// END SHARED VARIABLES ///


#End Region

#Region "Historical Sleeves"
    ''' <summary>
    ''' Draws a straight-underarm sleeve attached to the bodice: an overarm from FShldArmPt to
    ''' TopWristPt, a vertical wrist half the hem circumference long, a horizontal edge half the
    ''' sleeve length out from the wrist bottom, and a straight underarm back to FArmDepth. Example:
    ''' TopWristPt (40, 20), SleeveHemCir 12 and SleeveLength 20 give BotWristPt (40, 14) and P0
    ''' (50, 14), or (30, 14) on layer 104.
    ''' </summary>
    Friend Sub ElevenGownSleeve1(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                          ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                          ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        ' Layer and colour are set first because every AddLineBP and marking below lands on the
        ' current layer; AddSeams and SeparatePieces are later handed iLayerNum to act on those
        ' same entities.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' SleeveSeam 8 closes the armhole side with one line from FShldArmPt to FArmDepth; 9 draws
        ' a strip one unit wide to the right of that line plus DrawMarkings along it; any other
        ' value leaves that side undrawn.
        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                ' The strip is offset +1 in X on every layer, including layer 104, where the rest
                ' of the piece is mirrored.
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select

        ' The wrist edge is vertical and hangs SleeveHemCir / 2 below TopWristPt.
        BotWristPt.X = TopWristPt.X
        BotWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)

        AddLineBP(FShldArmPt, TopWristPt)
        AddLineBP(TopWristPt, BotWristPt)
        ' The drawn wrist is half the hem, so doubling it gives the full finished wrist: a 6-unit
        ' edge stores 12.
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist circum

        ' Layer 104 mirrors the piece in X: the bottom edge runs to the left of the wrist instead
        ' of the right, by half of SleeveLength.
        If iLayerNum = 104 Then
            P0.X = BotWristPt.X - (udtSetting.SleeveLength / 2)
        Else
            P0.X = BotWristPt.X + (udtSetting.SleeveLength / 2)
        End If
        P0.Y = BotWristPt.Y
        AddLineBP(BotWristPt, P0)
        ' The closing line from the hem corner back to the armhole depth forms the underarm seam.
        AddLineBP(P0, FArmDepth)

        ' The rectangle marking sits SeamAll along the underarm from FArmDepth toward BotWristPt;
        ' with SeamAll 0 it lands on FArmDepth itself.
        Locate(FArmDepth, BotWristPt, udtSetting.SeamAll, dpP0)
        RectangleMarking(dpP0)

        ' SleeveSeam 7 skips labelling, seams and separation entirely; every other value,
        ' including 0, runs them.
        Select Case udtStyle.SleeveSeam
            Case 7

            Case Else
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                ' The piece name goes into the global gsPieceName just before DrawText, as in
                ' every routine here; the label call passes layer 119 whatever iLayerNum is.
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                ' Seam allowance is added only for a positive SeamAll; zero or a negative value
                ' leaves the outline without allowance.
                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                ' The piece is separated with an offset of (-5, 0); DolmanSleeve5 uses -8 instead.
                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Gown sleeve whose underarm is two curves instead of a straight edge: one arc from P0, seven
    ''' units across and two down from FArmDepth, back into FArmDepth, and one arc from the wrist
    ''' bottom to P0. The offsets are fixed numbers, so the curve does not scale with the
    ''' measurements. Example: FArmDepth (10, 20) gives P0 (17, 18) on layer 104 and (3, 18) on any
    ''' other layer.
    ''' </summary>
    Friend Sub TwelveEarlyGownSleeve1(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                          ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                          ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select

        ' Same vertical wrist as ElevenGownSleeve1, half the hem circumference long; here the
        ' wrist line is drawn after the underarm arcs.
        BotWristPt.X = TopWristPt.X
        BotWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)

        AddLineBP(FShldArmPt, TopWristPt)

        ' P2 and dpP0 are arc guide points a quarter unit or one unit off the arc ends; their side
        ' flips with the layer, so the curves bow the same way on the mirrored piece.
        If iLayerNum = 104 Then
            P0.X = FArmDepth.X + 7
            P0.Y = FArmDepth.Y - 2
            P2.X = FArmDepth.X + 0.25
            P2.Y = FArmDepth.Y + 0.25
            AddArcBP(P0, P2, FArmDepth)
            dpP0.X = BotWristPt.X - 1
            dpP0.Y = BotWristPt.Y + 1
            AddArcBP(BotWristPt, dpP0, P0)
        Else
            P0.X = FArmDepth.X - 7
            P0.Y = FArmDepth.Y - 2
            P2.X = FArmDepth.X - 0.25
            P2.Y = FArmDepth.Y + 0.25
            AddArcBP(P0, P2, FArmDepth)
            dpP0.X = BotWristPt.X + 1
            dpP0.Y = BotWristPt.Y + 1
            AddArcBP(BotWristPt, dpP0, P0)
        End If
        ' Unlike ElevenGownSleeve1, this piece gets no rectangle marking.
        AddLineBP(TopWristPt, BotWristPt)
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist circum

        Select Case udtStyle.SleeveSeam
            Case 7

            Case Else
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select
    End Sub
    ''' <summary>
    ''' Sleeve with a straight underarm that becomes a curved point near the wrist: a line from
    ''' FArmDepth to P0 (5 across and 5 below TopWristPt), then two arcs through P1 (3 across and 7
    ''' below) to the wrist bottom. Here the wrist edge is the full SleeveHemCir, not half.
    ''' </summary>
    Friend Sub FourteenPellison1Sleeve1(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                         ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                         ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select

        BotWristPt.X = TopWristPt.X
        ' Dividing by 1 makes the wrist edge the whole hem circumference, so gdFinWrist below
        ' becomes twice SleeveHemCir: a hem of 10 stores 20.
        BotWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 1)

        AddLineBP(FShldArmPt, TopWristPt)


        ' P0 and P1 are measured from TopWristPt, not from FArmDepth, and fall to the left on
        ' layer 104 and to the right otherwise; the first arc runs from BotWristPt to P1 with its
        ' guide a quarter below P1.
        If iLayerNum = 104 Then
            P0.X = TopWristPt.X - 5
            P0.Y = TopWristPt.Y - 5
            AddLineBP(FArmDepth, P0)
            P1.X = TopWristPt.X - 3
            P1.Y = TopWristPt.Y - 7
            P2.X = P1.X
            P2.Y = P1.Y - 0.25
            AddArcBP(BotWristPt, P2, P1)
        Else
            P0.X = TopWristPt.X + 5
            P0.Y = TopWristPt.Y - 5
            AddLineBP(FArmDepth, P0)
            P1.X = TopWristPt.X + 3
            P1.Y = TopWristPt.Y - 7
            P2.X = P1.X
            P2.Y = P1.Y - 0.25
            AddArcBP(BotWristPt, P2, P1)
        End If
        ' After the branch P2 is rebuilt a quarter above P1, so the second arc, from P1 to P0,
        ' bows the other way from the first; P0 and P1 come from whichever branch ran.
        P2.X = P1.X
        P2.Y = P1.Y + 0.25
        AddArcBP(P1, P2, P0)

        AddLineBP(TopWristPt, BotWristPt)

        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist circum

        Select Case udtStyle.SleeveSeam
            Case 7

            Case Else
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Dolman sleeve whose lower edge has a short vertical leg and a rounded corner: the hem arcs
    ''' from the wrist bottom to P2, a straight leg rises to a point one unit short of the corner,
    ''' an arc turns into P3, and a straight runs back to FArmDepth. Only SleeveSeam 8 or 9 get a
    ''' label, seams and separation in this routine.
    ''' </summary>
    Friend Sub DolmanSleeve2(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                 ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                 ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select

        BotWristPt.X = TopWristPt.X
        ' The style name sets the wrist depth: exactly "12th Early Gown" uses half the hem
        ' circumference, and any other string uses the full value.
        Select Case udtStyleText.UStyle
            Case "12th Early Gown"
                BotWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)
            Case Else
                BotWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir
        End Select

        AddLineBP(FShldArmPt, TopWristPt)
        AddLineBP(TopWristPt, BotWristPt)
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist circum

        ' P0 is the outer hem corner at the wrist-bottom level, half the sleeve length out: to the
        ' left on layer 104, to the right otherwise.
        If iLayerNum = 104 Then
            P0.X = BotWristPt.X - (udtSetting.SleeveLength / 2)
        Else
            P0.X = BotWristPt.X + (udtSetting.SleeveLength / 2)
        End If
        P0.Y = BotWristPt.Y

        ' P1 stands directly above P0 at SleeveWristHem / 2 below TopWristPt, taken from
        ' udtDefault rather than udtSetting. Example: TopWristPt.Y 20 and SleeveHemCir 12 (not the
        ' gown style) give BotWristPt.Y 8; SleeveWristHem 6 gives P1.Y 17, LegLength 9, and P2
        ' three units from P0.
        P1.X = P0.X
        P1.Y = TopWristPt.Y - (udtDefault.SleeveWristHem / 2)
        LegLength = LINELENGTH(P0, P1)
        Locate(P0, P1, LegLength / 3, P2)
        dpP0.X = P2.X
        dpP0.Y = P2.Y - 0.25
        AddArcBP(BotWristPt, dpP0, P2)

        ' The rectangle marking is measured along FArmDepth to P1 while P1 still holds the corner
        ' point.
        Locate(FArmDepth, P1, udtSetting.SeamAll, dpP0)
        RectangleMarking(dpP0)
        ' P3 is one unit from the corner toward FArmDepth, so the straight underarm stops short
        ' and leaves room for the rounding arc.
        Locate(P1, FArmDepth, 1, P3)
        AddLineBP(FArmDepth, P3)

        ' P1 is overwritten in place, moved one unit toward P2; from here on it is the lower end
        ' of the corner arc, and the sharp corner itself is never drawn.
        Locate(P1, P2, 1, P1)
        dpP0.X = P1.X
        dpP0.Y = P1.Y + 0.25
        AddArcBP(P1, dpP0, P3)

        ' A straight leg joins the hem arc end P2 to the corner arc and closes the outline.
        AddLineBP(P2, P1)

        ' The filled circle sits at the wrist's X and the armhole depth's Y.
        dpP0.X = BotWristPt.X
        dpP0.Y = FArmDepth.Y
        FilledCircleMarking(dpP0)

        ' Here only SleeveSeam 8 or 9 finish the piece; 7 and every other value leave it
        ' unlabelled, without seams and unseparated.
        Select Case udtStyle.SleeveSeam
            Case 8, 9
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Dolman sleeve with a horizontal underarm: a straight line runs from FArmDepth half the
    ''' sleeve length across to P0, and a hem arc runs from the wrist bottom up to P0. The mirror
    ''' rule is the reverse of DolmanSleeve2: on layer 104, P0 moves to the right.
    ''' </summary>
    Friend Sub DolmanSleeve3(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                 ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                 ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select

        BotWristPt.X = TopWristPt.X
        Select Case udtStyleText.UStyle
            Case "12th Early Gown"
                BotWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)
            Case Else
                BotWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir
        End Select

        AddLineBP(FShldArmPt, TopWristPt)
        AddLineBP(TopWristPt, BotWristPt)
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist

        ' Example: FArmDepth (10, 8) and SleeveLength 20 give P0 (20, 8) on layer 104 and (0, 8)
        ' on other layers.
        If iLayerNum = 104 Then
            P0.X = FArmDepth.X + (udtSetting.SleeveLength / 2)
        Else
            P0.X = FArmDepth.X - (udtSetting.SleeveLength / 2)
        End If
        P0.Y = FArmDepth.Y

        AddLineBP(FArmDepth, P0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.25
        AddArcBP(BotWristPt, dpP0, P0)

        ' The rectangle marking is SeamAll along the underarm from FArmDepth toward P0.
        Locate(FArmDepth, P0, udtSetting.SeamAll, dpP0)
        RectangleMarking(dpP0)

        Select Case udtStyle.SleeveSeam
            Case 7

            Case Else
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select
    End Sub

    ''' <summary>
    ''' Dolman sleeve with a slanted wrist and a marked band on the overarm: the wrist bottom shifts
    ''' one unit outward, the wrist is drawn as an arc, and the hem arcs to P0 before a straight
    ''' underarm returns to FArmDepth. SleeveWristLen from udtDefault places an open box marking
    ''' along the overarm.
    ''' </summary>
    Friend Sub DolmanSleeve4(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                 ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                 ByVal LayerColor As Color)
        Dim BotWristPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.SleeveSeam
            Case 8
                AddLineBP(FShldArmPt, FArmDepth)
            Case 9
                dpP0.X = FShldArmPt.X + 1
                dpP0.Y = FShldArmPt.Y
                dpP1.X = FArmDepth.X + 1
                dpP1.Y = FArmDepth.Y
                AddLineBP(dpP0, dpP1)
                AddLineBP(FShldArmPt, dpP0)
                AddLineBP(FArmDepth, dpP1)
                DrawMarkings(FShldArmPt, FArmDepth)
        End Select
        ' The one-unit slant is outward, to the left on layer 104 and to the right otherwise; the
        ' wrist depth is the full SleeveHemCir.
        If iLayerNum = 104 Then
            BotWristPt.X = TopWristPt.X - 1
        Else
            BotWristPt.X = TopWristPt.X + 1
        End If
        BotWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir

        AddLineBP(FShldArmPt, TopWristPt)

        ' The box starts three units beyond SleeveWristLen from the shoulder point and is four
        ' units long. Example: SleeveWristLen 8 puts its ends 11 and 15 along the overarm.
        LegLength = udtDefault.SleeveWristLen + 3

        Locate(FShldArmPt, TopWristPt, LegLength, P0)
        Locate(FShldArmPt, TopWristPt, LegLength + 4, P1)
        ' The three DrawMarkings calls draw the two short sides and the far side of a box half a
        ' unit below the overarm; the overarm line itself forms the fourth side.
        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.5
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 0.5
        DrawMarkings(P0, dpP0)
        DrawMarkings(dpP0, dpP1)
        DrawMarkings(P1, dpP1)

        ' P0 is reused for the hem corner, half the sleeve length out from BotWristPt at the
        ' SleeveWristHem level, and dpP0 is a guide a quarter unit inward from it.
        If iLayerNum = 104 Then
            P0.X = BotWristPt.X - (udtSetting.SleeveLength / 2)
            P0.Y = TopWristPt.Y - (udtDefault.SleeveWristHem / 2)
            dpP0.X = P0.X + 0.25
            dpP0.Y = P0.Y
        Else
            P0.X = BotWristPt.X + (udtSetting.SleeveLength / 2)
            P0.Y = TopWristPt.Y - (udtDefault.SleeveWristHem / 2)
            dpP0.X = P0.X - 0.25
            dpP0.Y = P0.Y
        End If

        AddArcBP(BotWristPt, dpP0, P0)


        ' The wrist is an arc through a guide a quarter below TopWristPt, yet gdFinWrist still
        ' doubles the straight chord between the two wrist ends.
        dpP0.X = TopWristPt.X
        dpP0.Y = TopWristPt.Y - 0.25

        AddArcBP(TopWristPt, dpP0, BotWristPt)
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist circum
        AddLineBP(P0, FArmDepth)

        ' The rectangle marking sits SeamAll along the underarm from FArmDepth.
        Locate(FArmDepth, P0, udtSetting.SeamAll, dpP0)
        RectangleMarking(dpP0)

        Select Case udtStyle.SleeveSeam
            Case 7

            Case Else
                dpP0.X = FArmDepth.X - 5
                dpP0.Y = FArmDepth.Y + 3
                gsPieceName = "Sleeve"
                DrawText(dpP0, 119)

                If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(iLayerNum, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Dolman sleeve drawn as a closed box of armhole edge, overarm, wrist and straight underarm,
    ''' with the armhole depth scaled by SleeveGathers and four vertical markings from the elbow
    ''' toward the wrist. It always labels, seams and separates, without reading SleeveSeam.
    ''' </summary>
    Friend Sub DolmanSleeve5(ByVal FShldArmPt As Point2d, ByVal TopWristPt As Point2d, _
                 ByVal FArmDepth As Point2d, ByVal iLayerNum As Integer, _
                 ByVal LayerColor As Color)
        Dim BotWristPt As Point2d
        Dim dElbowSpace As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' LegLength is the full distance from FShldArmPt to FArmDepth and is then scaled by
        ' SleeveGathers; only FArmDepth.Y is replaced, so its X stays as passed in. Example:
        ' shoulder Y 20, an arm depth 8 away and gathers 1.5 give a 12-unit drop and FArmDepth.Y
        ' 8.
        LegLength = LINELENGTH(FShldArmPt, FArmDepth)
        dElbowSpace = LegLength * udtSetting.SleeveGathers

        FArmDepth.Y = FShldArmPt.Y - dElbowSpace
        ' BotWristPt sits at the new armhole depth, so the underarm is horizontal and the wrist is
        ' as tall as the gathered depth.
        BotWristPt.X = TopWristPt.X
        BotWristPt.Y = FArmDepth.Y


        AddLineBP(FShldArmPt, FArmDepth)
        AddLineBP(FShldArmPt, TopWristPt)
        AddLineBP(TopWristPt, BotWristPt)
        gdFinWrist = LINELENGTH(TopWristPt, BotWristPt) * 2 'Finished Wrist
        AddLineBP(BotWristPt, FArmDepth)
        RectangleMarking(FArmDepth)

        ' P0 is SleeveElbowDepth along the underarm from FArmDepth, and P1 to P3 split the rest of
        ' the way to the wrist into quarters; each gets a vertical marking up to TopWristPt.Y.
        Locate(FArmDepth, BotWristPt, udtSetting.SleeveElbowDepth, P0)
        LegLength = LINELENGTH(P0, BotWristPt)
        Locate(P0, BotWristPt, LegLength * 0.25, P1)
        Locate(P0, BotWristPt, LegLength * 0.5, P2)
        Locate(P0, BotWristPt, LegLength * 0.75, P3)
        dpP0.X = P0.X
        dpP0.Y = TopWristPt.Y
        DrawMarkings(P0, dpP0)
        dpP0.X = P1.X
        dpP0.Y = TopWristPt.Y
        DrawMarkings(P1, dpP0)
        dpP0.X = P2.X
        dpP0.Y = TopWristPt.Y
        DrawMarkings(P2, dpP0)
        dpP0.X = P3.X
        dpP0.Y = TopWristPt.Y
        DrawMarkings(P3, dpP0)

        dpP0.X = FArmDepth.X - 5
        dpP0.Y = FArmDepth.Y + 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)


        ' The offset is -8 here, not the -5 used by the other attached sleeves.
        dpP0.X = -8
        dpP0.Y = 0
        SeparatePieces(iLayerNum, dpP0)

    End Sub

    ''' <summary>
    ''' Four-panel upper sleeve over a one-piece lower sleeve with a slit. The cap is drafted from
    ''' the cap lines, the elbow line is an arc split into quarters, and each quarter point ends a
    ''' seam up to the cap top or a cap midpoint. The panels go on layers 122, 119, 120 and 123 and
    ''' the lower sleeve on 121, and a cut-out facing is generated last from gdFacingLength and
    ''' gdFacingWidth.
    ''' </summary>
    Friend Sub SixteenEarlySleeve2()
        Try
            Dim TopArmHt As Double

            TopArmHt = gdFArmTop + gdBArmTop
            ' GetSleeveCapline fills the three fields passed to it, and everything below depends
            ' on them.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap height is the mean cap line times CapHeight plus SleeveCapEase; several other
            ' routines add SleeveCapHeight instead. Example: BCapline 9, FCapline 8, CapHeight 0.3
            ' and ease 0.5 give Cap = 8.5 × 0.3 + 0.5 = 3.05.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapEase
            ' Each cap line is the hypotenuse over the cap height, so each half bicep is the
            ' remaining leg: sqrt(81 − 9.30) ≈ 8.47 at the back and sqrt(64 − 9.30) ≈ 7.40 at the
            ' front, for a Bicep of ≈ 15.87. If Cap exceeds a cap line, Math.Sqrt returns NaN and
            ' every point derived from it becomes NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep


            ' Elbow is the measured bicep less 1/8 when the draft is wider than the measurement,
            ' and otherwise the drafted bicep less 1/4; here it is split evenly between front and
            ' back.
            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = Elbow / 2
            BElbow = Elbow / 2


            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' With the example values, CenterBicep = −(8.47 − 7.93) ≈ −0.54, so the bicep centre
            ' lies a little toward the back of the X = 0 cap line.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2 + 1

            ' In this coordinate system, X = 0 is the vertical through the cap top, the back is to
            ' the left and the front to the right, the underarm line is at Y = UArmLength, and the
            ' cap top is at SlvLength.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            CenterBicep = -(BBicep - Bicep / 2)
            Wrist = udtSetting.SleeveHemCir / 2

            ' The wrist points start centred on CenterBicep at Y 0, half the hem either side; the
            ' Locate calls then reposition each along its underarm-to-wrist direction so each seam
            ' is SleeveLength long.
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)

            ' The elbow points are replaced by points SleeveElbowDepth down each seam, and the
            ' front Y values are set equal to the back ones so the elbow and wrist lines are
            ' level.
            Locate(BUArmPt, BWristPt, udtSetting.SleeveElbowDepth, BElbowPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveElbowDepth, FElbowPt)
            FElbowPt.Y = BElbowPt.Y
            FWristPt.Y = BWristPt.Y
            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5
            ' The elbow line is an arc rising half a unit at CenterBicep; P1, P2 and P3 divide its
            ' length into quarters and become the bottom corners of the four panels.
            LegLength = LENGTHOFARC(BElbowPt, dpP0, FElbowPt)
            LocatePtArc(BElbowPt, dpP0, FElbowPt, LegLength * 0.25, P1)
            LocatePtArc(BElbowPt, dpP0, FElbowPt, LegLength * 0.5, P2)
            LocatePtArc(BElbowPt, dpP0, FElbowPt, LegLength * 0.75, P3)


            ' P0 is the cap top, and the panel seams run up to it or to the cap midpoints.
            P0.X = 0
            P0.Y = SlvLength
            gActiveCAD.SetLayer(-1, 122)
            gActiveCAD.SetColor(-1, colLtSleeve)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            ' Cap1 is the midpoint of the back cap arc from BUArmPt to the top; the back panel is
            ' that half arc, the back seam, and the line from Cap1 to P1.
            LocateMidArc(BUArmPt, dpP1, P0, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            AddLineBP(BUArmPt, BElbowPt)
            AddLineBP(Cap1, P1)
            AddLineBP(BElbowPt, P1)

            ' Circle markings sit half a unit left of the Cap1–P1 seam at 10 %, 35 % and 65 % from
            ' Cap1 and at 5 % from P1; the same positions repeat half a unit to the right on the
            ' next panel, so the two sides of the seam can be matched.
            LegLength = LINELENGTH(Cap1, P1)
            Locate(Cap1, P1, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P1, LegLength * 0.35, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P1, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P1, Cap1, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)

            dpP0.X = BElbowPt.X + 0.5
            dpP0.Y = BElbowPt.Y + 2

            gsPieceName = "Back Sleeve"
            AddTextBP(dpP0, gsPieceName)

            ' The mid-back panel runs from Cap1 to the cap top, down to P2, and back along
            ' Cap1–P1, so it shares the Cap1–P1 seam with the back panel.
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            AddLineBP(Cap1, P0)
            AddLineBP(P0, P2)
            AddLineBP(Cap1, P1)
            AddLineBP(P1, P2)

            ' The same matching scheme marks the centre seam P0–P2 at 10, 30, 55 and 75 % from the
            ' top and at 5 % from P2.
            LegLength = LINELENGTH(P0, P2)
            Locate(P0, P2, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.3, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.55, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.75, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P2, P0, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)

            LegLength = LINELENGTH(Cap1, P1)
            Locate(Cap1, P1, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P1, LegLength * 0.35, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P1, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P1, Cap1, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)

            dpP0.X = P1.X + 0.5
            dpP0.Y = P1.Y + 2

            gsPieceName = "Mid Back Sleeve"
            AddTextBP(dpP0, gsPieceName)


            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)


            ' Cap1 is reassigned to the midpoint of the front cap arc; dpP1 keeps the front guide
            ' point for the arc drawn later on layer 123.
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            LocateMidArc(FUarmPt, dpP1, P0, Cap1)
            AddLineBP(Cap1, P0)
            AddLineBP(P0, P2)
            AddLineBP(Cap1, P3)
            AddLineBP(P2, P3)



            LegLength = LINELENGTH(P0, P2)
            Locate(P0, P2, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.3, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.55, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, P2, LegLength * 0.75, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P2, P0, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)

            LegLength = LINELENGTH(Cap1, P3)
            Locate(Cap1, P3, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P3, LegLength * 0.35, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P3, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P3, Cap1, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)

            dpP0.X = P2.X + 0.5
            dpP0.Y = P2.Y + 2

            gsPieceName = "Mid Front Sleeve"
            AddTextBP(dpP0, gsPieceName)

            ' The front panel is the front cap half arc, the front seam to the elbow, and the
            ' Cap1–P3 seam it shares with the mid-front panel.
            gActiveCAD.SetLayer(-1, 123)
            gActiveCAD.SetColor(-1, colRtSleeve)


            AddArcBP(FUarmPt, dpP1, Cap1)
            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(Cap1, P3)
            AddLineBP(FElbowPt, P3)

            dpP0.X = P3.X + 0.5
            dpP0.Y = P3.Y + 2

            gsPieceName = "Front Sleeve"
            AddTextBP(dpP0, gsPieceName)

            LegLength = LINELENGTH(Cap1, P3)
            Locate(Cap1, P3, LegLength * 0.1, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P3, LegLength * 0.35, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(Cap1, P3, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P3, Cap1, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)


            dpP0.X = 0
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = Cap5.Y - 2

            ' The lower sleeve on layer 121 is one piece from the elbow to the wrist, with arcs
            ' along its top and bottom.
            gActiveCAD.SetLayer(-1, 121)
            gActiveCAD.SetColor(-1, colLSleeve)

            AddLineBP(BWristPt, BElbowPt)
            AddLineBP(FWristPt, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5
            AddArcBP(BElbowPt, dpP0, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BWristPt.Y + 0.25
            AddArcBP(BWristPt, dpP0, FWristPt)
            ' Here the wrist is drawn whole, so gdFinWrist is the arc length itself and is not
            ' doubled.
            gdFinWrist = LENGTHOFARC(BWristPt, dpP0, FWristPt) 'Finished Wrist

            dpP0.X = BElbowPt.X + 0.5
            dpP0.Y = BElbowPt.Y - 0.5
            CircleMarking(dpP0)
            dpP0.X = FElbowPt.X - 0.5
            dpP0.Y = FElbowPt.Y - 0.5
            CircleMarking(dpP0)

            ' A slit is marked at half the front wrist X, from one unit below the elbow to one
            ' unit above the wrist, as two arcs bowing 1.5 to either side.
            dpP0.X = FWristPt.X / 2
            dpP0.Y = BElbowPt.Y - 1
            dpP2.X = dpP0.X
            dpP2.Y = BWristPt.Y + 1

            LocateMid(dpP0, dpP2, P0)

            dpP1.X = P0.X + 1.5
            dpP1.Y = P0.Y

            DrawArcMarkings(dpP0, dpP1, dpP2)

            dpP1.X = dpP0.X - 1.5
            DrawArcMarkings(dpP0, dpP1, dpP2)

            ' Both facing globals are set here, before GeneralFacing is called at the end of the
            ' routine.
            gdFacingLength = LINELENGTH(dpP0, dpP2) + 1
            gdFacingWidth = 4

            dpP0.X = BWristPt.X + 1
            dpP0.Y = BElbowPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = BWristPt.X
            dpP0.Y = BElbowPt.Y - 1

            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 121)

            ' Each layer gets its own seam call; none runs when SeamAll is not positive.
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(123, colRtSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(122, colLtSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(121, colLSleeve, True)


            ' The overarm length is the cap-top height less the final wrist Y.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

            gsPieceName = "Cut Out Facing"
            GeneralFacing(True, False)

        Catch ex As Exception
            ' Any exception stops the routine partway and is reported under this method's name
            ' through GeneralError; entities already drawn stay in the drawing.
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' One-piece sleeve drafted as a back half on layer 119 and a front half on layer 120, split
    ''' along a centre line from the wrist midpoint to the cap top. The halves are aligned, merged
    ''' onto layer 120 and seamed as one piece. The routine also sets gbShirtSleeve and overwrites
    ''' udtSetting.SleeveHemCir with the drawn hem length.
    ''' </summary>
    Friend Sub SixteenEarlySleeve3()
        Try


            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            ' A cap of 4 or less sets gbShirtSleeve to True, and anything higher sets it to False.
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False


            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep


            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If

            ' The elbow halves come from SleeveElbowCir; Elbow itself is still used below to place
            ' PtB.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ' ShldElbow is the elbow Y: the underarm height less SleeveElbowDepth.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' The wrist half-width is capped by the bicep: a hem of 10 on a bicep of 15.87 gives
            ' 5, while a hem of 20 gives 15.87 / 2 ≈ 7.93.
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If

            ' Cap1 is BBicep/8 along the guide from a point one-eighth of the back bicep inside
            ' the underarm toward (−Bicep/8, SlvLength) near the cap top.
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            ' FindInt takes the bicep-to-elbow line PtA–PtB and the cap guide PtC–PtD to place
            ' Cap2, which is then moved a quarter unit along its line to PtA using a negative
            ' distance.
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)
            ' Cap3 is Bicep/8 along the same guide from its top end, so the back cap straights
            ' follow that guide.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' The front guide runs from three-quarters of FBicep at underarm level to (Bicep/8,
            ' SlvLength); Cap4 is FBicep/4 from its lower end and Cap5 is Bicep/8 from its upper
            ' end.
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)


            ' Back points are at negative X and front points at positive X; in this routine the
            ' wrist points are symmetric about X = 0 at Y 0, not about CenterBicep.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            TopCap.X = 0
            TopCap.Y = SlvLength

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' The guide sits a quarter right of and slightly above BUArmPt for the underarm curve
            ' of the back cap.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y + 0.016


            AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ' The first straight ends at Cap2 shifted 0.23 in X, and BCap2 is its length.
            dpP0.X = Cap2.X + .23
            dpP0.Y = Cap2.Y

            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)

            ' The ease mark is 1.5 along the straight from Cap1; the filled circle sits where the
            ' back cap length reaches gdBArmBot, counted on past the arc. Example: gdBArmBot 3 and
            ' BCap1 2.2 put it 0.8 along from Cap1.
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)


            dpP0.X = Cap2.X + .23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)

            ' LegLength holds the second straight, from shifted Cap2 to Cap3, so BCap3 can include
            ' it together with the top arc.
            LegLength = LINELENGTH(dpP0, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)

            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength

            ' The back cap length is the underarm arc, both straights and the top arc.
            gdBCapLength = BCap1 + BCap2 + BCap3

            ' P0 is the wrist midpoint and the lower end of the centre line, and the back hem is
            ' an arc from P0 to BWristPt; Arc1 stores the straight chord of that half, while Arc2
            ' later stores the front arc length.
            LocateMid(BWristPt, FWristPt, P0)
            dpP0.X = P0.X - 0.25
            dpP0.Y = P0.Y + 0.05
            AddArcBP(P0, dpP0, BWristPt)
            Dim Arc1 As Double = LINELENGTH(BWristPt, P0)
            AddLineBP(P0, TopCap)
            ' The cuff marking is 3 units from P0 toward the hem arc guide and is drawn only when
            ' SleeveCuff is positive.
            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)


            '//Mark off total sleeve LengthOverarm
            LegLength = LINELENGTH(TopCap, P0)

            ' Five circle markings sit half a unit left of the centre line at 5 to 85 % of its
            ' length; the front half repeats them half a unit to the right.
            Locate(P0, TopCap, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.25, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.45, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.85, dpP0)
            dpP0.X = dpP0.X - 0.5
            CircleMarking(dpP0)


            ' The front half on layer 120 starts with the top arc to Cap5, then the Cap4–Cap5
            ' straight and the front underarm arc.
            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap5)

            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)

            FCap2 = LINELENGTH(Cap4, Cap5)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y + 0.016

            AddArcBP(Cap4, dpP1, FUarmPt)

            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            ' The front notch sits where the front cap length reaches gdFArmBot, counted on from
            ' Cap4 past the underarm arc.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)


            '//Locate and mark the flow of the grainline
            Locate(FUarmPt, FWristPt, 1, TopGrainPt)
            Locate(FWristPt, FUarmPt, 1, BotGrainPt)
            DrawGrainline(TopGrainPt, BotGrainPt)

            ' FWristPt is repositioned so the front seam from FUarmPt is as long as the back seam
            ' from BUArmPt to BWristPt.
            LegLength = LINELENGTH(BUArmPt, BWristPt)
            Locate(FUarmPt, FWristPt, LegLength, FWristPt)
            dpP0.X = P0.X + 0.25
            dpP0.Y = P0.Y + 0.05
            AddArcBP(P0, dpP0, FWristPt)
            Dim Arc2 As Double = LENGTHOFARC(P0, dpP0, FWristPt)

            ' The hem setting is replaced by the chord-plus-arc sum, so any later code or later
            ' call that reads SleeveHemCir gets this drawn value.
            udtSetting.SleeveHemCir = Arc2 + Arc1 'Set the hem to the line calculation calculation



            AddLineBP(P0, TopCap)


            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)


            '//Mark off total sleeve LengthOverarm
            LegLength = LINELENGTH(TopCap, P0)
            Locate(P0, TopCap, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.25, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.45, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.85, dpP0)
            dpP0.X = dpP0.X + 0.5
            CircleMarking(dpP0)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' AlignPieces receives the back seam ends and the front seam ends; ChangeLayers then
            ' moves layer 119 onto 120, so the second AlignPieces, the label and AddSeams all act
            ' on both halves together.
            AlignPieces(119, BUArmPt, BWristPt, FUarmPt, FWristPt)
            ChangeLayers(119, 120, colUSleeve)
            AlignPieces(120, FUarmPt, FWristPt, TopCap, P0)

            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            gdSleeveOverarmLength = SlvLength - BWristPt.Y

        Catch ex As Exception
            ' Errors are reported through GeneralError under this method's name; if the failure
            ' comes after the SleeveHemCir assignment, that change stays.
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two-piece sleeve: an upper piece from the underarm to the elbow with straight cap lines to
    ''' the top, and a lower piece from just below the elbow to the wrist. The seam between them
    ''' dips from a point a third of the way along the elbow arc.
    ''' </summary>
    Friend Sub SixteenEarlySleeve4()
        Dim Top As Double = 0

        Try

            Top = gdFArmTop + gdBArmTop

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapEase
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = Elbow / 2
            BElbow = Elbow / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2 + 1

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Cap1 to Cap5 are built as in SixteenEarlySleeve3; Cap5 is used later for the
            ' grainline and label heights, while Cap1 is reset to the cap top.
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)


            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)


            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            CenterBicep = -(BBicep - Bicep / 2)
            ' The wrist is centred on CenterBicep, half the hem either side, and the seams are
            ' then set to SleeveLength.
            Wrist = udtSetting.SleeveHemCir / 2

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FWristPt.Y = BWristPt.Y

            ' Cap1 becomes the cap top, so the upper cap is two straight lines from the underarm
            ' points.
            Cap1.X = 0
            Cap1.Y = SlvLength
            AddLineBP(BUArmPt, Cap1)
            AddLineBP(FUarmPt, Cap1)

            ' The elbow points sit SleeveElbowDepth down each seam, with the front levelled to the
            ' back.
            Locate(BUArmPt, BWristPt, udtSetting.SleeveElbowDepth, BElbowPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveElbowDepth, FElbowPt)
            FElbowPt.Y = BElbowPt.Y
            AddLineBP(BUArmPt, BElbowPt)
            AddLineBP(FUarmPt, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5
            AddArcBP(BElbowPt, dpP0, FElbowPt)

            dpP0.X = Cap1.X
            dpP0.Y = Cap1.Y - 0.5
            CircleMarking(dpP0)

            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5
            LegLength = LENGTHOFARC(BElbowPt, dpP0, FElbowPt)
            ' P0 is a third of the elbow arc length from the front end; it is the high point of
            ' the seam between the two pieces and gets a circle marking a quarter above it.
            LocatePtArc(FElbowPt, dpP0, BElbowPt, LegLength / 3, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y + 1 / 4
            CircleMarking(dpP0)

            dpP0.X = 0
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = Cap5.Y - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = Cap5.Y - 5
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 119)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' For the lower piece, each elbow point moves one unit toward its wrist; the top edge
            ' then arcs from P0 to the back elbow point and runs straight from the front elbow
            ' point to P0.
            Locate(BElbowPt, BWristPt, 1, BElbowPt)
            dpP0.X = BElbowPt.X + 1 / 4
            dpP0.Y = BElbowPt.Y
            AddArcBP(P0, dpP0, BElbowPt)

            Locate(FElbowPt, FWristPt, 1, FElbowPt)

            AddLineBP(FElbowPt, P0)

            dpP0.X = P0.X
            dpP0.Y = P0.Y - 0.5
            CircleMarking(dpP0)

            AddLineBP(BWristPt, BElbowPt)
            AddLineBP(FWristPt, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BWristPt.Y + 1 / 4
            AddArcBP(BWristPt, dpP0, FWristPt)
            ' The full wrist is drawn, so gdFinWrist is the arc length and is not doubled.
            gdFinWrist = LENGTHOFARC(BWristPt, dpP0, FWristPt) 'Finished Wrist

            dpP0.X = BWristPt.X + 3
            dpP0.Y = BElbowPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = BWristPt.X + 4
            dpP0.Y = BElbowPt.Y - 1

            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            gdSleeveOverarmLength = SlvLength - BWristPt.Y


        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two-piece sleeve whose cap lines come straight from the armhole lengths plus ease instead of
    ''' GetSleeveCapline. The lower piece is drawn first as a plain quadrilateral between the elbow
    ''' and wrist points; the upper piece's seams are then flared outward and lengthened past the
    ''' elbow, ending in an arc.
    ''' </summary>
    Friend Sub SixteenEarlySleeve5()

        Try

            ' Example: gdFArmLength 9, gdBArmLength 9.5 and ease 0.5 give cap lines of 9.5 and 10;
            ' with gdCapIncrement 0, CapHeight is 0.3, and SleeveCapHeight 0.25 gives Cap = 9.75 ×
            ' 0.3 + 0.25 = 3.175.
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            CapHeight = 3 / 10 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)


            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)


            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            Wrist = udtSetting.SleeveHemCir / 2

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FWristPt.Y = BWristPt.Y

            ' The lower piece uses the elbow points at ShldElbow before they are moved below, so
            ' it has to be drawn at this point.
            gActiveCAD.SetLayer(-1, 121)
            gActiveCAD.SetColor(-1, colLSleeve)

            AddLineBP(BElbowPt, FElbowPt)
            AddLineBP(BElbowPt, BWristPt)
            AddLineBP(FElbowPt, FWristPt)
            AddLineBP(BWristPt, FWristPt)

            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = BElbowPt.Y - 1

            DrawGrainline(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            ' The ease mark and the filled back notch are placed along Cap1–Cap3, the notch where
            ' the cap length reaches gdBArmBot.
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength


            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            gdBCapLength = BCap1 + BCap2 + BCap3


            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)

            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            EaseCircleMarking(Cap4)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' Each elbow point is pushed five units outward and then placed LegLength + 2 from its
            ' underarm point in that new direction, so the upper seams flare and run two units
            ' past the elbow depth; LegLength is taken once from the back seam and reused for the
            ' front.
            LegLength = LINELENGTH(BUArmPt, BElbowPt)
            BElbowPt.X = BElbowPt.X - 5
            Locate(BUArmPt, BElbowPt, LegLength + 2, BElbowPt)
            AddLineBP(BUArmPt, BElbowPt)

            FElbowPt.X = FElbowPt.X + 5
            Locate(FUarmPt, FElbowPt, LegLength + 2, FElbowPt)
            AddLineBP(FUarmPt, FElbowPt)

            ' The upper piece's lower edge arcs through a point one unit below the new elbow
            ' height at X = 0, and a marking line runs from the cap top down to that point.
            dpP0.X = 0
            dpP0.Y = BElbowPt.Y - 1
            AddArcBP(BElbowPt, dpP0, FElbowPt)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = BElbowPt.Y - 1

            DrawMarkings(dpP0, dpP1)

            '//Chart differences between cap and arm for Upper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = -1
            dpP0.Y = BElbowPt.Y - 1
            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 121)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(121, colLSleeve, True)

        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sleeve whose cap is cut into two halves by straight lines from the cap top to points 4 units
    ''' either side of centre, over a lower sleeve split into left and right pieces along a seam
    ''' from the elbow to the wrist midpoint. CapHeight here is 0.5 less gdCapIncrement.
    ''' </summary>
    Friend Sub SixteenEarlySleeve6()

        Try

            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            CapHeight = 5 / 10 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)


            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            Wrist = udtSetting.SleeveHemCir / 2

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FElbowPt.Y = FElbowPt.Y
            FWristPt.Y = BWristPt.Y

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            ' Circle markings sit half a unit inside Cap1 and half a unit below Cap3 on the back
            ' cap.
            dpP0.X = Cap1.X + 1 / 2
            dpP0.Y = Cap1.Y

            CircleMarking(dpP0)

            dpP0.X = Cap3.X
            dpP0.Y = Cap3.Y - 1 / 2

            CircleMarking(dpP0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength


            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            gdBCapLength = BCap1 + BCap2 + BCap3


            ' In the back half, a straight runs from the cap top to P0 (4 right of centre, 2 below
            ' the elbow), and the lower edge is two arcs meeting at P1, the midpoint of P0 and
            ' BElbowPt.
            dpP0.X = 0
            dpP0.Y = SlvLength
            P0.X = 4
            P0.Y = BElbowPt.Y - 2
            AddLineBP(dpP0, P0)
            LocateMid(P0, BElbowPt, P1)
            dpP1.X = P0.X - 0.25
            dpP1.Y = BElbowPt.Y - 2
            AddArcBP(P1, dpP1, P0)
            dpP1.X = BElbowPt.X + 0.25
            dpP1.Y = BElbowPt.Y
            AddArcBP(BElbowPt, dpP1, P1)

            dpP0.X = P1.X
            dpP0.Y = P1.Y + 0.25
            CircleMarking(dpP0)

            ' Markings near the cap top and near P0 sit at fixed offsets that do not scale with
            ' the measurements.
            dpP0.X = -1 / 2
            dpP0.Y = SlvLength - 1 / 2
            CircleMarking(dpP0)
            dpP0.X = 3 + 1 / 2
            dpP0.Y = BElbowPt.Y - 1 - 1 / 4
            CircleMarking(dpP0)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap5)

            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP0.X = Cap4.X
            dpP0.Y = Cap4.Y - 1 / 2
            CircleMarking(dpP0)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)

            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            dpP0.X = Cap5.X - 1 / 2
            dpP0.Y = Cap5.Y
            CircleMarking(dpP0)

            ' FElbowPt is placed so the front seam matches the back seam length, and the grainline
            ' runs along that seam one unit in from each end.
            LegLength = LINELENGTH(BUArmPt, BElbowPt)
            Locate(FUarmPt, FElbowPt, LegLength, FElbowPt)
            Locate(FUarmPt, FElbowPt, 1, dpP0)
            Locate(FElbowPt, FUarmPt, 1, dpP1)
            DrawGrainline(dpP0, dpP1)

            ' The front half mirrors the back with P0 at X −4; P1 becomes the midpoint of P0 and
            ' FElbowPt, and its X is used below for P2 before P1 is overwritten.
            dpP0.X = 0
            dpP0.Y = SlvLength
            P0.X = -4
            P0.Y = BElbowPt.Y - 2
            AddLineBP(dpP0, P0)
            LocateMid(P0, FElbowPt, P1)
            dpP1.X = P0.X + 0.25
            dpP1.Y = BElbowPt.Y - 2
            AddArcBP(P1, dpP1, P0)
            dpP1.X = FElbowPt.X - 0.25
            dpP1.Y = FElbowPt.Y
            AddArcBP(FElbowPt, dpP1, P1)

            dpP0.X = 1 / 2
            dpP0.Y = SlvLength - 1 / 2
            CircleMarking(dpP0)
            dpP0.X = -3 - 1 / 2
            dpP0.Y = BElbowPt.Y - 1 - 1 / 4
            CircleMarking(dpP0)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            ' The back half is aligned and moved onto layer 120, then the merged piece is aligned
            ' to the vertical from (0, SlvLength) to (0, 0) and flipped vertically.
            AlignPieces(119, BUArmPt, BElbowPt, FUarmPt, FElbowPt)
            ChangeLayers(119, 120, colUSleeve)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            AlignPieces(120, FUarmPt, FElbowPt, dpP0, dpP1)
            FlipSelectedVertical(120)

            gActiveCAD.SetLayer(-1, 122)
            gActiveCAD.SetColor(-1, colLtSleeve)

            ' For the lower split, P0 is a quarter of the way along the elbow line from the back,
            ' and then both elbow points move two units toward the wrist.
            LegLength = LINELENGTH(BElbowPt, FElbowPt)
            Locate(BElbowPt, FElbowPt, LegLength / 4, P0)
            Locate(BElbowPt, BWristPt, 2, BElbowPt)
            Locate(FElbowPt, FWristPt, 2, FElbowPt)

            dpP0.X = FElbowPt.X - 1 / 4
            dpP0.Y = FElbowPt.Y
            ' P2 is the midpoint of a slight arc from P0 to FElbowPt with its X forced to the X of
            ' P1 from the front upper half; P1 is then reset to the wrist midpoint, so the split
            ' seam runs from P2 to P1.
            LocateMidArc(P0, dpP0, FElbowPt, P2)
            P2.X = P1.X
            LocateMid(BWristPt, FWristPt, P1)
            ' The left lower piece on layer 122 runs from the elbow to P0 and P2, down the split
            ' to P1, along the wrist to BWristPt, and back up.
            AddLineBP(BElbowPt, P0)
            AddLineBP(P0, P2)
            AddLineBP(BElbowPt, BWristPt)
            AddLineBP(BWristPt, P1)
            AddLineBP(P1, P2)

            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1 / 2
            CircleMarking(dpP0)

            ' The Locate distances here are fixed lengths (1/10, or 1/5 from the other end) plus
            ' the midpoint, not fractions of the edge; each mark is offset a quarter unit inward
            ' from its edge.
            Locate(BElbowPt, BWristPt, 1 / 10, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)
            LocateMid(BElbowPt, BWristPt, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)
            Locate(BWristPt, BElbowPt, 1 / 5, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)

            Locate(P2, P1, 1 / 10, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)
            LocateMid(P1, P2, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)
            Locate(P1, P2, 1 / 5, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)

            ' The right lower piece on layer 123 shares the P1–P2 seam; its marks sit at 3/10, the
            ' midpoint and 1/5, mirroring the left piece's offsets.
            gActiveCAD.SetLayer(-1, 123)
            gActiveCAD.SetColor(-1, colRtSleeve)

            AddLineBP(FElbowPt, FWristPt)
            dpP0.X = FElbowPt.X - 1 / 4
            dpP0.Y = FElbowPt.Y
            AddArcBP(P2, dpP0, FElbowPt)
            AddLineBP(P1, FWristPt)
            AddLineBP(P1, P2)

            Locate(FElbowPt, FWristPt, 3 / 10, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)
            LocateMid(FElbowPt, FWristPt, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)
            Locate(FWristPt, FElbowPt, 1 / 5, dpP0)
            dpP0.X = dpP0.X - 1 / 4
            CircleMarking(dpP0)

            Locate(P2, P1, 3 / 10, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)
            LocateMid(P1, P2, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)
            Locate(P1, P2, 1 / 5, dpP0)
            dpP0.X = dpP0.X + 1 / 4
            CircleMarking(dpP0)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 120)

            dpP0.X = -3
            dpP0.Y = BElbowPt.Y - 1
            gsPieceName = "Lower Left Sleeve"
            DrawText(dpP0, 122)

            dpP0.X = 2
            dpP0.Y = BElbowPt.Y - 1
            gsPieceName = "Lower Right Sleeve"
            DrawText(dpP0, 123)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(123, colRtSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(122, colLtSleeve, True)

        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wide one-piece sleeve: the underarm points sit at 1.5 times each half bicep and move one
    ''' unit down the seams, each side of the cap is two arcs, and a centre line runs from the wrist
    ''' midpoint to the cap top. The halves are merged and flipped as in SixteenEarlySleeve6, and
    ''' udtSetting.SleeveHemCir is overwritten with the drawn hem.
    ''' </summary>
    Friend Sub SixteenEarlySleeve7()
        Dim Arc2 As Double = 0
        Dim Arc1 As Double = 0
        Try


            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            CapHeight = 5 / 10 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 1 / 4
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)


            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' Example: BBicep 8.47 and FBicep 7.40 put the underarm points at X −12.70 and 11.10.
            BUArmPt.X = -(BBicep * 1.5)
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep * 1.5
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            TopCap.X = 0
            TopCap.Y = SlvLength

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Cap1 is the midpoint of the straight from BUArmPt to the cap top and joins the two
            ' back cap arcs; it is taken before BUArmPt moves.
            LocateMid(BUArmPt, TopCap, Cap1)

            ' BUArmPt moves one unit along the seam toward the wrist before the arc is drawn, and
            ' the cap lengths are measured from the moved point.
            Locate(BUArmPt, BWristPt, 1, BUArmPt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y + 0.1
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            ' The ease mark is gdBArmBot along the underarm arc.
            LocatePtArc(BUArmPt, dpP1, Cap1, gdBArmBot, dpEasePt)
            EaseCircleMarking(dpEasePt)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap1)
            ' The back cap total has only two arcs here, so BCap2 is not part of it.
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap1)
            gdBCapLength = BCap1 + BCap3

            ' BWristPt shifts one unit along its seam line with a negative distance, and the back
            ' hem is then drawn as an arc from the wrist midpoint P0.
            Locate(BWristPt, BUArmPt, -1, BWristPt)
            LocateMid(BWristPt, FWristPt, P0)
            dpP0.X = P0.X - 0.25
            dpP0.Y = P0.Y + 0.05
            AddArcBP(P0, dpP0, BWristPt)
            ' Arc1 is the back hem arc length and Arc2 below is the front chord; their sum
            ' replaces SleeveHemCir.
            Arc1 = LENGTHOFARC(BWristPt, dpP0, P0)
            AddLineBP(P0, TopCap)
            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)

            LegLength = LINELENGTH(TopCap, P0)


            Locate(P0, TopCap, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X - 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.25, dpP0)
            dpP0.X = dpP0.X - 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.45, dpP0)
            dpP0.X = dpP0.X - 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X - 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.85, dpP0)
            dpP0.X = dpP0.X - 1 / 2
            CircleMarking(dpP0)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            LocateMid(TopCap, FUarmPt, Cap2)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap2)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap2)

            Locate(FUarmPt, FWristPt, 1, FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y + 0.1

            AddArcBP(FUarmPt, dpP1, Cap2)
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap2)
            gdFCapLength = FCap1 + FCap3
            LocatePtArc(FUarmPt, dpP1, Cap2, gdFArmBot, dpEasePt)
            EaseCircleMarking(dpEasePt)

            ' FWristPt is placed so the front seam is as long as the back seam.
            LegLength = LINELENGTH(BUArmPt, BWristPt)
            Locate(FUarmPt, FWristPt, LegLength, FWristPt)
            dpP0.X = P0.X + 0.25
            dpP0.Y = P0.Y + 0.05
            AddArcBP(P0, dpP0, FWristPt)
            Arc2 = LINELENGTH(P0, FWristPt)
            udtSetting.SleeveHemCir = Arc2 + Arc1 'Set the hem to the line calculation calculation
            AddLineBP(P0, TopCap)
            Locate(P0, dpP0, 3, P4)
            If udtStyle.SleeveCuff > 0 Then CircleMarking(P4)

            '//Mark off total sleeve LengthOverarm
            LegLength = LINELENGTH(TopCap, P0)
            Locate(P0, TopCap, LegLength * 0.05, dpP0)
            dpP0.X = dpP0.X + 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.25, dpP0)
            dpP0.X = dpP0.X + 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.45, dpP0)
            dpP0.X = dpP0.X + 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.65, dpP0)
            dpP0.X = dpP0.X + 1 / 2
            CircleMarking(dpP0)
            Locate(P0, TopCap, LegLength * 0.85, dpP0)
            dpP0.X = dpP0.X + 1 / 2
            CircleMarking(dpP0)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' The back half is aligned, moved to layer 120, the merged piece is aligned to the
            ' centre line and flipped, and the grainline is then drawn at X = 0 from Y 5 to two
            ' units below the cap top.
            AlignPieces(119, BUArmPt, BWristPt, FUarmPt, FWristPt)
            ChangeLayers(119, 120, colUSleeve)
            AlignPieces(120, FUarmPt, FWristPt, TopCap, P0)
            FlipSelectedVertical(120)

            TopGrainPt.X = 0
            TopGrainPt.Y = SlvLength - 2
            BotGrainPt.X = 0
            BotGrainPt.Y = 5
            DrawGrainline(TopGrainPt, BotGrainPt)

            dpP0.X = -3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            gdSleeveOverarmLength = SlvLength - BWristPt.Y
        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sleeve with a lappet tail: a cap and body whose front edge points come from back points
    ''' shifted by the bicep width and placed by LinePt with an angle from CalcAngle, ending in a
    ''' long strip from Y −2 to −25 with a rounded end. LappetsFacing then draws the matching facing
    ''' from the hem points.
    ''' </summary>
    Friend Sub LappetSleeve()
        ' This local MidWrist hides the module field of the same name, so the module's MidWrist is
        ' not changed here.
        Dim MidWrist As Point2d
        Dim BotArmHt As Point2d

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            ' A cap of 4 or less sets gbShirtSleeve to True, and anything higher sets it to False.
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)


            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' The wrist half-width is half the bicep span less one; with the running example,
            ' 15.87 / 2 − 1 ≈ 6.93.
            Wrist = Math.Abs(FUarmPt.X - BUArmPt.X) / 2 - 1

            Dim MidBicep As Double = Bicep

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            ' The finished wrist is the straight distance between the wrist points, taken before
            ' FWristPt is changed below.
            gdFinWrist = LINELENGTH(BWristPt, FWristPt) 'Finished Wrist circum

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            ' BCap1 is measured, but no underarm arc is drawn for the back; the back edge is drawn
            ' only from Cap3 down to MidWrist, the midpoint of Cap1 and Cap3.
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            BCap2 = LINELENGTH(Cap1, Cap3)
            LocateMid(Cap1, Cap3, MidWrist)
            AddLineBP(Cap3, MidWrist)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)

            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            'Offset the sleeve for the lappets to follow the line of the shoulder
            BotArmHt.X = MidWrist.X
            BotArmHt.Y = BWristPt.Y
            AddLineBP(MidWrist, BotArmHt)

            ' dAngle comes from CalcAngle of FUarmPt, FWristPt and a point one bicep width right
            ' of BWristPt; LinePt then places dpP1, dpP2 and dpP0 with −dAngle about FUarmPt, each
            ' at its own distance from FUarmPt.
            dpP1.X = BWristPt.X + MidBicep
            dpP1.Y = BWristPt.Y
            dAngle = CalcAngle(FUarmPt, FWristPt, dpP1)

            dpP1.X = FUarmPt.X + 1 / 4
            dpP1.Y = FUarmPt.Y
            LegLength = LINELENGTH(FUarmPt, dpP1)
            LinePt(FUarmPt, dpP1, LegLength, -dAngle, dpP1)

            dpP2.X = Cap1.X + MidBicep
            dpP2.Y = Cap1.Y
            LegLength = LINELENGTH(FUarmPt, dpP2)
            LinePt(FUarmPt, dpP2, LegLength, -dAngle, dpP2)
            AddArcBP(FUarmPt, dpP1, dpP2)

            dpP0.X = MidWrist.X + MidBicep
            dpP0.Y = MidWrist.Y
            LegLength = LINELENGTH(FUarmPt, dpP0)
            LinePt(FUarmPt, dpP0, LegLength, -dAngle, dpP0)
            AddLineBP(dpP0, dpP2)
            ' FWristPt takes dpP0's X and is then placed along dpP0–FWristPt at the
            ' MidWrist–BotArmHt length, so both edges of the opening match.
            FWristPt.X = dpP0.X
            LegLength = LINELENGTH(MidWrist, BotArmHt)
            Locate(dpP0, FWristPt, LegLength, FWristPt)
            AddLineBP(dpP0, FWristPt)

            ' The lappet uses fixed coordinates: its edges sit 6 and 3 units left of FWristPt.X
            ' and run from Y −2 to −25, closed by an arc dipping to −26, and none of these scale
            ' with a measurement.
            dpP0.X = FWristPt.X - 6
            dpP0.Y = -2
            dpP1.X = BotArmHt.X + 0.25
            dpP1.Y = BotArmHt.Y
            AddArcBP(dpP0, dpP1, BotArmHt)

            dpP0.X = FWristPt.X - 3
            dpP0.Y = -2
            dpP1.X = FWristPt.X - 0.25
            dpP1.Y = FWristPt.Y
            AddArcBP(dpP0, dpP1, FWristPt)

            dpP0.X = FWristPt.X - 6
            dpP0.Y = -2
            dpP1.X = dpP0.X
            dpP1.Y = -25
            AddLineBP(dpP0, dpP1)

            dpP0.X = FWristPt.X - 3
            dpP0.Y = -2
            dpP1.X = dpP0.X
            dpP1.Y = -25
            AddLineBP(dpP0, dpP1)

            dpP0.X = FWristPt.X - 3
            dpP0.Y = -25
            dpP1.X = FWristPt.X - 4.5
            dpP1.Y = -26
            dpP2.X = FWristPt.X - 6
            dpP2.Y = -25
            AddArcBP(dpP0, dpP1, dpP2)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            '//Rule - Only shirtsleeves have no cap area
            If udtStyle.ArmholeType = 3 Then
                ' ArmholeType 3 zeroes CapDiff and the SleeveCapEase setting after gdCapDiff and
                ' gdBCapDiff are already stored, so those globals keep their computed values while
                ' the notch moves to X = 0.
                CapDiff = 0
                udtSetting.SleeveCapEase = 0
            End If

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            ' The cap-top notch sits at X = −CapDiff; with CapDiff −0.05 it is 0.05 right of
            ' centre.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            ' The facing is built from BotArmHt and the final FWristPt, so it matches the lappet
            ' opening just drawn.
            LappetsFacing(BotArmHt, FWristPt)


        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the lappet facing on layer 124: a band three units tall above the opening from
    ''' MidBWrist across to FWristPt.X, arcs from both corners to Y −2, and the fixed lappet strip
    ''' from −2 to −25 with its rounded end. The strip coordinates repeat those in LappetSleeve, so
    ''' the two must be changed together.
    ''' </summary>
    Friend Sub LappetsFacing(ByVal MidBWrist As Point2d, ByVal FWristPt As Point2d)

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)

        dpP0.X = MidBWrist.X
        dpP0.Y = MidBWrist.Y + 3
        AddLineBP(MidBWrist, dpP0)

        dpP1.X = FWristPt.X
        dpP1.Y = MidBWrist.Y + 3
        AddLineBP(FWristPt, dpP1)
        AddLineBP(dpP0, dpP1)

        dpP0.X = FWristPt.X - 6
        dpP0.Y = -2
        dpP1.X = MidBWrist.X + 1 / 4
        dpP1.Y = MidBWrist.Y
        AddArcBP(dpP0, dpP1, MidBWrist)

        dpP0.X = FWristPt.X - 3
        dpP0.Y = -2
        dpP1.X = FWristPt.X - 1 / 4
        dpP1.Y = FWristPt.Y
        AddArcBP(dpP0, dpP1, FWristPt)

        dpP0.X = FWristPt.X - 6
        dpP0.Y = -2
        dpP1.X = dpP0.X
        dpP1.Y = -25
        AddLineBP(dpP0, dpP1)

        dpP0.X = FWristPt.X - 3
        dpP0.Y = -2
        dpP1.X = dpP0.X
        dpP1.Y = -25
        AddLineBP(dpP0, dpP1)

        dpP0.X = FWristPt.X - 3
        dpP0.Y = -25
        dpP1.X = FWristPt.X - 4.5
        dpP1.Y = -26
        dpP2.X = FWristPt.X - 6
        dpP2.Y = -25
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = FWristPt.X - 4.5
        dpP0.Y = MidBWrist.Y + 2
        dpP1.X = dpP0.X
        dpP1.Y = -5
        ' The grainline runs down the middle of the strip, 4.5 left of FWristPt.X, from two above
        ' the opening to Y −5.
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = MidBWrist.Y + 2
        gsPieceName = "Lappet Facing"
        DrawText(dpP0, 124)

        ' AddSeams is called with False for this piece, unlike the sleeve layers.
        If udtSetting.SeamAll > 0 Then AddSeams(124, colCuff, False)

    End Sub

    ''' <summary>
    ''' Long hanging sleeve: a standard cap, seams curving out from each underarm point to wrist
    ''' points SleeveLength along an arc, and a bag-shaped hem of two arcs meeting under
    ''' CenterBicep. Here SleeveHemCir is used as a vertical depth below the underarm line.
    ''' </summary>
    Friend Sub HouppelandeSleeve()

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            ' Same shirt-sleeve flag rule as LappetSleeve: a cap of 4 or less sets it.
            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 3 / 2, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength


            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)

            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            EaseCircleMarking(Cap4)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' The back wrist starts at (−SlvLength, SlvLength/3) and is replaced by the point
            ' SleeveLength along the arc from BUArmPt through a guide beside it; the guide is
            ' rebuilt next to the new point before the arc is drawn.
            BWristPt.X = -SlvLength
            BWristPt.Y = SlvLength / 3
            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveLength, BWristPt)

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            AddArcBP(BUArmPt, dpP0, BWristPt)

            FWristPt.X = SlvLength
            FWristPt.Y = SlvLength / 3
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y

            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveLength, FWristPt)

            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y

            AddArcBP(FUarmPt, dpP0, FWristPt)

            ' The hem bottom is at (CenterBicep, UArmLength − SleeveHemCir). Example: UArmLength
            ' 22 and SleeveHemCir 30 put it at Y −8; both hem arcs start there and end at the
            ' wrist points.
            dpP0.X = CenterBicep
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveHemCir
            dpP1.X = BWristPt.X
            dpP1.Y = BWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, BWristPt)

            dpP1.X = FWristPt.X
            dpP1.Y = FWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, FWristPt)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            ' The grainline runs from two below the cap top to two above the hem bottom.
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveHemCir + 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)


        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two-piece hanging sleeve: the same cap and seam curves as HouppelandeSleeve, cut at the
    ''' elbow into an upper piece on layer 119 and a lower piece with the bag hem on layer 120.
    ''' </summary>
    Friend Sub TwoPcHouppelandeSleeve()

        Try
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            If Cap <= 4 Then gbShirtSleeve = True Else gbShirtSleeve = False

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 3 / 2, dpEasePt)
            EaseCircleMarking(dpEasePt)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            gdBCapLength = BCap1 + BCap2 + BCap3

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)

            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            EaseCircleMarking(Cap4)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)

            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            gdFCapLength = FCap1 + FCap2 + FCap3

            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            ' The notch is drawn before the seam points are built because it depends only on
            ' CapDiff.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)

            BWristPt.X = -SlvLength
            BWristPt.Y = SlvLength / 3
            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveLength, BWristPt)
            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveElbowDepth, BElbowPt)

            FWristPt.X = SlvLength
            FWristPt.Y = SlvLength / 3
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveLength, FWristPt)
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveElbowDepth, FElbowPt)

            ' The elbow points were located SleeveElbowDepth along each seam arc; their X is now
            ' replaced by CenterBicep ± half SleeveElbowCir, and the arc's Y is kept. Example:
            ' CenterBicep −0.54 and SleeveElbowCir 12 give X −6.54 and 5.46.
            BElbowPt.X = CenterBicep - udtSetting.SleeveElbowCir / 2
            FElbowPt.X = CenterBicep + udtSetting.SleeveElbowCir / 2

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveElbowDepth - 1 / 4, P0)

            ' P0 and P1 become guides a quarter above the elbow points, and FElbowPt is levelled
            ' to the back elbow Y.
            P0.X = BElbowPt.X
            P0.Y = BElbowPt.Y + 1 / 4

            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveElbowDepth - 1 / 4, P1)

            FElbowPt.Y = BElbowPt.Y
            P1.X = FElbowPt.X
            P1.Y = P0.Y

            ' The upper seams are arcs from the underarm points to the elbow points, closed by the
            ' elbow line.
            AddArcBP(BUArmPt, P0, BElbowPt)
            AddArcBP(FUarmPt, P1, FElbowPt)
            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BElbowPt.Y + 2
            DrawGrainline(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' The lower piece has seam arcs from the elbow to the wrist, the bag hem from the
            ' centre bottom, and the elbow line again as its top edge.
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            AddArcBP(FElbowPt, dpP0, FWristPt)
            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            AddArcBP(BElbowPt, dpP0, BWristPt)
            dpP0.X = CenterBicep
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveHemCir
            dpP1.X = BWristPt.X
            dpP1.Y = BWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, BWristPt)
            dpP1.X = FWristPt.X
            dpP1.Y = FWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, FWristPt)

            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = BElbowPt.Y - 1
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveHemCir + 2
            DrawGrainline(dpP0, dpP1)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = BElbowPt.Y + 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = -1
            dpP0.Y = BElbowPt.Y - 3
            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)


        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Gathered hanging sleeve: the underarm and elbow widths are multiplied by SleeveGathers, each
    ''' side of the cap is two arcs through midpoints to the top, and the elbow and hem follow
    ''' TwoPcHouppelandeSleeve.
    ''' </summary>
    Friend Sub GatheredHouppelandeSleeve()

        Try
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            ' CapHeight is 0.4 less gdCapIncrement.
            CapHeight = 4 / 10 - gdCapIncrement
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' Example: gathers 1.5 and BBicep 8.47 put BUArmPt at X −12.70.
            BUArmPt.X = -(BBicep * udtSetting.SleeveGathers)
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep * udtSetting.SleeveGathers
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            TopCap.X = 0
            TopCap.Y = SlvLength

            LocateMid(BUArmPt, TopCap, Cap1)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LocatePtArc(BUArmPt, dpP1, Cap1, gdBArmBot, dpEasePt)
            EaseCircleMarking(dpEasePt)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap1)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap1)
            gdBCapLength = BCap1 + BCap3

            LocateMid(TopCap, FUarmPt, Cap2)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength

            AddArcBP(dpP0, dpP1, Cap2)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap2)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(FUarmPt, dpP1, Cap2)
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap2)
            gdFCapLength = FCap1 + FCap3
            LocatePtArc(FUarmPt, dpP1, Cap2, gdFArmBot, dpEasePt)
            EaseCircleMarking(dpEasePt)

            BWristPt.X = -SlvLength
            BWristPt.Y = SlvLength / 3
            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveLength, BWristPt)

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveElbowDepth, BElbowPt)

            FWristPt.X = SlvLength
            FWristPt.Y = SlvLength / 3
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y

            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveLength, FWristPt)

            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y

            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveElbowDepth, FElbowPt)

            ' These CenterBicep-based X values are replaced again below: the final elbow X is ±
            ' half the elbow circumference times SleeveGathers, symmetric about X = 0. Example:
            ' SleeveElbowCir 12 with gathers 1.5 gives ±9.
            BElbowPt.X = CenterBicep - udtSetting.SleeveElbowCir / 2
            FElbowPt.X = CenterBicep + udtSetting.SleeveElbowCir / 2

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            LocatePtArc(BUArmPt, dpP0, BWristPt, udtSetting.SleeveElbowDepth - 1 / 4, P0)
            BElbowPt.X = -(BElbow * udtSetting.SleeveGathers)
            P0.X = BElbowPt.X
            P0.Y = BElbowPt.Y + 1 / 4

            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y

            LocatePtArc(FUarmPt, dpP0, FWristPt, udtSetting.SleeveElbowDepth - 1 / 4, P1)

            FElbowPt.X = FElbow * udtSetting.SleeveGathers
            FElbowPt.Y = BElbowPt.Y

            P1.X = FElbowPt.X
            P1.Y = P0.Y

            AddArcBP(BUArmPt, P0, BElbowPt)
            AddArcBP(FUarmPt, P1, FElbowPt)
            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BElbowPt.Y + 2
            DrawGrainline(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            AddArcBP(FElbowPt, dpP0, FWristPt)

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y
            AddArcBP(BElbowPt, dpP0, BWristPt)

            dpP0.X = CenterBicep
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveHemCir
            dpP1.X = BWristPt.X
            dpP1.Y = BWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, BWristPt)

            dpP1.X = FWristPt.X
            dpP1.Y = FWristPt.Y - 1 / 4
            AddArcBP(dpP0, dpP1, FWristPt)

            AddLineBP(BElbowPt, FElbowPt)

            dpP0.X = 0
            dpP0.Y = BElbowPt.Y - 1
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveHemCir + 2
            DrawGrainline(dpP0, dpP1)

            '//Chart differences between cap and arm for Uper and Lower
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2) '//Find difference to mark width
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2) '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits '//Find difference to mark width
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = BElbowPt.Y + 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 119)

            dpP0.X = -1
            dpP0.Y = BElbowPt.Y - 3
            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)


        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Flat lower under-sleeve from the elbow to the wrist, drawn left of a fold marking at X = 0.
    ''' The top edge is half the elbow circumference, the side drops one unit and flares through a
    ''' small arc, then curves in thirds to the wrist at half SleeveWristHem. Example: SleeveLength
    ''' 24, SleeveElbowDepth 12 and SleeveElbowCir 12 give a height of 12, a top edge 6 wide and a
    ''' flare point at X −9.
    ''' </summary>
    Friend Sub FalseSleeve1()

        gActiveCAD.SetLayer(-1, 121)
        gActiveCAD.SetColor(-1, colLSleeve)

        ' The height is the part of the sleeve below the elbow.
        SlvLength = udtSetting.SleeveLength - udtSetting.SleeveElbowDepth

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = SlvLength
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = SlvLength
        dpP1.X = -(udtSetting.SleeveElbowCir / 2)
        dpP1.Y = SlvLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(udtSetting.SleeveElbowCir / 2)
        dpP0.Y = SlvLength
        dpP1.X = -(udtSetting.SleeveElbowCir / 2)
        dpP1.Y = SlvLength - 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(udtSetting.SleeveElbowCir / 2)
        dpP0.Y = SlvLength - 1
        dpP1.X = -(udtSetting.SleeveElbowCir / 2 + 1 / 4)
        dpP1.Y = SlvLength - 1
        dpP2.X = -(udtSetting.SleeveElbowCir / 2 + udtSetting.SleeveElbowCir / 4)
        dpP2.Y = SlvLength - 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        ' The side from the flare point to the wrist corner is split into thirds at P0 and P1, and
        ' each third is an arc through a guide one unit above its end point.
        dpP0.X = -(udtSetting.SleeveElbowCir / 2 + udtSetting.SleeveElbowCir / 4)
        dpP0.Y = SlvLength - 3 / 2
        dpP1.X = -(udtDefault.SleeveWristHem / 2)
        dpP1.Y = 0
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P0)
        Locate(dpP1, dpP0, LegLength / 3, P1)

        dpP0.X = -(udtSetting.SleeveElbowCir / 2 + udtSetting.SleeveElbowCir / 4)
        dpP0.Y = SlvLength - 3 / 2
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 1
        AddArcBP(dpP0, dpP1, P0)

        dpP0.X = dpP0.X + 3 / 4
        dpP0.Y = dpP0.Y - 1 / 8
        CircleMarking(dpP0)
        dpP1.X = P1.X
        dpP1.Y = P1.Y + 1
        AddArcBP(P0, dpP1, P1)

        dpP0.X = P0.X + 1 / 2
        dpP0.Y = P0.Y + 1 / 4
        CircleMarking(dpP0)

        dpP1.X = -(udtDefault.SleeveWristHem / 2)
        dpP1.Y = 1

        dpP2.X = -(udtDefault.SleeveWristHem / 2)
        dpP2.Y = 0
        AddArcBP(P1, dpP1, dpP2)

        dpP0.X = P1.X + 1 / 2
        dpP0.Y = P1.Y + 1 / 4
        CircleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -(udtDefault.SleeveWristHem / 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dpP1.X + 1 / 2
        dpP0.Y = 1 / 4
        CircleMarking(dpP0)

        dpP0.X = -4
        dpP0.Y = 6
        gsPieceName = "False Under Sleeve"
        DrawText(dpP0, 121)

        ' With a seam allowance, the fold marking is extended SeamAll beyond the bottom and the
        ' top before the seams are added.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            AddSeams(121, colLSleeve, True)
        End If

    End Sub

    ''' <summary>
    ''' Rectangular hanging sleeve 20 units wide at the wrist, with height from the overall Height
    ''' measurement less 20, underarm points widened two units each side, and an S-shaped top of two
    ''' arcs meeting at the midpoint. Example: Height 64 gives a top at Y 44.
    ''' </summary>
    Friend Sub HangingSleeve()

        gActiveCAD.SetLayer(-1, 121)
        gActiveCAD.SetColor(-1, colLSleeve)
        FWristPt.X = 20
        FWristPt.Y = 0

        BWristPt.X = 0
        BWristPt.Y = 0

        BUArmPt.X = BWristPt.X - 2
        BUArmPt.Y = udtMeas.Height - 20

        FUarmPt.X = FWristPt.X + 2
        FUarmPt.Y = BUArmPt.Y

        AddLineBP(FWristPt, BWristPt)
        AddLineBP(BWristPt, BUArmPt)
        AddLineBP(FWristPt, FUarmPt)
        ' The front top corner gets a filled circle and the back corner a filled rectangle.
        FilledCircleMarking(FUarmPt)
        FilledRectangleMarking(BUArmPt)

        ' P0 is the top midpoint; the back arc dips through a point two below at the quarter, and
        ' the front arc rises through a point two above at three quarters.
        P0.X = FWristPt.X * 0.5
        P0.Y = BUArmPt.Y
        dpP0.X = FWristPt.X * 0.25
        dpP0.Y = P0.Y - 2
        AddArcBP(BUArmPt, dpP0, P0)
        dpP0.X = FWristPt.X * 0.75
        dpP0.Y = P0.Y + 2
        AddArcBP(FUarmPt, dpP0, P0)

        dpP0.X = P0.X
        dpP0.Y = BUArmPt.Y - 4
        dpP1.X = dpP0.X
        dpP1.Y = 4
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 5
        dpP0.Y = 5
        gsPieceName = "Hanging Sleeve"
        DrawText(dpP0, 121)

        If udtSetting.SeamAll > 0 Then AddSeams(121, colLSleeve, True)


    End Sub

    ''' <summary>
    ''' Padded roll shaped as two lenses above and below a centre marking, with height equal to the
    ''' front and back armhole lengths added together and a fixed width of 10. Example: gdFArmLength
    ''' 9 and gdBArmLength 10 give MidArm 19, a centre line at Y 9.5, and points at (5, 0) and (5,
    ''' 19).
    ''' </summary>
    Friend Sub PaddedSleeveRoll()
        Dim MidArm As Double = 0
        ' This local Distance hides the module field, so the shared Distance is untouched.
        Dim Distance As Double = 0

        gActiveCAD.SetLayer(-1, 121)
        gActiveCAD.SetColor(-1, colLSleeve)

        MidArm = gdFArmLength + gdBArmLength
        Distance = 10

        dpP0.X = 0
        dpP0.Y = MidArm / 2
        dpP1.X = Distance
        dpP1.Y = MidArm / 2
        DrawMarkings(dpP0, dpP1)

        P0.X = Distance / 2
        P0.Y = MidArm
        P1.X = Distance / 2
        P1.Y = 0

        dpP2.X = 0
        dpP2.Y = MidArm / 2 - 1 / 4
        AddArcBP(dpP0, dpP2, P1)
        ' LegLength is measured on the first arc only and reused for all four, which are mirror
        ' images of it; markings join the 33 % and 67 % points of the left and right arcs.
        LegLength = LENGTHOFARC(dpP0, dpP2, P1)
        LocatePtArc(dpP0, dpP2, P1, LegLength * 0.33, P3)
        LocatePtArc(dpP0, dpP2, P1, LegLength * 0.67, P4)

        dpP2.X = Distance
        dpP2.Y = MidArm / 2 - 1 / 4
        AddArcBP(dpP1, dpP2, P1)
        LocatePtArc(dpP1, dpP2, P1, LegLength * 0.33, P5)
        LocatePtArc(dpP1, dpP2, P1, LegLength * 0.67, P6)
        DrawMarkings(P3, P5)
        DrawMarkings(P4, P6)

        dpP2.X = 0
        dpP2.Y = MidArm / 2 + 1 / 4
        AddArcBP(dpP0, dpP2, P0)
        LocatePtArc(dpP0, dpP2, P0, LegLength * 0.33, P3)
        LocatePtArc(dpP0, dpP2, P0, LegLength * 0.67, P4)

        dpP2.X = Distance
        dpP2.Y = MidArm / 2 + 1 / 4
        AddArcBP(dpP1, dpP2, P0)
        LocatePtArc(dpP1, dpP2, P0, LegLength * 0.33, P5)
        LocatePtArc(dpP1, dpP2, P0, LegLength * 0.67, P6)
        DrawMarkings(P3, P5)
        DrawMarkings(P4, P6)

        dpP0.X = 2
        dpP0.Y = MidArm / 2
        gsPieceName = "Sleeve Roll"
        DrawText(dpP0, 121)

        If udtSetting.SeamAll > 0 Then AddSeams(121, colLSleeve, True)


    End Sub

    ''' <summary>
    ''' Rectangular sleeve one bicep plus 3 wide and SleeveLength tall, with a shaped bottom edge
    ''' when a cuff is chosen and armhole markings that depend on the garment style.
    ''' </summary>
    Friend Sub SquareSleeve()

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        ' Only "Straight" and "Gathered" set P1.X; any other SleeveStyle leaves P1.X as the shared
        ' field last held it. Example: a bicep of 12 gives 15, or 22.5 gathered by 1.5.
        Select Case udtStyleText.SleeveStyle
            Case "Straight"
                P1.X = udtMeas.Bicep + 3
            Case "Gathered"
                P1.X = (udtMeas.Bicep + 3) * udtSetting.SleeveGathers
        End Select

        P0.X = 0
        P0.Y = 0
        P1.Y = 0
        P2.X = 0
        P2.Y = udtSetting.SleeveLength
        P3.X = P1.X
        P3.Y = P2.Y

        ' With a cuff, the bottom edge is two arcs meeting at its midpoint, one dipping half a
        ' unit at the left quarter and one rising half a unit at the right quarter.
        If udtStyle.SleeveCuff > 0 Then
            LocateMid(P0, P1, dpP0)
            LocateMid(P0, dpP0, dpP1)
            dpP1.Y = dpP1.Y - 1 / 2
            AddArcBP(P0, dpP1, dpP0)
            LocateMid(P1, dpP0, dpP1)
            dpP1.Y = dpP1.Y + 1 / 2
            AddArcBP(P1, dpP1, dpP0)
        Else
            AddLineBP(P0, P1)
        End If

        AddLineBP(P0, P2)
        AddLineBP(P2, P3)


        ' "Classic Chemise" marks both top corners with filled rectangles; "Shift" and every other
        ' style mark gdBArmBot in from the left top corner and gdFArmBot in from the right.
        Select Case udtStyleText.UStyle
            Case "Shift"
                Locate(P2, P3, gdBArmBot, dpP0)
                FilledCircleMarking(dpP0)
                Locate(P3, P2, gdFArmBot, dpP0)
                FilledRectangleMarking(dpP0)
            Case "Classic Chemise"
                FilledRectangleMarking(P2)
                FilledRectangleMarking(P3)
            Case Else
                Locate(P2, P3, gdBArmBot, dpP0)
                FilledCircleMarking(dpP0)
                Locate(P3, P2, gdFArmBot, dpP0)
                FilledRectangleMarking(dpP0)
        End Select

        AddLineBP(P1, P3)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y
        RectangleMarking(dpP0)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        ' The overarm length here is simply SleeveLength.
        gdSleeveOverarmLength = P2.Y

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, False)


    End Sub

    ''' <summary>
    ''' Gathered chemise sleeve: a rectangle bicep × SleeveGathers wide and SleeveLength tall whose
    ''' bottom edge curves down to a point two below its centre, with a horizontal marking halfway
    ''' up. Example: a bicep of 12 with gathers 1.5 gives a width of 18 and the low point at (9,
    ''' −2).
    ''' </summary>
    Friend Sub ChemiseSleeveHIST()

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        P0.X = 0
        P0.Y = 0
        P1.X = udtMeas.Bicep * udtSetting.SleeveGathers
        P1.Y = 0
        P2.X = 0
        P2.Y = udtSetting.SleeveLength
        P3.X = P1.X
        P3.Y = P2.Y
        P4.X = P1.X / 2
        P4.Y = -2

        ' Each half of the bottom is two arcs meeting at the midpoint P5 between its corner and
        ' the low point P4; P5 is recomputed for the right half.
        LocateMid(P0, P4, P5)
        dpP0.X = P4.X - 0.25
        dpP0.Y = P4.Y
        AddArcBP(P5, dpP0, P4)

        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        AddArcBP(P5, dpP0, P0)

        LocateMid(P1, P4, P5)
        dpP0.X = P4.X + 0.25
        dpP0.Y = P4.Y
        AddArcBP(P4, dpP0, P5)

        dpP0.X = P1.X - 0.25
        dpP0.Y = P1.Y
        AddArcBP(P5, dpP0, P1)


        AddLineBP(P0, P2)
        AddLineBP(P2, P3)
        AddLineBP(P1, P3)

        dpP0.X = P0.X
        dpP0.Y = P2.Y / 2
        dpP1.X = P1.X
        dpP1.Y = dpP0.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y
        RectangleMarking(dpP0)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        gdSleeveOverarmLength = P2.Y

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

    End Sub

    ''' <summary>
    ''' Sleeve with a square gusset built into the top right: a rectangle bicep + 3 wide and
    ''' SleeveLength tall, plus a 4 × 4 extension, so the top edge is 4 longer and 4 higher.
    ''' Example: a bicep of 12 gives a bottom 15 wide, a step at Y SleeveLength out to X 19, and a
    ''' top at SleeveLength + 4.
    ''' </summary>
    Friend Sub SquareSleeveWithGusset()

        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
        P0.X = 0
        P0.Y = 0
        P1.X = udtMeas.Bicep + 3
        P1.Y = 0
        P2.X = 0
        P2.Y = udtSetting.SleeveLength + 4
        P3.X = udtMeas.Bicep + 3 + 4
        P3.Y = P2.Y

        AddLineBP(P0, P1)
        AddLineBP(P0, P2)
        AddLineBP(P2, P3)

        dpP0.X = P1.X
        dpP0.Y = udtSetting.SleeveLength

        AddLineBP(P1, dpP0)

        dpP1.X = P3.X
        dpP1.Y = P3.Y - 4

        AddLineBP(P3, dpP1)
        AddLineBP(dpP0, dpP1)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y
        RectangleMarking(dpP0)

        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, 119)

        ' The overarm length includes the gusset's extra 4.
        gdSleeveOverarmLength = P2.Y

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)


    End Sub

    ''' <summary>
    ''' Sleeve with a cut-out cap top. The cap is drafted as usual, its straights are shortened to
    ''' where the cap lengths reach gdBArmBot and gdFArmBot, and the gap between them is closed by a
    ''' shallow arc sized against the armhole top lengths. The lower sleeve gets a slit and a facing
    ''' as in SixteenEarlySleeve2.
    ''' </summary>
    Friend Sub CutOutSleeve()

        Try

            Dim Top As Double = 0

            Top = gdFArmTop + gdBArmTop

            GetSleeveCapline(FCapline, BCapline, CapHeight)
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapEase
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then Elbow = udtMeas.Bicep - 1 / 8 Else Elbow = Bicep - 1 / 4
            FElbow = Elbow / 2
            BElbow = Elbow / 2

            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2 + 1

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)


            'Find Bicep measurement Intersection points
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength

            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -1 / 4, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)


            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)


            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            CenterBicep = -(BBicep - Bicep / 2)
            Wrist = udtSetting.SleeveHemCir / 2

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            Locate(BUArmPt, BWristPt, udtSetting.SleeveLength, BWristPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveLength, FWristPt)
            FWristPt.Y = BWristPt.Y

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' Cap3 and Cap5 are overwritten with the points where the back and front cap lengths
            ' reach the armhole bottom lengths, counted on from Cap1 and Cap4.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, Cap3)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, Cap5)

            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 0.25

            LegLength = LENGTHOFARC(Cap3, dpP0, Cap5)

            ' The whole cap is spread or narrowed so the gap between Cap3 and Cap5 changes by Top
            ' − LegLength: front points shift by half of that and back points by the opposite
            ' half. Example: Top 10 with an arc of 8 moves the front 1 right and the back 1 left,
            ' and an arc of 12 moves each side 1 inward; equal lengths leave the points unchanged.
            If Top > LegLength Then
                Cap5.X = Cap5.X + (Top - LegLength) / 2
                Cap4.X = Cap4.X + (Top - LegLength) / 2
                FUarmPt.X = FUarmPt.X + (Top - LegLength) / 2
                Cap3.X = Cap3.X - (Top - LegLength) / 2
                Cap1.X = Cap1.X - (Top - LegLength) / 2
                BUArmPt.X = BUArmPt.X - (Top - LegLength) / 2
            ElseIf LegLength > Top Then
                Cap5.X = Cap5.X + (Top - LegLength) / 2
                Cap4.X = Cap4.X + (Top - LegLength) / 2
                FUarmPt.X = FUarmPt.X + (Top - LegLength) / 2
                Cap3.X = Cap3.X - (Top - LegLength) / 2
                Cap1.X = Cap1.X - (Top - LegLength) / 2
                BUArmPt.X = BUArmPt.X - (Top - LegLength) / 2
            End If

            ' The cap is drawn with the shifted points, and the top arc from the moved Cap3 to
            ' Cap5 is not measured again.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)
            AddLineBP(Cap1, Cap3)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)
            AddLineBP(Cap4, Cap5)
            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 0.25

            AddArcBP(Cap3, dpP0, Cap5)

            ' The elbow points sit SleeveElbowDepth down each seam, with the front levelled to the
            ' back.
            Locate(BUArmPt, BWristPt, udtSetting.SleeveElbowDepth, BElbowPt)
            Locate(FUarmPt, FWristPt, udtSetting.SleeveElbowDepth, FElbowPt)
            FElbowPt.Y = BElbowPt.Y

            AddLineBP(BUArmPt, BElbowPt)
            AddLineBP(FUarmPt, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5

            AddArcBP(BElbowPt, dpP0, FElbowPt)

            dpP0.X = Cap3.X + 0.5
            dpP0.Y = Cap3.Y - 0.5
            CircleMarking(dpP0)

            dpP0.X = Cap5.X - 0.5
            dpP0.Y = Cap5.Y - 0.5
            CircleMarking(dpP0)

            dpP0.X = BElbowPt.X + 0.5
            dpP0.Y = BElbowPt.Y + 0.5
            CircleMarking(dpP0)

            dpP0.X = FElbowPt.X - 0.5
            dpP0.Y = FElbowPt.Y + 0.5
            CircleMarking(dpP0)

            dpP0.X = 0
            dpP0.Y = BElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = Cap5.Y - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = Cap5.Y - 5
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, 119)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            AddLineBP(BWristPt, BElbowPt)
            AddLineBP(FWristPt, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BElbowPt.Y + 0.5

            AddArcBP(BElbowPt, dpP0, FElbowPt)

            dpP0.X = CenterBicep
            dpP0.Y = BWristPt.Y + 0.25
            AddArcBP(BWristPt, dpP0, FWristPt)
            gdFinWrist = LENGTHOFARC(BWristPt, dpP0, FWristPt) 'Finished Wrist circum

            dpP0.X = BElbowPt.X + 0.5
            dpP0.Y = BElbowPt.Y - 0.5
            CircleMarking(dpP0)

            dpP0.X = FElbowPt.X - 0.5
            dpP0.Y = FElbowPt.Y - 0.5
            CircleMarking(dpP0)

            ' Slit and facing as in SixteenEarlySleeve2: arcs 1.5 either side at half the front
            ' wrist X, with gdFacingLength set to the slit length plus one before GeneralFacing
            ' runs.
            dpP0.X = FWristPt.X / 2
            dpP0.Y = BElbowPt.Y - 1
            dpP2.X = dpP0.X
            dpP2.Y = BWristPt.Y + 1
            LocateMid(dpP0, dpP2, P0)
            dpP1.X = P0.X + 1.5
            dpP1.Y = P0.Y
            DrawArcMarkings(dpP0, dpP1, dpP2)
            dpP1.X = dpP0.X - 1.5
            DrawArcMarkings(dpP0, dpP1, dpP2)

            gdFacingLength = LINELENGTH(dpP0, dpP2) + 1
            gdFacingWidth = 4

            dpP0.X = BWristPt.X + 1
            dpP0.Y = BElbowPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = BWristPt.X
            dpP0.Y = BElbowPt.Y - 1

            gsPieceName = "Lower Sleeve"
            DrawText(dpP0, 120)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

            gsPieceName = "Cut Out Facing"
            GeneralFacing(True, False)

        Catch ex As Exception
            Dim strName = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strName, ex)
        End Try
    End Sub

#End Region



End Module
