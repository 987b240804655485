Module modCameoCommands
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Runs for each command of the layout editor. It saves an undo snapshot unless the command is
    ''' one that does not change the drawing, records the command in glPrevUserTool, then
    ''' dispatches it. A code of zero does nothing.
    ''' </summary>
    Friend Sub TrackUndo()

        Dim sFileName As String = ""

        Try

            If glCurrUserTool <> 0 Then

                Select Case glCurrUserTool

                    'Don't save if it's one of these commands
                    Case 2005, 2080, 2139, 2163, 2210, 2270, 2271, 2272, 2273, 2274, 2277

                    Case Else
                        sFileName = gsSystemPath & "\Contents\Undo\TempUndo" & CStr(giUndoLevel) & ".las"
                        bReturnVal = gActiveCAD.SaveLAS(sFileName)
                        If giUndoLevel < 25 Then
                            giUndoLevel = giUndoLevel + 1
                            glPrevUndoTool(giUndoLevel) = glCurrUserTool
                        Else
                            giUndoLevel = 0
                            KillTempFiles()
                        End If

                End Select

                glPrevUserTool = glCurrUserTool
                ProcessCameoCommands()

            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Carries out the layout editor command in glCurrUserTool with the layout tools.
    ''' </summary>
    Friend Sub ProcessCameoCommands()

        Try

            ' Ends whatever tool is still running before the new command starts.
            gActiveCAD.ClearCommand()

            Select Case glCurrUserTool
                Case 2005 : gActiveCAD.AutoPanTool()

                Case 2163
                    ' Undo steps back to the snapshot written before the last recorded command.
                    If giUndoLevel > 0 Then
                        giUndoLevel = giUndoLevel - 1
                        Dim sUndoFile As String = gsSystemPath & "\Contents\Undo\TempUndo" & CStr(giUndoLevel) & ".las"
                        If IO.File.Exists(sUndoFile) Then
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.LoadLAS(sUndoFile)
                        End If
                        gActiveCAD.RedrawTool()
                    End If
                    glCurrUserTool = 0

                Case 2070
                    If gActiveCAD.IsAnythingSelected() Then
                        gActiveCAD.EraseSelected()
                        gActiveCAD.RedrawTool()
                    End If
                    glCurrUserTool = 0

                Case 2210 : bReturnVal = gActiveCAD.SelectAll() : gActiveCAD.RedrawTool() : glCurrUserTool = 0

                Case 1083 : If CheckForSelected() Then TiltPlus()
                Case 1084 : If CheckForSelected() Then TiltMinus()

                Case 2133 : If CheckForSelected() Then MirrorPatterns()

                ' RotateAngle holds the chosen option, 0 to 2, for 45, 90 and 180 degrees.
                Case 1085 : If CheckForSelected() Then RotatePattern(Choose(udtConstraint.RotateAngle + 1, 45, 90, 180))
                Case 1086 : If CheckForSelected() Then FlipHorizontal()
                Case 1087 : If CheckForSelected() Then FlipVertical()
                Case 1088 : If CheckForSelected() Then CopyPattern()
                Case 1089 : If CheckForSelected() Then ScaleSymbols()

                Case 2080 : SaveAsDXF()

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Friend Sub ProcessZoomCommands()

        'zooms don't leave an item selected... so we have to track them using variables

        Try

            Select Case glCurrZoomTool
                Case 2270 : gActiveCAD.ZoomAllTool() : glCurrZoomTool = 0
                ' Zoom Window keeps glCurrZoomTool set because it waits for the user to drag the
                ' window. The other zooms finish at once and reset it.
                Case 2273 : gActiveCAD.ZoomWindowTool()
                Case 2271 : gActiveCAD.ZoomInTool() : glCurrZoomTool = 0
                Case 2272 : gActiveCAD.ZoomOutTool() : glCurrZoomTool = 0
                Case 2274 : gActiveCAD.ZoomPreviousTool() : glCurrZoomTool = 0
                Case 2277 : gActiveCAD.ZoomSelectedTool() : glCurrZoomTool = 0
            End Select

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' A False result cancels the current command by setting glCurrUserTool to 0.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean

        CheckForSelected = True
        If gActiveCAD.IsAnythingSelected() = False Then
            CheckForSelected = False
            glCurrUserTool = 0
        End If

    End Function

End Module
