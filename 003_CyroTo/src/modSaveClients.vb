' Copies one client from the shared udtClient record into the Clients table of the Cameo v7
' database at gsStylesData. A client is identified only by the pair FirstName and LastName; the
' check, the insert and the update all match on that pair. CheckForClientRecord reports whether
' the pair is already stored. SaveClientRecord inserts a row holding only the two names and then
' calls UpdateClientRecord, which writes the contact details. Each method uses its own connection,
' and errors are passed to GeneralError instead of being thrown.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modSaveClients

    Friend Function CheckForClientRecord() As Boolean

        '=================================================================================
        ' PURPOSE:  This function checks the Clients table in Cameo v7
        '           to see if the client is already recorded.
        ' input: none
        ' output: boolean, True if the client is already recorded
        '================================================================================

        Dim negCn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim negSQLrc As String = ""
        Dim negDt As DataTable = New DataTable

        ' The result starts as False, so when an error is caught below the function returns False,
        ' just as if no client were found.
        CheckForClientRecord = False

        Try  'To see if the Client is already recorded on the Clients DB table.
            ' Build SQL string to check for Clients Records with the same name.
            negSQLrc = "SELECT * FROM Clients " & "WHERE FirstName = @FirstName " & "AND LastName = @LastName"
            ' Fill opens and closes the connection itself, which is why it is never opened
            ' explicitly here.
            Dim negAdapt As New SqlCeDataAdapter(negSQLrc, negCn)
            ' Missing names are matched as empty strings, just as the insert stores them. For
            ' example, FirstName "A" with LastName Nothing looks for the pair ('A', '').
            negAdapt.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            negAdapt.SelectCommand.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            negAdapt.Fill(negDt)
            ' Any matching row counts as recorded, so clients with the same first and last name
            ' are treated as one client.
            If negDt.Rows.Count = 0 Then
                CheckForClientRecord = False
            Else
                CheckForClientRecord = True
            End If

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            negDt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Adds a row holding only the two names and then fills in the rest through UpdateClientRecord.
    ''' The existence check is left to CheckForClientRecord.
    ''' </summary>
    Friend Sub SaveClientRecord()

        '===================================================================================
        ' PURPOSE:  This routine saves changes added while reading a Cameo6 database to 
        ' Update a Cameo7 database with the pre-existing content.
        '
        ' PARAMETERS:   none
        '===================================================================================
        Dim negCn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim negCmd As New SqlCeCommand
        Dim negSQL As String = Nothing

        Try

            negCmd.Connection = negCn
            negCn.Open()

            ' Build the Client record for a saved Client.
            negSQL = "INSERT INTO Clients(FirstName, LastName) VALUES (@FirstName, @LastName)"
            negCmd.CommandText = negSQL
            negCmd.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            negCmd.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            ' If this insert fails, the Catch block runs and UpdateClientRecord is skipped.
            negCmd.ExecuteNonQuery()

            ' The new row is already in the table, so the update's WHERE clause matches it.
            ' UpdateClientRecord uses its own connection while this one stays open.
            UpdateClientRecord()

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ' Closing happens in Finally so that it runs after an error as well.
            negCn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every contact column on all rows matching the name pair. Two different clients
    ''' who share both names therefore end up holding whichever values were written last. If no row
    ''' matches, nothing changes and no error is raised.
    ''' </summary>
    Friend Sub UpdateClientRecord()

        '===================================================================================
        ' PURPOSE:  This routine saves changes added while reading a Cameo6 database to 
        ' Update a Cameo7 database with the pre-existing content. 
        '
        ' PARAMETERS:   none
        '===================================================================================
        Dim negCn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim negCmd As New SqlCeCommand
        Dim negSQL As String = Nothing

        Try
            negCmd.Connection = negCn
            negCn.Open()

            ' Build the Client record for a saved Client.
            negSQL = "UPDATE Clients SET DateEntered = @DateEntered" &
                              ", Address1 = @Address1" &
                              ", Address2 = @Address2" &
                              ", City = @City" &
                              ", State = @State" &
                              ", Zip = @Zip" &
                              ", Country = @Country" &
                              ", Title = @Title" &
                              ", Company = @Company" &
                              ", Email = @Email" &
                              ", URL = @URL" &
                              ", Phone = @Phone" &
                              ", Fax = @Fax" &
                              ", ChartActive = @ChartActive" &
                              ", Photo = @Photo" &
                              ", Notes = @Notes " &
                           "WHERE FirstName = @FirstName" &
                           " AND LastName = @LastName"
            negCmd.CommandText = negSQL
            ' DateEntered is sent as text; a missing value becomes an empty string, as with the
            ' other text fields.
            negCmd.Parameters.AddWithValue("@DateEntered", If(udtClient.DateEntered, ""))
            negCmd.Parameters.AddWithValue("@Address1", If(udtClient.Address1, ""))
            negCmd.Parameters.AddWithValue("@Address2", If(udtClient.Address2, ""))
            negCmd.Parameters.AddWithValue("@City", If(udtClient.City, ""))
            negCmd.Parameters.AddWithValue("@State", If(udtClient.State, ""))
            negCmd.Parameters.AddWithValue("@Zip", If(udtClient.Zip, ""))
            negCmd.Parameters.AddWithValue("@Country", If(udtClient.Country, ""))
            negCmd.Parameters.AddWithValue("@Title", If(udtClient.Title, ""))
            ' The record's property names differ from the column names here: CompanyName is stored
            ' in Company, and Telephone is stored in Phone below.
            negCmd.Parameters.AddWithValue("@Company", If(udtClient.CompanyName, ""))
            negCmd.Parameters.AddWithValue("@Email", If(udtClient.Email, ""))
            negCmd.Parameters.AddWithValue("@URL", If(udtClient.URL, ""))
            negCmd.Parameters.AddWithValue("@Phone", If(udtClient.Telephone, ""))
            negCmd.Parameters.AddWithValue("@Fax", If(udtClient.Fax, ""))
            ' ChartActive is stored as its CStr text, such as "True" or "False".
            negCmd.Parameters.AddWithValue("@ChartActive", CStr(udtClient.ChartActive))
            negCmd.Parameters.AddWithValue("@Photo", If(udtClient.Photo, ""))
            negCmd.Parameters.AddWithValue("@Notes", If(udtClient.Notes, ""))
            negCmd.Parameters.AddWithValue("@FirstName", If(udtClient.FirstName, ""))
            negCmd.Parameters.AddWithValue("@LastName", If(udtClient.LastName, ""))
            negCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ' The connection is closed on both the success path and the error path.
            negCn.Close()
        End Try

    End Sub

End Module
