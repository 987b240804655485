Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlServerCe
Module modAlterStyles
    Private strSQL As String = ""
    ''**************************************************************
    ''
    '' Name: StartAlterations
    '' Description: Starts altering pattern shape by commanding
    ''  selection of pattern pieces and coordinating calculations.
    ''  Also coordinates file saving and opening.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub StartAlterations()
        ' In batch mode (giBatchType 1), each of the giClientCount clients is altered, labelled
        ' and saved in turn, and the base pattern is reloaded between clients. Any other value
        ' alters the loaded pattern once and saves nothing.
        Dim i, j As Integer
        Dim bSuccess As Boolean
        Dim sLoadFile As String
        Dim MsgValue As String
        Dim retVal As Integer
        Try
			'UPGRADE_WARNING: Application property System.Windows.Forms.Application.DoEvents has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			System.Windows.Forms.Application.DoEvents()

			'if batch processing,  alter for each client

			If giBatchType = 1 Then 'For each client	

				For j = 0 To giClientCount - 1
					'reinitialize colcounter measurement arrays

					giPieceCounter = 0
					' giClientCounter selects the client name used for the chart lookup, the saved
					' file name, the client-name label and the chart delete.
					giClientCounter = j

					'get client measurement data
					udtMeas.ChartType = 1 'client
					Call GetClientMeasurementData()

					' The base size is fetched after the client, and both fetches fill the same
					' udtMeas fields. After this pair, udtMeas holds base values for every base
					' column that is not null, and the client figures remain only in ClientValues.
					udtMeas.ChartType = 2 'base size
					Call GetBaseSizeMeasurementData()

					For i = 0 To udtPatterns.NumPieces - 1
						'select pattern piece given pattern piece number
						Call SelectPieces()
						'get garment type
						Call GetGarmentType()
						'alter selected pattern piece base on measurement difference
						' from base size and new measurement set
						Call AlterPattern()
						' This must advance once per piece, in step with i, because SelectPieces
						' and AlterPattern read giPieceCounter and never i.
						giPieceCounter = giPieceCounter + 1
					Next i

					'deselect pattern to end
					gActiveCAD.DeSelectAll()

					'add labels if options indicate to do so
					If gbAddLabels Then Call AddLabels()

					'make style adjustments if selected
					Call AlterDone()

					'save las file
					udtGlobal.ModuleType = 5
					' ModuleType is set just before GetPatternFilePath, which fills the gsFilePath
					' used on the next line. 5 comes before the save, and 2 comes before loading
					' the base pattern below.
					Call GetPatternFilePath()
					' For StyleNum "S12" and client name "Client1", this gives gsFilePath &
					' "S12_Client1" & gsFileExt, which is one file per client for the style.
					gsSaveFile = gsFilePath & udtStyle.StyleNum & "_" & gsClientNames(giClientCounter) & gsFileExt
					' Labels added by AddLabels are already in the drawing at this point, so they
					' are saved into the client's file.
					bSuccess = gActiveCAD.SaveLAS(gsSaveFile)
					If Not bSuccess Then
						Throw New System.IO.IOException("Could not save pattern file " & gsSaveFile)
					End If

					'open cameo again to base patterns, clean out new
					' pattern.  If the last client, don't open base size
					'  only new pattern is in the viewer
					If j < giClientCount Then
						' The altered entities were added next to the base pieces. The drawing is
						' therefore cleared and the base pattern reloaded before the next client
						' is altered.
						gActiveCAD.ClearDrawing()
						gActiveCAD.RedrawTool()
						udtGlobal.ModuleType = 2
						Call GetPatternFilePath()
						sLoadFile = gsFilePath & udtStyle.StyleNum & gsFileExt

						' The base file name has no client suffix: gsFilePath & StyleNum &
						' gsFileExt.
						bSuccess = gActiveCAD.LoadLAS(sLoadFile)
						gActiveCAD.ZoomAllTool()
					End If

				Next j
				' After the last client, the drawing is cleared, and the results exist only in the
				' saved files.
				gActiveCAD.ClearDrawing()
				gActiveCAD.RedrawTool()
				' For three clients this reads "Alterations complete for 3 clients."
				MsgValue = "Alterations complete for " & giClientCount & " clients.  View altered patterns in the Pattern Viewer."
				retVal = CustomBox(MsgValue, 1)
			Else

				'get client measurement data
				udtMeas.ChartType = 1 'client
				' This branch does not reset giClientCounter or giPieceCounter, so it relies on
				' both already pointing at the right client and the first piece. The altered
				' geometry stays in the drawing.
				Call GetClientMeasurementData()

				udtMeas.ChartType = 2 'base size
				Call GetBaseSizeMeasurementData()


				For i = 0 To udtPatterns.NumPieces - 1
					'select pattern piece given pattern piece number
					Call SelectPieces()
					'get garment type
					Call GetGarmentType()
					'alter selected pattern piece base on measurement difference
					' from base size and new measurement set
					Call AlterPattern()
					giPieceCounter = giPieceCounter + 1
				Next i

				'deselect pattern to end
				gActiveCAD.DeSelectAll()

			End If

			'delete client charts if option selected
			If gbDeleteCharts Then
				' One chart is deleted per client, looked up by name. Each call opens its own
				' connection.
				For i = 0 To giClientCount - 1
                    giClientCounter = i
                    Call DeleteClientCharts()
				Next i
            End If


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        End Try
    End Sub

    ''**************************************************************
    ''
    '' Name: GetAlterCounter
    '' Description:  Counts the selected entities and stores their
    ''  handles in the temporary handle array.
    ''
    ''**************************************************************
    Friend Function GetAlterCounter() As Integer
        ' Fills glTempHandle with the handles of the current selection and returns how many there
        ' are. AlterPattern walks exactly that many entries.
        Dim bSuccess As Boolean
        Dim lKind, lHandle As Long
        Dim i As Integer
        Dim iCount As Integer

        Try
            iCount = 0
            bSuccess = gActiveCAD.First(lHandle)
            bSuccess = gActiveCAD.FirstSelected(lHandle)
            ' The first pass only counts, so that the array can be sized. The second pass must see
            ' the same selection in the same order, or handles are skipped or overrun.
            Do While bSuccess
                lKind = gActiveCAD.GetKind(lHandle)
                iCount = iCount + 1
                bSuccess = gActiveCAD.NextSelected(lHandle)
            Loop

            'store handles of selected entities
            ReDim glTempHandle(iCount)
            ' The ReDim above gives indices 0 to iCount, one more than is filled. Only 0 to
            ' iCount-1 are read.
            bSuccess = gActiveCAD.First(lHandle)
            If gActiveCAD.FirstSelected(lHandle) Then
                For i = 0 To iCount - 1
                    lKind = gActiveCAD.GetKind(lHandle)
                    glTempHandle(i) = lHandle
                    bSuccess = gActiveCAD.NextSelected(lHandle)
                Next i
            End If

            ' If an error is raised before this line, the function returns 0 and AlterPattern
            ' changes nothing.
            GetAlterCounter = iCount

        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        End Try
    End Function

    ''**************************************************************
    ''
    '' Name: AlterPattern
    '' Description:  Does actual alteration of piece given number
    ''  of the piece.
    ''
    ''  NOTE:  Converts measurements given on inches or cm to inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub AlterPattern()
        Dim i As Integer 'for loops
        Dim CoorCounter As Integer 'counts x and y coordinates
        Dim lHandle As Long = -1
        Dim bSuccess As Boolean
        Dim EndPtIndex1, EndPtIndex2, CenterPtIndex As Integer '
        Dim StartPoint, EndPoint, CenterPoint As Point2d
        Dim Coord1, Coord2, Coord3 As Point2d
        Dim PointTemp1, PointTemp2, PointTemp3 As Point2d
        Dim iPieceCounter As Integer 'keeps track of piecenumber for labelling
        Dim lPieceLayer As Long = -1 'holds layer number
        Dim lPieceXData As Long
        Dim sSymName As String = ""
        Dim dSymAngle As Double = 0
        Dim lHandleXData As Long = 0
        Dim sFontName As String = ""
        Dim dTextAngle As Double = 0
        Dim dTextHeight As Double = 0
        Dim iTextJust As Short = 0
        Dim sTextString As String = ""
        Dim dLineLength As Double = 0
        Dim dLOfArc As Double = 0

        Try


            'get number of data elements in data arrays
            i = GetAlterCounter()

            'set line width to 0
            gActiveCAD.SetLineWidth(-1, glEWidth)
            ' Width, colour and layer 43 are set before any entity is added in the loop. The same
            ' 43 is appended to every tag below.
            gActiveCAD.SetColor(-1, Color.Black)
            gActiveCAD.SetLayer(-1, 43)

            'do for each line/point/circle/text/symbol
            For CoorCounter = 0 To i - 1
                ' Each point moves by XCoor/YCoor at the index stored in the entity's xdata.
                ' Indices 1 to 3 hold the point indices.
                gActiveCAD.SetCurrentEntity(glTempHandle(CoorCounter))

                'get entity type
                glEntityType = gActiveCAD.GetKind(glTempHandle(CoorCounter))

                'get global alteration x data
                lHandleXData = gActiveCAD.GetXData(glTempHandle(CoorCounter), 5)

                'NOTE:  Currently we pattern measurement alteration in
                'addition to size alteration.
                'Set Coordinates to zero - these are used to reat altered
                'points. NOTE: Coord1, 2 and 3 hold measurement alterations and
                '  FIRST are affected by the altered point by x data index.
                StartPoint.X = 0
                StartPoint.Y = 0
                EndPoint.X = 0
                EndPoint.Y = 0
                CenterPoint.X = 0
                CenterPoint.Y = 0

                'init index values
                ' EndPtIndex1 = EndPoint 1 Index Value
                ' EndPtIndex2 = EndPoint 2 Index Value
                ' CenterPtIndex = Center Point Index Value
                EndPtIndex1 = 0
                EndPtIndex2 = 0
                CenterPtIndex = 0

                'look for entity type
                If glEntityType = 1 Then 'line

                    'For this entity, xdata index 0 holds entitytype value
                    ' xdata index 1 holds endpoint 1 index value, which matches
                    ' down to the looped through coor pairs (measurements are
                    ' a series of endpts lines and curves) to calculate the
                    ' altered point for endpoint 1
                    'xdata index 2 holds endpoint 2 index value

                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1) 'end pt 1
                    GetPointBP(glTempHandle(CoorCounter), 1, Coord2) 'end pt 2


                    'EndPtIndex1 = EndPoint 1 index value
                    EndPtIndex1 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    'EndPtIndex2 = EndPoint 2 index value
                    EndPtIndex2 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 2)

                    ' The source coordinate is rounded to 2 places before the offset is added, and
                    ' the sum is rounded again. For example, X 3.456 with an offset of 0.25 gives
                    ' 3.46 + 0.25 = 3.71.
                    StartPoint.X = Math.Round(Coord1.X, 2) + XCoor(EndPtIndex1)
                    StartPoint.Y = Math.Round(Coord1.Y, 2) + YCoor(EndPtIndex1)
                    EndPoint.X = Math.Round(Coord2.X, 2) + XCoor(EndPtIndex2)
                    EndPoint.Y = Math.Round(Coord2.Y, 2) + YCoor(EndPtIndex2)

                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)
                    EndPoint.X = Math.Round(EndPoint.X, 2)
                    EndPoint.Y = Math.Round(EndPoint.Y, 2)

                    ' If both moved endpoints land on the same spot, the length is 0 and no line
                    ' is drawn.
                    dLineLength = LINELENGTH(StartPoint, EndPoint)

                    'draw line given startpt and end pt
                    If dLineLength > 0 Then
                        AddLineBP(StartPoint, EndPoint)

                    'get layer number of line
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    ' Last returns the entity just added, and the tag and xdata 5 are written to
                    ' that entity.
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    ' The tag is built by joining strings, not by adding numbers. giPieceCounter 0
                    ' gives iPieceCounter 10 and a tag of "10" & "43" = 1043, and piece 5 gives
                    ' 1543. SelectPieces and AddLabels recover the piece from the first two
                    ' digits, which is why the +10 keeps that part two digits wide. From piece 90
                    ' on, the tag has five digits (10043), and its first two digits read 10, the
                    ' same as piece 0.
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                    ' Only lines carry xdata index 5 across, and only when the source value is
                    ' above 0. Arcs, circles, points, symbols and text do not carry it.
                    If lHandleXData > 0 Then
                        bSuccess = gActiveCAD.SetXData(lHandle, 5, lHandleXData)
                    End If
                    End If
                ElseIf glEntityType = 8 Then 'line segment

                    'For this entity, xdata index 0 holds entitytype value
                    ' xdata index 1 holds endpoint 1 index value, which matches
                    ' down to the looped through coor pairs (measurements are
                    ' a series of endpts lines and curves) to calculate the
                    ' altered point for endpoint 1
                    'xdata index 2 holds endpoint 2 index value
                    ' xdata index 3 holds endpoint 3 index value

                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1) 'end pt 1
                    GetPointBP(glTempHandle(CoorCounter), 1, Coord2) 'end pt 2
                    GetPointBP(glTempHandle(CoorCounter), 2, Coord3) 'end pt 3

                    'EndPtIndex1 = EndPoint 1 index value
                    EndPtIndex1 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    'EndPtIndex2 = EndPoint 2 index value
                    EndPtIndex2 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 2)

                    'EndPtIndex3 = EndPoint 3 index value
                    CenterPtIndex = gActiveCAD.GetXData(glTempHandle(CoorCounter), 3)

                    StartPoint.X = Math.Round(Coord1.X, 2) + XCoor(EndPtIndex1)
                    StartPoint.Y = Math.Round(Coord1.Y, 2) + YCoor(EndPtIndex1)
                    EndPoint.X = Math.Round(Coord2.X, 2) + XCoor(EndPtIndex2)
                    EndPoint.Y = Math.Round(Coord2.Y, 2) + YCoor(EndPtIndex2)
                    CenterPoint.X = Math.Round(Coord3.X, 2) + XCoor(CenterPtIndex)
                    CenterPoint.Y = Math.Round(Coord3.Y, 2) + YCoor(CenterPtIndex)

                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)
                    EndPoint.X = Math.Round(EndPoint.X, 2)
                    EndPoint.Y = Math.Round(EndPoint.Y, 2)
                    CenterPoint.X = Math.Round(CenterPoint.X, 2)
                    CenterPoint.Y = Math.Round(CenterPoint.Y, 2)

                    ' If the moved arc has no positive length, a straight line from the start to
                    ' the third point is drawn in its place.
                    dLOfArc = LENGTHOFARC(StartPoint, EndPoint, CenterPoint)
                    'draw line given startpt and end pt
                    If dLOfArc > 0 Then
                        AddArcBP(StartPoint, EndPoint, CenterPoint)
                    Else
                        AddLineBP(StartPoint, CenterPoint)
                    End If

                    'get layer number of line
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                ElseIf glEntityType = 3 Then 'circle

                    'For this entity, xdata index 0 holds entitytype value
                    ' xdata index 1 holds center pt index value, which matches
                    ' down to the looped through coor pairs (measurements are
                    ' a series of endpts lines and curves) to calculate the
                    ' altered center point (EndPoint 1 is thee altered pt for 
                    ' the center of the circle)of the circle.
                    'xdata index 2 holds edge pt index value
                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1) 'center pt
                    GetPointBP(glTempHandle(CoorCounter), 1, Coord2) 'edge pt

                    'CenterPtIndex = center point index value
                    CenterPtIndex = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    'EndPtIndex2 = EndPoint 2 index value
                    EndPtIndex2 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 2)

                    'set to altered points- becuase CenterPt and center pt 1
                    'change to altered position.  Edge point index is not used
                    'at all.
                    StartPoint.X = Coord1.X + XCoor(CenterPtIndex)
                    StartPoint.Y = Coord1.Y + YCoor(CenterPtIndex)
                    ' The edge point moves by its own offset, so the radius changes by the
                    ' difference between the two offsets. With equal offsets, the circle only
                    ' shifts.
                    EndPoint.X = Coord2.X + XCoor(EndPtIndex2)
                    EndPoint.Y = Coord2.Y + YCoor(EndPtIndex2)


                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)
                    EndPoint.X = Math.Round(EndPoint.X, 2)
                    EndPoint.Y = Math.Round(EndPoint.Y, 2)

                    ' draw circle given center pt and edge point
                    AddCircleBP(StartPoint, EndPoint)

                    'get layer number of circle
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                ElseIf glEntityType = 2 Then 'point


                    'For this entity, xdata index 0 holds entitytype value
                    ' xdata index 1 holds point index value, which matches
                    ' down to the looped through coor pairs (measurements are
                    ' a series of endpts lines and curves) to calculate the
                    ' altered center point (EndPoint 1 is thee altered pt for 
                    ' the center of the circle)of the circle.
                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1)

                    'CenterPtIndex = center point index value
                    EndPtIndex1 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    ' For circles, points, symbols and text, the source coordinates are added
                    ' unrounded and rounded only after the offset. Lines and arcs are rounded both
                    ' before and after.
                    StartPoint.X = Coord1.X + XCoor(EndPtIndex1)
                    StartPoint.Y = Coord1.Y + YCoor(EndPtIndex1)

                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)

                    ' draw circle given center pt and edge point
                    AddPointBP(StartPoint)

                    'get layer number of circle
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                ElseIf glEntityType = 14 Then 'symbol

                    'For this entity, xdata index 0 holds entitytype value
                    ' Symbols only have one point - the insert point
                    ' x data index 1 holds index number of altered point
                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1) 'center pt

                    'CenterPtIndex = center point index value
                    EndPtIndex1 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    StartPoint.X = Coord1.X + XCoor(EndPtIndex1)
                    StartPoint.Y = Coord1.Y + YCoor(EndPtIndex1)

                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)

                    'Add symbol at altered pt
                    sSymName = gActiveCAD.GetSymbolName(glTempHandle(CoorCounter))
                    ' The angle is read from the source symbol and set on the new symbol after it
                    ' has been added.
                    dSymAngle = gActiveCAD.GetSymAngle(glTempHandle(CoorCounter))

                    AddSymbolBP(sSymName, StartPoint)

                    'get layer number of lcoked symbol (on the lock layer)
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'set angle of symbol
                    bSuccess = gActiveCAD.SetSymAngle(lHandle, dSymAngle)

                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                ElseIf glEntityType = 7 Then 'text

                    'For this entity, xdata index 0 holds entitytype value
                    ' Text only has one point- the insert point
                    ' x data index 1 holds index number of altered point
                    GetPointBP(glTempHandle(CoorCounter), 0, Coord1) 'center pt

                    'pointindex value
                    EndPtIndex1 = gActiveCAD.GetXData(glTempHandle(CoorCounter), 1)

                    StartPoint.X = Coord1.X + XCoor(EndPtIndex1)
                    StartPoint.Y = Coord1.Y + YCoor(EndPtIndex1)

                    StartPoint.X = Math.Round(StartPoint.X, 2)
                    StartPoint.Y = Math.Round(StartPoint.Y, 2)

                    'Add text at altered pt
                    dTextAngle = gActiveCAD.GetTextAngle(glTempHandle(CoorCounter))
                    sFontName = gActiveCAD.GetTextFont(glTempHandle(CoorCounter))
                    dTextHeight = gActiveCAD.GetTextHeight(glTempHandle(CoorCounter))
                    iTextJust = gActiveCAD.GetTextJustification(glTempHandle(CoorCounter))
                    sTextString = gActiveCAD.GetTextString(glTempHandle(CoorCounter))
                    ' The source text's angle, font, height and justification are set before
                    ' AddTextBP, so the new text is created with them. Only the insert point
                    ' moves.
                    gActiveCAD.SetTextAngle(-1, dTextAngle)
                    gActiveCAD.SetTextFont(-1, sFontName)
                    gActiveCAD.SetTextHeight(-1, dTextHeight)
                    gActiveCAD.SetTextJustification(-1, iTextJust)

                    AddTextBP(StartPoint, sTextString)

                    'get layer number of lcoked text (on the lock layer)
                    'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    bSuccess = gActiveCAD.Last(lHandle)
                    gActiveCAD.SetCurrentEntity(lHandle)
                    'prepare xdata to show what piecenum and layer number new
                    'pattern piece will be on so it can be auto selected later
                    ' for labeling
                    'counter gives piece num, then add layer num 43
                    iPieceCounter = giPieceCounter + 10
                    lPieceLayer = iPieceCounter & 43

                    bSuccess = gActiveCAD.SetXData(lHandle, 0, lPieceLayer)

                End If

            Next

            'refresh display
            gActiveCAD.RedrawTool()


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        End Try
    End Sub

    ''**************************************************************
    ''
    '' Name: SelectPieces
    '' Description:  Select particular pattern piece.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub SelectPieces()
        Dim bSuccess As Boolean
        Dim lHandle As Long
        Dim lPieceLayer As Long
        Dim sPieceLayer As String
        Dim iPieceNumber As Integer

        Try
            'deselect all geometry
            gActiveCAD.DeSelectAll()

            bSuccess = gActiveCAD.First(lHandle)
            Do While bSuccess

                lPieceLayer = gActiveCAD.GetXData(lHandle, 0)
                sPieceLayer = lPieceLayer
                ' The first two characters of the xdata 0 value are read as the piece number, so
                ' 1043 gives 10, which matches giPieceCounter 0. A tag with a single digit gives a
                ' value under 10 and is never selected.
                iPieceNumber = CShort(VB.Left((CStr(lPieceLayer)), 2))

                ' This +10 must match the offset AlterPattern adds when it tags new entities.
                ' Otherwise the altered pieces are not found again.
                If iPieceNumber = giPieceCounter + 10 Then
                    bSuccess = gActiveCAD.SetSelected(lHandle, True)
                End If

                bSuccess = gActiveCAD.Next(lHandle)
            Loop


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        End Try
    End Sub
    ''**************************************************************
    ''
    '' Name: DeleteClientCharts
    '' Description:  Deletes client charts from Database
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub DeleteClientCharts()
        'called by Alter Form Module
        Dim adoConnection As New SqlCeConnection(gsStylesData)
        Dim adoCommand As New SqlCeCommand
        Dim strsql As String = Nothing
        Dim numRowsChanged As Integer

        Try
            'deleting client chart
            adoCommand.Connection = adoConnection
            adoConnection.Open()

            strsql = "DELETE FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = 1"

            adoCommand.CommandText = strsql
            adoCommand.Parameters.AddWithValue("@ChartName", If(gsClientNames(giClientCounter), ""))
            numRowsChanged = adoCommand.ExecuteNonQuery()

        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        Finally
            adoConnection.Close()
        End Try
    End Sub


    ''**************************************************************
    ''
    '' Name: GetClientMeasurementData
    '' Description:  Gets current measurements from Database
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetClientMeasurementData()

        ' Reads the chart named gsClientNames(giClientCounter) for the current BodyType and
        ' udtMeas.ChartType into udtMeas and ClientValues.
        Dim adoConnection As New SqlCeConnection(gsStylesData)
        Dim drvRow As DataRow
        Dim dataset As New DataTable
        Dim adoAdapter As SqlCeDataAdapter
        Dim sSQL As String = ""

        Try
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType
            adoAdapter = New SqlCeDataAdapter(sSQL, adoConnection)
            ' ChartName is passed as a parameter, and If() keeps Nothing from reaching
            ' AddWithValue. BodyType and ChartType are joined into the SQL as numbers.
            adoAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(gsClientNames(giClientCounter), ""))
            adoAdapter.Fill(dataset)

            ' Only the first matching row is used. If there are no rows, neither udtMeas nor
            ' ClientValues changes, so the previous client's figures stay.
            If dataset.Rows.Count <> 0 Then

                'populate current measurements in form for current measurement set
                drvRow = dataset.Rows(0)


                ' A null column leaves the earlier value in place. In batch mode, a field missing
                ' for one client therefore keeps the previous client's figure.
                If Not System.DBNull.Value.Equals(drvRow("Chest")) Then
                    udtMeas.ChestCir = drvRow("Chest")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Cb")) Then
                    udtMeas.Cb = drvRow("Cb")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BWidth")) Then
                    udtMeas.BWidth = drvRow("BWidth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BSlope")) Then
                    udtMeas.BSlope = drvRow("BSlope")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Neck")) Then
                    udtMeas.NeckCir = drvRow("Neck")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Waist")) Then
                    udtMeas.WaistCir = drvRow("Waist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Hip")) Then
                    udtMeas.HipCir = drvRow("Hip")
                End If
                If Not System.DBNull.Value.Equals(drvRow("CrotchLength")) Then
                    udtMeas.CrotchLength = drvRow("CrotchLength")
                End If
                If Not System.DBNull.Value.Equals(drvRow("ShWrist")) Then
                    udtMeas.ShWrist = drvRow("ShWrist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Bicep")) Then
                    udtMeas.Bicep = drvRow("Bicep")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Height")) Then
                    udtMeas.Height = drvRow("Height")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustDepth")) Then
                    udtMeas.BustDepth = drvRow("BustDepth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustPt")) Then
                    udtMeas.BustPoint = drvRow("BustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraSize")) Then
                    udtMeas.BraCupSize = drvRow("BraSize").ToString
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustCir")) Then
                    udtMeas.BraBustCir = drvRow("BraBustCir")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustPt")) Then
                    udtMeas.BraBustPt = drvRow("BraBustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustCurve")) Then
                    udtMeas.BustCurve = drvRow("BustCurve")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustMound")) Then
                    udtMeas.BustMound = drvRow("BustMound")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustRadius")) Then
                    udtMeas.BustRadius = drvRow("BustRadius")
                End If

                ' Units is stored only in udtMeas and not in ClientValues.
                If Not System.DBNull.Value.Equals(drvRow("Units")) Then
                    udtMeas.Units = drvRow("Units")
                End If


                ' The same columns are copied again into ClientValues by MainIdx. The
                ' Get...ClientValues routines read from this array, not from udtMeas.
                If Not System.DBNull.Value.Equals(drvRow("Chest")) Then
                    ClientValues(MainIdx.ConstChest) = drvRow("Chest")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Cb")) Then
                    ClientValues(MainIdx.ConstCB) = drvRow("Cb")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BWidth")) Then
                    ClientValues(MainIdx.ConstBWidth) = drvRow("BWidth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BSlope")) Then
                    ClientValues(MainIdx.ConstBSlope) = drvRow("BSlope")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Neck")) Then
                    ClientValues(MainIdx.ConstNeck) = drvRow("Neck")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Waist")) Then
                    ClientValues(MainIdx.ConstWaist) = drvRow("Waist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Hip")) Then
                    ClientValues(MainIdx.ConstHip) = drvRow("Hip")
                End If
                If Not System.DBNull.Value.Equals(drvRow("CrotchLength")) Then
                    ClientValues(MainIdx.ConstCrotchLth) = drvRow("CrotchLength")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Height")) Then
                    ClientValues(MainIdx.ConstHt) = drvRow("Height")
                End If
                If Not System.DBNull.Value.Equals(drvRow("ShWrist")) Then
                    ClientValues(MainIdx.ConstShWristLth) = drvRow("ShWrist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Bicep")) Then
                    ClientValues(MainIdx.ConstBicepCir) = drvRow("Bicep")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustDepth")) Then
                    ClientValues(MainIdx.ConstBustDepth) = drvRow("BustDepth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustPt")) Then
                    ClientValues(MainIdx.ConstBustPt) = drvRow("BustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraSize")) Then
                    udtMeas.BraCupSize = drvRow("BraSize").ToString
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustCir")) Then
                    ClientValues(MainIdx.ConstBraBustCir) = drvRow("BraBustCir")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustPt")) Then
                    ClientValues(MainIdx.ConstBraBustPt) = drvRow("BraBustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustMound")) Then
                    ClientValues(MainIdx.ConstBustMound) = drvRow("BustMound")
                End If

                If Not System.DBNull.Value.Equals(drvRow("BustCurve")) Then
                    ClientValues(MainIdx.ConstBustCurve) = drvRow("BustCurve")
                End If

                If Not System.DBNull.Value.Equals(drvRow("BustRadius")) Then
                    ClientValues(MainIdx.ConstBustRadius) = drvRow("BustRadius")
                End If

            End If


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        Finally
            dataset.Dispose()
        End Try

    End Sub
    ''**************************************************************
    ''
    '' Name: GetBaseSizeMeasurementData
    '' Description:  Get base size measurements from Database and
    ''  display on form.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetBaseSizeMeasurementData()

        ' Same as the client fetch, but it reads the chart named gsBaseSizeName, which is the same
        ' for every client, into udtMeas and BaseValues.
        Dim adoConnection As New SqlCeConnection(gsStylesData)
        Dim drvRow As DataRow
        Dim dataset As New DataTable
        Dim adoAdapter As SqlCeDataAdapter
        Dim sSQL As String = ""

        Try
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType
            adoAdapter = New SqlCeDataAdapter(sSQL, adoConnection)
            adoAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(gsBaseSizeName, ""))
            adoAdapter.Fill(dataset)

            If dataset.Rows.Count <> 0 Then

                'populate current measurements in form for current measurement set
                drvRow = dataset.Rows(0)


                If Not System.DBNull.Value.Equals(drvRow("Chest")) Then
                    udtMeas.ChestCir = drvRow("Chest")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Cb")) Then
                    udtMeas.Cb = drvRow("Cb")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BWidth")) Then
                    udtMeas.BWidth = drvRow("BWidth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BSlope")) Then
                    udtMeas.BSlope = drvRow("BSlope")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Neck")) Then
                    udtMeas.NeckCir = drvRow("Neck")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Waist")) Then
                    udtMeas.WaistCir = drvRow("Waist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Hip")) Then
                    udtMeas.HipCir = drvRow("Hip")
                End If
                If Not System.DBNull.Value.Equals(drvRow("CrotchLength")) Then
                    udtMeas.CrotchLength = drvRow("CrotchLength")
                End If
                If Not System.DBNull.Value.Equals(drvRow("ShWrist")) Then
                    udtMeas.ShWrist = drvRow("ShWrist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Bicep")) Then
                    udtMeas.Bicep = drvRow("Bicep")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Height")) Then
                    udtMeas.Height = drvRow("Height")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustDepth")) Then
                    udtMeas.BustDepth = drvRow("BustDepth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustPt")) Then
                    udtMeas.BustPoint = drvRow("BustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraSize")) Then
                    udtMeas.BraCupSize = drvRow("BraSize").ToString
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustCir")) Then
                    udtMeas.BraBustCir = drvRow("BraBustCir")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustPt")) Then
                    udtMeas.BraBustPt = drvRow("BraBustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustCurve")) Then
                    udtMeas.BustCurve = drvRow("BustCurve")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustMound")) Then
                    udtMeas.BustMound = drvRow("BustMound")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustRadius")) Then
                    udtMeas.BustRadius = drvRow("BustRadius")
                End If

                If Not System.DBNull.Value.Equals(drvRow("Units")) Then
                    udtMeas.Units = drvRow("Units")
                End If


                ' BaseValues feeds the Get...BaseValues routines.
                If Not System.DBNull.Value.Equals(drvRow("Chest")) Then
                    BaseValues(MainIdx.ConstChest) = drvRow("Chest")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Cb")) Then
                    BaseValues(MainIdx.ConstCB) = drvRow("Cb")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BWidth")) Then
                    BaseValues(MainIdx.ConstBWidth) = drvRow("BWidth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BSlope")) Then
                    BaseValues(MainIdx.ConstBSlope) = drvRow("BSlope")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Neck")) Then
                    BaseValues(MainIdx.ConstNeck) = drvRow("Neck")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Waist")) Then
                    BaseValues(MainIdx.ConstWaist) = drvRow("Waist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Hip")) Then
                    BaseValues(MainIdx.ConstHip) = drvRow("Hip")
                End If
                If Not System.DBNull.Value.Equals(drvRow("CrotchLength")) Then
                    BaseValues(MainIdx.ConstCrotchLth) = drvRow("CrotchLength")
                End If
                If Not System.DBNull.Value.Equals(drvRow("ShWrist")) Then
                    BaseValues(MainIdx.ConstShWristLth) = drvRow("ShWrist")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Bicep")) Then
                    BaseValues(MainIdx.ConstBicepCir) = drvRow("Bicep")
                End If
                If Not System.DBNull.Value.Equals(drvRow("Height")) Then
                    BaseValues(MainIdx.ConstHt) = drvRow("Height")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustDepth")) Then
                    BaseValues(MainIdx.ConstBustDepth) = drvRow("BustDepth")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustPt")) Then
                    BaseValues(MainIdx.ConstBustPt) = drvRow("BustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraSize")) Then
                    udtMeas.BraCupSize = drvRow("BraSize").ToString
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustCir")) Then
                    BaseValues(MainIdx.ConstBraBustCir) = drvRow("BraBustCir")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BraBustPt")) Then
                    BaseValues(MainIdx.ConstBraBustPt) = drvRow("BraBustPt")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustMound")) Then
                    BaseValues(MainIdx.ConstBustMound) = drvRow("BustMound")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustCurve")) Then
                    BaseValues(MainIdx.ConstBustCurve) = drvRow("BustCurve")
                End If
                If Not System.DBNull.Value.Equals(drvRow("BustRadius")) Then
                    BaseValues(MainIdx.ConstBustRadius) = drvRow("BustRadius")
                End If

            End If


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        Finally
            dataset.Dispose()
        End Try

    End Sub
    ''**************************************************************
    ''
    '' Name: GetWomenBaseValues
    '' Description:  Calculates pattern related measurements given
    ''  base size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetWomenBaseValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        ' Fills the ByRef outputs from BaseValues. GetWomenClientValues applies the same formulas
        ' to ClientValues, and base and client results differ only through their inputs as long as
        ' the two copies match.
        Dim Height, FShoulder, Hyp, BShoulder As Double

        ChestCir = BaseValues(MainIdx.ConstChest)
        Cb = BaseValues(MainIdx.ConstCB)
        BWidth = BaseValues(MainIdx.ConstBWidth)
        ' The BSlope read here is replaced below by Cb + 1.25.
        BSlope = BaseValues(MainIdx.ConstBSlope)
        NeckCir = BaseValues(MainIdx.ConstNeck)
        WaistCir = BaseValues(MainIdx.ConstWaist)
        HipCir = BaseValues(MainIdx.ConstHip)
        CrotchLength = BaseValues(MainIdx.ConstCrotchLth)
        Height = BaseValues(MainIdx.ConstHt)
        ShWrist = BaseValues(MainIdx.ConstShWristLth)
        BicepCir = BaseValues(MainIdx.ConstBicepCir)
        BustDepth = BaseValues(MainIdx.ConstBustDepth)
        BustApex = BaseValues(MainIdx.ConstBustPt)

        ' For women, the underbust comes from GetUnderbustMeasurement. Men and children use
        ' ChestCir - 6.
        Underbust = GetUnderbustMeasurement(ChestCir)

        ' Worked example with Cb 16 and BWidth 15: Cf 14.5, BSlope 17.25, FSlope 17.5, FWidth
        ' 14.5.
        Cf = Cb - 1.5
        BSlope = Cb + 1.25
        FSlope = Cf + 3
        FWidth = BWidth - 0.5
        ' Neck circumference divided by pi gives the neck width. With FWidth 14.5 and NeckCir 14:
        ' (14.5 - 4.456) / 2 - 0.625 = 4.40.
        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        ' Height 64 and Cb 16 give Outseam 64 - 8 = 56, HipDepth 56 / 3.8 * 0.6 = 8.84 and
        ' KneeDepth 28.
        Outseam = Math.Round(Height - (Cb - 8), 2)
        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        ' CrotchLength 26 and HipCir 38 give (26 - 4.75) / 1.95 = 10.90.
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        ' Requires FSlope to be at least FWidth / 2. Otherwise Math.Sqrt of a negative returns
        ' NaN, which then flows into FShoulder and FShRise. With 17.5 and 7.25: sqrt(306.25 -
        ' 52.56) = 15.93.
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2
        FShoulder = Ff - FShHt
        ' Hyp must not be negative for the Sqrt below. Ff 17.25 minus 15.93 gives FShoulder 1.32,
        ' so with ShLth 4.40, Hyp is 17.62 and FShRise is 7.25 - 4.20 = 3.05.
        Hyp = (ShLth ^ 2 - FShoulder ^ 2)
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        ' Cf 14.5 and Cb 16 give Depth 9.67 and CbWaist 9.67 + 1 - 8 = 2.67.
        CbWaist = Depth + 1 - Cb / 2

        ' Requires BSlope to be at least BWidth / 2. With 17.25 and 7.5, the result is 2.67 +
        ' 15.53 = 18.20.
        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: GetWomenClientValues
    '' Description:  Calculates pattern related measurements given
    ''  client size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetWomenClientValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        ' Same formulas as GetWomenBaseValues, applied to ClientValues. Change both together.
        Dim Height, FShoulder, Hyp, BShoulder As Double

        ChestCir = ClientValues(MainIdx.ConstChest)
        Cb = ClientValues(MainIdx.ConstCB)
        BWidth = ClientValues(MainIdx.ConstBWidth)
        BSlope = ClientValues(MainIdx.ConstBSlope)
        NeckCir = ClientValues(MainIdx.ConstNeck)
        WaistCir = ClientValues(MainIdx.ConstWaist)
        HipCir = ClientValues(MainIdx.ConstHip)
        CrotchLength = ClientValues(MainIdx.ConstCrotchLth)
        Height = ClientValues(MainIdx.ConstHt)
        ShWrist = ClientValues(MainIdx.ConstShWristLth)
        BicepCir = ClientValues(MainIdx.ConstBicepCir)
        BustDepth = ClientValues(MainIdx.ConstBustDepth)
        BustApex = ClientValues(MainIdx.ConstBustPt)

        Underbust = GetUnderbustMeasurement(ChestCir)

        Cf = Cb - 1.5
        BSlope = Cb + 1.25
        FSlope = Cf + 3
        FWidth = BWidth - 0.5
        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        Outseam = Math.Round(Height - (Cb - 8), 2)

        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2
        FShoulder = Ff - FShHt
        Hyp = (ShLth ^ 2 - FShoulder ^ 2)
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - Cb / 2

        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: GetMenBaseValues
    '' Description:  Calculates pattern related measurements given
    ''  base size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetMenBaseValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        Dim Height, FShoulder, Hyp As Double

        ChestCir = BaseValues(MainIdx.ConstChest)
        Cb = BaseValues(MainIdx.ConstCB)
        BWidth = BaseValues(MainIdx.ConstBWidth)
        BSlope = BaseValues(MainIdx.ConstBSlope)
        NeckCir = BaseValues(MainIdx.ConstNeck)
        WaistCir = BaseValues(MainIdx.ConstWaist)
        HipCir = BaseValues(MainIdx.ConstHip)
        CrotchLength = BaseValues(MainIdx.ConstCrotchLth)
        Height = BaseValues(MainIdx.ConstHt)
        ShWrist = BaseValues(MainIdx.ConstShWristLth)
        BicepCir = BaseValues(MainIdx.ConstBicepCir)

        Cf = Cb - 1.5
        FWidth = BWidth - 0.5
        ' BSlope is Cb + 1.5 for men, Cb + 1.25 for women and Cb + 1 for children. The value read
        ' from the array is replaced.
        BSlope = Cb + 1.5
        FSlope = Cf + 3

        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        ' For men, BustDepth and BustApex are derived rather than read. Cf 14.5 gives 10.15, and
        ' ChestCir 40 gives 8.00 and Underbust 34.
        BustDepth = Math.Round(Cf * 0.7, 2)
        BustApex = Math.Round(ChestCir * 0.2, 2)
        Underbust = ChestCir - 6
        Outseam = Math.Round(Height - (Cb - 8), 2)
        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2 'this gives you the measurement
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2) 'triangle FSlope,FWidth/2 and SHht
        Ff = Cf + 2.75 'Deep front pitch
        FSw = FWidth / 2
        FShoulder = Ff - FShHt 'Finding the pitch section on FrtSH
        Hyp = (ShLth ^ 2 - FShoulder ^ 2)
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - Cb / 2

        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: GetMenClientValues
    '' Description:  Calculates pattern related measurements given
    ''  client size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetMenClientValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        ' Same formulas as GetMenBaseValues, applied to ClientValues.
        Dim Height, FShoulder, Hyp, BShoulder As Double

        ChestCir = ClientValues(MainIdx.ConstChest)
        Cb = ClientValues(MainIdx.ConstCB)
        BWidth = ClientValues(MainIdx.ConstBWidth)
        BSlope = ClientValues(MainIdx.ConstBSlope)
        NeckCir = ClientValues(MainIdx.ConstNeck)
        WaistCir = ClientValues(MainIdx.ConstWaist)
        HipCir = ClientValues(MainIdx.ConstHip)
        CrotchLength = ClientValues(MainIdx.ConstCrotchLth)
        Height = ClientValues(MainIdx.ConstHt)
        ShWrist = ClientValues(MainIdx.ConstShWristLth)
        BicepCir = ClientValues(MainIdx.ConstBicepCir)

        Cf = Cb - 1.5
        FWidth = BWidth - 0.5
        BSlope = Cb + 1.5
        FSlope = Cf + 3

        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        BustDepth = Math.Round(Cf * 0.7, 2)
        BustApex = Math.Round(ChestCir * 0.2, 2)
        Underbust = ChestCir - 6
        Outseam = Math.Round(Height - (Cb - 8), 2)
        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2 'this gives you the measurement
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2) 'triangle FSlope,FWidth/2 and SHht
        Ff = Cf + 2.75 'Deep front pitch
        FSw = FWidth / 2
        FShoulder = Ff - FShHt 'Finding the pitch section on FrtSH
        Hyp = (ShLth ^ 2 - FShoulder ^ 2)
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - Cb / 2

        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: GetChildrenBaseValues
    '' Description:  Calculates pattern related measurements given
    ''  base size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetChildrenBaseValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        Dim Height, FShoulder, Hyp, BShoulder As Double

        ChestCir = BaseValues(MainIdx.ConstChest)
        Cb = BaseValues(MainIdx.ConstCB)
        BWidth = BaseValues(MainIdx.ConstBWidth)
        BSlope = BaseValues(MainIdx.ConstBSlope)
        NeckCir = BaseValues(MainIdx.ConstNeck)
        WaistCir = BaseValues(MainIdx.ConstWaist)
        HipCir = BaseValues(MainIdx.ConstHip)
        CrotchLength = BaseValues(MainIdx.ConstCrotchLth)
        Height = BaseValues(MainIdx.ConstHt)
        ShWrist = BaseValues(MainIdx.ConstShWristLth)
        BicepCir = BaseValues(MainIdx.ConstBicepCir)

        ' Children also derive BustDepth, BustApex and Underbust from Cf and ChestCir.
        Underbust = ChestCir - 6
        Outseam = Math.Round(Height - (Cb - 8), 2)
        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        Cf = Cb - 1.5
        BSlope = Cb + 1
        FSlope = Cf + 3
        FWidth = BWidth - 0.5
        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        BustDepth = Math.Round(Cf * 0.7, 2)
        BustApex = Math.Round(ChestCir * 0.2, 2)
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2
        FShoulder = Ff - FShHt
        Hyp = Math.Round(ShLth ^ 2 - FShoulder ^ 2, 2)
        ' A negative Hyp, after rounding, is replaced by 0.5, so Math.Sqrt always gets a value
        ' that is not negative. FShRise is then FSw - 0.71.
        If Hyp < 0 Then
            Hyp = 0.5
        End If
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - Cb / 2

        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: GetChildrenClientValues
    '' Description:  Calculates pattern related measurements given
    ''  client size body measurements (Called by modGetLabels module).
    ''
    ''NOTE: Measurements are all stored in Inches.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub GetChildrenClientValues(ByRef Cf As Double, ByRef FWidth As Double, ByRef FSlope As Double, _
                                  ByRef ShLth As Double, ByRef ChestCir As Double, ByRef Underbust As Double, _
                                  ByRef BustDepth As Double, ByRef BustApex As Double, ByRef Cb As Double, _
                                  ByRef BWidth As Double, ByRef BSlope As Double, ByRef NeckCir As Double, _
                                  ByRef WaistCir As Double, ByRef Outseam As Double, ByRef HipCir As Double, _
                                  ByRef HipDepth As Double, ByRef KneeDepth As Double, ByRef Crotch As Double, _
                                  ByRef ShWrist As Double, ByRef BicepCir As Double, ByRef WristCir As Double, _
                                  ByRef FShHt As Double, ByRef BShHt As Double, ByRef Ff As Double, ByRef FSw As Double, _
                                  ByRef FShRise As Double, ByRef Depth As Double, ByRef CbWaist As Double, _
                                  ByRef CrotchLength As Double)
        Dim Height, FShoulder, Hyp, BShoulder As Double

        ChestCir = ClientValues(MainIdx.ConstChest)
        Cb = ClientValues(MainIdx.ConstCB)
        BWidth = ClientValues(MainIdx.ConstBWidth)
        BSlope = ClientValues(MainIdx.ConstBSlope)
        NeckCir = ClientValues(MainIdx.ConstNeck)
        WaistCir = ClientValues(MainIdx.ConstWaist)
        HipCir = ClientValues(MainIdx.ConstHip)
        CrotchLength = ClientValues(MainIdx.ConstCrotchLth)
        Height = ClientValues(MainIdx.ConstHt)
        ShWrist = ClientValues(MainIdx.ConstShWristLth)
        BicepCir = ClientValues(MainIdx.ConstBicepCir)

        Underbust = ChestCir - 6
        Outseam = Math.Round(Height - (Cb - 8), 2)
        HipDepth = Math.Round((Outseam / 3.8) * 0.6, 2)
        KneeDepth = Math.Round(Outseam / 2, 2)
        Crotch = Math.Round(((CrotchLength - (HipCir * 0.125)) / 1.95), 2)
        WristCir = BicepCir / 2
        Cf = Cb - 1.5
        BSlope = Cb + 1
        FSlope = Cf + 3
        FWidth = BWidth - 0.5
        ShLth = Math.Round((FWidth - NeckCir / 3.14159265358979) / 2 - 0.625, 2)
        BustDepth = Math.Round(Cf * 0.7, 2)
        BustApex = Math.Round(ChestCir * 0.2, 2)
        FShHt = Math.Round(Math.Sqrt(FSlope ^ 2 - (FWidth / 2) ^ 2), 2)
        Ff = Cf + 2.75
        FSw = FWidth / 2
        FShoulder = Ff - FShHt
        Hyp = Math.Round(ShLth ^ 2 - FShoulder ^ 2, 2)
        ' The same floor as in GetChildrenBaseValues: a negative Hyp becomes 0.5, giving FShRise =
        ' FSw - 0.71.
        If Hyp < 0 Then
            Hyp = 0.5
        End If
        FShRise = Math.Round(FSw - Math.Sqrt(Hyp), 2)
        Depth = Cf / 3 * 2
        CbWaist = Depth + 1 - Cb / 2

        BShHt = Math.Round(CbWaist + (Math.Sqrt(BSlope ^ 2 - (BWidth / 2) ^ 2)), 2)

    End Sub
    ''**************************************************************
    ''
    '' Name: AddLabels
    '' Description:  Adds labels from data file to altered pieces
    ''  wihin boundaries of the piece.  If Multiple labels exist for
    ''  an anchor, labels are spaced the height of 1 text above
    ''  each other.
    '' Creation: 9/12/2002
    ''
    ''**************************************************************
    Friend Sub AddLabels()
        Dim i, j As Integer
        Dim bSuccess As Boolean
        Dim lTempHandle As Long
        Dim lPieceLayer, lWorkinglayer As Long
        Dim iLayer As Integer
        Dim Anchor, StartPoint, TopRight, TextPoint As Point2d
        Dim sSql As String

        Try

            'get default text height as current text height from cad buffer
            Dim dTextHt = frmAlter.CAD1.GetTextHeight(-1)

            'for each size set of patterns
            For i = 0 To udtPatterns.NumPieces - 1

                ' Only pieces ticked in gbPatternSelected get labels.
                If gbPatternSelected(i) Then

                    'select pieces currently in drawing - newly created ones
                    bSuccess = gActiveCAD.First(lTempHandle)
                    Do While bSuccess

                        lPieceLayer = gActiveCAD.GetXData(lTempHandle, 0)
                        ' This is the same two-digit decode as in SelectPieces.
                        iLayer = CShort(VB.Left((CStr(lPieceLayer)), 2))

                        ' Piece i is matched on tag i+10, the same leading digits AlterPattern
                        ' wrote from giPieceCounter. This works only while giPieceCounter counted
                        ' the pieces from 0 in the same order as i.
                        If iLayer = i + 10 Then
                            bSuccess = gActiveCAD.SetSelected(lTempHandle, True)

                        End If
                        bSuccess = gActiveCAD.Next(lTempHandle)
                    Loop

                    ' A piece with no matching entities gets no labels.
                    If gActiveCAD.IsAnythingSelected Then
                        gActiveCAD.ZoomSelectedTool()
                        Call GetCurrentZoomBP(StartPoint, TopRight)
                        ' The anchor is the centre of the zoom window around the piece. Corners
                        ' (2,4) and (10,20) give (6,12).
                        Anchor.X = StartPoint.X + (TopRight.X - StartPoint.X) / 2
                        Anchor.Y = StartPoint.Y + (TopRight.Y - StartPoint.Y) / 2

                        'deselect pieces
                        bSuccess = gActiveCAD.DeSelectAll()

                        'add clientname at this anchor
                        If gbClientNameFlag = True Then
                            Call AddTextBP(Anchor, gsClientNames(giClientCounter))
                            'get layer number of lcoked text (on the lock layer)
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bSuccess = gActiveCAD.Last(lTempHandle)
                            'prepare xdata to show what piecenum and layer number new
                            'pattern piece will be on so it can be auto selected later
                            ' for labeling
                            'counter gives piece num, then add layer num 43 for text
                            lWorkinglayer = CStr(i + 10) & CStr(43)
                            ' For i = 2, the tag is "12" & "43" = 1243, which matches the piece
                            ' tags, so each label is selected together with its piece.
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 0, lWorkinglayer)
                            'set text to layer
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 1, 43)
                            'set created text to layer
                            gActiveCAD.SetLayer(lTempHandle, 43)

                            'move anchor up by text height +.1
                            Anchor.Y = Anchor.Y - (dTextHt + 0.1)

                        End If

                        'add first label at anchor and then others going down
                        'labels are centered horixontally, directly below
                        'label above.
                        'add labels above this anchor
                        For j = 0 To 9
                            If gsPatternLabels(j) = "" Then Continue For
                            ' Each text moves the anchor down, with Y decreasing, by dTextHt +
                            ' 0.1. With a height of 0.25, each line sits 0.35 below the previous
                            ' one. The order is client name, then pattern labels, then piece name.
                            Call AddTextBP(Anchor, gsPatternLabels(j))
                            'get layer number of lcoked text (on the lock layer)
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bSuccess = gActiveCAD.Last(lTempHandle)
                            'prepare xdata to show what piecenum and layer number new
                            'pattern piece will be on so it can be auto selected later
                            ' for labeling
                            'counter gives piece num, then add layer num 43 for text
                            lWorkinglayer = CStr(i + 10) & CStr(43)
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 0, lWorkinglayer)
                            'set text to layer
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 1, 43)
                            'set created text to layer
                            gActiveCAD.SetLayer(lTempHandle, 43)

                            'move anchor up by text height +.1
                            Anchor.Y = Anchor.Y - (dTextHt + 0.1)
                        Next

                        'add piece name if flag set
                        'add at this anchor
                        If gbIncludePieceNames = True Then
                            Call AddTextBP(Anchor, udtPatterns.PieceNames(i))
                            'get layer number of lcoked text (on the lock layer)
                            'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.Last(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                            bSuccess = gActiveCAD.Last(lTempHandle)
                            'prepare xdata to show what piecenum and layer number new
                            'pattern piece will be on so it can be auto selected later
                            ' for labeling
                            'counter gives piece num, then add layer num 43 for text
                            lWorkinglayer = CStr(i + 10) & CStr(43)
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 0, lWorkinglayer)
                            'set text to layer
                            bSuccess = gActiveCAD.SetXData(lTempHandle, 1, 43)
                            'set created text to layer
                            gActiveCAD.SetLayer(lTempHandle, 43)

                            'move anchor up by text height +.1
                            Anchor.Y = Anchor.Y - (dTextHt + 0.1)
                        End If


                    End If

                End If
            Next


        Catch Excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, Excep)
        End Try

    End Sub

End Module
