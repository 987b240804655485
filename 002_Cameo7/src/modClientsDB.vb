' Keeps the Clients table of the SQL Server Compact database named by gsStylesData in step with
' the shared udtClient structure and the client list on frmClients. Every lookup, update and
' delete finds rows by the FirstName and LastName pair taken from udtClient, so those two fields
' must be set before any call except LoadClientsListBox. Saving takes two steps: SaveClientRecord
' inserts a row holding only the names, then UpdateClientRecord fills the other columns by
' matching those names. Both save and delete finish by rebuilding the list. Each method catches
' its own errors and passes them to GeneralError with its name instead of rethrowing.
Imports System.Data.SqlServerCe
Imports System.Reflection
Module modClientsDB

    ''' <summary>
    ''' Every value goes in as a string, and Nothing is replaced by an empty string so the parameter
    ''' always has a value; a client with no first name therefore matches rows whose FirstName is an
    ''' empty string, never rows where it is NULL.
    ''' </summary>
    Private Sub AddTextParameter(cmd As SqlCeCommand, strName As String, strValue As String)
        cmd.Parameters.AddWithValue(strName, If(strValue, ""))
    End Sub

    ''' <summary>
    ''' Rebuilds lstClients from every row of Clients; the adapter opens and closes the connection
    ''' itself during Fill, so no explicit Open is needed here.
    ''' </summary>
    Friend Sub LoadClientsListBox()
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim dt As New DataTable, row As DataRow, idx As Integer = 0
        Dim bVendor As Boolean = False
        Dim strLastName As String = ""
        Dim strFirstName As String = ""
        Try
            strSQL = "SELECT * FROM Clients"

            'Create a DataAdapter to run our SQL query
            Dim da As New SqlCeDataAdapter(strSQL, Conn)

            'Fetch the data into our datatable
            da.Fill(dt)

            'Clear the contents of the Clients List
            frmClients.lstClients.Items.Clear()

            'Loop through each row in the datatable and add the client to the list box
            For Each row In dt.Rows

                'Get the current row
                row = dt.Rows(idx)

                'Is this record active ?
                If IsDBNull(row("ChartActive")) Then
                    ' A NULL ChartActive counts as inactive, so such a client is hidden unless all
                    ' clients are shown.
                    bVendor = False
                Else
                    bVendor = CBool(row("ChartActive"))
                End If

                'Get the first and last name
                If IsDBNull(row("FirstName")) Then
                    ' Missing names become empty strings so the concatenation below still works; a
                    ' row with only LastName Smith is listed as "Smith " with a trailing space.
                    strFirstName = ""
                Else
                    strFirstName = CStr(row("FirstName"))
                End If

                If IsDBNull(row("LastName")) Then
                    strLastName = ""
                Else
                    strLastName = CStr(row("LastName"))
                End If

                ' When ShowAllClients is set, every row is listed, with 1 as the second Add
                ' argument for active clients and 0 for the rest; when it is clear, only active
                ' clients are added, always with 1. The text puts the last name first, so LastName
                ' Smith and FirstName Ann show as "Smith Ann".
                If udtShow.ShowAllClients Then
                    If bVendor Then
                        frmClients.lstClients.Items.Add(strLastName & " " & strFirstName, 1)
                    Else
                        frmClients.lstClients.Items.Add(strLastName & " " & strFirstName, 0)
                    End If
                Else
                    If bVendor Then
                        frmClients.lstClients.Items.Add(strLastName & " " & strFirstName, 1)
                    End If
                End If

                'Increment the record counter
                idx = idx + 1
            Next

        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            ' Only the table needs disposing, because this method never opens the connection
            ' itself.
            dt.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one Clients row has exactly udtClient's first and last name, and
    ''' False when none does or when the query fails, since the result starts as False and the error
    ''' path leaves it there.
    ''' </summary>
    Friend Function CheckForClientRecord() As Boolean
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        CheckForClientRecord = False
        Try
            strSQL = "SELECT * FROM Clients WHERE FirstName = @FirstName AND LastName = @LastName"

            'Create a DataAdapter to run our SQL query
            Dim da As New SqlCeDataAdapter(strSQL, Conn)
            AddTextParameter(da.SelectCommand, "@FirstName", udtClient.FirstName)
            AddTextParameter(da.SelectCommand, "@LastName", udtClient.LastName)

            'Fetch the data into our datatable
            da.Fill(dt)

            ' Exit Function still runs the Finally block, so the table is disposed on both
            ' outcomes.
            If dt.Rows.Count = 0 Then
                CheckForClientRecord = False
                Exit Function
            Else
                CheckForClientRecord = True
                Exit Function
            End If

        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Adds a new client: the INSERT writes only the name pair, and the follow-up
    ''' UpdateClientRecord copies every other udtClient field onto rows with that pair, so the names
    ''' must not change between the two calls. No duplicate check happens here; if the pair already
    ''' existed, the update reaches every row that shares it.
    ''' </summary>
    Friend Sub SaveClientRecord()
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim command As New SqlCeCommand With {
            .Connection = Conn
        }
        Dim strSQL As String = Nothing
        Try
            Conn.Open()
            strSQL = "INSERT INTO Clients(FirstName, LastName)" _
                            & " VALUES (@FirstName, @LastName)"
            command.CommandText = strSQL
            AddTextParameter(command, "@FirstName", udtClient.FirstName)
            AddTextParameter(command, "@LastName", udtClient.LastName)
            ' The row must exist before UpdateClientRecord runs, or its UPDATE matches nothing and
            ' the details are not stored, with no error raised.
            command.ExecuteNonQuery()

            'Update the record data
            Call UpdateClientRecord()

            'Reload the client list
            LoadClientsListBox()
        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            ' Closing is harmless even when Open failed, because Close on a closed connection does
            ' nothing.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every detail field of udtClient to all Clients rows whose FirstName and LastName
    ''' match udtClient; the names serve only as the key and are never changed here, so this method
    ''' cannot rename a client.
    ''' </summary>
    Friend Sub UpdateClientRecord()
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim command As New SqlCeCommand With {
            .Connection = Conn
        }
        Dim strSQL As String = Nothing
        Try
            Conn.Open()
            strSQL = "UPDATE Clients SET " _
                            & "DateEntered = @DateEntered, " _
                            & "Address1 = @Address1, " _
                            & "Address2 = @Address2, " _
                            & "City = @City, " _
                            & "State = @State, " _
                            & "Zip = @Zip, " _
                            & "Country = @Country, " _
                            & "Title = @Title, " _
                            & "Company = @Company, " _
                            & "Email = @Email, " _
                            & "URL = @URL, " _
                            & "Phone = @Phone, " _
                            & "Fax = @Fax, " _
                            & "ChartActive = @ChartActive, " _
                            & "Photo = @Photo, " _
                            & "Notes = @Notes " _
                            & "WHERE FirstName = @FirstName AND LastName = @LastName"
            command.CommandText = strSQL
            AddTextParameter(command, "@DateEntered", udtClient.DateEntered)
            AddTextParameter(command, "@Address1", udtClient.Address1)
            AddTextParameter(command, "@Address2", udtClient.Address2)
            AddTextParameter(command, "@City", udtClient.City)
            AddTextParameter(command, "@State", udtClient.State)
            AddTextParameter(command, "@Zip", udtClient.Zip)
            AddTextParameter(command, "@Country", udtClient.Country)
            AddTextParameter(command, "@Title", udtClient.Title)
            AddTextParameter(command, "@Company", udtClient.CompanyName)
            AddTextParameter(command, "@Email", udtClient.Email)
            AddTextParameter(command, "@URL", udtClient.URL)
            AddTextParameter(command, "@Phone", udtClient.Telephone)
            AddTextParameter(command, "@Fax", udtClient.Fax)
            ' ChartActive is stored as the text of the Boolean, "True" or "False";
            ' LoadClientsListBox and LoadClientRecord turn it back with CBool.
            AddTextParameter(command, "@ChartActive", CStr(udtClient.ChartActive))
            AddTextParameter(command, "@Photo", udtClient.Photo)
            AddTextParameter(command, "@Notes", udtClient.Notes)
            AddTextParameter(command, "@FirstName", udtClient.FirstName)
            AddTextParameter(command, "@LastName", udtClient.LastName)
            ' If no row matches, ExecuteNonQuery affects zero rows and raises no error, so the
            ' caller cannot tell the update missed.
            command.ExecuteNonQuery()

        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            Conn.Close()
        End Try
    End Sub

    Friend Sub LoadClientRecord()
        '------------------------------------------------------------------
        'Loads the requested client record into the global structure (udtClient)
        '-------------------------------------------------------------------
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim dt As New DataTable, row As DataRow, idx As Integer = 0
        Try
            'Get the client information
            strSQL = "SELECT * FROM Clients WHERE FirstName = @FirstName AND LastName = @LastName"

            'Create a DataAdapter to run our SQL query
            Dim da As New SqlCeDataAdapter(strSQL, Conn)
            ' udtClient's current names are the search key, so they must hold the wanted client
            ' before this call.
            AddTextParameter(da.SelectCommand, "@FirstName", udtClient.FirstName)
            AddTextParameter(da.SelectCommand, "@LastName", udtClient.LastName)

            'Fetch the data into our datatable
            da.Fill(dt)

            ' With no match the method returns with udtClient unchanged and gives the caller no
            ' signal.
            If dt.Rows.Count = 0 Then Exit Sub

            'Get the current row
            row = dt.Rows(0)

            ' Only the first matching row is read. Each field is copied only when its column is
            ' not NULL, so a NULL column keeps whatever udtClient already held, which may come
            ' from a previously loaded client.
            If Not IsDBNull(row("LastName")) Then
                udtClient.LastName = CStr(row("LastName"))
            End If

            If Not IsDBNull(row("FirstName")) Then
                udtClient.FirstName = CStr(row("FirstName"))
            End If

            If Not IsDBNull(row("Company")) Then
                udtClient.CompanyName = CStr(row("Company"))
            End If

            If Not IsDBNull(row("Address1")) Then
                udtClient.Address1 = CStr(row("Address1"))
            End If

            If Not IsDBNull(row("Address2")) Then
                udtClient.Address2 = CStr(row("Address2"))
            End If

            If Not IsDBNull(row("City")) Then
                udtClient.City = CStr(row("City"))
            End If

            If Not IsDBNull(row("State")) Then
                udtClient.State = CStr(row("State"))
            End If

            If Not IsDBNull(row("Zip")) Then
                udtClient.Zip = CStr(row("Zip"))
            End If

            If Not IsDBNull(row("Country")) Then
                udtClient.Country = CStr(row("Country"))
            End If

            If Not IsDBNull(row("Email")) Then
                udtClient.Email = CStr(row("Email"))
            End If

            If Not IsDBNull(row("Title")) Then
                udtClient.Title = CStr(row("Title"))
            End If

            If Not IsDBNull(row("Phone")) Then
                udtClient.Telephone = CStr(row("Phone"))
            End If

            If Not IsDBNull(row("Fax")) Then
                udtClient.Fax = CStr(row("Fax"))
            End If

            If Not IsDBNull(row("URL")) Then
                udtClient.URL = CStr(row("URL"))
            End If

            If Not IsDBNull(row("DateEntered")) Then
                ' DateEntered is the only field trimmed of leading and trailing spaces.
                udtClient.DateEntered = Trim(CStr(row("DateEntered")))
            End If

            If Not IsDBNull(row("ChartActive")) Then
                ' CBool turns the "True" or "False" text written by UpdateClientRecord back into a
                ' Boolean.
                udtClient.ChartActive = CBool(row("ChartActive"))
            End If

            If Not IsDBNull(row("Notes")) Then
                udtClient.Notes = CStr(row("Notes"))
            End If

            If Not IsDBNull(row("Photo")) Then
                udtClient.Photo = CStr(row("Photo"))
            End If

        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            dt.Dispose()
        End Try
    End Sub

    Friend Sub DeleteClientRecord()
        '---------------------------------------------------------
        ' Purpose   : Deletes the current client record
        '---------------------------------------------------------
        Dim Conn As New SqlCeConnection(gsStylesData)
        Dim command As New SqlCeCommand With {
            .Connection = Conn
        }
        Dim strSQL As String = Nothing

        ' The list reload sits after the Try block, so the list is rebuilt even when the delete
        ' raised an error.
        Try
            Conn.Open()
            'Delete the actual client record
            strSQL = "DELETE FROM Clients WHERE FirstName = @FirstName" _
                            & " AND LastName = @LastName"
            command.CommandText = strSQL
            AddTextParameter(command, "@FirstName", udtClient.FirstName)
            AddTextParameter(command, "@LastName", udtClient.LastName)
            ' Every row sharing the name pair is removed; a pair with no row removes nothing and
            ' raises no error.
            command.ExecuteNonQuery()

        Catch excpError As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, excpError)
        Finally
            Conn.Close()
        End Try

        'Reload the client listbox
        LoadClientsListBox()

    End Sub
End Module
