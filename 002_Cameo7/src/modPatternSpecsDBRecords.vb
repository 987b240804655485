' Reads and writes one pattern spec sheet record in a SQL Server Compact table, and fills the spec
' sheet's material and trim pickers from a separate materials database. A record is keyed by the
' sheet's name together with the global body type. Every record routine works on the shared
' udtPatternSpecSheet structure. Saving inserts a row holding the counts and then calls the update
' routine, which stores each per-pattern and per-trim array as one comma-terminated string column;
' loading splits those strings back into the arrays up to the stored counts. Each routine opens
' its own connection from gsSpecsData or gsMaterialsData and reports failures through GeneralError
' instead of throwing.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modPatternSpecsDBRecords

    ''' <summary>
    ''' Holds the node most recently added by SetTrimsTree and is overwritten on each call, so after
    ''' LoadPatternSpecsTrimsListBox it refers to the last trim or notion row loaded, or keeps its
    ''' old value if no row qualified.
    ''' </summary>
    Private RootNode As TreeNode

    '----------------------------------------------------------------
    'FUNCTION: SqlText
    '
    'PURPOSE: Double the single quotes of a value placed inside a
    '   quoted SQL string.
    '----------------------------------------------------------------
    Private Function SqlText(ByVal sValue As String) As String
        ' Every SQL statement in this module that quotes a text value passes it through here, so a
        ' value such as Men's is sent as Men''s and the quote is stored rather than ending the
        ' string. Numeric values such as the body type and the counts are concatenated unquoted
        ' and do not go through it.
        Return Replace(sValue, "'", "''")
    End Function

    '----------------------------------------------------------------
    'FUNCTION: CheckForPatternSpecTableName
    '
    'PURPOSE: Check for DB record from current active Pattern Spec
    '   Name in the PatternSpecTables table.
    '
    'RETURN: True if record exists
    '----------------------------------------------------------------
    Friend Function CheckForPatternSpecTableName() As Boolean

        ' The connection is never opened here; the data adapter's Fill opens it for the query and
        ' closes it again because it was closed beforehand.
        Dim mySqlConnection As New SqlCeConnection(gsSpecsData)
        Dim sSql As String = ""
        Dim dt As New DataTable()

        Try
            ' A row matches only when both the sheet name and the current body type match, so the
            ' same name can exist once per body type. BodyType is written without quotes and is
            ' therefore compared as a number.
            sSql = "SELECT * FROM PatternSpecTables" &
                        " WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                        " AND BodyType = " & udtGlobal.BodyType

            Dim da As New SqlCeDataAdapter(sSql, mySqlConnection)
            da.Fill(dt)

            ' Any matching row counts as existing. When there are none, or when the query throws
            ' and GeneralError handles it, the function runs off its end and returns the default
            ' False, so callers see a failure the same way as a missing record.
            If dt.Rows.Count <> 0 Then Return True

        Catch ex As Exception
            ' The current method's name is taken by reflection so GeneralError can report where
            ' the exception came from; every routine below uses the same pattern.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Function


    '****************************************************************
    'SUB:   SavePatternSpecSheetRecord()
    '
    'PURPOSE:    Saves the PatternSpecTables record to the database
    'when All Fields array variables are empty.
    '
    'REQUIRES: Call to UpdatePatternSpecSheetRecord() if All Fields array variables are
    'not empty.
    '****************************************************************
    Friend Sub SavePatternSpecSheetRecord()

        Dim mySqlConnection As New SqlCeConnection(gsSpecsData)
        Dim mySqlCmd As New SqlCeCommand
        Dim sSql As String = Nothing

        Try

            mySqlCmd.Connection = mySqlConnection
            ' An explicit Open is needed here because ExecuteNonQuery, unlike a data adapter's
            ' Fill, does not open the connection itself.
            mySqlConnection.Open()

            'Insert record if this is a new search
            sSql = "INSERT INTO PatternSpecTables(TableName, BodyType, PatternCount, TrimCount)" &
                    " VALUES ('" & SqlText(udtPatternSpecSheet.Name) & "', " & udtGlobal.BodyType & ", " &
                    udtPatternSpecSheet.PatternCount & ", " & udtPatternSpecSheet.TrimCount & ")"

            ' The insert writes only the key columns and the two counts; every other column is
            ' filled by UpdatePatternSpecSheetRecord afterwards. This routine does not itself test
            ' whether a row with the same name and body type already exists;
            ' CheckForPatternSpecTableName is the shown way to test that.
            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            ' The update runs on its own connection while this one is still open. If the insert
            ' throws, control jumps to the handler and this call is never reached, so no column
            ' data is written for a sheet whose row could not be created.
            UpdatePatternSpecSheetRecord()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close runs whether the insert and update succeeded or failed, releasing the
            ' connection opened above.
            mySqlConnection.Close()
        End Try

    End Sub

    '****************************************************************
    'SUB:   UpdatePatternSpecSheetRecord()
    '
    'PURPOSE:     Updates the Pattern Spec Table record to the database
    'when All Fields array variables are not empty. May also be used
    'to resave the record if so desired.
    '****************************************************************
    Friend Sub UpdatePatternSpecSheetRecord()

        ' Each column below is written by its own UPDATE on one open connection and command, with
        ' no transaction around them. If one statement throws, those before it stay applied and
        ' the rest are skipped.
        Dim mySqlConnection As New SqlCeConnection(gsSpecsData)
        Dim mySqlCmd As New SqlCeCommand
        Dim sSql As String = Nothing
        Dim sData As String = ""
        Dim i As Integer

        Try
            mySqlCmd.Connection = mySqlConnection
            mySqlConnection.Open()

            'Update patterns first
            sData = ""
            ' Each array is flattened to a string in which every element is followed by a comma.
            ' For example, PatternCount 2 with PieceNames Back and Front gives Back,Front, and a
            ' count of 0 gives an empty string. Only indexes 0 to PatternCount - 1 are read, so
            ' the arrays must be at least that long. Elements must not contain commas, because
            ' LoadPatternSpecSheetRecord splits on every comma to rebuild them.
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.PieceNames(i)
                sData = sData & ","
            Next

            ' SqlText is applied to the whole joined string, so quotes inside any element are
            ' doubled after joining. The WHERE clause uses the same name and body type key as
            ' every other statement here.
            sSql = "UPDATE PatternSpecTables SET PieceNames = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            ' Quantities follow the same comma-terminated layout and stay aligned by position with
            ' PieceNames, so element i of each pattern column describes the same piece.
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.PatternQty(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET PatternQty = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.MaterialGroup(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET MaterialGroup = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.MaterialName(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET MaterialName = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.PatternCut(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET PatternCut = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.PatternFuse(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET PatternFuse = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.PatternCount - 1
                sData = sData & udtPatternSpecSheet.PatternComments(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET PatternComments = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            'Update Trims
            sData = ""
            ' The trim columns are bounded by TrimCount instead of PatternCount, so the two groups
            ' of arrays can have different lengths. Each trim column is aligned by index with
            ' TrimName.
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimName(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimName = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimQty(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimQty = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimSize(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimSize = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimUnits(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimUnits = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimSizeUnits(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimSizeUnits = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sData = ""
            For i = 0 To udtPatternSpecSheet.TrimCount - 1
                sData = sData & udtPatternSpecSheet.TrimComments(i)
                sData = sData & ","
            Next

            sSql = "UPDATE PatternSpecTables SET TrimComments = '" & SqlText(sData) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            sSql = "UPDATE PatternSpecTables SET Comments = '" & SqlText(udtPatternSpecSheet.Comments) & "'" &
                    "WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

            'Update Images
            sSql = "UPDATE PatternSpecTables SET Image1 = '" & SqlText(udtPatternSpecSheet.Image1) & "', " &
                    "Image2 = '" & SqlText(udtPatternSpecSheet.Image2) & "', " &
                    "Image3 = '" & SqlText(udtPatternSpecSheet.Image3) & "', " &
                    "Comments = '" & SqlText(udtPatternSpecSheet.Comments) & "', " &
                    "DateCreated = '" & SqlText(udtPatternSpecSheet.DateCreated) & "', " &
                    "PatternCount = " & udtPatternSpecSheet.PatternCount & ", " &
                    "TrimCount = " & udtPatternSpecSheet.TrimCount &
                    " WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            ' This last statement also rewrites PatternCount and TrimCount from the structure. A
            ' resave after the counts change therefore stores them together with strings built
            ' from the same counts. That keeps the loader, which reads the counts first, in step
            ' with the number of comma-terminated fields stored.
            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The connection is closed even when one of the updates threw partway through the
            ' sequence.
            mySqlConnection.Close()
        End Try

    End Sub

    '****************************************************************
    'SUB:   LoadPatternSpecSheetRecord()
    '
    'PURPOSE:     Loads data from the PatternSpecTables table when the New
    'button is clicked.
    '****************************************************************
    Friend Sub LoadPatternSpecSheetRecord()

        Dim i As Integer
        Dim sData As String = ""
        Dim sField As String = ""
        Dim iStartPos As Integer = 0
        Dim iDelimPos As Integer
        Dim iMaxArraySize As Integer
        Dim mySqlConnection As New SqlCeConnection(gsSpecsData)
        Dim sSql As String = ""
        Dim dt As New DataTable()

        Try
            'Get the current pattern spec sheet record information
            sSql = "SELECT * FROM PatternSpecTables WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                        " AND BodyType = " & udtGlobal.BodyType

            Dim dr As DataRow
            Dim da As New SqlCeDataAdapter(sSql, mySqlConnection)
            ' Fill opens the connection, runs the query and closes it again, since it was closed
            ' before the call.
            da.Fill(dt)

            ' Only the first returned row is used. If none match, the structure is left exactly as
            ' it was.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' The counts must be loaded before the loops below, because each loop's upper
                ' bound is taken from them. A NULL column leaves the value already in the
                ' structure in place.
                If Not DBNull.Value.Equals(dr("PatternCount")) Then udtPatternSpecSheet.PatternCount = dr("PatternCount")
                If Not DBNull.Value.Equals(dr("TrimCount")) Then udtPatternSpecSheet.TrimCount = dr("TrimCount")
                If Not DBNull.Value.Equals(dr("Image1")) Then udtPatternSpecSheet.Image1 = dr("Image1")
                If Not DBNull.Value.Equals(dr("Image2")) Then udtPatternSpecSheet.Image2 = dr("Image2")
                If Not DBNull.Value.Equals(dr("Image3")) Then udtPatternSpecSheet.Image3 = dr("Image3")
                If Not DBNull.Value.Equals(dr("Comments")) Then udtPatternSpecSheet.Comments = dr("Comments")
                If Not DBNull.Value.Equals(dr("DateCreated")) Then udtPatternSpecSheet.DateCreated = dr("DateCreated")

                'Load the pattern
                sData = ""
                ' The parse variables are reset before every column. iStartPos = 0 marks the first
                ' field, because the positions used by InStr and Mid start at 1.
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("PieceNames")) Then sData = dr("PieceNames")

                ' Trace for the stored value Back,Front, with PatternCount 2: pass 0 starts at 1,
                ' finds the comma at 5 and takes Mid(1, 4) = Back. Pass 1 starts at 6, finds the
                ' comma at 11 and takes Mid(6, 5) = Front.
                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    ' CompareMethod.Binary makes this an exact character search. When no comma
                    ' remains, InStr returns 0 and the jump skips the Mid, so sField keeps its
                    ' last value. The element then gets the previous field's text, or an empty
                    ' string on the first pass or when the column was NULL. Because iDelimPos is
                    ' then 0, the next pass starts again at position 1.
                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        ' The label directly follows, so the jump only bypasses the assignment in
                        ' the If branch; both paths then store sField into the array.
                        GoTo EndOfField
                    End If
EndOfField:
                    udtPatternSpecSheet.PieceNames(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                ' Each following column repeats the same parse with its own label. Fields are read
                ' by position, so element i lines up with PieceNames(i).
                If Not DBNull.Value.Equals(dr("PatternQty")) Then sData = dr("PatternQty")

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField1
                    End If
EndOfField1:
                    udtPatternSpecSheet.PatternQty(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                ' This column is converted with ToString while the others rely on implicit
                ' conversion to String; both give the stored text for a value that is not NULL.
                If Not DBNull.Value.Equals(dr("MaterialGroup")) Then sData = dr("MaterialGroup").ToString

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField2
                    End If
EndOfField2:
                    udtPatternSpecSheet.MaterialGroup(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("MaterialName")) Then sData = dr("MaterialName")

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField3
                    End If
EndOfField3:
                    udtPatternSpecSheet.MaterialName(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("PatternCut")) Then sData = dr("PatternCut")

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField4
                    End If
EndOfField4:
                    udtPatternSpecSheet.PatternCut(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("PatternFuse")) Then sData = dr("PatternFuse")

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField5
                    End If
EndOfField5:
                    udtPatternSpecSheet.PatternFuse(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("PatternComments")) Then sData = dr("PatternComments")

                iMaxArraySize = udtPatternSpecSheet.PatternCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField6
                    End If
EndOfField6:
                    udtPatternSpecSheet.PatternComments(i) = sField
                Next

                'Load the Trims
                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimName")) Then sData = dr("TrimName")

                ' Trim columns are split using TrimCount, which was loaded above, so their arrays
                ' are filled up to the trim count rather than the pattern count.
                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField7
                    End If
EndOfField7:
                    udtPatternSpecSheet.TrimName(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimQty")) Then sData = dr("TrimQty")

                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField8
                    End If
EndOfField8:
                    udtPatternSpecSheet.TrimQty(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimSize")) Then sData = dr("TrimSize")

                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField9
                    End If
EndOfField9:
                    udtPatternSpecSheet.TrimSize(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimUnits")) Then sData = dr("TrimUnits")

                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField10
                    End If
EndOfField10:
                    udtPatternSpecSheet.TrimUnits(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimSizeUnits")) Then sData = dr("TrimSizeUnits")

                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField11
                    End If
EndOfField11:
                    udtPatternSpecSheet.TrimSizeUnits(i) = sField
                Next

                sData = ""
                sField = ""
                iStartPos = 0
                iDelimPos = 0
                If Not DBNull.Value.Equals(dr("TrimComments")) Then sData = dr("TrimComments")

                iMaxArraySize = udtPatternSpecSheet.TrimCount - 1
                For i = 0 To iMaxArraySize
                    If iStartPos = 0 Then
                        iStartPos = 1
                    Else
                        iStartPos = iDelimPos + 1
                    End If

                    iDelimPos = InStr(iStartPos, sData, ",", CompareMethod.Binary)
                    If iDelimPos > 0 Then
                        sField = Mid(sData, iStartPos, iDelimPos - iStartPos)
                    Else
                        GoTo EndOfField12
                    End If
EndOfField12:
                    udtPatternSpecSheet.TrimComments(i) = sField
                Next

            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Only the DataTable needs disposing here; the adapter already closed the connection
            ' after Fill.
            dt.Dispose()
        End Try

    End Sub

    '****************************************************************
    'SUB:   DeletePatternSpecSheet()
    '
    'PURPOSE: Delete the current Pattern Spec Sheet
    '****************************************************************
    Friend Sub DeletePatternSpecSheet()

        Dim mySqlConnection As New SqlCeConnection(gsSpecsData)
        Dim mySqlCmd As New SqlCeCommand
        Dim sSql As String = Nothing

        Try
            mySqlCmd.Connection = mySqlConnection
            mySqlConnection.Open()

            sSql = "DELETE FROM PatternSpecTables WHERE TableName = '" & SqlText(udtPatternSpecSheet.Name) & "'" &
                    " AND BodyType = " & udtGlobal.BodyType

            ' Removes every row with this name and body type, so CheckForPatternSpecTableName then
            ' returns False for the same key. The in-memory structure is not cleared.
            mySqlCmd.CommandText = sSql
            mySqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            mySqlConnection.Close()
        End Try

    End Sub


    '----------------------------------------------------------------
    'SUB: LoadPatternSpecsMaterialGroupsCombo
    '
    'PURPOSE: Load the Application's MaterialGroupCombo from the Materials(s) 
    'database file.
    '----------------------------------------------------------------
    Friend Sub LoadPatternSpecsMaterialGroupsCombo()

        Dim mySqlConnectionSpecMtrl As New SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dt As New DataTable()
        Dim dr As DataRow
        Dim i As Integer = 0
        ' sType first supplies the filter value for the query and is then reused inside the loop
        ' to hold each row's Type.
        Dim sType As String = "Material"
        Dim da As SqlCeDataAdapter

        Try
            ' The type is a fixed literal, so it is not passed through SqlText. The rows come back
            ' sorted by name, which sets the order of the combo items.
            sSql = "SELECT * FROM MaterialGroups WHERE Type = '" & sType & "' ORDER BY Name"
            da = New SqlCeDataAdapter(sSql, mySqlConnectionSpecMtrl)
            da.Fill(dt)

            ' Clearing first means repeated calls replace the list instead of appending
            ' duplicates. If the query throws before this line, the old items are left in place.
            cboMaterialGroup.Properties.Items.Clear()

            ' i runs alongside the For Each, so dt.Rows(i) is the same row as the loop variable.
            ' The Type check repeats the query's filter. And evaluates both sides, so a row whose
            ' Name is NULL is skipped, but its Type is still read.
            For Each row As Object In dt.Rows
                dr = dt.Rows(i)
                sType = dr("Type")
                If Not DBNull.Value.Equals(dr("Name")) And sType = "Material" Then
                    cboMaterialGroup.Properties.Items.Add(CStr(dr("Name")))
                End If
                i += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    '----------------------------------------------------------------
    'SUB: LoadPatternSpecsFabricsCombo
    '
    'PURPOSE: Load the Application's Fabrics Combo from the Materials(s) 
    'database file.
    '----------------------------------------------------------------
    Friend Sub LoadPatternSpecsFabricsCombo(ByVal sGroup As String)

        Dim mySqlConnectionSpecMtrl As New SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dt As New DataTable()
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            ' sGroup is the chosen material group name and is escaped by SqlText. Results are
            ' ordered by name.
            sSql = "SELECT * FROM Materials WHERE MaterialGroup = '" & SqlText(sGroup) & "' ORDER BY Name"
            Dim da As New SqlCeDataAdapter(sSql, mySqlConnectionSpecMtrl)
            da.Fill(dt)

            ' The combo is emptied even when the group has no materials, so choosing an empty
            ' group leaves no stale fabric names.
            cboSpecFabrics.Properties.Items.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(i)

                    ' Active is treated as a Boolean, so only rows flagged active become items.
                    ' Inactive materials in the group are left out of the combo but remain in the
                    ' table.
                    If dr("Active") Then
                        cboSpecFabrics.Properties.Items.Add(CStr(dr("Name")))
                    End If
                    i += 1
                Next
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    '----------------------------------------------------------------
    'SUB: LoadPatternSpecsTrimsListBox
    '
    'PURPOSE: Load the Pattern Specs Trims ListBox from the Materials
    'database file.
    '----------------------------------------------------------------
    Friend Sub LoadPatternSpecsTrimsListBox()

        Dim mySqlConnectionSpecMtrl As New SqlCeConnection(gsMaterialsData)
        Dim sSql As String = ""
        Dim dt As New DataTable()
        Dim dr As DataRow
        Dim i As Integer = 0
        Dim sType As String = ""

        Try
            ' All materials are read with no filter or ordering. The Active and Type tests below
            ' decide which rows become nodes, and the order of rows in the result decides the
            ' order of the nodes.
            sSql = "SELECT * FROM Materials"
            Dim da As New SqlCeDataAdapter(sSql, mySqlConnectionSpecMtrl)
            da.Fill(dt)

            tvTrims.Nodes.Clear()

            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(i)

                    ' Active is tested before Type, so inactive rows are skipped whatever their
                    ' type. Only rows typed Trim or Notion become nodes.
                    If dr("Active") Then
                        sType = dr("Type")

                        If sType = "Trim" Or sType = "Notion" Then
                            ' i is the row's index in the whole Materials result, not the number
                            ' of nodes added, so the icon a trim gets depends on its position
                            ' among all materials. For example, a trim at row 3 gets icon 3 even
                            ' if it is the first node added.
                            SetTrimsTree(CStr(dr("Name")), i)
                        End If
                    End If
                    i += 1
                Next
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    '----------------------------------------------------------------
    'SUB: SetTrimsTree
    '
    'PURPOSE: Set the data in the Search Results treeview.
    '----------------------------------------------------------------
    Private Sub SetTrimsTree(ByVal sTrimName As String, ByVal i As Integer)

        Dim iIconIndex As Integer = 0

        Try
            ' Indexes above 9 are shifted down by 10 only once. Row 12 gives icon 2, but row 25
            ' gives 15, so rows from 20 onward produce indexes of 10 or more.
            If i > 9 Then
                iIconIndex = i - 10
            Else
                iIconIndex = i
            End If

            'ROOT LEVEL:
            RootNode = tvTrims.Nodes.Add(sTrimName.ToUpper)
            ' Both the displayed text and the Tag are the upper-cased name, so two materials that
            ' differ only in case show as identical nodes.
            RootNode.Tag = sTrimName.ToUpper
            RootNode.ImageIndex = iIconIndex
            RootNode.SelectedImageIndex = iIconIndex

            ' Each trim is added as a top-level node with no children, so ExpandAll has nothing to
            ' open. EnsureVisible scrolls the tree so the newest node is in view.
            RootNode.ExpandAll()
            RootNode.EnsureVisible()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
