' Keeps named color palettes in the ColorPalettes table of the materials database and moves them
' to and from the shared udtColor record. Each routine opens its own connection from
' gsMaterialsData and identifies the palette by udtColor.Name, with a null name sent as an empty
' string. Saving inserts a row holding only the name, then UpdateColorRecord fills in the count
' and each color's ARGB value, code and name, and the list box on frmColors is reloaded. Loading
' reads the same columns back by position, and errors in every routine are passed to GeneralError
' rather than thrown.
Imports System.Data.SqlServerCe

Module modColorPalettes


	''' <summary>
	''' Rebuilds frmColors.lstPalettes with one entry per row, showing the Name column.
	''' </summary>
	Friend Sub LoadColorsListBox()

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim daADO As SqlCeDataAdapter
		Dim sSQL As String = ""
		Dim dtADO As DataTable = New DataTable
		Dim drwADO As DataRow
		Dim lRowCount As Integer = 0

		Try

			frmColors.lstPalettes.Items.Clear()
			sSQL = "SELECT * FROM ColorPalettes"
			daADO = New SqlCeDataAdapter(sSQL, cnADO)

			' The adapter opens and closes the connection itself, so no explicit Open is needed
			' here.
			daADO.Fill(dtADO)

			For Each drwADO In dtADO.Rows
				drwADO = dtADO.Rows(lRowCount)
				frmColors.lstPalettes.Items.Add(CStr(drwADO.Item("Name")))
				lRowCount += 1
			Next drwADO

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			dtADO.Dispose()

		End Try

	End Sub

	''' <summary>
	''' Returns True when at least one row already has udtColor.Name.
	''' </summary>
	Friend Function CheckForColorName() As Boolean

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim daADO As SqlCeDataAdapter
		Dim sSQL As String = ""
		Dim dtADO As DataTable = New DataTable

		Try
			sSQL = "SELECT * FROM ColorPalettes WHERE Name = @Name"
			daADO = New SqlCeDataAdapter(sSQL, cnADO)
			daADO.SelectCommand.Parameters.AddWithValue("@Name", If(udtColor.Name, ""))
			daADO.Fill(dtADO)

			If dtADO.Rows.Count <> 0 Then
				Return True
			End If
			' If the query throws, the error is reported and the function ends without a Return,
			' so it yields the default False.
			Return False

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			dtADO.Dispose()

		End Try

	End Function

	''' <summary>
	''' Adds a palette row for udtColor.Name and then stores its colors.
	''' </summary>
	Friend Sub SaveColorRecord()

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim cmdADO As SqlCeCommand = New SqlCeCommand
		Dim sSQL As String = Nothing

		Try

			cmdADO.Connection = cnADO
			cnADO.Open()

			' Only the name is inserted; every other column is written by UpdateColorRecord, which
			' finds the row by that same name.
			sSQL = "INSERT INTO ColorPalettes(Name) VALUES (@Name)"
			cmdADO.CommandText = sSQL
			cmdADO.Parameters.AddWithValue("@Name", If(udtColor.Name, ""))
			cmdADO.ExecuteNonQuery()

			UpdateColorRecord()
			LoadColorsListBox()

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			cnADO.Close()

		End Try

	End Sub
	''' <summary>
	''' Writes the count and the first NumColors entries of udtColor into every row whose Name
	''' matches, one UPDATE per value.
	''' </summary>
	Friend Sub UpdateColorRecord()

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim cmdADO As SqlCeCommand = New SqlCeCommand
		Dim sSQL As String = Nothing
		Dim sTemp As String = ""
		Dim i As Integer

		If udtSpecTemplate.Count > 0 Then
			For i = 0 To udtSpecTemplate.Count - 1
				sTemp = sTemp & udtSpecTemplate.Templates(i)
				sTemp = sTemp & ","
			Next
		End If

		Try

			cmdADO.Connection = cnADO
			cnADO.Open()

			' @Name is added once and stays on the command for every statement below.
			cmdADO.Parameters.AddWithValue("@Name", If(udtColor.Name, ""))

			sSQL = "UPDATE ColorPalettes SET NumColors = " & udtColor.NumColors & " WHERE Name = @Name"
			cmdADO.CommandText = sSQL
			cmdADO.ExecuteNonQuery()

			For i = 0 To udtColor.NumColors - 1

				' For i = 1 this sets Color1 to the ARGB integer, which LoadColorRecord turns back
				' into a Color with FromArgb.
				sSQL = "UPDATE ColorPalettes SET Color" & i & " = " & udtColor.Color(i).ToArgb() & " WHERE Name = @Name"
				cmdADO.CommandText = sSQL
				cmdADO.ExecuteNonQuery()

				sSQL = "UPDATE ColorPalettes SET Code" & i & " = @Value WHERE Name = @Name"
				cmdADO.CommandText = sSQL
				cmdADO.Parameters.AddWithValue("@Value", If(udtColor.ColorCode(i), ""))
				cmdADO.ExecuteNonQuery()
				' @Value is removed after each use so the next statement can add it again without
				' a duplicate parameter name.
				cmdADO.Parameters.RemoveAt("@Value")

				sSQL = "UPDATE ColorPalettes SET Name" & i & " = @Value WHERE Name = @Name"
				cmdADO.CommandText = sSQL
				cmdADO.Parameters.AddWithValue("@Value", If(udtColor.ColorName(i), ""))
				cmdADO.ExecuteNonQuery()
				cmdADO.Parameters.RemoveAt("@Value")
			Next i

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			cnADO.Close()

		End Try

	End Sub

	''' <summary>
	''' Copies the first row matching udtColor.Name into udtColor; when no row matches, udtColor is
	''' left unchanged.
	''' </summary>
	Friend Sub LoadColorRecord()

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim daADO As SqlCeDataAdapter
		Dim sSQL As String = ""
		Dim dtADO As DataTable = New DataTable

		Try
			sSQL = "SELECT * FROM ColorPalettes WHERE Name = @Name"
			daADO = New SqlCeDataAdapter(sSQL, cnADO)
			daADO.SelectCommand.Parameters.AddWithValue("@Name", If(udtColor.Name, ""))
			daADO.Fill(dtADO)

			If dtADO.Rows.Count <> 0 Then

				Dim drwADO As DataRow = dtADO.Rows(0)

				' A null count keeps the NumColors already in udtColor, and that value sets how
				' many columns the loops below read.
				If Not IsDBNull(drwADO.Item("NumColors")) Then
					udtColor.NumColors = CInt(drwADO.Item("NumColors"))
				End If

				For i = 0 To udtColor.NumColors - 1
					' Columns are read by position: with NumColors = 3, colors come from columns 2
					' to 4, codes from 12 to 14 and names from 22 to 24.
					If Not IsDBNull(drwADO.Item(i + 2)) Then
						udtColor.Color(i) = Drawing.Color.FromArgb(CInt(drwADO.Item(i + 2)))
					End If
				Next i

				For i = 0 To udtColor.NumColors - 1
					If Not IsDBNull(drwADO.Item(i + 12)) Then
						udtColor.ColorCode(i) = CStr(drwADO.Item(i + 12))
					End If
				Next i

				For i = 0 To udtColor.NumColors - 1
					If Not IsDBNull(drwADO.Item(i + 22)) Then
						udtColor.ColorName(i) = CStr(drwADO.Item(i + 22))
					End If
				Next i

				End If

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			dtADO.Dispose()

		End Try

	End Sub

	''' <summary>
	''' Deletes every row named udtColor.Name, then refreshes the list box.
	''' </summary>
	Friend Sub DeleteColorPalette()

		Dim cnADO As SqlCeConnection = New SqlCeConnection(gsMaterialsData)
		Dim cmdADO As SqlCeCommand = New SqlCeCommand
		Dim sSQL As String = Nothing

		Try
			cmdADO.Connection = cnADO
			cnADO.Open()

			sSQL = "DELETE FROM ColorPalettes WHERE Name = @Name"
			cmdADO.CommandText = sSQL
			cmdADO.Parameters.AddWithValue("@Name", If(udtColor.Name, ""))
			cmdADO.ExecuteNonQuery()

			LoadColorsListBox()

		Catch myException As Exception

			Dim sCurrentProcedure = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sCurrentProcedure, myException)

		Finally

			cnADO.Close()

		End Try

	End Sub


End Module
