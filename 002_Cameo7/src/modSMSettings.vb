' Fills the style-settings combo boxes from the styles database and reports whether the current
' style's garment type is custom. Each routine reads a whole table through a SqlCeDataAdapter on
' gsStylesData into a DataTable. It then adds one item per row. The garment-type routines keep
' only rows whose BodyType equals udtGlobal.BodyType. The "Show" variants place an extra "All"
' entry ahead of the rows. Errors go to GeneralError, and the DataTable is disposed in Finally.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Controls

Friend Module modSMSettings
	
	Friend Sub LoadGarmentTypeCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

        ' Clearing before the query means a failed read leaves this combo empty rather than
        ' holding the previous list.
        cboGarmentType.Properties.Items.Clear()
		
		Try
			
            SQL = "SELECT * FROM GarmentType"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            ' Fill opens and closes a closed connection by itself, so no explicit Open or Close is
            ' needed here.
            adStyle.Fill(rsTemp)

			For Each rsRow In rsTemp.Rows
				' lRow counts in step with the For Each, so this fetches the same row the loop
				' already holds; lRow must rise on every pass to stay aligned.
				rsRow = rsTemp.Rows(lRow)
                ' Custom rows get image index 0 and built-in rows image index 1. Both use the
                ' garment type name as text and value, and both skip rows of other body types.
                If CBool(rsRow("Custom")) = True Then
                    If CInt(rsRow("BodyType")) = udtGlobal.BodyType Then cboGarmentType.Properties.Items.Add(New ImageComboBoxItem(rsRow("GarmentType").ToString, CStr(rsRow("GarmentType")), 0))
                Else
                    If CInt(rsRow("BodyType")) = udtGlobal.BodyType Then cboGarmentType.Properties.Items.Add(New ImageComboBoxItem(rsRow("GarmentType").ToString, CStr(rsRow("GarmentType")), 1))
                End If
                lRow += 1
			Next
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try
		
	End Sub

    ''' <summary>
    ''' Returns False when no row matches, when the read fails, or when the matched row's Custom is
    ''' false.
    ''' </summary>
    Friend Function CheckForCustomGarmentType() As Boolean
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim SQL As String = ""

        CheckForCustomGarmentType = False

        Try

            ' BodyType is joined into the SQL as a number, while the garment type goes in as a
            ' parameter; a Nothing sGarmentType is sent as an empty string.
            SQL = "SELECT * FROM GarmentType WHERE GarmentType = @GarmentType AND BodyType = " & udtGlobal.BodyType
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.SelectCommand.Parameters.AddWithValue("@GarmentType", If(udtStyle.sGarmentType, ""))
            adStyle.Fill(rsTemp)

            If rsTemp.Rows.Count <> 0 Then
                ' Only the first matching row decides the result; any further duplicates are
                ' ignored.
                rsRow = rsTemp.Rows(0)
                CheckForCustomGarmentType = CBool(rsRow("Custom"))
                Exit Function
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try
    End Function

    Friend Sub LoadShowGarmentTypeCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

        Try
						
            SQL = "SELECT * FROM GarmentType"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.Fill(rsTemp)

            ' The list is cleared only after Fill succeeds, so a failed read keeps whatever items
            ' were there before.
            cboShowGarment.Properties.Items.Clear()
            ' "All" sits at index 0, so the garment types from the table start at index 1.
            cboShowGarment.Properties.Items.Add("All")

            For Each rsRow In rsTemp.Rows
                rsRow = rsTemp.Rows(lRow)
                If CInt(rsRow("BodyType")) = udtGlobal.BodyType Then cboShowGarment.Properties.Items.Add(CStr(rsRow("GarmentType")))
                lRow += 1
            Next
            
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try

    End Sub

	Friend Sub LoadSeasonCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

		Try

            ' Seasons are not filtered by body type and appear in the order the query returns
            ' them.
            SQL = "SELECT * FROM Seasons"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.Fill(rsTemp)
			
            cboSeasons.Properties.Items.Clear()

            For Each rsRow In rsTemp.Rows
                rsRow = rsTemp.Rows(lRow)
                ' A null Season makes CStr throw, which ends the loop with only the earlier
                ' seasons added.
                cboSeasons.Properties.Items.Add(CStr(rsRow("Season")))
                lRow += 1
            Next
			
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try
    End Sub

    Friend Sub LoadShowSeasonCombo()
        Dim cnStyle As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim SQL As String = ""
        Dim adStyle As SqlServerCe.SqlCeDataAdapter
        Dim rsTemp As New DataTable
        Dim rsRow As DataRow
        Dim lRow As Integer = 0

        Try

            SQL = "SELECT * FROM Seasons"
            adStyle = New SqlCeDataAdapter(SQL, cnStyle)
            adStyle.Fill(rsTemp)

            cboShowSeason.Properties.Items.Clear()
            ' As with the garment filter, "All" takes index 0 ahead of the season names.
            cboShowSeason.Properties.Items.Add("All")

            For Each rsRow In rsTemp.Rows
                rsRow = rsTemp.Rows(lRow)
                cboShowSeason.Properties.Items.Add(CStr(rsRow("Season")))
                lRow += 1
            Next
            
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            rsTemp.Dispose()
        End Try
    End Sub
End Module
