' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CADEngineCameo.NET
Imports DevExpress.XtraRichEdit.Model
Imports System.Math

Partial Module modTrainStyles

    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim LegLength As Double = 0.0#
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim P3 As Point2d = Nothing
    Dim P4 As Point2d = Nothing
    Dim P5 As Point2d = Nothing
    Dim P6 As Point2d = Nothing
    Dim P7 As Point2d = Nothing
    Dim P8 As Point2d = Nothing
    Dim CbHem As Point2d = Nothing
    Private bReturnVal As Boolean = False
    Private lReturnVal As Long
    Private colLayerColor As System.Drawing.Color
    Dim BSideWaist As Point2d = Nothing
    Private iLayerNum As Integer = -1
    Dim dAngle As Double = 0.0#
    Dim BWaist As Double = 0.0#
    Dim TrainFinLength As Double = 0.0#
    Dim SideHem As Point2d = Nothing
    Dim CbWaist As Point2d = Nothing

    Friend Sub CutOnTrainPrincessFront(ByVal CfHem As Point2d, ByVal FCenterHem As Point2d, ByVal FSideHem As Point2d)
        Dim ePoint3 As New Point2d
        Dim ePoint4 As New Point2d
        Dim PFTHem As New Point2d
        Dim ePivot As New Point2d
        GetLayer(iLayerNum, colLayerColor, 7)
        ePivot.X = FSideHem.X
        ePivot.Y = FSideHem.Y - udtSetting.TrainLength / 2
        LocateMid(CfHem, ePivot, PFTHem)
        PFTHem.Y = PFTHem.Y + 2
        dpP0.X = FCenterHem.X
        ' The ±50 span makes the vertical through FCenterHem long enough to cross the train arc.
        ' ePoint3 is found only if the arc through ePivot, PFTHem and CfHem passes within that
        ' span.
        dpP0.Y = FCenterHem.Y + 50
        dpP1.X = FCenterHem.X
        dpP1.Y = FCenterHem.Y - 50
        FindArcInt(dpP0, dpP1, ePivot, PFTHem, CfHem, ePoint3, ePoint4, lReturnVal)
        AddLineBP(FSideHem, ePivot)
        AddLineBP(ePoint3, ePivot)
        AddLineBP(FCenterHem, ePoint3)

        GetLayer(iLayerNum, colLayerColor, 1)
        ' FCenterHem to ePoint3 is added again after the second GetLayer, so the centre front
        ' piece gets its own copy of the panel seam that the side piece drew at 298.
        AddLineBP(FCenterHem, ePoint3)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, ePoint3)
    End Sub

    Friend Sub CutOnTrainStraightFront(ByVal CfHem As Point2d, ByVal FSideHem As Point2d)
        Dim ePivot As New Point2d
        Dim ePoint As New Point2d

        '  Move train hemline up by 2" instead of down by 2" const

        ePivot.X = FSideHem.X
        ' The front train drops only half the train length at the side seam; TrainLength 20 puts
        ' the pivot 10 below FSideHem.
        ePivot.Y = FSideHem.Y - udtSetting.TrainLength / 2

        LocateMid(CfHem, ePivot, ePoint)
        ePoint.Y = ePoint.Y + 2
        AddArcBP(ePivot, ePoint, CfHem)
        AddLineBP(FSideHem, ePivot)
    End Sub

    Friend Sub CutOnTrainStraightBack(ByVal CbHem As Point2d, ByVal BSideHem As Point2d)
        Dim BTemplate As New Point2d
        ' create back train pivot

        Dim ePivot As New Point2d                   'pivot point of back train
        Dim ePoint As New Point2d
        Dim ePoint2 As New Point2d
        Dim eEndLine As New Point2d

        BTemplate.X = -gdBodyWidth
        ' Garment types or styles not listed here leave BTemplate.Y as constructed, while X is
        ' already -gdBodyWidth.
        Select Case giGarmentType
            Case 3, 16 'Top, Dress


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
            Case 7
                'need to check on the style of pants
                BTemplate.X = -gdBodyWidth

                ' With a centre back zipper the template point sits HipDepth below the waist, and
                ' 270 then adds a line from Y = 0 down to it; HipDepth 8 gives a line from 0 to
                ' -8.
                If udtStyle.BClosure = 1 Then
                    ' Cb Zipper
                    BTemplate.Y = -(udtSetting.HipDepth)
                Else
                    BTemplate.Y = 0.0
                End If

            Case 8, 18 'Jacket
                Select Case udtStyleText.LStyle
                    Case "Gathered"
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
        ePoint.Y = BSideHem.Y - (udtSetting.TrainLength / 2)    'train length mid
        AddLineBP(BSideHem, ePoint)
        'center train
        ePivot.X = CbHem.X
        ' The centre back drops the full TrainLength while the side drops half of it, and the arc
        ' is bowed 2 below the chord midpoint; TrainLength 20 gives drops of 20 and 10.
        ePivot.Y = CbHem.Y - udtSetting.TrainLength
        LocateMid(ePoint, ePivot, ePoint2)
        ePoint2.Y = ePoint2.Y - 2
        AddArcBP(ePoint, ePoint2, ePivot)

        eEndLine.X = -gdBodyWidth
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth

        ' P0 only fixes a direction 45° off the eEndLine to CbHem line. P1 is then placed
        ' LegLength + TrainLength from eEndLine along that direction, which is TrainLength farther
        ' out than CbHem.
        LegLength = LINELENGTH(eEndLine, CbHem)
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        ' P1 joins BTemplate directly here, while the princess and flared backs go through
        ' eEndLine.
        AddLineBP(P1, BTemplate)
        If udtStyle.BClosure = 1 And giGarmentType = 7 Then     'Cb Zipper
            dpP0.X = BTemplate.X
            dpP0.Y = 0.0
            AddLineBP(dpP0, BTemplate)
        End If
        ' P0 is reused as the arc's through point: 4.0 back from P1 toward eEndLine, then turned
        ' by -gdRAngle at the same 4.0 length.
        Locate(P1, eEndLine, 4.0, P0)
        LinePt(P1, P0, 4.0, -gdRAngle, P0)
        AddArcBP(ePivot, P0, P1)


    End Sub

    Friend Sub CutOnTrainPrincessBack(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal BSideHem As Point2d)

        ' create back train pivot
        Dim BTemplate As New Point2d
        Dim ePivot As New Point2d                   'pivot point of back train
        Dim ePoint As New Point2d
        Dim ePoint2 As New Point2d
        Dim eEndLine As New Point2d


        Dim ePParHem As New Point2d
        Dim PBTHem As New Point2d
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
        ' The vertical from BCenterHem runs only downward, because the back train arc lies below
        ' the hem.
        dpP1.Y = BCenterHem.Y - 50
        FindArcInt(BCenterHem, dpP1, ePoint, ePoint2, ePivot, ePParHem, PBTHem, lReturnVal)
        LocatePtArc(ePoint, ePoint2, ePivot, 0.25, P2)
        ' P3 sits 0.25 along the arc from ePivot, and 395 uses it as the through point, so the
        ' centre back piece follows the same curve as the full train arc.
        LocatePtArc(ePivot, ePoint2, ePoint, 0.25, P3)
        AddArcBP(ePoint, P2, ePParHem)
        AddLineBP(ePParHem, BCenterHem)

        eEndLine.X = -gdBodyWidth
        eEndLine.Y = BTemplate.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(eEndLine, CbHem)
        LinePt(eEndLine, CbHem, LegLength, DEG2RAD(-45.0), P0)
        Locate(eEndLine, P0, LegLength + udtSetting.TrainLength, P1)

        GetLayer(iLayerNum, colLayerColor, 2)
        ' The panel seam ePParHem to BCenterHem is drawn under both layer 8 and layer 2, once for
        ' each piece.
        AddLineBP(ePParHem, BCenterHem)
        AddArcBP(ePivot, P3, ePParHem)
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

End Module
