Option Strict Off
Option Explicit On
Imports System.Reflection

''' <summary>
''' FlipSelected, as the sibling programs' modLayers has it: mirrors one layer's piece left to
''' right in place.
''' </summary>
Module modLayers
#Region "Public Methods"
	
	
	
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
			 ' Zooming to the selection first makes the zoom window match the selection, and
			 ' GetCurrentZoomBP reads that window.
			 Call gActiveCAD.ZoomSelectedTool()
            Call GetCurrentZoomBP(p1Left, p2Right)
            ' The axis is the vertical line through the window centre. For example, corners (2,4)
            ' and (10,8) give (6,6) and (6,7), so the pieces flip left to right in place.
            MirPt1.X = p1Left.X + ((p2Right.X - p1Left.X) / 2)
			MirPt1.Y = p1Left.Y + ((p2Right.Y - p1Left.Y) / 2)
			MirPt2.X = MirPt1.X
			MirPt2.Y = MirPt1.Y + 1
			Call MirrorSelectedBP(MirPt1, MirPt2, False)
			Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(False)

            bRet = gActiveCAD.DeSelectAll
            ' Restores the view that was showing before the zoom to the selection.
            Call gActiveCAD.ZoomPreviousTool()

            Call gActiveCAD.RedrawTool()
            Call gActiveCAD.SetPreviewMode(True)
            ' No drawing tool is left active after the flip, as after the other piece operations.
            glCurrUserTool = eToolConstants.NoTool
		Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
		End Try
	End Sub


	
	
	
	
	
	
	
#End Region
End Module
