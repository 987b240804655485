' Changes the scale or angle of selected symbol entities. Each routine first shows a message and
' stops when nothing is selected. Otherwise it walks the selection with FirstSelected and
' NextSelected and changes only entities whose kind is P_SYM, leaving all others untouched. The
' view is redrawn once, after the walk.
Imports CADEngineCameo.NET
Imports RenroRen.modGlobals
Imports RenroRen.modUtilties
Imports RenroRen.modCameoInterop
Imports RenroRen.modErrorCodes
Imports RenroRen.modFunctionCalls
Imports RenroRen.modEditorCalculations

Module modEditorSymbolTools

    ''' <summary>
    ''' These fields are shared by all three routines, so they hold only the most recent message and
    ''' response.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Friend Sub FlipHorizontal()
        Dim iKind As Long = -1
        Dim dp As Point2d
        Dim bReturn As Boolean = False
        Dim pEHandle As Long = -1

        Try

            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg)
                Exit Sub
            End If

            ' The handle from First is overwritten at once by FirstSelected, which starts the
            ' walk; the loop ends when NextSelected returns False.
            bReturn = gActiveCAD.First(pEHandle)
            bReturn = gActiveCAD.FirstSelected(pEHandle)

            ' The result of GetSymScale is overwritten by NextSelected before it is tested, so a
            ' failed read doesn't end the loop.
            While bReturn = True
                iKind = gActiveCAD.GetKind(pEHandle)

                If (iKind = P_SYM) Then
                    bReturn = gActiveCAD.GetSymScale(pEHandle, dp.X, dp.Y)

                    ' The X scale changes sign, so 2 becomes -2, and the Y scale is written back
                    ' as read.
                    If dp.X = -1 Then
                        dp.X = 1
                    Else
                        dp.X = -dp.X
                    End If

                    SetSymbolScaleBP(pEHandle, dp)

                End If

                bReturn = gActiveCAD.NextSelected(pEHandle)

            End While

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

    End Sub
    Friend Sub FlipVertical()
        Dim iKind As Long = -1
        Dim dp As Point2d
        Dim bReturn As Boolean = False
        Dim pEHandle As Long = -1

        Try

            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to flip."
                iResponse = CustomBox(sMsg)
                Exit Sub
            End If

            bReturn = gActiveCAD.First(pEHandle)
            bReturn = gActiveCAD.FirstSelected(pEHandle)

            While bReturn = True
                iKind = gActiveCAD.GetKind(pEHandle)

                If (iKind = P_SYM) Then
                    bReturn = gActiveCAD.GetSymScale(pEHandle, dp.X, dp.Y)

                    ' This mirrors FlipHorizontal on the other axis: the Y scale changes sign, and
                    ' X is written back as read.
                    If dp.Y = -1 Then
                        dp.Y = 1
                    Else
                        dp.Y = -dp.Y
                    End If

                    SetSymbolScaleBP(pEHandle, dp)

                End If

                bReturn = gActiveCAD.NextSelected(pEHandle)

            End While

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

    End Sub
    Friend Sub RotateSymbols()
        Dim iKind As Long = -1
        Dim dAngle As Double = 0
        Dim pEHandle As Long = -1
        Dim bReturn As Boolean = False

        Try

            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select a symbol to rotate."
                iResponse = CustomBox(sMsg)
                Exit Sub
            End If

            bReturn = gActiveCAD.First(pEHandle)
            bReturn = gActiveCAD.FirstSelected(pEHandle)

            While bReturn = True
                iKind = gActiveCAD.GetKind(pEHandle)

                If (iKind = P_SYM) Then
                    dAngle = gActiveCAD.GetSymAngle(pEHandle)
                    ' Each call adds 45 degrees in radians, about 0.785, with no wrapping. Eight
                    ' calls return the symbol to its starting orientation, while the stored angle
                    ' keeps growing by 2π.
                    dAngle = dAngle + DEG2RAD(45)

                    ' As in the flip routines, the result of SetSymAngle is replaced before the
                    ' loop test, so a failed set doesn't stop the walk.
                    bReturn = gActiveCAD.SetSymAngle(pEHandle, dAngle)

                End If

                bReturn = gActiveCAD.NextSelected(pEHandle)

            End While

            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

    End Sub
End Module
