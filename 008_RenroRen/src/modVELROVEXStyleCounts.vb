''' <summary>
''' Fills the shared udtCount record, whose members are set True or False for each style option,
''' from per-garment option-count tables in a SQL Server Compact database. Rows are keyed by the
''' upper style udtStyle.UStyle or, for pants and skirts, by the lower style udtStyle.LStyle. The
''' Load methods copy non-null columns from the first matching row and then force a fixed set of
''' members for that garment, while VELROVEXGetOptionCount reads a single column on demand. The Set
''' methods run after a selection changes: they read udtStyle and udtStyleText, switch udtCount
''' members, and often overwrite udtStyle and udtStyleText values so the choices agree, sometimes by
''' reloading a garment's counts or calling VELROVEXResetPleats. All state lives in those shared
''' records, so the order of calls decides the result, and errors go to GeneralError instead of
''' being raised.
''' </summary>
Module modVELROVEXStyleCounts
	''' <summary>
	''' Reads the TopsOptionCounts row whose Tag matches udtStyle.UStyle. Only the first row is
	''' used, and a null column leaves that udtCount member as it was. With no row at all nothing in
	''' udtCount changes, including the fixed assignments below. A failure such as a missing column
	''' stops the copying at that point, so earlier members keep their new values and later ones
	''' their old, and the error goes to GeneralError.
	''' </summary>
	Friend Sub VELROVEXLoadTopsOptionCounts()

		' The adapter's Fill opens and closes this connection itself, so it is never opened
		' explicitly; the Finally block disposes it.
		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM TopsOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("FNeck")) Then
					udtCount.FNeck = row("FNeck")
				End If

				If Not System.DBNull.Value.Equals(row("BNeck")) Then
					udtCount.BNeck = row("BNeck")
				End If

				If Not System.DBNull.Value.Equals(row("UClosure")) Then
					udtCount.UClosure = row("UClosure")
				End If

				If Not System.DBNull.Value.Equals(row("BClosure")) Then
					udtCount.BClosure = row("BClosure")
				End If

				If Not System.DBNull.Value.Equals(row("FDarts")) Then
					udtCount.FDarts = row("FDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumFTorsoDarts")) Then
					udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBTorsoDarts")) Then
					udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("CollarStyle")) Then
					udtCount.CollarStyle = row("CollarStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SleeveStyle")) Then
					udtCount.SleeveStyle = row("SleeveStyle")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineSweep")) Then
					udtCount.HemlineSweep = row("HemlineSweep")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineTreatment")) Then
					udtCount.HemlineTreatment = row("HemlineTreatment")
				End If

				If Not System.DBNull.Value.Equals(row("HemShape")) Then
					udtCount.HemShape = row("HemShape")
				End If

				If Not System.DBNull.Value.Equals(row("WaistFit")) Then
					udtCount.WaistFit = row("WaistFit")
				End If

				' These members have no column in this table and are set to fixed values after the
				' copy so they do not carry over from a previous garment; of these only LPocket is
				' enabled, and members named nowhere in this method, such as SkirtLenOption, keep
				' their earlier values.
				udtCount.Pleats = False
				udtCount.LStyle = False
				udtCount.ULength = False
				udtCount.LWaist = False
				udtCount.LDarts = False
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				udtCount.CollarStyleline = False
				udtCount.CollarShawlType = False
				udtCount.CollarLapelStyle = False
				udtCount.CollarRollType = False
				udtCount.SleeveSeam = False
				udtCount.SleeveRaglanStyle = False
				udtCount.SleeveHemShape = False
				udtCount.SleevePlacket = False
				udtCount.SleeveCuff = False
				udtCount.SleeveGodetStyle = False
				udtCount.SleevePleat = False
				udtCount.SleeveDetachable = False
				udtCount.SleeveLenOption = False
				udtCount.CbBackStyle = False
				udtCount.DartStyle = False
				udtCount.InsetPleats = False
				udtCount.TrainStyle = False
				udtCount.SheathLenOption = False
				udtCount.KimonoStyle = False
				udtCount.LPocket = True

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			' daTmp stays Nothing if the failure happens before the adapter is built, hence the
			' check; Data and Conn are created before the Try and are always set.
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Same pattern as the Tops load, reading DressOptionCounts by udtStyle.UStyle, but the row
	''' also supplies ULength and the fixed block enables the lower-style, skirt-length, waist-dart,
	''' hemline and pleat members instead of disabling them.
	''' </summary>
	Friend Sub VELROVEXLoadDressOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM DressOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("ULength")) Then
					udtCount.ULength = row("ULength")
				End If

				If Not System.DBNull.Value.Equals(row("FNeck")) Then
					udtCount.FNeck = row("FNeck")
				End If

				If Not System.DBNull.Value.Equals(row("BNeck")) Then
					udtCount.BNeck = row("BNeck")
				End If

				If Not System.DBNull.Value.Equals(row("UClosure")) Then
					udtCount.UClosure = row("UClosure")
				End If

				If Not System.DBNull.Value.Equals(row("BClosure")) Then
					udtCount.BClosure = row("BClosure")
				End If

				If Not System.DBNull.Value.Equals(row("WaistFit")) Then
					udtCount.WaistFit = row("WaistFit")
				End If

				If Not System.DBNull.Value.Equals(row("FDarts")) Then
					udtCount.FDarts = row("FDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumFTorsoDarts")) Then
					udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBTorsoDarts")) Then
					udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("CollarStyle")) Then
					udtCount.CollarStyle = row("CollarStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SleeveStyle")) Then
					udtCount.SleeveStyle = row("SleeveStyle")
				End If

				' FWaistStyle, BWaistStyle, TrainStyle and SheathLenOption are not set here and
				' keep earlier values; VELROVEXSetDressCounts sets the waist-style pair for some
				' waistline lengths.
				udtCount.LStyle = True
				udtCount.LWaist = False
				udtCount.LDarts = False
				udtCount.CollarStyleline = False
				udtCount.CollarShawlType = False
				udtCount.CollarLapelStyle = False
				udtCount.CollarRollType = False
				udtCount.SleeveSeam = False
				udtCount.SleeveRaglanStyle = False
				udtCount.SleeveHemShape = False
				udtCount.SleevePlacket = False
				udtCount.SleeveCuff = False
				udtCount.SleeveGodetStyle = False
				udtCount.SleevePleat = False
				udtCount.SleeveDetachable = False
				udtCount.SleeveLenOption = False
				udtCount.CbBackStyle = False
				udtCount.DartStyle = False
				udtCount.InsetPleats = False
				udtCount.KimonoStyle = False
				udtCount.SkirtLenOption = True
				udtCount.NumFWaistDarts = True
				udtCount.NumBWaistDarts = True
				udtCount.HemlineTreatment = True
				udtCount.HemlineSweep = True
				udtCount.HemShape = True
				udtCount.Pleats = True
				udtCount.LPocket = True

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Tops pattern for JacketOptionCounts, with the back style and sheath length also read from
	''' the row.
	''' </summary>
	Friend Sub VELROVEXLoadJacketOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM JacketOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("FNeck")) Then
					udtCount.FNeck = row("FNeck")
				End If

				If Not System.DBNull.Value.Equals(row("BNeck")) Then
					udtCount.BNeck = row("BNeck")
				End If

				If Not System.DBNull.Value.Equals(row("UClosure")) Then
					udtCount.UClosure = row("UClosure")
				End If

				If Not System.DBNull.Value.Equals(row("BClosure")) Then
					udtCount.BClosure = row("BClosure")
				End If

				If Not System.DBNull.Value.Equals(row("FDarts")) Then
					udtCount.FDarts = row("FDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumFTorsoDarts")) Then
					udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBTorsoDarts")) Then
					udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("CollarStyle")) Then
					udtCount.CollarStyle = row("CollarStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SleeveStyle")) Then
					udtCount.SleeveStyle = row("SleeveStyle")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineSweep")) Then
					udtCount.HemlineSweep = row("HemlineSweep")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineTreatment")) Then
					udtCount.HemlineTreatment = row("HemlineTreatment")
				End If

				If Not System.DBNull.Value.Equals(row("HemShape")) Then
					udtCount.HemShape = row("HemShape")
				End If

				' The column is named CbStyle but feeds udtCount.CbBackStyle.
				If Not System.DBNull.Value.Equals(row("CbStyle")) Then
					udtCount.CbBackStyle = row("CbStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SheathLenOption")) Then
					udtCount.SheathLenOption = row("SheathLenOption")
				End If

				If Not System.DBNull.Value.Equals(row("WaistFit")) Then
					udtCount.WaistFit = row("WaistFit")
				End If

				udtCount.Pleats = False
				udtCount.LStyle = False
				udtCount.ULength = False
				udtCount.LWaist = False
				udtCount.LDarts = False
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				udtCount.CollarStyleline = False
				udtCount.CollarShawlType = False
				udtCount.CollarLapelStyle = False
				udtCount.CollarRollType = False
				udtCount.SleeveSeam = False
				udtCount.SleeveRaglanStyle = False
				udtCount.SleeveHemShape = False
				udtCount.SleevePlacket = False
				udtCount.SleeveCuff = False
				udtCount.SleeveGodetStyle = False
				udtCount.SleevePleat = False
				udtCount.SleeveDetachable = False
				udtCount.SleeveLenOption = False
				udtCount.DartStyle = False
				udtCount.InsetPleats = False
				udtCount.TrainStyle = False
				udtCount.KimonoStyle = False
				udtCount.LPocket = True

			End If

			' Runs whether or not a row was found, but is skipped if any step above throws,
			' because it sits inside the Try.
			VELROVEXSetLiningsCount()

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Reads JumpsuitOptionCounts by udtStyle.UStyle; the row supplies ULength but not WaistFit,
	''' which the fixed block disables, while the lower-style and pant leg, hemline and length
	''' members are enabled.
	''' </summary>
	Friend Sub VELROVEXLoadJumpsuitOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM JumpsuitOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("ULength")) Then
					udtCount.ULength = row("ULength")
				End If

				If Not System.DBNull.Value.Equals(row("FNeck")) Then
					udtCount.FNeck = row("FNeck")
				End If

				If Not System.DBNull.Value.Equals(row("BNeck")) Then
					udtCount.BNeck = row("BNeck")
				End If

				If Not System.DBNull.Value.Equals(row("UClosure")) Then
					udtCount.UClosure = row("UClosure")
				End If

				If Not System.DBNull.Value.Equals(row("BClosure")) Then
					udtCount.BClosure = row("BClosure")
				End If

				If Not System.DBNull.Value.Equals(row("FDarts")) Then
					udtCount.FDarts = row("FDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumFTorsoDarts")) Then
					udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBTorsoDarts")) Then
					udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("CollarStyle")) Then
					udtCount.CollarStyle = row("CollarStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SleeveStyle")) Then
					udtCount.SleeveStyle = row("SleeveStyle")
				End If

				' VELROVEXSetJumpsuitCounts and VELROVEXSetTopsCounts call this load again when a
				' selection changes, and this block then replaces whatever flags they had
				' adjusted, including both waist-dart members, which end up False.
				udtCount.LStyle = True
				udtCount.PantLegStyle = True
				udtCount.PantsHemline = True
				udtCount.PantLenOption = True
				udtCount.WaistFit = False
				udtCount.LWaist = False
				udtCount.LDarts = False
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				udtCount.CollarStyleline = False
				udtCount.CollarShawlType = False
				udtCount.CollarLapelStyle = False
				udtCount.CollarRollType = False
				udtCount.SleeveSeam = False
				udtCount.SleeveRaglanStyle = False
				udtCount.SleeveHemShape = False
				udtCount.SleevePlacket = False
				udtCount.SleeveCuff = False
				udtCount.SleeveGodetStyle = False
				udtCount.SleevePleat = False
				udtCount.SleeveDetachable = False
				udtCount.SleeveLenOption = False
				udtCount.CbBackStyle = False
				udtCount.DartStyle = False
				udtCount.InsetPleats = False
				udtCount.TrainStyle = False
				udtCount.KimonoStyle = False
				udtCount.LPocket = True

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Tops pattern for SheathOptionCounts; unlike the Tops and Jacket loads, the fixed block
	''' enables TrainStyle and forces SheathLenOption on instead of clearing it or reading it from
	''' the row.
	''' </summary>
	Friend Sub VELROVEXLoadSheathOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM SheathOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("FNeck")) Then
					udtCount.FNeck = row("FNeck")
				End If

				If Not System.DBNull.Value.Equals(row("BNeck")) Then
					udtCount.BNeck = row("BNeck")
				End If

				If Not System.DBNull.Value.Equals(row("UClosure")) Then
					udtCount.UClosure = row("UClosure")
				End If

				If Not System.DBNull.Value.Equals(row("BClosure")) Then
					udtCount.BClosure = row("BClosure")
				End If

				If Not System.DBNull.Value.Equals(row("NumFTorsoDarts")) Then
					udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBTorsoDarts")) Then
					udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				End If

				If Not System.DBNull.Value.Equals(row("FDarts")) Then
					udtCount.FDarts = row("FDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

				If Not System.DBNull.Value.Equals(row("CollarStyle")) Then
					udtCount.CollarStyle = row("CollarStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SleeveStyle")) Then
					udtCount.SleeveStyle = row("SleeveStyle")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineSweep")) Then
					udtCount.HemlineSweep = row("HemlineSweep")
				End If

				If Not System.DBNull.Value.Equals(row("HemlineTreatment")) Then
					udtCount.HemlineTreatment = row("HemlineTreatment")
				End If

				If Not System.DBNull.Value.Equals(row("HemShape")) Then
					udtCount.HemShape = row("HemShape")
				End If

				If Not System.DBNull.Value.Equals(row("WaistFit")) Then
					udtCount.WaistFit = row("WaistFit")
				End If

				udtCount.Pleats = False
				udtCount.LStyle = False
				udtCount.ULength = False
				udtCount.LWaist = False
				udtCount.LDarts = False
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				udtCount.CollarStyleline = False
				udtCount.CollarShawlType = False
				udtCount.CollarLapelStyle = False
				udtCount.CollarRollType = False
				udtCount.SleeveSeam = False
				udtCount.SleeveRaglanStyle = False
				udtCount.SleeveHemShape = False
				udtCount.SleevePlacket = False
				udtCount.SleeveCuff = False
				udtCount.SleeveGodetStyle = False
				udtCount.SleevePleat = False
				udtCount.SleeveDetachable = False
				udtCount.SleeveLenOption = False
				udtCount.CbBackStyle = False
				udtCount.DartStyle = False
				udtCount.InsetPleats = False
				udtCount.TrainStyle = True
				udtCount.KimonoStyle = False
				udtCount.SheathLenOption = True
				udtCount.LPocket = True

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Keyed by udtStyle.LStyle, not UStyle, so it follows the lower-garment choice. Several
	''' columns land in members with other names: Waistline to LWaist, Closure to LClosure, Hemline
	''' to PantsHemline. Only LPocket and DartStyle are forced, so every other member not in the row
	''' keeps its earlier value.
	''' </summary>
	Friend Sub VELROVEXLoadPantsOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM PantsOptionCounts WHERE Tag = " & udtStyle.LStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("Waistline")) Then
					udtCount.LWaist = row("Waistline")
				End If

				If Not System.DBNull.Value.Equals(row("Closure")) Then
					udtCount.LClosure = row("Closure")
				End If

				If Not System.DBNull.Value.Equals(row("PantLegStyle")) Then
					udtCount.PantLegStyle = row("PantLegStyle")
				End If

				If Not System.DBNull.Value.Equals(row("SkortPanel")) Then
					udtCount.SkortPanel = row("SkortPanel")
				End If

				If Not System.DBNull.Value.Equals(row("NumFWaistDarts")) Then
					udtCount.NumFWaistDarts = row("NumFWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBWaistDarts")) Then
					udtCount.NumBWaistDarts = row("NumBWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("Hemline")) Then
					udtCount.PantsHemline = row("Hemline")
				End If

				If Not System.DBNull.Value.Equals(row("PantLenOption")) Then
					udtCount.PantLenOption = row("PantLenOption")
				End If

				udtCount.LPocket = True
				udtCount.DartStyle = False

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Keyed by udtStyle.LStyle like the pants load; the HemTreatment and HemSweep columns feed
	''' HemlineTreatment and HemlineSweep, and the fixed block enables skirt length, train and
	''' pocket and disables Pleats.
	''' </summary>
	Friend Sub VELROVEXLoadSkirtOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM SkirtOptionCounts WHERE Tag = " & udtStyle.LStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("Waistline")) Then
					udtCount.LWaist = row("Waistline")
				End If

				If Not System.DBNull.Value.Equals(row("Closure")) Then
					udtCount.LClosure = row("Closure")
				End If

				If Not System.DBNull.Value.Equals(row("NumFWaistDarts")) Then
					udtCount.NumFWaistDarts = row("NumFWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("NumBWaistDarts")) Then
					udtCount.NumBWaistDarts = row("NumBWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("HemTreatment")) Then
					udtCount.HemlineTreatment = row("HemTreatment")
				End If

				If Not System.DBNull.Value.Equals(row("HemSweep")) Then
					udtCount.HemlineSweep = row("HemSweep")
				End If

				If Not System.DBNull.Value.Equals(row("HemShape")) Then
					udtCount.HemShape = row("HemShape")
				End If

				If Not System.DBNull.Value.Equals(row("WaistFit")) Then
					udtCount.WaistFit = row("WaistFit")
				End If

				udtCount.Pleats = False
				udtCount.SkirtLenOption = True
				udtCount.TrainStyle = True
				udtCount.LPocket = True

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Updates only the two waist-dart members (from the FWaistDarts and BWaistDarts columns) and
	''' BDarts, keyed by udtStyle.UStyle; it forces nothing, so with no row or null columns udtCount
	''' is left exactly as it was.
	''' </summary>
	Friend Sub VELROVEXLoadFitGarmentOptionCounts()

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0

		Try
			sSQL = "SELECT * FROM FitGarmentOptionCounts WHERE Tag = " & udtStyle.UStyle
			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row("FWaistDarts")) Then
					udtCount.NumFWaistDarts = row("FWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BWaistDarts")) Then
					udtCount.NumBWaistDarts = row("BWaistDarts")
				End If

				If Not System.DBNull.Value.Equals(row("BDarts")) Then
					udtCount.BDarts = row("BDarts")
				End If

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Returns one column, named by sStyleGroup, from the current garment's option-count row,
	''' converted to Boolean. The result starts False, so no row, a null value, a column name not in
	''' the table or any other error reported through GeneralError all give False. Under VB
	''' conversion a numeric value such as 3 gives True and 0 gives False. Each call opens its own
	''' connection and runs its own query.
	''' </summary>
	Friend Function VELROVEXGetOptionCount(ByVal sStyleGroup As String) As Boolean

		Dim Conn As New SqlServerCe.SqlCeConnection(gsWDesignerData)
		Dim sSQL As String = ""
		Dim daTmp As SqlServerCe.SqlCeDataAdapter
		Dim Data As DataTable = New DataTable
		Dim row As DataRow
		Dim ctl As Control
		Dim i As Integer = 0
		Dim sTable As String = ""

		VELROVEXGetOptionCount = False

		' Maps giGarmentType to its table; a type not listed here leaves sTable empty.
		Select Case giGarmentType
			Case 2
				sTable = "TopsOptionCounts"

			Case 3
				sTable = "DressOptionCounts"

			Case 4
				sTable = "JacketOptionCounts"

			Case 5
				sTable = "JumpsuitOptionCounts"

			Case 7
				sTable = "SheathOptionCounts"

			Case 8
				sTable = "SkirtOptionCounts"

			Case 6
				sTable = "PantsOptionCounts"

		End Select

		Try

			' Types 6 and 8 use the pants and skirt tables and so key on udtStyle.LStyle, matching
			' their Load methods; the rest key on udtStyle.UStyle.
			Select Case giGarmentType
				Case 6, 8
					sSQL = "SELECT * FROM " & sTable & " WHERE Tag = " & udtStyle.LStyle
				Case Else
					sSQL = "SELECT * FROM " & sTable & " WHERE Tag = " & udtStyle.UStyle
			End Select

			daTmp = New SqlServerCe.SqlCeDataAdapter(sSQL, Conn)
			daTmp.Fill(Data)

			If Data.Rows.Count <> 0 Then
				row = Data.Rows(0)

				If Not System.DBNull.Value.Equals(row(sStyleGroup)) Then
					VELROVEXGetOptionCount = row(sStyleGroup)
					' Exit Try still runs the Finally block, so the disposals happen on this path
					' too.
					Exit Try
				End If
			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		Finally
			Data.Dispose()
			If daTmp IsNot Nothing Then daTmp.Dispose()
			Conn.Dispose()
		End Try

	End Function

	''' <summary>
	''' Decides the waist-style and torso-dart members from the selected waistline length
	''' udtStyle.ULength; lengths other than 1 to 4 change nothing. For lengths 1 and 4 the
	''' torso-dart members are read fresh from the database through VELROVEXGetOptionCount, one
	''' query each, instead of being taken from udtCount.
	''' </summary>
	Friend Sub VELROVEXSetDressCounts()

		Select Case udtStyle.ULength
			Case 1
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFTorsoDarts = VELROVEXGetOptionCount("NumFTorsoDarts")
				udtCount.NumBTorsoDarts = VELROVEXGetOptionCount("NumBTorsoDarts")

			Case 4
				udtCount.NumFTorsoDarts = VELROVEXGetOptionCount("NumFTorsoDarts")
				udtCount.NumBTorsoDarts = VELROVEXGetOptionCount("NumBTorsoDarts")

				Select Case udtStyle.FDarts
					Case 3, 10, 11, 13, 14, 15
						udtCount.FWaistStyle = False
					Case Else
						udtCount.FWaistStyle = True
				End Select

				Select Case udtStyle.BDarts
					Case 8
						udtCount.BWaistStyle = False
					Case Else
						udtCount.BWaistStyle = True
				End Select

				' This check must stay after the back-dart Select because front darts 11 overrides
				' it: with FDarts 11 and BDarts 2 the back waist style is first set True and then
				' False.
				If udtStyle.FDarts = 11 Then
					udtCount.BWaistStyle = False
				End If

			Case 2
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False

			' Same waist-style rules as length 4, but the torso-dart members are turned off
			' instead of reloaded.
			Case 3
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False

				Select Case udtStyle.FDarts
					Case 3, 10, 11, 13, 14, 15
						udtCount.FWaistStyle = False
					Case Else
						udtCount.FWaistStyle = True
				End Select

				Select Case udtStyle.BDarts
					Case 8
						udtCount.BWaistStyle = False
					Case Else
						udtCount.BWaistStyle = True
				End Select

				If udtStyle.FDarts = 11 Then
					udtCount.BWaistStyle = False
				End If

		End Select

	End Sub

	''' <summary>
	''' Adjusts counts after the selection named by sStyleGroup changes. Disabling an option also
	''' resets the matching udtStyle and udtStyleText values. Re-enabling is done by reloading the
	''' whole option-count row for giGarmentType 2, 4 or 5, so for other garment types the Else
	''' branches change nothing. Group names not listed are ignored.
	''' </summary>
	Friend Sub VELROVEXSetTopsCounts(ByVal sStyleGroup As String)

		Dim i As Integer

		Try

			Select Case sStyleGroup
				' Pleats are only switched off here, for the two named styles or front necklines
				' 20 and 21 when any back closure above 0 is chosen; this branch never turns them
				' back on.
				Case "Back Closure"
					Select Case udtStyleText.UStyle
						Case "Twist", "Criss Cross"
							If udtStyle.BClosure > 0 Then udtCount.Pleats = False
					End Select

					Select Case udtStyle.FNeckline
						Case 20, 21
							If udtStyle.BClosure > 0 Then udtCount.Pleats = False
					End Select

					If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False

				Case "Hemline Sweep"
					' Sweep 2 excludes waist darts and hem shape, and the hem shape is forced back
					' to 1 with its text so the stored value and text agree with the disabled
					' option.
					If udtStyle.HemlineSweep = 2 Then
						udtCount.NumBWaistDarts = False
						udtCount.NumFWaistDarts = False
						udtCount.HemShape = False
						udtStyle.HemShape = 1
						udtStyleText.HemShape = "Straight"
					Else
						' The reload restores every member from the database row and that
						' garment's fixed values, which is how options switched off by an earlier
						' choice come back.
						Select Case giGarmentType
							Case 2    'Tops
								Call VELROVEXLoadTopsOptionCounts()
							Case 4    'Jacket
								Call VELROVEXLoadJacketOptionCounts()
							Case 5    'Jumpsuit
								Call VELROVEXLoadJumpsuitOptionCounts()
						End Select
					End If

				Case "Hemline Treatment"
					' Any hemline treatment forces a straight hem shape and clears the pleats
					' through VELROVEXResetPleats.
					If udtStyle.HemlineTreatment > 0 Then
						udtCount.HemShape = False
						udtStyle.HemShape = 1
						udtStyleText.HemShape = "Straight"
						VELROVEXResetPleats()
					Else
						Select Case giGarmentType
							Case 2    'Tops
								Call VELROVEXLoadTopsOptionCounts()
							Case 4    'Jacket
								Call VELROVEXLoadJacketOptionCounts()
							Case 5    'Jumpsuit
								Call VELROVEXLoadJumpsuitOptionCounts()
						End Select

					End If

				Case "Hem Shape"
					' Hem shape and hemline treatment exclude each other: a shape other than 1
					' clears the treatment to 0 "None", and shape 1 reloads the counts.
					If udtStyle.HemShape <> 1 Then
						udtCount.HemlineTreatment = False
						udtStyle.HemlineTreatment = 0
						udtStyleText.HemlineTreatment = "None"
					Else
						Select Case giGarmentType
							Case 2    'Tops
								Call VELROVEXLoadTopsOptionCounts()
							Case 4    'Jacket
								Call VELROVEXLoadJacketOptionCounts()
							Case 5    'Jumpsuit
								Call VELROVEXLoadJumpsuitOptionCounts()
						End Select
					End If

					' Kept apart from the If above, so shape 8 both clears the treatment and
					' forces the floor length with no pleats.
					If udtStyle.HemShape = 8 Then
						udtStyle.SheathLenOption = 6
						udtStyleText.SheathLenOption = "Floor"
						VELROVEXResetPleats()
					End If

			End Select

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

	''' <summary>
	''' Recomputes hemline, waist-dart, train, pocket and pleat state for a dress or skirt from the
	''' lower style udtStyle.LStyle and the waistline length udtStyle.ULength. The steps run in a
	''' fixed order: per-style hem rules, waist-dart availability, clearing the train and pocket
	''' choices, the exclusions between sweep, treatment and shape, and last the pleat reset. Later
	''' steps override earlier ones.
	''' </summary>
	Friend Sub VELROVEXSetDressSkirtCounts()

		Dim i As Integer
		Dim j As Integer

		' Shape 8 sets the floor length and clears the pleats before the other steps; the pleat
		' step at the end may clear them again.
		If udtStyle.HemShape = 8 Then
			udtStyle.SheathLenOption = 6
			udtStyleText.SheathLenOption = "Floor"
			VELROVEXResetPleats()
		End If

		Try

			' Each lower style turns hem options on or off; where an option is turned off its
			' value is forced to the neutral choice (shape and sweep 1 "Straight", treatment 0
			' "None"). Styles not listed keep their current members.
			Select Case udtStyle.LStyle
				Case 1
					udtCount.HemShape = True

				Case 2
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"

				Case 4
					udtCount.HemlineTreatment = True
					udtCount.HemShape = False
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"

				Case 19
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"
					udtCount.HemShape = False
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtCount.HemlineTreatment = False
					udtStyle.HemlineTreatment = 0
					udtStyleText.HemlineTreatment = "None"

				' Styles 5 and 12 preset one waist dart per side and style 9 presets two; the
				' ULength step below decides whether the waist-dart members are enabled.
				Case 5
					udtCount.HemShape = False
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"

				Case 6
					' Style 6 depends on the yoke text: Straight or Gored enables sweep and shape,
					' Gathered allows only the treatment, and any other text disables all three.
					Select Case udtStyleText.LYoke
						Case "Straight", "Gored"
							udtCount.HemlineSweep = True
							udtCount.HemShape = True

						Case "Gathered"
							udtCount.HemlineTreatment = True
							udtCount.HemShape = False
							udtStyle.HemShape = 1
							udtStyleText.HemShape = "Straight"
							udtCount.HemlineSweep = False
							udtStyle.HemlineSweep = 1
							udtStyleText.HemlineSweep = "Straight"

						Case Else
							udtCount.HemlineTreatment = False
							udtStyle.HemlineTreatment = 0
							udtStyleText.HemlineTreatment = "None"
							udtCount.HemlineSweep = False
							udtStyle.HemlineSweep = 1
							udtStyleText.HemlineSweep = "Straight"
							udtCount.HemShape = False
							udtStyle.HemShape = 1
							udtStyleText.HemShape = "Straight"

					End Select

				Case 3, 7, 8, 11, 13, 15, 17, 18
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtCount.HemlineSweep = False
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = 0
					udtStyleText.HemlineTreatment = "None"

				Case 9
					udtCount.HemShape = False
					udtStyle.NumFWaistDarts = 2
					udtStyle.NumBWaistDarts = 2
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"

				Case 10
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtStyle.InsetPleats = 1
					udtStyleText.InsetPleats = "Side Panel"
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = 0
					udtStyleText.HemlineTreatment = "None"

				Case 12
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = 0
					udtStyleText.HemlineTreatment = "None"

				Case 16
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = 0
					udtStyleText.HemlineTreatment = "None"

				Case 14, 20
					udtCount.HemlineSweep = False
					udtCount.HemShape = False
					udtStyle.HemShape = 1
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = 1
					udtStyleText.HemlineSweep = "Straight"

			End Select
			' Waist darts are available only for waistline lengths 1 and 2; there, style 2 allows
			' only back darts and the listed styles allow none.
			Select Case udtStyle.ULength
				Case 1, 2
					Select Case udtStyle.LStyle
						Case 2
							udtCount.NumFWaistDarts = False
							udtCount.NumBWaistDarts = True
						Case 3, 4, 5, 7, 8, 9, 11, 12, 13, 14, 15, 17, 19
							udtCount.NumFWaistDarts = False
							udtCount.NumBWaistDarts = False
						Case Else
							udtCount.NumFWaistDarts = True
							udtCount.NumBWaistDarts = True
					End Select
				Case Else
					udtCount.NumFWaistDarts = False
					udtCount.NumBWaistDarts = False
			End Select

			' Train and pocket selections are cleared on every pass that reaches this point,
			' whatever the style.
			udtStyle.TrainStyle = 0
			udtStyleText.TrainStyle = "No Train"
			udtStyle.LPocket = 0
			udtStyleText.LPocket = "No Pocket"

			' These checks run after the per-style block and in this order. A treatment above 0
			' forces shape 1 before the shape check, so the treatment survives: treatment 2 with
			' shape 5 ends as shape 1 "Straight", treatment 2, pleats reset. Treatment 0 with
			' shape 5 keeps shape 5 and disables the treatment.
			If udtStyle.HemlineSweep = 2 Then
				udtCount.NumBWaistDarts = False
				udtCount.NumFWaistDarts = False
				udtCount.HemShape = False
				udtStyle.HemShape = 1
				udtStyleText.HemShape = "Straight"
			End If
			If udtStyle.HemlineTreatment > 0 Then
				udtCount.HemShape = False
				udtStyle.HemShape = 1
				udtStyleText.HemShape = "Straight"
			End If

			If udtStyle.HemShape = 1 Then
			Else
				udtCount.HemlineTreatment = False
				udtStyle.HemlineTreatment = 0
				udtStyleText.HemlineTreatment = "None"
			End If

			' Pleats are cleared for any treatment and otherwise only for the listed lower styles,
			' the same list used in VELROVEXSetDressSkirtWaistDartCounts.
			If udtStyle.HemlineTreatment > 0 Then
				Call VELROVEXResetPleats()

			Else
				Select Case udtStyle.LStyle
					Case 3, 7, 8, 11, 12, 13, 15, 16, 17
						Call VELROVEXResetPleats()
				End Select

			End If

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

	''' <summary>
	''' Sets the waist-dart members and numbers for a dress or skirt from waistline length, waist
	''' fit, lower style and the torso-dart numbers. It only ever turns these members off, so
	''' anything enabled comes from an earlier call such as VELROVEXSetDressSkirtCounts or a load.
	''' Waist-dart numbers follow the torso darts, so a side with no torso darts gets none.
	''' </summary>
	Friend Sub VELROVEXSetDressSkirtWaistDartCounts()

		Select Case udtStyle.ULength
			Case 1, 2
				Select Case udtStyle.WaistFit
					Case 2
						Select Case udtStyle.LStyle
							Case 1, 2
								' With fit 2 and style 1 or 2, a side with torso darts gets at
								' least one waist dart; sweep 2 disables the member but keeps the
								' number.
								If udtStyle.NumFTorsoDarts = 0 Then
									udtCount.NumFWaistDarts = False
									udtStyle.NumFWaistDarts = 0
								Else
									If udtStyle.HemlineSweep = 2 Then
										udtCount.NumFWaistDarts = False
									End If
									If udtStyle.NumFWaistDarts = 0 Then
										udtStyle.NumFWaistDarts = 1
									End If
								End If
								If udtStyle.NumBTorsoDarts = 0 Then
									udtCount.NumBWaistDarts = False
									udtStyle.NumBWaistDarts = 0
								Else
									If udtStyle.HemlineSweep = 2 Then
										udtCount.NumBWaistDarts = False
									End If
									If udtStyle.NumBWaistDarts = 0 Then
										udtStyle.NumBWaistDarts = 1
									End If
								End If
							Case Else
								udtCount.NumFWaistDarts = False
								udtCount.NumBWaistDarts = False
						End Select
					Case Else
						Select Case udtStyle.LStyle
							Case 1
								If udtStyle.HemlineSweep = 2 Then
									udtCount.NumFWaistDarts = False
								End If
								If udtStyle.HemlineSweep = 2 Then
									udtCount.NumBWaistDarts = False
								End If
								If udtStyle.NumFTorsoDarts = 0 Then
									udtCount.NumFWaistDarts = False
									udtStyle.NumFWaistDarts = 0
								End If
								If udtStyle.NumBTorsoDarts = 0 Then
									udtCount.NumBWaistDarts = False
									udtStyle.NumBWaistDarts = 0
								End If
							' Style 2 fixes one front waist dart and disables the front member;
							' the back side is left alone.
							Case 2
								udtCount.NumFWaistDarts = False
								udtStyle.NumFWaistDarts = 1
							Case 6, 10, 16
								If udtStyle.NumFTorsoDarts = 0 Then
									udtCount.NumFWaistDarts = False
									udtStyle.NumFWaistDarts = 0
								End If
								If udtStyle.NumBTorsoDarts = 0 Then
									udtCount.NumBWaistDarts = False
									udtStyle.NumBWaistDarts = 0
								End If
						End Select
				End Select

				' Runs after the fit rules and overrides them: length 2 ends with one dart per
				' side even where a zero was just set and the member disabled. For example, fit 2,
				' style 1 and no front torso darts give NumFWaistDarts 0, which becomes 1 here.
				If udtStyle.ULength = 2 Then
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
				End If

			Case 3
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False

			Case 4
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				' Length 4 copies the torso-dart numbers with both members disabled, so 2 front
				' torso darts give 2 front waist darts.
				udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
				udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

		End Select

		Select Case udtStyle.LStyle
			Case 3, 7, 8, 11, 12, 13, 15, 16, 17
				Call VELROVEXResetPleats()
		End Select

	End Sub

	''' <summary>
	''' Rebuilds jumpsuit availability after the selection named by sStyleGroup changes. It first
	''' enables five members, then narrows them by waistline length, upper-style text and
	''' lower-style text, in that order. The torso-dart members are not re-enabled here, so once
	''' turned off they stay off until a reload. The group-specific step runs last, and its reloads
	''' replace the flags decided above.
	''' </summary>
	Friend Sub VELROVEXSetJumpsuitCounts(ByVal sStyleGroup As String)

		udtCount.NumFWaistDarts = True
		udtCount.NumBWaistDarts = True
		udtCount.PantLegStyle = True
		udtCount.PantsHemline = True
		udtCount.LStyle = True

		' Lengths outside 0 to 3 keep the enabled defaults; for lengths 1 and 2 waist darts need
		' the lower style text "Classic".
		Select Case udtStyle.ULength
			Case 0
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
			Case 3
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
			Case 2
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
				If udtStyleText.LStyle = "Classic" Then
					udtCount.NumFWaistDarts = True
					udtCount.NumBWaistDarts = True
				Else
					udtCount.NumFWaistDarts = False
					udtCount.NumBWaistDarts = False
				End If
			Case 1
				If udtStyleText.LStyle = "Classic" Then
					udtCount.NumFWaistDarts = True
					udtCount.NumBWaistDarts = True
				Else
					udtCount.NumFWaistDarts = False
					udtCount.NumBWaistDarts = False
				End If
		End Select

		' The upper-style checks run after the length rules and only turn members off.
		Select Case udtStyleText.UStyle
			Case "Strapless"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
			' These upper styles drop the waistline itself; ULength is forced to 0 after the
			' length Select has already run, so the waist-dart members are cleared here directly.
			Case "Overalls", "Coveralls", "Straight Arm"
				udtCount.LStyle = False
				udtCount.ULength = False
				udtStyle.ULength = 0
				udtStyleText.ULength = "No Waistline"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
		End Select

		Select Case udtStyleText.LStyle
			' Gathered also pins the leg style to 1 "Slim Cut" and disables choosing another.
			Case "Gathered"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				udtCount.PantLegStyle = False
				udtStyle.PantLegStyle = 1
				udtStyleText.PantLegStyle = "Slim Cut"
			Case "Princess"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
		End Select

		Select Case sStyleGroup
			Case "Back Closure"
				If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False

			Case "Pant Leg Style"
				' Leg styles 3 and 5 exclude a hemline. Any other leg style reloads the jumpsuit
				' row, whose fixed values then overwrite this method's earlier results; for
				' example, both waist-dart members become False and PantLegStyle becomes True.
				Select Case udtStyle.PantLegStyle
					Case 3, 5
						udtCount.PantsHemline = False
						udtStyle.PantsHemline = 0
						udtStyleText.PantsHemline = "None"

					Case Else
						Call VELROVEXLoadJumpsuitOptionCounts()
				End Select

			Case "Hemline"
				Select Case udtStyle.PantsHemline
					' Hemline 1 disables the skort panel and the length option, forcing the length
					' to 5 "Pant"; any other hemline reloads the row as above.
					Case 1
						udtCount.SkortPanel = False
						udtStyle.SkortPanel = False
						udtCount.PantLenOption = False
						udtStyle.PantLenOption = 5
						udtStyleText.PantLenOption = "Pant"

					Case Else
						Call VELROVEXLoadJumpsuitOptionCounts()
				End Select

		End Select

	End Sub

	''' <summary>
	''' Turns the pleat option off and clears all five box and kick pleat selections; this module
	''' calls it whenever a hem treatment, hem shape 8 or one of the listed lower styles rules
	''' pleats out.
	''' </summary>
	Friend Sub VELROVEXResetPleats()

		udtCount.Pleats = False
		udtStyle.CFBoxPleat = False
		udtStyle.CbBoxPleat = False
		udtStyle.SsBoxPleat = False
		udtStyle.FKickPleat = False
		udtStyle.BKickPleat = False

	End Sub

End Module
