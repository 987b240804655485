Imports System.Data.SqlServerCe
Module modCollectionsDB
    ''' <summary>
    ''' Finds the Styles row whose StyleName and Collection match the current style, using a null
    ''' name as empty text, and copies its garment type and image name into the globals.
    ''' </summary>
    Friend Sub LoadCollectionsRecord()
        Dim cnn As New SqlCeConnection(gsCollectionsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim SQLReader As SqlCeDataAdapter
        Dim dr As DataRow

        Try
            sSQL = "SELECT * FROM Styles WHERE StyleName = @StyleName AND Collection = @Collection"
            SQLReader = New SqlCeDataAdapter(sSQL, cnn)
            SQLReader.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyleText.UStyle, ""))
            SQLReader.SelectCommand.Parameters.AddWithValue("@Collection", If(udtStyle.CollectionName, ""))
            SQLReader.Fill(dt)

            ' Only the first matching row is read; a column holding DBNull leaves the global value
            ' it would set unchanged.
            If dt.Rows.Count Then
                dr = dt.Rows(0)
                If Not System.DBNull.Value.Equals(dr.Item("GarmentType")) Then giGarmentType = dr.Item("GarmentType")
                If Not System.DBNull.Value.Equals(dr.Item("ImageName")) Then udtStyle.FrontView = dr.Item("ImageName")
            End If
            ' Runs even when no row matched, so the style is flagged as a collection style unless
            ' the query threw.
            udtStyle.IsCollectionStyle = True
        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        Finally
            dt.Dispose()
            cnn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Fills lstMainStyles with the style name of every Styles row whose Collection equals
    ''' sCollection, in ID order, each shown with image index 1.
    ''' </summary>
    Friend Sub LoadHistoricCollectionsListBox(ByVal sCollection As String)
        Dim cnn As New SqlCeConnection(gsCollectionsData)
        Dim SQLReader As SqlCeDataAdapter
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim I As Integer = 0
        Dim sCol As String = ""

        Dim imageIndex As Integer = 1

        Try
            sSQL = "SELECT * FROM Styles ORDER BY ID"
            SQLReader = New SqlCeDataAdapter(sSQL, cnn)
            SQLReader.Fill(dt)
            lstMainStyles.Items.Clear()
            For Each dr In dt.Rows
                dr = dt.Rows(I)
                ' A DBNull Collection or StyleName makes CStr throw, which ends the loop and
                ' leaves only the names added so far.
                If CStr(dr.Item("Collection")) = sCollection Then
                    lstMainStyles.Items.Add(CStr(dr.Item("StyleName")), imageIndex)
                End If
                I = I + 1
            Next
        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a comma-separated collection list from the remote registration form, stores it in
    ''' gsCollectionList and records a local license row for each collection that is not yet
    ''' licensed.
    ''' </summary>
    Friend Sub GetCollections()
        Dim sList As String = ""
        Dim idx As Integer = 0
        Dim i As Integer = 0
        Dim gi2 As String = ""
        Dim sItemID As String = ""
        Dim p As Integer = 0

        Try
            ' Reset first so a failed web call leaves the count at zero.
            udtGlobal.NumCollections = 0

            Dim WebFormURL As String = "https://licensing.example/SL/getregdata.asp"
            Dim GRD As New com.softwarekey.Client.Compatibility.ProtectionPLUS4.GetRegData(WebFormURL)

            GRD.LicenseID = udtGlobal.LicenseID
            GRD.Password = udtGlobal.LicensePW

            Dim ok As Boolean = GRD.CallWebForm
            If ok Then
                sList = GRD.UserDefinedString5
                sList = RTrim(sList)
                sList = RTrim(sList)
                ' Get number of items in gsCollectionList$():
                idx = InstrCount(sList, ",")
                ' The count of commas sets the number of entries, so each name must end with a
                ' comma: "A,B," gives idx 2, entries A and B, and text after the last comma is not
                ' read.
                ReDim gsCollectionList(0 To idx)
                udtGlobal.NumCollections = idx
                If udtGlobal.NumCollections > 0 Then
                    For j As Integer = 0 To idx - 1
                        ' The first pass starts at character 1; later passes start just past the
                        ' previous comma.
                        If i = 0 Then i = 1 Else i = (p + 1)
                        p = InStr(i, sList, ",")

                        ' For "A,B," the second pass has i = 3 and p = 4, so Mid takes one
                        ' character, "B".
                        If p > 0 Then gi2 = Mid$(sList, i, p - i)
                        If gi2 <> "" Then
                            gsCollectionList(j) = gi2
                        End If
                    Next j
                    For j As Integer = 0 To idx - 1
                        ' Now check to see if current computer is licensed for this collection:
                        If Not IsLicensed(gsCollectionList(j)) Then UpdateLicenseDB(gsCollectionList(j))
                    Next j
                End If
            End If
        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a Licenses row in the styles database that pairs this collection with the current
    ''' license ID and password.
    ''' </summary>
    Private Sub UpdateLicenseDB(ByVal sItemID As String)
        Dim cnn As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim cmd = New SqlCeCommand

        Try
            ' Skips the insert when any row for the collection already exists, so each collection
            ' name gets at most one row.
            If Not CheckForLicensedCollectionRecord(sItemID) Then
                cmd.Connection = cnn
                cnn.Open()
                cmd.CommandText = "INSERT INTO Licenses(CollectionName, LicenseID, Password) VALUES (@CollectionName, @LicenseID, @Password)"
                cmd.Parameters.AddWithValue("@CollectionName", If(sItemID, ""))
                cmd.Parameters.AddWithValue("@LicenseID", CStr(udtGlobal.LicenseID))
                cmd.Parameters.AddWithValue("@Password", If(udtGlobal.LicensePW, ""))
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the styles database has any Licenses row for this collection, whatever its
    ''' license ID or password; a query error returns False.
    ''' </summary>
    Private Function CheckForLicensedCollectionRecord(ByVal sItemID As String) As Boolean
        Dim cnn As New SqlCeConnection(gsStylesData)
        Dim SQLReader As SqlCeDataAdapter
        Dim sSQL As String = ""
        Dim dt As New DataTable

        CheckForLicensedCollectionRecord = False
        Try
            sSQL = "SELECT * FROM Licenses WHERE CollectionName = @CollectionName"
            SQLReader = New SqlCeDataAdapter(sSQL, cnn)
            SQLReader.SelectCommand.Parameters.AddWithValue("@CollectionName", If(sItemID, ""))
            SQLReader.Fill(dt)
            If dt.Rows.Count Then
                CheckForLicensedCollectionRecord = True
            End If
        Catch ex As Exception
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns True for the fixed collection names and whenever gbReleaseMode is off, without
    ''' touching the database; otherwise a stored row must match.
    ''' </summary>
    Friend Function IsLicensed(ByVal sCollectionName As String) As Boolean
        Dim cnn As New SqlCeConnection(gsStylesData)
        Dim SQLReader As SqlCeDataAdapter
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        IsLicensed = False
        Select Case sCollectionName
            Case "PMB01-C", "PMB02-C", "PMB03-C", "PMB04-C"
                'They are grand-fathered into the program
                IsLicensed = True
                Exit Function
        End Select
        If Not gbReleaseMode Then
            IsLicensed = True
            Exit Function
        End If

        Try
            sSQL = "SELECT * FROM Licenses WHERE CollectionName = @CollectionName"
            SQLReader = New SqlCeDataAdapter(sSQL, cnn)
            SQLReader.SelectCommand.Parameters.AddWithValue("@CollectionName", If(sCollectionName, ""))
            SQLReader.Fill(dt)
            Dim I As Integer = dt.Rows.Count
            If I > 0 Then
                dr = dt.Rows(0)
                ' All three values of the first row must equal the collection name and the current
                ' license ID and password; And evaluates every conversion, so a DBNull in any
                ' column throws and the result stays False.
                If CStr(dr.Item("CollectionName")) = sCollectionName And CInt(dr.Item("LicenseID")) = udtGlobal.LicenseID And CStr(dr.Item("Password")) = udtGlobal.LicensePW Then
                    IsLicensed = True
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' On any error the function returns the False set at its start.
            modErrorCodes.GeneralError("Is Licensed", ex)
        Finally
            dt.Dispose()
        End Try     ' Reg data
    End Function
End Module
