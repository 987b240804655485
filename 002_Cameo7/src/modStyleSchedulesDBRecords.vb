''' <summary>
''' Keeps one StyleSchedules row per style number and body type, in a SQL Server Compact database,
''' in step with the shared udtStyleSchedule structure and twelve slots of on-screen milestone
''' controls. Edits move from the controls into udtStyleSchedule through SaveStyleSchedule, then
''' into the database through SaveStyleScheduleRecord (insert then update) or
''' UpdateStyleScheduleRecord alone. Stored data comes back through LoadStyleScheduleRecord and then
''' LoadStyleScheduleSheetControls. Every query keys on udtStyle.StyleNum and udtGlobal.BodyType, so
''' both must be set before any database call. Errors are caught and passed to the error routines
''' instead of being thrown to the caller.
''' </summary>
Module modStyleSchedulesDBRecords
	'******************************************************************************************
	'PURPOSE:	Performs its functions relating to StyleSchedules record
	'PARAMETERS:	Returns True if record exists
	'******************************************************************************************
	Friend Function CheckForStyleScheduleRecord() As Boolean
		
		' The connection is not opened here because SqlCeDataAdapter.Fill opens and closes it
		' itself.
		Dim cn As New SqlServerCe.SqlCeConnection(gsStylesData)
		Dim strSQL As String = ""
		Dim dt As New DataTable
		
		Try
			strSQL = "SELECT * FROM StyleSchedules " & _
				"WHERE StyleNum = @StyleNum AND " & _
				"BodyType = @BodyType"
			
			Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, cn)
			' A Nothing StyleNum is sent as an empty string, so the parameter always carries a
			' value.
			da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
			da.Fill(dt)
			
			' Returns True when at least one row matches. With no match, or after an error caught
			' below, the function falls through and returns the default False.
			If dt.Rows.Count <> 0 Then
				Return True
			End If
		Catch ex As Exception
			Dim cProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(cProcName, ex)
		Finally
			dt.Dispose()
		End Try
	End Function
	'******************************************************************************************
	'PURPOSE:	Saves the StyleSchedule record
	'******************************************************************************************
	Friend Sub SaveStyleScheduleRecord()
		
		Dim cn As New SqlServerCe.SqlCeConnection(gsStylesData)
		Dim cm As New SqlServerCe.SqlCeCommand
		Dim strSQL As String = Nothing
		
		Try
			cm.Connection = cn
			' Only the two key columns are inserted here. The schedule columns are filled by the
			' update below.
			cn.Open()
			strSQL = "INSERT INTO StyleSchedules(StyleNum, BodyType) " & _
				"VALUES (@StyleNum, @BodyType)"
			cm.CommandText = strSQL
			cm.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			cm.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
			cm.ExecuteNonQuery()
		Catch ex As Exception
			Dim cProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralErrorNoDialog(cProcName, ex)
		Finally
			cn.Close()
		End Try
		' This runs after the Finally even when the insert failed, so the schedule columns are
		' written to whatever row already matches the key.
		UpdateStyleScheduleRecord()
	End Sub
	'******************************************************************************************
	'PURPOSE:	Updates the StyleSchedule record
	'******************************************************************************************
	Friend Sub UpdateStyleScheduleRecord()
		
		Dim cn As New SqlServerCe.SqlCeConnection(gsStylesData)
		Dim cm As New SqlServerCe.SqlCeCommand
		Dim strSQL As String = Nothing
		
		Try
			cm.Connection = cn
			cn.Open()
			' Each of the twelve slots has its own numbered columns, so one UPDATE is built per
			' slot. For example, I = 3 sets Milestone3, Target3, Actual3, By3 and UseDate3.
			For I As Integer = 0 To 11
				strSQL = "UPDATE StyleSchedules SET " & _
					"Milestone" & I.ToString & " = @Milestone, " & _
					"Target" & I.ToString & " = @Target, " & _
					"Actual" & I.ToString & " = @Actual, " & _
					"By" & I.ToString & " = @By, " & _
					"UseDate" & I.ToString & " = @UseDate " & _
					"WHERE StyleNum = @StyleNum AND " & _
					"BodyType = @BodyType"
				cm.CommandText = strSQL
				' The same command is reused on each pass, so the previous pass's parameters are
				' cleared before the new ones are added.
				cm.Parameters.Clear()
				cm.Parameters.AddWithValue("@Milestone", If(udtStyleSchedule.Milestone(I), ""))
				cm.Parameters.AddWithValue("@Target", If(udtStyleSchedule.Target(I), ""))
				cm.Parameters.AddWithValue("@Actual", If(udtStyleSchedule.Actual(I), ""))
				cm.Parameters.AddWithValue("@By", If(udtStyleSchedule.By(I), ""))
				' The Boolean is stored as its string form ("True" or "False").
				' LoadStyleScheduleRecord turns it back into a Boolean with CBool.
				cm.Parameters.AddWithValue("@UseDate", CStr(udtStyleSchedule.UseDate(I)))
				cm.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
				cm.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
				cm.ExecuteNonQuery()
			Next
		Catch ex As Exception
			Dim cProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(cProcName, ex)
		Finally
			cn.Close()
		End Try
	End Sub
	'******************************************************************************************
	'PURPOSE:	Loads the StyleSchedule record into udtStyleSchedule
	'******************************************************************************************
	Friend Sub LoadStyleScheduleRecord()
		
		Dim cn As New SqlServerCe.SqlCeConnection(gsStylesData)
		Dim strSQL As String = ""
		Dim dt As New DataTable
		
		Try
			strSQL = "SELECT * FROM StyleSchedules " & _
				"WHERE StyleNum = @StyleNum AND " & _
				"BodyType = @BodyType"
			
			Dim dr As DataRow
			Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, cn)
			da.SelectCommand.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
			da.Fill(dt)
			' Only the first matching row is used. When nothing matches, udtStyleSchedule is left
			' exactly as it was.
			If dt.Rows.Count <> 0 Then
				dr = dt.Rows(0)
				For I As Integer = 0 To 11
					' Null columns are skipped, so such a slot keeps its earlier value in
					' udtStyleSchedule. ClearStyleSchedule resets Target, Actual, By and UseDate,
					' but not Milestone.
					If Not DBNull.Value.Equals(dr("Milestone" & I.ToString)) Then
						udtStyleSchedule.Milestone(I) = CStr(dr("Milestone" & I.ToString))
					End If
				Next
				For I As Integer = 0 To 11
					If Not DBNull.Value.Equals(dr("Target" & I.ToString)) Then
						udtStyleSchedule.Target(I) = CStr(dr("Target" & I.ToString))
					End If
				Next
				For I As Integer = 0 To 11
					If Not DBNull.Value.Equals(dr("Actual" & I.ToString)) Then
						udtStyleSchedule.Actual(I) = CStr(dr("Actual" & I.ToString))
					End If
				Next
				For I As Integer = 0 To 11
					If Not DBNull.Value.Equals(dr("By" & I.ToString)) Then
						udtStyleSchedule.By(I) = CStr(dr("By" & I.ToString))
					End If
				Next
				For I As Integer = 0 To 11
					If Not DBNull.Value.Equals(dr("UseDate" & I.ToString)) Then
						' Reads back the "True" or "False" text written by
						' UpdateStyleScheduleRecord.
						udtStyleSchedule.UseDate(I) = CBool(dr("UseDate" & I.ToString))
					End If
				Next
			End If
		Catch ex As Exception
			Dim cProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(cProcName, ex)
		Finally
			dt.Dispose()
		End Try
	End Sub
	'******************************************************************************************
	'PURPOSE:	Clears udtStyleSchedule and the onscreen controls
	'******************************************************************************************
	Friend Sub ClearStyleSchedule()
		
		' For each slot, the Use box is unchecked, the date and By controls are emptied and
		' disabled, and the matching structure fields are blanked.
		For I As Integer = 0 To 11
			udtStyleSchedule.UseDate(I) = False
			chkUse(I).Checked = False
			dtTarget(I).Enabled = False
			dtTarget(I).Text = ""
			dtActual(I).Enabled = False
			dtActual(I).Text = ""
			txtBy(I).Text = ""
			txtBy(I).Enabled = False
			udtStyleSchedule.Target(I) = ""
			udtStyleSchedule.Actual(I) = ""
			udtStyleSchedule.By(I) = ""
		Next I
		' The default milestone captions are set on the controls only. udtStyleSchedule.Milestone
		' keeps its values until SaveStyleSchedule copies these captions back.
		txtMilestone(0).Text = "Style Initiated"
		txtMilestone(1).Text = "Patterns"
		txtMilestone(2).Text = "Materials"
		txtMilestone(3).Text = "Sample Garment"
		txtMilestone(4).Text = "Sample Marker"
		txtMilestone(5).Text = "Costing"
		txtMilestone(6).Text = "Grading"
		txtMilestone(7).Text = "Production Marker"
		txtMilestone(8).Text = "Specifications"
		txtMilestone(9).Text = "Cutting"
		txtMilestone(10).Text = "Production"
		txtMilestone(11).Text = "Ship Date"
	End Sub
	'******************************************************************************************
	'PURPOSE:	Saves the onscreen controls into udtStyleSchedule
	'******************************************************************************************
	Friend Sub SaveStyleSchedule()
		
		' Copies the current state of the controls into udtStyleSchedule. Nothing reaches the
		' database until SaveStyleScheduleRecord or UpdateStyleScheduleRecord runs.
		For i As Integer = 0 To 11
			udtStyleSchedule.UseDate(i) = chkUse(i).Checked
			udtStyleSchedule.Milestone(i) = txtMilestone(i).Text
			udtStyleSchedule.Target(i) = dtTarget(i).Text
			udtStyleSchedule.Actual(i) = dtActual(i).Text
			udtStyleSchedule.By(i) = txtBy(i).Text
		Next i
	End Sub
	'******************************************************************************************
	'PURPOSE:Loads the StyleSchedule record from udtStyleSchedule into onscreen controls
	'******************************************************************************************
	Friend Sub LoadStyleScheduleSheetControls()
		Dim I As Integer
		
		For I = 0 To 11
			chkUse(I).Checked = udtStyleSchedule.UseDate(I)
			' The date and By controls are enabled only when the slot's Use box is checked,
			' matching the disabled state that ClearStyleSchedule sets.
			dtTarget(I).Enabled = udtStyleSchedule.UseDate(I)
			dtActual(I).Enabled = udtStyleSchedule.UseDate(I)
			txtBy(I).Enabled = udtStyleSchedule.UseDate(I)
			dtTarget(I).Text = udtStyleSchedule.Target(I)
			dtActual(I).Text = udtStyleSchedule.Actual(I)
			txtBy(I).Text = udtStyleSchedule.By(I)
			' A Nothing milestone leaves the caption as it is, such as a default set by
			' ClearStyleSchedule.
			If udtStyleSchedule.Milestone(I) IsNot Nothing Then txtMilestone(I).Text = udtStyleSchedule.Milestone(I)
		Next I
	End Sub
	'******************************************************************************************
	'PURPOSE:	Deletes the StyleSchedule record
	'******************************************************************************************
	Friend Sub DeleteStyleSchedule()
		
		Dim cn As New SqlServerCe.SqlCeConnection(gsStylesData)
		Dim cm As New SqlServerCe.SqlCeCommand
		Dim strSQL As String = Nothing
		
		Try
			cm.Connection = cn
			cn.Open()
			' Removes every row matching the key. udtStyleSchedule and the on-screen controls are
			' not touched.
			strSQL = "DELETE FROM StyleSchedules " & _
				"WHERE StyleNum = @StyleNum AND " & _
				"BodyType = @BodyType"
			cm.CommandText = strSQL
			cm.Parameters.AddWithValue("@StyleNum", If(udtStyle.StyleNum, ""))
			cm.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
			cm.ExecuteNonQuery()
		Catch ex As Exception
			Dim cProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(cProcName, ex)
		Finally
			cn.Close()
		End Try
	End Sub
	
End Module
