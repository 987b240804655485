Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors

Module modSizeRangesDBRecords
	Friend Sub LoadSizeRangesListBox()

		'*******************************************************************************
		'Purpose:  This Procedure loads the Size Range Names into ListBox for the
		'           current Body Type

		'Assumes:  udtGlobal.BodyType has been loaded

		'Returns: Nothing
		'*******************************************************************************

		Dim ocn As SqlCeConnection
		Dim strSQL As String
		Dim dt As DataTable
		Dim dtRow As DataRow
		Dim intRow As Integer

		ocn = New SqlCeConnection(gsGradingData)

		strSQL = ""
		dt = New DataTable()
		intRow = 0

		Try
			' The ASTM import saves its size range through SaveSizeRangeRecord with no size range
			' screen open; then there is no list to refill.
			If modControlArrays.lstSizeRanges Is Nothing Then Exit Sub

			strSQL = "SELECT * FROM SizeRanges"

			Dim da As New SqlCeDataAdapter(strSQL, ocn)

			' Fill opens and closes the connection itself when it is not already open.
			da.Fill(dt)

			modControlArrays.lstSizeRanges.Items.Clear()

			For Each dtRow In dt.Rows
				' intRow stays in step with the For Each, so this fetches the same row the loop
				' already holds.
				dtRow = dt.Rows(intRow)

				'add list items that match with the current body on the left
				If CType(dtRow!BodyType, Integer) = udtGlobal.BodyType Then
					modControlArrays.lstSizeRanges.Items.Add(CType(dtRow!SizeRangeName, String))
				End If

				intRow += 1
			Next

		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			dt.Dispose()
		End Try
	End Sub

	Friend Sub LoadSizeRangesComboBox()

		'*******************************************************************************
		'Purpose:  This Procedure loads the Items into CBO for the current Body Type

		'Assumes:  udtGlobal.BodyType has been loaded

		'Returns: Nothing
		'*******************************************************************************

		Dim ocn As SqlCeConnection
		Dim strSQL As String
		Dim dt As DataTable
		Dim dtRow As DataRow
		Dim intRow As Integer

		ocn = New SqlCeConnection(gsGradingData)

		strSQL = ""
		dt = New DataTable()
		intRow = 0

		Try
			strSQL = "SELECT * FROM SizeRanges"

			Dim da As New SqlCeDataAdapter(strSQL, ocn)

			da.Fill(dt)

			modControlArrays.cboSizeRange.Properties.Items.Clear()

			For Each dtRow In dt.Rows
				' intRow stays in step with the For Each, so this fetches the same row the loop
				' already holds.
				dtRow = dt.Rows(intRow)

				'add list items that match with the current body on the left
				If CType(dtRow!BodyType, Integer) = udtGlobal.BodyType Then
					modControlArrays.cboSizeRange.Properties.Items.Add(CType(dtRow!SizeRangeName, String))
				End If

				intRow += 1
			Next

		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			dt.Dispose()
		End Try
	End Sub

	Friend Sub SaveSizeRangeRecord()

		'*********************************************************************************
		'Purpose: This procedure stores a new size range record.

		'Parameters: None

		'Returns: Nothing
		'*********************************************************************************

		Dim ocn As New SqlCeConnection(gsGradingData)
		Dim ocm As New SqlCeCommand
		Dim strSQL As String

		Try

			ocm.Connection = ocn

			ocn.Open()
			strSQL = Nothing

			'Insert the basic Size Range Record By Name (can't update what isn't there)
			strSQL = "INSERT INTO SizeRanges(SizeRangeName, BodyType, SizeCount, BaseSize, " & "iBaseSize) VALUES (@SizeRangeName, " & udtGlobal.BodyType & ", " & udtSizeRange.SizeCount & ", @BaseSize, " & udtSizeRange.iBaseSize & ")"
			ocm.CommandText = strSQL
			ocm.Parameters.Clear()
			' A null name or base size is stored as an empty string instead of NULL.
			ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
			ocm.Parameters.AddWithValue("@BaseSize", If(udtSizeRange.BaseSizeName, ""))
			ocm.ExecuteNonQuery()

			' Writes SizeCount + 1 size and colour columns (Size0 to SizeN), so Sizes and Colors
			' must have at least SizeCount + 1 elements or indexing throws.
			For Ix As Integer = 0 To udtSizeRange.SizeCount

				'Write the Sizes and size colors out to the database
				strSQL = "UPDATE SizeRanges SET Size" & CType(Ix, String) & " = @Size " & "WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
				ocm.CommandText = strSQL
				' The command object is reused, so the previous parameters are cleared before each
				' statement.
				ocm.Parameters.Clear()
				ocm.Parameters.AddWithValue("@Size", If(udtSizeRange.Sizes(Ix), ""))
				ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
				ocm.ExecuteNonQuery()

				' The colour is written as the text of its ARGB integer, which LoadSizeRangeRecord
				' reads back with Color.FromArgb.
				strSQL = "UPDATE SizeRanges SET Color" & CType(Ix, String) & " = '" & CType(udtSizeRange.Colors(Ix).ToArgb(), String) & "' " & "WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
				ocm.CommandText = strSQL
				ocm.Parameters.Clear()
				ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
				ocm.ExecuteNonQuery()
			Next

			' Refreshes the list so the new name appears for the current body type.
			LoadSizeRangesListBox()

		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			ocn.Close()
		End Try
	End Sub

	Friend Sub UpdateSizeRangeRecord()

		'*********************************************************************************
		'Purpose: This procedure updates a size range record.

		'Parameters: None

		'Returns: Nothing
		'*********************************************************************************

		Dim ocn As New System.Data.SqlServerCe.SqlCeConnection(gsGradingData)
		Dim ocm As New System.Data.SqlServerCe.SqlCeCommand
		Dim strSQL As String
		Dim Ix As Integer
		Dim strKey As String

		strKey = ""

		Try

			ocm.Connection = ocn

			ocn.Open()
			strSQL = Nothing

			' Each field is updated with its own statement on one open connection. If no row
			' matches the name and body type, each statement affects nothing and no error is
			' raised.
			strSQL = "UPDATE SizeRanges SET SizeCount = " & udtSizeRange.SizeCount & " WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
			ocm.CommandText = strSQL
			ocm.Parameters.Clear()
			ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
			ocm.ExecuteNonQuery()

			strSQL = "UPDATE SizeRanges SET BaseSize = @BaseSize " & "WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
			ocm.CommandText = strSQL
			ocm.Parameters.Clear()
			ocm.Parameters.AddWithValue("@BaseSize", If(udtSizeRange.BaseSizeName, ""))
			ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
			ocm.ExecuteNonQuery()

			strSQL = "UPDATE SizeRanges SET iBaseSize = " & udtSizeRange.iBaseSize & "" & " WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
			ocm.CommandText = strSQL
			ocm.Parameters.Clear()
			ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
			ocm.ExecuteNonQuery()

			'Write the Sizes and size colors out to the database
			For Ix = 0 To udtSizeRange.SizeCount

				strSQL = "UPDATE SizeRanges SET Size" & Ix & " = @Size " & "WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
				ocm.CommandText = strSQL
				ocm.Parameters.Clear()
				ocm.Parameters.AddWithValue("@Size", If(udtSizeRange.Sizes(Ix), ""))
				ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
				ocm.ExecuteNonQuery()

				strSQL = "UPDATE SizeRanges SET Color" & Ix & " = '" & udtSizeRange.Colors(Ix).ToArgb() & "'" & "WHERE SizeRangeName = @SizeRangeName " & "AND BodyType = " & udtGlobal.BodyType
				ocm.CommandText = strSQL
				ocm.Parameters.Clear()
				ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
				ocm.ExecuteNonQuery()
			Next
		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			ocn.Close()
		End Try
	End Sub

	Friend Function CheckForSizeRangeName() As Boolean

		'*********************************************************************************
		'Purpose: Check if Size Range is present for the Body Type

		'Parameters: Nothing

		'Returns: Boolean
		'*********************************************************************************

		Dim ocn As SqlCeConnection
		Dim strSQL As String
		Dim dt As DataTable

		ocn = New SqlCeConnection(gsGradingData)

		strSQL = ""

		dt = New DataTable()

		Try
			strSQL = "SELECT * FROM SizeRanges WHERE SizeRangeName = @SizeRangeName AND BodyType = " & udtGlobal.BodyType

			Dim da As New SqlCeDataAdapter(strSQL, ocn)
			da.SelectCommand.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))

			da.Fill(dt)

			' The function result stays False when no row matches or when the query throws.
			If dt.Rows.Count <> 0 Then
				CheckForSizeRangeName = True
			End If
		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			dt.Dispose()
		End Try
	End Function

	Friend Sub LoadSizeRangeRecord()

		'********************************************************************************
		'Purpose:  This procedure retrieves the size range record for the current
		'           size range name and body type.

		'Parameters: Nothing

		'Returns: Nothing
		'*********************************************************************************

		Dim ocn As SqlCeConnection
		Dim strSQL As String
		Dim dt As DataTable

		ocn = New SqlCeConnection(gsGradingData)

		strSQL = ""

		dt = New DataTable()

		Try
			strSQL = "SELECT * FROM SizeRanges WHERE SizeRangeName = @SizeRangeName AND BodyType = " & udtGlobal.BodyType

			Dim da As New SqlCeDataAdapter(strSQL, ocn)
			da.SelectCommand.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))

			da.Fill(dt)

			'Correct..do load data
			If dt.Rows.Count <> 0 Then
				Dim dtRow As DataRow
				dtRow = dt.Rows(0)

				'load the retrieved record to the class global variables
				If Not System.DBNull.Value.Equals(dtRow!BaseSize) Then
					udtSizeRange.BaseSizeName = CType(dtRow!BaseSize, String)
				End If

				If Not System.DBNull.Value.Equals(dtRow!iBaseSize) Then
					udtSizeRange.iBaseSize = CType(dtRow!iBaseSize, Integer)
				End If

				If Not System.DBNull.Value.Equals(dtRow!SizeCount) Then
					udtSizeRange.SizeCount = CType(dtRow!SizeCount, Integer)
				End If

				' ReDim to SizeCount gives SizeCount + 1 elements (0 To SizeCount). The loop fills
				' only 0 To SizeCount - 1, so the last element keeps its default. If SizeCount is
				' 5, Sizes has six slots and slots 0 to 4 are loaded.
				ReDim udtSizeRange.Sizes(udtSizeRange.SizeCount)

				For Ix As Integer = 0 To udtSizeRange.SizeCount - 1

					'load the Sizes into the array
					If Not System.DBNull.Value.Equals(dtRow(Ix + 3)) Then
						udtSizeRange.Sizes(Ix) = CType(dtRow(Ix + 3), String)
					End If
				Next

				ReDim udtSizeRange.Colors(udtSizeRange.SizeCount)

				For Ix As Integer = 0 To udtSizeRange.SizeCount - 1

					'load the Color into the array
					If Not System.DBNull.Value.Equals(dtRow(Ix + 23)) Then
						' Colours are stored as the signed ARGB integer written by the save and
						' update routines. For example, Color.Red is stored as -65536 and rebuilt
						' here.
						udtSizeRange.Colors(Ix) = Color.FromArgb(CType(dtRow(Ix + 23), Integer))
					End If
				Next
			End If
		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			dt.Dispose()
		End Try
	End Sub

	Friend Sub DeleteSizeRange()

		'******************************************************************************
		'Purpose: This procedure deletes a size range record.

		'Parameters: Nothing

		'Returns: Nothing
		'******************************************************************************

		Dim ocn As SqlCeConnection
		Dim ocm As SqlCeCommand
		Dim strSQL As String

		ocn = New SqlCeConnection(gsGradingData)
		ocm = New SqlCeCommand()

		strSQL = Nothing

		Try
			ocm.Connection = ocn
			ocn.Open()

			'Should be PROPERLY validated earlier.
			strSQL = "DELETE FROM SizeRanges WHERE SizeRangeName = @SizeRangeName AND BodyType = " & udtGlobal.BodyType
			ocm.CommandText = strSQL
			ocm.Parameters.AddWithValue("@SizeRangeName", If(udtSizeRange.SizeRangeName, ""))
			ocm.ExecuteNonQuery()
			' Reloads the list so the deleted name is removed. The delete runs even if no such row
			' exists.
			LoadSizeRangesListBox()
		Catch ex As Exception
			Dim S_PROC As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(S_PROC, ex)
		Finally
			ocn.Close()
		End Try
	End Sub
End Module
