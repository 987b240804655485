' Draws the skirt part of historic sheath garment patterns into the active CAD drawing. It covers
' plain front and back panels, princess panels with separate centre and side pieces, waist-seamed
' front skirts and one two-dart back. Dispatch routines choose a straight or flared variant from
' udtStyle.HemlineSweep. Each variant places hip, hem and dart points in a frame where the waist
' is at Y = 0, depths run negative, the front centre is at X = 0 and the back centre is at X =
' -gdBodyWidth. Points move between routines through the module fields and the scratch point dpP1,
' so order matters: the straight front and back routines reuse the side-hip point placed by
' HistoricDrawSheathFrontSkirt or HistoricDrawSheathBackSkirt unless WaistFit 2 overrides it. Each
' routine picks a layer and colour, adds lines and arcs with AddLineBP and AddArcBP, and leaves
' the measured hem length in gdFHemline or gdBHemline.
Option Strict Off
Option Explicit On
Module modHistoricSheathSkirts
	
	''' <summary>
	''' Dart-to-hem intersection points returned by GetFrontDartPointHemInt and
	''' GetBackDartPointHemInt in the straight princess routines; their Y becomes the centre-piece
	''' hem height.
	''' </summary>
	Dim FDartPt As modStructures.Point2d
	Dim BDartPt As modStructures.Point2d
	''' <summary>
	''' Lower end of the centre princess piece, at the dart X; set by the princess routines and, for
	''' the back, by HistoricNineteenLateGownSkirtBack.
	''' </summary>
	Dim FCenterHem As modStructures.Point2d
	Dim BCenterHem As modStructures.Point2d
	''' <summary>
	''' Hem end of the side princess piece's dart edge, placed at the dart X and the extended
	''' finished length, then rotated by the flare angle about its pivot.
	''' </summary>
	Dim SideFrontHem As modStructures.Point2d
	Dim SideBackHem As modStructures.Point2d
	
	Dim SideFLDartPoint As modStructures.Point2d
	Dim SideBLDartPoint As modStructures.Point2d
	
	Dim FSideWaist As modStructures.Point2d
	
	''' <summary>
	''' Scratch points shared by the routines for arc control points and temporary line ends; each
	''' use sets both coordinates just before the call that reads them, so no value carries over
	''' between steps.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	''' <summary>
	''' Lower end of the front and back princess darts, at the dart X and -LFDartLength or
	''' -LBDartLength, moved up when the hem would fall above it.
	''' </summary>
	Dim FLDartPoint As modStructures.Point2d
	Dim BLDartPoint As modStructures.Point2d
	''' <summary>
	''' Flare pivot on the side seam in the plain flared routines, located FlareDepth down from the
	''' waist.
	''' </summary>
	Dim FMidHip As modStructures.Point2d
	Dim BMidHip As modStructures.Point2d
	
	''' <summary>
	''' Side seam at hip level: Y is -udtSetting.HipDepth, X comes from the hip width, or from the
	''' waist X when WaistFit is 2.
	''' </summary>
	Dim FSideHip As modStructures.Point2d
	Dim BArmDepth As modStructures.Point2d
	Dim UDartPoint As modStructures.Point2d
	Dim RDartPoint As modStructures.Point2d
	Dim LDartPoint As modStructures.Point2d
	Dim DartPoint As modStructures.Point2d
	''' <summary>
	''' Hem allowance depth for the waist-seamed skirts, SeamAll or HemWidth depending on garment
	''' type; HistoricSheathFlaredSkirtForWaist reads it without setting it.
	''' </summary>
	Dim HemAllowance As Double
	''' <summary>
	''' Flare angle from HemFlare measured over the centre-front length, used only in
	''' HistoricSheathFlaredSkirtForWaist.
	''' </summary>
	Dim dFlareAngle As Double
	Dim LegLength As Double
	Dim FWaist As Double
	
	''' <summary>
	''' Centre hem points returned by CalcFrontSkirtHemline and CalcBackSkirtHemline; routines that
	''' declare a local CbHem leave this field as it was.
	''' </summary>
	Dim CfHem As modStructures.Point2d
	Dim CbHem As modStructures.Point2d
	''' <summary>
	''' Scratch rotation angle for LinePt; each flare branch recomputes it, and the flared princess
	''' routines reuse the value left by the side piece when they draw the centre piece.
	''' </summary>
	Dim dAngle As Double
	''' <summary>
	''' Side hip and hem of the waist-seamed right and flared front skirts.
	''' </summary>
	Dim SideHem As modStructures.Point2d
	Dim FSideHem As modStructures.Point2d
	Dim SideHip As modStructures.Point2d
	
	Dim BSideHem As modStructures.Point2d
	Dim BSideHip As modStructures.Point2d
	
	Dim SideFlare As modStructures.Point2d
	Dim CenterHip As modStructures.Point2d
	Dim CenterHem As modStructures.Point2d
    Dim FWDart As Double
    Dim FArmDepth As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d
    ''' <summary>
    ''' Corner points of the seam-allowance outlines built by the waist-seamed routines.
    ''' </summary>
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    ''' <summary>
    ''' Finished skirt lengths as negative Y values; the flared princess routines push the front and
    ''' back further down by CfExtension, CbExtension or TrainLength.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim BackFinLength As Double
    ''' <summary>
    ''' Filled by GetWaist and GetHip in the waist-seamed routines; the other routines receive the
    ''' hip width as a parameter of the same name, which hides this field.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim BWaist As Double
	
	''' <summary>
	''' Places the front side-hip point for the body side being drafted, then dispatches to the
	''' straight or flared front. FSideWaist is ByRef, so on body side 1 the caller's side-waist X
	''' is made positive, mirroring the piece to the right of the centre front at X = 0.
	''' HemlineSweep 1 and 3 take the straight route. Any other value first computes the centre and
	''' side hem points, which the flared routine then rotates.
	''' </summary>
	Friend Sub HistoricDrawSheathFrontSkirt(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		
		Select Case giFBodySide
			Case 0
				FSideHip.X = -FHip
				FSideHip.Y = -udtSetting.HipDepth
				
			Case 1
				FSideWaist.X = System.Math.Abs(FSideWaist.X)
				FSideHip.X = FHip
				FSideHip.Y = -udtSetting.HipDepth
				
		End Select
		Select Case udtStyle.HemlineSweep
			Case 1, 3
				
				' The straight routine reads the FSideHip set above unless WaistFit 2 replaces its
				' X.
				HistoricSheathStraightSkirtFront(FSideWaist, FHip)
			Case Else
				Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
				Call HistoricSheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
		End Select
	End Sub
	
	''' <summary>
	''' Back dispatcher. The back centre sits at X = -gdBodyWidth, so on body side 0 the side hip
	''' lies BHip to its right and on side 1 BHip to its left. Example: gdBodyWidth 30 and BHip 10
	''' give X -20 on side 0 and -40 on side 1. Unlike the front, the caller's side-waist point is
	''' not changed here.
	''' </summary>
	Friend Sub HistoricDrawSheathBackSkirt(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
		
		Select Case giBBodySide
			Case 0
				BSideHip.X = -(gdBodyWidth - BHip)
				BSideHip.Y = -udtSetting.HipDepth
			Case 1
				BSideHip.X = -(gdBodyWidth + BHip)
				BSideHip.Y = -udtSetting.HipDepth
		End Select
		Select Case udtStyle.HemlineSweep
			Case 1, 3
				Call HistoricSheathStraightSkirtBack(BSideWaist, BHip)
			Case Else
				' The flared route needs the hem points first, because
				' HistoricSheathFlaredSkirtBack rotates the BSideHem computed here.
				Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
				Call HistoricSheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
		End Select
	End Sub
	
	''' <summary>
	''' Chooses the straight or flared princess front by the same HemlineSweep 1-or-3 rule as the
	''' plain front. The straight routine takes the waist dart ends first and the dart point third,
	''' and the flared one takes the dart point first, so the two calls pass arguments in different
	''' orders.
	''' </summary>
	Friend Sub HistoricDrawSheathPrincessFrontSkirt(ByRef FUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        Select Case udtStyle.HemlineSweep
            Case 1, 3

                Call HistoricSheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
            Case Else
                Call HistoricSheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
        End Select
    End Sub
	
	''' <summary>
	''' Back princess dispatcher. The caller's BUDartPoint is passed ByRef as the dart point of both
	''' variants. The straight variant rewrites its Y to the lower dart depth, so the caller sees
	''' that change. The flared call lists the left and right waist dart ends in the order of that
	''' routine's parameter list.
	''' </summary>
	Friend Sub HistoricDrawSheathPrincessBackSkirt(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)


        Select Case udtStyle.HemlineSweep
            Case 1, 3

                Call HistoricSheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)


            Case Else

                Call HistoricSheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
        End Select
    End Sub
	
	''' <summary>
	''' Drafts the straight front skirt: the side seam from waist to hem, an optional hip-line
	''' marking, and then the hem through SkirtFrontHemShapes. The case depends on where the side
	''' hem falls against the lower dart end and the hip line. Y is negative, so a larger Y means a
	''' shorter skirt. Each case draws either a straight seam or an arc bowed through a point 0.25
	''' above its lower end, mirrored for body sides 0 and 1.
	''' </summary>
	Friend Sub HistoricSheathStraightSkirtFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		
        ' Layer and colour are set only for garment types 14 and 8 (component flags 1-3 on the
        ' upper layer, 5 on the lower); other types draw on the layer already active.
        Select Case giGarmentType
            Case 14
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select
		
		' With WaistFit 2 the hip X is taken from the waist X, or from the global side-waist point
		' for garment type 3 with ULength 3, so the seam below is vertical.
		If udtStyle.WaistFit = 2 Then
			
			If giGarmentType = 3 And udtStyle.ULength = 3 Then
				FSideWaist.X = gdpFSideWaist.X
				FSideHip.X = gdpFSideWaist.X
			Else
				FSideHip.X = FSideWaist.X
			End If
			FSideHip.Y = -udtSetting.HipDepth
		End If
		
		' Fitted styles get a marking along the hip line from the centre front at X = 0 to the
		' side hip.
		If udtStyleText.UStyle = "FitGarment" Or udtStyleText.UStyle = "UndartedFitGarment" Then
			
			dpP0.X = 0
			dpP0.Y = FSideHip.Y
			
			Call DrawMarkings(dpP0, FSideHip)
		End If
		
		' CfHem and FSideHem are outputs; FSideHem.Y is the side length that the branches below
		' compare.
		Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
		' Hem at or above the lower dart end. Example: with LFDartLength 7 and HipDepth 8, a side
		' hem at Y -6 takes this branch, -8 takes the hip-line branch, -7.5 the third and -20 the
		' last.
		If FSideHem.Y >= -udtSetting.LFDartLength Then
			If udtStyle.WaistFit = 1 Then
				
				Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
			End If
			
			Select Case giFBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						' Body side 0 extends toward negative X. A waist X smaller than the hem X
						' means the waist already stands outside the hem, so a straight line is
						' drawn. Within 0.1 the seam counts as vertical. Otherwise the arc through
						' a point 0.25 above the hem gives the hip curve.
						If FSideWaist.X < FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						' Body side 1 mirrors the test: the waist stands outside the hem when its
						' X is larger.
						If FSideWaist.X > FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
			End Select
			
		ElseIf FSideHem.Y = -udtSetting.HipDepth Then 
			' Hem exactly on the hip line: the hem Y is aligned to the hip Y and no side-hem
			' intersection is computed.
			FSideHem.Y = FSideHip.Y
			
			Select Case giFBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X < FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X > FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
			End Select
			
		ElseIf FSideHem.Y > -udtSetting.HipDepth Then 
			' Hem between the lower dart end and the hip line, which can happen only when the dart
			' is shorter than the hip depth; handled like the first case.
			If udtStyle.WaistFit = 1 Then
				
				Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
			End If
			Select Case giFBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X < FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X > FSideHem.X Then
							Call AddLineBP(FSideWaist, FSideHem)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHem)
					End If
			End Select
			
		Else
			' Hem below the hip: the seam is drawn in two parts. The first runs from waist to hip
			' as a line or as an arc through a point 0.25 above the hip, and the second drops
			' straight from hip to hem.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Select Case giFBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X < FSideHip.X Then
							Call AddLineBP(FSideWaist, FSideHip)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHip)
						Else
							Call AddArcBP(FSideWaist, dpP1, FSideHip)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHip)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If FSideWaist.X > FSideHip.X Then
							Call AddLineBP(FSideWaist, FSideHip)
						ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
							Call AddLineBP(FSideWaist, FSideHip)
						Else
							Call AddArcBP(FSideWaist, dpP1, FSideHip)
						End If
					Else
						Call AddLineBP(FSideWaist, FSideHip)
					End If
			End Select
			Call AddLineBP(FSideHip, FSideHem)
		End If
		
		' The hem is drawn last because the branches above may have moved FSideHem.
		Call SkirtFrontHemShapes(CfHem, FSideHem)
	End Sub
	
	''' <summary>
	''' Back version of the straight skirt. It declares its own CbHem, so the module-level CbHem is
	''' not updated. With WaistFit 2 it sets only the side-hip X and keeps the hip Y already placed
	''' by HistoricDrawSheathBackSkirt. The X comparisons are reversed from the front because on
	''' body side 0 the back side seam lies to the right of the back centre.
	''' </summary>
	Friend Sub HistoricSheathStraightSkirtBack(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
		Dim CbHem As modStructures.Point2d
		
        ' Same layer rule as the front, using the back layers 104 and 112.
        Select Case giGarmentType
            Case 14
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)

                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select
		
		If udtStyle.WaistFit = 2 Then
			
			If giGarmentType = 3 And udtStyle.ULength = 3 Then
				BSideWaist.X = gdpBSideWaist.X
				BSideHip.X = gdpBSideWaist.X
			Else
				BSideHip.X = BSideWaist.X
			End If
			
		End If
		
		' The hip marking runs from the back centre at X = -gdBodyWidth to the side hip.
		If udtStyleText.UStyle = "FitGarment" Or udtStyleText.UStyle = "UndartedFitGarment" Then
			
			dpP0.X = -gdBodyWidth
			dpP0.Y = BSideHip.Y
			
			Call DrawMarkings(dpP0, BSideHip)
		End If
		
		Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
		' Same four-way choice as the front, measured against the back dart length LBDartLength.
		If BSideHem.Y >= -udtSetting.LBDartLength Then
			If udtStyle.WaistFit = 1 Then
				
				Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
			End If
			If udtStyle.WaistFit = 1 Then
				Select Case giBBodySide
					Case 0
						' On body side 0 the back seam extends toward larger X, so the waist
						' stands outside the hem when its X is greater.
						If BSideWaist.X > BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
					Case 1
						If BSideWaist.X < BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
				End Select
			Else
                Call AddLineBP(BSideWaist, BSideHem)
			End If
		ElseIf BSideHem.Y = -udtSetting.HipDepth Then 
			' Hem exactly on the hip line: the hem Y is aligned to the hip Y before drawing.
			BSideHem.Y = BSideHip.Y
			Select Case giBBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X > BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHem)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X < BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHem)
					End If
			End Select
		ElseIf BSideHem.Y > -udtSetting.HipDepth Then 
			If udtStyle.WaistFit = 1 Then
				
				Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
			End If
			Select Case giBBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X > BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHem)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X < BSideHem.X Then
							Call AddLineBP(BSideWaist, BSideHem)
						ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
							Call AddLineBP(BSideWaist, BSideHem)
						Else
							dpP1.X = BSideHem.X
							dpP1.Y = BSideHem.Y + 0.25
							Call AddArcBP(BSideWaist, dpP1, BSideHem)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHem)
					End If
			End Select
		Else
			' Below the hip: unlike the front, this case compares the waist with the hip X
			' directly and has no 0.1 vertical tolerance.
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Select Case giBBodySide
				Case 0
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X > dpP1.X Then
							Call AddLineBP(BSideWaist, BSideHip)
						Else
							Call AddArcBP(BSideWaist, dpP1, BSideHip)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHip)
					End If
				Case 1
					If udtStyle.WaistFit = 1 Then
						If BSideWaist.X < dpP1.X Then
							Call AddLineBP(BSideWaist, BSideHip)
						Else
							Call AddArcBP(BSideWaist, dpP1, BSideHip)
						End If
					Else
						Call AddLineBP(BSideWaist, BSideHip)
					End If
			End Select
			Call AddLineBP(BSideHip, BSideHem)
		End If
        Call SkirtBackHemShapes(CbHem, BSideHem)
    End Sub

    ''' <summary>
    ''' Draws a plain front flared side seam and the curved hem. udtSetting.FlareDepth picks where
    ''' the flare starts. At 0 the whole seam swings about the waist. A depth above the hip pivots
    ''' at a point that far down the waist-to-hip curve. The hip depth pivots at the hip. A greater
    ''' depth pivots that far down the hip-to-hem line. The side hem is rotated by the angle
    ''' INCHtoRAD gives for HemFlare over the pivot-to-hem leg, negated on body side 0 so the two
    ''' sides are mirror images.
    ''' </summary>
    Friend Sub HistoricSheathFlaredSkirtFront(ByRef CfHem As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        Dim FBExtension As Double
        Dim BBExtension As Double

        Call GetExtensions(FBExtension, BBExtension)

        ' Layer is chosen by component flag alone, upper front for 1 to 3 and lower front for 5.
        Select Case giComponentFlag
            Case 1, 2, 3
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 5
                gActiveCAD.SetLayer(-1, 108)
                gActiveCAD.SetColor(-1, colLFront)
        End Select

        If udtSetting.FlareDepth = 0 Then
			' LinePt writes its result back into FSideHem, so the rotated hem replaces the one
			' computed by CalcFrontSkirtHemline.
			dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
			Select Case giFBodySide
				Case 0
					LegLength = LINELENGTH(FSideWaist, FSideHem)
					Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
				Case 1
					LegLength = LINELENGTH(FSideWaist, FSideHem)
					Call LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
			End Select
			Call AddLineBP(FSideWaist, FSideHem)
		ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then 
			' The point 0.25 above the hip is the control of the waist-to-hip arc; LocatePtArc
			' finds the pivot FlareDepth along that arc. Example: HipDepth 8 and FlareDepth 5 put
			' the pivot 5 down the curve, above the hip.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
			dpP1.X = FMidHip.X
			dpP1.Y = FMidHip.Y + 0.25
			Call AddArcBP(FSideWaist, dpP1, FMidHip)
			' A vertical from the pivot to the hem level is the leg that is rotated, so the flare
			' is measured from vertical.
			dpP1.X = FMidHip.X
			dpP1.Y = FSideHem.Y
			dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
			Select Case giFBodySide
				Case 0
					LegLength = LINELENGTH(FMidHip, dpP1)
					Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
				Case 1
					LegLength = LINELENGTH(FMidHip, dpP1)
					Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
			End Select
			Call AddLineBP(FMidHip, FSideHem)
			
		ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then 
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call AddArcBP(FSideWaist, dpP1, FSideHip)
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHem.Y
			dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
			Select Case giFBodySide
				Case 0
					LegLength = LINELENGTH(FSideHip, dpP1)
					Call LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
				Case 1
					LegLength = LINELENGTH(FSideHip, dpP1)
					Call LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
			End Select
			Call AddLineBP(FSideHip, FSideHem)
			
		ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then 
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call AddArcBP(FSideWaist, dpP1, FSideHip)
			' The pivot lies FlareDepth - HipDepth below the hip on the hip-to-hem line; HipDepth
			' 8 and FlareDepth 12 place it 4 below the hip.
			Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)
			Call AddLineBP(FSideHip, FMidHip)
			dpP1.X = FMidHip.X
			dpP1.Y = FSideHem.Y
			dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
			Select Case giFBodySide
				Case 0
					LegLength = LINELENGTH(FMidHip, dpP1)
					Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
				Case 1
					LegLength = LINELENGTH(FMidHip, dpP1)
					Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
			End Select
			Call AddLineBP(FMidHip, FSideHem)
			
		End If
		
        ' The hem is an arc from the centre hem to the rotated side hem, through a point 3 units
        ' from the centre toward the side at the centre-hem height. Its arc length plus
        ' gdFHemlineExt becomes gdFHemline.
        Select Case giFBodySide
            Case 0
                dpP1.X = CfHem.X - 3
                dpP1.Y = CfHem.Y
                Call AddArcBP(CfHem, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            Case 1
                dpP1.X = CfHem.X + 3
                dpP1.Y = CfHem.Y
                Call AddArcBP(CfHem, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
        End Select
    End Sub
	
	''' <summary>
	''' Back flared variant with the same four FlareDepth cases as the front. The rotation signs are
	''' reversed, positive on body side 0, because the back side seam lies on the other side of its
	''' centre. The hem arc passes through a point 3 units from the back centre toward the side, and
	''' its length plus gdBHemlineExt becomes gdBHemline.
	''' </summary>
	Friend Sub HistoricSheathFlaredSkirtBack(ByRef CbHem As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
		
		Select Case giGarmentType
            Case 14
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)

                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select
		
		If udtSetting.FlareDepth = 0 Then
			dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
			Select Case giBBodySide
				Case 0
					LegLength = LINELENGTH(BSideWaist, BSideHem)
					Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
				Case 1
					LegLength = LINELENGTH(BSideWaist, BSideHem)
					Call LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
			End Select
			Call AddLineBP(BSideWaist, BSideHem)
			
		ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then 
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			' Pivot located along the waist-to-hip arc, as for the front.
			Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
			dpP1.X = BMidHip.X
			dpP1.Y = BMidHip.Y + 0.25
			Call AddArcBP(BSideWaist, dpP1, BMidHip)
			dpP1.X = BMidHip.X
			dpP1.Y = BSideHem.Y
			dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
			Select Case giBBodySide
				Case 0
					LegLength = LINELENGTH(BMidHip, dpP1)
					Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
				Case 1
					LegLength = LINELENGTH(BMidHip, dpP1)
					Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
			End Select
			Call AddLineBP(BMidHip, BSideHem)
			
		ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then 
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Call AddArcBP(BSideWaist, dpP1, BSideHip)
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHem.Y
			dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
			Select Case giBBodySide
				Case 0
					LegLength = LINELENGTH(BSideHip, dpP1)
					Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
				Case 1
					LegLength = LINELENGTH(BSideHip, dpP1)
					Call LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
			End Select
			Call AddLineBP(BSideHip, BSideHem)
		ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then 
			
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Call AddArcBP(BSideWaist, dpP1, BSideHip)
			' Pivot FlareDepth - HipDepth below the back hip.
			Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)
			Call AddLineBP(BSideHip, BMidHip)
			dpP1.X = BMidHip.X
			dpP1.Y = BSideHem.Y
			dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
			Select Case giBBodySide
				Case 0
					LegLength = LINELENGTH(BMidHip, dpP1)
					Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
				Case 1
					LegLength = LINELENGTH(BMidHip, dpP1)
					Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
			End Select
			Call AddLineBP(BMidHip, BSideHem)
		End If

        Select Case giBBodySide
            Case 0
                dpP1.X = CbHem.X + 3
                dpP1.Y = CbHem.Y
                Call AddArcBP(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

            Case 1
                dpP1.X = CbHem.X - 3
                dpP1.Y = CbHem.Y
                Call AddArcBP(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        End Select
    End Sub
	
	''' <summary>
	''' Straight princess front: draws the side piece's side seam, then hands the dart and hem
	''' points to SkirtFrontPrincessHemShapes. With WaistFit 2 the hip and hem share the waist X and
	''' the hem Y is SideFrontFinLength, a module field this routine does not set. Otherwise the hip
	''' sits at -FHip. The lower dart end is moved up to 0.5 above the hem when the hem falls above
	''' it.
	''' </summary>
	Friend Sub HistoricSheathPrincessStraightSkirtFront(ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		Dim Int1 As modStructures.Point2d
		
		If udtStyle.WaistFit = 2 Then
			FSideHip.X = FSideWaist.X
			FSideHip.Y = -udtSetting.HipDepth
			FSideHem.X = FSideWaist.X
			FSideHem.Y = SideFrontFinLength
		Else
			FSideHip.X = -FHip
			FSideHip.Y = -udtSetting.HipDepth
		End If
		
		' The local Int1 receives the centre hem point, so the module CfHem is left as it was.
		Call CalcFrontSkirtHemline(Int1, FSideHip, FSideHem)
		
		' Example: LFDartLength 7 and a centre hem at Y -5 lead below to a dart end at -4.5.
		FLDartPoint.X = DartPoint.X
		FLDartPoint.Y = -udtSetting.LFDartLength
		' Garment type 3 with ULength 4: waist style 1 uses the plain rule, while styles 2 and 3
		' ask GetFrontDartPointHemInt for the dart-to-hem intersection and raise the dart only
		' when it sets gbFDartHemInt.
		If giGarmentType = 3 And udtStyle.ULength = 4 Then
            Select Case udtStyle.FWaistStyle
                Case 1
                    FCenterHem.X = FLDartPoint.X
                    FCenterHem.Y = Int1.Y
                    If Int1.Y > -udtSetting.LFDartLength Then FLDartPoint.Y = Int1.Y + 0.5


                Case 2, 3
                    Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, Int1, FSideHem, FDartPt)
                    FCenterHem.X = FLDartPoint.X
                    FCenterHem.Y = FDartPt.Y
                    If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
            End Select
        Else
			FCenterHem.X = FLDartPoint.X
			FCenterHem.Y = Int1.Y
			If Int1.Y > -udtSetting.LFDartLength Then FLDartPoint.Y = Int1.Y + 0.5
		End If

        ' Side-piece layer: garment type 3 uses the upper side layer 102 only with ULength 4 and
        ' the lower side layer 109 otherwise; every other type uses 102.
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)

                    Case Else
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select

            Case Else

                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
        End Select
		
		' Same hem-position cases as the plain straight front, using only the body-side-0
		' comparison. Here the side-hem intersection is recalculated whatever the waist fit.
		If FSideHem.Y >= -udtSetting.LFDartLength Then
			Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
			If udtStyle.WaistFit = 1 Then
				If FSideWaist.X < FSideHem.X Then
					Call AddLineBP(FSideWaist, FSideHem)
				ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
					Call AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.X = FSideHem.X
					dpP1.Y = FSideHem.Y + 0.25
					Call AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
                Call AddLineBP(FSideWaist, FSideHem)
			End If
		ElseIf FSideHem.Y = -udtSetting.HipDepth Then 
			If udtStyle.WaistFit = 1 Then
				If FSideWaist.X < FSideHem.X Then
					Call AddLineBP(FSideWaist, FSideHem)
				ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
					Call AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.X = FSideHem.X
					dpP1.Y = FSideHem.Y + 0.25
					Call AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
				Call AddLineBP(FSideWaist, FSideHem)
			End If
		ElseIf FSideHem.Y > -udtSetting.HipDepth Then 
			Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
			If udtStyle.WaistFit = 1 Then
				If FSideWaist.X < FSideHem.X Then
					Call AddLineBP(FSideWaist, FSideHem)
				ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
					Call AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.X = FSideHem.X
					dpP1.Y = FSideHem.Y + 0.25
					Call AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
				Call AddLineBP(FSideWaist, FSideHem)
			End If
		Else
			' Below the hip: seam to the hip as a line or an arc through a point 0.25 above it,
			' then a straight drop to the hem.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			If udtStyle.WaistFit = 1 Then
				If FSideWaist.X < FSideHem.X Then
					Call AddLineBP(FSideWaist, FSideHip)
				ElseIf System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then 
					Call AddLineBP(FSideWaist, FSideHip)
				Else
					Call AddArcBP(FSideWaist, dpP1, FSideHip)
				End If
			Else
				Call AddLineBP(FSideWaist, FSideHip)
			End If
			Call AddLineBP(FSideHip, FSideHem)
		End If
		
		
		' Draws the remaining hem and dart-edge lines of both princess pieces from the points
		' settled above.
		Call SkirtFrontPrincessHemShapes(Int1, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
		
	End Sub
	
	''' <summary>
	''' Straight princess back, mirroring the front with the back dart length and the back hip
	''' formula. BLDartPoint is the caller's dart point passed ByRef. Its X is kept, and its Y is
	''' set to -LBDartLength or raised toward the hem, so the caller's point changes. In the
	''' below-hip case a notch is drawn at the side hip.
	''' </summary>
	Friend Sub HistoricSheathPrincessStraightSkirtBack(ByRef BLDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

		Dim Int1 As modStructures.Point2d
		
		If udtStyle.WaistFit = 2 Then
			
			BSideHip.X = BSideWaist.X
			
			BSideHip.Y = -udtSetting.HipDepth
			BSideHem.X = BSideWaist.X
			BSideHem.Y = SideBackFinLength
        Else
			BSideHip.X = -(gdBodyWidth - BHip)
			BSideHip.Y = -udtSetting.HipDepth
        End If
		
		' The local Int1 receives the centre back hem, leaving the module CbHem unchanged.
		Call CalcBackSkirtHemline(Int1, BSideHip, BSideHem)
		
		BLDartPoint.X = BLDartPoint.X
		BLDartPoint.Y = -udtSetting.LBDartLength
		If giGarmentType = 3 And udtStyle.ULength = 4 Then
            Select Case udtStyle.BWaistStyle
                Case 1
                    BCenterHem.X = BLDartPoint.X
                    BCenterHem.Y = Int1.Y

                    If Int1.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = Int1.Y + 0.5


                Case 2, 3
                    ' Back styles 2 and 3 use the left waist dart end for the intersection, where
                    ' the front uses the right one; gbBDartHemInt decides the raise.
                    Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, Int1, BSideHem, BDartPt)
                    BCenterHem.X = BLDartPoint.X
                    BCenterHem.Y = BDartPt.Y
                    If gbBDartHemInt = True Then BLDartPoint.Y = BDartPt.Y + 0.5
            End Select
        Else
			BCenterHem.X = BLDartPoint.X
			BCenterHem.Y = Int1.Y
			If Int1.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = Int1.Y + 0.5
		End If

        ' Same layer rule as the front side piece, on the back side layers 105 and 113.
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)

                    Case Else
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select

            Case Else

                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
        End Select
		
		' Hem-position cases as in the front, with the back comparison: the waist stands outside
		' when its X is greater.
		If BSideHem.Y >= -udtSetting.LBDartLength Then
			Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
			If udtStyle.WaistFit = 1 Then
				If BSideWaist.X > BSideHem.X Then
					Call AddLineBP(BSideWaist, BSideHem)
				ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
					Call AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.X = BSideHem.X
					dpP1.Y = BSideHem.Y + 0.25
					Call AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				Call AddLineBP(BSideWaist, BSideHem)
			End If
		ElseIf BSideHem.Y = -udtSetting.HipDepth Then 
			If udtStyle.WaistFit = 1 Then
				If BSideWaist.X > BSideHem.X Then
					Call AddLineBP(BSideWaist, BSideHem)
				ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
					Call AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.X = BSideHem.X
					dpP1.Y = BSideHem.Y + 0.25
					Call AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				Call AddLineBP(BSideWaist, BSideHem)
			End If
		ElseIf BSideHem.Y > -udtSetting.HipDepth Then 
			Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
			If udtStyle.WaistFit = 1 Then
				If BSideWaist.X > BSideHem.X Then
					Call AddLineBP(BSideWaist, BSideHem)
				ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then 
					Call AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.X = BSideHem.X
					dpP1.Y = BSideHem.Y + 0.25
					Call AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				Call AddLineBP(BSideWaist, BSideHem)
			End If
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			' Below the hip, the seam to the hip is a line when the waist is already outside the
			' hip or WaistFit is 2, and an arc through a point 0.25 above the hip otherwise.
			If BSideWaist.X > dpP1.X Then
				Call AddLineBP(BSideWaist, BSideHip)
			Else
				If udtStyle.WaistFit = 2 Then
					' straight line to hip
					Call AddLineBP(BSideWaist, BSideHip)
				Else
					Call AddArcBP(BSideWaist, dpP1, BSideHip)
				End If
			End If
			' Notch at the side hip, a 0.25 tick toward negative X.
			dpP1.X = BSideHip.X - 0.25
			dpP1.Y = BSideHip.Y
			Call DrawNotch(BSideHip, dpP1)
			Call AddLineBP(BSideHip, BSideHem)
		End If
		Call SkirtBackPrincessHemShapes(Int1, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
		
	End Sub
	
	''' <summary>
	''' Flared princess front. It drafts the side piece first (side seam, dart edge and hem) on the
	''' side layers, then the centre piece from the other dart leg to the centre hem. Each flared
	''' edge takes a third of HemFlare, and the side seam and dart edge turn in opposite directions
	''' so the side piece widens on both edges. Any exception is passed to GeneralError with the
	''' method name, so a failure ends this piece without reaching the caller.
	''' </summary>
	Friend Sub HistoricSheathPrincessFlaredSkirtFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		
		Dim Int1 As modStructures.Point2d
		Dim SideDart1 As modStructures.Point2d
		
		Try
			' Fin lengths are negative Y values. The side hem keeps the plain finished length,
			' while the dart edges are lowered by CfExtension once the hemline is computed.
			FrontFinLength = -(udtSetting.FinLength)
			SideFrontFinLength = FrontFinLength
			
			FLDartPoint.X = DartPoint.X
			FLDartPoint.Y = -udtSetting.LFDartLength
			
			FSideHip.X = -FHip
			FSideHip.Y = -udtSetting.HipDepth
			
			FSideHem.X = -FHip
			FSideHem.Y = SideFrontFinLength
			
			

			' Layer by component flag; any other flag leaves the current layer active.
			Select Case giComponentFlag
				Case 1, 2, 3
					gActiveCAD.SetLayer(-1, 102)
					gActiveCAD.SetColor(-1, colUSFront)

				Case 5
					gActiveCAD.SetLayer(-1, 109)
					gActiveCAD.SetColor(-1, colLSFront)
			End Select

			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			' Example: FinLength 24 and CfExtension 1 put the dart-edge hem at Y -25 while the
			' side hem stays at -24.
			FrontFinLength = FrontFinLength - udtSetting.CfExtension
			
			SideFrontHem.X = FLDartPoint.X
			SideFrontHem.Y = FrontFinLength
			' When the extended hem is level with or above the dart end, the dart end rises 0.5.
			' Example: FinLength and LFDartLength both 7 give a dart end at -6.5.
			If SideFrontHem.Y >= FLDartPoint.Y Then FLDartPoint.Y = FLDartPoint.Y + 0.5
			
			' FlareDepth 0: the side seam swings about the side waist and the dart edge about the
			' dart end.
			If udtSetting.FlareDepth = 0 Then
				SideDart1.X = FLDartPoint.X
				SideDart1.Y = FLDartPoint.Y
				Int1.X = FSideWaist.X
				Int1.Y = FSideWaist.Y
				
				dpP1.X = FSideWaist.X
				dpP1.Y = SideFrontHem.Y
				
				' A third of the flare per edge: HemFlare 6 passes 2 to INCHtoRAD.
				dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
				
				Call AddLineBP(WaistLeftDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				
				' LinePt measures from the side waist, so the whole seam swings about it.
				LegLength = LINELENGTH(FSideHem, FSideWaist)
				Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
				Call AddLineBP(FSideWaist, FSideHem)
				
				LegLength = LINELENGTH(SideDart1, SideFrontHem)
				Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
				Call AddLineBP(SideDart1, SideFrontHem)
				
			ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then  ' straight line segment to flare
				' Flare above the hip: the side seam arcs to a pivot FlareDepth along the
				' waist-to-hip curve and flares from there, while the dart edge flares from the
				' dart end. Garment type 3 does not draw the waist-to-dart leg.
				SideDart1.X = FLDartPoint.X
				SideDart1.Y = FLDartPoint.Y
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, Int1)
				dpP1.X = Int1.X
				dpP1.Y = Int1.Y + 0.25
				
				Call AddArcBP(FSideWaist, dpP1, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				
				If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
					SideDart1.X = FLDartPoint.X
					SideDart1.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideFrontHem)
					Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
					If giGarmentType <> 3 Then Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideDart1, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				Else
					SideDart1.X = FLDartPoint.X
					SideDart1.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideFrontHem)
					Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
					If giGarmentType <> 3 Then Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideDart1, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				End If
				
			ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then 
				' Flare at the hip: the hip is the side-seam pivot.
				SideDart1.X = FLDartPoint.X
				SideDart1.Y = -udtSetting.LFDartLength
				Int1.X = FSideHip.X
				Int1.Y = FSideHip.Y
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				Call AddArcBP(FSideWaist, dpP1, FSideHip)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				' When the dart ends at or above the hip, the dart edge drops vertically from the
				' dart end to hip level before flaring, so both edges flare from the same height.
				If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
					SideDart1.Y = FSideHip.Y
					LegLength = LINELENGTH(SideDart1, SideFrontHem)
					Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
					Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(FLDartPoint, SideDart1)
					
					Call AddLineBP(SideDart1, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				Else
					SideDart1.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideFrontHem)
					Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
					Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideDart1, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				End If
				
			ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then 
				' Flare below the hip: the side seam runs to the hip, then straight to a pivot
				' FlareDepth - HipDepth further down, and the dart edge drops vertically to that
				' pivot's height before flaring.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				'  straight line segment to flare
				Call AddArcBP(FSideWaist, dpP1, FSideHip)
				Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, Int1)
				Call AddLineBP(FSideHip, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				Call AddLineBP(WaistLeftDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				
				SideDart1.X = FLDartPoint.X
				SideDart1.Y = Int1.Y
				Call AddLineBP(FLDartPoint, SideDart1)
				LegLength = LINELENGTH(SideDart1, SideFrontHem)
				Call LinePt(SideDart1, SideFrontHem, LegLength, dAngle, SideFrontHem)
				Call AddLineBP(SideDart1, SideFrontHem)
				
			End If
			
			' Side-piece hem: an arc from the side hem to the dart-edge hem through a point 3
			' units toward negative X at the extended finished length.
			dpP1.X = SideFrontHem.X - 3
			dpP1.Y = FrontFinLength
			Call AddArcBP(FSideHem, dpP1, SideFrontHem)
			
			' Within this module gdHemLength is assigned only by
			' HistoricSheathPrincessFlaredSkirtBack, so the amount added here is whatever the last
			' back drafting left there.
			gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdBHemlineExt
			' ******** FRONT CENTER *****************************************
			Select Case giGarmentType
				Case 14
					gActiveCAD.SetLayer(-1, 100)
					gActiveCAD.SetColor(-1, colUFront)

				Case 8
					Select Case giComponentFlag
						Case 1, 2, 3
							gActiveCAD.SetLayer(-1, 100)
							gActiveCAD.SetColor(-1, colUFront)

						Case 5
							gActiveCAD.SetLayer(-1, 108)
							gActiveCAD.SetColor(-1, colLFront)
					End Select
			End Select
			
			' Centre piece: when the flare starts at or above the dart end, the centre edge flares
			' from the dart end by -dAngle, reusing the side piece's angle in the opposite sense
			' to the side piece's dart edge.
			If udtSetting.FlareDepth = 0 Then
				If giGarmentType <> 3 Then Call AddLineBP(WaistRightDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				FCenterHem.X = FLDartPoint.X
				FCenterHem.Y = FrontFinLength
				LegLength = LINELENGTH(FLDartPoint, FCenterHem)
				Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
				Call AddLineBP(FLDartPoint, FCenterHem)
				
			ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then 
				If giGarmentType <> 3 Then Call AddLineBP(WaistRightDart, FLDartPoint)
				
				Call FilledRectangleMarking(FLDartPoint)
				FCenterHem.X = FLDartPoint.X
				FCenterHem.Y = FrontFinLength
				LegLength = LINELENGTH(FLDartPoint, FCenterHem)
				Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
				Call AddLineBP(FLDartPoint, FCenterHem)
			Else
				
				' Flare below the dart end: the centre edge drops vertically to SideDart1, whose
				' height was set by the side-piece branch, and flares from there. Here the
				' waist-to-dart leg is drawn for every garment type.
				Call AddLineBP(WaistRightDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				Call AddLineBP(FLDartPoint, SideDart1)
				FCenterHem.X = SideDart1.X
				FCenterHem.Y = FrontFinLength
				LegLength = LINELENGTH(SideDart1, FCenterHem)
				Call LinePt(SideDart1, FCenterHem, LegLength, -dAngle, FCenterHem)
				Call AddLineBP(SideDart1, FCenterHem)
			End If
			' Centre hem arc from the centre front hem to the rotated centre-piece hem, through a
			' point 0.25 toward negative X; its length plus gdFHemlineExt is stored in gdFHemline.
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			Call AddArcBP(CfHem, dpP1, FCenterHem)
			
			gdFHemline = LENGTHOFARC(CfHem, dpP1, FCenterHem) + gdFHemlineExt
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Flared princess back: a side piece, then a centre piece, like the front, but with the back
	''' dart length, filled-circle dart markings and a train. Except for the style "17th Early Gown
	''' 2", TrainLength is added to the back finished length and also lowers the centre back hem,
	''' and CbExtension lowers the dart edges further. The centre-piece arc length is kept in
	''' gdHemLength and added to gdBHemline, so the back total covers both pieces.
	''' </summary>
	Friend Sub HistoricSheathPrincessFlaredSkirtBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        Dim SideDart1 As modStructures.Point2d
		Dim Int1 As modStructures.Point2d
		
		Try
			Select Case udtStyleText.UStyle
				Case "17th Early Gown 2"
					BackFinLength = -(udtSetting.FinLength)
					SideBackFinLength = BackFinLength

				Case Else
					BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)

			End Select
			' BLDartPoint here is the module field, so the caller's BUDartPoint is not changed.
			BLDartPoint.X = BUDartPoint.X
			BLDartPoint.Y = -udtSetting.LBDartLength
			
			BSideHip.X = -(gdBodyWidth - BHip)
			BSideHip.Y = -udtSetting.HipDepth
			
			Select Case giComponentFlag
				Case 1, 2, 3
					gActiveCAD.SetLayer(-1, 105)
					gActiveCAD.SetColor(-1, colUSBack)

				Case 5
					gActiveCAD.SetLayer(-1, 113)
					gActiveCAD.SetColor(-1, colLSBack)
			End Select
			
			Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
			' The centre back hem from CalcBackSkirtHemline is lowered by the train length.
			CbHem.Y = CbHem.Y - udtSetting.TrainLength


			' Example: FinLength 40, TrainLength 10 and CbExtension 2 put the dart-edge hem at Y
			' -52.
			BackFinLength = BackFinLength - udtSetting.CbExtension
			
			SideBackHem.X = BLDartPoint.X
			SideBackHem.Y = BackFinLength
			If SideBackHem.Y >= BLDartPoint.Y Then BLDartPoint.Y = BLDartPoint.Y + 0.5
			
			' Rotation signs are the reverse of the front: the side seam turns by +dAngle and the
			' dart edge by -dAngle.
			If udtSetting.FlareDepth = 0 Then
				
				SideDart1.X = BLDartPoint.X
				SideDart1.Y = BLDartPoint.Y
				Int1.X = BSideWaist.X
				Int1.Y = BSideWaist.Y
				
				dpP1.X = BSideWaist.X
				dpP1.Y = SideBackHem.Y
				dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)
				
				Call AddLineBP(WaistRightDart, BLDartPoint)
				Call FilledCircleMarking(BLDartPoint)
				LegLength = LINELENGTH(BSideHem, BSideWaist)
				Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
				Call AddLineBP(BSideWaist, BSideHem)
				
				LegLength = LINELENGTH(SideDart1, SideBackHem)
				Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
				
				Call AddLineBP(SideDart1, SideBackHem)
				
			ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then 
				' Flare above the hip: side seam to a pivot FlareDepth along the waist-to-hip arc,
				' dart edge flaring from the dart end.
				SideDart1.X = BLDartPoint.X
				SideDart1.Y = BLDartPoint.Y
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				
				Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, Int1)
				dpP1.X = Int1.X
				dpP1.Y = Int1.Y + 0.25
				Call AddArcBP(BSideWaist, dpP1, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideBackHem.Y
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, dAngle, BSideHem)
				Call AddLineBP(Int1, BSideHem)
				
				If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
					SideDart1.X = BLDartPoint.X
					SideDart1.Y = BLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideBackHem)
					Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
					Call AddLineBP(WaistRightDart, BLDartPoint)
					Call AddLineBP(SideDart1, SideBackHem)
					Call FilledCircleMarking(BLDartPoint)
				Else
					SideDart1.X = BLDartPoint.X
					SideDart1.Y = BLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideBackHem)
					Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
					Call AddLineBP(WaistRightDart, BLDartPoint)
					Call AddLineBP(SideDart1, SideBackHem)
					Call FilledCircleMarking(BLDartPoint)
				End If
			ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then 
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				Call AddArcBP(BSideWaist, dpP1, BSideHip)
				dpP1.X = BSideHip.X
				dpP1.Y = SideBackHem.Y
				dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(BSideHip, dpP1)
				Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
				Call AddLineBP(BSideHip, BSideHem)
				' When the dart ends at or above the hip, the dart edge drops vertically to hip
				' level before flaring.
				If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
					SideDart1.X = BLDartPoint.X
					SideDart1.Y = BSideHip.Y
					LegLength = LINELENGTH(SideDart1, SideBackHem)
					Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
					Call AddLineBP(WaistRightDart, BLDartPoint)
					Call AddLineBP(BLDartPoint, SideDart1)
					Call AddLineBP(SideDart1, SideBackHem)
					Call FilledCircleMarking(BLDartPoint)
					
				Else
					
					SideDart1.Y = BLDartPoint.Y
					LegLength = LINELENGTH(SideDart1, SideBackHem)
					Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
					Call AddLineBP(WaistRightDart, BLDartPoint)
					Call AddLineBP(SideDart1, SideBackHem)
					Call FilledCircleMarking(BLDartPoint)
				End If
			ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then 
				
				' Flare below the hip: pivot FlareDepth - HipDepth below the hip, with the dart
				' edge dropped vertically to its height.
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				Call AddArcBP(BSideWaist, dpP1, BSideHip)
				Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, Int1)
				Call AddLineBP(BSideHip, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideBackHem.Y
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, dAngle, BSideHem)
				Call AddLineBP(Int1, BSideHem)
				Call AddLineBP(WaistRightDart, BLDartPoint)
				Call FilledCircleMarking(BLDartPoint)
				SideDart1.X = BLDartPoint.X
				SideDart1.Y = Int1.Y
				Call AddLineBP(BLDartPoint, SideDart1)
				LegLength = LINELENGTH(SideDart1, SideBackHem)
				Call LinePt(SideDart1, SideBackHem, LegLength, -dAngle, SideBackHem)
				Call AddLineBP(SideDart1, SideBackHem)
				
			End If

			' Trains of 20 or more bend the side-piece hem through a point 0.25 below the side
			' hem. Shorter ones use a point 3 units right of the dart-edge hem.
			If udtSetting.TrainLength >= 20 Then
				dpP1.X = BSideHem.X
				dpP1.Y = BSideHem.Y - 0.25

			Else
				If udtSetting.TrainLength < 20 Then

					dpP1.X = SideBackHem.X + 3
					dpP1.Y = SideBackHem.Y
				End If
			End If

			Call AddArcBP(BSideHem, dpP1, SideBackHem)
			gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdBHemlineExt
			'*** BACK DART CENTER  ****************************************
			
			Select Case giGarmentType
				Case 14
					gActiveCAD.SetLayer(-1, 104)
					gActiveCAD.SetColor(-1, colUBack)

				Case 8
					Select Case giComponentFlag
						Case 1, 2, 3
							gActiveCAD.SetLayer(-1, 104)
							gActiveCAD.SetColor(-1, colUBack)

						Case 5
							gActiveCAD.SetLayer(-1, 112)
							gActiveCAD.SetColor(-1, colLBack)
					End Select
			End Select

			' Centre piece: flare from the dart end by +dAngle when the flare starts at or above
			' the dart end.
			If udtSetting.FlareDepth = 0 Then
				Call AddLineBP(WaistLeftDart, BLDartPoint)
				Call FilledCircleMarking(BLDartPoint)
				BCenterHem.X = BLDartPoint.X
				BCenterHem.Y = BackFinLength
				LegLength = LINELENGTH(BLDartPoint, BCenterHem)
				Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
				Call AddLineBP(BLDartPoint, BCenterHem)

			ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
				Call AddLineBP(WaistLeftDart, BLDartPoint)
				Call FilledCircleMarking(BLDartPoint)
				BCenterHem.X = BLDartPoint.X
				BCenterHem.Y = BackFinLength
				LegLength = LINELENGTH(BLDartPoint, BCenterHem)
				Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
				Call AddLineBP(BLDartPoint, BCenterHem)
			Else
				' Flare below the dart end: the centre edge drops vertically to SideDart1, whose Y
				' was left by the side-piece branch, and flares from there.
				Call AddLineBP(WaistLeftDart, BLDartPoint)
				Call FilledCircleMarking(BLDartPoint)
				SideDart1.X = BLDartPoint.X
				Call AddLineBP(BLDartPoint, SideDart1)
				BCenterHem.X = SideDart1.X
				BCenterHem.Y = BackFinLength
				LegLength = LINELENGTH(SideDart1, BCenterHem)
				Call LinePt(SideDart1, BCenterHem, LegLength, dAngle, BCenterHem)
				Call AddLineBP(SideDart1, BCenterHem)
			End If
			' Centre back hem arc through a point 0.25 right of and 0.05 below the lowered centre
			' hem.
			dpP1.X = CbHem.X + 0.25
			dpP1.Y = CbHem.Y - 0.05
			Call AddArcBP(CbHem, dpP1, BCenterHem)
			' Kept in gdHemLength for the hem total below and for the front princess routines that
			' add it.
			gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)
			gdBHemline = gdBHemline + gdHemLength
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Side piece only of the flared princess front. It follows the same steps as the first part of
	''' HistoricSheathPrincessFlaredSkirtFront, always on layer 102, and draws no centre piece.
	''' SideFrontHem2 serves as the dart-edge pivot, and errors go to GeneralError.
	''' </summary>
	Friend Sub HistoricSheathSidePrincessFlaredSkirtFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		
		Dim Int1 As modStructures.Point2d
        Dim SideFrontHem2 As modStructures.Point2d


		Try
			FrontFinLength = -(udtSetting.FinLength)
			SideFrontFinLength = FrontFinLength
			
			FLDartPoint.X = DartPoint.X
			FLDartPoint.Y = -udtSetting.LFDartLength
			
			FSideHip.X = -FHip
			FSideHip.Y = -udtSetting.HipDepth
			FSideHem.X = -FHip
			FSideHem.Y = SideFrontFinLength
			gActiveCAD.SetLayer(-1, 102)
			gActiveCAD.SetColor(-1, colUSFront)
			
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			FrontFinLength = FrontFinLength - udtSetting.CfExtension
			SideFrontHem.X = FLDartPoint.X
			SideFrontHem.Y = FrontFinLength
			' Dart end rises 0.5 when the extended hem is level with or above it.
			If SideFrontHem.Y >= FLDartPoint.Y Then FLDartPoint.Y = FLDartPoint.Y + 0.5
			' FlareDepth 0: seam and dart edge both flare from waist level by a third of HemFlare
			' in opposite senses.
			If udtSetting.FlareDepth = 0 Then
				SideFrontHem2.X = FLDartPoint.X
				SideFrontHem2.Y = FLDartPoint.Y
				Int1.X = FSideWaist.X
				Int1.Y = FSideWaist.Y
				
				dpP1.X = FSideWaist.X
				dpP1.Y = SideFrontHem.Y
				
				dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
				
				Call AddLineBP(WaistLeftDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				
				LegLength = LINELENGTH(FSideHem, FSideWaist)
				Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
				Call AddLineBP(FSideWaist, FSideHem)
				
				LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
				Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
				Call AddLineBP(SideFrontHem2, SideFrontHem)
				
			ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then  ' straight line segment to flare
				SideFrontHem2.X = FLDartPoint.X
				SideFrontHem2.Y = FLDartPoint.Y
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, Int1)
				dpP1.X = Int1.X
				dpP1.Y = Int1.Y + 0.25
				
				Call AddArcBP(FSideWaist, dpP1, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				
				If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
					SideFrontHem2.X = FLDartPoint.X
					SideFrontHem2.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
					Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
					If giGarmentType <> 3 Then Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideFrontHem2, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
					
				Else
					SideFrontHem2.X = FLDartPoint.X
					SideFrontHem2.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
					Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
					If giGarmentType <> 3 Then Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideFrontHem2, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				End If
			ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then 
				' Flare at the hip; the dart edge drops to hip level first when the dart ends at
				' or above it.
				SideFrontHem2.X = FLDartPoint.X
				SideFrontHem2.Y = -udtSetting.LFDartLength
				Int1.X = FSideHip.X
				Int1.Y = FSideHip.Y
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				Call AddArcBP(FSideWaist, dpP1, FSideHip)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
					SideFrontHem2.Y = FSideHip.Y
					LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
					Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
					Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(FLDartPoint, SideFrontHem2)
					Call AddLineBP(SideFrontHem2, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				Else
					SideFrontHem2.Y = FLDartPoint.Y
					LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
					Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
					Call AddLineBP(WaistLeftDart, FLDartPoint)
					Call AddLineBP(SideFrontHem2, SideFrontHem)
					Call FilledRectangleMarking(FLDartPoint)
				End If
			ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then 
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				'  straight line segment to flare
				Call AddArcBP(FSideWaist, dpP1, FSideHip)
				Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, Int1)
				Call AddLineBP(FSideHip, Int1)
				dpP1.X = Int1.X
				dpP1.Y = SideFrontHem.Y
				dAngle = INCHtoRAD(Int1, dpP1, udtSetting.HemFlare / 3)
				LegLength = LINELENGTH(Int1, dpP1)
				Call LinePt(Int1, dpP1, LegLength, -dAngle, FSideHem)
				Call AddLineBP(Int1, FSideHem)
				Call AddLineBP(WaistLeftDart, FLDartPoint)
				Call FilledRectangleMarking(FLDartPoint)
				SideFrontHem2.X = FLDartPoint.X
				SideFrontHem2.Y = Int1.Y
				Call AddLineBP(FLDartPoint, SideFrontHem2)
				LegLength = LINELENGTH(SideFrontHem2, SideFrontHem)
				Call LinePt(SideFrontHem2, SideFrontHem, LegLength, dAngle, SideFrontHem)
				Call AddLineBP(SideFrontHem2, SideFrontHem)
				
			End If
			dpP1.X = SideFrontHem.X - 3
			dpP1.Y = FrontFinLength
			Call AddArcBP(FSideHem, dpP1, SideFrontHem)
			' Side hem arc length plus the shared gdHemLength and gdBHemlineExt.
			gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdBHemlineExt
			
		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub
	
	
	''' <summary>
	''' Front skirt for a waist-seamed garment: the side piece's side seam plus the centre hem. The
	''' hip and hem points are rotated about the upper dart point by -dAngle, the angle passed in,
	''' before the seam is drawn. It reloads the waist, hip and finished lengths from GetWaist,
	''' GetHip and HistoricGetSkirtFinLength, then replaces FrontFinLength with -FinLength.
	''' </summary>
	Friend Sub HistoricSheathStraightSkirtForWaist(ByRef FUDartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d)
		Dim Int1 As modStructures.Point2d
		
		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(-1, colUSFront)
		
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call HistoricGetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		HemAllowance = udtSetting.SeamAll
		FrontFinLength = -(udtSetting.FinLength)
		FSideHip.X = -FHip
		FSideHip.Y = -udtSetting.HipDepth
		FSideHem.X = -FHip
		FSideHem.Y = FrontFinLength
		' Short skirt, ending at or above the dart end. After the rotation, LocatePtArc places a
		' new control point |FrontFinLength| + 0.25 along the waist-to-hip curve and the hem
		' |FrontFinLength| along it. The first call overwrites dpP1, which the second uses as its
		' control, so the order matters.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			LegLength = LINELENGTH(FUDartPoint, dpP1)
			Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
			LegLength = LINELENGTH(FUDartPoint, FSideHip)
			Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
			Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
			Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
			If FSideWaist.X < FSideHip.X Then
				Call AddLineBP(FSideWaist, FSideHem)
			ElseIf System.Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, FSideHem)
			Else
				Call AddArcBP(FSideWaist, dpP1, FSideHem)
			End If
		ElseIf FrontFinLength >= -udtSetting.HipDepth Then 
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			LegLength = LINELENGTH(FUDartPoint, dpP1)
			Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
			LegLength = LINELENGTH(FUDartPoint, FSideHip)
			Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
			Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
			Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
			If FSideWaist.X < FSideHip.X Then
				Call AddLineBP(FSideWaist, FSideHem)
			ElseIf System.Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, FSideHem)
			Else
				Call AddArcBP(FSideWaist, dpP1, FSideHem)
			End If
		Else
			' Longer skirt: the hip and its arc control are rotated and the seam is drawn to the
			' hip. The hem is then rotated about the dart point and joined to the hip with a
			' straight line.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			LegLength = LINELENGTH(FUDartPoint, dpP1)
			Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
			LegLength = LINELENGTH(FUDartPoint, FSideHip)
			Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
			
			If FSideWaist.X < dpP1.X Then
				Call AddLineBP(FSideWaist, FSideHip)
			ElseIf System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, FSideHip)
			Else
				Call AddArcBP(FSideWaist, dpP1, FSideHip)
			End If
			LegLength = LINELENGTH(FUDartPoint, FSideHem)
			Call LinePt(FUDartPoint, FSideHem, LegLength, -dAngle, FSideHem)
			Call AddLineBP(FSideHip, FSideHem)
		End If
		' Centre-front hem end at X = 0.
		Int1.X = 0
		
        ' For "19th Late Gown" the centre front is lowered by CfWaistDepth and joined to the right
        ' dart intersection by an arc on the centre layer, and the side piece gets its own arc
        ' from the left dart intersection to the side hem. Other styles get a single straight line
        ' from the right dart intersection to the centre.
        If udtStyleText.UStyle = "19th Late Gown" Then
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Int1.Y = FrontFinLength - (udtSetting.CfWaistDepth)
            dpP0.X = Int1.X - 0.25
            dpP0.Y = Int1.Y
            Call AddArcBP(Int1, dpP0, gdpRightDartInt1)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            dpP0.X = gdpLeftDartInt1.X - 0.25
            dpP0.Y = gdpLeftDartInt1.Y + 0.1
            Call AddArcBP(gdpLeftDartInt1, dpP0, FSideHem)
        Else
            Int1.Y = FrontFinLength

            Call AddLineBP(gdpRightDartInt1, Int1)
        End If

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
		
		' Hem length: the straight distance from the left dart intersection to the side hem, plus
		' -DartPoint.X (the dart's distance from the centre front when it lies at negative X).
		' Example: a 5-unit side hem line and a dart at X -3 give 8 plus gdFHemlineExt.
		gdFHemline = LINELENGTH(gdpLeftDartInt1, FSideHem) + -(FUDartPoint.X) + gdFHemlineExt
    End Sub

    ''' <summary>
    ''' Right-side counterpart of the waist-seamed front skirt. The side lies at +FHip, rotations
    ''' use +dAngle, and the waist counts as outside when its X is greater. It draws the hem
    ''' according to FWaistStyle and, when SeamAll is positive and the style is 1, a hem-allowance
    ''' outline.
    ''' </summary>
    Friend Sub HistoricSheathRightStraightSkirtForWaist(ByRef DartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d)
		Dim Int1 As modStructures.Point2d
		
		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Select Case giGarmentType
            Case 3
                ' Garment type 3 ends at the hip less RaiseWaist, rounded by CInt with banker's
                ' rounding: HipDepth 8 and RaiseWaist 1.5 give -6.5, which CInt makes -6.
                FrontFinLength = CInt(-(udtSetting.HipDepth - udtSetting.RaiseWaist))
                HemAllowance = udtSetting.SeamAll

            Case Else

                HemAllowance = udtSetting.HemWidth
                FrontFinLength = -(udtSetting.FinLength)
        End Select
		
		If udtStyle.WaistFit = 2 Then
			SideHip.X = FSideWaist.X
			SideHip.Y = -udtSetting.HipDepth
			SideHem.X = FSideWaist.X
			SideHem.Y = FrontFinLength
		Else
			SideHip.X = FHip
			SideHip.Y = -udtSetting.HipDepth
			SideHem.X = FHip
			SideHem.Y = FrontFinLength
		End If
		
        ' Waist dart intake: hip less 0.75 minus waist, halved for two darts. Example: FHip 10 and
        ' FWaist 7 give 2.25, or 1.125 each.
        Select Case udtStyle.NumFTorsoDarts
            Case 1
                FWDart = (FHip - 0.75) - FWaist
            Case 2
                FWDart = ((FHip - 0.75) - FWaist) / 2
        End Select
		' Short skirt: the hip is rotated, then the control and hem are placed along the
		' waist-to-hip curve as in the left-side routine.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			dpP1.X = SideHip.X
			dpP1.Y = SideHip.Y + 0.25
			LegLength = LINELENGTH(DartPoint, dpP1)
			Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
			LegLength = LINELENGTH(DartPoint, SideHip)
			Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
			Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
			Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength), SideHem)
			If FSideWaist.X > SideHip.X Then
				Call AddLineBP(FSideWaist, SideHem)
			ElseIf System.Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, SideHem)
			Else
				Call AddArcBP(FSideWaist, dpP1, SideHem)
			End If
		ElseIf FrontFinLength >= -udtSetting.HipDepth Then 
			dpP1.X = SideHip.X
			dpP1.Y = SideHip.Y + 0.25
			LegLength = LINELENGTH(DartPoint, dpP1)
			Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
			LegLength = LINELENGTH(DartPoint, SideHip)
			Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
			Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
			Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength), SideHem)
			If FSideWaist.X > SideHip.X Then
				Call AddLineBP(FSideWaist, SideHem)
			ElseIf System.Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, SideHem)
			Else
				Call AddArcBP(FSideWaist, dpP1, SideHem)
			End If
		Else
			dpP1.X = SideHip.X
			dpP1.Y = SideHip.Y + 0.25
			LegLength = LINELENGTH(DartPoint, dpP1)
			Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
			LegLength = LINELENGTH(DartPoint, SideHip)
			Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
			If FSideWaist.X > dpP1.X Then
				Call AddLineBP(FSideWaist, SideHip)
			ElseIf System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then 
				Call AddLineBP(FSideWaist, SideHip)
			Else
				Call AddArcBP(FSideWaist, dpP1, SideHip)
			End If
			LegLength = LINELENGTH(DartPoint, SideHem)
			Call LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)
			Call AddLineBP(SideHip, SideHem)
		End If
		
        ' Waist style 1 draws two hem lines, right dart to centre and left dart to side hem. Style
        ' 2 draws the side line, then a shallow arc from the right dart intersection to the
        ' centre.
        Select Case udtStyle.FWaistStyle
            Case 1
                ' DRAW ONE LINE USING THE DELTA Y
                Int1.X = 0
                Int1.Y = FrontFinLength
                Call DrawHemline(gdpRightDartInt1, Int1)
                Call DrawHemline(gdpLeftDartInt1, SideHem)
                gdFHemline = LINELENGTH(gdpLeftDartInt1, SideHem) + -(DartPoint.X) + gdFHemlineExt

            Case 2
                ' DRAW LINE CONNECTIING HIP LINES THEN ARC TO DEFINE FOLD
                Int1.X = 0
                Int1.Y = FrontFinLength
                Call AddLineBP(gdpLeftDartInt1, SideHem)
                dpP1.X = SideHem.X - 0.25
                dpP1.Y = SideHem.Y
                ' The arc's control is found 0.25 along the curve from the right dart
                ' intersection. If it lands right of that intersection, the search is repeated
                ' with -0.25 to go the other way, and the point is then lifted 0.1 to bow the
                ' curve.
                Call LocatePtArc(gdpRightDartInt1, dpP1, SideHem, 0.25, dpP1)
                If dpP1.X > gdpRightDartInt1.X Then Call LocatePtArc(gdpRightDartInt1, dpP1, SideHem, -0.25, dpP1)
                dpP1.Y = dpP1.Y + 0.1
                Call AddArcBP(gdpRightDartInt1, dpP1, Int1)
        End Select
		' Hem allowance for waist style 1: a vertical and a horizontal seam line at the centre
		' piece, SeamAll right of the right dart and HemAllowance below the hem, then a box on the
		' side hem line.
		If udtSetting.SeamAll > 0 Then
			Select Case udtStyle.FWaistStyle
				Case 1
					dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
					dpP0.Y = FrontFinLength
					dpP1.X = gdpRightDartInt1.X + udtSetting.SeamAll
					dpP1.Y = FrontFinLength - HemAllowance
					Call DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
					dpP0.Y = FrontFinLength - HemAllowance
					dpP1.X = 0
					dpP1.Y = FrontFinLength - HemAllowance
					Call DrawHemlineSeam(dpP0, dpP1)
					' These calls move the shared gdpLeftDartInt1 and the module SideHem by
					' -SeamAll along the hem line, overwriting them, so anything that reads them
					' later sees the moved positions.
					Call Locate(gdpLeftDartInt1, SideHem, -udtSetting.SeamAll, gdpLeftDartInt1)
					Call Locate(SideHem, gdpLeftDartInt1, -udtSetting.SeamAll, SideHem)
					Call Locate(gdpLeftDartInt1, SideHem, HemAllowance, P0)
					Call Locate(SideHem, gdpLeftDartInt1, HemAllowance, P1)
					' P0 and P1 start HemAllowance in from each end and are turned by gdRAngle in
					' opposite senses, so both stand off the line on the same side.
					Call LinePt(gdpLeftDartInt1, P0, HemAllowance, -gdRAngle, P0)
					Call LinePt(SideHem, P1, HemAllowance, gdRAngle, P1)
					Call DrawHemlineSeam(P0, P1)
					Call DrawHemlineSeam(gdpLeftDartInt1, P0)
					Call DrawHemlineSeam(SideHem, P1)
			End Select
		End If
	End Sub

    ''' <summary>
    ''' Flared front for a waist-seamed garment. dFlareAngle is what INCHtoRAD gives for HemFlare
    ''' over a vertical as long as the centre-front measure udtMeas.Cf. The side hem is turned about
    ''' the dart point by dAngle and then about the side waist by that flare angle, mirrored by body
    ''' side. The hem is a curve from the side hem to the left dart intersection, with a
    ''' seam-allowance outline when SeamAll is positive. HemAllowance is not set here, so it holds
    ''' the value a waist-seamed straight routine last stored.
    ''' </summary>
    Friend Sub HistoricSheathFlaredSkirtForWaist(ByRef DartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal FHip As Double)
		
		
		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)
		
		FrontFinLength = -(udtSetting.FinLength)
		
		Select Case giFBodySide
			Case 0
				SideHem.X = -FHip
				SideHem.Y = FrontFinLength
			Case 1
				SideHem.X = FHip
				SideHem.Y = FrontFinLength
		End Select
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtMeas.Cf
		
		dFlareAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
		
        ' Centre-piece hem: straight from the dart X to the centre front at the finished length.
        dpP0.X = DartPoint.X


        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength

        Call DrawHemline(dpP0, dpP1)

        Select Case giFBodySide
            Case 0
                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)
                Call LinePt(DartPoint, dpP0, LegLength, -dAngle, CenterHem)
                LegLength = LINELENGTH(DartPoint, SideHem)
                Call LinePt(DartPoint, SideHem, LegLength, -dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                Call LinePt(FSideWaist, SideHem, LegLength, -dFlareAngle, SideHem)

            Case 1
                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)

                LegLength = LINELENGTH(DartPoint, SideHem)
                Call LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                Call LinePt(FSideWaist, SideHem, LegLength, dFlareAngle, SideHem)
        End Select
		' The centre end of the hem curve is the shared left dart intersection.
		CenterHem.X = gdpLeftDartInt1.X
		CenterHem.Y = gdpLeftDartInt1.Y
		Call AddLineBP(FSideWaist, SideHem)
		
		' P0 lies 0.25 up the side seam from the hem, turned by gdRAngle, and is the curve's
		' middle point next to the side hem.
		Select Case giFBodySide
			Case 0
				Call Locate(SideHem, FSideWaist, 0.25, P0)
				Call LinePt(SideHem, P0, 0.25, -gdRAngle, P0)
			Case 1
				Call Locate(SideHem, FSideWaist, 0.25, P0)
                Call LinePt(SideHem, P0, 0.25, gdRAngle, P0)
        End Select
        Call DrawHemlineCurve(SideHem, P0, CenterHem)
		' Hem length: the curve plus the dart's distance from the centre front plus gdFHemlineExt.
		gdFHemline = LENGTHOFARC(CenterHem, P0, SideHem) + -(DartPoint.X) + gdFHemlineExt
		If udtSetting.SeamAll > 0 Then
			dpP0.X = DartPoint.X - udtSetting.SeamAll
			dpP0.Y = FrontFinLength - HemAllowance
			dpP1.X = 0
			dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = DartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            ' Seam-allowance corners: P1 lies HemAllowance along the hem curve and is turned
            ' square, P2 and P3 are offset by SeamAll, and the side corners P0 and P4 come from a
            ' point HemWidth beyond the side hem.
            Call LocatePtArc(CenterHem, P0, SideHem, HemAllowance, P1)
            Call LinePt(CenterHem, P1, HemAllowance, gdRAngle, P1)
            Call Locate(CenterHem, P1, udtSetting.SeamAll, P2)
            Call LinePt(CenterHem, P2, udtSetting.SeamAll, gdRAngle, P2)
            Call Locate(P1, CenterHem, udtSetting.SeamAll, P3)
            Call LinePt(P1, P3, udtSetting.SeamAll, -gdRAngle, P3)
            Call DrawHemlineSeam(P2, P3)
            Call Locate(SideHem, FSideWaist, -udtSetting.HemWidth, dpP1)
            Call Locate(SideHem, FSideWaist, udtSetting.SeamAll, P4)
            Call LinePt(SideHem, P4, udtSetting.SeamAll, gdRAngle, P4)
			Call Locate(dpP1, SideHem, udtSetting.SeamAll, P0)
            Call LinePt(dpP1, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call DrawHemlineSeam(P0, P4)
            Call DrawHemlineCurve(P0, dpP1, P3)
        End If
    End Sub

    ''' <summary>
    ''' Back skirt with two back darts. It draws the side-back seam on layer 106 and passes the
    ''' dart, hip and hem points to NineteenLateGownHemShapes. The centre-back hem end sits at the
    ''' dart X, a third of CbWaistDepth above the computed centre hem; for example, CbHem.Y -40 and
    ''' CbWaistDepth 3 give -39. The seam cases match the straight princess back without the
    ''' WaistFit test, and a local CbHem keeps the module field unchanged.
    ''' </summary>
    Friend Sub HistoricNineteenLateGownSkirtBack(ByRef BUDartPoint As modStructures.Point2d, ByRef SideBUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        Dim CbHem As modStructures.Point2d
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        BCenterHem.X = BUDartPoint.X
        BCenterHem.Y = CbHem.Y + (udtSetting.CbWaistDepth / 3)

        ' Lower ends of both darts at -LBDartLength, plus the side dart's X carried down to hem
        ' level.
        Dim BUDartPt1 As modStructures.Point2d
        BUDartPt1.X = BUDartPoint.X
        BUDartPt1.Y = -udtSetting.LBDartLength
        Dim BSideUDartPt1 As modStructures.Point2d
        BSideUDartPt1.X = SideBUDartPoint.X
        BSideUDartPt1.Y = -udtSetting.LBDartLength
        Dim BSideBUDartPt1 As modStructures.Point2d
        BSideBUDartPt1.X = SideBUDartPoint.X
        BSideBUDartPt1.Y = BSideHem.Y

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        ' Hem-position cases as in the straight princess back; the waist counts as outside the hem
        ' when its X is greater.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If BSideWaist.X > BSideHem.X Then
                Call AddLineBP(BSideWaist, BSideHem)
            ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                Call AddLineBP(BSideWaist, BSideHem)
            Else
                dpP1.X = BSideHem.X
                dpP1.Y = BSideHem.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHem)
            End If
        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            If BSideWaist.X > BSideHem.X Then
                Call AddLineBP(BSideWaist, BSideHem)
            ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                Call AddLineBP(BSideWaist, BSideHem)
            Else
                dpP1.X = BSideHem.X
                dpP1.Y = BSideHem.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHem)
            End If
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            Call CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If BSideWaist.X > BSideHem.X Then
                Call AddLineBP(BSideWaist, BSideHem)
            ElseIf System.Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                Call AddLineBP(BSideWaist, BSideHem)
            Else
                dpP1.X = BSideHem.X
                dpP1.Y = BSideHem.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHem)
            End If
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If BSideWaist.X > dpP1.X Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
            End If
            ' Notch at the side hip, a 0.25 tick toward negative X.
            dpP1.X = BSideHip.X - 0.25
            dpP1.Y = BSideHip.Y
            Call DrawNotch(BSideHip, dpP1)

            Call AddLineBP(BSideHip, BSideHem)
        End If
        Call NineteenLateGownHemShapes(CbHem, BCenterHem, BSideBUDartPt1, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BUDartPt1, BSideUDartPt1, BSideHip, BSideHem)

    End Sub
	
End Module
