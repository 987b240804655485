' Saves and reads layout records in a SQL Server Compact database at gsStylesData, where a layout
' is identified by its name together with the global body type. A caller checks for an existing
' row with CheckforLayoutRecord; SaveLayoutRecord then inserts the name and body-type row and
' calls UpdateLayoutRecord to fill the remaining columns. Those columns include comma-joined
' strings built from the shared style, size, client and pattern arrays. UpdateLayoutSettings
' writes constraint, print and text settings into one LayoutSettings row and then copies the
' database file to a backup folder. The routines take no parameters and read module-level
' structures, so those must be filled before any save is called.
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.InteropServices
Module modSaveLayouts

    ''' <summary>
    ''' Fills a table with every Layouts row matching the current name and body type and returns
    ''' True when at least one row comes back. When an exception occurs it is passed to GeneralError
    ''' and the function returns False, the same answer as for a missing layout.
    ''' </summary>
    Friend Function CheckforLayoutRecord() As Boolean        'whether the layout record already exists

        ' Returns a True or False value if the Layout exists or not given the BodyType.
        '   Input:  modStructures.udtLayout.Name, modStructures.udtGlobal.BodyType
        '   Output: Function value True/False

        Dim conLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sql As String = ""
        Dim dtLayouts As DataTable = New DataTable

        ' Set first so that the error path, which never assigns a value, still returns False.
        CheckforLayoutRecord = False

        Try
            ' The layout name is bound as a parameter, while the body type is appended to the text
            ' as a number; a row must match on both.
            sql = "SELECT * FROM Layouts WHERE LayoutName = @LayoutName" & " AND " & "BodyType = " & udtGlobal.BodyType

            Dim adpLayouts As SqlCeDataAdapter = New SqlCeDataAdapter(sql, conLayouts)
            SetTextParameter(adpLayouts.SelectCommand, "@LayoutName", udtLayout.Name)
            ' Fill opens and closes the connection itself, which is why conLayouts is never opened
            ' here.
            adpLayouts.Fill(dtLayouts)

            If dtLayouts.Rows.Count <> 0 Then
                CheckforLayoutRecord = True         'layout exists
                Exit Function
            Else
                CheckforLayoutRecord = False        'layout does not exist, we can add it
                Exit Function
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            dtLayouts.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts a row holding only the name and body type, then hands off to UpdateLayoutRecord,
    ''' which finds that row by the same pair and writes every other column.
    ''' </summary>
    Friend Sub SaveLayoutRecord()

        'save the current layout record

        Dim conLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmdLayouts As New SqlCeCommand
        Dim sql As String = Nothing

        Try
            'set the connection
            cmdLayouts.Connection = conLayouts
            ' Opened explicitly because ExecuteNonQuery needs an open connection, unlike the
            ' adapter Fill used for reads.
            conLayouts.Open()

            'add the new Layout to the Layouts table
            sql = "INSERT INTO Layouts(LayoutName, BodyType) VALUES (@LayoutName, " & udtGlobal.BodyType & ")"
            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' Must follow the insert, because each UPDATE matches the new row by name and body
            ' type. An UPDATE with no matching row changes nothing and raises no error.
            ' UpdateLayoutRecord uses its own connection, while this one stays open until the
            ' Finally block.
            UpdateLayoutRecord()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            ' Runs whether or not the insert succeeded, so the connection is closed on both paths.
            conLayouts.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Runs a series of UPDATE statements against the same name and body-type row: first the scalar
    ''' fields, then one statement per array column. Each statement runs on its own, so a failure
    ''' partway leaves the earlier columns written and the later ones unchanged.
    ''' </summary>
    Friend Sub UpdateLayoutRecord()

        ' Updates the layout information, UpgradeWizard needs to update all data for every layout it saves.
        '   Input:  modStructures.udtLayout and the global layout arrays
        '   Output: None

        Dim sData As String = ""
        Dim conLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmdLayouts As New SqlCeCommand
        Dim sql As String = Nothing
        Dim iRow As Integer
        Dim iCol As Integer
        Dim J As Integer

        Try
            'set the connection
            cmdLayouts.Connection = conLayouts
            conLayouts.Open()

            'update the Layouts record
            sql = "UPDATE Layouts " &
                  "SET LayoutSaved = '" & udtLayout.LayoutSaved &
                  "', DateSaved = @DateSaved" &
                  ", Active = '" & udtLayout.LayoutActive &
                  "', MaterialName = @MaterialName" &
                  ", MaterialCode = @MaterialCode" &
                  ", Length = " & udtLayout.FLength.ToString(CultureInfo.InvariantCulture) &
                  ", Width = " & udtLayout.FWidth.ToString(CultureInfo.InvariantCulture) &
                  ", TopSelvage = " & udtLayout.TopSelvage.ToString(CultureInfo.InvariantCulture) &
                  ", BottomSelvage = " & udtLayout.BottomSelvage.ToString(CultureInfo.InvariantCulture) &
                  ", SpreadType = @SpreadType" &
                  ", MaterialGroup = @MaterialGroup" &
                  ", StripePlaid = @StripePlaid" &
                  ", DisplayLength = " & udtLayout.DisplayLength.ToString(CultureInfo.InvariantCulture) &
                  ", DisplayWidth = " & udtLayout.DisplayWidth.ToString(CultureInfo.InvariantCulture) &
                  ", Notes = @Notes" &
                  ", StyleCount = " & udtLayout.StyleCount &
                  ", TotalPieceCount = " & udtLayout.TotalPieceCount &
                  ", Upgraded = '" & udtLayout.Upgraded &
                  "' " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            ' Numeric fields are formatted with the invariant culture, so 1.5 is written as "1.5"
            ' even under a locale that would produce "1,5", which would otherwise break the SQL
            ' value list.
            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@DateSaved", udtLayout.DateSaved)
            SetTextParameter(cmdLayouts, "@MaterialName", udtLayout.MaterialName)
            ' MaterialCode is taken from udtMaterial rather than udtLayout, so the current
            ' material structure must be loaded before saving.
            SetTextParameter(cmdLayouts, "@MaterialCode", udtMaterial.Code)
            SetTextParameter(cmdLayouts, "@SpreadType", udtLayout.SpreadType)
            SetTextParameter(cmdLayouts, "@MaterialGroup", udtLayout.MaterialGroup)
            SetTextParameter(cmdLayouts, "@StripePlaid", udtLayout.StripePlaid)
            SetTextParameter(cmdLayouts, "@Notes", udtLayout.Notes)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            '   Process all of the udtLayout arrays into strings variables and save them in the layouts record

            'StylesList(50)
            sData = ""
            ' Only the first StyleCount entries are written, each followed by a comma; for
            ' example, styles "A" and "B" give "A,B,". When StyleCount is 0 the loop does not run
            ' and an empty string is stored.
            For J = 0 To udtLayout.StyleCount - 1
                sData &= udtLayout.StylesList(J)
                sData &= ","
            Next

            sql = "UPDATE Layouts " &
                  "SET StylesList = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            ' The command object is reused, so its parameters are cleared before each statement;
            ' otherwise @Data and @LayoutName from the previous statement would be added a second
            ' time.
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            'ModuleList(50)
            sData = ""
            ' Uses StyleCount as its bound, so the modules string holds exactly one entry per
            ' style, in the same positions as StylesList.
            For J = 0 To udtLayout.StyleCount - 1
                sData &= udtLayout.ModuleList(J)
                sData &= ","
            Next

            sql = "UPDATE Layouts " &
                  "SET ModulesList = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            'SizesList(50)
            sData = ""
            ' Empty sizes keep their slot, so positions line up with styles. For example, "S",
            ' "", "L" give "S,,L,".
            For J = 0 To udtLayout.StyleCount - 1
                sData &= udtLayout.SizesList(J)
                sData &= ","
            Next

            sql = "UPDATE Layouts " &
                  "SET SizesList = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' ClientCount(50)
            sData = ""
            For J = 0 To udtLayout.StyleCount - 1
                ' Only the element at (J, J) of giClientCount is read, so one count is stored per
                ' style. With StyleCount 2, the values at (0,0) and (1,1) are written.
                sData &= giClientCount(J, J)
                sData &= ","
            Next

            sql = "UPDATE Layouts " &
                  "SET ClientCount = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' ClientsList(50, 10)  (String)
            sData = ""
            ' Each style row contributes as many client names as its count at (iRow, iRow), so
            ' rows have different lengths. For example, counts 2 and 1 give "a,b,c,", and a reader
            ' needs ClientCount to split the string back into rows.
            For iRow = 0 To udtLayout.StyleCount - 1
                For iCol = 0 To giClientCount(iRow, iRow) - 1
                    sData &= gsClientList(iRow, iCol)
                    sData &= ","
                Next
            Next

            sql = "UPDATE Layouts " &
                  "SET ClientsList = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' PatternCount(50, 150)
            sData = ""
            For iRow = 0 To udtLayout.StyleCount - 1
                ' Each style row writes NumPieces values, so the string holds StyleCount ×
                ' NumPieces entries. For example, 2 styles and 3 pieces give 6 comma-terminated
                ' values, row by row.
                For iCol = 0 To udtPatterns.NumPieces - 1
                    sData &= giPatternCount(iRow, iCol)
                    sData &= ","
                Next
            Next

            sql = "UPDATE Layouts " &
                  "SET PatternCount = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' PatternList(50, 150)
            sData = ""
            For iRow = 0 To udtLayout.StyleCount - 1
                For iCol = 0 To udtPatterns.NumPieces - 1
                    ' Uses the same row-by-row shape as PatternCount, so the two strings line up
                    ' entry by entry.
                    sData &= gbPatternList(iRow, iCol)
                    sData &= ","
                Next
            Next

            sql = "UPDATE Layouts " &
                  "SET PatternList = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' SizesQty(50, 50)          'The size "value" for the size division
            sData = ""
            For iRow = 0 To udtLayout.StyleCount - 1
                ' Each style row writes udtSizeRange.SizeCount values; the size range must
                ' therefore be current, or the grid will be cut short or padded from stale array
                ' slots.
                For iCol = 0 To udtSizeRange.SizeCount - 1
                    sData &= giSizesQty(iRow, iCol)
                    sData &= ","
                Next
            Next

            sql = "UPDATE Layouts " &
                  "SET SizesQty = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

            ' SizesCount(50, 50)
            sData = ""
            For iRow = 0 To udtLayout.StyleCount - 1
                For iCol = 0 To udtSizeRange.SizeCount - 1
                    ' Same shape and bounds as SizesQty, so the two strings can be read back in
                    ' step.
                    sData &= giSizesCount(iRow, iCol)
                    sData &= ","
                Next
            Next

            sql = "UPDATE Layouts " &
                  "SET SizesCount = @Data" &
                  " " &
                  "WHERE LayoutName = @LayoutName" &
                  " AND BodyType = " & udtGlobal.BodyType

            cmdLayouts.CommandText = sql
            cmdLayouts.Parameters.Clear()
            SetTextParameter(cmdLayouts, "@Data", sData)
            SetTextParameter(cmdLayouts, "@LayoutName", udtLayout.Name)
            cmdLayouts.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            ' Closes the connection even when one of the statements above failed.
            conLayouts.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads every Layouts row and copies Name and StripePlaidName into udtLayout for each row
    ''' whose CodeNum text equals udtLayout.MaterialCode. If several rows match, the last one in
    ''' table order wins. If none match, MaterialName and StripePlaid keep their previous values.
    ''' </summary>
    Friend Sub GetMaterialRecordForLayout()

        'find the saved layout record that matches the current work fabric record, if it exists
        'can be used to grab and save to the Layouts record the StripePlaid name also

        Dim conLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sql As String = ""
        Dim dtLayouts As DataTable = New DataTable
        Dim drLayouts As DataRow
        Dim iRowCount As Integer = 0

        Try
            sql = "SELECT * FROM Layouts"

            Dim adpLayouts As SqlCeDataAdapter = New SqlCeDataAdapter(sql, conLayouts)
            adpLayouts.Fill(dtLayouts)

            For Each oRow As Object In dtLayouts.Rows
                ' iRowCount advances once per loop pass, so drLayouts is always the same row as
                ' oRow.
                drLayouts = dtLayouts.Rows(iRowCount)

                ' CStr of a DBNull CodeNum raises a cast error, which ends the scan and goes to
                ' GeneralError.
                If CStr(drLayouts("CodeNum")) = udtLayout.MaterialCode Then
                    udtLayout.MaterialName = drLayouts("Name")
                    udtLayout.StripePlaid = drLayouts("StripePlaidName")
                End If

                iRowCount += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            dtLayouts.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the LayoutSettings row with ID 0 from the constraint, print, text and global
    ''' settings. It then copies the database file to the backup folder. The copy runs after the Try
    ''' block, so it happens even when the update failed, and an error during the copy is not caught
    ''' here.
    ''' </summary>
    Friend Sub UpdateLayoutSettings()

        ' Writes all of the settings fields to the LayoutSettings Database table so they will be consistent for the next new layout.
        '    Input:  public objects
        '    Output: None

        Dim connLayouts As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmdUpdate As New SqlCeCommand
        Dim sCmd As String = Nothing
        Dim sFileName As String
        Dim sCopyFileName As String

        Try
            'set the connection
            cmdUpdate.Connection = connLayouts
            connLayouts.Open()

            ' Colors are stored as signed ARGB integers via ToArgb; for example, opaque red is
            ' stored as -65536.
            sCmd = "UPDATE LayoutSettings " &
                   "SET FontName = @FontName" &
                   ", AllowCopy = '" & udtConstraint.AllowCopy &
                   "', AllowFlip = '" & udtConstraint.AllowFlip &
                   "', AllowFlipH = '" & udtConstraint.AllowHFlip &
                   "', AllowFlipV = '" & udtConstraint.AllowVFlip &
                   "', AllowMirror = '" & udtConstraint.AllowMirror &
                   "', AllowMove = '" & udtConstraint.AllowMove &
                   "', AllowRotate = '" & udtConstraint.AllowRotate &
                   "', AllowScale = '" & udtConstraint.AllowScale &
                   "', AllowTilt = '" & udtConstraint.AllowTilt &
                   "', MoveIncrement = " & udtConstraint.MoveIncrement.ToString(CultureInfo.InvariantCulture) &
                   ", MaxTilt = " & udtConstraint.MaxTilt &
                   ", RotateAngle = " & udtConstraint.RotateAngle &
                   ", ScaleX = " & udtConstraint.HorzScale &
                   ", ScaleY = " & udtConstraint.VertScale &
                   ", PrintRect = '" & udtPrintInfo.Rectangle &
                   "', PrintData = '" & udtPrintInfo.PrintData &
                   "', PrintName = '" & udtPrintInfo.LayoutName &
                   "', PrintDate = '" & udtPrintInfo.LayoutDate &
                   "', PrintWidth = '" & udtPrintInfo.Width &
                   "', PrintLength = '" & udtPrintInfo.Length &
                   "', PrintFoldline = '" & udtPrintInfo.Foldline &
                   "', PrintSpread = '" & udtPrintInfo.SpreadType &
                   "', PrintTop = '" & udtPrintInfo.TopSelvage &
                   "', PrintBottom = '" & udtPrintInfo.BottomSelvage &
                   "', PrintStyles = '" & udtPrintInfo.StyleNums &
                   "', PrintSizes = '" & udtPrintInfo.SizeRanges &
                   "', PrintClients = '" & udtPrintInfo.Clients &
                   "', PrintTotal = '" & udtPrintInfo.TotalPlaced &
                   "', PrintMaterial = '" & udtPrintInfo.MaterialName &
                   "', PrintGroup = '" & udtPrintInfo.MaterialGroup &
                   "', PrintStripe = '" & udtPrintInfo.StripePlaid &
                   "', PrintEfficiency = '" & udtPrintInfo.Efficiency &
                   "', PrintNotes = '" & udtPrintInfo.Notes &
                   "', PrintCompany = '" & udtPrintInfo.CompanyInfo &
                   "', PrintMarks = '" & udtPrint.PrintMarks &
                   "', TextColor = " & udtText.TextColor.ToArgb() &
                   ", TextAngle = " & udtText.TextAngle.ToString(CultureInfo.InvariantCulture) &
                   ", TextHeight = " & udtText.TextHeight.ToString(CultureInfo.InvariantCulture) &
                   ", TextJustify = " & udtText.Justify &
                   ", GuideColor = " & udtGlobal.GuideColor.ToArgb() &
                   ", GuideWidth = " & udtGlobal.GuideWidth &
                   ", RotateOnPlaceFlag = '" & gbRotateOnPlace &
                   "', RotateAll = '" & gbRotateAllPatterns &
                   "', LayAll = '" & gbLayAllPatterns &
                   "'" &
                   "WHERE ID = 0"
                                                                                    'the first record will always be index "0"

            cmdUpdate.CommandText = sCmd
            cmdUpdate.Parameters.Clear()
            ' FontName is the only bound parameter in this statement; every other value is placed
            ' directly into the SQL text.
            SetTextParameter(cmdUpdate, "@FontName", udtText.FontName)
            cmdUpdate.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            connLayouts.Close()

        End Try

        'copy the updated Layouts database to the PCSystem backup folder
        sFileName = ""
        sCopyFileName = ""
        ' The source path is built from gsSystemPath rather than gsStylesData, so the backup
        ' reflects this save only when both refer to the same file.
        sFileName = gsSystemPath & "\" & "Databases\CameoStyles.sdf"
        sCopyFileName = gsSystemPath & "\" & "BackUp\CameoStyles.sdf"

        ' The copy happens only when the source file exists, and the True argument overwrites any
        ' earlier backup.
        If My.Computer.FileSystem.FileExists(sFileName) Then
            My.Computer.FileSystem.CopyFile(sFileName, sCopyFileName, True)
        End If

    End Sub

    ''' <summary>
    ''' Because values are bound rather than placed in the SQL text, quotes and commas in names or
    ''' notes reach the column unchanged. This routine only adds parameters, so callers that reuse a
    ''' command must clear its Parameters collection first.
    ''' </summary>
    Private Sub SetTextParameter(cmd As SqlCeCommand, sName As String, sValue As String)

        'adds a text value as a query parameter, an empty value is stored as an empty string

        cmd.Parameters.AddWithValue(sName, If(sValue, ""))

    End Sub

End Module
