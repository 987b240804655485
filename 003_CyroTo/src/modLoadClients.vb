' Copies client records from a source database into the v7 data. Each source row is loaded into
' the shared udtClient state, and modSaveClients then checks for and saves a client from that
' state. All rows are read into a table first and then processed in order.
Imports System.Data.SqlServerCe
Imports System.Reflection
Module modLoadClients
    ''' <summary>
    ''' Reads every row of Clients in sSourceDB into udtClient and saves each client that has no
    ''' record of the same first and last name yet. Column names are those UpdateClientRecord writes.
    ''' </summary>
    Friend Sub LoadClients(ByVal sSourceDB As String)
        Dim myConnect As New SqlCeConnection(sSourceDB)
        Dim SQLstring = ""
        Dim myTable As New DataTable 'stores records from database query
        Dim myRow As DataRow 'temp datarow 
        Dim myDataAdaptor As SqlCeDataAdapter

        Try
            SQLstring = "SELECT * FROM Clients"
            myDataAdaptor = New SqlCeDataAdapter(SQLstring, myConnect)
            myDataAdaptor.Fill(myTable)

            For Each myRow In myTable.Rows
                ' A null column leaves the udtClient field as it was, holding the value the
                ' previous row set or whatever udtClient held before the call. For example, if row
                ' 1 has City Leeds and row 2 has a null City, row 2 is checked and saved with City
                ' Leeds. This differs from LoadMeasurementCharts, which resets to Nothing.
                If Not System.DBNull.Value.Equals(myRow("FirstName")) Then udtClient.FirstName = myRow("FirstName")
                If Not System.DBNull.Value.Equals(myRow("LastName")) Then udtClient.LastName = myRow("LastName")
                If Not System.DBNull.Value.Equals(myRow("DateEntered")) Then udtClient.DateEntered = myRow("DateEntered")
                If Not System.DBNull.Value.Equals(myRow("Address1")) Then udtClient.Address1 = myRow("Address1")
                If Not System.DBNull.Value.Equals(myRow("Address2")) Then udtClient.Address2 = myRow("Address2")
                If Not System.DBNull.Value.Equals(myRow("City")) Then udtClient.City = myRow("City")
                If Not System.DBNull.Value.Equals(myRow("State")) Then udtClient.State = myRow("State")
                If Not System.DBNull.Value.Equals(myRow("Zip")) Then udtClient.Zip = myRow("Zip")
                If Not System.DBNull.Value.Equals(myRow("Country")) Then udtClient.Country = myRow("Country")
                If Not System.DBNull.Value.Equals(myRow("Title")) Then udtClient.Title = myRow("Title")
                If Not System.DBNull.Value.Equals(myRow("Company")) Then udtClient.CompanyName = myRow("Company")
                If Not System.DBNull.Value.Equals(myRow("Email")) Then udtClient.Email = myRow("Email")
                If Not System.DBNull.Value.Equals(myRow("URL")) Then udtClient.URL = myRow("URL")
                If Not System.DBNull.Value.Equals(myRow("Phone")) Then udtClient.Telephone = myRow("Phone")
                If Not System.DBNull.Value.Equals(myRow("Fax")) Then udtClient.Fax = myRow("Fax")
                If Not System.DBNull.Value.Equals(myRow("ChartActive")) Then udtClient.ChartActive = myRow("ChartActive")
                If Not System.DBNull.Value.Equals(myRow("Photo")) Then udtClient.Photo = myRow("Photo")
                If Not System.DBNull.Value.Equals(myRow("Notes")) Then udtClient.Notes = myRow("Notes")

                ' This must come after all the assignments, because the check matches on the
                ' FirstName and LastName just set. A client already present is skipped, not
                ' updated.
                If modSaveClients.CheckForClientRecord = False Then modSaveClients.SaveClientRecord()
            Next
        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        Finally
            myTable.Dispose()
        End Try
    End Sub
End Module
