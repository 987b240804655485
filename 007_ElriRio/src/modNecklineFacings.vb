Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modNecklineFacings
	''' <summary>
	''' dpP0, dpP1 and dpP2 are scratch points shared by nearly every drawing branch. Each branch
	''' assigns the coordinates it needs just before its CAD call, so no routine should depend on
	''' what another left in them.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	''' <summary>
	''' BNeckPt and BShoulderPt are written by DrawFacingBackShoulderLine, which shortens
	''' BShoulderPt in place. For back necklines 10 and 11, DrawBackUpperOutsideEdge reads both
	''' without reloading them, so the shoulder-line routine must run first.
	''' </summary>
	Dim BNeckPt As modStructures.Point2d
	Dim Int1 As modStructures.Point2d
	''' <summary>
	''' FShoulderPt is written only by DrawFacingFrontShoulderLine and is read by
	''' DrawUpperOutsideEdge and by the closure-10 branches of DrawLowerOutsideEdge. For front
	''' necklines 22 and 23 it is not rewritten and keeps its earlier value; the 22 and 23 branches
	''' of the upper edge use gdpFArmscyeInt and gdpFShldPt instead.
	''' </summary>
	Dim FShoulderPt As modStructures.Point2d
	Dim BShoulderPt As modStructures.Point2d
	Dim Depth As Double
    Dim P0, P1 As modStructures.Point2d
	''' <summary>
	''' FHip and BHip are filled by GetHip at the start of DrawLowerOutsideEdge. FHip is used
	''' negated as the X of the front side-hem points.
	''' </summary>
	Dim FHip As Double
	Dim BHip As Double
	''' <summary>
	''' The entry routines pass FExtension and BExtension ByRef to an extension routine, so these
	''' fields hold the current centre-front and centre-back extension widths before any drawing
	''' reads them.
	''' </summary>
	Dim FExtension As Double
	Dim BExtension As Double
	Dim LegLength As Double
	Dim dAngle As Double
	''' <summary>
	''' HemAllowance is set by the entry routines. DrawCenterFrontFacing and DrawCenterBackFacing
	''' replace their own ByVal copy, so the entry routine's value does not reach the closure
	''' routines they call.
	''' </summary>
	Dim HemAllowance As Double
	Dim bReturnVal As Boolean = False 'unused
	''' <summary>
	''' BustAdj is filled by BustCupAdjustment in the sheath and back routines and is forced to 0 in
	''' the shirt and no-dart routines. DrawLowerOutsideEdge reads this field directly for front
	''' necklines 4 and 7 under closures 0 and 6.
	''' </summary>
	Dim BustAdj As Double
	''' <summary>
	''' CfHem is set by DrawCenterFrontFacing, and by the closure-10 non-peplum branch of
	''' DrawLowerOutsideEdge. The hem-shape-4 branches of DrawLowerOutsideEdge read only its Y.
	''' </summary>
	Dim CfHem As modStructures.Point2d
	Dim FSideHem As modStructures.Point2d
	
	''' <summary>
	''' Builds the facings for sheath bodices. It sets the front and back finished lengths from the
	''' garment type and style, computes extensions and neck geometry, and then draws the pieces in
	''' the order the shared module fields require.
	''' </summary>
	Friend Sub SheathNecklineFacings()
		
		Dim CfNeckPt As modStructures.Point2d
		Dim CbNeckPt As modStructures.Point2d
		Dim FinLength As Double
		Dim BackFinLength As Double
		Dim PeplumHemFinLength As Double
		Dim VentLength As Double
		' Lengths start at 0, so any branch that assigns nothing leaves the facing ending at the
		' neck-facing depth, offset only by the CF/CB extension. VentLength is never changed, so a
		' zero vent is always passed.
		FinLength = 0
		BackFinLength = 0
		PeplumHemFinLength = 0
		VentLength = 0
		' BustAdj must be known before CalcNeckShoulderPoints below, which takes it as an
		' argument.
		Call modDartCalculations.BustCupAdjustment(BustAdj)
		Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
		Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
		' Lengths are stored as negative Y values. For example, garment type 5 with HipDepth 8
		' gives FinLength = BackFinLength = -4.
		Select Case giGarmentType
			Case 5
				FinLength = -(udtSetting.HipDepth / 2)
				BackFinLength = -(udtSetting.HipDepth / 2)
				HemAllowance = udtSetting.SeamAll
				
			Case 3
				Select Case udtStyle.FNeckline
					' Front neckline 30 on garment type 3 uses the positive RaiseWaist for the
					' front, while the back still drops to -FinLength.
					Case 30
						FinLength = udtSetting.RaiseWaist
					Case Else
						FinLength = -udtSetting.FinLength
				End Select
				BackFinLength = -udtSetting.FinLength
				
			Case 2, 4
				Select Case udtStyleText.UStyle
                    Case "Capelet"
                        ' The capelet front length comes from the CF measurement: Cf 15 gives 15 /
                        ' 3 * 2 - 2 = 8. The back length stays 0.
                        FinLength = udtMeas.Cf / 3 * 2 - 2
                    Case "Peplum"
                        ' For peplums, GetSkirtFinLength fills PeplumHemFinLength, BackFinLength
                        ' and HemAllowance. FinLength stays 0 here and is taken from
                        ' PeplumHemFinLength in the second Select below.
                        modSheathHemlineShapes.GetSkirtFinLength(PeplumHemFinLength, BackFinLength, PeplumHemFinLength, BackFinLength, HemAllowance)
                    Case Else
                        FinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                End Select
			Case Else
				FinLength = -udtSetting.FinLength
				BackFinLength = -udtSetting.FinLength
		End Select
		' Extensions, the neckline and the neck/shoulder points are all computed before anything
		' is drawn, because every drawing routine below reads the resulting globals.
		Call GetFacingExtensions(FExtension, BExtension)
		Call modNecklineCalculations.CalcNeckline()
		Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
		
		' This second pass overrides only the front length for garment types 2 and 4, and also the
		' back length for crop styles. A peplum style missing from both lists keeps FinLength 0
		' from the first pass.
		Select Case giGarmentType
			Case 2
				Select Case udtStyleText.UStyle
					Case "Crop Top"
                        FinLength = 0
                        BackFinLength = 0
					Case "Peplum"
						Select Case udtStyleText.PeplumStyle
                            Case "Straight", "Gathered", "Graduated", "Pleated"
                                FinLength = PeplumHemFinLength
                            Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
                                FinLength = udtSetting.RaiseWaist
                        End Select
				End Select
			Case 4
				Select Case udtStyleText.UStyle
					Case "Cropped"
                        FinLength = 0
                        BackFinLength = 0
					Case "Peplum"
						Select Case udtStyleText.PeplumStyle
                            Case "Straight", "Gathered", "Graduated", "Pleated"
                                FinLength = PeplumHemFinLength
                            Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
                                FinLength = udtSetting.RaiseWaist
                        End Select
                End Select
		End Select
		' Shawl-collar necklines 35 and 34 hand the whole front facing to their own routines, and
		' 24 uses the pleated arcs. Every other code draws the generic neckline down to FinLength
		' - CfExtension; for example, FinLength -6 and CfExtension 0.5 give -6.5.
		Select Case udtStyle.FNeckline
			Case 35
				Call modShawlCollars.SallyNecklineFacing()
			Case 34
				Call modShawlCollars.ShelleyNecklineFacing()
			Case 24
				Call PleatedFrontNeckFacing()
			Case Else
				Call modNecklineShapesFront.DrawFrontNeckline(BustAdj, VentLength, FinLength - udtSetting.CfExtension, 129, colFacingFront)
		End Select
		
		' Shawl collars skip everything else. The centre front runs first because it sets CfHem.
		' Back necklines 20 and 21 get no back neckline or CB facing. The shoulder line then sets
		' FShoulderPt and BShoulderPt and draws the upper edges, which the lower edge depends on.
		If (udtStyle.FNeckline <> 34) And (udtStyle.FNeckline <> 35) Then
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)
			If (udtStyle.BNeckline <> 20) And (udtStyle.BNeckline <> 21) Then
				Call modNecklineShapesBack.DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)
				Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
			End If
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt) 'not adjusted for back shoulder pt
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)
			' Seams are added per layer only after all outlines on that layer are drawn, and only
			' when a positive seam allowance is set.
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If
	End Sub
    ''' <summary>
    ''' Draws the pleated front neckline (code 24) as two arcs that meet at one shared point dpP2.
    ''' With FNeckWidth 0.5 and FNeckHeight 1, dpP2 lies 1.1875 past the front neck point's X and
    ''' 1.8125 above the CF neck Y.
    ''' </summary>
    Friend Sub PleatedFrontNeckFacing()
        Dim CfNeckPt As modStructures.Point2d

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
        ' The first arc runs from dpP2 to the front neck point, passing dpP1, which sits 0.25 past
        ' the neck point in X and 1.75 above the CF neck point.
        dpP1.X = gdpFNeckPt.X + 0.25
        dpP1.Y = CfNeckPt.Y + 1.75
        dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
        Call modFunctionCalls.AddArcBP(dpP2, dpP1, gdpFNeckPt)
        ' The second arc runs from the CF neck point through a point 0.25 beyond CF at the same
        ' height. dpP2 is recomputed with the identical formula, so both arcs end at the same
        ' place.
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
        Call modFunctionCalls.AddArcBP(CfNeckPt, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Builds only the back facing. It uses GetExtensions from the neckline module instead of
    ''' GetFacingExtensions and does not call CalcNeckShoulderPoints.
    ''' </summary>
    Friend Sub BackNecklineFacings()
        Dim CbNeckPt As modStructures.Point2d
		Dim FinLength As Double
		FinLength = 0
		Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
		Call modDartCalculations.BustCupAdjustment(BustAdj)
		Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
		Call modNecklineCalculations.CalcNeckline()
		' Only back closures 3 and 4 extend the facing to -FinLength. Every other closure ends at
		' the neck-facing depth, offset only by CbExtension.
		Select Case udtStyle.BClosure
			Case 3, 4
				FinLength = -udtSetting.FinLength
			Case Else
				FinLength = 0
		End Select
		
		' HemAllowance is always SeamAll here, although DrawCenterBackFacing picks its own value
		' from the garment type and hem shape.
		HemAllowance = udtSetting.SeamAll
		If (udtStyle.BNeckline <> 20) And (udtStyle.BNeckline <> 21) Then
			Call modNecklineShapesBack.DrawBackNeckline(FinLength - udtSetting.CbExtension, 139, colFacingBack)
			Call DrawCenterBackFacing(FinLength - udtSetting.CbExtension, HemAllowance, BExtension)
            ' The shoulder line must come before the upper edge, because DrawBackUpperOutsideEdge
            ' reads the shortened BShoulderPt it leaves for necklines 10 and 11.
            Call DrawFacingBackShoulderLine()
			Call DrawBackUpperOutsideEdge(CbNeckPt)
			' Only closures 3 and 4, the ones with a length, get a lower outside edge. Other
			' closures draw none here.
			Select Case udtStyle.BClosure
				Case 3, 4
					Call DrawBackLowerOutsideEdge(CbNeckPt, FinLength - udtSetting.CbExtension)
				Case Else
			End Select
		End If
		' This call sits outside the neckline test, so back seams are added even for back
		' necklines 20 and 21, where nothing new was drawn.
		If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
	End Sub
	''' <summary>
	''' Builds facings for shirt bodices with no bust adjustment. The flow matches the sheath
	''' routine but without its style-specific length overrides.
	''' </summary>
	Friend Sub ShirtNecklineFacings()
		Dim FinLength As Double
		Dim BackFinLength As Double
        Dim CfNeckPt As modStructures.Point2d
        Dim CbNeckPt As modStructures.Point2d
		FinLength = 0
		BackFinLength = 0
        ' CalcNeckline runs before the extensions and neck points are read. No
        ' CalcNeckShoulderPoints call is made here.
        Call modNecklineCalculations.CalcNeckline()
		Call GetFacingExtensions(FExtension, BExtension)
		Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
		Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
		' Garment types outside 2, 3, 4, 5 and 7 keep both lengths at 0 and leave the HemAllowance
		' field as the last caller set it.
		Select Case giGarmentType
			Case 2, 3, 4, 7
				FinLength = -udtSetting.FinLength
				BackFinLength = -udtSetting.FinLength
				HemAllowance = udtSetting.SeamAll
			Case 5
				FinLength = -(udtSetting.HipDepth / 2)
				BackFinLength = -(udtSetting.HipDepth / 2)
				HemAllowance = udtSetting.SeamAll
		End Select
		' Forcing BustAdj to 0 removes any bust allowance from the front neckline, the CF facing
		' and the neckline 4 and 7 hem heights in DrawLowerOutsideEdge.
		BustAdj = 0
		Select Case udtStyle.FNeckline
			Case 35
				Call modShawlCollars.SallyNecklineFacing()
			Case 34
				Call modShawlCollars.ShelleyNecklineFacing()
			Case 24
				Call PleatedFrontNeckFacing()
			Case Else
				Call modNecklineShapesFront.DrawFrontNeckline(BustAdj, 0, FinLength - udtSetting.CfExtension, 129, colFacingFront)
		End Select
		
		' Same ordering as the sheath routine: CF facing (sets CfHem), back neckline and CB
		' facing, shoulder and upper edges (set FShoulderPt), lower edges, then seams.
		If (udtStyle.FNeckline <> 34) And (udtStyle.FNeckline <> 35) Then
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)
			If (udtStyle.BNeckline <> 20) And (udtStyle.BNeckline <> 21) Then
				Call modNecklineShapesBack.DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)
				Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
			End If
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If
		
	End Sub
	''' <summary>
	''' Builds facings for no-dart bodices. The length comes from the garment type or the style
	''' name, and the bust adjustment is 0.
	''' </summary>
	Friend Sub NoDartNecklineFacings()
		Dim CfNeckPt As modStructures.Point2d
		Dim CbNeckPt As modStructures.Point2d
		Dim FinLength As Double
		Dim BackFinLength As Double
		FinLength = 0
		BackFinLength = 0
		Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
		Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
		' Garment type 5 uses half the hip depth; for example, HipDepth 9 gives -4.5 front and
		' back. All other types are chosen by style name.
		Select Case giGarmentType
			Case 5
				FinLength = -(udtSetting.HipDepth / 2)
				BackFinLength = -(udtSetting.HipDepth / 2)
				HemAllowance = udtSetting.SeamAll

			Case Else
				Select Case udtStyleText.UStyle
					Case "Capelet"
						FinLength = udtMeas.Cf / 3 * 2 - 2
					' A tie front uses a fixed front length of -2, independent of FinLength, while
					' the back uses the full setting.
					Case "Tie Front"
						FinLength = -2
						BackFinLength = -udtSetting.FinLength
					Case Else
						FinLength = -udtSetting.FinLength
						BackFinLength = -udtSetting.FinLength
				End Select
		End Select
		Call modNecklineCalculations.CalcNeckline()
		Call GetFacingExtensions(FExtension, BExtension)
		BustAdj = 0
		' With seams on, the hem allowance becomes HemWidth; for example, SeamAll 0.625 and
		' HemWidth 1.5 give 1.5. With SeamAll 0 the field keeps the value from the type-5 branch
		' or from an earlier run.
		If udtSetting.SeamAll > 0 Then HemAllowance = udtSetting.HemWidth
		
		Select Case udtStyle.FNeckline
			Case 35
				Call modShawlCollars.SallyNecklineFacing()
			Case 34
				Call modShawlCollars.ShelleyNecklineFacing()
			Case 24
				Call PleatedFrontNeckFacing()
			Case Else
				Call modNecklineShapesFront.DrawFrontNeckline(BustAdj, 0, FinLength - udtSetting.CfExtension, 129, colFacingFront)
		End Select
		
		If (udtStyle.FNeckline <> 34) And (udtStyle.FNeckline <> 35) Then
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)
			If (udtStyle.BNeckline <> 20) And (udtStyle.BNeckline <> 21) Then
				Call modNecklineShapesBack.DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)
				Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
			End If
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)
			' The tie front gets no front seam allowance, but the back still does.
			If udtStyleText.UStyle <> "Tie Front" Then
				If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			End If
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If
	End Sub
	''' <summary>
	''' Draws the front shoulder stub of the facing, then the back stub, then the upper outer edges.
	''' DrawUpperOutsideEdge in turn draws the back upper edge, so this one call completes the top
	''' of both pieces.
	''' </summary>
	Friend Sub DrawFacingFrontShoulderLine(ByVal CfNeckPt As modStructures.Point2d, ByVal CbNeckPt As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

		' Front neckline 7 passes one unit less than FacingWidth to Locate, which shortens the
		' stub. Necklines 22 and 23 draw no stub and leave FShoulderPt unchanged.
		Select Case udtStyle.FNeckline
			Case 7
                Call modCalculations.Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth - 1, FShoulderPt)
				Call modFunctionCalls.AddLineBP(gdpFNeckPt, FShoulderPt)
			Case 22, 23
			Case Else
                Call modCalculations.Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt) 'at back of CF
				Call modFunctionCalls.AddLineBP(gdpFNeckPt, FShoulderPt)
		End Select
		' Back necklines 20, 21, 16 and 13 skip the back stub. For 13 and 16,
		' DrawBackUpperOutsideEdge starts from gdpBShldPt or gdpBArmscyeInt instead.
		If (udtStyle.BNeckline <> 20) And (udtStyle.BNeckline <> 21) And (udtStyle.BNeckline <> 16) And (udtStyle.BNeckline <> 13) Then
			Call DrawFacingBackShoulderLine()
		End If
		Call DrawUpperOutsideEdge(CfNeckPt, CbNeckPt)
	End Sub
    ''' <summary>
    ''' Draws the short back shoulder line of the facing from the point Locate returns back to the
    ''' neck point, on the back layer.
    ''' </summary>
    Friend Sub DrawFacingBackShoulderLine()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' The global points are copied field by field into the module points, so Locate can
        ' overwrite BShoulderPt without altering gdpBShldPt.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y
        Select Case udtStyle.BDarts
            Case 6
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = Depth
            Case 8
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = Depth
        End Select
        ' Necklines 10 and 11 pass FacingWidth - 1. Locate writes its result into BShoulderPt, the
        ' same point it received as its second argument.
        Select Case udtStyle.BNeckline
            Case 10, 11
                Call modCalculations.Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
                Call modFunctionCalls.AddLineBP(BShoulderPt, BNeckPt)
            Case Else
                Call modCalculations.Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
                Call modFunctionCalls.AddLineBP(BShoulderPt, BNeckPt)
        End Select
        ' The front layer and colour are restored because callers go on drawing front geometry.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the front facing's outer boundary from FShoulderPt down to the inner-edge level
    ''' CfNeckPt.Y - FacingWidth, with one branch per front neckline. For example, CF neck Y 12 and
    ''' FacingWidth 3 end most branches at (-3, 9). The back upper edge follows at the end.
    ''' </summary>
    Friend Sub DrawUpperOutsideEdge(ByVal CfNeckPt As modStructures.Point2d, ByVal CbNeckPt As modStructures.Point2d)
        Dim dpTemp1 As modStructures.Point2d
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' This local Int1 hides the module field of the same name, so the neckline-5 branch leaves
        ' the field untouched.
        Dim Int1 As modStructures.Point2d
        Select Case udtStyle.FNeckline
            Case 11, 12
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, FShoulderPt)
            Case 1, 24, 25, 31

                ' For necklines 1, 24, 25 and 31 the edge is an arc. With closures 3 and 4, or on
                ' garment type 4, it ends at X = -FacingWidth; otherwise it ends at X =
                ' FExtension. In each case dpP1 lies 0.25 further out in X at the same height.
                Select Case udtStyle.UClosure
                    Case 3, 4
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -(udtSetting.FacingWidth + 0.25)
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddArcBP(FShoulderPt, dpP1, dpP0)
                    Case Else
                        If giGarmentType = 4 Then
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = -(udtSetting.FacingWidth + 0.25)
                            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth 'added this to ensure continous arc.
                            Call modFunctionCalls.AddArcBP(FShoulderPt, dpP1, dpP0)
                        Else 'Not huipu
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = dpP0.X - 0.25
                            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            Call modFunctionCalls.AddArcBP(FShoulderPt, dpP1, dpP0)
                        End If
                End Select
            Case 3, 13, 16, 19, 28
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP1)
            ' Necklines 2 and 27 start the edge from a point dpTemp1 derived from dpP2, the same
            ' point the pleated facing uses when FNeckWidth and FNeckHeight are 0. The four steps
            ' below compute it.
            Case 2, 27
                Select Case udtStyle.UClosure
                    Case 3, 4
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = gdpFNeckPt.X + 0.6875
                        dpP2.Y = CfNeckPt.Y + 1.8125
                        ' LocatePtArc is tried with 0.25. If the point found lies above dpP2, it
                        ' is retried with -0.25, so dpTemp1 never ends above dpP2's Y.
                        Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, 0.25, dpTemp1)
                        If dpTemp1.Y > dpP2.Y Then
                            Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, -0.25, dpTemp1)
                        End If
                        ' dpTemp1 is then moved with LinePt using 0.25 and -gdRAngle, and Locate
                        ' applies FacingWidth along dpP2 to dpTemp1. The result starts both the
                        ' straight run to the shoulder and the arc to the inner edge.
                        Call modCalculations.LinePt(dpP2, dpTemp1, 0.25, -gdRAngle, dpTemp1)
                        Call modCalculations.Locate(dpP2, dpTemp1, udtSetting.FacingWidth, dpTemp1)
                        Call modFunctionCalls.AddLineBP(dpTemp1, FShoulderPt)
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        ' dpP1 sits 0.05 past dpTemp1 in X and 0.25 below it, so the arc bends
                        ' just below its start.
                        dpP1.X = dpTemp1.X + 0.05 'needed 0.05 to generate a bead.
                        dpP1.Y = dpTemp1.Y - 0.25
                        Call modFunctionCalls.AddArcBP(dpTemp1, dpP1, dpP0)
                    Case 2, 17
                        ' Zipper closures 2 and 17 follow the closure-3/4 shape on garment type 4.
                        ' Otherwise they end at X = FExtension, like closures 0 and 6.
                        If giGarmentType = 4 Then
                            dpP0.X = 0
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = -0.25
                            dpP1.Y = CfNeckPt.Y
                            dpP2.X = gdpFNeckPt.X + 0.6875
                            dpP2.Y = CfNeckPt.Y + 1.8125
                            Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, 0.25, dpTemp1)
                            If dpTemp1.Y > dpP2.Y Then
                                Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, -0.25, dpTemp1)
                            End If
                            Call modCalculations.LinePt(dpP2, dpTemp1, 0.25, -gdRAngle, dpTemp1)
                            Call modCalculations.Locate(dpP2, dpTemp1, udtSetting.FacingWidth, dpTemp1)
                            Call modFunctionCalls.AddLineBP(dpTemp1, FShoulderPt)
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = dpTemp1.X + 0.05 'needed 0.05 to generate a bead.
                            dpP1.Y = dpTemp1.Y - 0.25
                            Call modFunctionCalls.AddArcBP(dpTemp1, dpP1, dpP0)
                        Else 'Not huipu
                            dpP0.X = 0
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = -0.25
                            dpP1.Y = CfNeckPt.Y
                            dpP2.X = gdpFNeckPt.X + 0.6875
                            dpP2.Y = CfNeckPt.Y + 1.8125
                            Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, 0.25, dpTemp1)
                            If dpTemp1.Y > dpP2.Y Then
                                Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, -0.25, dpTemp1)
                            End If
                            Call modCalculations.LinePt(dpP2, dpTemp1, 0.25, -gdRAngle, dpTemp1)
                            Call modCalculations.Locate(dpP2, dpTemp1, udtSetting.FacingWidth, dpTemp1)
                            Call modFunctionCalls.AddLineBP(dpTemp1, FShoulderPt)
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = dpP0.X - 0.25
                            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            Call modFunctionCalls.AddArcBP(dpTemp1, dpP1, dpP0)
                        End If
                    ' Closures 8, 1, 5 and 7, and any closure not listed, draw no upper edge for
                    ' necklines 2 and 27.
                    Case 8
                    Case 0, 6
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = gdpFNeckPt.X + 0.6875
                        dpP2.Y = CfNeckPt.Y + 1.8125
                        Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, 0.25, dpTemp1)
                        If dpTemp1.Y > dpP2.Y Then
                            Call modFunctionCalls.LocatePtArc(dpP2, dpP1, dpP0, -0.25, dpTemp1)
                        End If
                        Call modCalculations.LinePt(dpP2, dpTemp1, 0.25, -gdRAngle, dpTemp1)
                        Call modCalculations.Locate(dpP2, dpTemp1, udtSetting.FacingWidth, dpTemp1)
                        Call modFunctionCalls.AddLineBP(dpTemp1, FShoulderPt)
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = dpP0.X - 0.25
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddArcBP(dpTemp1, dpP1, dpP0)
                    Case 1
                    Case 5
                    Case 7

                End Select
            ' Necklines 6 and 26 make a square corner: a horizontal line at the inner-edge level
            ' from the shoulder stub's X to -FacingWidth, and a vertical line from that level up
            ' to FShoulderPt.
            Case 6, 26
                dpP0.X = FShoulderPt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                dpP0.X = FShoulderPt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = FShoulderPt.X
                dpP1.Y = FShoulderPt.Y
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            ' Neckline 5 starts from a point 0.5 - FacingWidth past the front neck point's X and 1
            ' above the CF neck. For example, FacingWidth 3 places it 2.5 inside the neck point.
            Case 5
                Int1.X = gdpFNeckPt.X + 0.5 - udtSetting.FacingWidth
                Int1.Y = CfNeckPt.Y + 1
                Call modFunctionCalls.AddLineBP(Int1, FShoulderPt)
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = Int1.X + 0.05 'needed 0.05 to generate a bead.
                dpP1.Y = Int1.Y - 0.25
                Call modFunctionCalls.AddArcBP(Int1, dpP1, dpP0)
            ' Necklines 4, 17 and 7, 15 draw the same straight diagonal between the inner-edge
            ' corner and FShoulderPt, with the endpoints in opposite order.
            Case 4, 17
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, FShoulderPt)
            Case 7, 15
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP1)
            ' Neckline 30 arcs from FShoulderPt through a point 0.25 below it to the inner-edge
            ' corner.
            Case 30
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = FShoulderPt.X
                dpP1.Y = FShoulderPt.Y - 0.25
                Call modFunctionCalls.AddArcBP(FShoulderPt, dpP1, dpP0)
            ' Neckline 22 starts at the front armscye intersection and drops vertically. Neckline
            ' 23 starts at the shoulder point and runs to 1 unit beyond it in X. Both then run
            ' horizontally to -FacingWidth.
            Case 22
                dpP0.X = gdpFArmscyeInt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(gdpFArmscyeInt, dpP0)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            Case 23
                dpP0.X = gdpFShldPt.X + 1
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(gdpFShldPt, dpP0)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            ' Necklines 9, 10 and 18 drop vertically from FShoulderPt to the inner-edge level,
            ' then run horizontally to -FacingWidth.
            Case 9, 10, 18
                dpP0.X = FShoulderPt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP0)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
        End Select
        ' The back upper edge is drawn for every front neckline, including codes with no branch
        ' above.
        Call DrawBackUpperOutsideEdge(CbNeckPt)
    End Sub
    ''' <summary>
    ''' Draws the back facing's outer boundary from the shortened back shoulder point to the
    ''' inner-edge level CbNeckPt.Y - FacingWidth, choosing the shape by back neckline, darts and
    ''' closure.
    ''' </summary>
    Friend Sub DrawBackUpperOutsideEdge(ByVal CbNeckPt As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)
		
		' Necklines 10 and 11 reuse the BNeckPt and BShoulderPt left by
		' DrawFacingBackShoulderLine. Every other code reloads BShoulderPt from gdpBShldPt and
		' measures from gdpBNeckPt.
		Select Case udtStyle.BNeckline
			Case 10, 11
				Call modCalculations.Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
			Case Else
				BShoulderPt.X = gdpBShldPt.X
				BShoulderPt.Y = gdpBShldPt.Y
				Call modCalculations.Locate(gdpBNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
		End Select
		Select Case udtStyle.BNeckline
			' Necklines 13 and 16 start at 1 inside the shoulder point or at the back armscye
			' intersection. Closure 3 stops short of CB: body width 8 and FacingWidth 3 end it at
			' X = -4 instead of -8.
			Case 13
				dpP0.X = gdpBShldPt.X - 1
				dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
				Call modFunctionCalls.AddLineBP(gdpBShldPt, dpP0)
				Select Case udtStyle.BClosure
					Case 3
						dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
					Case Else
						dpP1.X = -gdBodyWidth
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
				End Select
				Call modFunctionCalls.AddLineBP(dpP0, dpP1)
			Case 16
				dpP0.X = gdpBArmscyeInt.X
				dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
				Call modFunctionCalls.AddLineBP(gdpBArmscyeInt, dpP0)
				Select Case udtStyle.BClosure
					Case 3
						dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth - 1)
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
					Case Else
						dpP1.X = -gdBodyWidth
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
				End Select
				Call modFunctionCalls.AddLineBP(dpP0, dpP1)
			' Neckline 4 arcs from a point FacingWidth in from -gdBodyWidth and 0.5 + FacingWidth
			' below the back neck point, with a bend point 0.25 further in X.
			Case 4
                dpP0.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP0.Y = gdpBNeckPt.Y - 0.5 - udtSetting.FacingWidth
				dpP1.X = dpP0.X + 0.25
				dpP1.Y = dpP0.Y
				Call modFunctionCalls.AddArcBP(dpP0, dpP1, BShoulderPt)
			Case 10, 11 'Huipu
				dpP0.X = gdpBNeckPt.X
				dpP0.Y = gdpBNeckPt.Y
				dpP1.X = -gdBodyWidth + udtSetting.FacingWidth
                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(BShoulderPt, dpP1)
		
			' Necklines 2, 3, 5 and 6 end one unit beyond the facing width from CB. The same +1
			' appears in their lower edge in DrawBackLowerOutsideEdge.
			Case 2, 3, 5, 6
				dpP0.X = -gdBodyWidth + udtSetting.FacingWidth + 1
				dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                Call modFunctionCalls.AddLineBP(dpP0, BShoulderPt)
			' Necklines 7 and 14 end BNeckDepth lower, below the facing-width level.
			Case 7, 14
				dpP0.X = -gdBodyWidth + udtSetting.FacingWidth
				dpP0.Y = CbNeckPt.Y - udtSetting.BNeckDepth - udtSetting.FacingWidth
				Call modFunctionCalls.AddLineBP(dpP0, BShoulderPt)
			' With back darts 8, the start point lies FacingWidth along the line from gdpCbNeck
			' toward gdpRightBackDt. Otherwise closures 3 and 4 start FacingWidth in from CB and
			' the rest start at CB.
			Case 1, 17
				Select Case udtStyle.BDarts
					Case 8
                        Call modCalculations.Locate(gdpCbNeck, gdpRightBackDt, udtSetting.FacingWidth, dpP0)
                        dpP1.X = dpP0.X + 0.5
                        dpP1.Y = dpP0.Y - 0.1
                        Call modFunctionCalls.AddArcBP(dpP0, dpP1, BShoulderPt)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 3, 4 'Central CB seam
                                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                Call modFunctionCalls.AddArcBP(dpP0, dpP1, BShoulderPt)
                            Case Else 'Pointed CB seam
                                dpP0.X = -gdBodyWidth
                                dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = dpP0.X + 0.25
                                dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                                Call modFunctionCalls.AddArcBP(dpP0, dpP1, BShoulderPt)
                        End Select
                End Select
        End Select
        ' The front layer is restored for callers that continue drawing front geometry.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Closes the front facing below its upper edge, branching on closure, then neckline, garment
    ''' type and hem shape, and finishes with the back lower edge. The lengths arrive with
    ''' CfExtension and CbExtension already subtracted.
    ''' </summary>
    Friend Sub DrawLowerOutsideEdge(ByVal CfNeckPt As modStructures.Point2d, ByVal CbNeckPt As modStructures.Point2d, ByVal FinLength As Double, ByVal BackFinLength As Double)
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)
		' The CF neck point is refetched, replacing the value passed in, and GetHip fills FHip and
		' BHip for the side-hem points.
		Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
        Call modDartCalculations.GetHip(FHip, BHip)
		Select Case udtStyle.UClosure
			Case 10
				Select Case giGarmentType
					Case 2, 4, 7
						Select Case udtStyleText.UStyle
							Case "Peplum"
                                ' Peplum with closure 10: a hem line from CF to -FacingWidth, a
                                ' line from FShoulderPt to (FExtension - 3, CF neck Y), then down
                                ' to the hem corner. With BustPoint 4, FExtension is 5, so that
                                ' turn is at X = 2.
                                dpP0.X = 0
                                dpP0.Y = FinLength
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = FExtension - 3
                                dpP0.Y = CfNeckPt.Y
                                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP0)
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
							Case Else
								' Here CfHem is reset to (-FExtension, FinLength - FrontHemDepth),
								' replacing the value from DrawCenterFrontFacing. The hem slopes
								' to the side at -FHip, rises 3, and both edges meet at X =
								' -(FExtension + 1).
								CfHem.X = -FExtension
								CfHem.Y = FinLength - udtSetting.FrontHemDepth
								FSideHem.X = -FHip
								FSideHem.Y = FinLength
								Call modFunctionCalls.AddLineBP(CfHem, FSideHem)
								dpP0.X = FExtension - 3
								dpP0.Y = 0
								Call modFunctionCalls.AddLineBP(FShoulderPt, dpP0)
								dpP1.X = -(FExtension + 1)
								dpP1.Y = FinLength
								Call modFunctionCalls.AddLineBP(dpP0, dpP1)
								dpP0.X = FSideHem.X
								dpP0.Y = FinLength + 3
								Call modFunctionCalls.AddLineBP(FSideHem, dpP0)
								dpP1.X = -(FExtension + 1)
								dpP1.Y = FinLength
								Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        End Select
                    Case 3, 5
                        ' On garment types 3 and 5, length 4 turns at Y 0; every other length
                        ' turns at FNeckDepth below the CF neck.
                        Select Case udtStyle.ULength
                            Case 4
                                dpP0.X = 0
                                dpP0.Y = FinLength
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = FExtension - 3
                                dpP0.Y = 0
                                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP0)
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case Else
                                dpP0.X = 0
                                dpP0.Y = FinLength
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = FExtension - 3
                                dpP0.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                                Call modFunctionCalls.AddLineBP(FShoulderPt, dpP0)
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        End Select
                End Select
            Case 2, 17
                Select Case udtStyle.FNeckline
                    Case 3, 5, 6, 16, 17, 22, 23, 26, 28
                        ' Collar style 33 draws a hem line at FinLength and an inner edge from the
                        ' facing-width level down to it.
                        Select Case udtStyle.CollarStyle
                            Case 33  '<>Pins
                                dpP0.X = FExtension
                                dpP0.Y = FinLength
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case Else
                                Select Case giGarmentType
                                    Case 4
                                        dpP0.X = FExtension
                                        dpP0.Y = FinLength
                                        dpP1.X = -udtSetting.FacingWidth
                                        dpP1.Y = FinLength
                                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                        dpP0.X = -udtSetting.FacingWidth
                                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                        dpP1.X = -udtSetting.FacingWidth
                                        dpP1.Y = FinLength
                                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                    Case Else
                                        ' Hem shape 4 reads CfHem.Y from DrawCenterFrontFacing:
                                        ' CfNeckPt.Y - FacingWidth for closure 2, FinLength for
                                        ' closure 17. The outline runs from FExtension to CfHem,
                                        ' through -BustPoint at FrontHemDepth below it, to the
                                        ' side, then rises 3 at the side.
                                        Select Case udtStyle.HemShape
                                            Case 4 'HemShape 4 is curve
                                                FSideHem.X = -FHip
                                                FSideHem.Y = FinLength
                                                dpP0.X = FExtension
                                                dpP0.Y = CfHem.Y
                                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                                dpP0.X = -udtMeas.BustPoint
                                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                                dpP0.X = -udtMeas.BustPoint
                                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                                Call modFunctionCalls.AddLineBP(dpP0, FSideHem)
                                                dpP0.X = FSideHem.X
                                                dpP0.Y = FinLength + 3
                                                Call modFunctionCalls.AddLineBP(FSideHem, dpP0)
                                                dpP0.X = -udtSetting.FacingWidth
                                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                                dpP1.X = -udtSetting.FacingWidth
                                                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                                dpP0.X = FSideHem.X
                                                dpP0.Y = FinLength + 3
                                                dpP1.X = -udtMeas.BustPoint
                                                dpP1.Y = CfHem.Y
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                                dpP0.X = -udtSetting.FacingWidth
                                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                                dpP1.X = -udtMeas.BustPoint
                                                dpP1.Y = CfHem.Y
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                            ' Hem shape 11 boxes the side: with FHip 9 and
                                            ' FinLength -14, it draws lines at Y -14 from X -3 to
                                            ' -9 and at Y -11 from -FacingWidth to -9, joined by a
                                            ' vertical at X -9.
                                            Case 11 '11 is pointed pegged waist
                                                dpP0.X = -3
                                                dpP0.Y = FinLength
                                                dpP1.X = -FHip
                                                dpP1.Y = FinLength
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                                dpP0.X = -udtSetting.FacingWidth
                                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                                dpP1.X = -udtSetting.FacingWidth
                                                dpP1.Y = FinLength + 3
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                                dpP0.X = -udtSetting.FacingWidth
                                                dpP0.Y = FinLength + 3
                                                dpP1.X = -FHip
                                                dpP1.Y = FinLength + 3
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                                dpP0.X = -FHip
                                                dpP0.Y = FinLength
                                                dpP1.X = -FHip
                                                dpP1.Y = FinLength + 3
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                            ' Any other hem shape gets a single horizontal line at
                                            ' the facing-width level from FExtension to
                                            ' -FacingWidth.
                                            Case Else
                                                dpP0.X = FExtension
                                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                                dpP1.X = -udtSetting.FacingWidth
                                                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                        End Select
                                End Select
                        End Select
                    Case 4, 7, 9, 10, 15, 18
                        ' For these necklines, garment type 4 carries the facing to FinLength; the
                        ' others stop at the facing-width level.
                        If giGarmentType = 4 Then 'huipu
                            dpP0.X = FExtension
                            dpP0.Y = FinLength
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = FinLength
                            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = FinLength
                            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        Else
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        End If
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 4 'HemShape 4 is curve
                                FSideHem.X = -FHip
                                FSideHem.Y = FinLength
                                dpP0.X = FExtension
                                dpP0.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                dpP0.X = -udtMeas.BustPoint
                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                dpP0.X = -udtMeas.BustPoint
                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                Call modFunctionCalls.AddLineBP(dpP0, FSideHem)
                                dpP0.X = FSideHem.X
                                dpP0.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(FSideHem, dpP0)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = FSideHem.X
                                dpP0.Y = FinLength + 3
                                dpP1.X = -udtMeas.BustPoint
                                dpP1.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                dpP1.X = -udtMeas.BustPoint
                                dpP1.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case 11 'Pointed pegged waist
                                dpP0.X = -3
                                dpP0.Y = FinLength
                                dpP1.X = -FHip
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = FinLength + 3
                                dpP1.X = -FHip
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -FHip
                                dpP0.Y = FinLength
                                dpP1.X = -FHip
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case Else
                                ' Only garment type 4 draws anything for the remaining hem shapes
                                ' here.
                                If giGarmentType = 4 Then
                                    dpP0.X = FExtension
                                    dpP0.Y = FinLength
                                    dpP1.X = -udtSetting.FacingWidth
                                    dpP1.Y = FinLength
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                    dpP0.X = -udtSetting.FacingWidth
                                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                    dpP1.X = -udtSetting.FacingWidth
                                    dpP1.Y = FinLength
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                End If
                        End Select
                        
                End Select

            Case 0, 6
                Select Case udtStyle.FNeckline
                    Case 3, 5, 6, 16, 17, 19, 22, 23, 26, 28
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case 7
                        dpP0.X = FExtension
                        ' Necklines 7 and 4 set the hem level from the CF measurement and twice
                        ' the bust adjustment. For example, Cf 14, BustAdj 0.25 and FacingWidth 3
                        ' give 12.5 for neckline 7 and 12 for neckline 4.
                        dpP0.Y = udtMeas.Cf + 1 + BustAdj * 2 - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = udtMeas.Cf + 1 + BustAdj * 2 - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case 4
                        dpP0.X = FExtension
                        dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case 9, 10, 15, 18
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                End Select
            ' Closure 11 draws the inner edge with DrawMarkings and a hem line from -FacingWidth
            ' to CF. With seams on, a second marking line is shifted SeamAll outward, its ends
            ' moved SeamAll inward, and joined at the hem.
            Case 11
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FinLength
                Call modMarkings.DrawMarkings(dpP0, dpP1)
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FinLength
                dpP1.X = 0
                dpP1.Y = FinLength
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth + udtSetting.SeamAll
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FinLength - udtSetting.SeamAll
                    Call modMarkings.DrawMarkings(dpP0, dpP1)
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FinLength - udtSetting.SeamAll
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FinLength - udtSetting.SeamAll
                    Call modMarkings.DrawMarkings(dpP0, dpP1)
                End If
            ' Closure 8 draws no lower edge.
            Case 8
            Case Else
                Select Case udtStyle.FNeckline
                    ' Necklines 4 and 7 under the remaining closures draw the inner edge down to
                    ' FinLength and the hem from FExtension across to it.
                    Case 4, 7
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = FinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = FinLength
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = FinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case Else

                        Select Case udtStyle.HemShape
                            Case 4 'HemShape 4 is curve
                                FSideHem.X = -FHip
                                FSideHem.Y = FinLength
                                dpP0.X = FExtension
                                dpP0.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                dpP0.X = -udtMeas.BustPoint
                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                Call modFunctionCalls.AddLineBP(dpP0, CfHem)
                                dpP0.X = -udtMeas.BustPoint
                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                Call modFunctionCalls.AddLineBP(dpP0, FSideHem)
                                dpP0.X = FSideHem.X
                                dpP0.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(FSideHem, dpP0)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = FSideHem.X
                                dpP0.Y = FinLength + 3
                                dpP1.X = -udtMeas.BustPoint
                                dpP1.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                                dpP1.X = -udtMeas.BustPoint
                                dpP1.Y = CfHem.Y
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case 11 'Pointed pegged waist
                                dpP0.X = -3
                                dpP0.Y = FinLength
                                dpP1.X = -FHip
                                dpP1.Y = FinLength
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                dpP1.X = -udtSetting.FacingWidth
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -udtSetting.FacingWidth
                                dpP0.Y = FinLength + 3
                                dpP1.X = -FHip
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                dpP0.X = -FHip
                                dpP0.Y = FinLength
                                dpP1.X = -FHip
                                dpP1.Y = FinLength + 3
                                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                            Case Else
                                ' A tie front stops the inner edge at Y 0 and runs its hem line
                                ' from FExtension to CF, not to -FacingWidth.
                                If udtStyleText.UStyle = "Tie Front" Then
                                    dpP0.X = -udtSetting.FacingWidth
                                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                    dpP1.X = -udtSetting.FacingWidth
                                    dpP1.Y = 0
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                    dpP0.X = FExtension
                                    dpP0.Y = FinLength
                                    dpP1.X = 0
                                    dpP1.Y = FinLength
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                Else
                                    dpP0.X = -udtSetting.FacingWidth
                                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                                    dpP1.X = -udtSetting.FacingWidth
                                    dpP1.Y = FinLength
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                    dpP0.X = FExtension
                                    dpP0.Y = FinLength
                                    dpP1.X = -udtSetting.FacingWidth
                                    dpP1.Y = FinLength
                                    Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                                End If
                        End Select
                End Select
        End Select
		
        ' The back lower edge always follows, using the back length passed in.
        Call DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength)
    End Sub
    ''' <summary>
    ''' Draws the back facing's lower boundary. Closures 0, 1 and 2 get only a short line at the
    ''' facing-width level; other closures get a vertical edge down to BackFinLength plus a hem line
    ''' back past CB to -BExtension.
    ''' </summary>
    Friend Sub DrawBackLowerOutsideEdge(ByVal CbNeckPt As modStructures.Point2d, ByVal BackFinLength As Double)
		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)
		
		Select Case udtStyle.BClosure
			Case 0, 1, 2
				Select Case udtStyle.BNeckline
					Case 2, 3, 5, 6
                        dpP0.X = CbNeckPt.X
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        ' Necklines 2, 3, 5 and 6 extend one unit further than 4, 10 and 11. For
                        ' example, CB X -8 and FacingWidth 3 end at -4 versus -5.
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case 4, 10, 11
                        dpP0.X = CbNeckPt.X
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
                        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                End Select
            Case Else
                Select Case udtStyle.BNeckline
                    Case 1, 4, 10, 11, 17
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth 'Original has 1 on this.
                        dpP1.Y = BackFinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        ' For example, CB X -8, FacingWidth 3 and BExtension 0.75 run the hem from
                        ' X -5 to -8.75.
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
                        dpP0.Y = BackFinLength
                        dpP1.X = CbNeckPt.X - BExtension
                        dpP1.Y = BackFinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                    Case Else
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP1.Y = BackFinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                        dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
                        dpP0.Y = BackFinLength
                        dpP1.X = CbNeckPt.X - BExtension
                        dpP1.Y = BackFinLength
                        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
                End Select
        End Select
        ' The front layer is restored because callers keep drawing the front.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the centre-front edge of the front facing through the closure-specific routine and
    ''' labels the piece. It also leaves CfHem set for the hem-shape branches of
    ''' DrawLowerOutsideEdge.
    ''' </summary>
    Friend Sub DrawCenterFrontFacing(ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double)
		Dim CfNeckPt As modStructures.Point2d
		Dim NeckPt As modStructures.Point2d
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)
        Call modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
		NeckPt.X = gdpFNeckPt.X
		NeckPt.Y = gdpFNeckPt.Y
		' CfHem defaults to CF at FinLength. Closures 0, 6, 13 and 2 move it up to the
		' facing-width level, so those facings stop just below the neck.
		CfHem.X = 0
		CfHem.Y = FinLength
		' The HemAllowance argument is replaced by SeamAll, whatever the caller passed.
		HemAllowance = udtSetting.SeamAll
		
		Select Case udtStyle.UClosure
			Case 0, 6, 13
				CfHem.X = 0
				CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call modNecklineClosuresFront.DrawFrontNoClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 0, 129, colFacingFront)
			Case 3, 4
				Call modNecklineClosuresFront.DrawSingleBreastedClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 129, colFacingFront)
			Case 2
				CfHem.X = 0
                CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call modNecklineClosuresFront.DrawFrontZipperClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 0, 129, colFacingFront)
			Case 17
				Call modNecklineClosuresFront.DrawFrontZipperClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 0, 129, colFacingFront)
            ' The surplice routine is the only one not given the CF neck point. The diagonal
            ' routine gets no front neck point.
            Case 12
                Call modNecklineClosuresFront.DrawSurpliceClosure(FExtension, NeckPt, CfHem, HemAllowance, 129, colFacingFront)
            Case 5
                Call modNecklineClosuresFront.DrawButtonPlacketClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 129, colFacingFront)
            Case 8
                Call modNecklineClosuresFront.DrawHiddenPlacketClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 129, colFacingFront)
            Case 10
                Call modNecklineClosuresFront.DrawVeeFrontClosure(FExtension, CfNeckPt, NeckPt, CfHem, HemAllowance, 129, colFacingFront)


            Case 11

                Call modNecklineClosuresFront.DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, 129, colFacingFront)

        End Select

        ' The label sits 0.25 inside the facing's inner edge and 0.5 below the CF neck.
        ' gsPieceName is set just before DrawText, which takes no text argument.
        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 0.5
        gsPieceName = "Neck Facing Front"
        Call DrawText(dpP0, 129)
    End Sub
    ''' <summary>
    ''' Draws the centre-back edge of the back facing through the closure-specific routine, labels
    ''' it and restores the front layer.
    ''' </summary>
    Friend Sub DrawCenterBackFacing(ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double)
        Dim CbNeckPt As modStructures.Point2d
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' Garment types 5 and 3, and hem shapes 2, 3, 5 and 9, use the seam allowance. Everything
        ' else uses HemWidth, replacing the caller's value.
        Select Case giGarmentType
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case 3
                HemAllowance = udtSetting.SeamAll
            Case Else
                Select Case udtStyle.HemShape
                    Case 2, 3, 5, 9
                        HemAllowance = udtSetting.SeamAll
                    Case Else
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select

        Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)
        Dim NeckPt As modStructures.Point2d
        Dim CbHem As modStructures.Point2d
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ' Closures 0, 1 and 2 end at the facing-width level, while 3 and 4 run to BackFinLength.
        ' Any other closure draws no CB edge, only the label.
        Select Case udtStyle.BClosure
            Case 0
                CbHem.X = -gdBodyWidth
                CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth
                Call modNecklineClosuresBack.DrawBackNoClosure(BExtension, CbNeckPt, NeckPt, CbHem, HemAllowance)
            Case 1, 2
                CbHem.X = -gdBodyWidth
                CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth
                Call modNecklineClosuresBack.DrawBackZipperClosure(BExtension, CbNeckPt, NeckPt, CbHem, HemAllowance)
            Case 4
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength
                Call modNecklineClosuresBack.DrawBackOverlapClosure(BExtension, CbNeckPt, NeckPt, CbHem, HemAllowance)

            Case 3
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength
                Call modNecklineClosuresBack.DrawBackPlacketClosure(BExtension, CbNeckPt, NeckPt, CbHem, HemAllowance)
        End Select
        ' The label sits 1 in from -gdBodyWidth and a third of the facing width below the CB neck.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbNeckPt.Y - (udtSetting.FacingWidth / 3)
        gsPieceName = "Neck Facing Back"
        Call DrawText(dpP0, 139)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Works out the front and back extension widths and mirrors each into the hemline globals
    ''' gdFHemlineExt and gdBHemlineExt. A base extension of 0.25 or 0.5 is picked by button width,
    ''' plus 0.25 for front neckline 28.
    ''' </summary>
    Friend Sub GetFacingExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
		Dim Extension As Double
		Extension = 0
		If udtSetting.ButtonWidth < 0.75 Then Extension = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then Extension = 0.5
		If udtStyle.FNeckline = 28 Then Extension = Extension + 0.25
		
		' For example, ButtonWidth 0.5 gives Extension 0.25, and neckline 28 makes it 0.5. Closure
		' 3 then gives 0.25 + 0.5 = 0.75. Closure 4 with BustPoint 4 gives 3 + 0.75 = 3.75.
		Select Case udtStyle.UClosure
			Case 3
				FExtension = udtSetting.ButtonWidth / 2 + Extension
				gdFHemlineExt = udtSetting.ButtonWidth / 2 + Extension
			Case 12
				FExtension = udtMeas.BustPoint + 1
				gdFHemlineExt = udtMeas.BustPoint - 0.25
			Case 4
				FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + Extension)
				gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + Extension)
			Case 2, 17
				FExtension = 0
				gdFHemlineExt = 0
			Case 8
                ' Closure 8 multiplies the button extension by 7 for the facing but not for the
                ' hemline. With ButtonWidth 0.5 and no neckline 28 this gives (0.25 + 0.25) * 7 -
                ' 0.5 = 3, while the hemline gets 0.5.
                FExtension = (udtSetting.ButtonWidth / 2 + Extension) * 7 - 0.5
                gdFHemlineExt = udtSetting.ButtonWidth / 2 + Extension
            Case 11
				FExtension = udtMeas.BustPoint + 1
				gdFHemlineExt = 0
            Case 10
                FExtension = udtMeas.BustPoint + 1
                gdFHemlineExt = 0
			Case Else
				FExtension = 0
				gdFHemlineExt = 0
		End Select
		' Back closure 3 mirrors the front button formula. Closure 4 uses three quarters of half
		' the back width; for example, BWidth 16 gives 6, with no hemline extension.
		Select Case udtStyle.BClosure
			Case 3
				BExtension = udtSetting.ButtonWidth / 2 + Extension
				gdBHemlineExt = udtSetting.ButtonWidth / 2 + Extension
			Case 4
				BExtension = udtMeas.BWidth / 2 * 0.75
				gdBHemlineExt = 0
			Case Else
				BExtension = 0
				gdBHemlineExt = 0
		End Select
	End Sub
End Module
