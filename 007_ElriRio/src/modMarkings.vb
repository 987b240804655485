' Draws pattern markings and performs layer-wide operations on the active CAD drawing. Each
' single-entity helper adds one line, arc or circle through AddLineBP, AddArcBP or AddCircleBP,
' then fetches that entity's handle with Last, makes it current and colours it from
' modLayerConstants, so nothing else may add an entity between those two calls. Symbol helpers
' also select their entities and take a new unique symbol name into sSymName. DrawCenterBackDarts
' builds whole darts from three lines each, while AddSeams and SeparatePieces work on every entity
' of a layer through the selection filter, with preview mode off during the work.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraBars

Module modMarkings

    Private dAngle As Double = 0

    Dim bReturnVal As Boolean = False

    Friend Sub DrawCenterBackDarts(CbNeckPt As Point2d)
        '-------------------------------------------------------------
        'old name: MakeCBDart(CbNeckPt.x#, CbNeckPt.y#)
        '-------------------------------------------------------------

        Dim DartPt0 As Point2d
        Dim DartPt1 As Point2d
        Dim DartPt2 As Point2d
        Dim DartPt3 As Point2d
        Dim dPDist As Double

        ' Back neckline styles 7, 8, 9 and 14 get no centre back darts at all, whatever the other
        ' settings are.
        Select Case udtStyle.BNeckline
            Case 7, 8, 9, 14
                Exit Sub
        End Select

        ' Darts are drawn only for a seated figure; otherwise the method returns without drawing
        ' anything.
        If udtMeas.SeatedFigure = True Then

            ' dPDist is the horizontal reach of each dart apex from the centre back line. It is
            ' the setting value for back dart styles 1 and 2, and otherwise a quarter of the back
            ' width, so a BWidth of 16 gives 4.
            Select Case udtStyle.BDarts
                Case 1, 2
                    dPDist = udtSetting.BTorsoDartPosition
                Case Else
                    dPDist = (udtMeas.BWidth) / 2 / 2
            End Select

            ' Each dart is three lines meeting at the apex DartPt3: two legs starting 0.5 above
            ' and 0.5 below on the centre back line, and a centre line from the level point
            ' between them. With CbNeckPt (-8, 20) and dPDist 4, the apex is (-4, 15), the legs
            ' start at (-8, 15.5) and (-8, 14.5), and the centre line starts at (-8, 15), giving a
            ' dart 1 unit wide.
            DartPt3.X = CbNeckPt.X + dPDist
            ' Levels are fractions of CbNeckPt.Y itself, so they are measured from the drawing's Y
            ' = 0 line; this first dart sits at three quarters of that height.
            DartPt3.Y = (CbNeckPt.Y * 0.75)

            DartPt2.X = CbNeckPt.X
            DartPt2.Y = DartPt3.Y

            DartPt0.X = CbNeckPt.X
            DartPt0.Y = DartPt3.Y + 0.5

            DartPt1.X = DartPt0.X
            DartPt1.Y = DartPt3.Y - 0.5


            Call DrawDartLeg(DartPt0, DartPt3)
            Call DrawDartLeg(DartPt1, DartPt3)
            Call DrawDartCenter(DartPt2, DartPt3)

            ' Only Y is reset here, so this dart keeps the apex X that was set above.
            DartPt3.Y = (CbNeckPt.Y * 0.5)

            DartPt2.X = CbNeckPt.X
            DartPt2.Y = DartPt3.Y

            DartPt0.X = CbNeckPt.X
            DartPt0.Y = DartPt3.Y + 0.5

            DartPt1.X = DartPt0.X
            DartPt1.Y = DartPt3.Y - 0.5

            Call DrawDartLeg(DartPt0, DartPt3)
            Call DrawDartLeg(DartPt1, DartPt3)
            Call DrawDartCenter(DartPt2, DartPt3)

            ' A third, lowest dart at a quarter of the height is added only when the style has no
            ' back torso darts.
            If udtStyle.NumBTorsoDarts = 0 Then
                DartPt3.Y = (CbNeckPt.Y * 0.25)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

            End If

            ' Back closure style 4 repeats the same darts mirrored to the other side of the centre
            ' back line, with their apexes at X minus dPDist.
            If udtStyle.BClosure = 4 Then
                DartPt3.X = CbNeckPt.X - dPDist
                DartPt3.Y = (CbNeckPt.Y * 0.75)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

                DartPt3.Y = (CbNeckPt.Y * 0.5)

                DartPt2.X = CbNeckPt.X
                DartPt2.Y = DartPt3.Y

                DartPt0.X = CbNeckPt.X
                DartPt0.Y = DartPt3.Y + 0.5

                DartPt1.X = DartPt0.X
                DartPt1.Y = DartPt3.Y - 0.5

                Call DrawDartLeg(DartPt0, DartPt3)
                Call DrawDartLeg(DartPt1, DartPt3)
                Call DrawDartCenter(DartPt2, DartPt3)

                If udtStyle.NumBTorsoDarts = 0 Then
                    DartPt3.Y = (CbNeckPt.Y * 0.25)

                    DartPt2.X = CbNeckPt.X
                    DartPt2.Y = DartPt3.Y

                    DartPt0.X = CbNeckPt.X
                    DartPt0.Y = DartPt3.Y + 0.5

                    DartPt1.X = DartPt0.X
                    DartPt1.Y = DartPt3.Y - 0.5

                    Call DrawDartLeg(DartPt0, DartPt3)
                    Call DrawDartLeg(DartPt1, DartPt3)
                    Call DrawDartCenter(DartPt2, DartPt3)

                End If
            End If
        End If

    End Sub

	Dim sSymName As String

	''' <summary>
	''' Adds seam allowance of width udtSetting.SeamAll around the entities that the selection
	''' filter admits for lLayerNum and lLayerColor. Mitre is passed straight through to the CAD
	''' call.
	''' </summary>
	Friend Sub AddSeams(ByVal lLayerNum As Integer, ByVal lLayerColor As System.Drawing.Color, ByVal Mitre As Boolean)
		Dim lEntNum As Long
		Dim i As Integer
		Dim SeamCol As System.Drawing.Color
		Dim Area As Double
		Dim bReturnVal As Boolean
		
		SeamCol = colSeams

		Try


			' Preview mode is switched off before anything is selected or built, and it is
			' switched back on at the end of the success path. If any call throws, the
			' handler switches it back on.
			gActiveCAD.SetPreviewMode(False)

			gActiveCAD.DeSelectAll()
			' The layer is made current before selecting, and the allowance is placed on the same
			' layer in colSeams.
			gActiveCAD.SetLayer(-1, lLayerNum)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetSelectionFilter. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, lLayerColor, -1, -1)
			gActiveCAD.SetSelectionFilterActive(True)

			' SelectAll runs with the filter active, so only entities matching the layer and
			' colour set above receive the allowance.
			gActiveCAD.SelectAll()
			gActiveCAD.SetSeamAllowanceColor(SeamCol)

			gActiveCAD.SetSeamAllowanceLayer(lLayerNum)
			Area = gActiveCAD.CreateSeamAllowanceWithAreaFromSelected(udtSetting.SeamAll, Mitre)

			' The filter is cleared and switched off before returning, because leaving it active
			' would restrict later selections.
			gActiveCAD.ClearSelectionFilter()
			gActiveCAD.SetSelectionFilterActive(False)
			bReturnVal = gActiveCAD.DeSelectAll()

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
	''' Adds a circle from dpP0 and a second point 0.125 directly below it, for example (2, 3) and
	''' (2, 2.875). It then selects the circle, colours it colSymbol and takes a new unique symbol
	''' name.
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
		bReturnVal = gActiveCAD.SetSelected(lEntName_Renamed, True)
		gActiveCAD.SetColor(lEntName_Renamed, colSymbol)
		sSymName = gActiveCAD.GetNewUniqueSymbolName

	
	End Sub

	Friend Sub DrawArcMarkings(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddArcBP(dpP0, dpP1, dpP2)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colMarking)
	End Sub

	''' <summary>
	''' DrawCB and DrawCF draw identical lines in colCenters; only the call site tells centre back
	''' from centre front.
	''' </summary>
	Friend Sub DrawCB(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colCenters)
	End Sub

    Friend Sub DrawCF(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colCenters)
	End Sub

	Friend Sub DrawDartLeg(ByRef DartPoint As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(DartPoint, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colDart)
	End Sub

	Friend Sub DrawHemline(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colHemline)
	End Sub

	Friend Sub DrawHemlineCurve(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d, ByRef dpP2 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddArcBP(dpP0, dpP1, dpP2)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colHemline)
	End Sub

	''' <summary>
	''' Unlike DrawHemline, this straight seam line takes colSeams, while its curved counterpart
	''' DrawHemlineSeamCurve takes colHemlineSeam.
	''' </summary>
	Friend Sub DrawHemlineSeam(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colSeams)
	End Sub

	Friend Sub DrawMarkings(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colMarking)
	End Sub

	''' <summary>
	''' Follows the same steps as CircleMarking, but the second point is only 0.06 below dpP0.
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

	Friend Sub DrawDartCenter(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
		'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
		Dim lEntName_Renamed As Long
		
		AddLineBP(dpP0, dpP1)
		
		gActiveCAD.Last(lEntName_Renamed)
		gActiveCAD.SetCurrentEntity(lEntName_Renamed)
		gActiveCAD.SetColor(lEntName_Renamed, colDart)
	End Sub

	''' <summary>
	''' Builds an outline triangle around CenterPt from three separate lines, 0.25 wide and 0.25
	''' tall. For a centre of (2, 3), the apex is (2, 3.125) and the base runs from (1.875, 2.875)
	''' to (2.125, 2.875). Each line is selected and coloured colSymbol, and then one symbol name is
	''' taken for the set.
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

    Friend Sub DrawPleatCenter(ByRef dpP0 As Point2d, ByRef dpP1 As Point2d)
        'UPGRADE_NOTE: lEntName was upgraded to lEntName_Renamed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
        Dim lEntName_Renamed As Long

        ' This value is passed to SetLineType for the new line, which is coloured colSloper.
        Dim lpsLayStyle As Integer = 41 'Pleat layer

        AddLineBP(dpP0, dpP1)

        gActiveCAD.Last(lEntName_Renamed)
        gActiveCAD.SetCurrentEntity(lEntName_Renamed)
        gActiveCAD.SetColor(lEntName_Renamed, colSloper)
        gActiveCAD.SetLineType(lEntName_Renamed, CLng(lpsLayStyle))

    End Sub

    Dim dpP0 As Point2d = New Point2d

    Dim dpP1 As Point2d = New Point2d

    Dim HemAllowance As Double = 0.0#

    ''' <summary>
    ''' EHandle starts at -1 and is filled by Last with the new arc's handle, which is then made
    ''' current and coloured colMarking.
    ''' </summary>
    Friend Sub DrawCurvedUpperDartLeg(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    Friend Sub DrawHemlineSeamCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colHemlineSeam)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub SeparatePieces(ByVal lLayerNum As Integer, ByVal MovePt As Point2d)
        Dim BasePt As New Point2d
        ' Returns early only when neither release mode nor gbSeparatePieces is set.
        If Not gbReleaseMode And Not gbSeparatePieces Then Exit Sub
        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            ' Only entities admitted by the filter for lLayerNum are selected.
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            ' The move runs only when SelectAll reports success. BasePt is never assigned after
            ' construction, so the move goes from that base point to MovePt.
            If bReturnVal Then MoveSelectedBP(BasePt, MovePt)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
            ' Layers 104 and 112 record MovePt as the sloper offsets, even if nothing was selected
            ' and moved.
            If lLayerNum = 104 Or lLayerNum = 112 Then
                gdSloperXOffset = MovePt.X
                gdSloperYOffset = MovePt.Y
            End If
        Catch ex As Exception
            ' On failure the error is only reported. Unlike AddSeams, this handler leaves preview
            ' mode, the filter and the selection as the failing call left them.
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

End Module
