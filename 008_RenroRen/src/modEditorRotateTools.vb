' Mirrors the selected entities in place about a line through the centre of their extents,
' horizontal or vertical depending on the current tool number. It then restores the previous view
' and ends the command.
Imports CADEngineCameo.NET
Imports RenroRen.modGlobals
Imports RenroRen.modCameoInterop
Imports RenroRen.modErrorCodes
Imports RenroRen.modFunctionCalls
Imports RenroRen.modEditorCalculations

Module modEditorRotateTools
    Friend Sub FlipSelected()

        Dim dProjectionSize, dp0 As Point2d
        Dim dp As Point2d
        Dim bReturn As Boolean = False

        Try

            gActiveCAD.ZoomSelectedTool()

            GetCurrentZoomBP(dProjectionSize, dp0)

            ' The centre is the midpoint of the two corners of the zoomed view. The mirror line
            ' passes through it and through a point one unit to the right (tool 2083) or one unit
            ' above (tool 2089).
            dp.X = dProjectionSize.X + ((dp0.X - dProjectionSize.X) / 2)
            dp.Y = dProjectionSize.Y + ((dp0.Y - dProjectionSize.Y) / 2)

            Dim dpMirror As Point2d
            Select Case glCurrUserTool
                Case 2083
                    dpMirror.X = dp.X + 1
                    dpMirror.Y = dp.Y
                Case 2089
                    dpMirror.X = dp.X
                    dpMirror.Y = dp.Y + 1
            End Select
            MirrorSelectedBP(dp, dpMirror, False)

            gActiveCAD.ZoomPreviousTool()

            bReturn = gActiveCAD.DeSelectAll()

            gActiveCAD.AbortOperation()

            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcedure = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

    End Sub
End Module
