' Reads, lists, adds, updates and deletes rows of the Vendors table in the SQL Server Compact
' database named by gsMaterialsData, using the shared udtVendor structure as both input and
' output. Each routine opens its own connection, and any exception is passed to GeneralError along
' with the routine's name rather than being rethrown. Saving is a two-step write: SaveVendorRecord
' inserts the key columns, then UpdateVendorRecord fills in the rest by matching VendorName.
' Update and delete both end by reloading the vendor list box, so the form reflects the change
' even when the write failed.
Imports System.Data.SqlServerCe

Module modVendorsDB
    ''' <summary>
    ''' Rebuilds frmVendors.lstVendors from every Vendors row, passing 1 as the second Add argument
    ''' for active vendors and 0 for inactive ones.
    ''' </summary>
    Friend Sub LoadVendorsListBox()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim vendorTable As DataTable = New DataTable
        Dim vendorDataRow As DataRow
        Dim iRecords As Integer = 0

        ' The list is cleared before querying, so a failed query leaves it empty, and an error
        ' partway through leaves only the rows added so far.
        frmVendors.lstVendors.Items.Clear()

        Try
            sSQL = "SELECT * FROM Vendors"
            Dim Data As New SqlCeDataAdapter(sSQL, dbConnection)
            ' Fill opens and closes the closed connection itself, so no explicit Open or Close is
            ' needed here.
            Data.Fill(vendorTable)
            For Each vendorDataRow In vendorTable.Rows
                ' iRecords counts in step with the For Each, so this reassigns the same row the
                ' loop already supplied.
                vendorDataRow = vendorTable.Rows(iRecords)
                ' With ShowAllVendors set, inactive vendors are listed too but flagged 0. For
                ' example, rows Active=True, Active=False and Active=NULL give flags 1, 0 and 1.
                If udtShow.ShowAllVendors Then
                    If Not DBNull.Value.Equals(vendorDataRow.Item("Active")) Then
                        If CBool(vendorDataRow.Item("Active")) Then
                            frmVendors.lstVendors.Items.Add(CStr(vendorDataRow.Item("VendorName")), 1)
                        Else
                            frmVendors.lstVendors.Items.Add(CStr(vendorDataRow.Item("VendorName")), 0)
                        End If
                    Else
                        ' A NULL Active is treated as active, but a row with an empty name is
                        ' skipped in that case only.
                        If CStr(vendorDataRow.Item("VendorName")) <> "" Then frmVendors.lstVendors.Items.Add(CStr(vendorDataRow.Item("VendorName")), 1)
                    End If
                Else
                    ' Without ShowAllVendors, only rows whose Active is true or NULL are added,
                    ' and inactive rows are left out entirely.
                    If Not DBNull.Value.Equals(vendorDataRow.Item("Active")) Then
                        If CBool(vendorDataRow.Item("Active")) Then
                            frmVendors.lstVendors.Items.Add(CStr(vendorDataRow.Item("VendorName")), 1)
                        End If
                    Else
                        If CStr(vendorDataRow.Item("VendorName")) <> "" Then frmVendors.lstVendors.Items.Add(CStr(vendorDataRow.Item("VendorName")), 1)
                    End If
                End If
                iRecords = iRecords + 1
            Next

        Catch ex As Exception
            ' GetCurrentMethod supplies the routine name, so GeneralError can report where the
            ' failure happened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            vendorTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the vendor combo on frmMaterials with the names of active vendors, or vendors whose
    ''' Active is NULL, skipping empty names.
    ''' </summary>
    Friend Sub LoadVendorsComboBox()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim vendorTable As DataTable = New DataTable
        Dim vendorDataRow As DataRow
        Dim iRecords As Integer = 0

        Try
            sSQL = "SELECT * FROM Vendors"
            Dim Data As New SqlCeDataAdapter(sSQL, dbConnection)
            Data.Fill(vendorTable)
            ' The items are cleared only after Fill succeeds, so a failed query keeps the previous
            ' items in place.
            frmMaterials.cboVendors.Properties.Items.Clear()
            For Each vendorDataRow In vendorTable.Rows
                vendorDataRow = vendorTable.Rows(iRecords)
                ' Unlike the list box, both branches here skip empty names, and inactive vendors
                ' are never offered.
                If Not DBNull.Value.Equals(vendorDataRow.Item("Active")) Then
                    If CBool(vendorDataRow.Item("Active")) Then
                        If CStr(vendorDataRow.Item("VendorName")) <> "" Then
                            frmMaterials.cboVendors.Properties.Items.Add(CStr(vendorDataRow.Item("VendorName")))
                        End If
                    End If
                Else
                    If CStr(vendorDataRow.Item("VendorName")) <> "" Then
                        frmMaterials.cboVendors.Properties.Items.Add(CStr(vendorDataRow.Item("VendorName")))
                    End If
                End If
                iRecords = iRecords + 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            vendorTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one Vendors row has udtVendor.VendorName. It returns False both
    ''' when there is no match and when the query throws.
    ''' </summary>
    Friend Function CheckForVendorRecord() As Boolean

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim dTable As DataTable = New DataTable

        ' The False default is what callers receive after an exception, because the Catch does not
        ' set a result.
        CheckForVendorRecord = False

        Try
            sSQL = "SELECT * FROM Vendors WHERE VendorName = @VendorName"
            Dim Data As New SqlCeDataAdapter(sSQL, dbConnection)
            ' A Nothing name is sent as an empty string, so the query then looks for rows whose
            ' name is empty.
            Data.SelectCommand.Parameters.AddWithValue("@VendorName", If(udtVendor.VendorName, ""))
            Data.Fill(dTable)

            If dTable.Rows.Count <> 0 Then
                CheckForVendorRecord = True
                ' Leaving the function from inside the Try still runs the Finally, so the table is
                ' disposed.
                Exit Function
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dTable.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts a new vendor with only AccountNum and VendorName, then delegates the remaining
    ''' columns to UpdateVendorRecord.
    ''' </summary>
    Friend Sub SaveVendorRecord()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim dbcmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            dbcmd.Connection = dbConnection
            dbConnection.Open()
            ' Only the two key columns are inserted here. Every other column starts at the table's
            ' default until the update below runs.
            sSQL = "INSERT INTO Vendors(AccountNum, VendorName) " &
            "VALUES (@AccountNum, @VendorName)"
            dbcmd.CommandText = sSQL
            dbcmd.Parameters.AddWithValue("@AccountNum", If(udtVendor.AccountNum, ""))
            dbcmd.Parameters.AddWithValue("@VendorName", If(udtVendor.VendorName, ""))
            dbcmd.ExecuteNonQuery()
            ' This call must come after ExecuteNonQuery, because the update finds the row by
            ' VendorName. If the insert throws, control goes to the Catch and the update is
            ' skipped. The update opens a second connection while this one is still open.
            UpdateVendorRecord()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dbConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every editable column from udtVendor into the Vendors row or rows matching
    ''' VendorName, then reloads the list box.
    ''' </summary>
    Friend Sub UpdateVendorRecord()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim dbcmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            dbcmd.Connection = dbConnection
            dbConnection.Open()
            sSQL = "UPDATE Vendors " &
            "SET DateEntered = @DateEntered" &
            ", Contact = @Contact" &
            ", Address1 = @Address1" &
            ", Address2 = @Address2" &
            ", City = @City" &
            ", State = @State" &
            ", ZipCode = @ZipCode" &
            ", Country = @Country" &
            ", Email = @Email" &
            ", Website = @Website" &
            ", Telephone = @Telephone" &
            ", Fax = @Fax" &
            ", Active = @Active" &
            ", Notes = @Notes" &
            ", TaxID = @TaxID" &
            ", Terms = @Terms " &
            "WHERE VendorName = @VendorName"
            dbcmd.CommandText = sSQL
            ' DateEntered is converted to text with the invariant culture before it is stored.
            dbcmd.Parameters.AddWithValue("@DateEntered", udtVendor.DateEntered.ToString(Globalization.CultureInfo.InvariantCulture))
            dbcmd.Parameters.AddWithValue("@Contact", If(udtVendor.ContactName, ""))
            dbcmd.Parameters.AddWithValue("@Address1", If(udtVendor.Address1, ""))
            dbcmd.Parameters.AddWithValue("@Address2", If(udtVendor.Address2, ""))
            dbcmd.Parameters.AddWithValue("@City", If(udtVendor.City, ""))
            dbcmd.Parameters.AddWithValue("@State", If(udtVendor.State, ""))
            dbcmd.Parameters.AddWithValue("@ZipCode", If(udtVendor.Zip, ""))
            dbcmd.Parameters.AddWithValue("@Country", If(udtVendor.Country, ""))
            dbcmd.Parameters.AddWithValue("@Email", If(udtVendor.Email, ""))
            dbcmd.Parameters.AddWithValue("@Website", If(udtVendor.URL, ""))
            dbcmd.Parameters.AddWithValue("@Telephone", If(udtVendor.Telephone, ""))
            dbcmd.Parameters.AddWithValue("@Fax", If(udtVendor.Fax, ""))
            ' Active is written as the text from CStr, which LoadVendorRecord and the list loaders
            ' read back with CBool.
            dbcmd.Parameters.AddWithValue("@Active", CStr(udtVendor.VendorActive))
            dbcmd.Parameters.AddWithValue("@Notes", If(udtVendor.Notes, ""))
            dbcmd.Parameters.AddWithValue("@TaxID", If(udtVendor.TaxID, ""))
            dbcmd.Parameters.AddWithValue("@Terms", If(udtVendor.Terms, ""))
            ' The WHERE clause matches on name alone, so every row sharing this VendorName
            ' receives the same values, and a name with no row changes nothing.
            dbcmd.Parameters.AddWithValue("@VendorName", If(udtVendor.VendorName, ""))
            dbcmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dbConnection.Close()
        End Try

        ' This call sits outside the Try, so the list box is refreshed whether or not the update
        ' succeeded.
        LoadVendorsListBox()

    End Sub

    ''' <summary>
    ''' Copies the first Vendors row matching udtVendor.VendorName into udtVendor's other fields.
    ''' When no row matches, udtVendor is left as it was.
    ''' </summary>
    Friend Sub LoadVendorRecord()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim sSQL As String = ""
        Dim vendorTable As DataTable = New DataTable
        Dim vendorDataRow As DataRow

        Try
            sSQL = "SELECT * FROM Vendors WHERE VendorName = @VendorName"
            Dim Data As New SqlCeDataAdapter(sSQL, dbConnection)
            Data.SelectCommand.Parameters.AddWithValue("@VendorName", If(udtVendor.VendorName, ""))
            Data.Fill(vendorTable)

            If vendorTable.Rows.Count <> 0 Then
                ' Only row 0 is read, even if several rows share the name.
                vendorDataRow = vendorTable.Rows(0)
                ' Columns that are NULL are not assigned, so those fields keep whatever udtVendor
                ' held before, possibly from a previously loaded vendor.
                If Not DBNull.Value.Equals(vendorDataRow.Item("AccountNum")) Then
                    udtVendor.AccountNum = CStr(vendorDataRow.Item("AccountNum"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Contact")) Then
                    udtVendor.ContactName = CStr(vendorDataRow.Item("Contact"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Address1")) Then
                    udtVendor.Address1 = CStr(vendorDataRow.Item("Address1"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Address2")) Then
                    udtVendor.Address2 = CStr(vendorDataRow.Item("Address2"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("City")) Then
                    udtVendor.City = CStr(vendorDataRow.Item("City"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("State")) Then
                    udtVendor.State = CStr(vendorDataRow.Item("State"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("ZipCode")) Then
                    udtVendor.Zip = CStr(vendorDataRow.Item("ZipCode"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Country")) Then
                    udtVendor.Country = CStr(vendorDataRow.Item("Country"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Email")) Then
                    udtVendor.Email = CStr(vendorDataRow.Item("Email"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Telephone")) Then
                    udtVendor.Telephone = CStr(vendorDataRow.Item("Telephone"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Fax")) Then
                    udtVendor.Fax = CStr(vendorDataRow.Item("Fax"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Website")) Then
                    udtVendor.URL = CStr(vendorDataRow.Item("Website"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("DateEntered")) Then
                    ' DateEntered is trimmed, so surrounding spaces in the stored text are
                    ' removed.
                    udtVendor.DateEntered = Trim(CStr(vendorDataRow.Item("DateEntered")))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Active")) Then
                    ' CBool accepts the "True" or "False" text that UpdateVendorRecord stores.
                    udtVendor.VendorActive = CBool(vendorDataRow.Item("Active"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Notes")) Then
                    udtVendor.Notes = CStr(vendorDataRow.Item("Notes"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("TaxID")) Then
                    udtVendor.TaxID = CStr(vendorDataRow.Item("TaxID"))
                End If
                If Not DBNull.Value.Equals(vendorDataRow.Item("Terms")) Then
                    udtVendor.Terms = CStr(vendorDataRow.Item("Terms"))
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            vendorTable.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every Vendors row whose name equals udtVendor.VendorName, then reloads the list box.
    ''' </summary>
    Friend Sub DeleteVendorRecord()

        Dim dbConnection As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
        Dim dbcmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            dbcmd.Connection = dbConnection
            dbConnection.Open()
            sSQL = "DELETE FROM Vendors " &
            "WHERE VendorName = @VendorName"
            dbcmd.CommandText = sSQL
            ' Nothing becomes an empty string, so only rows with an empty name could be deleted in
            ' that case.
            dbcmd.Parameters.AddWithValue("@VendorName", If(udtVendor.VendorName, ""))
            dbcmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dbConnection.Close()
        End Try

        ' The reload runs after the Finally, regardless of whether the delete succeeded.
        LoadVendorsListBox()

    End Sub

End Module
