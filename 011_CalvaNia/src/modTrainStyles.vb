' Drafts train pattern pieces in the active CAD drawing: a standalone back train with optional
' pleat marks and three hemline shapes, three godet shapes (triangle, circle, semicircle), and
' cut-on train extensions added to the hems of straight, princess and flared front and back
' pieces. Every routine reads its sizes and choices from the shared udtMeas, udtSetting, udtStyle
' and udtStyleText records and draws through helpers such as AddLineBP, AddArcBP and LinePt. The
' module-level points serve as scratch space shared by all routines, and each routine assigns the
' ones it uses before reading them. The exception is BSideWaist in DrawTrain, which keeps an
' earlier value when no TrainWaist case matches. Standalone pieces are drawn on layer 146 and
' finish with DrawText, optional AddSeams and SeparatePieces, while the princess routines switch
' layers with GetLayer so that adjoining pieces each get their own outline.
Imports System.Math
Imports CADEngineCameo.NET
Imports DevExpress.XtraRichEdit.Model

Module modTrainStyles
    ''' <summary>
    ''' lReturnVal is passed to every FindArcInt call, and iLayerNum and colLayerColor to every
    ''' GetLayer call; none of the shown routines read them back.
    ''' </summary>
    Private lReturnVal As Long
    Private colLayerColor As System.Drawing.Color
    ''' <summary>
    ''' Quarter of the eased waist, adjusted by SSMove in DrawTrain; it sets the side waist X and
    ''' the width of the waist template.
    ''' </summary>
    Dim BWaist As Double = 0.0#
    ''' <summary>
    ''' dpP0 to dpP2 are reused for unrelated points (arc middle points, text positions, piece
    ''' offsets) within a single routine, so each is reassigned before every use.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim TrainFinLength As Double = 0.0#
    Dim SideHem As Point2d = Nothing
    Dim CbHem As Point2d = Nothing
    Dim CbWaist As Point2d = Nothing
    Dim BSideWaist As Point2d = Nothing
    Dim dAngle As Double = 0.0#
    Dim LegLength As Double = 0.0#
    ''' <summary>
    ''' In DrawTrain, P0 to P8 hold the nine pleat marks along the waist arc; the back routines
    ''' reuse P0 and P1 to build the corner of the train end.
    ''' </summary>
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim P3 As Point2d = Nothing
    Dim P4 As Point2d = Nothing
    Dim P5 As Point2d = Nothing
    Dim P6 As Point2d = Nothing
    Dim P7 As Point2d = Nothing
    Dim P8 As Point2d = Nothing
    Private bReturnVal As Boolean = False
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Builds the train in a frame where the centre back waist is the origin, the piece extends to
    ''' positive X and the hem lies at negative Y. Waist width, seam extensions, waist arc, pleat
    ''' marks, hemline, side seam, label, seams, placement and a waist template are drawn in that
    ''' order, all on layer 146.
    ''' </summary>
    Public Sub DrawTrain()
        '  Draws a back pointed Train

        gActiveCAD.SetLayer(-1, 146)
        gActiveCAD.SetColor(-1, colBTrain)

        ' Example: WaistCir 28 and WaistEase 2 give BWaist = 30 / 4 = 7.5.
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        ' Both non-zero branches come to BWaist -= SSMove / 2: with BWaist 7.5, SSMove 1 gives 7.0
        ' and SSMove -1 gives 8.0; zero leaves it unchanged.
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            BWaist -= udtSetting.SSMove / 2
        ElseIf udtSetting.SSMove < 0 Then
            BWaist += Abs(udtSetting.SSMove / 2)
        End If

        ' Negative because the hem lies below the waist: TrainLength 20 and FinLength 30 give -50.
        TrainFinLength = -(udtSetting.TrainLength + udtSetting.FinLength)

        ' Side waist X widens with the waist style: pleated adds three pleat widths (7.5 + 3 × 2 =
        ' 13.5), and gathers multiply (7.5 × 1.5 = 11.25). Any other TrainWaist value leaves
        ' BSideWaist unset here.
        Select Case udtStyle.TrainWaist
            Case 1 'Straight
                BSideWaist.X = BWaist
                BSideWaist.Y = 1.0
            Case 2 'Pleated
                BSideWaist.X = BWaist + (3 * udtSetting.PleatWidth)
                BSideWaist.Y = 1.0
            Case 3 'Skirt Gathers
                BSideWaist.X = BWaist * udtSetting.SkirtGathers
                BSideWaist.Y = 1.0
        End Select
        CbWaist.X = 0.0
        CbWaist.Y = 0.0
        CbHem.X = 0.0
        ' The centre back hem sits SeamAll above the side hem (SeamAll 0.5 gives -49.5 against
        ' -50); the lower seam extension drawn below brings the centre back line back down to
        ' TrainFinLength.
        CbHem.Y = TrainFinLength + udtSetting.SeamAll
        SideHem.X = BSideWaist.X
        SideHem.Y = TrainFinLength

        dAngle = DEG2RAD(15.0)

        ' LinePt is given the side leg's own length and a 15-degree angle and writes its result
        ' back into SideHem, so the side hem point set just above is replaced before any hemline
        ' uses it.
        LegLength = LINELENGTH(BSideWaist, SideHem) 'Create a train point forward for forming the hemline
        LinePt(BSideWaist, SideHem, LegLength, dAngle, SideHem)
        DrawCB(CbWaist, CbHem)
        ' With a seam allowance, two extra centre back segments of length SeamAll are drawn: one
        ' above the waist and one below CbHem.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CbWaist.X
            dpP0.Y = CbWaist.Y + udtSetting.SeamAll
            DrawCB(dpP0, CbWaist)  'waist
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            DrawCB(dpP0, CbHem)      'hemline
        End If
        ' Last is called after the final DrawCB, so the entity tagged by SetMirrorLineXData is the
        ' hem extension when SeamAll > 0 and the main centre back line otherwise.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP1.X = CbWaist.X + 0.25
        dpP1.Y = CbWaist.Y
        ' The middle arc point is 0.25 to the right of the centre back waist at the same height.
        AddArcBP(CbWaist, dpP1, BSideWaist)

        Select Case udtStyle.TrainWaist
            Case 1 'Straight
                'nothing to do here
            Case 2 'Pleated
                LegLength = LENGTHOFARC(CbWaist, dpP1, BSideWaist)

                ' Pleat positions are distances along the waist arc: three pleats of PleatWidth
                ' each, starting 3 from centre back with 1 between them. PleatWidth 2 gives 3, 4,
                ' 5 / 6, 7, 8 / 9, 10, 11.
                LocatePtArc(CbWaist, dpP1, BSideWaist, 3.0, P0)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 3.0 + (udtSetting.PleatWidth / 2), P1)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 3.0 + (udtSetting.PleatWidth), P2)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 4.0 + (udtSetting.PleatWidth), P3)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 4.0 + (udtSetting.PleatWidth) + (udtSetting.PleatWidth / 2), P4)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 4.0 + (udtSetting.PleatWidth) + (udtSetting.PleatWidth), P5)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 5.0 + (udtSetting.PleatWidth) + (udtSetting.PleatWidth), P6)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 5.0 + (udtSetting.PleatWidth) + (udtSetting.PleatWidth) + (udtSetting.PleatWidth / 2), P7)
                LocatePtArc(CbWaist, dpP1, BSideWaist, 5.0 + (udtSetting.PleatWidth) + (udtSetting.PleatWidth) + (udtSetting.PleatWidth), P8)
                ' Each pleat gets filled circles at its two edges and an open circle at its
                ' middle.
                FilledCircleMarking(P0)
                FilledCircleMarking(P2)
                CircleMarking(P1)
                FilledCircleMarking(P3)
                FilledCircleMarking(P5)
                CircleMarking(P4)
                FilledCircleMarking(P6)
                FilledCircleMarking(P8)
                CircleMarking(P7)
            Case 3 'Skirt Gathers
                'nothing to do here
        End Select
        ' Straight and flared both take the middle arc point 0.25 right of CbHem and differ only
        ' in moving SideHem first; godet takes it 0.25 left of the moved SideHem instead.
        Select Case udtStyle.TrainHemline
            Case 1 'Straight
                dpP1.X = CbHem.X + 0.25
                dpP1.Y = CbHem.Y
                AddArcBP(CbHem, dpP1, SideHem)
            Case 2 'Flared
                ' Locate recomputes SideHem from itself, BSideWaist and a distance of 8.0 and
                ' overwrites it, so both the hem arc and the side seam drawn after the Select end
                ' at the moved point.
                Locate(SideHem, BSideWaist, 8.0, SideHem)
                dpP1.X = CbHem.X + 0.25
                dpP1.Y = CbHem.Y
                AddArcBP(CbHem, dpP1, SideHem)
            Case 3 'Godet
                Locate(SideHem, BSideWaist, 8.0, SideHem)
                dpP1.X = SideHem.X - 0.25
                dpP1.Y = SideHem.Y
                AddArcBP(CbHem, dpP1, SideHem)
        End Select
        ' The side seam is drawn after the hemline so that it ends at whichever SideHem the
        ' hemline case left.
        AddLineBP(BSideWaist, SideHem)
        dpP0.X = CbWaist.X + 2.0
        dpP0.Y = -5.0
        gsPieceName = "Train"
        DrawText(dpP0, 146)
        If udtSetting.SeamAll > 0 Then
            AddSeams(146, colBTrain, True)
        End If
        ' FinLength / 1 is simply FinLength; the piece on layer 146 is passed to SeparatePieces
        ' with offset (15, FinLength).
        dpP0.X = 15
        dpP0.Y = (udtSetting.FinLength) / 1
        SeparatePieces(146, dpP0)
        ' The template is twice BWaist wide and 1.0 high (BWaist 7.5 gives 15), using the adjusted
        ' BWaist and not the widened BSideWaist.X.
        RectangleTemplate(BWaist * 2, 1.0, "Template", 200, colBlock1)
    End Sub

    ''' <summary>
    ''' Adds a front train to a straight front: a side line runs from FSideHem down half the train
    ''' length to a pivot, and a hem arc joins the pivot to CfHem.
    ''' </summary>
    Friend Sub CutOnTrainStraightFront(ByVal CfHem As Point2d, ByVal FSideHem As Point2d)
        Dim ePivot As New Point2d
        Dim ePoint As New Point2d

        '  Move train hemline up by 2" instead of down by 2" const

        ePivot.X = FSideHem.X
        ' The pivot stays directly below the side hem; TrainLength 20 puts it 10 below FSideHem.
        ePivot.Y = FSideHem.Y - udtSetting.TrainLength / 2

        LocateMid(CfHem, ePivot, ePoint)
        ePoint.Y = ePoint.Y + 2
        AddArcBP(ePivot, ePoint, CfHem)
        AddLineBP(FSideHem, ePivot)
    End Sub
    ''' <summary>
    ''' Adds a back train to a straight back: a side line drops half the train length, a hem arc
    ''' runs from its end to a centre pivot a full train length below CbHem, and the train end is
    ''' closed from eEndLine, which BTemplate positions by garment type and style.
    ''' </summary>
    Friend Sub CutOnTrainStraightBack(ByVal CbHem As Point2d, ByVal BSideHem As Point2d)
        Dim BTemplate As New Point2d
        ' create back train pivot

        Dim ePivot As New Point2d                   'pivot point of back train
        Dim ePoint As New Point2d
        Dim ePoint2 As New Point2d
        Dim eEndLine As New Point2d

        ' Every branch below that changes X sets it to -gdBodyWidth again except the gathered
        ' jacket. Combinations that match no case leave BTemplate.Y as constructed.
        BTemplate.X = -gdBodyWidth
        Select Case giGarmentType
            Case 3, 16 'Top, Dress


                ' Tops and dresses choose Y by the text style, then by ULength and BWaistStyle;
                ' for BWaistStyle, case 2/4 subtracts CbWaistDepth and 3/5 adds it.
                Select Case udtStyleText.LStyle
                    Case "Yoked"

                        Select Case udtStyle.ULength
                            Case 3
                                BTemplate.Y = -(udtSetting.FYokeDepth)
                            Case 1, 2
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                                    Case 2, 4 ' Cb Darted
                                        BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth
                                    Case 3, 5 ' Cb Extended, Cb Darted Extended
                                        BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth
                                End Select
                        End Select

                    ' For ULength 3, gathered styles take RaiseWaist directly, while other styles
                    ' take 0.75 below gdpMidFSideWaist.Y.
                    Case Else
                        Select Case udtStyle.ULength
                            Case 3
                                If udtStyleText.LStyle = "Gathered" Then
                                    BTemplate.X = -gdBodyWidth
                                    BTemplate.Y = udtSetting.RaiseWaist
                                Else
                                    BTemplate.X = -gdBodyWidth
                                    BTemplate.Y = gdpMidFSideWaist.Y - 0.75
                                End If
                            Case 4
                                BTemplate.X = -gdBodyWidth
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3
                                        BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                                    Case 2
                                        BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                                End Select
                            Case 1, 2
                                BTemplate.X = -gdBodyWidth
                                BTemplate.Y = udtSetting.FinLength
                        End Select

                End Select
            ' Pants with BClosure 1 drop the template point to -HipDepth, and the line at the end
            ' of this routine then joins it back up to Y = 0.
            Case 7
                'need to check on the style of pants
                BTemplate.X = -gdBodyWidth

                If udtStyle.BClosure = 1 Then
                    ' Cb Zipper
                    BTemplate.Y = -(udtSetting.HipDepth)
                Else
                    BTemplate.Y = 0.0
                End If

            Case 8, 18 'Jacket
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        ' The gathered jacket widens X to the gathered quarter waist: gathers 1.5
                        ' with WaistCir 28 and WaistEase 2 give X = -11.25.
                        Dim UTopEase As Double = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                        BTemplate.X = -UTopEase
                        BTemplate.Y = udtSetting.FinLength - udtSetting.CbDrop
                    Case "Yoked"
                        BTemplate.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                            Case 3
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth
                            Case 2
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth
                        End Select
                    Case Else
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
                'top and twill draft same so far 11.17.09 & same deal with back.
        End Select
        'Side Train
        ePoint.X = BSideHem.X
        ' The side of the train extends only half the train length, while the centre pivot below
        ' extends the full length, so the hem arc slopes down toward centre back.
        ePoint.Y = BSideHem.Y - (udtSetting.TrainLength / 2)    'train length mid
        AddLineBP(BSideHem, ePoint)
        'center train
        ePivot.X = CbHem.X
        ePivot.Y = CbHem.Y - udtSetting.TrainLength
        LocateMid(ePoint, ePivot, ePoint2)
        ' The arc's middle point is the midpoint of its two ends lowered by 2, which bows the hem
        ' downward.
        ePoint2.Y = ePoint2.Y - 2
        AddArcBP(ePoint, ePoint2, ePivot)

        eEndLine.X = -gdBodyWidth
        ' eEndLine sits FlareDepth below the template point at the body-width X.
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth

        LegLength = LINELENGTH(eEndLine, CbHem)
        ' P0 is found at the eEndLine–CbHem distance and a -45 degree angle; P1 lies along
        ' eEndLine→P0 at that distance plus TrainLength, so the train end reaches TrainLength past
        ' P0.
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        AddLineBP(P1, BTemplate)
        ' VB And evaluates both conditions; the extra line runs only for pants with a centre back
        ' zipper, joining Y = 0 to the lowered template point.
        If udtStyle.BClosure = 1 And giGarmentType = 7 Then     'Cb Zipper
            dpP0.X = BTemplate.X
            dpP0.Y = 0.0
            AddLineBP(dpP0, BTemplate)
        End If
        ' P0 is reused: first the point 4.0 from P1 toward eEndLine, then turned by gdRAngle about
        ' P1, giving the middle point of the final arc from ePivot to P1.
        Locate(P1, eEndLine, 4.0, P0)
        LinePt(P1, P0, 4.0, -gdRAngle, P0)
        AddArcBP(ePivot, P0, P1)


    End Sub
    ''' <summary>
    ''' Adds a front train to a princess front and splits it between the side front (layer 7) and
    ''' centre front (layer 1) at the princess seam through FCenterHem.
    ''' </summary>
    Friend Sub CutOnTrainPrincessFront(ByVal CfHem As Point2d, ByVal FCenterHem As Point2d, ByVal FSideHem As Point2d)
        Dim ePoint3 As New Point2d
        Dim ePoint4 As New Point2d
        Dim PFTHem As New Point2d
        Dim ePivot As New Point2d
        GetLayer(iLayerNum, colLayerColor, 7)
        ePivot.X = FSideHem.X
        ePivot.Y = FSideHem.Y - udtSetting.TrainLength / 2
        ' PFTHem is the midpoint between CfHem and the pivot, raised 2, as in
        ' CutOnTrainStraightFront.
        LocateMid(CfHem, ePivot, PFTHem)
        PFTHem.Y = PFTHem.Y + 2
        dpP0.X = FCenterHem.X
        ' A vertical line reaching 50 above and below FCenterHem is intersected with the hem arc,
        ' so ePoint3 is where the princess seam meets the train hem.
        dpP0.Y = FCenterHem.Y + 50
        dpP1.X = FCenterHem.X
        dpP1.Y = FCenterHem.Y - 50
        FindArcInt(dpP0, dpP1, ePivot, PFTHem, CfHem, ePoint3, ePoint4, lReturnVal)
        ' On the side front layer, the side, the partial hem from ePoint3 to the pivot, and the
        ' seam extension are drawn.
        AddLineBP(FSideHem, ePivot)
        AddLineBP(ePoint3, ePivot)
        AddLineBP(FCenterHem, ePoint3)

        GetLayer(iLayerNum, colLayerColor, 1)
        ' The seam extension from FCenterHem to ePoint3 is drawn a second time so that the centre
        ' front layer also has the shared edge; the arc that follows closes that piece from CfHem
        ' to ePoint3.
        AddLineBP(FCenterHem, ePoint3)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, ePoint3)
    End Sub
    ''' <summary>
    ''' Back counterpart of CutOnTrainPrincessFront: the train hem is split where the princess seam
    ''' line through BCenterHem meets it, with the side back on layer 8 and the centre back,
    ''' including the train end, on layer 2.
    ''' </summary>
    Friend Sub CutOnTrainPrincessBack(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal BSideHem As Point2d)

        ' create back train pivot
        Dim BTemplate As New Point2d
        Dim ePivot As New Point2d                   'pivot point of back train
        Dim ePoint As New Point2d
        Dim ePoint2 As New Point2d
        Dim eEndLine As New Point2d


        Dim ePParHem As New Point2d
        Dim PBTHem As New Point2d
        ' BTemplate.X is not preset here; each listed case sets it, so an unmatched garment type
        ' or ULength leaves both coordinates as constructed.
        Select Case giGarmentType
            Case 3, 16 'Top, Dress

                'Train Center Back
                Select Case udtStyle.ULength
                    Case 3
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = gdpMidFSideWaist.Y - 0.75
                    Case 4
                        BTemplate.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 3
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 2
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength
                End Select
            Case 7
                'need to check on the style of pants
                BTemplate.X = -gdBodyWidth
                If udtStyle.BClosure = 1 Then
                    ' Cb Zipper
                    BTemplate.Y = -(udtSetting.HipDepth)
                Else
                    BTemplate.Y = 0.0
                End If

            Case 8, 18 'Jacket
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        BTemplate.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                            Case 3
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth
                            Case 2
                                BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth
                        End Select
                    Case Else
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
                'top and twill draft same so far 11.17.09 & same deal with back.
                'top draft does not return to Template at endline, Twill Does
        End Select
        ' Side back outlines start here; the pivot and bowed middle point below use the same
        ' half-length and full-length rule as CutOnTrainStraightBack.
        GetLayer(iLayerNum, colLayerColor, 8)
        'Side Train
        ePoint.X = BSideHem.X
        ePoint.Y = BSideHem.Y - (udtSetting.TrainLength / 2)    'train length mid
        AddLineBP(BSideHem, ePoint)
        'center train
        ePivot.X = CbHem.X
        ePivot.Y = CbHem.Y - udtSetting.TrainLength
        LocateMid(ePoint, ePivot, ePoint2)
        ePoint2.Y = ePoint2.Y - 2
        dpP1.X = BCenterHem.X
        dpP1.Y = BCenterHem.Y - 50
        ' The intersection of the downward line from BCenterHem (50 long) with the hem arc is
        ' written to ePParHem; the arc itself is not drawn whole.
        FindArcInt(BCenterHem, dpP1, ePoint, ePoint2, ePivot, ePParHem, PBTHem, lReturnVal)
        ' P2 and P3 lie 0.25 along the hem arc from each end and serve as middle points, so the
        ' side back arc (ePoint to ePParHem) and the centre back arc (ePivot to ePParHem) each
        ' follow part of that same hem curve.
        LocatePtArc(ePoint, ePoint2, ePivot, 0.25, P2)
        LocatePtArc(ePivot, ePoint2, ePoint, 0.25, P3)
        AddArcBP(ePoint, P2, ePParHem)
        AddLineBP(ePParHem, BCenterHem)

        eEndLine.X = -gdBodyWidth
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(eEndLine, CbHem)
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        ' The seam extension ePParHem–BCenterHem is drawn on both layers so that each piece has
        ' the shared edge.
        GetLayer(iLayerNum, colLayerColor, 2)
        AddLineBP(ePParHem, BCenterHem)
        AddArcBP(ePivot, P3, ePParHem)
        ' Unlike the straight back, the template point joins P1 through eEndLine in two separate
        ' lines, and the train end arc is drawn afterwards from ePivot.
        AddLineBP(BTemplate, eEndLine)
        If udtStyle.BClosure = 1 And giGarmentType = 7 Then     'Cb Zipper
            dpP0.X = BTemplate.X
            dpP0.Y = 0.0
            AddLineBP(dpP0, BTemplate)
        End If
        AddLineBP(eEndLine, P1)
        Locate(P1, eEndLine, 4.0, P0)
        LinePt(P1, P0, 4.0, -gdRAngle, P0)
        AddArcBP(ePivot, P0, P1)
    End Sub
    ''' <summary>
    ''' Adds a front train to a flared front; the pivot follows the FSideHip–FSideHem side line with
    ''' the negative half train length, instead of sitting directly below FSideHem as in the
    ''' straight front.
    ''' </summary>
    Friend Sub CutOnTrainFlaredFront(ByVal CfHem As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)

        ' Front Train
        Dim ePivot As New Point2d
        Dim ePoint As New Point2d
        Locate(FSideHem, FSideHip, -(udtSetting.TrainLength / 2), ePivot)
        LocateMid(CfHem, ePivot, ePoint)
        ' The midpoint between CfHem and the pivot is raised 2 to make the middle point of the hem
        ' arc.
        ePoint.Y = ePoint.Y + 2
        AddArcBP(ePivot, ePoint, CfHem)
        AddLineBP(FSideHem, ePivot)
    End Sub

    ''' <summary>
    ''' Back train for a flared back; it matches CutOnTrainStraightBack except that the side line
    ''' follows the hip-to-hem line, styles are tested by the numeric udtStyle.LStyle, and no zipper
    ''' line is drawn.
    ''' </summary>
    Friend Sub CutOnTrainFlaredBack(ByVal CbHem As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)

        ' create back train pivot
        Dim BTemplate As New Point2d
        Dim ePivot As New Point2d                   'pivot point of back train
        Dim ePoint As New Point2d
        Dim ePoint2 As New Point2d
        Dim eEndLine As New Point2d

        'Back Train
        BTemplate.X = -gdBodyWidth
        Select Case giGarmentType
            Case 3, 16 'Top, Dress
                Select Case udtStyle.ULength
                    Case 3
                        ' LStyle 6 is handled as yoked here, where the other routines compare the
                        ' text style with "Yoked".
                        Select Case udtStyle.LStyle
                            Case 6 'Yoked
                                BTemplate.Y = -(udtSetting.FYokeDepth)
                            Case Else
                                BTemplate.X = -gdBodyWidth
                                BTemplate.Y = gdpMidFSideWaist.Y - 0.75

                        End Select
                    Case 4
                        BTemplate.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            ' In this routine, BWaistStyle 2 subtracts CbWaistDepth and 3 adds it.
                            Case 2
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 3
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        BTemplate.X = -gdBodyWidth
                        ' For ULength 1 and 2, the template point sits 0.25 below FinLength.
                        BTemplate.Y = udtSetting.FinLength - 0.25
                End Select
            Case 7
                'need to check on the style of pants
                BTemplate.X = -gdBodyWidth
                BTemplate.Y = 0.0
            Case 8, 18 'Jacket
                Select Case udtStyle.LStyle
                    Case 6 'Yoked
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                    Case Else
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
                'top and twill draft same so far 11.17.09 & same deal with back.
                'top draft does not return to Template at endline, Twill Does
        End Select

        ' The side train end is found with a negative half train length along the
        ' BSideHem–BSideHip line, so the side extension follows the flare of the side seam.
        Locate(BSideHem, BSideHip, -(udtSetting.TrainLength / 2), ePoint)     'train length mid
        AddLineBP(BSideHem, ePoint)
        'center train
        ePivot.X = CbHem.X
        ePivot.Y = CbHem.Y - udtSetting.TrainLength
        LocateMid(ePoint, ePivot, ePoint2)
        ePoint2.Y = ePoint2.Y - 2
        AddArcBP(ePoint, ePoint2, ePivot)

        eEndLine.X = -gdBodyWidth
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(eEndLine, CbHem)
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        ' The template point connects to P1 through eEndLine, and the final arc from ePivot closes
        ' the train end using the P0 corner point.
        AddLineBP(BTemplate, eEndLine)

        AddLineBP(eEndLine, P1)
        Locate(P1, eEndLine, 4.0, P0)
        LinePt(P1, P0, 4.0, -gdRAngle, P0)
        AddArcBP(ePivot, P0, P1)


    End Sub
    ''' <summary>
    ''' Flared princess front train: the side front gets a quarter-length extension toward
    ''' CenterPivot and a half-length side extension joined by a short arc (layer 7), and the centre
    ''' front gets a quarter-length extension closed by a hem arc to CfHem (layer 1).
    ''' </summary>
    Friend Sub CutOnTrainFlaredPrincessFront(ByVal CfHem As Point2d, ByVal FCenterHem As Point2d, ByVal SideFrontHem As Point2d, ByVal CenterPivot As Point2d, ByVal FSidePivot As Point2d, ByVal FSideHem As Point2d)
        ' Front Train
        Dim PTPivot As New Point2d
        Dim PSPivot As New Point2d
        Dim CTHem As New Point2d

        GetLayer(iLayerNum, colLayerColor, 7)
        ' TrainLength 20 gives extensions of 5 for the side front panel seam and the centre front
        ' seam, and 10 for the side seam.
        Locate(SideFrontHem, CenterPivot, -(udtSetting.TrainLength / 4), PSPivot)

        AddLineBP(SideFrontHem, PSPivot)
        Locate(FSideHem, FSidePivot, -(udtSetting.TrainLength / 2), PTPivot)
        AddLineBP(FSideHem, PTPivot)

        ' The arc's middle point sits 0.25 left of and 0.01 below PSPivot, which keeps it distinct
        ' from the arc's start.
        dpP0.X = PSPivot.X - 0.25
        dpP0.Y = PSPivot.Y - 0.01
        AddArcBP(PSPivot, dpP0, PTPivot)

        'Center Train
        GetLayer(iLayerNum, colLayerColor, 1)
        ' Both pieces take their seam extension from the same CenterPivot, so the two seam lines
        ' meet the train on a common line.
        Locate(FCenterHem, CenterPivot, -(udtSetting.TrainLength / 4), CTHem)
        AddLineBP(FCenterHem, CTHem)

        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, CTHem)
    End Sub
    ''' <summary>
    ''' Flared princess back train: the side back panel seam and the centre back seam extend a full
    ''' train length and the side seam half, with the side back outline on layer 8 and the centre
    ''' back with the train end on layer 2.
    ''' </summary>
    Friend Sub CutOnTrainFlaredPrincessBack(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal SideBackHem As Point2d, ByVal CenterPivot As Point2d, ByVal BSidePivot As Point2d, ByVal BSideHem As Point2d)

        ' Back Train
        '***************************************************************************
        ' used for princess lines and flared princess lines on top, twill, denim
        ' and jacket
        ' it is not nexessary to calculate any angles if the back pivots are calculated
        ' there has to be a pivot for front AND pivot for back!!!
        ' 'create train pivots
        ' create back train pivot
        Dim BTemplate As New Point2d
        Dim PTPivot As New Point2d
        Dim CTHem As New Point2d                   'pivot point of back train
        Dim PSPivot As New Point2d
        Dim eEndLine As New Point2d

        'Back Train
        Select Case giGarmentType
            Case 3, 16 'Top, Dress
                Select Case udtStyle.ULength
                    Case 3
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = gdpMidFSideWaist.Y - 0.75
                    Case 4
                        BTemplate.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2 ' Cb Darted
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 3 ' Cb Extended
                                BTemplate.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - 0.25
                End Select
            Case 7
                'need to check on the style of pants
                BTemplate.X = -gdBodyWidth
                BTemplate.Y = 0.0
            Case 8, 18 'Jacket
                Select Case udtStyle.LStyle
                    Case 6 'Yoked
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                    Case Else
                        BTemplate.X = -gdBodyWidth
                        BTemplate.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
                'top and twill draft same so far 11.17.09 & same deal with back.
                'top draft does not return to Template at endline, Twill Does
        End Select
        GetLayer(iLayerNum, colLayerColor, 8)
        'Side Train
        Locate(SideBackHem, CenterPivot, -(udtSetting.TrainLength), PSPivot)
        AddLineBP(SideBackHem, PSPivot)
        Locate(BSideHem, BSidePivot, -(udtSetting.TrainLength / 2), PTPivot)
        AddLineBP(BSideHem, PTPivot)
        ' P0 first serves as the arc's middle point, 0.25 right and 0.05 above PSPivot; this arc
        ' must be drawn before LinePt below overwrites P0.
        P0.X = PSPivot.X + 0.25
        P0.Y = PSPivot.Y + 0.05
        AddArcBP(PSPivot, P0, PTPivot)

        'Back Train
        eEndLine.X = -gdBodyWidth
        ' The train end is built the same way as in the other back routines, from eEndLine at -45
        ' degrees, extended by TrainLength to P1.
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(eEndLine, CbHem)
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        'Center Train
        GetLayer(iLayerNum, colLayerColor, 2)
        ' CTHem replaces the single centre pivot of the other back routines and starts the final
        ' arc to P1.
        Locate(BCenterHem, CenterPivot, -(udtSetting.TrainLength), CTHem)
        AddLineBP(BCenterHem, CTHem)

        AddLineBP(BTemplate, eEndLine)

        AddLineBP(eEndLine, P1)
        Locate(P1, eEndLine, 4.0, P0)
        LinePt(P1, P0, 4.0, -gdRAngle, P0)
        AddArcBP(CTHem, P0, P1)
    End Sub

    ''' <summary>
    ''' Draws a triangular godet on layer 146: two straight legs from an apex to symmetric points,
    ''' joined by a hem arc through the origin.
    ''' </summary>
    Friend Sub DrawTrainTriangleGodet()
        Dim Left2 As New Point2d
        Dim Right2 As New Point2d


        gActiveCAD.SetLayer(-1, 146)
        gActiveCAD.SetColor(-1, colBTrain)
        dpP0.X = 0 : dpP0.Y = udtSetting.GodetHeight + udtSetting.TrainLength
        dpP1.X = 0 : dpP1.Y = 0

        ' Legs of GodetHeight + TrainLength length spread 20° to each side of the line from the apex to the
        ' origin, and the hem arc passes through the origin. GodetHeight 10 and TrainLength 20 put
        ' the apex at Y = 30, giving a centre height of 30 with legs 30 long.
        LinePt(dpP0, dpP1, udtSetting.GodetHeight + udtSetting.TrainLength, DEG2RAD(20), Left2)
        ' The two legs use the same length and opposite angles, so Left2 and Right2 mirror each
        ' other about the apex-origin line.
        LinePt(dpP0, dpP1, udtSetting.GodetHeight + udtSetting.TrainLength, DEG2RAD(-20), Right2)
        AddLineBP(dpP0, Left2)
        AddLineBP(dpP0, Right2)
        AddArcBP(Left2, dpP1, Right2)

        ' The label sits at (0, 2) inside the piece; the piece is then passed to SeparatePieces
        ' with a fixed offset of 15 along X.
        dpP0.X = 0 : dpP0.Y = 2
        gsPieceName = "Train"
        DrawText(dpP0, 146)
        If udtSetting.SeamAll > 0 Then
            AddSeams(146, colBTrain, True)
        End If
        dpP0.X = 15 : dpP0.Y = 0
        SeparatePieces(146, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a circular godet on layer 146 from a point GodetHeight + TrainLength above the origin
    ''' and the origin itself, with markings and a filled circle at that upper point.
    ''' </summary>
    Friend Sub DrawTrainCircularGodet()


        gActiveCAD.SetLayer(-1, 146)
        gActiveCAD.SetColor(-1, colBTrain)
        dpP0.X = 0 : dpP0.Y = udtSetting.GodetHeight + udtSetting.TrainLength
        dpP1.X = 0 : dpP1.Y = 0

        AddCircleBP(dpP0, dpP1)
        ' The circle just drawn is fetched with Last and tagged with SetDoNotCopyXData before any
        ' markings are added, so that tag lands on the circle and not on a marking.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        DrawMarkings(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        dpP0.X = 0 : dpP0.Y = 1
        gsPieceName = "Train"
        DrawText(dpP0, 146)
        If udtSetting.SeamAll > 0 Then
            AddSeams(146, colBTrain, True)
        End If
        ' The placement offset grows with the piece: GodetHeight 10 and TrainLength 20 give 1.5 ×
        ' 30 = 45.
        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 1.5 : dpP0.Y = 0
        SeparatePieces(146, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a semicircular godet on layer 146: a straight base along the X axis closed by an arc
    ''' that rises to a height equal to half the base.
    ''' </summary>
    Friend Sub DrawTrainSemiCircleGodet()

        gActiveCAD.SetLayer(-1, 146)
        gActiveCAD.SetColor(-1, colBTrain)
        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 2 : dpP0.Y = 0
        ' With GodetHeight 10 and TrainLength 20, the base runs from the origin to X = 60 and the
        ' arc's middle point is (30, 30).
        dpP1.X = 0 : dpP1.Y = 0
        '****************************************************************************************

        AddLineBP(dpP0, dpP1)
        '****************************************************************************************

        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 2 : dpP0.Y = 0
        ' The base runs from the origin to 2 × (GodetHeight + TrainLength) on the X axis, and this
        ' arc closes it back to the origin through the top of the semicircle over that base.
        dpP1.X = udtSetting.GodetHeight + udtSetting.TrainLength : dpP1.Y = udtSetting.GodetHeight + udtSetting.TrainLength
        dpP2.X = 0 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' The filled circle marks a point GodetHeight along the base from the origin; the label is
        ' placed above it at half that height.
        dpP0.X = udtSetting.GodetHeight : dpP0.Y = 0
        FilledCircleMarking(dpP0)

        '****************************************************************************************

        dpP0.X = udtSetting.GodetHeight : dpP0.Y = (udtSetting.GodetHeight / 2)
        gsPieceName = "Train"
        DrawText(dpP0, 146)
        If udtSetting.SeamAll > 0 Then
            AddSeams(146, colBTrain, True)
        End If
        ' Like the triangular godet, this piece is passed to SeparatePieces with a fixed offset of
        ' 15 along X, whatever its size.
        dpP0.X = 15 : dpP0.Y = 0
        SeparatePieces(146, dpP0)

    End Sub


End Module
