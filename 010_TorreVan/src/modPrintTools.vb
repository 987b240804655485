''' <summary>
''' Print-layout commands that act on the current selection. The flip and rotate commands walk the
''' selected entities of gActiveCAD, change only those of kind 14, then redraw. The block command
''' groups the selection on frmPrint.CAD1 into a symbol with a numeric name. The module fields are
''' shared: sMsg and iResponse hold the last prompt and reply, and ai keeps the block number between
''' calls. Each command stops with a prompt when nothing is selected and passes any exception to
''' GeneralError with its own name.
''' </summary>
Module modPrintTools
    
    ''' <summary>
    ''' Next block number to try; it keeps its value between calls, so numbering carries on from one
    ''' block to the next.
    ''' </summary>
    Private ai As Integer
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    
    ''' <summary>
    ''' Mirrors each selected kind 14 symbol left to right by swapping the sign of its X scale.
    ''' </summary>
    Friend Sub FlipHorizontalForPrint()
        Dim nKind As Long = -1
        Dim ptScale As Point2d = Nothing
        Dim bFound As Boolean = False
        Dim lID As Long = -1

        Try
            
            ' With no selection the walk below would find nothing, so the user is told and the
            ' command stops.
            If Not gActiveCAD.IsAnythingSelected Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bFound = gActiveCAD.First(lID)
            ' The loop runs from FirstSelected and ends once NextSelected reports no further
            ' entity.
            bFound = gActiveCAD.FirstSelected(lID)
            Do While bFound
                nKind = gActiveCAD.GetKind(lID)
                If nKind = 14 Then
                    bFound = gActiveCAD.GetSymScale(lID, ptScale.X, ptScale.Y)
                    ' Worked example: an X scale of 2 becomes -2 and -1 becomes 1, so running the
                    ' command twice restores the first state.
                    If ptScale.X = -1 Then
                        ptScale.X = 1
                    Else
                        ptScale.X = -ptScale.X
                    End If
                    ' Both axes are written back, so the Y scale read above is kept as it was.
                    SetSymbolScaleBP(lID, ptScale)
                End If
                bFound = gActiveCAD.NextSelected(lID)
            Loop

            gActiveCAD.RedrawTool()
            
        Catch ex As Exception
            Dim sMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub
    
    ''' <summary>
    ''' Same selection walk and kind 14 filter as FlipHorizontalForPrint, but it negates the Y scale
    ''' and leaves X as read.
    ''' </summary>
    Friend Sub FlipVerticalForPrint()
        Dim nKind As Long = -1
        Dim ptScale As Point2d = Nothing
        Dim bFound As Boolean = False
        Dim lID As Long = -1

        Try
            
            If Not gActiveCAD.IsAnythingSelected Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bFound = gActiveCAD.First(lID)
            bFound = gActiveCAD.FirstSelected(lID)
            Do While bFound
                nKind = gActiveCAD.GetKind(lID)
                If nKind = 14 Then
                    bFound = gActiveCAD.GetSymScale(lID, ptScale.X, ptScale.Y)
                    If ptScale.Y = -1 Then
                        ptScale.Y = 1
                    Else
                        ptScale.Y = -ptScale.Y
                    End If
                    SetSymbolScaleBP(lID, ptScale)
                End If
                bFound = gActiveCAD.NextSelected(lID)
            Loop

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub

    Friend Sub RotateSymbolsForPrint()
        Dim nSymKind As Long = -1
        Dim dSymAngle As Double = 0
        Dim idSymbol As Long = -1
        Dim bSymFound As Boolean = False
        Dim sMsg As String = ""

        Try
            If Not gActiveCAD.IsAnythingSelected Then
                sMsg = "Please select a symbol to rotate."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            bSymFound = gActiveCAD.First(idSymbol)
            bSymFound = gActiveCAD.FirstSelected(idSymbol)
            Do While bSymFound
                nSymKind = gActiveCAD.GetKind(idSymbol)

                If nSymKind = 14 Then
                    dSymAngle = gActiveCAD.GetSymAngle(idSymbol)
                    ' The angle is in radians, so the 45 degree step is converted first; eight
                    ' calls bring a symbol back to its starting angle.
                    dSymAngle = dSymAngle + DEG2RAD(45)
                    bSymFound = gActiveCAD.SetSymAngle(idSymbol, dSymAngle)
                End If

                bSymFound = gActiveCAD.NextSelected(idSymbol)
            Loop

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Groups the selection on frmPrint.CAD1 into a new symbol named with the first unused whole
    ''' number from ai upward.
    ''' </summary>
    Friend Sub CreateLayoutBlocksForPrint()

        Dim bOK As Boolean = False
        Dim sBlockName As String = ""

        Try
            If ai = 0 Then ai = 1
            sBlockName = CStr(ai)

            Dim bSymbolFound As Boolean
            bSymbolFound = frmPrint.CAD1.FoundSymbolName(sBlockName)

            If bSymbolFound = True Then
                ' Example: with blocks 1 and 2 already defined and ai at 1, the search stops at 3.
                Do Until bSymbolFound = False
                    ai = ai + 1
                    sBlockName = CStr(ai)
                    bSymbolFound = frmPrint.CAD1.FoundSymbolName(sBlockName)
                Loop
            End If

            ' With nothing selected no block is made, and ai stays on the free name for the next
            ' call.
            If frmPrint.CAD1.IsAnythingSelected() Then

                bOK = frmPrint.CAD1.SymbolCreateAutoRefPoint(sBlockName)
                frmPrint.CAD1.SetDoNotExplodeDef(sBlockName, False)

                If Not bOK Then
                    sMsg = "Pattern piece was not grouped.  Please try again."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    frmPrint.CAD1.RedrawTool()
                    ' Moves past the name just used so the next search starts one higher.
                    ai = ai + 1
                End If

            End If

        Catch ex As Exception
            Dim sMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub

End Module
