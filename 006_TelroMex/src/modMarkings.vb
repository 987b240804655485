' Draws pattern markings into the active CAD document held in gActiveCAD, and builds seam
' allowances around the entities of one layer. Each drawing sub adds a line, arc or circle through
' AddLineBP, AddArcBP or AddCircleBP. It then calls Last to get the entity just added, makes it
' current and gives it the colour of its marking kind. The symbol subs also select each piece and
' fetch a new unique symbol name into the module field sSymName. Symbol sizes are fixed offsets
' from a given point, such as 0.0625, 0.06, 0.125 or 0.25 drawing units. AddSeams narrows its
' selection through a layer and colour filter and clears that filter and selection before it
' returns, so a later SelectAll, as in ResetColors, is not narrowed by it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module modMarkings
	
	'Module used to show each markings (grain, notch, ...)
	
	Dim bReturnVal As Boolean
	''' <summary>
	''' Holds the name from the most recent GetNewUniqueSymbolName call; every symbol sub overwrites
	''' it. The field bReturnVal above likewise keeps only the latest SetSelected result written by
	''' the marking subs.
	''' </summary>
	Dim sSymName As String

	''' <summary>
	''' Builds a seam allowance around the entities on layer lLayerNum that have colour lLayerColor,
	''' passing Mitre straight to the CAD call. The steps run in a fixed order: clear the selection,
	''' set the filter, select, set seam colour and layer, create, then undo the filter and
	''' selection. Errors are reported, not raised, so a caller gets no signal that no seam
	''' allowance was made.
	''' </summary>
	Friend Sub AddSeams(ByVal lLayerNum As Integer, ByVal lLayerColor As System.Drawing.Color, ByVal Mitre As Boolean)
		Dim lEntNum As Long
		Dim i As Integer
		Dim SeamCol As System.Drawing.Color
		Dim Area As Double
		' This local shadows the module field of the same name, so results stored here never reach
		' the field shared by the marking subs.
		Dim bReturnVal As Boolean
		
		' Seam allowances always get the global seam colour, not lLayerColor; lLayerColor only
		' decides which entities take part.
		SeamCol = colSeams

		Try


			' Preview mode is switched off before anything is selected or built, and it is
			' switched back on at the end of the success path. If any call throws, the
			' handler switches it back on.
			gActiveCAD.SetPreviewMode(False)

			' Clearing any earlier selection first means only what SelectAll picks under the
			' filter feeds the seam allowance; without it, entities left selected by a marking sub
			' could be included.
			gActiveCAD.DeSelectAll()
			gActiveCAD.SetLayer(-1, lLayerNum)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelectionFilter. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, lLayerColor, -1, -1)
			gActiveCAD.SetSelectionFilterActive(True)

			gActiveCAD.SelectAll()
			' Colour and layer for the new allowance are set before the creation call, so the
			' created outline lands on lLayerNum in the seam colour.
			gActiveCAD.SetSeamAllowanceColor(SeamCol)

			gActiveCAD.SetSeamAllowanceLayer(lLayerNum)
			' The setting udtSetting.SeamAll and the Mitre flag are passed through unchanged, and
			' the allowance is built only from the entities selected above.
			Area = gActiveCAD.CreateSeamAllowanceWithAreaFromSelected(udtSetting.SeamAll, Mitre)

			' Filter and selection are undone so that the next SelectAll anywhere, for example in
			' ResetColors, sees the whole drawing again.
			gActiveCAD.ClearSelectionFilter()
			gActiveCAD.SetSelectionFilterActive(False)
			bReturnVal = gActiveCAD.DeSelectAll()

			' The redraw happens while preview is still off; switching preview back on is the last
			' step.
			gActiveCAD.RedrawTool()
			gActiveCAD.SetPreviewMode(True)

			Exit Sub

		Catch ex as exception
			' Any exception goes to GeneralError with this method's name and is not rethrown. The
			' filter is then cleared and switched off, entities are deselected and preview mode
			' is switched back on.
			Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(currentMethodName, ex)		
			gActiveCAD.ClearSelectionFilter()
			gActiveCAD.SetSelectionFilterActive(False)
			gActiveCAD.DeSelectAll()
			gActiveCAD.SetPreviewMode(True)
		End Try

	End Sub
	
	''' <summary>
	''' Adds a straight marking line from dpP0 to dpP1 and colours it colMarking. The points are
	''' ByRef but only read here.
	''' </summary>
	Friend Sub DrawMarkings(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		' AddLineBP must leave the new line as the document's last entity, because the next call
		' takes the last entity as the one to colour.
		AddLineBP(dpP0, dpP1)
		
		' Last writes the handle of the most recently added entity into lEntName_Renamed. If
		' anything added an entity between AddLineBP and this call, the wrong one would be
		' coloured. The same Last, SetCurrentEntity, SetColor pattern follows every Add call in
		' the subs below.
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colMarking)
	End Sub
	
	''' <summary>
	''' Arc form of DrawMarkings: AddArcBP receives the three points in order, and the arc is
	''' coloured colMarking.
	''' </summary>
	Friend Sub DrawArcMarkings(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddArcBP(dpP0, dpP1, dpP2)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colMarking)
	End Sub
	
	''' <summary>
	''' Like DrawMarkings but in colNotch; the new line is also selected, and a fresh symbol name is
	''' fetched into sSymName.
	''' </summary>
	Friend Sub DrawNotch(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		' The notch stays selected after the sub returns; AddSeams runs DeSelectAll before it
		' builds its own selection.
		gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colNotch)
		sSymName = gActiveCAD.GetNewUniqueSymbolName
	End Sub
	
	''' <summary>
	''' Plain line between the two given points in colGrain; the points are not changed.
	''' </summary>
	Friend Sub DrawGrainline(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colGrain)
	End Sub
	
	''' <summary>
	''' Keeps the length and midpoint of the segment dpP0 to dpP1, but recomputes both ends through
	''' LinePt with an angle of -45 degrees, then draws the result in colGrain. Because dpP0 and
	''' dpP1 are ByRef, the caller's points are replaced by the new ends.
	''' </summary>
	Friend Sub DrawBiasGrainline(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		Dim dLen, dAng As Double
		Dim dpMidPt As Point2d
		
		' Length and midpoint come from the original points before either is overwritten. Example:
		' (0, 0) to (4, 0) gives dLen 4 and midpoint (2, 0), so each LinePt call below gets
		' distance 2.
		dLen = LINELENGTH(dpP0, dpP1)
		LocateMid(dpP0, dpP1, dpMidPt)
		
		' Each call writes its result back into the point it was given, so dpP0 has already
		' changed when the second call runs. That call only reads dpMidPt and dpP1, so it is not
		' affected. DEG2RAD(-45) is about -0.7854 radians.
		LinePt(dpMidPt, dpP0, dLen / 2, DEG2RAD(-45), dpP0)
		LinePt(dpMidPt, dpP1, dLen / 2, DEG2RAD(-45), dpP1)
		
		' The line runs between the recomputed ends, not the ones the caller passed in.
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colGrain)
	End Sub
	
	''' <summary>
	''' Dart leg from DartPoint to dpP1 in colDart; DrawDartCenter below uses the same colour for
	''' its line.
	''' </summary>
	Friend Sub DrawDartLeg(ByRef DartPoint As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(DartPoint, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colDart)
	End Sub
	
	Friend Sub DrawDartCenter(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colDart)
	End Sub

    ''' <summary>
    ''' Pleat centre line in colSloper, with its line type set from lpsLayStyle instead of being
    ''' left as drawn.
    ''' </summary>
    Friend Sub DrawPleatCenter(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
        'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
        Dim lEntName_Renamed As Long

        ' The value 41 is passed as it stands, widened to Long, to SetLineType below.
        Dim lpsLayStyle As Integer = 41 'Pleat layer

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lEntName_Renamed)
        gActiveCAD.SetCurrentEntity(lEntName_Renamed)
        gActiveCAD.SetColor(lEntName_Renamed, colSloper)
        gActiveCAD.SetLineType(lEntName_Renamed, CLng(lpsLayStyle))

    End Sub


    ''' <summary>
    ''' DrawCF and DrawCB below draw the same thing: a plain line between the two points in
    ''' colCenters.
    ''' </summary>
    Friend Sub DrawCF(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colCenters)
	End Sub
	
	Friend Sub DrawCB(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colCenters)
	End Sub
	
	''' <summary>
	''' DrawHemline and DrawHemlineCurve use colHemline, while the two Seam variants further down
	''' draw the same line or arc in colSeams.
	''' </summary>
	Friend Sub DrawHemline(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colHemline)
	End Sub
	
	''' <summary>
	''' Arc form of DrawHemline through the three given points, coloured colHemline.
	''' </summary>
	Friend Sub DrawHemlineCurve(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddArcBP(dpP0, dpP1, dpP2)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colHemline)
	End Sub
	
	''' <summary>
	''' Same line as DrawHemline but coloured colSeams, the colour AddSeams gives its seam
	''' allowances.
	''' </summary>
	Friend Sub DrawHemlineSeam(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colSeams)
	End Sub
	
	''' <summary>
	''' Arc form of DrawHemlineSeam, coloured colSeams.
	''' </summary>
	Friend Sub DrawHemlineCurveSeam(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddArcBP(dpP0, dpP1, dpP2)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colSeams)
	End Sub
	
	''' <summary>
	''' Selects all, sets each selected entity to colUFront, then clears the selection. How far it
	''' reaches depends on SelectAll, so it relies on AddSeams having switched its filter off.
	''' </summary>
	Friend Sub ResetColors()
		Dim lEntName As Long
		
		Dim bValidSelection As Boolean
		' The result of SelectAll is not tested; FirstSelected overwrites it at once.
		bValidSelection = gActiveCAD.SelectAll
		
		' FirstSelected and NextSelected write a selected handle into lEntName and return False
		' when none is left, which ends the loop. With nothing selected, the body never runs.
		bValidSelection = gActiveCAD.FirstSelected(lEntName)
		While bValidSelection
			gActiveCAD.SetColor(lEntName, colUFront)
			bValidSelection = gActiveCAD.NextSelected(lEntName)
		End While
		
		' Leaves no entity selected for the next operation.
		bValidSelection = gActiveCAD.DeSelectAll
	End Sub
	
	''' <summary>
	''' Circle from two caller-given points in colSymbol, followed by a new symbol name. Unlike
	''' CircleMarking, the circle is not selected.
	''' </summary>
	Friend Sub DrawCircleMarking(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddCircleBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Fixed-size circle marking on dpP0. The second point for AddCircleBP is dpP0 moved 0.125 down
	''' in Y; for example, centre (2, 3) gives (2, 2.875). The circle is selected, coloured
	''' colSymbol, and a symbol name is fetched.
	''' </summary>
	Friend Sub CircleMarking(ByRef dpP0 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpTemp As Point2d
		
		dpTemp.X = dpP0.X
		dpTemp.Y = dpP0.Y - 0.125
		AddCircleBP(dpP0, dpTemp)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		' The circle stays selected after the sub returns; the SetSelected result goes to the
		' module field bReturnVal, not a local.
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		sSymName = gActiveCAD.GetNewUniqueSymbolName

	
	End Sub
	
	''' <summary>
	''' Smaller form of CircleMarking: the second point is 0.06 below the centre, so centre (2, 3)
	''' gives (2, 2.94).
	''' </summary>
	Friend Sub EaseCircleMarking(ByRef dpP0 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpTemp As Point2d
		
		dpTemp.X = dpP0.X
		dpTemp.Y = dpP0.Y - 0.06
		AddCircleBP(dpP0, dpTemp)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		sSymName = gActiveCAD.GetNewUniqueSymbolName

	End Sub
	
	''' <summary>
	''' Circle of the EaseCircleMarking size with a plus sign over it: a horizontal and a vertical
	''' line through CenterPt, each reaching 0.06 to either side. All three pieces are selected and
	''' coloured colSymbol.
	''' </summary>
	Friend Sub FilledEaseCircleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		' dpP0 and dpP1 are reused for every piece. Each step sets all the coordinates it uses
		' before drawing, so nothing carries over from the circle.
		Dim dpP0, dpP1 As Point2d
		
		dpP1.X = CenterPt.X
		dpP1.Y = CenterPt.Y - 0.06
		AddCircleBP(CenterPt, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Horizontal stroke: with centre (1, 1) it runs from (0.94, 1) to (1.06, 1).
		dpP0.X = CenterPt.X - 0.06
		dpP0.Y = CenterPt.Y
		dpP1.X = CenterPt.X + 0.06
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Vertical stroke, from 0.06 above to 0.06 below the centre.
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.06
		dpP1.X = CenterPt.X
		dpP1.Y = CenterPt.Y - 0.06
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' A single symbol name is fetched after all three pieces, not one per piece.
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Outline square 0.12 on a side around CenterPt, built as four separate lines: top, left,
	''' right, then bottom. CenterPt is only read.
	''' </summary>
	Friend Sub EaseRectangleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		' Top edge: with centre (1, 1) it runs from (0.94, 1.06) to (1.06, 1.06).
		dpP0.X = CenterPt.X - 0.06
		dpP0.Y = CenterPt.Y + 0.06
		dpP1.X = CenterPt.X + 0.06
		dpP1.Y = CenterPt.Y + 0.06
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Left edge, from the top-left corner down to the bottom-left corner.
		dpP0.X = CenterPt.X - 0.06
		dpP0.Y = CenterPt.Y + 0.06
		dpP1.X = CenterPt.X - 0.06
		dpP1.Y = CenterPt.Y - 0.06
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Right edge, from top-right down to bottom-right.
		dpP0.X = CenterPt.X + 0.06
		dpP0.Y = CenterPt.Y + 0.06
		dpP1.X = CenterPt.X + 0.06
		dpP1.Y = CenterPt.Y - 0.06
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Bottom edge, from bottom-left to bottom-right; with it, each corner is shared by exactly
		' two edges.
		dpP0.X = CenterPt.X - 0.06
		dpP0.Y = CenterPt.Y - 0.06
		dpP1.X = CenterPt.X + 0.06
		dpP1.Y = CenterPt.Y - 0.06
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Same as FilledEaseCircleMarking at size 0.125: a circle whose second point lies 0.125 below
	''' the centre, plus horizontal and vertical strokes reaching 0.125 to each side.
	''' </summary>
	Friend Sub FilledCircleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP1.X = CenterPt.X
		dpP1.Y = CenterPt.Y - 0.125
		AddCircleBP(CenterPt, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Horizontal stroke: centre (1, 1) gives (0.875, 1) to (1.125, 1).
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' X made of two diagonals through CenterPt, each spanning a 0.25 by 0.25 box around it. With
	''' centre (0, 0) the first runs from (-0.125, -0.125) to (0.125, 0.125), and the second from
	''' (0.125, -0.125) to (-0.125, 0.125).
	''' </summary>
	Friend Sub DrawXMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X + 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
	End Sub
	
	''' <summary>
	''' Draws four 45-degree strokes whose offsets build on each other. Each step moves dpP0 from
	''' its value after the previous step, not from the original point, and places dpP1 from the new
	''' dpP0. Because dpP0 is ByRef, the caller's point moves too; starting at (0, 0) it ends at
	''' (-0.25, 0.25).
	''' </summary>
	Friend Sub RectangleMarking(ByRef dpP0 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP1 As Point2d
		
		' Step one, from (0, 0): dpP0 becomes (-0.125, 0.125) and dpP1 becomes (0, 0.25).
		dpP0.X = dpP0.X - 0.125
		dpP0.Y = dpP0.Y + 0.125
		dpP1.X = dpP0.X + 0.125
		dpP1.Y = dpP0.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)

        ' Step two continues from there: dpP0 becomes (-0.25, 0.25) and dpP1 becomes (-0.375,
        ' 0.125).
        dpP0.X = dpP0.X - 0.125
        dpP0.Y = dpP0.Y + 0.125
        dpP1.X = dpP0.X - 0.125
		dpP1.Y = dpP0.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Step three: dpP0 becomes (-0.125, 0.375) and dpP1 becomes (0, 0.25).
		dpP0.X = dpP0.X + 0.125
		dpP0.Y = dpP0.Y + 0.125
		dpP1.X = dpP0.X + 0.125
		dpP1.Y = dpP0.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Step four: dpP0 goes back to (-0.25, 0.25) and dpP1 is (-0.125, 0.125). This dpP0 is
		' what the caller holds afterwards.
		dpP0.X = dpP0.X - 0.125
		dpP0.Y = dpP0.Y - 0.125
		dpP1.X = dpP0.X + 0.125
		dpP1.Y = dpP0.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Square 0.25 on a side around CenterPt, drawn as top, left, right and bottom edges, with both
	''' diagonals as lines five and six. All six line entities are selected and coloured colSymbol.
	''' </summary>
	Friend Sub FilledRectangleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X + 0.125
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' First diagonal, bottom-left to top-right; centre (0, 0) gives (-0.125, -0.125) to
		' (0.125, 0.125).
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Second diagonal, bottom-right to top-left.
		dpP0.X = CenterPt.X + 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y + 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Half-size form of RectangleMarking with 0.0625 steps, whose offsets build on each other the
	''' same way, so the caller's dpP0 moves. From (0, 0) the strokes run (-0.0625, 0.0625) to (0,
	''' 0.125), (-0.125, 0.125) to (-0.1875, 0.0625), (-0.0625, 0.1875) to (0, 0.125), and (-0.125,
	''' 0.125) to (-0.0625, 0.0625). This leaves dpP0 at (-0.125, 0.125).
	''' </summary>
	Friend Sub SmallRectangleMarking(ByRef dpP0 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP1 As Point2d
		
		dpP0.X = dpP0.X - 0.0625
		dpP0.Y = dpP0.Y + 0.0625
		dpP1.X = dpP0.X + 0.0625
		dpP1.Y = dpP0.Y + 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = dpP0.X - 0.0625
		dpP0.Y = dpP0.Y + 0.0625
		dpP1.X = dpP0.X - 0.0625
		dpP1.Y = dpP0.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = dpP0.X + 0.0625
		dpP0.Y = dpP0.Y + 0.0625
		dpP1.X = dpP0.X + 0.0625
		dpP1.Y = dpP0.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = dpP0.X - 0.0625
		dpP0.Y = dpP0.Y - 0.0625
		dpP1.X = dpP0.X + 0.0625
		dpP1.Y = dpP0.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Half-size form of FilledRectangleMarking: a square 0.125 on a side around CenterPt with both
	''' diagonals, six lines in all; CenterPt is only read.
	''' </summary>
	Friend Sub SmallFilledRectangleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = CenterPt.X - 0.0625
		dpP0.Y = CenterPt.Y + 0.0625
		dpP1.X = CenterPt.X + 0.0625
		dpP1.Y = CenterPt.Y + 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.0625
		dpP0.Y = CenterPt.Y + 0.0625
		dpP1.X = CenterPt.X - 0.0625
		dpP1.Y = CenterPt.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X + 0.0625
		dpP0.Y = CenterPt.Y + 0.0625
		dpP1.X = CenterPt.X + 0.0625
		dpP1.Y = CenterPt.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.0625
		dpP0.Y = CenterPt.Y - 0.0625
		dpP1.X = CenterPt.X + 0.0625
		dpP1.Y = CenterPt.Y - 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.0625
		dpP0.Y = CenterPt.Y - 0.0625
		dpP1.X = CenterPt.X + 0.0625
		dpP1.Y = CenterPt.Y + 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X + 0.0625
		dpP0.Y = CenterPt.Y - 0.0625
		dpP1.X = CenterPt.X - 0.0625
		dpP1.Y = CenterPt.Y + 0.0625
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Diamond 0.5 tall and 0.25 wide around CenterPt, with corners top (cx, cy+0.25), left
	''' (cx-0.125, cy), bottom (cx, cy-0.25) and right (cx+0.125, cy). The edges are drawn top-left,
	''' top-right, bottom-left, then bottom-right.
	''' </summary>
	Friend Sub DrawDiamondMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.25
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.25
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y - 0.25
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y - 0.25
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Triangle with its apex 0.125 above CenterPt and its base 0.125 below, spanning 0.125 to each
	''' side. Centre (0, 0) gives apex (0, 0.125) and base (-0.125, -0.125) to (0.125, -0.125).
	''' Edges are drawn left side, right side, then base.
	''' </summary>
	Friend Sub DrawTriangleMarking(ByRef CenterPt As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X - 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X
		dpP0.Y = CenterPt.Y + 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		dpP0.X = CenterPt.X - 0.125
		dpP0.Y = CenterPt.Y - 0.125
		dpP1.X = CenterPt.X + 0.125
		dpP1.Y = CenterPt.Y - 0.125
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Line from dpP0 to dpP1 with a CircleMarking at each end, all in colSymbol.
	''' </summary>
	Friend Sub DrawDOGS(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' CircleMarking selects and colours its own circle. Last then returns that same circle, so
		' the calls after it act on it, which holds only while CircleMarking adds a single entity.
		CircleMarking(dpP0)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		CircleMarking(dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		' Each CircleMarking call has already stored a name; this call replaces it, so sSymName
		' ends with the name fetched here.
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
	
	''' <summary>
	''' Circle marking at a point computed from the settings and measurements and shifted in Y by
	''' BustAdj. X is the negated udtSetting.DartPtHorz, and Y is udtMeas.Cf + 2.75 -
	''' udtSetting.DartPtVert + BustAdj.
	''' </summary>
	Friend Sub DrawBustPt(ByVal BustAdj As Double)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		Dim dpP0, dpP1 As Point2d
		
		dpP0.X = -udtSetting.DartPtHorz
		' Example: Cf 14, DartPtVert 1 and BustAdj 0.5 give Y = 14 + 2.75 - 1 + 0.5 = 16.25; with
		' DartPtHorz 3.5 the centre is (-3.5, 16.25).
		dpP0.Y = udtMeas.Cf + 2.75 - udtSetting.DartPtVert + BustAdj
		
		dpP1.X = dpP0.X
		' Second point 0.125 below the centre, the same offset CircleMarking uses, but here the
		' centre is computed rather than passed in.
		dpP1.Y = dpP0.Y - 0.125
		AddCircleBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		
		sSymName = gActiveCAD.GetNewUniqueSymbolName
		
	End Sub
End Module
