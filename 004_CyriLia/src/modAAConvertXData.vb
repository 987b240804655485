Module modAAConvertXData

    ''' <summary>
    ''' Set elsewhere; when False, SaveWDFFile neither updates the settings database nor writes the
    ''' pattern file.
    ''' </summary>
    Friend gbWDFInstalled As Boolean = False
    Friend gsWDFPath As String = "C:\Wildfire6\"
    Friend gsWDFPatternsPath As String = "C:\Wildfire6\Patterns\"
    Friend gsWDFEXE As String = "DigitalFabrics6.exe"
    Friend gsWDFProgramTitle As String = "Wildfire Digital Fabrics v6"
    ''' <summary>
    ''' The database file sits under gsWDFPath, so changing gsWDFPath also moves where the settings
    ''' are written.
    ''' </summary>
    Friend gsWDFData As String = "Data Source=" & gsWDFPath & "Databases\WDF6Settings.sdf;Password=YOUR_DATABASE_PASSWORD;"


    ''' <summary>
    ''' Returns False unless the executable exists at gsWDFPath &amp; gsWDFEXE, because the function
    ''' result defaults to False.
    ''' </summary>
    Friend Function CheckForWDFApp() As Boolean

        If System.IO.File.Exists(gsWDFPath & gsWDFEXE) Then
            CheckForWDFApp = True
        End If

    End Function
    ''' <summary>
    ''' The settings row is written before the pattern file, so the file it names may not exist yet
    ''' if the save fails or gsWDFPath is missing.
    ''' </summary>
    Friend Sub SaveWDFFile(ByVal sStyleName As String)

        Dim bCheck As Boolean = False

        Try
            If gbWDFInstalled Then
                'Update the Settings.sdf database with information for WDF
                UpdateWDFSettings(sStyleName)
                'Save the pattern file
                If FolderExists(gsWDFPath) Then
                    ' File name is style, underscore, program, ".pat"; for example style "Blouse"
                    ' gives "Blouse_" & udtGlobal.Program & ".pat" under gsWDFPatternsPath.
                    bCheck = gActiveCAD.SaveLAS(gsWDFPatternsPath & sStyleName & "_" & udtGlobal.Program & ".pat")

                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Points the external program at the pattern to open by rewriting the single Settings row with
    ''' ID 0.
    ''' </summary>
    Friend Sub UpdateWDFSettings(ByVal sStyleName As String)

        ' The connection string comes from gsWDFData, which is built from gsWDFPath.
        Dim oConnection As New SqlServerCe.SqlCeConnection(gsWDFData)
        Dim oCommand As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = vbNullString
        Dim bOpenFile As Boolean = True
        Dim sExt As String = ".pat"

        Try
            'Open connection to database
            oCommand.Connection = oConnection
            oConnection.Open()

            ' If no row has ID 0, the UPDATE changes nothing and raises no error.
            sSQL = "UPDATE Settings SET OpenFileName = @OpenFileName" &
                     ", OpenFileExt = @OpenFileExt" &
                     ", OpenFile = @OpenFile" &
                     " WHERE ID = " & 0

            oCommand.CommandText = sSQL
            ' This name must match the file name SaveWDFFile builds, minus the extension stored
            ' separately in OpenFileExt.
            oCommand.Parameters.AddWithValue("@OpenFileName", sStyleName & "_" & udtGlobal.Program)
            oCommand.Parameters.AddWithValue("@OpenFileExt", sExt)
            ' Stored as text, so the column receives "True".
            oCommand.Parameters.AddWithValue("@OpenFile", CStr(bOpenFile))
            oCommand.ExecuteNonQuery()

        Catch exErr As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            CustomBox(sProcName & " " & exErr.Message, 1)
        Finally
            ' Runs even when Open fails.
            oConnection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' XData slot 5 holds one type tag per object: 202 mirror line, 204 do not copy, 205 copy
    ''' count, 211 bias grain line, 212 flip only, 203 grain line. Setting one tag replaces any
    ''' other.
    ''' </summary>
    Friend Function CheckForMirrorLine(ByVal lLayerNum As Long) As Boolean

        Dim bMirrorLine As Boolean = False
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0
        Dim lLayer As Long = -1

        ' Only the first matching object counts; its two end points are left in the globals gdpP0
        ' and gdpP1 for the caller.
        CheckForMirrorLine = False

        ' Preview is off during the scan and is always switched back on at the end, whatever it
        ' was on entry.
        gActiveCAD.SetPreviewMode(False)

        bCheck = gActiveCAD.DeSelectAll
        'Set the layer to the Pattern name layer
        gActiveCAD.SetLayer(-1, lLayerNum)
        ' Restricts SelectAll to the given layer, so tags on other layers are ignored.
        bCheck = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        'Set selection filter
        gActiveCAD.SetSelectionFilterActive(True)
        bCheck = gActiveCAD.SelectAll

        lCount = gActiveCAD.GetSelectionCount

        bCheck = gActiveCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gActiveCAD.GetXData(lEHandle, 0)
            'Check the xdata version for each object
            lXData1 = gActiveCAD.GetXData(lEHandle, 5)

            If lXData1 = 202 Then
                CheckForMirrorLine = True
                GetPointBP(lEHandle, 0, gdpP0)
                GetPointBP(lEHandle, 1, gdpP1)
                Exit While
            End If
            bCheck = gActiveCAD.NextSelected(lEHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        ' Clears the selection the caller had before the scan.
        bCheck = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()

        gActiveCAD.SetPreviewMode(True)

    End Function
    ''' <summary>
    ''' Same scan as CheckForMirrorLine, looking for tag 212; no points are returned.
    ''' </summary>
    Friend Function CheckForFlipOnly(ByVal lLayerNum As Long) As Boolean
        Dim bMirrorLine As Boolean = False
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0
        Dim lLayer As Long = -1

        CheckForFlipOnly = False

        gActiveCAD.SetPreviewMode(False)

        bCheck = gActiveCAD.DeSelectAll
        'Set the layer to the Pattern name layer
        gActiveCAD.SetLayer(-1, lLayerNum)
        bCheck = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        'Set selection filter
        gActiveCAD.SetSelectionFilterActive(True)

        bCheck = gActiveCAD.SelectAll

        bCheck = gActiveCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gActiveCAD.GetXData(lEHandle, 0)
            'Check the xdata version for each object
            lXData1 = gActiveCAD.GetXData(lEHandle, 5)

            If lXData1 = 212 Then
                CheckForFlipOnly = True
                Exit While
            End If
            bCheck = gActiveCAD.NextSelected(lEHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bCheck = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)

    End Function
    ''' <summary>
    ''' Same scan as CheckForMirrorLine, looking for tag 211; the end points of the first match go
    ''' to gdpP0 and gdpP1.
    ''' </summary>
    Friend Function CheckForBiasGrainLine(ByVal lLayerNum As Long) As Boolean

        Dim bGrainLine As Boolean = False
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0
        Dim lLayer As Long = -1
        Dim dp0 As Point2d
        Dim dp1 As Point2d

        CheckForBiasGrainLine = False

        gActiveCAD.SetPreviewMode(False)

        bCheck = gActiveCAD.DeSelectAll
        'Set the layer to the Pattern name layer
        gActiveCAD.SetLayer(-1, lLayerNum)
        bCheck = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        'Set selection filter
        gActiveCAD.SetSelectionFilterActive(True)
        bCheck = gActiveCAD.SelectAll

        lCount = gActiveCAD.GetSelectionCount

        bCheck = gActiveCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gActiveCAD.GetXData(lEHandle, 0)
            'Check the xdata version for each object
            lXData1 = gActiveCAD.GetXData(lEHandle, 5)

            If lXData1 = 211 Then
                CheckForBiasGrainLine = True
                GetPointBP(lEHandle, 0, gdpP0)
                GetPointBP(lEHandle, 1, gdpP1)
                Exit While
            End If
            bCheck = gActiveCAD.NextSelected(lEHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bCheck = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function
    ''' <summary>
    ''' Same scan, looking for tag 204.
    ''' </summary>
    Friend Function CheckForDoNotCopy(ByVal lLayerNum As Long) As Boolean
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0

        CheckForDoNotCopy = False

        gActiveCAD.SetPreviewMode(False)

        bCheck = gActiveCAD.DeSelectAll
        'Set the layer to the Pattern name layer
        gActiveCAD.SetLayer(-1, lLayerNum)
        bCheck = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        'Set selection filter
        gActiveCAD.SetSelectionFilterActive(True)
        bCheck = gActiveCAD.SelectAll

        lCount = gActiveCAD.GetSelectionCount

        bCheck = gActiveCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gActiveCAD.GetXData(lEHandle, 0)
            'Check the xdata version for each object
            lXData1 = gActiveCAD.GetXData(lEHandle, 5)

            If lXData1 = 204 Then
                CheckForDoNotCopy = True
                Exit While
            End If
            bCheck = gActiveCAD.NextSelected(lEHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bCheck = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function
    ''' <summary>
    ''' iNumCopies is only written when a 205 tag is found; otherwise it keeps the caller's value.
    ''' </summary>
    Friend Function CheckForNumCopies(ByVal lLayerNum As Long, ByRef iNumCopies As Long) As Boolean
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0

        CheckForNumCopies = False

        gActiveCAD.SetPreviewMode(False)

        bCheck = gActiveCAD.DeSelectAll
        'Set the layer to the Pattern name layer
        gActiveCAD.SetLayer(-1, lLayerNum)
        bCheck = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        'Set selection filter
        gActiveCAD.SetSelectionFilterActive(True)
        bCheck = gActiveCAD.SelectAll

        lCount = gActiveCAD.GetSelectionCount

        bCheck = gActiveCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gActiveCAD.GetXData(lEHandle, 0)
            'Check the xdata version for each object
            lXData1 = gActiveCAD.GetXData(lEHandle, 5)

            If lXData1 = 205 Then
                CheckForNumCopies = True
                ' The copy count is stored in slot 4 alongside the 205 tag; see SetNumCopiesXData.
                iNumCopies = gActiveCAD.GetXData(lEHandle, 4)
                Exit While
            End If
            bCheck = gActiveCAD.NextSelected(lEHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bCheck = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function
    ''' <summary>
    ''' Searches the symbol's definition rather than the drawing. Returns True only when the first
    ''' grain-line object (203) is vertical.
    ''' </summary>
    Friend Function CheckForGrainLine(ByVal SymHandle As Integer) As Boolean
        Dim sSymName As String = ""
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lLayer As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim dp0 As Point2d
        Dim dp1 As Point2d
        Dim bFound As Boolean = False

        sSymName = gActiveCAD.GetSymbolName(SymHandle)
        ' Entity access now walks the symbol definition until SetEntitySection switches back.
        bCheck = gActiveCAD.SetDefSection(sSymName)

        bCheck = gActiveCAD.First(lEHandle)
        While bCheck = True
            lLayer = gActiveCAD.GetLayer(lEHandle)
            lXData0 = gActiveCAD.GetXData(lEHandle, 5)
            lXData1 = gActiveCAD.GetXData(lEHandle, 0)

            If lXData0 = 203 Then
                GetPointBP(lEHandle, 0, dp0)
                GetPointBP(lEHandle, 1, dp1)
                ' Exact equality: end points with X of 5 and 5.001 count as not vertical.
                If dp0.X = dp1.X Then
                    bFound = True
                End If
                ' Stops at the first 203 object even when it is not vertical.
                Exit While
            End If
            bCheck = gActiveCAD.Next(lEHandle)
        End While

        ' Must run on every path that switched sections, or later entity calls keep reading the
        ' definition.
        bCheck = gActiveCAD.SetEntitySection()

        CheckForGrainLine = bFound

    End Function
    Friend Sub SetMirrorLineXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 5, 202)
        gActiveCAD.SetColor(lEHandle, colMirror)

    End Sub
    Friend Sub SetBiasLineXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 5, 211)
        gActiveCAD.SetColor(lEHandle, colBiasGrainline)

    End Sub
    Friend Sub SetDoNotCopyXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 5, 204)

    End Sub
    Friend Sub SetFlipOnlyXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 5, 212)

    End Sub
    Friend Sub SetNumCopiesXData(ByVal lEHandle As Long, ByVal iNumCopies As Integer)
        Dim bCheck As Boolean = False

        ' The 205 tag and the count in slot 4 are written as a pair; CheckForNumCopies reads slot
        ' 4 only when the tag is present.
        bCheck = gActiveCAD.SetXData(lEHandle, 5, 205)
        bCheck = gActiveCAD.SetXData(lEHandle, 4, iNumCopies)

    End Sub
    ''' <summary>
    ''' Slot 0 value 201 is the marker IsFileWDFFile looks for.
    ''' </summary>
    Friend Sub SetWDFXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 0, 201)
    End Sub
    Friend Sub SetPatternNameXData(ByVal lEHandle As Long)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 1, 206)
    End Sub
    ''' <summary>
    ''' Slot 2 stores the value as given; GetBodySideXData reads it back.
    ''' </summary>
    Friend Sub SetBodySideXData(ByVal lEHandle As Long, ByVal iBodySide As Integer)
        Dim bCheck As Boolean = False

        bCheck = gActiveCAD.SetXData(lEHandle, 2, iBodySide)

    End Sub
    Friend Sub GetBodySideXData(ByVal lEHandle As Long, ByRef iBodySide As Long)
        Dim bCheck As Boolean = False

        iBodySide = gActiveCAD.GetXData(lEHandle, 2)

    End Sub

    ''' <summary>
    ''' Scans every object on the given control with no layer filter. Returns True at the first
    ''' object with 201 in slot 0.
    ''' </summary>
    Friend Function IsFileWDFFile(ByVal gCAD As CADEngine.NET.CADControl) As Boolean
        Dim bCheck As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData0 As Long = 0
        Dim lXData1 As Long = 0
        Dim lCount As Long = 0

        IsFileWDFFile = False

        gCAD.SetPreviewMode(False)

        bCheck = gCAD.DeSelectAll
        bCheck = gCAD.SelectAll

        bCheck = gCAD.FirstSelected(lEHandle)
        While bCheck = True
            'Set lXData0 to see if the object is WDF created
            lXData0 = gCAD.GetXData(lEHandle, 0)

            If lXData0 = 201 Then
                IsFileWDFFile = True
                Exit While
            End If
            bCheck = gCAD.NextSelected(lEHandle)
        End While
        bCheck = gCAD.DeSelectAll

        gCAD.RedrawTool()

        gCAD.SetPreviewMode(True)

    End Function

End Module
