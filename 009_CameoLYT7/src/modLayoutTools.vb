''' <summary>
''' Editing commands that act on entities in the active CAD drawing through gActiveCAD, mostly on
''' kind-14 symbols. Most walk the current selection with FirstSelected and NextSelected, read and
''' write each symbol's scale, angle or extended data, and finish with RedrawTool.
''' DeleteInvalidObjects walks every entity instead, and CopyPattern walks the handles held in
''' gTempEHandles. The copy and rotate commands reset glCurrUserTool to 0 when done, and the
''' module-level sMsg and iResponse hold the text and result of the last message box.
''' </summary>
Module modLayoutTools
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Friend Sub DeleteInvalidObjects()
        'This routine deletes those objects that are obviously invalid
        Dim bRetVal As Boolean = False
        Dim iKind As Long = -1
        Dim lEHandle As Long = -1
        Dim dLen As Double = 0
        Dim iCount As Integer = 0
        Dim dpP As New Point2d

        Try
            ' Clearing the selection first means only entities marked by this pass are erased.
            bRetVal = gActiveCAD.DeSelectAll()
            'send the find all command
            bRetVal = gActiveCAD.First(lEHandle)
            ' First and Next return False after the last entity, which ends the loop; an empty
            ' drawing skips it entirely.
            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                Select Case iKind
                    Case 1, 3, 8
                        gActiveCAD.EntityLength(lEHandle, dLen)
                        ' Kinds 1, 3 and 8 are judged by length: 0.1 or 12000 is selected, while
                        ' exactly 0.15 or exactly 10000 is kept.
                        If (dLen < 0.15) Or (dLen > 10000) Then
                            bRetVal = gActiveCAD.SetSelected(lEHandle, True)
                            iCount += 1
                        End If
                    Case 2, 7, 14, 102
                        ' For kinds 2, 7, 14 and 102 only the point at index 0 is checked; an X of
                        ' NaN marks the entity invalid.
                        GetPointBP(lEHandle, 0, dpP)
                        If Double.IsNaN(dpP.X) Then
                            bRetVal = gActiveCAD.SetSelected(lEHandle, True)
                            iCount += 1
                        End If
                End Select
                bRetVal = gActiveCAD.Next(lEHandle)
            Loop
            ' Erasing and purging happen only when something was marked; messages appear only when
            ' the current user tool is 1071, so other callers run this silently.
            If gActiveCAD.IsAnythingSelected() Then
                bRetVal = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
                If glCurrUserTool = 1071 Then
                    ' The count is reported only when EraseSelected returned True.
                    If bRetVal Then
                        sMsg = iCount & " invalid objects erased."
                        iResponse = CustomBox(sMsg, 1)
                    End If
                End If
                bRetVal = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            Else
                If glCurrUserTool = 1071 Then
                    sMsg = "No invalid objects were found."
                    iResponse = CustomBox(sMsg, 1)
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are logged without a dialog, unlike the other commands here.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors each selected kind-14 symbol top to bottom by swapping the sign of its Y scale, so a
    ''' Y of 0.9 ends as -0.9, and resetting X to 1.
    ''' </summary>
    Friend Sub FlipVertical()
        Dim iKind As Long = -1
        Dim dpScale As New Point2d
        Dim bRetVal As Boolean = False
        Dim lEHandle As Long = -1
        Try
            ' The result of First is overwritten by FirstSelected, so the loop visits only
            ' selected entities and passes over every non-symbol kind.
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)
            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)

                If (iKind = 14) Then
                    bRetVal = gActiveCAD.GetSymScale(lEHandle, dpScale.X, dpScale.Y)
                    dpScale.Y = -dpScale.Y
                    ' Because X is forced to 1, any earlier horizontal stretch is lost: a scale of
                    ' (1.2, 0.9) becomes (1, -0.9).
                    dpScale.X = 1
                    SetSymbolScaleBP(lEHandle, dpScale)
                End If

                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors each selected kind-14 symbol left to right by swapping the sign of its X scale and
    ''' resetting Y to 1.
    ''' </summary>
    Friend Sub FlipHorizontal()
        Dim iKind As Long = -1
        Dim dpScale As New Point2d
        Dim bRetVal As Boolean = False
        Dim lEHandle As Long = -1

        Try
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)

            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                If (iKind = 14) Then
                    bRetVal = gActiveCAD.GetSymScale(lEHandle, dpScale.X, dpScale.Y)
                    dpScale.X = -dpScale.X
                    ' Likewise (0.8, 1.3) becomes (-0.8, 1); flipping twice restores the sign but
                    ' not the other axis.
                    dpScale.Y = 1
                    SetSymbolScaleBP(lEHandle, dpScale)
                End If
                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each kind-14 symbol among the first GetCounter entries of gTempEHandles once, 5
    ''' drawing units along +X; a symbol centred at (10, 4) gets a copy centred at (15, 4). A count
    ''' of 0 skips the loop.
    ''' </summary>
    Friend Sub CopyPattern()
        Dim lKind As Long = -1
        Dim lEHandle As Long = -1
        Dim bRetVal As Boolean = False
        Dim dpCenter As New Point2d
        Dim dpPointTo As New Point2d
        Dim lCount As Long = 0
        Dim lNext As Long = -1

        Try
            lCount = GetCounter()
            bRetVal = gActiveCAD.DeSelectAll()
            For lNext = 0 To CInt(lCount - 1)
                lEHandle = gTempEHandles(CInt(lNext))
                lKind = gActiveCAD.GetKind(lEHandle)
                If (lKind = 14) Then
                    ' Each symbol is selected alone before CopySelectedBP and the selection is
                    ' cleared after, so every copy holds exactly one symbol and new copies are
                    ' never copied again.
                    gActiveCAD.SetSelected(lEHandle, True)
                    bRetVal = gActiveCAD.ComputeCenter(lEHandle, dpCenter.X, dpCenter.Y)
                    dpPointTo.X = dpCenter.X + 5.0#
                    dpPointTo.Y = dpCenter.Y
                    CopySelectedBP(dpCenter, dpPointTo, 1)
                End If
                bRetVal = gActiveCAD.DeSelectAll()
            Next
            gActiveCAD.RedrawTool()
            ' Resetting glCurrUserTool to 0 ends the active tool once the command finishes.
            glCurrUserTool = 0
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each selected kind-14 symbol once, 5 units along +X, the same way CopyPattern does
    ''' but taking its symbols from the current selection.
    ''' </summary>
    Friend Sub CopyPatternOne()
        Dim iKind As Long = -1
        Dim lEHandle As Long = -1
        Dim bRetVal As Boolean = False
        Dim dpCenter As New Point2d
        Dim dpPointTo As New Point2d
        ' Handles are gathered first because the copy loop clears and resets the selection, which
        ' would break a FirstSelected/NextSelected walk running at the same time.
        Dim lSymbols As New System.Collections.Generic.List(Of Long)

        Try
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)

            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                If (iKind = 14) Then lSymbols.Add(lEHandle)
                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            bRetVal = gActiveCAD.DeSelectAll()
            For Each lEHandle In lSymbols
                gActiveCAD.SetSelected(lEHandle, True)
                bRetVal = gActiveCAD.ComputeCenter(lEHandle, dpCenter.X, dpCenter.Y)
                dpPointTo.X = dpCenter.X + 5.0#
                dpPointTo.Y = dpCenter.Y
                CopySelectedBP(dpCenter, dpPointTo, 1)
                bRetVal = gActiveCAD.DeSelectAll()
            Next

            gActiveCAD.RedrawTool()
            glCurrUserTool = 0
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' dAngle is in degrees and is added to each selected symbol's current angle in radians; 90
    ''' adds about 1.5708.
    ''' </summary>
    Friend Sub RotatePattern(ByVal dAngle As Double)
        Dim iKind As Long = -1
        Dim dAng As Double = 0
        Dim lEHandle As Long = -1
        Dim bRetVal As Boolean = False

        Try
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)

            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                If (iKind = 14) Then
                    dAng = gActiveCAD.GetSymAngle(lEHandle)
                    dAng += DEG2RAD(dAngle)
                    bRetVal = gActiveCAD.SetSymAngle(lEHandle, dAng)
                End If
                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            gActiveCAD.RedrawTool()
            glCurrUserTool = 0
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub ScaleSymbols()
        Dim bRetVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim dpScale As New Point2d

        Try
            'set global scale so we only check it once
            Select Case giScaleDirection
                Case 1 'DOWN
                    dpScale.X = (100 - udtConstraint.HorzScale) / 100
                    dpScale.Y = (100 - udtConstraint.VertScale) / 100
                Case 2 'UP
                    dpScale.X = (100 + udtConstraint.HorzScale) / 100
                    dpScale.Y = (100 + udtConstraint.VertScale) / 100
            End Select

            'make sure that some symbols are selected
            If gActiveCAD.IsAnythingSelected = True Then
                bRetVal = gActiveCAD.FirstSelected(lEHandle)
                ' The centre of the first selected entity, stored in the shared gdpP0, is the
                ' fixed point for scaling the whole selection, so other selected items move
                ' relative to it.
                bRetVal = gActiveCAD.ComputeCenter(lEHandle, gdpP0.X, gdpP0.Y)
                ScaleSelectedBP(gdpP0, dpScale)
                gActiveCAD.RedrawTool()
            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raises each selected symbol's angle by one degree unless its tilt already equals
    ''' udtConstraint.MaxTilt.
    ''' </summary>
    Friend Sub TiltPlus()
        Dim iKind As Long = -1
        Dim dAng As Double = 0
        Dim lEHandle As Long = -1
        Dim bRetVal As Boolean = False
        Dim dCurrAng As Double = 0
        Dim dOldAng As Double = 0
        Dim lNewAng As Double = 0
        Dim lRetVal As Long = -1

        Try
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)

            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                If (iKind = 14) Then
                    lRetVal = gActiveCAD.GetXData(lEHandle, 0)
                    ' The base angle is read from XData slot 1 only when slot 0 returns -1.
                    ' Otherwise the base angle is 0.
                    dOldAng = 0
                    If (lRetVal = -1) Then
                        dOldAng = gActiveCAD.GetXData(lEHandle, 1)
                    End If

                    dAng = gActiveCAD.GetSymAngle(lEHandle)
                    dCurrAng = RAD2DEG(dAng)
                    ' Tilt is the current angle in degrees minus the base angle, rounded by CInt
                    ' to the nearest whole number with halves going to the even one; base 0 and
                    ' 14.6 degrees give 15, which with a MaxTilt of 15 stops the step.
                    lNewAng = CInt(dCurrAng - dOldAng)
                    ' At the limit the angle moves only when gbOverride is True, and the message
                    ' box appears once for each symbol at the limit, override or not. The test is
                    ' exact equality, so only a tilt landing on MaxTilt stops the step.
                    If (lNewAng = udtConstraint.MaxTilt) Then
                        If gbOverride Then dAng += DEG2RAD(1)
                        sMsg = "Piece has been rotated to the maximum tilt allowed."
                        iResponse = CustomBox(sMsg, 1)
                    Else
                        dAng += DEG2RAD(1)
                    End If
                    ' SetSymAngle is called even when the angle did not change.
                    bRetVal = gActiveCAD.SetSymAngle(lEHandle, dAng)
                End If
                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lowers each selected symbol's angle by one degree, stopping at a tilt of minus
    ''' udtConstraint.MaxTilt, with the same base-angle rule from XData slots 0 and 1 as TiltPlus.
    ''' </summary>
    Friend Sub TiltMinus()
        Dim iKind As Long = -1
        Dim dAng As Double = 0
        Dim lEHandle As Long = -1
        Dim bRetVal As Boolean = False
        Dim dCurrAng As Double = 0
        Dim dOldAng As Double = 0
        Dim lNewAng As Double = 0
        Dim lRetVal As Long = -1

        Try
            bRetVal = gActiveCAD.First(lEHandle)
            bRetVal = gActiveCAD.FirstSelected(lEHandle)

            Do While bRetVal
                iKind = gActiveCAD.GetKind(lEHandle)
                If (iKind = 14) Then
                    lRetVal = gActiveCAD.GetXData(lEHandle, 0)
                    dOldAng = 0
                    If (lRetVal = -1) Then
                        dOldAng = gActiveCAD.GetXData(lEHandle, 1)
                    End If

                    dAng = gActiveCAD.GetSymAngle(lEHandle)
                    dCurrAng = RAD2DEG(dAng)
                    lNewAng = CInt(dCurrAng - dOldAng)
                    ' With MaxTilt 15, base 5 and a current angle of -10.2 degrees, the tilt is
                    ' CInt(-15.2) = -15, so the step is refused.
                    If (lNewAng = -(udtConstraint.MaxTilt)) Then
                        If gbOverride Then dAng -= DEG2RAD(1)
                        sMsg = "Piece has been rotated to the maximum tilt allowed."
                        iResponse = CustomBox(sMsg, 1)
                    Else
                        dAng -= DEG2RAD(1)
                    End If
                    bRetVal = gActiveCAD.SetSymAngle(lEHandle, dAng)
                End If
                bRetVal = gActiveCAD.NextSelected(lEHandle)
            Loop

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
