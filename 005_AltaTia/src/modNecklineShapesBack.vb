' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Math

Partial Module modNecklineShapesBack

	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
	Private LegLength As Double
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	Private HemAllowance As Double
	Private CBNeckPt As modStructures.Point2d
	Private FExtension As Double
	Private bReturnVal As Boolean
	Private lReturnVal As Long
	Private BUDartPoint As modStructures.Point2d
	Private BExtension As Double
	Private CbWaistPt As modStructures.Point2d
	Private BLDartPoint As modStructures.Point2d
	Private Int1 As modStructures.Point2d
	Private dAngle As Double
	Private BNeckPt As modStructures.Point2d
	Private dpMidDart As modStructures.Point2d
	Private CenterTop As modStructures.Point2d
	Private CenterBottom As modStructures.Point2d
	Private BShoulderPt As modStructures.Point2d
	Private NeckTop As modStructures.Point2d
	Private NeckBottom As modStructures.Point2d
	Private MidBladeLevel As Double

	''' <summary>
	''' Draws the back neck below a yoke, then the centre back edge for the chosen closure.
	''' </summary>
	Friend Sub DrawYokeBackNeckline(ByVal YokeDepth As Double)
		'
		' This draws the back bodice neckline below a yokesilhouette outline
		' to utilize the neckline tool codes from the neckline tool palette
		'
        Dim dpNeckPt As modStructures.Point2d

		dpNeckPt = New modStructures.Point2d
		' The component flag is forced to 7 while the yoke neckline is drawn and is restored at
		' the end. Any early exit added to this routine must restore giComponentFlag first.
		giTempComponentFlag = giComponentFlag
		Dim dpYokeBNeck As modStructures.Point2d
		dpYokeBNeck = New modStructures.Point2d
		giComponentFlag = 7
		
		gActiveCAD.SetLayer(-1, 132)
		gActiveCAD.SetColor(-1, colYBack)
		GetCbNeckPoint(CBNeckPt)
		GetExtensions(FExtension, BExtension)
		dpYokeBNeck.X =-gdBodyWidth
        dpYokeBNeck.Y = YokeDepth
		Select Case udtStyle.BDarts
			Case 0, 1, 3, 5
				dpNeckPt.X = gdpBNeckPt.X
				dpNeckPt.Y = gdpBNeckPt.Y
			Case 2
				' With BDarts 2 the neck point comes from the dart calculation, with the dart 3 in
				' from the centre back. BDarts values not listed in either block draw no neckline.
				dpP0.X = -(gdBodyWidth - 3)
				dpP0.Y = 0
                CalcBackNecklineDarts(dpP0, CBNeckPt.Y, dpNeckPt)
		End Select
		
		Select Case udtStyle.BDarts
			Case 0, 1, 3, 5
                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight

                AddArcBP(CBNeckPt, dpP1, dpNeckPt)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, dpNeckPt)
			Case 2
                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
                AddArcBP(CBNeckPt, dpP1, gdpLeftBackDt)

                LegLength = LENGTHOFARC(CBNeckPt, dpP1, gdpLeftBackDt)
                Locate(gdpRightBackDt, dpNeckPt, 0.25, P0)
                P0.Y = P0.Y - 0.1
                AddArcBP(gdpRightBackDt, P0, dpNeckPt)


                gdBNeckLength = LegLength + LENGTHOFARC(gdpRightBackDt, P0, dpNeckPt)
                DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)
                DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)
                TrueBackShoulderDart()
		End Select
		
		Select Case udtStyle.BClosure
			Case 1, 2
                AddLineBP(dpYokeBNeck, CBNeckPt)
                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CBNeckPt.Y - 1
			Case 3, 4
                DrawCB(dpYokeBNeck, CBNeckPt)
                ' The finished centre back length and the button start level are recorded for the
                ' closure drawing that follows.
                gdFinCBLength = LINELENGTH(dpYokeBNeck, CBNeckPt)
                gdBStartButton = CBNeckPt.Y
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CBNeckPt.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = dpYokeBNeck.Y

                AddLineBP(dpP0, dpP1)
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CBNeckPt.Y
                AddLineBP(CBNeckPt, dpP1)
                'draw start of button closure for CB
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = YokeDepth
                AddLineBP(dpYokeBNeck, dpP1)

                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CBNeckPt.Y - 1
                DrawCBText(dpP0)

			Case 0
				If udtStyle.YokeSeam <> 4 Then
					DrawCB(dpYokeBNeck, CBNeckPt)
					' The centre back line just drawn is fetched and tagged as the mirror line.
					bReturnVal = gActiveCAD.Last(glEHandle0)
					SetMirrorLineXData(glEHandle0)
				End If
			Case Else
		End Select
		
		' Seam allowances are added here only for closure 0. They go above the neck and below the
		' yoke line.
		If udtSetting.SeamAll>0 Then
			Select Case udtStyle.BClosure
				Case 0
					dpP1.X = -gdBodyWidth
					dpP1.Y = CBNeckPt.Y + udtSetting.SeamAll
					DrawHemlineSeam(CBNeckPt, dpP1)
					dpP1.X = -gdBodyWidth
					dpP1.Y = dpYokeBNeck.Y - udtSetting.SeamAll
					DrawHemlineSeam(dpYokeBNeck, dpP1)
				Case Else
			End Select
		End If
		
		giComponentFlag = giTempComponentFlag
	End Sub

	''' <summary>
	''' Draws the centre back pleat from the neck to the hem and records the pleat top in
	''' gdpCbPleatAtNeck.
	''' </summary>
	Friend Sub DrawCenterBackBoxPleat(ByVal CbNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d)
        '
        'Purpose: Based on the alternative neckline back that can be selected, draw
        'the CNB marking and side back hemline
        '

        GetHemAllowance(HemAllowance)

        ' Dress Shirt draws its own pleat markings and hem allowance, then returns before the
        ' neckline-based pleat logic.
        If udtStyleText.UStyle = "Dress Shirt" Then

            ' The pleat fold at the neck lies half the pleat width beyond the centre back.
            gdpCbPleatAtNeck.X = CbNeckPt.X - udtSetting.PleatWidth / 2
            gdpCbPleatAtNeck.Y = CbNeckPt.Y
            dpP0.X = CbNeckPt.X
            dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll
            dpP1.X = gdpCbPleatAtNeck.X
            dpP1.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)
            dpP0.X = gdpCbPleatAtNeck.X
            dpP0.Y = CbHem.Y
            dpP1.X = gdpCbPleatAtNeck.X
            dpP1.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)

            dpP0.X = CbNeckPt.X
            dpP0.Y = CbHem.Y - HemAllowance
            dpP1.X = gdpCbPleatAtNeck.X
            dpP1.Y = CbHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = gdpCbPleatAtNeck.X
            dpP0.Y = CbHem.Y
            dpP1.X = gdpCbPleatAtNeck.X
            dpP1.Y = CbHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            Exit Sub
        End If

        Select Case udtStyle.BNeckline
            Case 1, 17
                gdpCbPleatAtNeck.X = CbNeckPt.X - udtSetting.PleatWidth / 2
                If udtStyle.BYoke Then
                    gdpCbPleatAtNeck.Y = CbNeckPt.Y
                Else
                    ' Without a yoke, jewel necklines raise the pleat top by 0.25 plus a third of
                    ' the pleat width. For example, pleat width 1.5 puts it 0.75 out and 0.75 up.
                    gdpCbPleatAtNeck.Y = CbNeckPt.Y + 0.25 + udtSetting.PleatWidth / 3
                End If
            Case Else
                gdpCbPleatAtNeck.X = CbNeckPt.X - udtSetting.PleatWidth / 2
                gdpCbPleatAtNeck.Y = CbNeckPt.Y
        End Select

        If Not udtStyle.BYoke Then
            Select Case udtStyle.BNeckline
                Case 1, 17
                    dpP1.X = CbNeckPt.X - 0.25
                    dpP1.Y = CbNeckPt.Y
                    DrawMarkings(CbNeckPt, gdpCbPleatAtNeck)
                Case Else
                    DrawMarkings(CbNeckPt, gdpCbPleatAtNeck)
            End Select
        End If

        dpP1.X = gdpCbPleatAtNeck.X
        dpP1.Y = CbHem.Y
        DrawCB(gdpCbPleatAtNeck, dpP1)

        ' With no seam allowance, the hemline is drawn across the pleat. With an allowance, the
        ' hem allowance lines are drawn instead.
        If udtSetting.SeamAll = 0 Then
            dpP1.X = gdpCbPleatAtNeck.X
            dpP1.Y = CbHem.Y
            DrawHemline(CbHem, dpP1)
        End If

        If udtSetting.SeamAll > 0 Then
            Select Case udtStyle.BNeckline
                Case 1, 17
                    dpP0.X = CbNeckPt.X
                    dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll
                    dpP1.X = CbNeckPt.X - 0.25
                    dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                    DrawArcMarkings(gdpCbPleatAtNeck, dpP1, dpP0)
                Case Else
                    dpP0.X = CbNeckPt.X
                    dpP0.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
                    dpP1.X = gdpCbPleatAtNeck.X
                    dpP1.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = gdpCbPleatAtNeck.X
                    dpP0.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
                    DrawMarkings(dpP0, gdpCbPleatAtNeck)
            End Select
            ' Hem shapes 1, 4 and 6 take the hem allowance only when there is no hemline
            ' treatment. All other shapes use SeamAll.
            Select Case udtStyle.HemShape
                Case 1, 4, 6
                    If udtStyle.HemlineTreatment = 0 Then
                        dpP0.X = CbNeckPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = gdpCbPleatAtNeck.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = gdpCbPleatAtNeck.X
                        dpP0.Y = CbHem.Y
                        dpP1.X = gdpCbPleatAtNeck.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case Else
                    dpP0.X = CbNeckPt.X
                    dpP0.Y = CbHem.Y - udtSetting.SeamAll
                    dpP1.X = gdpCbPleatAtNeck.X
                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = gdpCbPleatAtNeck.X
                    dpP0.Y = CbHem.Y
                    dpP1.X = gdpCbPleatAtNeck.X
                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the back neckline for the selected style and records its length in gdBNeckLength for
    ''' the pieces that follow. It ends on layer 100 in colUFront, except for the early return in
    ''' style 4.
    ''' </summary>
    Friend Sub DrawBackNeckline(ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        '
        'Purpose: This drawing routine changes the basic bodice back neckline from the default
        'scoop neckline based on the selection chosen from the neckline open selection tool palette
        '

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
		GetExtensions(FExtension, BExtension)
		GetCbNeckPoint(CBNeckPt)

		BNeckPt.X = gdpBNeckPt.X
		BNeckPt.Y = gdpBNeckPt.Y
		
		BShoulderPt.X = gdpBShldPt.X
		BShoulderPt.Y = gdpBShldPt.Y

		
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 2"
            Case Else
        End Select
		
		
		' MidBladeLevel is halfway between the shoulder and arm depth levels, moved by BChestLevel
		' minus Armdrop. For example, shoulder Y 16 and arm depth Y 8 give 12, and BChestLevel 0.5
		' with Armdrop 1 gives 11.5.
		MidBladeLevel = gdpBShldPt.Y - ((gdpBShldPt.Y - gdpBArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
		
		' An unset style value of 0 is written back as 1, so it falls into the jewel neckline case
		' below.
		If udtStyle.BNeckline = 0 Then udtStyle.BNeckline = 1
		
		Select Case udtStyle.BNeckline
            Case 41
                DrawBackBellNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
 			Case 8
                DrawBackCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 22
                DrawBackDoubleDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 23
                DrawBackDoubleKeyholeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 43
                DrawBackDoublePointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 24
                DrawBackDoubleTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 30
                DrawBackHeartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 25
                DrawBackHexagonNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 26
                DrawBackHorseshoeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 27
                DrawBackInvertedTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 44
                DrawBackKnottedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 28
                DrawBackLacedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 40
                DrawBackOvalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 45
                DrawBackOpenCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 46
                DrawBackOpenScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 29
                DrawBackOpenSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
 			Case 39
                DrawBackPetalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 31
                DrawBackPointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 32
                DrawBackRoundedSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 33
                DrawBackScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 42
                DrawBackStarNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 34
                DrawBackSweetheartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
 			Case 35 ' True back neckline or modified back necklines
                DrawBackTeardropNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 36
                DrawBackTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 37
                DrawBackWideDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 38
                DrawWideVeeBackStyle(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 1, 17, 47
                DrawBackJewelNeckline(BNeckPt)
            Case 2
                DrawBackScoopNeckline(BNeckPt)
            Case 6
                DrawBackSquareNeckline(BNeckPt)
            Case 3
                DrawBackVNeckline(BNeckPt)
            Case 5
                DrawBackCurvedVeeNeckline(BNeckPt)
            Case 7
                DrawBackDiamondNeckline(BNeckPt, BackFinLength)
            Case 14
                DrawBackKeyholeNeckline(BNeckPt, BackFinLength)
            Case 12
                ' The clamp writes 6 back into udtSetting, so later code reads the clamped depth
                ' as well. This case only lowers CBNeckPt and draws nothing.
                If udtSetting.BNeckDepth > 6 Then udtSetting.BNeckDepth = 6
                CBNeckPt.Y = CBNeckPt.Y - udtSetting.BNeckDepth

            Case 13
                ' Keeps the centre back neck at least 1 below the shoulder point.
                If CBNeckPt.Y > BShoulderPt.Y Then
                    CBNeckPt.Y = BShoulderPt.Y - 1
                End If
                Select Case giBBodySide
                    Case 1
                        ' Mirrors the shoulder point across the centre back line at -gdBodyWidth.
                        ' For example, with gdBodyWidth 10 and X -6, the result is -14, which is 4
                        ' beyond the centre on the far side.
                        BShoulderPt.X = -gdBodyWidth - (gdBodyWidth - Abs(BShoulderPt.X))
                        dpP1.X = CBNeckPt.X - 0.5
                        dpP1.Y = CBNeckPt.Y
                        dpP0.X = BShoulderPt.X + 1
                        dpP0.Y = BShoulderPt.Y
                        AddLineBP(BShoulderPt, dpP0)
                        AddArcBP(CBNeckPt, dpP1, dpP0)
                    Case Else
                        dpP1.X = CBNeckPt.X + 0.5
                        dpP1.Y = CBNeckPt.Y
                        dpP0.X = BShoulderPt.X - 1
                        dpP0.Y = BShoulderPt.Y
                        AddLineBP(BShoulderPt, dpP0)
                        AddArcBP(CBNeckPt, dpP1, dpP0)
                End Select
            Case 16
                CalcBackUpperArmscyeInt(CBNeckPt.Y)
                AddLineBP(CBNeckPt, gdpBArmscyeInt)
            Case 18
                dpP1.X = CBNeckPt.X
                dpP1.Y = CBNeckPt.Y + 0.25
                AddArcBP(CBNeckPt, dpP1, BNeckPt)
            Case 10, 11
                Locate(BShoulderPt, BNeckPt, udtMeas.ShLth / 2 + 1.5, P0)
                dAngle = INCHtoRAD(BShoulderPt, P0, 1)
                LegLength = LINELENGTH(BShoulderPt, P0)
                LinePt(BShoulderPt, P0, LegLength, -dAngle, P0)
                ' gdTempLength is read from module-wide state, so it must be set before this style
                ' is drawn.
                Locate(BNeckPt, P0, gdTempLength, P0)
                dpP1.X = P0.X - 0.25
                dpP1.Y = P0.Y - 0.1
                Locate(BNeckPt, P0, 0.25, dpP1)
                ' Lowers the arc's middle point by 0.1 so that the curve bows slightly below the
                ' straight neck-to-P0 line.
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, P0)

                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = CBNeckPt.Y
                AddArcBP(P0, dpP1, CBNeckPt)
                ' Only the arc from P0 to the centre back goes into gdBNeckLength. The shorter arc
                ' from BNeckPt to P0 is not counted.
                gdBNeckLength = LENGTHOFARC(P0, dpP1, CBNeckPt)
            Case 4
                Select Case giBBodySide
                    Case 1
                        dpP0.X = -gdBodyWidth - (gdBodyWidth - Abs(BNeckPt.X))
                        dpP0.Y = BNeckPt.Y

                        dpP1.X = CBNeckPt.X - 0.5
                        dpP1.Y = CBNeckPt.Y
                        AddArcBP(CBNeckPt, dpP1, dpP0)
                        ' Returning here skips the layer and colour reset at the end of the
                        ' routine, so iLayerNum and LayerColor stay active.
                        Exit Sub
                    Case Else
                        dpP1.X = CBNeckPt.X + 0.5
                        dpP1.Y = CBNeckPt.Y
                        AddArcBP(CBNeckPt, dpP1, BNeckPt)
                End Select
            Case 19
                dpP0.X = BNeckPt.X + 0.25
                ' The collar band edge sits CollarWidth above the neck point, offset 0.25 either
                ' side to form the arc's start and middle.
                dpP0.Y = BNeckPt.Y + udtSetting.CollarWidth
                AddLineBP(BNeckPt, dpP0)

                dpP0.X = BNeckPt.X + 0.25
                dpP0.Y = BNeckPt.Y + udtSetting.CollarWidth
                dpP1.X = BNeckPt.X - 0.25
                dpP1.Y = BNeckPt.Y + udtSetting.CollarWidth
                dpP2.X = CBNeckPt.X
                dpP2.Y = BNeckPt.Y - 0.5 + udtSetting.CollarWidth
                AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = CBNeckPt.X
                dpP0.Y = BNeckPt.Y - 0.5 + udtSetting.CollarWidth
                dpP1.X = CBNeckPt.X
                dpP1.Y = BNeckPt.Y - 1 + udtSetting.CollarWidth

                dpP2.X = CBNeckPt.X
                dpP2.Y = CBNeckPt.Y
                ' BClosure decides how the centre back edge below the collar is drawn. Value 3
                ' adds an extension BExtension wide, 20 draws a solid line, and all other values
                ' draw markings plus a seam allowance when SeamAll is above zero.
                Select Case udtStyle.BClosure
                    Case 3
                        DrawMarkings(dpP0, dpP2)

                        dpP0.X = CBNeckPt.X - BExtension
                        dpP0.Y = CBNeckPt.Y
                        dpP1.X = CBNeckPt.X - BExtension
                        dpP1.Y = BNeckPt.Y - 0.5 + udtSetting.CollarWidth
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = CBNeckPt.X - BExtension
                        dpP0.Y = BNeckPt.Y - 0.5 + udtSetting.CollarWidth
                        dpP1.X = CBNeckPt.X - BExtension
                        dpP1.Y = CBNeckPt.Y
                        AddLineBP(dpP0, dpP1)
                    Case 20
                        AddLineBP(dpP0, dpP2)
                    Case Else
                        DrawMarkings(dpP0, dpP2)
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = CBNeckPt.X
                            dpP0.Y = BNeckPt.Y - 0.5 + udtSetting.CollarWidth
                            dpP1.X = CBNeckPt.X
                            dpP1.Y = dpP0.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CBNeckPt, dpP1)
                        End If
                End Select
        End Select
		
		' Layer 100 with colUFront is the state later drawing expects after this routine returns.
		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
	End Sub

	''' <summary>
	''' BDarts 7 and 2 draw the neck in two arcs around a neckline dart. Component 1 computes the
	''' dart points first. Other dart settings draw a single arc.
	''' </summary>
	Friend Sub DrawBackJewelNeckline(ByVal BNeckPt As modStructures.Point2d)
		'
		'Purpose: This draws the basic jewel or reverse scoop neckline
		'on the back drawing
		'

		GetCbNeckPoint(CBNeckPt)
		If udtStyle.BDarts = 7 Then  'observation dart on back of shoulder for torso gown as shown in old photo
			If giComponentFlag = 1 Then
				' The dart is placed BTorsoDartPosition in from the centre back at Y 0. For
				' example, gdBodyWidth 8 and position 3 give X -5.
				dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
				dpP0.Y = 0
                CalcBackNecklineDarts(dpP0, CBNeckPt.Y, BNeckPt)
                LegLength = LINELENGTH(dpP0, gdpLeftBackDt)
                ' Moves the right dart point along its own line from dpP0 so that both dart legs
                ' measured from dpP0 have the same length as the left leg.
                Locate(dpP0, gdpRightBackDt, LegLength, gdpRightBackDt)

                'record bodice back neckline point
                gdpBNeckPt.X = BNeckPt.X
                gdpBNeckPt.Y = BNeckPt.Y
            End If

            Select Case giComponentFlag
                Case 2
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBNeckPt.Y
                    dpP1.X = -(gdBodyWidth - 0.5)
                    dpP1.Y = CBNeckPt.Y
                    ' Component 2 draws one plain arc from the centre back to the neck, with no
                    ' dart gap.
                    AddArcBP(CBNeckPt, dpP1, BNeckPt)
                Case Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBNeckPt.Y
                    dpP1.X = -(gdBodyWidth - 0.5)
                    dpP1.Y = CBNeckPt.Y
                    AddArcBP(dpP0, dpP1, gdpLeftBackDt)

                    ' The neck length is the two arcs either side of the dart added together, so
                    ' the dart opening is left out.
                    LegLength = LENGTHOFARC(dpP0, dpP1, gdpLeftBackDt)

                    Locate(gdpRightBackDt, BNeckPt, 0.25, P0)
                    ' The arc's middle point sits 0.25 from the right dart point toward the neck,
                    ' lowered 0.1 so that the curve dips slightly.
                    P0.Y = P0.Y - 0.1
                    ' The section from the right dart to the neck is drawn on layer 105 in
                    ' colUSBack, and then layer 104 is restored.
                    gActiveCAD.SetLayer(-1, 105)
                    gActiveCAD.SetColor(-1, colUSBack)
                    AddArcBP(gdpRightBackDt, P0, BNeckPt)
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)
                    'record bodice back neckline  and length 
                    gdpBNeckPt.X = BNeckPt.X
                    gdpBNeckPt.Y = BNeckPt.Y

                    gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P0, BNeckPt) + LegLength
            End Select
			
		Else
			If udtStyle.BDarts = 2 Then
				If giComponentFlag = 1 Then
					dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
					dpP0.Y = 0
                    CalcBackNecklineDarts(dpP0, CBNeckPt.Y, BNeckPt)
                    LegLength = LINELENGTH(dpP0, gdpLeftBackDt)
                    Locate(dpP0, gdpRightBackDt, LegLength, gdpRightBackDt)
                    'record bodice back neckline point
                    gdpBNeckPt.X = BNeckPt.X
                    gdpBNeckPt.Y = BNeckPt.Y
                End If

                Select Case giComponentFlag
                    Case 2
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = CBNeckPt.Y
                        dpP1.X = -(gdBodyWidth - 0.5)
                        dpP1.Y = CBNeckPt.Y
                        AddArcBP(CBNeckPt, dpP1, BNeckPt)
                    Case Else
                        DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
                        DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                        TrueBackShoulderDart()

                        dpP1.X = CBNeckPt.X + 0.5
                        dpP1.Y = CBNeckPt.Y
                        ' Garment type 1 draws the neckline as markings instead of an outline.
                        Select Case giGarmentType
                            Case 1
                                DrawArcMarkings(CBNeckPt, dpP1, gdpLeftBackDt)
                            Case Else
                                AddArcBP(CBNeckPt, dpP1, gdpLeftBackDt)
                        End Select


                        LegLength = LENGTHOFARC(CBNeckPt, dpP1, gdpLeftBackDt)

                        Locate(gdpRightBackDt, BNeckPt, 0.25, P0)
                        P0.Y = P0.Y - 0.1
                        Select Case giGarmentType
                            Case 1
                                DrawArcMarkings(gdpRightBackDt, P0, BNeckPt)
                            Case Else
                                AddArcBP(gdpRightBackDt, P0, BNeckPt)
                        End Select
                        gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P0, BNeckPt) + LegLength
                End Select
            Else
                Select Case udtStyle.BDarts
                    Case 4
                        dpP0.X = -(gdBodyWidth - 3)
                        dpP0.Y = 0
                        If Not giComponentFlag = 2 Then
                            ' With component 2 the dart calculation is skipped, so the arc below
                            ' uses whatever gdpCbNeck, gdpBDartMidNeck and gdpBNeckPt already
                            ' hold.
                            CalcBackCenterDarts(dpP0, CBNeckPt.Y, BNeckPt)
                        End If
                        Select Case giGarmentType
                            Case 1
                                DrawArcMarkings(gdpCbNeck, gdpBDartMidNeck, gdpBNeckPt)
                            Case Else
                                AddArcBP(gdpCbNeck, gdpBDartMidNeck, gdpBNeckPt)
                        End Select

                        gdBNeckLength = LENGTHOFARC(gdpCbNeck, gdpBDartMidNeck, gdpBNeckPt)
                    Case Else
                        Select Case giBBodySide
                            Case 1
                                ' Mirrors the neck point across the centre back for the opposite
                                ' body side. For example, gdBodyWidth 8 and X -5 give -11. This
                                ' branch does not update gdBNeckLength.
                                BNeckPt.X = -(gdBodyWidth + (gdBodyWidth - Abs(BNeckPt.X)))
                                dpP1.X = -(gdBodyWidth + 0.5) + udtSetting.BNeckWidth
                                dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
                                AddArcBP(CBNeckPt, dpP1, BNeckPt)
                            Case Else
                                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                                dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
                                Select Case giGarmentType
                                    Case 1
                                        DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
                                    Case Else
                                        AddArcBP(CBNeckPt, dpP1, BNeckPt)
                                End Select

                                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
                        End Select
                End Select

            End If
        End If
    End Sub

	Friend Sub DrawBackScoopNeckline(ByVal BNeckPt As modStructures.Point2d)
        '
        'Purpose: This draws the basic back scoop neckline
        'on back of the bodice
        '

        GetCbNeckPoint(CBNeckPt)
        
        dpP1.X = CBNeckPt.X + 0.25
        dpP1.Y = CBNeckPt.Y
        ' The scoop is an arc to a corner and then a straight line to the neck point. With zero
        ' width and height settings, the corner is 0.6875 toward the centre back and 1.8125 above
        ' the centre back neck.
        dpP2.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
        AddArcBP(CBNeckPt, dpP1, dpP2)

        LegLength = LENGTHOFARC(CBNeckPt, dpP1, dpP2)

        dpP0.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
        AddLineBP(dpP0, BNeckPt)

        ' The neck length is the arc length plus the straight segment.
        gdBNeckLength = LegLength + LINELENGTH(dpP0, BNeckPt)
	End Sub

	Friend Sub DrawBackSquareNeckline(ByVal BNeckPt As modStructures.Point2d)
		'
		'Purpose: This draws the basic Square or reverse scoop neckline
		'on back of the bodice
		'

        GetCbNeckPoint(CBNeckPt)
        ' The square corner is 1 toward the centre back from the neck point, shifted by the width
        ' and height settings. This routine leaves gdBNeckLength unchanged.
        dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
        AddLineBP(dpP0, BNeckPt)

        dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
        AddLineBP(dpP0, CBNeckPt)
    End Sub

	Friend Sub DrawBackVNeckline(ByVal BNeckPt As modStructures.Point2d)
		'
		'Purpose: This draws the basic and finished v-neckline
		'

        GetCbNeckPoint(CBNeckPt)
        Select Case udtStyle.BClosure
            Case 0
                ' Garment type 5 gets a solid line, while other garment types get markings and,
                ' when there is a seam allowance, the allowance outline.
                If giGarmentType = 5 Then
                    AddLineBP(CBNeckPt, BNeckPt)
                Else
                    DrawMarkings(CBNeckPt, BNeckPt)
                End If
                gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)

                If giGarmentType <> 5 Then
                    If udtSetting.SeamAll > 0 Then
                        Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
                        ' P0 and P1 are the two ends of the neck line, each pushed SeamAll out at
                        ' right angles. Together they form the allowance edge parallel to the
                        ' neck.
                        LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)

                        Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
                        LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                        'make the center back seam allowance drawing
                        dpP1.X = CBNeckPt.X
                        dpP1.Y = 0
                        ' The allowance edge meets the centre back line (X = CBNeckPt.X) at Int1,
                        ' which becomes the allowance corner.
                        FindInt(P0, P1, CBNeckPt, dpP1, Int1)

                        ' draw CB seam allowance
                        DrawHemlineSeam(P1, Int1)
                        DrawCB(CBNeckPt, Int1)

                        ' A negative distance places P0 SeamAll beyond P1, away from the centre
                        ' back, to carry the allowance past the shoulder end.
                        Locate(P1, P0, -udtSetting.SeamAll, P0)
                        DrawHemlineSeam(P1, P0)

                        LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
                        DrawHemlineSeam(P0, P1)
                    End If
                End If
            Case Else
                AddLineBP(CBNeckPt, BNeckPt)
                gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)
        End Select
    End Sub

	Friend Sub DrawBackCurvedVeeNeckline(ByVal BNeckPt As modStructures.Point2d)
		'
		'Purpose: This draws the basic and finished v-neckline
		'

        GetCbNeckPoint(CBNeckPt)
        Select Case udtStyle.BClosure
            Case 0
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
                If giGarmentType = 5 Then
                    AddArcBP(CBNeckPt, dpP1, BNeckPt)
                Else
                    DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
                End If
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)

                If giGarmentType <> 5 Then
                    If udtSetting.SeamAll > 0 Then
                        dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                        dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight

                        ' P2 and P3 lie 3 and 3 minus SeamAll along the neck arc. P2 is then
                        ' pushed SeamAll out at right angles and becomes the middle point of the
                        ' allowance curve.
                        LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3, P2)
                        LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3 - udtSetting.SeamAll, P3)

                        LinePt(P2, P3, udtSetting.SeamAll, -gdRAngle, P2)

                        Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
                        LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)

                        Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
                        LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                        'make the center back seam allowance drawing
                        Int1.X = CBNeckPt.X
                        ' For the curved vee, the allowance corner sits straight above the centre
                        ' back neck by SeamAll.
                        Int1.Y = CBNeckPt.Y + udtSetting.SeamAll

                        dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                        dpP1.Y = Int1.Y + 0.25 + udtSetting.BNeckHeight


                        DrawHemlineSeamCurve(P1, P2, Int1)
                        DrawCB(CBNeckPt, Int1)

                        Locate(P1, P0, -udtSetting.SeamAll, P0)
                        DrawHemlineSeam(P1, P0)

                        LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
                        DrawHemlineSeam(P0, P1)
                    End If
                End If
            Case Else
                dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight

                AddArcBP(CBNeckPt, dpP1, BNeckPt)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
        End Select
    End Sub

	Friend Sub DrawBackDiamondNeckline(ByVal BNeckPt As modStructures.Point2d, ByVal BackFinLength As Double)
		'
		'Purpose: This draws the diamond shape back bodice with the diamond slit
		'located based on the bust dart balance point
		'
        Dim ButtonSize As Double
        Dim DiamondPt As modStructures.Point2d
        Dim DiamondBot As modStructures.Point2d
        ButtonSize = 0
        DiamondPt = New modStructures.Point2d
        DiamondBot = New modStructures.Point2d

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)

        DiamondPt.X = CBNeckPt.X
        ' The diamond top sits ButtonWidth plus 1 below the neck, and the bottom sits BNeckDepth
        ' further down. For example, neck Y 16, ButtonWidth 0.5 and depth 4 give 14.5 and 10.5.
        DiamondPt.Y = CBNeckPt.Y - (udtSetting.ButtonWidth + 1)

        DiamondBot.X = CBNeckPt.X
        DiamondBot.Y = DiamondPt.Y - udtSetting.BNeckDepth


        ' ButtonSize is half the diamond height and sets the level of the side point. In the
        ' example above, that is 2, putting the point at Y 12.5.
        ButtonSize = (DiamondPt.Y - DiamondBot.Y) / 2

        ' The diamond bottom is recorded as the centre back waist point for later pieces.
        gdpCbWaistPt.X = DiamondBot.X
        gdpCbWaistPt.Y = DiamondBot.Y

        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = CBNeckPt.Y
        AddArcBP(CBNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CBNeckPt, DiamondPt)
        Else
            DrawCB(CBNeckPt, DiamondPt)
        End If

        ' The diamond's side point is BTorsoDartPosition out from the centre back.
        dpP1.X = CBNeckPt.X + udtSetting.BTorsoDartPosition
        dpP1.Y = DiamondPt.Y - ButtonSize
        AddLineBP(DiamondPt, dpP1)
        AddLineBP(dpP1, DiamondBot)


        CircleMarking(DiamondPt)
        CircleMarking(DiamondBot)
        CircleMarking(CBNeckPt)

        Select Case udtStyle.BClosure
            Case 1
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
            Case 3
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
        End Select
    End Sub

	Friend Sub DrawBackKeyholeNeckline(ByVal BNeckPt As modStructures.Point2d, ByVal BackFinLength As Double)
        '
        'Purpose: This draws the keyhole neckline center back drawing which is
        'also based on the breastwidth measurement
        '

        Dim ButtonSize As Double
        Dim DiamondPt As modStructures.Point2d
        Dim DiamondBot As modStructures.Point2d
        ButtonSize = 0
        DiamondPt = New modStructures.Point2d
        DiamondBot = New modStructures.Point2d

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)

        ' This overrides the centre back neck from GetCbNeckPoint with 0.5 below the Cb
        ' measurement.
        CBNeckPt.Y = udtMeas.Cb - 0.5

        DiamondPt.X = CBNeckPt.X
        DiamondPt.Y = CBNeckPt.Y - (udtSetting.ButtonWidth + 1)

        DiamondBot.X = CBNeckPt.X
        DiamondBot.Y = DiamondPt.Y - udtSetting.BNeckDepth

        ButtonSize = (DiamondPt.Y - DiamondBot.Y) / 2

        gdpCbWaistPt.X = DiamondBot.X
        gdpCbWaistPt.Y = DiamondBot.Y

        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = CBNeckPt.Y
        AddArcBP(CBNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CBNeckPt, DiamondPt)
        Else
            DrawCB(CBNeckPt, DiamondPt)
        End If

        ' The keyhole curve bulges 0.25 plus BNeckWidth out from the centre back, just below its
        ' top.
        dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
        dpP1.Y = DiamondPt.Y - 0.25
        AddArcBP(DiamondPt, dpP1, DiamondBot)

        CircleMarking(DiamondPt)
        CircleMarking(DiamondBot)
        CircleMarking(CBNeckPt)

        Select Case udtStyle.BClosure
            Case 1
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
            Case 3
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
        End Select


    End Sub

	''' <summary>
	''' The raglan back neck point is moved 1.25 along the neck arc before the chosen style is drawn
	''' on layer 104.
	''' </summary>
	Friend Sub DrawRaglanBackNeckline()
		'
		'Purpose: This drawing routine changes the raglan back neckline from the default
		'square neckline based on the selection chosen from the neckline open selection tool palette
		'

        Dim iLayernum As Integer
        Dim LayerColor As System.Drawing.Color
        Dim BackFinLength As Double
		
        iLayernum = 104
        LayerColor = colUBack
        ' A fin length of 0 is passed to every style routine for raglan backs.
        BackFinLength = 0

        gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		CBNeckPt.X = -gdBodyWidth
		CBNeckPt.Y = udtMeas.Cb - 0.5
		
		
		dpP1.X = CBNeckPt.X + 0.5
		dpP1.Y = CBNeckPt.Y
		' Places gdpRaglanBMidNeck 1.25 along the arc through these three points. It is kept
		' globally and also becomes the neck point that every style routine below works from.
		LocatePtArc(gdpBNeckPt,dpP1,CBNeckPt, 1.25, gdpRaglanBMidNeck)
		BNeckPt.X = gdpRaglanBMidNeck.X
		BNeckPt.Y = gdpRaglanBMidNeck.Y


		
		Select Case udtStyle.BNeckline
			Case 41 ' True back neckline or modified back necklines
                DrawBackBellNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 22
                DrawBackDoubleDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 23
                DrawBackDoubleKeyholeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 43
                DrawBackDoublePointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 24
                DrawBackDoubleTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 30
                DrawBackHeartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 25
                DrawBackHexagonNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 26
                DrawBackHorseshoeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 27
                DrawBackInvertedTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 44
                DrawBackKnottedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 28
                DrawBackLacedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 40
                DrawBackOvalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 45
                DrawBackOpenCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 46
                DrawBackOpenScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 29
                DrawBackOpenSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
                ' Dress Back Necklines
            Case 39
                DrawBackPetalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 31
                DrawBackPointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 32
                DrawBackRoundedSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 33
                DrawBackScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 42
                DrawBackStarNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 34
                DrawBackSweetheartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 35 ' True back neckline or modified back necklines
                DrawBackTeardropNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 36
                DrawBackTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 37
                DrawBackWideDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 38
                DrawWideVeeBackStyle(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 1, 17, 47
                DrawBackJewelNeckline(BNeckPt)
            Case 2
                DrawBackScoopNeckline(BNeckPt)
            Case 6
                DrawBackSquareNeckline(BNeckPt)
            Case 3
                DrawBackVNeckline(BNeckPt)
            Case 7
                DrawBackDiamondNeckline(BNeckPt, BackFinLength)
            Case 14
                DrawBackKeyholeNeckline(BNeckPt, BackFinLength)
            Case 18
                ' For style 18 the centre back neck height comes from the garment length. ULength
                ' 1 gives 1, 2 or 3 gives RaiseWaist plus 2, and any other value gives 0.
                Select Case udtStyle.ULength
                    Case 1
                        CBNeckPt.Y = 1
                    Case 2, 3
                        CBNeckPt.Y = udtSetting.RaiseWaist + 2
                    Case Else
                        CBNeckPt.Y = 0
                End Select

                CBNeckPt.X = -gdBodyWidth
                dpP1.X = CBNeckPt.X
                dpP1.Y = CBNeckPt.Y + 0.25
                AddArcBP(CBNeckPt, dpP1, BNeckPt)
        End Select

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
	End Sub

	''' <summary>
	''' Draws the button extension beside the centre back opening for closures 1 and 3.
	''' </summary>
	Friend Sub DrawBackDiamondNeckButtonExtension(ByVal CbNeckPt As modStructures.Point2d)
		Dim ExtendW As Double
		Dim MarkWidth As Double
		Dim DiamondBot As modStructures.Point2d
		
		ExtendW = 0
		MarkWidth = 0
		DiamondBot = New modStructures.Point2d
		' The extension margin is 0.25 for buttons under 0.75 and 0.5 otherwise. MarkWidth is half
		' the button width plus that margin. For example, ButtonWidth 0.625 gives 0.5625.
		If udtSetting.ButtonWidth < 0.75 Then ExtendW = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then ExtendW = 0.5
		If udtStyle.BClosure = 3 Then
			MarkWidth = udtSetting.ButtonWidth / 2 + ExtendW
		End If
		Select Case udtStyle.BNeckline
			Case 30
				DiamondBot.X = CbNeckPt.X
				' The heart neckline uses a fixed opening depth of 3. Other necklines use
				' ButtonWidth plus 1, matching the diamond top.
				DiamondBot.Y = CbNeckPt.Y - 3
			Case Else
				DiamondBot.X = CbNeckPt.X
				DiamondBot.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)
		End Select
		
		Select Case udtStyle.BClosure
			Case 1, 3
				If udtStyle.BClosure = 1 Then
					' Draw up CB
					MarkWidth = udtSetting.ButtonWidth / 2 + ExtendW
				End If
				
				' The extension is drawn as a box MarkWidth wide on the far side of the centre
				' back, from the neck down to the opening bottom. Closures other than 1 and 3 draw
				' nothing.
				dpP0.X = CbNeckPt.X - MarkWidth
				dpP0.Y = CbNeckPt.Y
				dpP1.X = CbNeckPt.X - MarkWidth
				dpP1.Y = DiamondBot.Y
				AddLineBP(dpP0, dpP1)
				
				dpP1.X = CbNeckPt.X - MarkWidth
				dpP1.Y = CbNeckPt.Y
				AddLineBP(CbNeckPt,dpP1)
				dpP1.X = CbNeckPt.X - MarkWidth
				dpP1.Y = DiamondBot.Y
				AddLineBP(DiamondBot, dpP1)
				
				If udtStyle.BClosure = 1 Then
					MarkWidth = 0
				End If
			Case Else
		End Select
	End Sub

End Module
