' Copies the company's name, address, contact details and logo from the CompanyInfo row with ID 0
' in the styles database into udtCompany. Each non-NULL column overwrites its field, so the
' previous values survive for NULL columns or a missing row.
Imports System.IO
Imports System.Data.SqlServerCe

Module modSettings

    Private sMsg As String

    Private iResponse As Integer

    ''' <summary>
    ''' Reads the ID 0 company row into udtCompany. With no row or with NULL columns, the existing
    ''' values stay.
    ''' </summary>
    Friend Sub LoadCompanyInfo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        Try
            'look in db and see if company record exists
            sSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            ' if record exists load the company name
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)
                ' Each value is assigned from Object with no explicit conversion, so a column that
                ' cannot convert to its field's type throws here and skips every column after it.
                If Not DBNull.Value.Equals(dr("Company")) Then udtCompany.Name = dr("Company")
                If Not DBNull.Value.Equals(dr("Address1")) Then udtCompany.Address1 = dr("Address1")
                If Not DBNull.Value.Equals(dr("Address2")) Then udtCompany.Address2 = dr("Address2")
                If Not DBNull.Value.Equals(dr("City")) Then udtCompany.City = dr("City")
                If Not DBNull.Value.Equals(dr("State")) Then udtCompany.State = dr("State")
                If Not DBNull.Value.Equals(dr("ZipCode")) Then udtCompany.ZipCode = dr("ZipCode")
                If Not DBNull.Value.Equals(dr("Country")) Then udtCompany.Country = dr("Country")
                If Not DBNull.Value.Equals(dr("Website")) Then udtCompany.Website = dr("Website")
                If Not DBNull.Value.Equals(dr("Phone")) Then udtCompany.Phone = dr("Phone")
                If Not DBNull.Value.Equals(dr("Fax")) Then udtCompany.Fax = dr("Fax")
                If Not DBNull.Value.Equals(dr("Contact")) Then udtCompany.Contact = dr("Contact")
                If Not DBNull.Value.Equals(dr("Email")) Then udtCompany.Email = dr("Email")
                If Not DBNull.Value.Equals(dr("Logo")) Then udtCompany.Logo = dr("Logo")
            End If


        Catch ex As Exception
            Dim sFunction As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sFunction, ex)

        Finally
            ' The table and connection are disposed on every path, including after an error.
            dt.Dispose()
            cn.Dispose()

        End Try

    End Sub

End Module
