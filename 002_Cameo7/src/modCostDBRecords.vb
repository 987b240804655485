' Saves the current cost sheet held in udtCosting to the CostTables table of the specs database,
' and reads it back. Every row is keyed by the sheet name plus udtGlobal.BodyType.
' SaveCostSheetRecord inserts the key row, then relies on UpdateCostSheetRecord to fill every
' other column, so a new sheet needs both steps in that order. Each material list is stored as one
' delimited string per column, and LoadCostSheetRecord splits those strings again, so the save and
' load paths must pick the same separator from gbCommaSep. Each method opens its own connection
' and passes exceptions to GeneralError instead of rethrowing them.
Option Explicit On
Option Strict On

Imports System.Data.SqlServerCe


Module modCostDBRecords

    ''' <summary>
    ''' Returns True when at least one CostTables row already has the current sheet name and body
    ''' type. When no row matches, or when the query throws and the error is reported, it falls
    ''' through and returns the default False.
    ''' </summary>
    Friend Function CheckForCostSheetName() As Boolean

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection

        Dim sSQL As String = ""
        Dim dt As New DataTable

        Try
            sSQL = "SELECT * FROM CostTables WHERE TableName = @TableName " &
                     "AND BodyType = " & udtGlobal.BodyType
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, sConn)
            ' A Nothing name is sent as an empty string, so the parameter always carries a string
            ' value.
            da.SelectCommand.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            ' The connection is never opened here: Fill opens a closed connection itself and
            ' closes it again when done.
            da.Fill(dt)

            ' Only the row count matters here; the contents of the row are not read.
            If dt.Rows.Count = 0 Then
            Else
                CheckForCostSheetName = True
                Exit Function
            End If

        Catch ex As Exception
            ' The method name comes from reflection and is handed to GeneralError with the
            ' exception; the function then returns False.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            ' Disposed in Finally, so the table is released on the found path, on the not-found
            ' path and on the early Exit Function alike.
            dt.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Inserts only the two key columns. Every cost and material column is left to
    ''' UpdateCostSheetRecord, which finds the new row by the same name and body type.
    ''' </summary>
    Friend Sub SaveCostSheetRecord()

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection
        Dim sCmd As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sCmd.Connection = sConn
            sConn.Open()

            ' Only TableName and BodyType are written by this statement; the remaining columns are
            ' unset until the update below runs.
            sSQL = "INSERT INTO CostTables(TableName, BodyType) " & _
                   "VALUES (@TableName, " & udtGlobal.BodyType & ")"
            sCmd.CommandText = sSQL
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            ' Reached only if the insert succeeded, because a throw from ExecuteNonQuery jumps
            ' straight to Catch. UpdateCostSheetRecord opens a second connection of its own while
            ' this one is still open.
            Call UpdateCostSheetRecord()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            ' Close runs after a failed Open or a failed insert as well, so the connection is
            ' released on every path.
            sConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes every value of udtCosting onto the existing row matched by name and body type. If no
    ''' row matches, each UPDATE affects zero rows and nothing is saved, with no error raised. The
    ''' values go out as several statements: the numeric costs first, then one delimited string for
    ''' each material array, then the comments.
    ''' </summary>
    Friend Sub UpdateCostSheetRecord()

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection
        Dim sCmd As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing
        Dim sTemp As String = ""
        Dim sSep As String = ""

        ' The flag maps True to a pipe and False to a comma. This choice must equal the one
        ' LoadCostSheetRecord makes from the same flag, or the stored lists will not split back
        ' into the same items.
        If gbCommaSep = True Then
            sSep = "|"
        Else
            sSep = ","
        End If

        Try
            sCmd.Connection = sConn
            sConn.Open()

            ' Numbers are formatted with the invariant culture, so the decimal mark is always a
            ' period. Under a culture that uses a comma, 12.5 would become 12,5 and break the
            ' comma-separated SET list. TotalMfgCost is stored in the MfgCost column, which
            ' LoadCostSheetRecord maps back the same way.
            sSQL = "UPDATE CostTables SET " & _
                "Patterns0 = " & udtCosting.Patterns0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Patterns1 = " & udtCosting.Patterns1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Fitting0 = " & udtCosting.Fitting0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Fitting1 = " & udtCosting.Fitting1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Sample0 = " & udtCosting.Sample0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Sample1 = " & udtCosting.Sample1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Fabric0 = " & udtCosting.Fabric0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Fabric1 = " & udtCosting.Fabric1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Layout0 = " & udtCosting.Layout0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Layout1 = " & udtCosting.Layout1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Cutting0 = " & udtCosting.Cutting0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Cutting1 = " & udtCosting.Cutting1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Sewing0 = " & udtCosting.Sewing0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Sewing1 = " & udtCosting.Sewing1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Finishing0 = " & udtCosting.Finishing0.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Finishing1 = " & udtCosting.Finishing1.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "MaterialsCost = " & udtCosting.MaterialsCost.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "ILabor = " & udtCosting.ILabor.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "DLabor = " & udtCosting.DLabor.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "ICosts = " & udtCosting.ICosts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "MfgCost = " & udtCosting.TotalMfgCost.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "Margin = " & udtCosting.Margin.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "WholesalePrice = " & udtCosting.WholesalePrice.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "MaterialCount = " & udtCosting.MaterialCount.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & _
                "DateCreated = @DateCreated " & _
                "WHERE TableName = @TableName " & _
                "AND BodyType = " & udtGlobal.BodyType

            sCmd.CommandText = sSQL
            ' One command object is reused for every statement, so its parameters are cleared each
            ' time before the new ones are added.
            sCmd.Parameters.Clear()
            ' A Nothing date or name is sent as an empty string rather than left without a value.
            sCmd.Parameters.AddWithValue("@DateCreated", If(udtCosting.DateCreated, ""))
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material group info
            sTemp = ""
            ' Every item is followed by the separator, including the last. Three groups A, B and C
            ' with a pipe separator give A|B|C|, and the loader needs that trailing separator to
            ' read the last item. When MaterialCount is 0 the loop is skipped and an empty string
            ' is stored.
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialGroup(x)
                sTemp += sSep
            Next

            ' The WHERE key is the same as in the first UPDATE, so this statement and each
            ' material statement below write to that same row.
            sSQL = "UPDATE CostTables SET MaterialGroup = @Value " & _
                   "WHERE TableName = @TableName " & _
                   "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material name info
            sTemp = ""
            ' Names are joined exactly like the groups, one item plus separator for each index
            ' from 0 to MaterialCount - 1.
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialName(x)
                sTemp += sSep
            Next

            sSQL = "UPDATE CostTables SET MaterialName = @Value " & _
                   "WHERE TableName = @TableName " & _
                   "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material quantity info
            sTemp = ""
            ' Quantities are appended as they stand, with no number formatting applied.
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialQuantity(x)
                sTemp += sSep
            Next

            sSQL = "UPDATE CostTables SET MaterialQty = @Value " & _
                    "WHERE TableName = @TableName " & _
                    "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material units info
            sTemp = ""
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialUnits(x)
                sTemp += sSep
            Next

            sSQL = "UPDATE CostTables SET MaterialUnits = @Value " & _
                    "WHERE TableName = @TableName " & _
                    "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material price info
            sTemp = ""
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialPrice(x)
                sTemp += sSep
            Next

            sSQL = "UPDATE CostTables SET MaterialPrice = @Value " & _
                    "WHERE TableName = @TableName " & _
                    "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Setup material subtotal info
            sTemp = ""
            For x As Integer = 0 To udtCosting.MaterialCount - 1
                sTemp += udtCosting.MaterialSubTotal(x)
                sTemp += sSep
            Next

            sSQL = "UPDATE CostTables SET MaterialSubTotal = @Value " & _
                   "WHERE TableName = @TableName " & _
                   "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            sCmd.Parameters.AddWithValue("@Value", sTemp)
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

            'Add comments
            sSQL = "UPDATE CostTables SET Comments = @Value " & _
                   "WHERE TableName = @TableName " & _
                   "AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.Clear()
            ' The comments go into their own column whole, without splitting, so a separator
            ' character in them does not shift the material lists.
            sCmd.Parameters.AddWithValue("@Value", If(udtCosting.Comments, ""))
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            ' Closed whether all statements ran or one threw partway through. Statements that
            ' already ran stay applied, since no transaction wraps them.
            sConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills udtCosting from the row that matches its current Name and udtGlobal.BodyType; if
    ''' nothing matches, udtCosting is left as it was. A column overwrites its field only when it is
    ''' non-null, so a null column keeps whatever value the field already held.
    ''' </summary>
    Friend Sub LoadCostSheetRecord()

        Dim x As Integer
        Dim intLastPos As Integer
        Dim intCurrentPos As Integer
        Dim sTempString As String = ""
        Dim sTemp As String = ""

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim row As DataRow
        Dim sSep As String = ""

        ' Same flag-to-separator mapping as UpdateCostSheetRecord; if gbCommaSep changes between a
        ' save and a load, the lists will not split correctly.
        If gbCommaSep = True Then
            sSep = "|"
        Else
            sSep = ","
        End If

        Try
            sSQL = "SELECT * FROM CostTables WHERE TableName = @TableName " & _
                     "AND BodyType = " & udtGlobal.BodyType
            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, sConn)
            da.SelectCommand.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
            Else
                ' Only the first matching row is read, even if more than one matches.
                row = dt.Rows(0)
                'Load values from Costing Table
                If Not DBNull.Value.Equals(row.Item("DateCreated")) Then udtCosting.DateCreated = CStr(row.Item("DateCreated"))
                If Not DBNull.Value.Equals(row.Item("Patterns0")) Then udtCosting.Patterns0 = CDbl(row.Item("Patterns0"))
                If Not DBNull.Value.Equals(row.Item("Patterns1")) Then udtCosting.Patterns1 = CDbl(row.Item("Patterns1"))
                If Not DBNull.Value.Equals(row.Item("Fitting0")) Then udtCosting.Fitting0 = CDbl(row.Item("Fitting0"))
                If Not DBNull.Value.Equals(row.Item("Fitting1")) Then udtCosting.Fitting1 = CDbl(row.Item("Fitting1"))
                If Not DBNull.Value.Equals(row.Item("Sample0")) Then udtCosting.Sample0 = CDbl(row.Item("Sample0"))
                If Not DBNull.Value.Equals(row.Item("Sample1")) Then udtCosting.Sample1 = CDbl(row.Item("Sample1"))
                If Not DBNull.Value.Equals(row.Item("Fabric0")) Then udtCosting.Fabric0 = CDbl(row.Item("Fabric0"))
                If Not DBNull.Value.Equals(row.Item("Fabric1")) Then udtCosting.Fabric1 = CDbl(row.Item("Fabric1"))
                If Not DBNull.Value.Equals(row.Item("Layout0")) Then udtCosting.Layout0 = CDbl(row.Item("Layout0"))
                If Not DBNull.Value.Equals(row.Item("Layout1")) Then udtCosting.Layout1 = CDbl(row.Item("Layout1"))
                If Not DBNull.Value.Equals(row.Item("Cutting0")) Then udtCosting.Cutting0 = CDbl(row.Item("Cutting0"))
                If Not DBNull.Value.Equals(row.Item("Cutting1")) Then udtCosting.Cutting1 = CDbl(row.Item("Cutting1"))
                If Not DBNull.Value.Equals(row.Item("Sewing0")) Then udtCosting.Sewing0 = CDbl(row.Item("Sewing0"))
                If Not DBNull.Value.Equals(row.Item("Sewing1")) Then udtCosting.Sewing1 = CDbl(row.Item("Sewing1"))
                If Not DBNull.Value.Equals(row.Item("Finishing0")) Then udtCosting.Finishing0 = CDbl(row.Item("Finishing0"))
                If Not DBNull.Value.Equals(row.Item("Finishing1")) Then udtCosting.Finishing1 = CDbl(row.Item("Finishing1"))
                If Not DBNull.Value.Equals(row.Item("MaterialsCost")) Then udtCosting.MaterialsCost = CDbl(row.Item("MaterialsCost"))
                If Not DBNull.Value.Equals(row.Item("ILabor")) Then udtCosting.ILabor = CDbl(row.Item("ILabor"))
                If Not DBNull.Value.Equals(row.Item("ICosts")) Then udtCosting.ICosts = CDbl(row.Item("ICosts"))
                If Not DBNull.Value.Equals(row.Item("DLabor")) Then udtCosting.DLabor = CDbl(row.Item("DLabor"))
                If Not DBNull.Value.Equals(row.Item("MfgCost")) Then udtCosting.TotalMfgCost = CDbl(row.Item("MfgCost"))
                If Not DBNull.Value.Equals(row.Item("Margin")) Then udtCosting.Margin = CDbl(row.Item("Margin"))
                If Not DBNull.Value.Equals(row.Item("WholesalePrice")) Then udtCosting.WholesalePrice = CDbl(row.Item("WholesalePrice"))
                If Not DBNull.Value.Equals(row.Item("Comments")) Then udtCosting.Comments = CStr(row.Item("Comments"))

                'Set values in materials array
                If Not DBNull.Value.Equals(row.Item("MaterialCount")) Then udtCosting.MaterialCount = CInt(row.Item("MaterialCount"))
                ' ReDim takes MaterialCount as the upper bound, so the array has MaterialCount + 1
                ' elements and the loop leaves the last one unset. A null MaterialCount column
                ' leaves the earlier count in place and sizes the arrays by it.
                ReDim udtCosting.MaterialGroup(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialGroup")) Then sTempString = row.Item("MaterialGroup").ToString
                ' InStr and Mid count from 1. intLastPos is 0 only on the first pass, so the
                ' search starts at 1; each later pass starts one past the previous separator. For
                ' A|B|C| with a pipe, the passes find separators at 2, 4 and 6 and extract A, B
                ' and C.
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    ' When no separator is found, sTemp keeps its previous value, so the item
                    ' repeats the one before it, or is empty on the first pass. Because
                    ' intCurrentPos is then 0, the next pass searches again from position 1.
                    If intCurrentPos > 0 Then
                        ' Two adjacent separators give a length of 0, so an empty field loads as
                        ' an empty string.
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialGroup(x) = sTemp
                Next x
                ' All parse state is reset before the next column. Otherwise a nonzero intLastPos
                ' would start the next search partway into the new string, and a null next column
                ' would reuse this column's text.
                sTempString = ""
                sTemp = ""
                intLastPos = 0
                intCurrentPos = 0

                ' Names are split with the same position logic as the groups.
                ReDim udtCosting.MaterialName(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialName")) Then sTempString = CStr(row.Item("MaterialName"))
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    If intCurrentPos > 0 Then
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialName(x) = sTemp
                Next x
                sTempString = ""
                sTemp = ""
                intLastPos = 0
                intCurrentPos = 0

                ' Quantities, units, prices and subtotals are stored as the split text, and
                ' nothing here converts them to numbers.
                ReDim udtCosting.MaterialQuantity(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialQty")) Then sTempString = CStr(row.Item("MaterialQty"))
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    If intCurrentPos > 0 Then
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialQuantity(x) = sTemp
                Next x
                sTempString = ""
                sTemp = ""
                intLastPos = 0
                intCurrentPos = 0

                ReDim udtCosting.MaterialUnits(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialUnits")) Then sTempString = CStr(row.Item("MaterialUnits"))
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    If intCurrentPos > 0 Then
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialUnits(x) = sTemp
                Next x
                sTempString = ""
                sTemp = ""
                intLastPos = 0
                intCurrentPos = 0

                ReDim udtCosting.MaterialPrice(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialPrice")) Then sTempString = CStr(row.Item("MaterialPrice"))
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    If intCurrentPos > 0 Then
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialPrice(x) = sTemp
                Next x
                sTempString = ""
                sTemp = ""
                intLastPos = 0
                intCurrentPos = 0

                ' Last list to split; no reset follows because the method ends after it.
                ReDim udtCosting.MaterialSubTotal(udtCosting.MaterialCount)
                If Not DBNull.Value.Equals(row.Item("MaterialSubTotal")) Then sTempString = row.Item("MaterialSubTotal").ToString
                For x = 0 To udtCosting.MaterialCount - 1
                    If intLastPos = 0 Then
                        intLastPos = 1
                    Else
                        intLastPos = intCurrentPos + 1
                    End If
                    intCurrentPos = InStr(intLastPos, sTempString, sSep, CompareMethod.Binary)
                    If intCurrentPos > 0 Then
                        sTemp = Mid(sTempString, intLastPos, intCurrentPos - intLastPos)
                    End If

                    udtCosting.MaterialSubTotal(x) = sTemp
                Next x


            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            ' Only the table needs disposing here, because Fill has already closed the connection
            ' it opened.
            dt.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Removes the row for the current name and body type; when none matches, the DELETE affects
    ''' zero rows and raises no error.
    ''' </summary>
    Friend Sub DeleteCostSheet()

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection
        Dim sCmd As New SqlServerCe.SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sCmd.Connection = sConn
            sConn.Open()
            sSQL = "DELETE FROM CostTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType
            sCmd.CommandText = sSQL
            sCmd.Parameters.AddWithValue("@TableName", If(udtCosting.Name, ""))
            sCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            sConn.Close()
        End Try

    End Sub


End Module
