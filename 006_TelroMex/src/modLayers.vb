' Applies edits to every entity on one layer of the drawing in gActiveCAD. Most routines run one
' sequence: deselect, restrict selection to the layer with SetSelectionFilter and
' SetSelectionFilterActive(True), SelectAll, then pass the selection to a helper such as
' MoveSelectedBP or MirrorSelectedBP or walk it with FirstSelected and NextSelected, and finally
' clear and deactivate the filter, deselect and redraw or zoom. Preview mode is switched off
' before most edits and on again after most. Routines with a Try report errors to GeneralError
' under their own name, leaving the filter and preview mode as they were when the error struck.
Option Strict Off
Option Explicit On
Imports System.Reflection

Module modLayers
#Region "Public Methods"
	''' <summary>
	''' Moves every entity on layer lLayerNum by the offset from MovePt1 to MovePt2 through
	''' MoveSelectedBP, which runs only when SelectAll returns True. Preview mode is not switched
	''' off first, though it is switched on at the end.
	''' </summary>
	Friend Sub MoveSelectedPiece(ByVal lLayerNum As Integer, ByRef MovePt1 As Point2d, ByRef MovePt2 As Point2d)
		
		Try
			
			Dim bRet As Boolean
            
            bRet = gActiveCAD.DeSelectAll
			
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
			Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			If bRet Then
				Call MoveSelectedBP(MovePt1, MovePt2)
			End If
			Call gActiveCAD.ClearSelectionFilter()
			Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll()
            Call gActiveCAD.RedrawTool()
            Call gActiveCAD.SetPreviewMode(True)
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Moves the pieces on a layer to MovePt and, for the back layers, keeps that point as the
	''' sloper offset.
	''' </summary>
	Friend Sub SeparatePieces(ByVal lLayerNum As Integer, ByRef MovePt As Point2d)
		
		Try
			
			Dim bRet As Boolean
			Dim CurrPt As Point2d
			
			Call gActiveCAD.SetPreviewMode(False)
            bRet = gActiveCAD.DeSelectAll
			
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
			Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			If bRet Then
				' CurrPt is never assigned, so the move runs from its default value to MovePt
				' rather than from a point on the piece.
				Call MoveSelectedBP(CurrPt, MovePt)
			End If
			Call gActiveCAD.ClearSelectionFilter()
			Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll()
            Call gActiveCAD.RedrawTool()
            Call gActiveCAD.SetPreviewMode(True)
			
			
			' Runs after the move and outside the SelectAll check, so the offset is stored even if
			' nothing was selected; e.g. MovePt (12, 0) on lyUBack sets gdSloperXOffset 12 and
			' gdSloperYOffset 0. Other layers leave the offsets untouched.
			If lLayerNum = lyUBack Or lLayerNum = lyLBack Then
				gdSloperXOffset = MovePt.X
				gdSloperYOffset = MovePt.Y
			End If
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	Friend Sub AlignPieces(ByVal lLayerNum As Integer, ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d, ByRef dpP3 As Point2d)
		
		Try
			
			Dim bRet As Boolean

            gActiveCAD.SetPreviewMode(False)
			
            bRet = gActiveCAD.DeSelectAll
			
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
			Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			' Unlike the move and scale routines, the helper runs whatever SelectAll returned.
			Call AlignSelectedBP(dpP0, dpP1, dpP2, dpP3)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
			bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Mirrors the pieces on a layer about a vertical line through the middle of the view fitted to
	''' them, so they flip left to right in place, then restores the previous view and the pointer
	''' tool.
	''' </summary>
	Friend Sub FlipSelected(ByVal lLayerNum As Integer)
		
		Try
			
			Dim bRet As Boolean
            Dim MirPt1, MirPt2 As Point2d
            Dim p1Left, p2Right As Point2d

            gActiveCAD.SetPreviewMode(False)
			
            bRet = gActiveCAD.DeSelectAll
			
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
            Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			 Call gActiveCAD.ZoomSelectedTool()
            ' The axis is taken from the current view's corners, not from the entities, so
            ' ZoomSelectedTool must run first or the pieces would be mirrored about the middle of
            ' whatever was on screen.
            Call GetCurrentZoomBP(p1Left, p2Right)
            MirPt1.X = p1Left.X + ((p2Right.X - p1Left.X) / 2)
			MirPt1.Y = p1Left.Y + ((p2Right.Y - p1Left.Y) / 2)
			MirPt2.X = MirPt1.X
			' A second point one unit above the first makes the axis vertical; e.g. corners (0, 0)
			' and (10, 4) give MirPt1 (5, 2) and MirPt2 (5, 3), the line x = 5.
			MirPt2.Y = MirPt1.Y + 1
			Call MirrorSelectedBP(MirPt1, MirPt2, False)
			Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(False)

            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomPreviousTool()

            Call gActiveCAD.RedrawTool()
            Call gActiveCAD.SetPreviewMode(True)
            glCurrUserTool = eUserTool.PointerTool
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub

    ''' <summary>
    ''' Mirrors everything CADAll selects, with no layer filter, about a vertical line through the
    ''' middle of the view fitted to that selection, then zooms to show the whole drawing.
    ''' </summary>
    Friend Sub FlipVerticalForPrint()

        Try

            Dim bRet As Boolean
            Dim MirPt1, MirPt2 As Point2d
            Dim p1Left, p2Right As Point2d


            gActiveCAD.SetPreviewMode(False)

            bRet = CADAll.SelectAll()
            Call gActiveCAD.ZoomSelectedTool()
            Call GetCurrentZoomBP(p1Left, p2Right)
            MirPt1.X = p1Left.X + ((p2Right.X - p1Left.X) / 2)
            MirPt1.Y = p1Left.Y + ((p2Right.Y - p1Left.Y) / 2)
            MirPt2.X = MirPt1.X
            MirPt2.Y = MirPt1.Y + 1
            Call MirrorSelectedBP(MirPt1, MirPt2, False)
            bRet = gActiveCAD.DeSelectAll()
            Call gActiveCAD.ZoomAllTool()

            Call gActiveCAD.RedrawTool()
            Call gActiveCAD.SetPreviewMode(True)
            glCurrUserTool = eUserTool.PointerTool
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Scales the pieces on a layer with ScaleSelectedBP using dpP0 and ScalePoint, only when
    ''' SelectAll returns True, and ends with ZoomAllTool instead of a redraw.
    ''' </summary>
    Friend Sub ScaleSelectedPieces(ByVal lLayerNum As Integer, ByRef dpP0 As Point2d, ByRef ScalePoint As Point2d)
		
		Try
			
			Dim bRet As Boolean
			
			Call gActiveCAD.SetPreviewMode(False)

            bRet = gActiveCAD.DeSelectAll
			
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
			Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			If bRet Then
				Call ScaleSelectedBP(dpP0, ScalePoint)
			End If
			Call gActiveCAD.ClearSelectionFilter()
			Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            Call gActiveCAD.SetPreviewMode(True)
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Moves every entity on lLayerNum to lNewLayer and gives each lNewColor, one handle at a time.
	''' No SetLayer(-1, ...) call precedes the filter here, and there is no Try, so errors reach the
	''' caller.
	''' </summary>
	Friend Sub ChangeSelectedLayer(ByVal lLayerNum As Integer, ByVal lNewLayer As Integer, ByVal lNewColor As System.Drawing.Color)
		
		Dim bRet As Boolean
        Dim lHandle As Long
		
        gActiveCAD.SetPreviewMode(False)

        bRet = gActiveCAD.DeSelectAll

        Call gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
		
		Call gActiveCAD.SetSelectionFilterActive(True)
        bRet = gActiveCAD.SelectAll
        ' The loop ends on the first False from FirstSelected or NextSelected, so a False on the
        ' first call skips it entirely.
        bRet = gActiveCAD.FirstSelected(lHandle)
        Do While bRet
            gActiveCAD.SetLayer(lHandle, lNewLayer)
            gActiveCAD.SetColor(lHandle, lNewColor)
            bRet = gActiveCAD.NextSelected(lHandle)
        Loop
		Call gActiveCAD.ClearSelectionFilter()
		Call gActiveCAD.SetSelectionFilterActive(False)
        bRet = gActiveCAD.DeSelectAll()
        Call gActiveCAD.RedrawTool()
        Call gActiveCAD.SetPreviewMode(True)
	End Sub
	
	
	''' <summary>
	''' Relabels every entity on lOldLayerNum as lNewLayerNum without touching color or preview
	''' mode, then zooms to show everything; with no Try, errors reach the caller.
	''' </summary>
	Friend Sub ChangeJumpsuitLayers(ByVal lOldLayerNum As Integer, ByVal lNewLayerNum As Integer)
		
		Dim bRet As Boolean
        Dim lHandle As Long
		
        bRet = gActiveCAD.DeSelectAll
		
        Call gActiveCAD.SetSelectionFilter(- 1, lOldLayerNum, - 1, - 1, - 1)
		Call gActiveCAD.SetSelectionFilterActive(True)
        bRet = gActiveCAD.SelectAll
        bRet = gActiveCAD.FirstSelected(lHandle)
        Do While bRet
            gActiveCAD.SetLayer(lHandle, lNewLayerNum)
            bRet = gActiveCAD.NextSelected(lHandle)
        Loop
        Call gActiveCAD.ClearSelectionFilter()
		Call gActiveCAD.SetSelectionFilterActive(False)
        bRet = gActiveCAD.DeSelectAll()
        Call gActiveCAD.ZoomAllTool()
	End Sub
	
	''' <summary>
	''' Mirrors the pieces on a layer about the line through dpP0 and dpP1, passing True as
	''' MirrorSelectedBP's third argument where the flip routines pass False.
	''' </summary>
	Friend Sub MirrorPiece(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        
		Try
			
			Dim bRet As Boolean
			
            gActiveCAD.SetPreviewMode(False)
			
            bRet = gActiveCAD.DeSelectAll
			Call gActiveCAD.SetLayer(- 1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(- 1, lLayerNum, - 1, - 1, - 1)
			Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			If bRet Then
				Call MirrorSelectedBP(dpP0, dpP1, True)
			End If
			Call gActiveCAD.ClearSelectionFilter()
			Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            Call gActiveCAD.SetPreviewMode(True)
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Same relabel and recolor loop as ChangeSelectedLayer, but with Long layer numbers, a
	''' SetLayer(-1, ...) call first, the loop guarded by SelectAll's result and errors sent to
	''' GeneralError. Preview mode is switched off here and not switched on again before returning.
	''' </summary>
	Friend Sub ChangeSleeveLayers(ByVal lLayerNum As Long, ByVal lNewLayer As Long, ByVal lNewColor As System.Drawing.Color)
		
		Try
			
			Dim bRet As Boolean
            Dim lHandle As Long
			
			
            gActiveCAD.SetPreviewMode(False)

            bRet = gActiveCAD.DeSelectAll
			
            gActiveCAD.SetLayer(-1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
			If bRet Then
                bRet = gActiveCAD.FirstSelected(lHandle)
                Do While bRet
                    gActiveCAD.SetLayer(lHandle, lNewLayer)
                    gActiveCAD.SetColor(lHandle, lNewColor)
                    bRet = gActiveCAD.NextSelected(lHandle)
                Loop
			End If
			Call gActiveCAD.ClearSelectionFilter()
			Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll()
            Call gActiveCAD.RedrawTool()
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Makes glEHandle0 the current entity, then sets its line type to lLineType; the result of
	''' SetLineType is discarded.
	''' </summary>
	Friend Sub SetLineType(ByVal lLineType As Integer)
		
		Dim bRet As Boolean
		
		Call gActiveCAD.SetCurrentEntity(glEHandle0)
		bRet = gActiveCAD.SetLineType(glEHandle0, lLineType)
	End Sub
	
	''' <summary>
	''' Sums the lengths of the selected lines, round arcs and splines and, when gbSaveClicked is
	''' True, writes the total, scaled by udtGlobal.dUnits, to the frmMain.sbShowMeas caption. It
	''' works on the existing selection and neither changes nor clears it.
	''' </summary>
	Friend Sub GetSelectedLengths()
		
		Dim lHandle As Long
		Dim dLength, dLR, dLL, dLH, dTotal As Double
		Dim bRet As Boolean
		Dim lKind As Long
		Dim lSelectionCount As Long
        Dim lLoop As Long
        Dim lEntCount As Long

        lEntCount = gActiveCAD.GetEntityCount()
		lSelectionCount = gActiveCAD.GetSelectionCount()
		bRet = gActiveCAD.FirstSelected(lHandle)
		' The loop count comes from GetSelectionCount taken up front, not from NextSelected's
		' result, so it visits exactly that many handles.
		For lLoop = 0 To lSelectionCount - 1
			
			
			'GET ITEM LENGTH
			lKind = gActiveCAD.GetKind(lHandle)
			' Each branch zeroes the two other lengths so only this entity's length is added;
			' kinds other than Line, ArcRound and Spline add 0.
			If lKind = eKind.Line Then 
				bRet = gActiveCAD.EntityLength(lHandle, dLR)
				dLL = 0
				dLH = 0
			ElseIf lKind = eKind.ArcRound Then 
				bRet = gActiveCAD.EntityLength(lHandle, dLL)
				dLR = 0
				dLH = 0
			ElseIf lKind = eKind.Spline Then 
				bRet = gActiveCAD.EntityLength(lHandle, dLH)
				dLR = 0
				dLL = 0
			Else
				dLR = 0
				dLL = 0
				dLH = 0
            End If
            dTotal = dTotal + dLR + dLL + dLH
			bRet = gActiveCAD.NextSelected(lHandle)
		Next lLoop
		
        If gbSaveClicked = True Then
            ' E.g. a line of 3 and an arc of 2 give dTotal 5; with dUnits 1 the caption reads
            ' 5.000 in the current culture's number format.
            frmMain.sbShowMeas.Caption = (dTotal * udtGlobal.dUnits).ToString("n3")
        End If
	End Sub
#End Region
End Module
