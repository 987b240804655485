Option Strict Off
Option Explicit On

Imports CADEngine.NET

Module modRotatePattern
	
	''' <summary>
	''' iRotateDirection 1 turns clockwise; any other value turns counterclockwise. The four points
	''' are only read here.
	''' </summary>
	Friend Sub RotatePatternPointGrade(ByVal iRotateDirection As Integer, ByRef GradeP0 As Point2d, ByRef GradeP1 As Point2d, ByRef GrainP0 As Point2d, ByRef GrainP1 As Point2d)
		
		' 1/19/05
		'
		' This sub rotates the selected pattern pieces
		' Using two grade lines.
		' It also uses two grain lines.
		' This sub does not check for / set / or restore to design.
		' It is assumed the design is created and cancelled outside
		' this sub.
		
		' DECLARE LOCAL VARIABLES
		Dim CurrentZoom As Point2d
		Dim CursorZoom As Point2d
		' Midpoint of the view framed by ZoomSelectedTool: corners (2,10) and (12,4) give (7,7).
		' The zoom must come first or the centre is taken from the old view.
		Dim PatternCenter As Point2d
		Dim dDegs1 As Double
		Dim dDegs2 As Double
		Dim dRadians As Double
		
        ' Both line angles are folded to 180 degrees or below, so 200 becomes 20. The difference
        ' is made positive: grain 50 and grade 30 give 20 degrees, and only iRotateDirection sets
        ' the sign of the turn.
        Try

	        ' Get the angle of the grain line.
	        dRadians = CADControl.ComputeLineAngle(GrainP0.x, GrainP0.y, GrainP1.x, GrainP1.y)

	        ' This is the angle we'll rotate the pattern by.
	        dDegs1 = RAD2DEG(dRadians)

			' Keep dDegs1 at or below 180 degrees.
	        If dDegs1 > 180 Then dDegs1 = dDegs1 - 180

	        ' Get the angle of the grade line.
	        dRadians = CADControl.ComputeLineAngle(GradeP0.x, GradeP0.y, GradeP1.x, GradeP1.y)

	        ' Convert the grade line angle to degrees.
	        dDegs2 = RAD2DEG(dRadians)

			' Keep dDegs2 at or below 180 degrees.
	        If dDegs2 > 180 Then dDegs2 = dDegs2 - 180

			'  Get the Delta angle to rotate.
			dRadians = System.Math.Abs(DEG2RAD(dDegs2 - dDegs1))
			
			' Check for clockwise rotation by swapping radians sign value.
			If iRotateDirection = 1 Then dRadians = -dRadians
			
			'  Zoom to extents to move the drawing into the upper left corner
			gActiveCAD.ZoomSelectedTool()
			
			' Get the maximum zoom point.  (usually as far to the left and top of the screen as possible)
			gActiveCAD.GetCurrentZoom(CursorZoom.x, CursorZoom.y, CurrentZoom.x, CurrentZoom.y)
			
			'    Average the two points in x to get the X axis center and add to the leftmost
			' X value of the drawing to get the absolute X value.
			PatternCenter.x = ((CurrentZoom.x - CursorZoom.x) / 2) + CursorZoom.x
			
			'    Average the two points in y to get the Y axis center and add to the topmost
			' Y value of the drawing to get the absolute Y value.
			PatternCenter.y = ((CurrentZoom.y - CursorZoom.y) / 2) + CursorZoom.y
			
			' Rotate the selected sybmols with the turn angle.
			Call RotateSelectedBP(PatternCenter, dRadians)
			
			' Update screen to see changes.
			gActiveCAD.ZoomAllTool()
			
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodInfo.GetCurrentMethod.Name), ex)
		End Try
	End Sub
	
	''' <summary>
	''' Takes the first selected line (kind 1) whose XData field 5 is 2 or whose layer is named
	''' "Grade Line"; later matches are ignored. With no match it returns False and leaves GradeP0
	''' and GradeP1 as passed in. There is no error handling here, so exceptions reach the caller.
	''' </summary>
	Friend Function CheckForGradeLine(ByRef GradeP0 As Point2d, ByRef GradeP1 As Point2d) As Boolean
		
		' 1/20/04
		'
		' This routine checks every selected line for XDATA = 2 that would
		' indicate that it is a grade line.
		
		' DECLARE LOCAL VARIABLES
		Dim bAtom As Boolean = False
        Dim eAtom As Long = 0
		Dim iKind As Long = 0
		Dim iXType As Long = 0
		Dim sLayer As String = ""
		
		' Assume no for starters
		CheckForGradeLine = False
		
		' Get the first atom - we need to do an indexed loop through the objects.
		bAtom = gActiveCAD.First(eAtom)
		
		' Find something selected.
		bAtom = gActiveCAD.FirstSelected(eAtom)
		Do While bAtom 'True
			
			' Check for a selected line.
			iKind = gActiveCAD.GetKind(eAtom)
			If iKind = 1 Then
				
				' Get layer name.
				sLayer = GetLayerName(eAtom)
				
				' Check for grade line XDATA type.
				iXType = gActiveCAD.GetXData(eAtom, 5)
				
				' Check for layer name match or
				' Check for xtype match.
				If iXType = 2 Or sLayer = "Grade Line" Then
					
					' Get line points.
					' In add point lets us know which point we are
					' working with. 0=start
                    Call GetPointBP(eAtom, 0, GradeP0)
                    Call GetPointBP(eAtom, 1, GradeP1)
					
					' Grade line found.
					CheckForGradeLine = True
					
					' Exit loop.
					Exit Do
				End If
			End If

            bAtom = gActiveCAD.NextSelected(eAtom)
        Loop
		
	End Function
	''' <summary>
	''' Same search as CheckForGradeLine, but for XData 3 or the "Grainline" layer.
	''' </summary>
	Friend Function CheckForGrainLine(ByRef GrainP0 As Point2d, ByRef GrainP1 As Point2d) As Boolean
		
		' 3/9/04
		' This routine checks every selected line for XDATA = 3 that would
		' indicate that it is a grain line.
		
		' DECLARE LOCAL VARIABLES
		Dim bAtom As Boolean = False
        Dim eAtom As Long = -1
		Dim iKind As Long = -1
		Dim iXType As Long = -1
		Dim sLayer As String = ""
		
		' Assume no for starters
		CheckForGrainLine = False
		
		' Get the first atom - we need to do an indexed loop through the objects.
		bAtom = gActiveCAD.First(eAtom)
		
		' Find something selected.
		bAtom = gActiveCAD.FirstSelected(eAtom)
		Do While bAtom 'True
			
			' Check for a selected line.
			iKind = gActiveCAD.GetKind(eAtom)
			If iKind = 1 Then
				
				' Get layer name.
				sLayer = GetLayerName(eAtom)
				
				' Check for grainline XDATA type.
				iXType = gActiveCAD.GetXData(eAtom, 5)
				
				' Check for layer name match or
				' Check for xtype match.
				If iXType = 3 Or sLayer = "Grainline" Then
					
					' Get line points.
					' In add point lets us know which point we are
					' working with. 0=start
                    Call GetPointBP(eAtom, 0, GrainP0)
                    Call GetPointBP(eAtom, 1, GrainP1)
					
					' Grainline found.
					CheckForGrainLine = True
					
					' Exit loop.
					Exit Do
				End If
			End If

            bAtom = gActiveCAD.NextSelected(eAtom)
        Loop
		
	End Function
	''' <summary>
	''' These names must match the literals tested in CheckForGradeLine and CheckForGrainLine. A
	''' layer not listed returns Nothing, which matches neither.
	''' </summary>
	Friend Function GetLayerName(ByVal EHandle As Long) As String
		' 7/8/02
		' Retrieves the layer name of the input entity.
		
		' DECLARE LOCAL VARIABLES
        Dim lLayer As Long = -1
		
		' Get selected atoms' layer.
		lLayer = gActiveCAD.GetLayer(EHandle)
		
		' Get layer name.
		Select Case lLayer
			Case 1
				GetLayerName = "Cut Line"
			Case 14
				GetLayerName = "Sew Line"
			Case 8
				GetLayerName = "Internal Line"
			Case 11
				GetLayerName = "Cut Out"
			Case 49
				GetLayerName = "Foldline"
			Case 7
				GetLayerName = "Grainline"
			Case 5
				GetLayerName = "Grade Line"
			Case 4
				GetLayerName = "Notch"
			Case 13
				GetLayerName = "Drill Hole"
			Case 16
				GetLayerName = "Symbol"
			Case 15
				GetLayerName = "Text"
			Case 40
				GetLayerName = "Dart Leg"
				
		End Select
		
	End Function
	''' <summary>
	''' The result reduces to dDistance divided by the length from P0 to P1: P0 (0,0), P1 (3,4) and
	''' dDistance 2 give 2/5 = 0.4. Coincident points give a zero length; double division then
	''' yields Infinity or NaN rather than an exception, so the catch does not see it.
	''' </summary>
	Friend Function CalcRotationAngle(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dDistance As Double) As Double
		' 7/17/02
		' Calculates and returns the rotation angle.
		
		' DECLARE LOCAL VARIABLES
		Dim dReturn As Double = 0
		Dim dTemp1 As Double = 0
		Dim dTemp2 As Double = 0
		Dim dTemp3 As Double = 0
		
		Try
			
			' Get the initial distance.
			dTemp1 = System.Math.Sqrt(System.Math.Pow((dpP1.x - dpP0.x), 2) + System.Math.Pow((dpP1.y - dpP0.y), 2))
			
			' Get offset distances.
			dTemp2 = CDbl(dDistance / 2)
			
			' Divide by the initial distance.
			dTemp3 = CDbl(dTemp2 / dTemp1)
			
			' Double the ratio.
			dReturn = CDbl(dTemp3 * 2)
			
			' Return the result.
			CalcRotationAngle = dReturn
			
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodInfo.GetCurrentMethod.Name), ex)
		End Try
	End Function
End Module
