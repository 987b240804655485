' Reads and writes the pattern-piece data of one row in the Styles table of the database named by
' gsStylesData. Every method finds that row by the current udtStyle.StyleNum, passed as a
' parameter, and udtGlobal.BodyType, concatenated into the SQL, and uses only the first matching
' row. Loads copy columns into the shared udtPatterns and udtStyle structures, and saves write
' those structures back. The piece lists are stored as comma-terminated text, which
' UpdatePatternRecord builds and LoadPatternRecord splits, so the two must keep the same format.
' Each method opens its own connection and reports any exception through GeneralError instead of
' raising it.
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe

Module modPatternsDBRecords

    ''' <summary>
    ''' Returns True when a Styles row exists for the current style number and body type. Appending
    ''' "" turns a Nothing StyleNum into an empty string, so the parameter always has a value.
    ''' </summary>
    Friend Function CheckForPatternRecord() As Boolean

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim da As SqlCeDataAdapter
        Dim rs As New DataTable

        Try

            strSQL = "SELECT * FROM Styles " &
                "WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            da = New SqlCeDataAdapter(strSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            ' Fill opens and closes the closed connection by itself, which is why this method
            ' never calls Open or Close.
            da.Fill(rs)

            If rs.Rows.Count = 0 Then
                CheckForPatternRecord = False
            Else
                CheckForPatternRecord = True
            End If
        Catch ex As Exception
            ' When an exception is reported here, the function falls back to the Boolean default
            ' False, because its result is only assigned after Fill succeeds.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Fills udtPatterns from the matching Styles row: the piece count, the tag and rule flags, and
    ''' three parallel arrays split from comma-terminated text. When no row matches, udtPatterns is
    ''' left exactly as it was.
    ''' </summary>
    Friend Sub LoadPatternRecord()

        Dim TempPieceName As String = ""
        Dim sPieceName As String = ""
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim da As SqlCeDataAdapter
        Dim rs As New DataTable

        Try

            strSQL = "SELECT * FROM Styles " &
                "WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            da = New SqlCeDataAdapter(strSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            da.Fill(rs)

            If rs.Rows.Count <> 0 Then

                Dim dr As DataRow
                dr = rs.Rows(0)

                ' A null column leaves the value already held in udtPatterns in place instead of
                ' clearing it.
                If Not DBNull.Value.Equals(dr("NumPieces")) Then
                    udtPatterns.NumPieces = dr("NumPieces")
                End If

                If Not DBNull.Value.Equals(dr("TagsDone")) Then
                    udtPatterns.TagsDone = dr("TagsDone")
                End If

                If Not DBNull.Value.Equals(dr("RulesDone")) Then
                    udtPatterns.RulesDone = dr("RulesDone")
                End If

                ' ReDim gives indexes 0 to NumPieces, one slot more than the loop fills. A count
                ' of 0 still leaves one empty slot, and the loops below then do nothing.
                ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                If Not DBNull.Value.Equals(dr("PieceNames")) Then
                    TempPieceName = dr("PieceNames").ToString
                End If

                ' Example: "Front,Back," with NumPieces 2. In the first pass iStart is 1, the
                ' comma is at 6, and Mid(1, 5) gives "Front". In the second pass iStart is 7, the
                ' comma is at 11, and Mid(7, 4) gives "Back". iStart = 0 marks the first pass.
                For ctr As Integer = 0 To udtPatterns.NumPieces - 1
                    If iStart = 0 Then
                        iStart = 1
                    Else
                        iStart = iEnd + 1
                    End If

                    iEnd = InStr(iStart, TempPieceName, ",")

                    ' Without a terminating comma, sPieceName keeps the previous entry and is
                    ' stored again. The next search then restarts at position 1, because iEnd is
                    ' 0.
                    If iEnd > 0 Then
                        sPieceName = Mid(TempPieceName, iStart, iEnd - iStart)
                    End If

                    udtPatterns.PieceNames(ctr) = sPieceName

                Next

                ' The counters must go back to 0 so the next loop takes its first-pass branch.
                ' Clearing sPieceName stops a value from this column leaking into the next array.
                TempPieceName = ""
                sPieceName = ""
                iEnd = 0
                iStart = 0

                ReDim udtPatterns.PieceTypes(udtPatterns.NumPieces)
                If Not DBNull.Value.Equals(dr("PieceTypes")) Then
                    TempPieceName = dr("PieceTypes").ToString
                End If

                For ctr As Integer = 0 To udtPatterns.NumPieces - 1
                    If iStart = 0 Then
                        iStart = 1
                    Else
                        iStart = iEnd + 1
                    End If

                    iEnd = InStr(iStart, TempPieceName, ",")

                    If iEnd > 0 Then
                        sPieceName = Mid(TempPieceName, iStart, iEnd - iStart)
                    End If

                    udtPatterns.PieceTypes(ctr) = sPieceName

                Next

                Dim iPos As Integer
                iPos = InStr(TempPieceName, "UPGRADED", CompareMethod.Text)

                TempPieceName = ""
                sPieceName = ""
                iEnd = 0
                iStart = 0

                ' BodySide uses the same comma-terminated format and the same splitting steps as
                ' PieceNames and PieceTypes.
                ReDim udtPatterns.BodySide(udtPatterns.NumPieces)
                If Not DBNull.Value.Equals(dr("BodySide")) Then
                    TempPieceName = CStr(dr("BodySide"))
                End If

                For ctr As Integer = 0 To udtPatterns.NumPieces - 1
                    If iStart = 0 Then
                        iStart = 1
                    Else
                        iStart = iEnd + 1
                    End If

                    iEnd = InStr(iStart, TempPieceName, ",")

                    If iEnd > 0 Then
                        sPieceName = Mid(TempPieceName, iStart, iEnd - iStart)
                    End If

                    udtPatterns.BodySide(ctr) = sPieceName

                Next

            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Saves udtPatterns to the matching Styles row as separate UPDATE statements on one open
    ''' connection and one command. There is no transaction, so an error partway through leaves the
    ''' earlier columns written and the later ones unchanged. This method also changes TagsDone and
    ''' RulesDone in memory before saving them.
    ''' </summary>
    Friend Sub UpdatePatternRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String = vbNullString
        Dim iCtr As Integer = 0
        Dim sPieceNames As String = ""

        Try

            cm.Connection = cn
            ' @StyleNum is added once and stays on the command for every statement below. Only the
            ' CommandText changes between executions.
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET NumPieces = " & udtPatterns.NumPieces &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            'add "-1" to prevent the condition below from occuring - 
            'because next time user edits they will use .tag file and no tagsdone flags are set there.
            If udtPatterns.TagsDone = 0 Then
                udtPatterns.TagsDone = -1
            End If

            ' Example: if NumPieces is 5 and TagsDone is 7, TagsDone is stored as -1. A count that
            ' does not fit the current piece total is not kept.
            If udtPatterns.TagsDone > udtPatterns.NumPieces Then '10.29.2010 - fix alpha
                udtPatterns.TagsDone = -1
            End If

            strSQL = "UPDATE Styles " &
                "SET TagsDone = " & udtPatterns.TagsDone &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            'add "-1" to prevent the condition below from occuring - 
            'because next time user edits they will use .tag file and no tagsdone flags are set there.
            If udtPatterns.RulesDone = 0 Then
                udtPatterns.RulesDone = -1
            End If

            'to prevent the condition below from occuring 
            If udtPatterns.RulesDone > udtPatterns.NumPieces Then '10.29.2010 - fix alpha
                udtPatterns.RulesDone = -1
            End If

            strSQL = "UPDATE Styles " &
                "SET RulesDone = " & udtPatterns.RulesDone &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            sPieceNames = ""
            ' Each entry is followed by a comma, so ["Front","Back"] becomes "Front,Back,".
            ' LoadPatternRecord needs that trailing comma to read the last entry. Only indexes 0
            ' to NumPieces-1 are written.
            For iCtr = 0 To udtPatterns.NumPieces - 1
                sPieceNames = sPieceNames + udtPatterns.PieceNames(iCtr)
                sPieceNames = sPieceNames + ","
            Next iCtr

            strSQL = "UPDATE Styles " &
                "SET PieceNames = @Pieces" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            ' @Pieces is created once here. The BodySide and PieceTypes updates below only set its
            ' Value, so the command keeps a single parameter of that name.
            cm.Parameters.AddWithValue("@Pieces", sPieceNames)
            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            sPieceNames = ""
            For iCtr = 0 To udtPatterns.NumPieces - 1
                sPieceNames = sPieceNames + udtPatterns.BodySide(iCtr)
                sPieceNames = sPieceNames + ","
            Next iCtr

            strSQL = "UPDATE Styles " &
                "SET BodySide = @Pieces" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.Parameters("@Pieces").Value = sPieceNames
            cm.CommandText = strSQL
            cm.ExecuteNonQuery()


            sPieceNames = ""
            For iCtr = 0 To udtPatterns.NumPieces - 1
                sPieceNames = sPieceNames + udtPatterns.PieceTypes(iCtr)
                sPieceNames = sPieceNames + ","
            Next iCtr

            strSQL = "UPDATE Styles " &
                "SET PieceTypes = @Pieces" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.Parameters("@Pieces").Value = sPieceNames
            cm.CommandText = strSQL
            cm.ExecuteNonQuery()


        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the global giChangeTagsDone into TagsDone for the current style and body type.
    ''' udtPatterns is not touched.
    ''' </summary>
    Friend Sub UpdateTagsDone()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String = vbNullString

        Try

            cm.Connection = cn
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET TagsDone = " & giChangeTagsDone &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Stores giChangeTagsDone, the same global that UpdateTagsDone uses, into RulesDone.
    ''' udtPatterns.RulesDone is not updated.
    ''' </summary>
    Friend Sub UpdateRulesDone()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String = vbNullString

        Try

            cm.Connection = cn
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET RulesDone = " & giChangeTagsDone &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears both grading flags for the current style by setting each column to the text 'False',
    ''' with one UPDATE per column.
    ''' </summary>
    Friend Sub UpdateStyleGradingDone()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String = vbNullString

        Try

            cm.Connection = cn
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET MGRGradingDone = 'False'" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            strSQL = "UPDATE Styles " &
                "SET CALRAFENGradingDone = 'False'" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()


        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Saves udtStyle.PatternSheet in its text form, quoted into the SQL, to the matching Styles
    ''' row. LoadPatternSheetFlag reads the value back.
    ''' </summary>
    Friend Sub SavePatternSheetFlag()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String

        Try

            cm.Connection = cn
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET PatternSheet = '" & udtStyle.PatternSheet & "'" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Resets the pattern data of the matching row: the piece count goes to 0 and the PieceNames,
    ''' PieceTypes and NumDarts columns are set to empty strings. BodySide is not changed, and
    ''' LoadPatternRecord reads no pieces while NumPieces is 0.
    ''' </summary>
    Friend Sub DeletePatternSheetRecord()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cm As New SqlCeCommand
        Dim strSQL As String

        Try

            cm.Connection = cn
            cm.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            cn.Open()

            strSQL = "UPDATE Styles " &
                "SET NumPieces = 0" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            strSQL = "UPDATE Styles " &
                "SET PieceNames = ''" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            strSQL = "UPDATE Styles " &
                "SET PieceTypes = ''" &
                " WHERE StyleNum = @StyleNum AND " &
                "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            strSQL = "UPDATE Styles " &
               "SET NumDarts = ''" &
               " WHERE StyleNum = @StyleNum AND " &
               "BodyType = " & udtGlobal.BodyType

            cm.CommandText = strSQL
            cm.ExecuteNonQuery()

            ' Only when PatternSheet is not set are TagsDone and RulesDone set to -1, both in
            ' udtPatterns and in the row. Otherwise both flags keep their current values.
            If Not udtStyle.PatternSheet Then     'set niether flag
                udtPatterns.TagsDone = -1

                strSQL = "UPDATE Styles " &
                    "SET TagsDone = " & udtPatterns.TagsDone &
                    " WHERE StyleNum = @StyleNum AND " &
                    "BodyType = " & udtGlobal.BodyType

                cm.CommandText = strSQL
                cm.ExecuteNonQuery()

                udtPatterns.RulesDone = -1

                strSQL = "UPDATE Styles " &
                    "SET RulesDone = " & udtPatterns.RulesDone &
                    " WHERE StyleNum = @StyleNum AND " &
                    "BodyType = " & udtGlobal.BodyType

                cm.CommandText = strSQL
                cm.ExecuteNonQuery()
            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the PatternSheet column of the first matching row into udtStyle. A missing row or a
    ''' null column leaves the current udtStyle.PatternSheet unchanged.
    ''' </summary>
    Friend Sub LoadPatternSheetFlag()

        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim da As SqlCeDataAdapter
        Dim rs As New DataTable

        Try

            strSQL = "SELECT * FROM Styles " &
               "WHERE StyleNum = @StyleNum AND " &
               "BodyType = " & udtGlobal.BodyType

            da = New SqlCeDataAdapter(strSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            da.Fill(rs)

            If rs.Rows.Count <> 0 Then

                Dim dr As DataRow
                dr = rs.Rows(0)

                If Not DBNull.Value.Equals(dr("PatternSheet")) Then
                    udtStyle.PatternSheet = dr("PatternSheet")
                End If

            End If

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            rs.Dispose()
        End Try

    End Sub

End Module
