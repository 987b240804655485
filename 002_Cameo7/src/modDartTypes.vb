' Keeps per-piece dart settings for the current style in the Styles row matched by
' udtStyle.StyleNum and udtGlobal.BodyType. Each dart column holds one comma-terminated string
' with one entry per pattern piece. The writers join the udtPatterns arrays into these strings,
' and the loader splits them back into freshly sized arrays. All the routines open their own
' connection from gsStylesData. None of them lets an exception escape: each one reports it through
' GeneralError and returns.
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe

Module modDartTypes
    ''' <summary>
    ''' Returns True only when a matching Styles row exists and its NumDarts column is not DBNull.
    ''' When there is no row, NumDarts is null, or an error occurs, the function returns its default
    ''' of False.
    ''' </summary>
    Friend Function CheckForDartTypes() As Boolean

        Dim cnx As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sql As String = ""
        Dim dtStyles As New DataTable
        Try
            sql = "SELECT * FROM Styles " &
                  "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            Using dad As New SqlServerCe.SqlCeDataAdapter(sql, cnx)
                ' A Nothing StyleNum is sent as an empty string, so the parameter always carries a
                ' value. The same substitution is used in every query in this module.
                dad.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
                dad.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                ' Fill opens and closes the closed connection by itself, so no explicit Open is
                ' needed here.
                dad.Fill(dtStyles)
            End Using

            ' Leaving here without an assignment returns False.
            If dtStyles.Rows.Count = 0 Then Exit Function
            If Not IsDBNull(dtStyles.Rows(0).Item("NumDarts")) Then
                CheckForDartTypes = True
                Exit Function
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' The error is reported and swallowed, so callers see False instead of an exception.
            GeneralError(sProcName, ex)
        Finally
            dtStyles.Dispose()
            cnx.Dispose()
        End Try

    End Function

    Private Sub SetDartParameters(cmd As SqlCeCommand, value As String)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Value", value)
        cmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
        cmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
    End Sub

    ''' <summary>
    ''' Writes the seven dart-position lists and NumDarts for the current style. It runs one UPDATE
    ''' per column over a single open connection. Each UPDATE stands alone, so an exception part way
    ''' through leaves the earlier columns written and the later ones unchanged.
    ''' </summary>
    Friend Sub UpdateDartTypesRecord()
        Dim cnx As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSql As String = Nothing
        Dim i As Integer = 0
        Dim StrValue As String = ""

        Try
            cmd.Connection = cnx
            cnx.Open()

            'Center Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.CenterDart(i)
                StrValue = StrValue & ","
            Next i

            strSql = "UPDATE Styles " &
                        "SET CenterDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            ' Command text is replaced before the parameters are reset, so each column gets its
            ' own statement with the same three parameter names.
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            ' Clearing the buffer stops the next column's string from starting with this column's
            ' entries.
            StrValue = ""

            'Neck Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.NeckDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET NeckDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Shoulder Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.ShoulderDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET ShoulderDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Armscye Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.ArmscyeDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET ArmscyeDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Side Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.SideDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET SideDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Above Waist Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.AboveWaistDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET AboveWaistDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Below Waist Dart
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.BelowWaistDart(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                        "SET BelowWaistDart = @Value " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            cmd.ExecuteNonQuery()
            StrValue = ""

            'Main Table Num Darts
            For i = 0 To udtPatterns.NumPieces - 1
                StrValue = StrValue & udtPatterns.NumDarts(i)
                StrValue = StrValue & ","
            Next

            strSql = "UPDATE Styles " &
                       "SET NumDarts = @Value " &
                       "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            cmd.CommandText = strSql
            SetDartParameters(cmd, StrValue)
            ' NumDarts is written last, after all the position columns.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' The connection is closed whether or not an UPDATE failed.
            cnx.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the current style's row and splits each stored comma-terminated list back into the
    ''' udtPatterns arrays, using NumPieces as the entry count. If no row matches, it exits before
    ''' any ReDim, so the existing arrays are left untouched.
    ''' </summary>
    Friend Sub LoadDartTypesRecord()
        Dim cnx As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sql As String = ""
        Dim dt As New DataTable
        ' Ky holds the position of the comma that ends the current entry. iy is the 1-based start
        ' of the next entry. Both carry across loop passes so the scan walks the string left to
        ' right.
        Dim Ky As Integer, kYY As Integer
        Dim i As Integer, iy As Integer

        Dim Value As String = ""
        Dim v As String = ""
        Try
            sql = "SELECT * FROM Styles " &
                  "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            Using dad As New SqlServerCe.SqlCeDataAdapter(sql, cnx)
                dad.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
                dad.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                dad.Fill(dt)
            End Using

            If dt.Rows.Count = 0 Then Exit Sub
            With dt.Rows(0)

                If Not IsDBNull(.Item("NumDarts")) Then Value = .Item("NumDarts").ToString()
                ' ReDim without Preserve discards the old contents. It sizes the array to indices
                ' 0 to NumPieces, one more than the loop fills.
                ReDim udtPatterns.NumDarts(udtPatterns.NumPieces)
                For kYY = 0 To udtPatterns.NumPieces - 1
                    ' The first pass starts at character 1. Later passes start just past the
                    ' previous comma. Trace for "1,0,2,": iy=1, Ky=2, v="1"; then iy=3, Ky=4,
                    ' v="0"; then iy=5, Ky=6, v="2".
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    ' Running past the end of the string fills the remaining pieces with 0. For
                    ' example, "4," with NumPieces = 3 gives 4, 0, 0. A DBNull column leaves Value
                    ' empty, so every piece becomes 0.
                    If iy > Len(Value) Then
                        udtPatterns.NumDarts(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        ' CInt throws on non-numeric text. The Catch then stops the load, leaving
                        ' this array partly filled and the later arrays as they were.
                        If Not v = "" Then udtPatterns.NumDarts(kYY) = CInt(v)
                    End If
                Next kYY

                ' iy is reset to 0 so the next column's scan starts at character 1 instead of
                ' following on from the previous column's last comma. v and Value are cleared so
                ' nothing from the NumDarts string leaks into the center-dart parse.
                iy = 0 : Value = "" : v = ""
                ' Each dart array is resized before its column is checked for DBNull, so a null
                ' column still yields a zero-filled array.
                ReDim udtPatterns.CenterDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("CenterDart")) Then Value = .Item("CenterDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.CenterDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.CenterDart(kYY) = CInt(v)
                    End If
                Next kYY

                ' Same reset as above, giving the neck-dart parse a fresh start position and
                ' buffers.
                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.NeckDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("NeckDart")) Then Value = .Item("NeckDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.NeckDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.NeckDart(kYY) = CInt(v)
                    End If
                Next kYY

                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.ShoulderDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("ShoulderDart")) Then Value = .Item("ShoulderDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.ShoulderDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.ShoulderDart(kYY) = CInt(v)
                    End If
                Next kYY

                ' Each column repeats the same reset-resize-parse sequence. Only the array and
                ' column name change.
                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.ArmscyeDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("ArmscyeDart")) Then Value = .Item("ArmscyeDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.ArmscyeDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.ArmscyeDart(kYY) = CInt(v)
                    End If
                Next kYY

                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.SideDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("SideDart")) Then Value = .Item("SideDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.SideDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.SideDart(kYY) = CInt(v)
                    End If
                Next kYY

                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.AboveWaistDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("AboveWaistDart")) Then Value = .Item("AboveWaistDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.AboveWaistDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.AboveWaistDart(kYY) = CInt(v)
                    End If
                Next kYY

                ' The below-waist list is the last column parsed. Its loop follows the same rules
                ' for short strings and nulls as the others.
                iy = 0 : Value = "" : v = ""
                ReDim udtPatterns.BelowWaistDart(udtPatterns.NumPieces)
                If Not IsDBNull(.Item("BelowWaistDart")) Then Value = .Item("BelowWaistDart").ToString()
                For kYY = 0 To udtPatterns.NumPieces - 1
                    If iy = 0 Then
                        iy = 1
                    Else
                        iy = Ky + 1
                    End If
                    If iy > Len(Value) Then
                        udtPatterns.BelowWaistDart(kYY) = 0
                    Else
                        Ky = InStr(iy, Value, ",")
                        If Ky > 0 Then v = Mid(Value, iy, Ky - iy)
                        If Not v = "" Then udtPatterns.BelowWaistDart(kYY) = CInt(v)
                    End If
                Next kYY

            End With

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' Errors, including a failed CInt, are reported and swallowed. Arrays not yet reached
            ' keep their previous contents.
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
            cnx.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds every dart list over giPrevPieceNum pieces, leaving out the entry at
    ''' giPieceIndexDeleted, and writes the new lists to the current Styles row.
    ''' </summary>
    Friend Sub RemoveDartTypesFromArray()
        ' This routine takes part in deleting a piece. giPrevPieceNum is the piece count before
        ' the deletion, and the udtPatterns arrays are read at their old indices. Only the stored
        ' strings lose the deleted entry; the in-memory arrays are not shrunk here.
        Dim cnx As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim sql As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer
        Dim Value As String = ""

        Try
            sql = "SELECT * FROM Styles " &
                  "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            Dim dad As New SqlServerCe.SqlCeDataAdapter(sql, cnx)
            dad.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            dad.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ' The fetched row serves only as a holding place for the rebuilt strings. It is never
            ' saved through the adapter. The explicit UPDATE below writes the values instead.
            dad.Fill(dt)

            ' With no matching row, nothing is rebuilt or written, and giPieceCounter keeps its
            ' value.
            If dt.Rows.Count = 0 Then Exit Sub
            dr = dt.Rows(0)

            'Center Dart
            For i = 0 To giPrevPieceNum - 1
                ' The empty Then branch is how the deleted piece's entry is skipped; every other
                ' index is appended with its trailing comma. Example: giPrevPieceNum = 3,
                ' giPieceIndexDeleted = 1, CenterDart 4, 5, 6 gives "4,6,". If giPieceIndexDeleted
                ' is outside 0 to giPrevPieceNum - 1, no entry is dropped.
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.CenterDart(i)
                    Value = Value & ","
                End If
            Next
            dr("CenterDart") = Value
            ' The buffer is cleared before the next column is built, as in the writer above.
            Value = ""

            'Neck Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.NeckDart(i)
                    Value = Value & ","
                End If
            Next
            dr("NeckDart") = Value
            Value = ""

            'Shoulder Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.ShoulderDart(i)
                    Value = Value & ","
                End If
            Next
            dr("ShoulderDart") = Value
            Value = ""

            'Armscye Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.ArmscyeDart(i)
                    Value = Value & ","
                End If
            Next
            dr("ArmscyeDart") = Value
            Value = ""

            'Side Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.SideDart(i)
                    Value = Value & ","
                End If
            Next
            dr("SideDart") = Value
            Value = ""

            'Above Waist Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.AboveWaistDart(i)
                    Value = Value & ","
                End If
            Next
            dr("AboveWaistDart") = Value
            Value = ""

            'Below Waist Dart
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.BelowWaistDart(i)
                    Value = Value & ","
                End If
            Next
            dr("BelowWaistDart") = Value
            Value = ""

            'Main Table Num Darts
            For i = 0 To giPrevPieceNum - 1
                If i = giPieceIndexDeleted Then
                Else
                    Value = Value & udtPatterns.NumDarts(i)
                    Value = Value & ","
                End If
            Next
            dr("NumDarts") = Value
            Value = ""
            ' The rebuilt lists are written back to the database in one UPDATE.
            Dim cmd As New SqlCeCommand("UPDATE Styles SET CenterDart = @CenterDart, NeckDart = @NeckDart, " &
                        "ShoulderDart = @ShoulderDart, ArmscyeDart = @ArmscyeDart, SideDart = @SideDart, " &
                        "AboveWaistDart = @AboveWaistDart, BelowWaistDart = @BelowWaistDart, NumDarts = @NumDarts " &
                        "WHERE StyleNum = @StyleNum AND BodyType = @BodyType", cnx)
            ' The parameter values are taken from dr, which now holds the rebuilt strings. The
            ' loop's names match the placeholders in the UPDATE text one for one.
            For Each sCol As String In New String() {"CenterDart", "NeckDart", "ShoulderDart", "ArmscyeDart",
                                                     "SideDart", "AboveWaistDart", "BelowWaistDart", "NumDarts"}
                cmd.Parameters.AddWithValue("@" & sCol, dr(sCol))
            Next
            cmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ' The connection is opened here explicitly because Fill left it closed again after the
            ' read.
            cnx.Open()
            cmd.ExecuteNonQuery()
            ' giPieceCounter is reset only after the UPDATE succeeds. An exception before this
            ' line leaves it unchanged.
            giPieceCounter = 0

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
            ' Closing in Finally releases the connection whether the update succeeded or was
            ' reported through GeneralError.
            cnx.Close()
        End Try
    End Sub

End Module
