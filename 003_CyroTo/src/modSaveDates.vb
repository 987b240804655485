' Reads and writes the StyleSchedules row for the current style number and body type, taken from
' udtStyle and udtGlobal. CheckForStyleScheduleRecord reports whether that row exists.
' SaveStyleScheduleRecord inserts a row holding only the two keys, then calls
' UpdateStyleScheduleRecord to fill the twelve numbered milestone column sets from
' udtStyleSchedule. Failures are reported through GeneralError, and each method then returns
' normally.
Imports System.Data.SqlServerCe
Module modSaveDates
    
    
    ''' <summary>
    ''' Returns True only when at least one row matches. A failed query is reported and leaves the
    ''' result False. The adapter opens and closes the connection itself during Fill.
    ''' </summary>
    Friend Function CheckForStyleScheduleRecord() As Boolean
        Dim scnl As SqlCeConnection
        Dim sql As String
        Dim ds As Data.DataTable
        
        scnl = New SqlCeConnection(gsStylesData)
        sql = ""
        ds = New Data.DataTable
        CheckForStyleScheduleRecord = False
        
        Try
            sql = "SELECT * FROM StyleSchedules WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
            Dim da As New SqlCeDataAdapter(sql, scnl)
            ' A null style number is sent as an empty string, so the parameter always has a value.
            da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            da.Fill(ds)
            
            If ds.Rows.Count <> 0 Then
                CheckForStyleScheduleRecord = True
                Exit Try
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ds.Dispose()
        End Try
    End Function
    
    ''' <summary>
    ''' The insert and the update use separate connections, and each is closed in its own Finally.
    ''' </summary>
    Friend Sub SaveStyleScheduleRecord()
        Dim scnl As SqlCeConnection
        Dim sSQL As String = Nothing
        Dim cmd As SqlCeCommand
        cmd = New SqlCeCommand()
        scnl = New SqlCeConnection(gsStylesData)
        
        Try
            cmd.Connection = scnl
            scnl.Open()
            
            sSQL = "INSERT INTO StyleSchedules(StyleNum, BodyType) VALUES (@StyleNum, @BodyType)"
            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
            cmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            scnl.Close()
        End Try
        
        ' This call sits after the Try block, so it runs even when the insert raised an error, for
        ' example when the row already existed.
        UpdateStyleScheduleRecord()
    End Sub
    
    Friend Sub UpdateStyleScheduleRecord()
        Dim scnl As SqlCeConnection
        Dim sSQL As String = Nothing
        Dim cmd As SqlCeCommand
        cmd = New SqlCeCommand()
        scnl = New SqlCeConnection(gsStylesData)
        
        Try
            cmd.Connection = scnl
            scnl.Open()
            
            ' Each pass writes one numbered column set. For example, i = 3 sets Milestone3,
            ' Target3, Actual3, By3 and UseDate3 from element 3 of each array. Column names cannot
            ' be parameters, so the index is concatenated into the SQL text, while the values stay
            ' parameters.
            For i As Integer = 0 To 11
                sSQL = "UPDATE StyleSchedules " _
                & "SET Milestone" & i & " = @Milestone, " _
                & "Target" & i & " = @Target, " _
                & "Actual" & i & " = @Actual, " _
                & "By" & i & " = @By, " _
                & "UseDate" & i & " = @UseDate " _
                & "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"
                cmd.CommandText = sSQL
                ' The same command object is reused on every pass, so the parameters from the
                ' previous pass are removed before the new ones are added.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Milestone", If(udtStyleSchedule.Milestone(i), ""))
                cmd.Parameters.AddWithValue("@Target", If(udtStyleSchedule.Target(i), ""))
                cmd.Parameters.AddWithValue("@Actual", If(udtStyleSchedule.Actual(i), ""))
                cmd.Parameters.AddWithValue("@By", If(udtStyleSchedule.By(i), ""))
                cmd.Parameters.AddWithValue("@UseDate", CStr(udtStyleSchedule.UseDate(i)))
                cmd.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
                cmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            scnl.Close()
        End Try
    End Sub
End Module
