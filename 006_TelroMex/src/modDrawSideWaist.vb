' Draws the side seam from the armhole-depth point down to the side waist for plain and princess
' front and back bodices, and records the waist and side-seam lengths in globals. WaistFit 3 skips
' all drawing and collapses the side waist onto the armhole-depth point through the ByRef
' argument, leaving the lengths untouched. The module-level dpP0 is scratch space. It holds the
' centre-front waist point (x 0) or the centre-back waist point (x -gdBodyWidth) while a length is
' measured or a segment is drawn.
Option Strict Off
Option Explicit On

Module modDrawSideWaist
	
	Dim dpP0 As modStructures.Point2d
	
	Friend Sub DrawFrontSideWaist(ByRef FSideWaist As modStructures.Point2d, ByVal FArmDepth As modStructures.Point2d, ByVal FrontFinLength As Double)

        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y
        Else
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FrontFinLength

            ' The waist length runs from centre front at x 0. The side-seam length is only updated
            ' when giFBodySide is 0.
            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            If giFBodySide = 0 Then gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        End If

    End Sub
	
	Friend Sub DrawBackSideWaist(ByRef BSideWaist As modStructures.Point2d, ByVal BArmDepth As modStructures.Point2d, ByVal BackFinLength As Double)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            ' Unlike the front, no side-seam length is recorded here.
            AddLineBP(BArmDepth, BSideWaist)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength

            gdBWaistLength = LINELENGTH(dpP0, BSideWaist)
        End If

    End Sub
	
	Friend Sub DrawFrontPrincessSideWaist(ByRef FSideWaist As modStructures.Point2d, ByVal FArmDepth As modStructures.Point2d, ByVal FUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FrontFinLength As Double)
		
		If udtStyle.WaistFit = 3 Then
			FSideWaist.X = FArmDepth.X
			FSideWaist.Y = FArmDepth.Y
		Else
			
			' For ULength 3, the side waist and both dart points are moved toward their upper
			' points by RaiseWaist and then pinned to Y = RaiseWaist. The dart arguments are
			' ByVal, so only the drawing here uses the raised dart points.
			If udtStyle.ULength = 3 Then
				
				Locate(FSideWaist, FArmDepth, udtSetting.RaiseWaist, FSideWaist)
				FSideWaist.Y = udtSetting.RaiseWaist
				
				Locate(WaistRightDart, FUDartPoint, udtSetting.RaiseWaist, WaistRightDart)
				Locate(WaistLeftDart, FUDartPoint, udtSetting.RaiseWaist, WaistLeftDart)
				
				WaistRightDart.Y = udtSetting.RaiseWaist
				WaistLeftDart.Y = udtSetting.RaiseWaist
				
			End If
			
			gActiveCAD.SetLayer(- 1, 2)
			gActiveCAD.SetColor(- 1, colUSFront)
			AddLineBP(FArmDepth, FSideWaist)
			
			' ULength 1 or 3 also draws the waist. It runs from centre front to the right dart on
			' layer 0, then from the left dart to the side seam back on layer 2, so layer 2 is
			' current on exit.
			If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
				gActiveCAD.SetLayer(- 1, 0)
				gActiveCAD.SetColor(- 1, colUFront)
				dpP0.X = 0
				dpP0.Y = FrontFinLength
				
				AddLineBP(dpP0, WaistRightDart)
				
				gActiveCAD.SetLayer(- 1, 2)
				gActiveCAD.SetColor(- 1, colUSFront)
				AddLineBP(WaistLeftDart, FSideWaist)
			End If
			
			' This length is set whenever the side line is drawn, regardless of giFBodySide.
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
		End If
		
	End Sub
	
	Friend Sub DrawBackPrincessSideWaist(ByRef BSideWaist As modStructures.Point2d, ByVal BArmDepth As modStructures.Point2d, ByVal BUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal BackFinLength As Double)
		
		If udtStyle.WaistFit = 3 Then
			BSideWaist.X = BArmDepth.X
			BSideWaist.Y = BArmDepth.Y
		Else
			
			If udtStyle.ULength = 3 Then
				Locate(BSideWaist, BArmDepth, udtSetting.RaiseWaist, BSideWaist)
				BSideWaist.Y = udtSetting.RaiseWaist
				
				Locate(WaistRightDart, BUDartPoint, udtSetting.RaiseWaist, WaistRightDart)
				Locate(WaistLeftDart, BUDartPoint, udtSetting.RaiseWaist, WaistLeftDart)
				
				WaistRightDart.Y = udtSetting.RaiseWaist
				WaistLeftDart.Y = udtSetting.RaiseWaist
				
			End If
			
			gActiveCAD.SetLayer(- 1, 3)
			gActiveCAD.SetColor(- 1, colUSBack)
			AddLineBP(BArmDepth, BSideWaist)
			
			' The back mirrors the front: the centre segment ends at the left dart and the side
			' segment starts at the right dart, on layers 1 and 3.
			If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
				gActiveCAD.SetLayer(- 1, 1)
				gActiveCAD.SetColor(- 1, colUBack)
				dpP0.X = - gdBodyWidth
				dpP0.Y = BackFinLength
				
				AddLineBP(dpP0, WaistLeftDart)
				
				gActiveCAD.SetLayer(- 1, 3)
				gActiveCAD.SetColor(- 1, colUSBack)
				AddLineBP(WaistRightDart, BSideWaist)
			End If
		End If
		
	End Sub
End Module
