' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSkirtClosures

	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private LegLength As Double
	Private FrontFinLength As Double
	Private BackFinLength As Double
	Private HemAllowance As Double
	Private CfHem As modStructures.Point2d
	Private CbHem As modStructures.Point2d
	Private FExtension As Double
	Private bReturnVal As Boolean
	Private colLayerColor As System.Drawing.Color
	Private BExtension As Double
	Private FSideHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private FHip As Double
	Private iLayerNum As Integer = - 1
	Private dExtension As Double
	Private DartPoint As modStructures.Point2d
	Private Casing As Double
	Private dPleatWidth As Double

    ''' <summary>
    ''' Draws the centre front edge of a skirt or dress skirt: the CF line, any closure extension,
    ''' wrap shape, box pleat, fold marking, and the waist and hem allowance corners. Inside this
    ''' procedure the parameter CfHem hides the module field of the same name. Waist points sit
    ''' above the hem in +Y, so allowances go +Y past the waist and -Y past the hem. Extensions go
    ''' +X from CF at X = 0.
    ''' </summary>
    Friend Sub SkirtFrontSeams(ByVal CfWaistPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, Optional ByVal LayerNum As Long = -1, Optional ByVal LayerColor As System.Drawing.Color = Nothing)
        ' ButtonAdjustment is 0.25 for buttons narrower than 0.75 and 0.5 otherwise. Both tests
        ' are needed because neither check alone sets the value for every width.
        Dim ButtonAdjustment As Double = 0
		
		If udtSetting.ButtonWidth < 0.75 Then ButtonAdjustment = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then ButtonAdjustment = 0.5
        
        If udtStyle.LWaist = 5 Then
            CfWaistPt.Y = CfWaistPt.Y + 2.5
        ElseIf udtStyle.LWaist = 11 Then
            CfWaistPt.Y = CfWaistPt.Y + udtSetting.WaistbandWidth
        End If

        GetHip(FHip, 0)
        GetExtensions(FExtension, BExtension)
        GetHemAllowance(HemAllowance)
		
        ' For garment types 3 and 16 the lower closure is copied from the upper closure into the
        ' shared udtStyle, so every later procedure sees the copied value. UClosure 11 and 12 both
        ' become LClosure 4.
        If giGarmentType = 3 Or giGarmentType = 16 Then
            Select Case udtStyle.UClosure
                Case 11, 12
                    udtStyle.LClosure = 4
                Case Else
                    udtStyle.LClosure = udtStyle.UClosure
            End Select

			' When udtStyleText.LStyle is "Wrap", the wrap branch below assigns FExtension again
			' for shapes 1 to 6. The values set here only stand when that text differs. With
			' FDartPosition 3, shape 1 gives 8, shapes 2 to 5 give 3, and shape 6 gives 6.
			Select Case udtStyle.LStyle
                Case 18
                    Select Case udtStyle.SkirtWrapShape
                        Case 1
                            FExtension = udtSetting.FDartPosition * 2 + 2
                        Case 2, 3, 4, 5
                            FExtension = udtSetting.FDartPosition
                        Case 6
                            GetHip(FHip, 0)
                            FSideHem.X = -FHip
                            FSideHem.Y = 0
                            FExtension = udtSetting.FDartPosition * 2
                    End Select
                    BExtension = 0
                    gdFHemlineExt = 0
                    gdBHemlineExt = 0
            End Select

			' The wrap dress extension reaches 1 past the mirrored front side waist. For example,
			' gdpFSideWaist.X = -9 gives FExtension 8.
			If udtStyleText.UStyle = "Wrap Dress" Then
				FExtension = - gdpFSideWaist.X - 1
			End If
		End If
		
		GetLayer(iLayerNum, colLayerColor, 1)

		If udtStyleText.LStyle = "Wrap" Then
            Select Case udtStyle.SkirtWrapShape
                Case 1
                    ' Wrap extension is BustPoint - 1 plus half the button width and its
                    ' adjustment, once or twice. For example, BustPoint 4 and ButtonWidth 1
                    ' (adjustment 0.5) give 7 for shape 1, 4 for shapes 2 to 5, and 5 for shape 6.
                    FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment) * 2 + 2
                Case 2, 3, 4, 5
                    FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment)
                Case 6
                    FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment) * 2
            End Select

			' The side hem point is placed at -FHip on Y = 0. Shape 6 sweeps its front edge round
			' to this point instead of to the CF hem.
			FSideHem.X = - FHip
			FSideHem.Y = 0
			BExtension = 0
			' gdFHemlineExt always equals the single-button value, so for shapes 2 to 5 it matches
			' FExtension. With the numbers above it is 4.
			gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment)
			gdBHemlineExt = 0
			
			dpP0.X = CfHem.X
			dpP0.Y = CfWaistPt.Y
			dpP1.X = FExtension
			dpP1.Y = CfWaistPt.Y
			' The waist line runs from CfHem.X, not CfWaistPt.X, out to the extension. The two
			' points must share X for this line to meet the CF line.
			AddLineBP(dpP0, dpP1)
			
			' Shape 6 draws no CF line, because its curved edge runs from the waist corner to the
			' side hem and never returns to CF.
			If udtStyle.SkirtWrapShape <> 6 Then
				dpP0.X = CfHem.X
				dpP0.Y = CfWaistPt.Y
				DrawCF(dpP0, CfHem)
			End If
			
			Select Case udtStyle.SkirtWrapShape
                Case 1
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y
                    ' Hem shapes 3 and 5 get a plain boundary line here instead of DrawHemline.
                    If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                        AddLineBP(CfHem, dpP1)
                    Else
                        DrawHemline(CfHem, dpP1)
                    End If
                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)
                Case 2
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(dpP0, CfHem)
                Case 3
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    ' Shape 3 runs straight down to 3 above the hem. The arc then starts there,
                    ' passes 0.25 lower on the same X, and ends on CF at the hem.
                    dpP1.Y = CfHem.Y + 3
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y + 3
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y + 2.75
                    dpP2.X = 0
                    dpP2.Y = CfHem.Y
                    AddArcBP(dpP0, dpP1, dpP2)
                Case 4
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    ' The second arc point sits 0.25 directly below the waist corner. It is the
                    ' only thing fixing the arc's direction as it leaves the waist.
                    dpP1.Y = CfWaistPt.Y - 0.25
                    dpP2.X = 0
                    dpP2.Y = CfHem.Y
                    AddArcBP(dpP0, dpP1, dpP2)
                Case 6
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y - 0.25
                    AddArcBP(dpP0, dpP1, FSideHem)
                Case 5
                    Dim FlareLineSegment As Double = 0
                    ' The front edge of shape 5 is ten equal arcs, each bulging 0.5 past
                    ' FExtension at its midpoint. For example, waist (0,25) and hem (0,0) give
                    ' LegLength 25 and segments of 2.5. The first arc runs 25 to 22.5 through Y
                    ' 23.75, and the tenth ends at Y 0. The arcs end at CfWaistPt.Y - LegLength,
                    ' which is the hem only when both points share X.
                    LegLength = LINELENGTH(CfWaistPt, CfHem)
                    FlareLineSegment = LegLength / 10

                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y
                    For i As Integer = 1 To 10
                        dpP1.X = FExtension + 0.5
                        dpP1.Y = dpP0.Y - (FlareLineSegment / 2)
                        dpP2.X = FExtension
                        dpP2.Y = dpP0.Y - FlareLineSegment
                        AddArcBP(dpP0, dpP1, dpP2)
                        dpP0.Y = dpP0.Y - FlareLineSegment
                    Next i
                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y
                    AddLineBP(CfHem, dpP0)
            End Select
			
			
			If udtStyleText.HemShape = "Straight" Then
				If udtStyle.HemlineTreatment = 0 Then
					If udtSetting.SeamAll > 0 Then
						If udtStyle.SkirtWrapShape = 1 Then
							' The hem allowance corner is drawn only for wrap shape 1 with a
							' straight, untreated hem. For example, FExtension 6, SeamAll 0.625,
							' HemAllowance 2 and hem Y 0 give a drop at X 6.625 from 0 to -2, then
							' a line back to CF at Y -2.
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
				End If
			End If
			
		Else
            Select Case udtStyle.LClosure
                Case 0, 4, 5, 21, 22
                    ' With a CF box pleat the outer edge, CF line, hem and fold text all move out
                    ' to PleatWidth. The hem line ends CfExtension below the hem there.
                    If udtStyle.CFBoxPleat Then
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(CfWaistPt, dpP1)
                        dpP0.X = udtSetting.PleatWidth
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfHem.Y
                        DrawCF(dpP0, dpP1)
                        dpP1.X = udtSetting.PleatWidth
                        dpP1.Y = CfHem.Y - udtSetting.CfExtension
                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            DrawHemline(CfHem, dpP1)
                        End If

                        dpP0.X = udtSetting.PleatWidth
                        ' The fold text is placed at the absolute height Y = 2, not relative to
                        ' the hem point.
                        dpP0.Y = 2
                        DrawPlaceOnFoldText(dpP0, gdRAngle)
                    End If

                    If udtStyleText.LStyle = "Gored" Then
                        dpP0.X = 0
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)
                        ' gActiveCAD.Last must run straight after DrawCF so that glEHandle0 holds
                        ' the CF line. Any drawing call placed between them would tag the wrong
                        ' entity as the mirror line.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                        dpP0.X = 0
                        dpP0.Y = 2
                        DrawPlaceOnFoldText(dpP0, gdRAngle)

                    Else
                        dpP0.X = 0
                        dpP0.Y = CfWaistPt.Y
                        ' Hem shape 8 gets a plain boundary at CF with no mirror tag and no fold
                        ' text.
                        Select Case udtStyle.HemShape
                            Case 8
                                AddLineBP(dpP0, CfHem)
                            Case Else
                                DrawCF(dpP0, CfHem)
                                ' With a box pleat the CF line is not tagged as the mirror line,
                                ' since the fold text sits at the pleat line instead.
                                If udtStyle.CFBoxPleat Then
                                Else
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    SetMirrorLineXData(glEHandle0)
                                    dpP0.X = 0
                                    dpP0.Y = 2
                                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                                End If

                        End Select
                    End If

                    ' Seam allowance is drawn only when SeamAll is positive. A zero or negative
                    ' SeamAll leaves the piece with no allowance lines at CF.
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtStyleText.LStyle = "Gored" Then
                                ' Gored pieces get a waist allowance at CF only with one or two
                                ' gores. With more gores the CF edge is a seam, and nothing is
                                ' added here.
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    If udtStyle.CFBoxPleat Then
                                    Else
                                        dpP1.X = 0
                                        dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                        DrawCF(CfWaistPt, dpP1)
                                    End If

                                End If
                            Else
                                If udtStyle.CFBoxPleat Then
                                Else
                                    dpP1.X = CfWaistPt.X
                                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                    DrawCF(CfWaistPt, dpP1)
                                End If

                            End If
                        Else
                            dpP1.X = CfWaistPt.X
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            DrawCF(CfWaistPt, dpP1)
                        End If

                        If udtStyle.CFBoxPleat Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = udtSetting.PleatWidth
                                dpP0.Y = CfWaistPt.Y
                                dpP1.X = udtSetting.PleatWidth
                                dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = udtSetting.PleatWidth
                                dpP0.Y = CfHem.Y
                                dpP1.X = udtSetting.PleatWidth
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = udtSetting.PleatWidth
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            ' With any hemline treatment the CF is extended only by SeamAll, not
                            ' by the hem allowance.
                            If CInt(udtStyle.HemlineTreatment) > 0 Then
                                dpP1.X = CfHem.X
                                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                DrawCF(CfHem, dpP1)
                            Else
                                ' Garment type 1 gets no hem extension at CF on the untreated
                                ' path.
                                If giGarmentType <> 1 Then
                                    If udtStyleText.LStyle = "Gored" Then
                                        dpP1.X = CfHem.X
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawCF(CfHem, dpP1)
                                    Else
                                        Select Case udtStyle.HemShape
                                            Case 3, 5, 7, 8, 9
                                                dpP1.X = CfHem.X
                                                dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                                DrawCF(CfHem, dpP1)
                                            Case Else
                                                ' A train style of 1 takes only SeamAll at the hem,
                                                ' as do hem shapes 3, 5, 7, 8 and 9.
                                                If udtStyle.TrainStyle = 1 Then
                                                    dpP1.X = CfHem.X
                                                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                                                    DrawCF(CfHem, dpP1)
                                                Else
                                                    dpP1.X = CfHem.X
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawCF(CfHem, dpP1)
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                        End If
                    End If

                Case 2
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    Select Case udtStyle.SkirtWrapShape
                        Case 6
                            dpP1.X = CfHem.X
                            ' Wrap shape 6 stops the CF line halfway down the knee depth. For
                            ' example, waist Y 24 and KneeDepth 22 end it at Y 13.
                            dpP1.Y = CfWaistPt.Y - (udtSetting.KneeDepth / 2)
                            DrawCF(dpP0, dpP1)
                        Case Else
                            DrawCF(dpP0, CfHem)
                    End Select
                    FSideHem.X = - FHip
                    FSideHem.Y = 0
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    ' Waist style 3 draws the waist extension with DrawCF. Every other waist style
                    ' uses a boundary line.
                    Select Case udtStyle.LWaist
                        Case 3
                            DrawCF(dpP0, dpP1)
                        Case Else
                            AddLineBP(dpP0, dpP1)
                    End Select

                    Select Case udtStyle.SkirtWrapShape
                        Case 1
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y
                            Select Case udtStyle.HemShape
                                Case 3, 5
                                    AddLineBP(CfHem, dpP1)
                                Case Else
                                    If udtStyle.TrainStyle = 1 Then
                                        AddLineBP(CfHem, dpP1)
                                    Else
                                        DrawHemline(CfHem, dpP1)
                                    End If
                            End Select

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(dpP0, dpP1)
                        Case 4
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y - 0.25
                            dpP2.X = 0
                            dpP2.Y = CfHem.Y
                            AddArcBP(dpP0, dpP1, dpP2)
                        Case 6
                            ' FExtension is reset to twice FDartPosition only now, after the waist
                            ' line above was drawn to the earlier value. The arc, the allowances
                            ' and the facing call at the end all use the new value.
                            GetHip(FHip, 0)
                            FSideHem.X = - FHip
                            FSideHem.Y = 0
                            FExtension = udtSetting.FDartPosition * 2
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y - 0.25
                            AddArcBP(dpP0, dpP1, FSideHem)
                        Case 5
                            Dim FlareLineSegment As Double = 0
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            ' Here the segment is a tenth of the waist Y rather than of the leg
                            ' length, so the ten arcs always finish at Y = 0. For example, waist Y
                            ' 24 gives steps of 2.4. The closing hem line is drawn to CfHem.Y, so
                            ' the two meet only when the hem is at Y = 0.
                            FlareLineSegment = CfWaistPt.Y / 10
                            For i As Integer = 1 To 10
                                dpP1.X = FExtension + 0.5
                                dpP1.Y = dpP0.Y - (FlareLineSegment / 2)
                                dpP2.X = FExtension
                                dpP2.Y = dpP0.Y - FlareLineSegment
                                AddArcBP(dpP0, dpP1, dpP2)
                                dpP0.Y = dpP0.Y - FlareLineSegment
                            Next
                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y
                            AddLineBP(CfHem, dpP0)
                        Case 2
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            AddLineBP(dpP0, CfHem)
                        Case 3
                            dpP0.X = FExtension
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y + 3
                            AddLineBP(dpP0, dpP1)
                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y + 3
                            dpP1.X = FExtension
                            dpP1.Y = CfHem.Y + 2.75
                            ' This arc ends halfway to CF, and a separate hem line closes the gap.
                            ' For example, FExtension 5 ends the arc at X 2.5.
                            dpP2.X = FExtension / 2
                            dpP2.Y = CfHem.Y
                            AddArcBP(dpP0, dpP1, dpP2)
                            AddLineBP(CfHem, dpP2)
                    End Select
                    ' Garment type 8 with wrap shape 1 gets an extra DrawCF line at twice
                    ' FDartPosition.
                    If giGarmentType = 8 Then
                        If udtStyle.SkirtWrapShape = 1 Then
                            dpP0.X = udtSetting.FDartPosition * 2
                            dpP0.Y = CfHem.Y
                            dpP1.X = dpP0.X
                            dpP1.Y = CfWaistPt.Y
                            DrawCF(dpP0, dpP1)
                        End If
                    End If
                    If udtSetting.SeamAll > 0 Then
                        ' Hemline treatment 6 takes the untreated path below.
                        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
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
                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                If udtStyle.SkirtWrapShape = 1 Then
                                    If udtStyle.TrainStyle <> 1 Then
                                        dpP0.X = FExtension + udtSetting.SeamAll
                                        dpP0.Y = CfHem.X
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
                            End If
                        End If
                    End If
                Case 7, 8
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - 2
                    ' The CF label sits 2 below the waist. The fold label below uses the same
                    ' offset at the extension.
                    DrawCFText(dpP0)
                    DrawCF(CfWaistPt, CfHem)
                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    DrawMarkings(dpP0, dpP1)
                    dpP0.X = FExtension
                    dpP0.Y = CfWaistPt.Y - 2
                    DrawFoldlineText(dpP0)
                    ' The fold is at FExtension and the outer edge at three times it, so the
                    ' facing folded back is twice the extension. For example, FExtension 1.25 puts
                    ' the fold at 1.25 and the edge at 3.75.
                    dpP0.X = FExtension * 3
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension * 3
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)

                    dpP1.X = FExtension * 3
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP1)

                    dpP0.X = FExtension * 3
                    dpP0.Y = CfHem.Y
                    AddLineBP(dpP0, CfHem)

                Case 1, 13, 14, 15
                    If udtStyleText.UStyle = "Wrap Dress" And udtStyle.HemShape = 6 Then
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        ' For a wrap dress with hem shape 6, the front edge curves from the waist
                        ' corner to 3 past CF on the far side at hem level.
                        dpP2.X = -3
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)

                        dpP1.X = 0
                        ' The CF line is drawn only down to half the waist height. For example,
                        ' waist Y 26 stops it at 13.
                        dpP1.Y = CfWaistPt.Y / 2
                        DrawCF(CfWaistPt, dpP1)
                    Else
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        If udtStyle.TrainStyle = 1 Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            Select Case udtStyle.HemShape
                                Case 3, 5, 9
                                    AddLineBP(CfHem, dpP1)
                                Case Else
                                    DrawHemline(CfHem, dpP1)
                            End Select
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                        DrawCF(CfWaistPt, CfHem)
                    End If
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    Select Case udtStyle.LWaist
                        Case 3
                            DrawCF(CfWaistPt, dpP1)
                        Case Else
                            AddLineBP(CfWaistPt, dpP1)
                    End Select
                    If giGarmentType = 8 Then
                        If udtStyle.LClosure = 1 Then
                            ' The button line sits half a button plus the adjustment from CF. For
                            ' example, ButtonWidth 0.75 puts it at 0.375 + 0.5 = 0.875.
                            dpP0.X = udtSetting.ButtonWidth / 2 + ButtonAdjustment
                            dpP0.Y = CfHem.Y
                            dpP1.X = udtSetting.ButtonWidth / 2 + ButtonAdjustment
                            dpP1.Y = CfWaistPt.Y
                            DrawCF(dpP0, dpP1)
                        End If
                    End If

                    If udtSetting.SeamAll > 0 Then
                        ' Hem shape 6 gets no hem allowance corner at the extension.
                        If udtStyle.HemShape <> 6 Then
                            If CInt(udtStyle.HemlineTreatment) > 0 And udtStyle.HemlineTreatment <> 6 Then
                                If udtStyle.TrainStyle <> 1 Then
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
                                End If
                            Else
                                If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 And udtStyle.HemShape <> 9 Then
                                    If udtStyle.TrainStyle <> 1 Then
                                        dpP0.X = FExtension + udtSetting.SeamAll
                                        dpP0.Y = CfHem.X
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
                            End If
                        End If
                    End If

                Case 3, 9, 10

                    Select Case giGarmentType
                        Case 3, 8, 16, 18
                            Select Case CStr(udtStyleText.LStyle)
                                Case "Gored"
                                    If udtStyle.HemlineSweep = 2 Then
                                        ' With HemlineSweep 2, only one or two gores draw anything
                                        ' at CF. More gores leave CF undrawn here.
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            If udtStyle.LClosure = 9 Then
                                                dpP1.X = 0
                                                ' The fly front starts 7 below the waist. The top 7
                                                ' are drawn with DrawCF and the rest as a boundary.
                                                ' For example, waist Y 25 starts the boundary at 18.
                                                dpP1.Y = CfWaistPt.Y - 7
                                                AddLineBP(dpP1, CfHem)
                                                DrawCF(CfWaistPt, dpP1)
                                                SkirtCutOnFlyFront(CfWaistPt)
                                            Else
                                                dpP0.X = 0
                                                dpP0.Y = CfWaistPt.Y
                                                AddLineBP(dpP0, CfHem)
                                            End If
                                        End If
                                    Else
                                        If udtStyle.LClosure = 9 Then
                                            dpP1.X = 0
                                            dpP1.Y = CfWaistPt.Y - 7
                                            AddLineBP(dpP1, CfHem)
                                            DrawCF(CfWaistPt, dpP1)
                                            SkirtCutOnFlyFront(CfWaistPt)
                                        Else
                                            dpP0.X = 0
                                            dpP0.Y = CfWaistPt.Y
                                            AddLineBP(dpP0, CfHem)
                                        End If

                                    End If

                                Case Else
                                    If udtStyle.LClosure = 9 Then
                                        dpP1.X = 0
                                        dpP1.Y = CfWaistPt.Y - 7
                                        AddLineBP(dpP1, CfHem)
                                        DrawCF(CfWaistPt, dpP1)
                                        SkirtCutOnFlyFront(CfWaistPt)
                                    Else
                                        dpP0.X = 0
                                        dpP0.Y = CfWaistPt.Y
                                        AddLineBP(dpP0, CfHem)
                                    End If

                            End Select
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = CfWaistPt.Y
                            AddLineBP(dpP0, CfHem)
                    End Select

                    ' The hem corner sits SeamAll outside CF and HemAllowance deep. It is skipped
                    ' for hem shapes 3, 5 and 9 and for train style 1.
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case giGarmentType
                                Case 3, 8, 16, 18
                                    Select Case udtStyleText.LStyle
                                        Case "Gored"
                                            If udtStyle.HemlineSweep = 2 Then
                                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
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
                                            Else
                                                Select Case udtStyle.HemShape
                                                    Case 3, 5, 9
                                                    Case Else
                                                        If udtStyle.TrainStyle = 1 Then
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
                                                End Select
                                            End If
                                        Case Else
                                            Select Case udtStyle.HemShape
                                                Case 3, 5, 9
                                                Case Else
                                                    If udtStyle.TrainStyle = 1 Then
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
                                            End Select
                                    End Select

                                Case Else
                                    Select Case udtStyle.HemShape
                                        Case 3, 5, 9
                                        Case Else
                                            If udtStyle.TrainStyle = 1 Then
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
                                    End Select
                            End Select

                        Else
                            ' With any hemline treatment the corner uses SeamAll for both width
                            ' and depth.
                            dpP0.X = CfHem.X + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = CfHem.X + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - udtSetting.SeamAll
                            dpP1.X = CfHem.X + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)

                        End If
                    End If
            End Select
        End If
		
		' A facing is drawn for wrap skirts that are not shape 1 on garments 3 and 16. On garments
		' 8 and 18 it is drawn for closure 2 unless the wrap shape is 1. FSideHem is passed as the
		' module field holds it.
		Select Case giGarmentType
			Case 3, 16
				If udtStyleText.LStyle = "Wrap" And udtStyle.SkirtWrapShape <> 1 Then
					SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
				End If
			Case 8, 18
				If udtStyle.LClosure = 2 Then
					If udtStyle.SkirtWrapShape = 1 Then
					Else
						SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
					End If
				End If
		End Select
		
		GetLayer(iLayerNum, colLayerColor, 1)
	End Sub

	''' <summary>
	''' Draws the centre back edge of a skirt: the CB line, box pleat, closure extension,
	''' seated-figure darts and the waist and hem allowances. Garment types 3 and 16 are handed off
	''' to SkirtBackSeamsDresses.
	''' </summary>
	Friend Sub SkirtBackSeams(ByVal CbWaistPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d, Optional ByVal LayerNum As Long = -1, Optional ByVal LayerColor As System.Drawing.Color = Nothing)

        Dim dHemAdjustment As Double = 0
		
		' Garment types 3 and 16 return here, so nothing below runs for them.
		If giGarmentType = 3 Or giGarmentType = 16 Then
			SkirtBackSeamsDresses(CbWaistPt, CbHem, LayerNum, LayerColor)
			Exit Sub
		End If

		' BExtension is forced to 0 and GetExtensions is not called. The closure 6 extension lines
		' therefore sit at X = -gdBodyWidth.
		BExtension = 0
		' Casing starts at 0 for every waist style and style. Only "Paper Bag" sets it below.
		Casing = 0
		If udtStyle.LWaist <> 3 Then
			Casing = 0
		End If
		
		If udtStyleText.LStyle = "Pull On" Then Casing = 0
		
		' "Paper Bag" always takes a casing of 5, whatever the waist style.
		If udtStyleText.LStyle = "Paper Bag" Then Casing = 5
		
		If udtStyle.LWaist = 5 Then
			
			CbWaistPt.Y = CbWaistPt.Y + 2.5
		ElseIf udtStyle.LWaist = 11 Then 
			CbWaistPt.Y = CbWaistPt.Y + udtSetting.WaistbandWidth
		End If

		' Train style 1 draws only the CB line. It sets no hem allowance, layer, darts or kick
		' pleat.
		If udtStyle.TrainStyle = 1 Then
			DrawCB(CbWaistPt, CbHem)
			
		Else
			GetHemAllowance(HemAllowance)
			GetLayer(iLayerNum, colLayerColor, 2)
            ' Seated-figure darts are drawn only for garment 8 with SeatedFigure set, or for
            ' garment 14, and only for the listed styles.
            If (udtMeas.SeatedFigure And giGarmentType = 8) Or (giGarmentType = 14) Then
                Select Case udtStyleText.LStyle
                    Case "Box Pleats", "Gathered", "Paper Bag", "Asymmetrical", "Petticoat"
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                dHemAdjustment = udtSetting.BDartPosition
                            Case Else
                                ' The dart apex sits an eighth of the hip circumference in from
                                ' CB. For example, HipCir 38 gives 4.75.
                                dHemAdjustment = udtMeas.HipCir / 4 / 2
                        End Select
                        DartPoint.X = CbWaistPt.X + dHemAdjustment
                        ' Three darts sit at 95, 85 and 75 percent of the waist height, each 1
                        ' wide at CB. For example, waist Y 30 gives darts at 28.5, 25.5 and 22.5,
                        ' with legs 0.5 above and below each.
                        DartPoint.Y = CbWaistPt.Y * 0.95
                        dpP2.X = CbWaistPt.X
                        dpP2.Y = DartPoint.Y
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = DartPoint.Y + 0.5
                        dpP1.X = dpP0.X
                        dpP1.Y = DartPoint.Y - 0.5
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(dpP2, DartPoint)
                        DartPoint.Y = CbWaistPt.Y * 0.85
                        dpP2.X = CbWaistPt.X
                        dpP2.Y = DartPoint.Y
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = DartPoint.Y + 0.5
                        dpP1.X = dpP0.X
                        dpP1.Y = DartPoint.Y - 0.5
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(dpP2, DartPoint)

                        DartPoint.Y = CbWaistPt.Y * 0.75
                        dpP2.X = CbWaistPt.X
                        dpP2.Y = DartPoint.Y
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = DartPoint.Y + 0.5
                        dpP1.X = dpP0.X
                        dpP1.Y = DartPoint.Y - 0.5
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(dpP2, DartPoint)
                End Select
            End If

            Select Case udtStyle.LClosure
                Case 0, 1, 2, 3, 5, 7, 8, 9, 10, 13, 14, 21, 22
                    ' The back box pleat edge lies PleatWidth beyond -gdBodyWidth. Its hem line
                    ' ends at the absolute Y -CbExtension.
                    If udtStyle.CbBoxPleat Then
                        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                        dpP1.Y = CbHem.Y
                        DrawCB(dpP0, dpP1)
                        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                        dpP1.Y = -udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            If udtStyle.HemShape = 5 Then
                                AddLineBP(CbHem, dpP1)
                            Else
                                DrawHemline(CbHem, dpP1)
                            End If
                        End If
                    End If

                    ' Only one or two gores put a fold at CB and tag it as the mirror line. More
                    ' gores make CB a plain seam edge.
                    If udtStyleText.LStyle = "Gored" Then
                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                            DrawCB(CbWaistPt, CbHem)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        Else
                            AddLineBP(CbWaistPt, CbHem)
                        End If
                    Else
                        DrawCB(CbWaistPt, CbHem)
                        If udtStyle.CbBoxPleat Then
                        Else
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If
                    End If

                    If udtSetting.SeamAll > 0 Then
                        If Not udtStyle.CbBoxPleat Then
                            If udtStyleText.LStyle = "Gored" Then
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    dpP1.X = CbHem.X
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    DrawCB(CbWaistPt, dpP1)

                                End If
                            Else
                                dpP1.X = CbHem.X
                                ' The waist allowance includes the casing. For example, Casing 5
                                ' and SeamAll 0.5 extend CB 5.5 above the waist.
                                dpP1.Y = CbWaistPt.Y + Casing + udtSetting.SeamAll
                                DrawCB(CbWaistPt, dpP1)
                                dpP1.X = CbHem.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawCB(CbHem, dpP1)
                            End If
                        End If

                        If udtStyle.CbBoxPleat Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If Not udtStyle.HemShape = 5 Then
                                    dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                    dpP0.Y = CbWaistPt.Y
                                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                    dpP0.Y = CbHem.Y
                                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                    dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CbHem.X
                                    dpP0.Y = -(udtSetting.CbExtension + HemAllowance)
                                    dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
                                    dpP1.Y = -(udtSetting.CbExtension + HemAllowance)
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            End If
                        Else
                            If CStr(udtStyleText.LStyle) = "Gored" Then
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    DrawCB(CbWaistPt, dpP1)
                                    If udtStyle.HemlineTreatment > 0 Then
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        DrawCB(CbHem, dpP1)
                                    Else
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(CbHem, dpP1)
                                    End If
                                Else
                                    If udtStyle.HemlineTreatment > 0 Then
                                        dpP0.X = CbHem.X - udtSetting.SeamAll
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                    Else
                                        dpP0.X = CbHem.X - udtSetting.SeamAll
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(dpP0, dpP1)
                                        dpP0.X = CbHem.X
                                        dpP0.Y = CbHem.Y - HemAllowance
                                        dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(dpP0, dpP1)
                                    End If
                                End If
                            Else
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                DrawCB(CbWaistPt, dpP1)
                                If udtStyle.HemlineTreatment > 0 Then
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                    DrawCB(CbHem, dpP1)
                                Else
                                    If udtStyle.HemShape = 5 Then
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        DrawCB(CbHem, dpP1)
                                    Else
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(CbHem, dpP1)
                                    End If
                                End If
                            End If
                        End If
                    End If

                Case 4

                    Select Case giGarmentType
                        Case 3, 8, 16, 18
                            Select Case CStr(udtStyleText.LStyle)
                                Case "Gored"

                                    If udtStyle.HemlineSweep = 2 Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CfHem.Y
                                            AddLineBP(CbWaistPt, dpP1)
                                        End If
                                    Else
                                        If udtStyle.TrainStyle = 1 Then
                                            DrawMarkings(CbWaistPt, CbHem)
                                        Else
                                            AddLineBP(CbWaistPt, CbHem)
                                        End If
                                    End If
                                Case Else
                                    If udtStyle.TrainStyle = 1 Then
                                        DrawMarkings(CbWaistPt, CbHem)
                                    Else
                                        AddLineBP(CbWaistPt, CbHem)
                                    End If

                            End Select
                        Case Else
                            AddLineBP(CbWaistPt, CbHem)
                    End Select

                    If udtSetting.SeamAll > 0 Then
                        If Not giGarmentType = 1 Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If CStr(udtStyleText.LStyle) = "Gored" Then
                                    If udtStyle.HemlineSweep = 2 Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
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
                                        If udtStyle.TrainStyle = 1 Then
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                            dpP0.X = CbHem.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbHem.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    End If
                                Else
                                    Select Case udtStyle.HemShape
                                        Case 3, 5, 7, 8, 9
                                        Case Else
                                            If udtStyle.TrainStyle = 1 Then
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
                                    End Select
                                End If
                            Else
                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbHem.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbHem.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                Case 6
                    DrawCB(CbWaistPt, CbHem)
                    ' BExtension is 0 in this procedure, so this extension outline lies on X =
                    ' -gdBodyWidth.
                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + BExtension)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    AddLineBP(dpP0, CbWaistPt)
                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbHem.Y
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(dpP0, CbHem)
                    Else
                        DrawHemline(dpP0, CbHem)
                    End If

                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.HemlineTreatment > 0 Then
                        Else
                            dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    End If

            End Select
            Select Case giGarmentType
                Case 3, 16
                    If giComponentFlag = 5 Then
                        If udtStyle.BKickPleat Then
                            DrawBackKickPleat(BSideHem.Y)
                        End If
                    End If
                Case Else
                    If udtStyle.BKickPleat Then
                        DrawBackKickPleat(BSideHem.Y)
                    End If
            End Select


			GetLayer(iLayerNum, colLayerColor, 2)
		End If
	End Sub

	''' <summary>
	''' Draws the centre front of an empire-waist skirt piece with the same wrap, box pleat and
	''' closure rules as the skirt front. Both points are ByRef and are changed for the caller.
	''' </summary>
	Friend Sub EmpireFrontSeams(ByRef CfWaistPt As modStructures.Point2d, ByRef CfHem As modStructures.Point2d, ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)
		'Purpose: Construct front center lines including final front seams
        Dim ButtonAdjustment As Double = 0
		
		' Layer and colour come straight from the parameters here, not from GetLayer.
		gActiveCAD.SetLayer(- 1, LayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)

		' The lower closure is copied from the upper one for every garment type, not only for 3
		' and 16. UClosure 11 and 12 become 4, written into the shared udtStyle.
		Select Case udtStyle.UClosure
            Case 11, 12
                udtStyle.LClosure = 4
            Case Else
                udtStyle.LClosure = udtStyle.UClosure
        End Select

		If udtSetting.ButtonWidth < 0.75 Then ButtonAdjustment = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then ButtonAdjustment = 0.5
		GetExtensions(FExtension, BExtension)
		' The first argument is the front slot and the second the back slot, matching the call in
		' EmpireBackSeams.
		GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
		' CfWaistPt is passed ByRef, so forcing X to 0 also moves the caller's point onto the
		' centre front line at X = 0.
		CfWaistPt.X = 0
		dPleatWidth = udtSetting.PleatWidth

		' Garment 3 with ULength 3 and LStyle 6 uses only SeamAll at the hem. Otherwise only hem
		' shape 1 with no treatment and an LStyle other than 20 gets HemWidth.
		If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyle.LStyle = 6 Then
			HemAllowance = udtSetting.SeamAll
		Else
			Select Case udtStyle.HemShape
				Case 1
					If udtStyle.HemlineTreatment > 0 Then
						HemAllowance = udtSetting.SeamAll
					Else
                        Select Case udtStyle.LStyle
                            Case 20
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                HemAllowance = udtSetting.HemWidth
                        End Select
					End If
				Case Else
					HemAllowance = udtSetting.SeamAll
			End Select
		End If

		' This runs after the choice above, so train style 1 always ends with SeamAll.
		If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll

		Select Case udtStyle.LStyle
			Case 18
				Select Case udtStyle.SkirtWrapShape
					Case 1
						' Same formulas as the skirt wrap. For example, BustPoint 4.5 and
						' ButtonWidth 0.5 (adjustment 0.25) give 6.5 for shape 1, 4 for shapes 2
						' to 5, and 4.5 for shape 6. gdFHemlineExt is 4.
						FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment) * 2 + 2
					Case 2, 3, 4, 5
						FExtension = udtMeas.BustPoint - 1 + udtSetting.ButtonWidth / 2 + ButtonAdjustment
					Case 6
						FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment) * 2
				End Select
				BExtension = 0
				gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonAdjustment)
				gdBHemlineExt = 0

				dpP0.X = CfHem.X
				dpP0.Y = CfWaistPt.Y
				dpP1.X = FExtension
				dpP1.Y = CfWaistPt.Y
				AddLineBP(dpP0, dpP1)

				If udtStyle.SkirtWrapShape <> 6 Then
					dpP0.X = CfHem.X
					dpP0.Y = CfWaistPt.Y
					DrawCF(dpP0, CfHem)
				End If

				Select Case udtStyle.SkirtWrapShape
					Case 1
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y
						If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
							AddLineBP(CfHem, dpP1)
						Else
							DrawHemline(CfHem, dpP1)
						End If
						dpP0.X = FExtension
						dpP0.Y = CfHem.Y
						dpP1.X = FExtension
						dpP1.Y = CfWaistPt.Y
						AddLineBP(dpP0, dpP1)
					Case 2
						dpP0.X = FExtension
						dpP0.Y = CfWaistPt.Y
						AddLineBP(dpP0, CfHem)
					Case 3
						dpP0.X = FExtension
						dpP0.Y = CfWaistPt.Y
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y + 3
						AddLineBP(dpP0, dpP1)
						dpP0.X = FExtension
						dpP0.Y = CfHem.Y + 3
						dpP1.X = FExtension
						dpP1.Y = CfHem.Y + 2.75
						dpP2.X = 0
						dpP2.Y = CfHem.Y
						AddArcBP(dpP0, dpP1, dpP2)
					Case 4
						dpP0.X = FExtension
						dpP0.Y = CfWaistPt.Y
						dpP1.X = FExtension
						dpP1.Y = CfWaistPt.Y - 0.25
						dpP2.X = 0
						dpP2.Y = CfHem.Y
						AddArcBP(dpP0, dpP1, dpP2)
					Case 6
						dpP0.X = FExtension
						dpP0.Y = CfWaistPt.Y
						dpP1.X = FExtension
						dpP1.Y = CfWaistPt.Y - 0.25
                        ' The side hem point is placed at -FHip on Y = 0, as in SkirtFrontSeams.
                        GetHip(FHip, 0)
                        FSideHem.X = -FHip
                        FSideHem.Y = 0
                        AddArcBP(dpP0, dpP1, FSideHem)
                    Case 5
                        Dim FlareLineSegment As Double = 0
                        LegLength = LINELENGTH(CfWaistPt, CfHem)
                        FlareLineSegment = LegLength / 10

                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        For i As Integer = 1 To 10
                            dpP1.X = FExtension + 0.5
                            dpP1.Y = dpP0.Y - (FlareLineSegment / 2)
                            dpP2.X = FExtension
                            dpP2.Y = dpP0.Y - FlareLineSegment
                            AddArcBP(dpP0, dpP1, dpP2)
                            dpP0.Y = dpP0.Y - FlareLineSegment
                        Next i
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        AddLineBP(CfHem, dpP0)
                End Select

				If udtStyleText.HemShape = "Straight" Then
					If udtStyle.HemlineTreatment = 0 Then
						If udtSetting.SeamAll > 0 Then
							If udtStyle.SkirtWrapShape = 1 Then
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
					End If
				End If

				' Every wrap shape except 1 gets a front facing, on any garment type.
				If Not udtStyle.SkirtWrapShape = 1 Then
					SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
				End If

			Case Else

	            Select Case udtStyle.LClosure
	                Case 0, 5
	                    If udtStyle.CFBoxPleat Then
	                        dpP0.X = dPleatWidth
	                        dpP0.Y = CfWaistPt.Y
	                        dpP1.X = dPleatWidth
	                        dpP1.Y = CfHem.Y
	                        AddLineBP(dpP0, dpP1)
	                        dpP1.X = dPleatWidth
	                        dpP1.Y = CfWaistPt.Y
	                        AddLineBP(CfWaistPt, dpP1)
	                        dpP1.X = dPleatWidth
	                        dpP1.Y = CfHem.Y - udtSetting.CfExtension
	                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
	                            AddLineBP(CfHem, dpP1)
	                        Else
	                            DrawHemline(CfHem, dpP1)
	                        End If
	                    End If

	                    DrawCF(CfWaistPt, CfHem)
	                    If udtStyle.CFBoxPleat Then
	                    Else
	                        bReturnVal = gActiveCAD.Last(glEHandle0)
	                        SetMirrorLineXData(glEHandle0)
	                    End If

	                    dpP0.X = CfWaistPt.X
	                    ' The fold text sits 2 above the hem. The skirt front places it at the
	                    ' absolute height Y = 2 instead.
	                    dpP0.Y = CfHem.Y + 2
	                    DrawPlaceOnFoldText(dpP0, gdRAngle)

	                    ' Garment 3 with ULength 3 and a "Yoked" lower style gets SeamAll at both
	                    ' ends of CF, even when SeamAll is zero.
	                    If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
	                        dpP1.X = 0
	                        dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
	                        DrawHemlineSeam(CfWaistPt, dpP1)


	                        dpP1.X = 0
	                        dpP1.Y = CfHem.Y - udtSetting.SeamAll
	                        DrawHemlineSeam(CfHem, dpP1)
	                    Else
	                        If udtSetting.SeamAll > 0 Then
	                            If udtStyle.CFBoxPleat Then
	                            Else
	                                dpP1.X = 0
	                                dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
	                                DrawHemlineSeam(CfWaistPt, dpP1)
	                            End If

	                            If udtStyle.CFBoxPleat Then
	                                If udtStyleText.HemlineTreatment = "None" Then
	                                    dpP0.X = dPleatWidth + udtSetting.SeamAll
	                                    dpP0.Y = CfHem.Y
	                                    dpP1.X = dPleatWidth + udtSetting.SeamAll
	                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
	                                    DrawHemlineSeam(dpP0, dpP1)
	                                    dpP0.X = CfHem.X
	                                    dpP0.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
	                                    dpP1.X = dPleatWidth + udtSetting.SeamAll
	                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
	                                    DrawHemlineSeam(dpP0, dpP1)
	                                End If
	                            Else
	                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
	                                    dpP1.X = 0
	                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - udtSetting.SeamAll
	                                    DrawHemlineSeam(CfHem, dpP1)
	                                Else
	                                    dpP1.X = 0
	                                    dpP1.Y = CfHem.Y - HemAllowance
	                                    DrawHemlineSeam(CfHem, dpP1)
	                                End If
	                            End If
	                        End If
	                    End If

	                ' These closures extend the front to FExtension, and the hem across the
	                ' extension is drawn as a hemline seam. For the yoked dress case it is a
	                ' boundary instead, and no corner follows.
	                Case 1, 2, 7, 8, 13, 14
	                    DrawCF(CfWaistPt, CfHem)
	                    dpP1.X = FExtension
	                    dpP1.Y = CfWaistPt.Y
	                    AddLineBP(CfWaistPt, dpP1)
	                    dpP1.X = FExtension
	                    dpP1.Y = CfHem.Y
	                    If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
	                        AddLineBP(CfHem, dpP1)
	                    Else
	                        DrawHemlineSeam(CfHem, dpP1)
	                    End If

	                    dpP0.X = FExtension
	                    dpP0.Y = CfHem.Y
	                    dpP1.X = FExtension
	                    dpP1.Y = CfWaistPt.Y
	                    AddLineBP(dpP0, dpP1)

	                    If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
	                    Else
	                        If udtSetting.SeamAll > 0 Then
	                            dpP0.X = FExtension + udtSetting.SeamAll
	                            dpP0.Y = CfHem.Y
	                            dpP1.X = FExtension + udtSetting.SeamAll
	                            dpP1.Y = CfHem.Y - HemAllowance
	                            DrawHemlineSeam(dpP0, dpP1)
	                            dpP0.X = CfWaistPt.X
	                            dpP0.Y = CfHem.Y - HemAllowance
	                            dpP1.X = FExtension + udtSetting.SeamAll
	                            dpP1.Y = CfHem.Y - HemAllowance
	                            DrawHemlineSeam(dpP0, dpP1)
	                        End If
	                    End If

	                Case 3, 15
	                    AddLineBP(CfWaistPt, CfHem)
	                    If udtSetting.SeamAll > 0 Then
	                        dpP0.X = FExtension + udtSetting.SeamAll
	                        dpP0.Y = CfHem.Y
	                        dpP1.X = FExtension + udtSetting.SeamAll
	                        dpP1.Y = CfHem.Y - HemAllowance
	                        DrawHemlineSeam(dpP0, dpP1)
	                        dpP0.X = CfWaistPt.X
	                        dpP0.Y = CfHem.Y - HemAllowance
	                        dpP1.X = FExtension + udtSetting.SeamAll
	                        dpP1.Y = CfHem.Y - HemAllowance
	                        DrawHemlineSeam(dpP0, dpP1)
	                    End If

	            End Select

		End Select
	End Sub

	''' <summary>
	''' Draws the centre back for dress skirts (garment types 3 and 16). It calls GetExtensions for
	''' BExtension and chooses its own hem allowance.
	''' </summary>
	Friend Sub SkirtBackSeamsDresses(ByVal CbWaistPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d, ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

        Dim dTrainAllowance As Double = 0
		'Used for combo dresses
		GetExtensions(FExtension, BExtension)
		
		' The extra height for the top of a back box pleat depends on the waist style. Waist style
		' 3 uses twice the waistband width and style 12 uses the width plus 0.5. For example,
		' WaistbandWidth 1.5 gives 3 or 2.
		Select Case udtStyle.LWaist
			Case 3
				dTrainAllowance = udtSetting.WaistbandWidth * 2
			Case 12
				dTrainAllowance = udtSetting.WaistbandWidth + 0.5
			Case Else
				dTrainAllowance = 0
		End Select

		' The hem allowance is the full HemWidth only for flared "Scarf Hem", or for hem shape 1
		' without a treatment. Every other case, including train style 1, uses SeamAll.
		If udtStyle.TrainStyle = 1 Then
			HemAllowance = udtSetting.SeamAll
		Else
			Select Case udtStyleText.LStyle
				Case "Scarf Hem"
					If udtSetting.FlareDepth = 0 Then
						HemAllowance = udtSetting.SeamAll
					Else
						HemAllowance = udtSetting.HemWidth
					End If
				Case "Petticoat", "Side Drape"
					HemAllowance = udtSetting.SeamAll
				Case Else
					Select Case udtStyle.HemShape
						Case 1
							If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
								HemAllowance = udtSetting.SeamAll
							Else
								HemAllowance = udtSetting.HemWidth
							End If
						Case Else
							HemAllowance = udtSetting.SeamAll
					End Select
			End Select
		End If
		
		GetLayer(iLayerNum, colLayerColor, 2)
		
		' Train style 1 leaves after the CB line, once the layer has been set, and draws no box
		' pleat or allowance.
		If udtStyle.TrainStyle = 1 Then
			DrawCB(CbWaistPt, CbHem)
			Exit Sub
		Else
			Select Case udtStyle.BClosure
				Case 1, 2
					AddLineBP(CbWaistPt, CbHem)
					If udtSetting.SeamAll > 0 Then
						If Not giGarmentType = 1 Then
							' On closures 1 and 2 the hem corner is drawn only with no hemline
							' treatment and a zero CbExtension. Garment type 1 never gets it.
							If udtStyleText.HemlineTreatment = "None" And udtSetting.CbExtension = 0 Then
								dpP0.X = CbWaistPt.X - udtSetting.SeamAll
								dpP0.Y = CbHem.Y
								dpP1.X = CbHem.X - udtSetting.SeamAll
								dpP1.Y = CbHem.Y - HemAllowance
								DrawHemlineSeam(dpP0, dpP1)
								dpP0.X = CbHem.X
								dpP0.Y = CbHem.Y - HemAllowance
								dpP1.X = CbHem.X - udtSetting.SeamAll
								dpP1.Y = CbHem.Y - HemAllowance
								DrawHemlineSeam(dpP0, dpP1)
							End If
						End If
					End If
					
				Case 3, 4
					DrawCB(CbWaistPt, CbHem)
					dpP0.X = -(gdBodyWidth + BExtension)
					dpP0.Y = CbWaistPt.Y
					dpP1.X = -(gdBodyWidth + BExtension)
					dpP1.Y = CbHem.Y
					AddLineBP(dpP0, dpP1)
					dpP0.X = -(gdBodyWidth + BExtension)
					dpP0.Y = CbWaistPt.Y
					AddLineBP(dpP0, CbWaistPt)
					dpP0.X = -(gdBodyWidth + BExtension)
					dpP0.Y = CbHem.Y
					If udtStyle.HemlineTreatment > 0 Then
						AddLineBP(dpP0, CbHem)
					Else
						DrawHemline(dpP0, CbHem)
					End If

					If udtSetting.SeamAll > 0 Then
						If udtStyle.HemlineTreatment > 0 Then
						Else
							dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
							dpP0.Y = CbHem.Y
							dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
							dpP1.Y = CbHem.Y - HemAllowance
							DrawHemlineSeam(dpP0, dpP1)
							dpP0.X = CbWaistPt.X
							dpP0.Y = CbHem.Y - HemAllowance
							dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
							dpP1.Y = CbHem.Y - HemAllowance
							DrawHemlineSeam(dpP0, dpP1)
						End If
					End If

				Case Else
					
                    ' The top of the box pleat is raised by dTrainAllowance above the waist point.
                    If udtStyle.CbBoxPleat Then
						dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
						dpP0.Y = CbWaistPt.Y + dTrainAllowance
						dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
						dpP1.Y = CbHem.Y
						AddLineBP(dpP0, dpP1)
						dpP0.X = -gdBodyWidth
						dpP0.Y = CbWaistPt.Y + dTrainAllowance
						dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
						dpP1.Y = CbWaistPt.Y + dTrainAllowance
						AddLineBP(dpP0, dpP1)
						dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
						dpP1.Y = CbHem.Y - udtSetting.CbExtension
						If udtStyle.HemlineTreatment > 0 Then
							AddLineBP(CbHem, dpP1)
						Else
							If udtStyle.HemShape = 5 Then
								AddLineBP(CbHem, dpP1)
							Else
								DrawHemline(CbHem, dpP1)
							End If
						End If
					End If
					
					' CB is drawn as a fold and tagged as the mirror line only when CbDrop equals
					' SsDrop and there is no box pleat. Otherwise it is a plain boundary.
					If udtSetting.CbDrop <> udtSetting.SsDrop Then
						AddLineBP(CbWaistPt, CbHem)
					Else
						DrawCB(CbWaistPt, CbHem)
						If udtStyle.CbBoxPleat Then
						Else
							bReturnVal = gActiveCAD.Last(glEHandle0)
							SetMirrorLineXData(glEHandle0)
						End If
					End If
					
					If udtSetting.SeamAll > 0 Then
						If udtStyle.CbBoxPleat Then
							If udtStyleText.HemlineTreatment = "None" Then
								If Not udtStyle.HemShape = 5 Then
									dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
									dpP0.Y = CbHem.Y
									dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
									dpP1.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
									DrawHemlineSeam(dpP0, dpP1)
									dpP0.X = CbHem.X
									dpP0.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
									dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth + udtSetting.SeamAll)
									dpP1.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
									DrawHemlineSeam(dpP0, dpP1)
								End If
							End If
						Else
							' The waist allowance at CB is added only when CB is a fold, meaning
							' CbDrop equals SsDrop.
							If udtSetting.CbDrop = udtSetting.SsDrop Then
								dpP1.X = CbHem.X
								dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
								DrawHemlineSeam(CbWaistPt, dpP1)
							End If
							If CInt(udtStyle.HemlineTreatment) > 0 Then
								dpP1.X = CbWaistPt.X
								dpP1.Y = CbHem.Y - HemAllowance
								DrawHemlineSeam(CbHem, dpP1)
							Else
								If udtStyle.HemShape = 5 Then
									dpP1.X = CbWaistPt.X
									dpP1.Y = CbHem.Y - HemAllowance
									DrawHemlineSeam(CbHem, dpP1)
								Else
									If udtSetting.CbDrop <> udtSetting.SsDrop Then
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
										If udtSetting.CbDrop = udtSetting.SsDrop And Not udtStyle.HemShape = 4 Then
											dpP1.X = CbWaistPt.X
											dpP1.Y = CbHem.Y - HemAllowance
											DrawHemlineSeam(CbHem, dpP1)
										Else
											dpP1.X = CbWaistPt.X
											dpP1.Y = CbHem.Y - HemAllowance
											DrawHemlineSeam(CbHem, dpP1)
										End If
									End If
								End If
							End If
						End If
					End If
			End Select
			GetLayer(iLayerNum, colLayerColor, 2)
		End If
	End Sub

	''' <summary>
	''' Draws the centre back of an empire-waist skirt piece. CB is moved to X = -gdBodyWidth on the
	''' caller's point.
	''' </summary>
	Friend Sub EmpireBackSeams(ByRef CbWaistPt As modStructures.Point2d, ByRef CbHem As modStructures.Point2d, ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)
		'Purpose: Construct back center lines including final back seams
		
		gActiveCAD.SetLayer(- 1, LayerNum)
		gActiveCAD.SetColor(- 1, LayerColor)
		
		GetExtensions(FExtension, BExtension)
		
		' GetEmpireFinLength takes the front value first and the back value second. The front
		' procedure passes CfWaistPt.Y in the first slot and this one passes CbWaistPt.Y in the
		' second, so swapping the arguments exchanges front and back.
		GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
		' CbWaistPt is ByRef, so the caller's point moves to X = -gdBodyWidth. After this,
		' CbWaistPt.X - BExtension and -(gdBodyWidth + BExtension) give the same X, and the two
		' forms are used interchangeably below.
		CbWaistPt.X = - gdBodyWidth
		dPleatWidth = udtSetting.PleatWidth

		If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
			HemAllowance = udtSetting.SeamAll
		Else
			Select Case udtStyle.HemShape
				Case 1
					If udtStyle.HemlineTreatment > 0 Then
						HemAllowance = udtSetting.SeamAll
					Else
                        Select Case udtStyle.LStyle
                            Case 20
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                HemAllowance = udtSetting.HemWidth
                        End Select
					End If
				Case Else
					HemAllowance = udtSetting.SeamAll
			End Select
		End If

		If udtStyle.TrainStyle = 1 Then
            ' With a train the back edge stops 0.75 below the mid front side waist and ignores
            ' CbHem. For example, gdpMidFSideWaist.Y 20 ends it at 19.25.
            dpP0.X = - gdBodyWidth
			dpP0.Y = CbWaistPt.Y
            dpP1.X = - gdBodyWidth
			dpP1.Y = gdpMidFSideWaist.Y - 0.75
			AddLineBP(dpP0, dpP1)
		Else
			Select Case udtStyle.BClosure
				Case 0
                    ' The box pleat edge lies dPleatWidth beyond CB. Its hem corner is a further
                    ' SeamAll out and CbExtension plus HemAllowance down.
                    If udtStyle.CbBoxPleat Then
                        dpP0.X = - (gdBodyWidth + dPleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = - (gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = - (gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = - (gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            DrawHemlineSeam(CbHem, dpP1)
                        End If
                    End If

                    DrawCB(CbWaistPt, CbHem)
                    'cut on fold
                    If udtStyle.CbBoxPleat Then
                    Else
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                    If udtSetting.SeamAll > 0 Then
                        If udtStyle.CbBoxPleat Then
                        Else
                            dpP1.X = CbHem.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                        End If

                        If udtStyle.CbBoxPleat Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = - (gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = - (gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                dpP1.X = - (gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                            If udtStyle.HemlineTreatment > 0 Then
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = -udtSetting.SeamAll
                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If

				' Closures 1, 2 and 20 make CB a seam, so the hem corner sits SeamAll outside it.
				Case 1, 2, 20
					AddLineBP(CbWaistPt, CbHem)
					If udtSetting.SeamAll > 0 Then
						dpP0.X = CbWaistPt.X - udtSetting.SeamAll
						dpP0.Y = CbHem.Y
						dpP1.X = CbWaistPt.X - udtSetting.SeamAll
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
						dpP0.X = CbWaistPt.X
						dpP0.Y = CbHem.Y - HemAllowance
						dpP1.X = CbWaistPt.X - udtSetting.SeamAll
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
					End If
					
				Case 3, 4
					DrawCB(CbWaistPt, CbHem)
					dpP0.X = - (gdBodyWidth + BExtension)
					dpP0.Y = CbWaistPt.Y
					dpP1.X = - (gdBodyWidth + BExtension)
					dpP1.Y = CbHem.Y
					AddLineBP(dpP0, dpP1)
					DrawHemlineSeam(CbHem, dpP1)
					dpP0.X = - (gdBodyWidth + BExtension)
					dpP0.Y = CbWaistPt.Y
					AddLineBP(dpP0, CbWaistPt)
					dpP0.X = - (gdBodyWidth + BExtension)
					dpP0.Y = CbHem.Y
					If udtSetting.SeamAll > 0 Then
						' The hem corner lies SeamAll beyond the back extension. For example,
						' gdBodyWidth 9, BExtension 1.25 and SeamAll 0.625 put it at X -10.875.
						dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
						dpP0.Y = CbHem.Y
						dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
						dpP0.X = CbWaistPt.X
						dpP0.Y = CbHem.Y - HemAllowance
						dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
					End If
			End Select
		End If
	End Sub

End Module
