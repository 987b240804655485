Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' Each garment type has its own table keyed by Tag, and udtCount holds one on/off flag per design
''' group. The Load routines fill those flags from the matching row. The Set routines then narrow
''' them from the current udtStyle choices. Where a Set routine switches a group off, it usually
''' resets the udtStyle value and the udtStyleText caption together, so the stored choice and the
''' shown text stay in step.
''' </summary>
Module modVELSANIAStyleCounts
#Region "Style Counts Class"
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadTopsOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' The row is looked up by udtStyle.UStyle, and only the first matching row is used. A
		' column holding DBNull is skipped, so that flag keeps whatever an earlier load or Set
		' routine left in it. The fixed assignments after the column reads apply whenever a row
		' exists, whatever its values; LPocket always ends True.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		' When no row matches, the routine leaves before the fixed assignments, so udtCount is not
		' touched at all. The Finally block still runs on that Exit Sub, so the table is disposed
		' on every path.
		Try
			
			sSQL = "SELECT * FROM TopsOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			' Fill opens the connection when it finds it closed and closes it again afterwards, so
			' no Open call is needed here.
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'FNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
					' With Option Strict Off, the Object column value is converted to the flag's
					' type at run time. A value that cannot convert throws into the handler below,
					' and the flags already read before it stay changed.
					udtCount.FNeck = drEmpData.Item("FNeck")
				End If
				
				'BNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BNeck"))) Then
					udtCount.BNeck = drEmpData.Item("BNeck")
				End If
				
				'UPPER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("UClosure"))) Then
					udtCount.UClosure = drEmpData.Item("UClosure")
				End If
				
				'LOWER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BClosure"))) Then
					udtCount.BClosure = drEmpData.Item("BClosure")
				End If
				
				'Yoke
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Yoke"))) Then
					udtCount.Yoke = drEmpData.Item("Yoke")
				End If
				
				'FDarts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FDarts"))) Then
					udtCount.FDarts = drEmpData.Item("FDarts")
				End If
				
				'BDarts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BDarts"))) Then
					udtCount.BDarts = drEmpData.Item("BDarts")
				End If
				
				'Number of Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFTorsoDarts"))) Then
					udtCount.NumFTorsoDarts = drEmpData.Item("NumFTorsoDarts")
				End If
				
				'Number of Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBTorsoDarts"))) Then
					udtCount.NumBTorsoDarts = drEmpData.Item("NumBTorsoDarts")
				End If
				
				'Collar Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
					udtCount.CollarStyle = drEmpData.Item("CollarStyle")
				End If
				
				'Sleeve Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
					udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
				End If
				
				'Hemline Sweep
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineSweep"))) Then
					udtCount.HemlineSweep = drEmpData.Item("HemlineSweep")
				End If
				
				'Hemline Treatment
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineTreatment"))) Then
					udtCount.HemlineTreatment = drEmpData.Item("HemlineTreatment")
				End If
				
				'Hem Shape
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemShape"))) Then
					udtCount.HemShape = drEmpData.Item("HemShape")
				End If
				
				'Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("WaistFit"))) Then
					udtCount.WaistFit = drEmpData.Item("WaistFit")
				End If
				
				'LSType
				udtCount.LStyle = False
				
				'ULength
				udtCount.ULength = False
				
				'Lower Waist
				udtCount.LWaist = False
				
				'LDarts
				udtCount.LDarts = False
				
				'FWaistStyle
				udtCount.FWaistStyle = False
				
				'BWaistStyle
				udtCount.BWaistStyle = False
				
				'Number of Waist Darts
				udtCount.NumFWaistDarts = False
				
				'Back Number of Waist Darts
				udtCount.NumBWaistDarts = False
				
				'collar style
				udtCount.CollarStyleline = False
				
				'Collar Shawl Type
				udtCount.CollarShawlType = False
				
				'Collar Lapel Style
				udtCount.CollarLapelStyle = False
				
				'COLLAR ROLL TYPE
				udtCount.CollarRollType = False
				
				'Sleeve Seam
				udtCount.SleeveSeam = False
				
				'Sleeve Raglan Style
				udtCount.SleeveRaglanStyle = False
				
				'Sleeve Hemline Shape
				udtCount.SleeveHemShape = False
				
				'Sleeve Placket
				udtCount.SleevePlacket = False
				
				'Sleeve Cuff
				udtCount.SleeveCuff = False
				
				'SleeveGodetStyle
				udtCount.SleeveGodetStyle = False
				
				'Sleeve Pleats
				udtCount.SleevePleat = False
				
				'Sleeve Detachable
				udtCount.SleeveDetachable = False
				
				'Sleeve Length
				udtCount.SleeveLenOption = False
				
				'Back Style
				udtCount.CbBackStyle = False
				
				'Cb Dart Style
				udtCount.DartStyle = False
				
				'Inset Pleats
				udtCount.InsetPleats = False
				
				'Sheath Length Option
				udtCount.SheathLenOption = False
				
				'Kimono Style
				udtCount.KimonoStyle = False
				
				'Linings
				udtCount.Linings = False
				
				'Large Pocket
				udtCount.LPocket = True
				
				'Main Body Pleats
				udtCount.Pleats = False
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			' The exception is reported with the routine name and not rethrown, so a caller cannot
			' tell a failed load from one that found no row.
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	Friend Sub VELSANIALoadToddlerOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Toddler rows supply lower waist, pant leg style, pant length and skirt style (LStyle),
		' which Tops switches off; back neck, back closure, hem shape and waist fit are forced off
		' instead.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM ToddlerOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'FNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
					udtCount.FNeck = drEmpData.Item("FNeck")
				End If
				
				
				'UPPER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("UClosure"))) Then
					udtCount.UClosure = drEmpData.Item("UClosure")
				End If
				
				
				'Lower Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LWaist"))) Then
					udtCount.LWaist = drEmpData.Item("LWaist")
				End If
				
				'Pant Leg Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("PantLegStyle"))) Then
					udtCount.PantLegStyle = drEmpData.Item("PantLegStyle")
				End If
				
				'Pant Length
				If Not (System.DBNull.Value.Equals(drEmpData.Item("PantLength"))) Then
					' The column is named PantLength here, but it feeds PantLenOption.
					udtCount.PantLenOption = drEmpData.Item("PantLength")
				End If
				
				
				'LSTYPE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LStyle"))) Then
					udtCount.LStyle = drEmpData.Item("LStyle")
				End If
				
				'Collar Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
					udtCount.CollarStyle = drEmpData.Item("CollarStyle")
				End If
				
				'Sleeve Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
					udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
				End If
				
				'Hemline Sweep
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineSweep"))) Then
					udtCount.HemlineSweep = drEmpData.Item("HemlineSweep")
				End If
				
				'Hemline Treatment
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineTreatment"))) Then
					udtCount.HemlineTreatment = drEmpData.Item("HemlineTreatment")
				End If
				
				
				'Main Body Pleats
				udtCount.Pleats = False
				
				'Yoke
				udtCount.Yoke = False
				
				'BNECK
				udtCount.BNeck = False
				
				'BClosure
				udtCount.BClosure = False
				
				'HemShape
				udtCount.HemShape = False
				
				'Waist
				udtCount.WaistFit = False
				
				'ULength
				udtCount.ULength = False
				
				'LDarts
				udtCount.LDarts = False
				
				'UPPER FWAISTSTYLE
				udtCount.FWaistStyle = False
				
				'Upper BWaistStyle
				udtCount.BWaistStyle = False
				
				'Upper Waist Number of Darts
				udtCount.NumFWaistDarts = False
				
				'Upper Waist Back of Number of Darts
				udtCount.NumBWaistDarts = False
				
				'UPPERTOPCOLLAR STYLE
				udtCount.CollarStyleline = False
				
				'Upper Collar Shawl Type
				udtCount.CollarShawlType = False
				
				'Upper Collar Lapel Style
				udtCount.CollarLapelStyle = False
				
				'Upper COLLAR ROLL TYPE
				udtCount.CollarRollType = False
				
				'UPPER TOP SLEEVE SEAM
				udtCount.SleeveSeam = False
				
				'Upper Sleeve Raglan Style
				udtCount.SleeveRaglanStyle = False
				
				'Upper Sleeve Hemline Shape
				udtCount.SleeveHemShape = False
				
				'Upper Sleeve Placket
				udtCount.SleevePlacket = False
				
				'Upper Sleeve Cuff
				udtCount.SleeveCuff = False
				
				'UPPER TOP SLEEVE GODET STYLE
				udtCount.SleeveGodetStyle = False
				
				'UPPER Sleeve Pleats
				udtCount.SleevePleat = False
				
				'Upper Sleeve Detachable
				udtCount.SleeveDetachable = False
				
				'Sleeve Length
				udtCount.SleeveLenOption = False
				
				'Cb Back Style
				udtCount.CbBackStyle = False
				
				'Cb Dart Style
				udtCount.DartStyle = False
				
				'Inset Pleats
				udtCount.InsetPleats = False
				
				'Sheath Length Option
				udtCount.SheathLenOption = False
				
				'Kimono Style
				udtCount.KimonoStyle = False
				
				'Linings
				udtCount.Linings = False
				
				'Large Pocket
				udtCount.LPocket = True
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	Friend Sub VELSANIALoadInfantOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Infant rows use their own column names: Closure feeds UClosure and Skirt feeds LStyle.
		' Hemline sweep and hem shape are neither read nor reset here, so they keep their earlier
		' values.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM InfantOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'FNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
					udtCount.FNeck = drEmpData.Item("FNeck")
				End If
				
				
				'UPPER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Closure"))) Then
					udtCount.UClosure = drEmpData.Item("Closure")
				End If
				
				
				'Hemline Treatment
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineTreatment"))) Then
					udtCount.HemlineTreatment = drEmpData.Item("HemlineTreatment")
				End If
				
				'Skirt Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Skirt"))) Then
					udtCount.LStyle = drEmpData.Item("Skirt")
				End If
				
				'Collar Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
					udtCount.CollarStyle = drEmpData.Item("CollarStyle")
				End If
				
				'Sleeve Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
					udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
				End If
				
				'Yoke
				udtCount.Yoke = False
				
				'ULength
				udtCount.ULength = False
				
				
				'Lower Waist
				udtCount.LWaist = False
				
				'LDarts
				udtCount.LDarts = False
				
				'LFWaistStyle
				udtCount.FWaistStyle = False
				
				'Lower Waist Back Style
				udtCount.BWaistStyle = False
				
				'Lower Waist Number of Darts
				udtCount.NumFWaistDarts = False
				
				'Lower Waist Back Number of Darts
				udtCount.NumBWaistDarts = False
				'collar style
				udtCount.CollarStyleline = False
				
				'Collar Shawl Type
				udtCount.CollarShawlType = False
				
				'Collar Lapel Style
				udtCount.CollarLapelStyle = False
				
				'COLLAR ROLL TYPE
				udtCount.CollarRollType = False
				
				'Sleeve Seam
				udtCount.SleeveSeam = False
				
				'Sleeve Raglan Style
				udtCount.SleeveRaglanStyle = False
				
				'Sleeve Hemline Shape
				udtCount.SleeveHemShape = False
				
				'Sleeve Placket
				udtCount.SleevePlacket = False
				
				'Sleeve Cuff
				udtCount.SleeveCuff = False
				
				'SleeveGodetStyle
				udtCount.SleeveGodetStyle = False
				
				'Sleeve Pleats
				udtCount.SleevePleat = False
				
				'Sleeve Detachable
				udtCount.SleeveDetachable = False
				
				'Sleeve Length
				udtCount.SleeveLenOption = False
				
				'Back Style
				udtCount.CbBackStyle = False
				
				'Cb Dart Style
				udtCount.DartStyle = False
				
				'Inset Pleats
				udtCount.InsetPleats = False
				
				'Sheath Length Option
				udtCount.SheathLenOption = False
				
				'Kimono Style
				udtCount.KimonoStyle = False
				
				'Linings
				udtCount.Linings = False
				
				'Large Pocket
				udtCount.LPocket = True
				
			End With
			
		Catch ex As Exception
			
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
			
		End Try
		
	End Sub
	
	Friend Sub VELSANIALoadSwimwearOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Swimwear reads only bodice, leg, panty and style-line columns. Neck, closure, collar and
		' sleeve flags are not set here and keep their earlier values.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM SwimwearOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'bodice style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BodiceStyle"))) Then
					udtCount.BodiceStyle = drEmpData.Item("BodiceStyle")
				End If
				
				'leg style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LegStyle"))) Then
					' The LegStyle column drives the same LeotardLegStyle flag that the jumpsuit
					' table fills.
					udtCount.LeotardLegStyle = drEmpData.Item("LegStyle")
				End If
				
				'Panty style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("PantyStyle"))) Then
					udtCount.PantyStyle = drEmpData.Item("PantyStyle")
				End If
				
				'style line
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Styleline"))) Then
					' On swimwear, the Styleline column drives the FDarts flag, and
					' VELSANIASetSwimwearCounts later switches it by bodice style.
					udtCount.FDarts = drEmpData.Item("Styleline")
				End If
				
				'Yoke
				udtCount.Yoke = False
				
				'LSTYPE
				udtCount.LStyle = False
				
				'ULength
				udtCount.ULength = False
				
				'Lower Waist
				udtCount.LWaist = False
				
				'LDarts
				udtCount.LDarts = False
				
				'LFWaistStyle
				udtCount.FWaistStyle = False
				
				'Lower Waist Back Style
				udtCount.BWaistStyle = False
				
				'Lower Waist Number of Darts
				udtCount.NumFWaistDarts = False
				
				'Lower Waist Back Number of Darts
				udtCount.NumBWaistDarts = False
				'collar style
				udtCount.CollarStyleline = False
				
				'Collar Shawl Type
				udtCount.CollarShawlType = False
				
				'Collar Lapel Style
				udtCount.CollarLapelStyle = False
				
				'COLLAR ROLL TYPE
				udtCount.CollarRollType = False
				
				'Sleeve Seam
				udtCount.SleeveSeam = False
				
				'Sleeve Raglan Style
				udtCount.SleeveRaglanStyle = False
				
				'Sleeve Hemline Shape
				udtCount.SleeveHemShape = False
				
				'Sleeve Placket
				udtCount.SleevePlacket = False
				
				'Sleeve Cuff
				udtCount.SleeveCuff = False
				
				'SleeveGodetStyle
				udtCount.SleeveGodetStyle = False
				
				'Sleeve Pleats
				udtCount.SleevePleat = False
				
				'Sleeve Detachable
				udtCount.SleeveDetachable = False
				
				'Sleeve Length
				udtCount.SleeveLenOption = False
				
				'Back Style
				udtCount.CbBackStyle = False
				
				'Cb Dart Style
				udtCount.DartStyle = False
				
				'Inset Pleats
				udtCount.InsetPleats = False
				
				'Sheath Length Option
				udtCount.SheathLenOption = False
				
				'Kimono Style
				udtCount.KimonoStyle = False
				
				'Linings
				udtCount.Linings = False
				
				'Large Pocket
				udtCount.LPocket = True
				
			End With
			
		Catch ex As Exception
			
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
			
		End Try
		
	End Sub
	
	
	'Load a dataset with available option counts and design elements not available.
	Friend Function VELSANIAGetOptionCount(ByVal sStyleGroup As String) As Boolean
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' The caller chooses the column through sStyleGroup; the row is chosen by udtStyle.UStyle
		' (by udtStyle.LStyle for skirts) in the table for giGarmentType.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		Dim sTable As String = ""
		
		' The result stays False when no row matches, when the column is DBNull, or on any error.
		' That includes an sStyleGroup that names no column in the table.
		VELSANIAGetOptionCount = False
		
		' FitType and any type not listed select no table, so sTable stays empty. The query built
		' from it then fails into the handler, and the result is False.
		Select Case giGarmentType
			
			Case gEnumGarmentType.Topstype
				
				sTable = "TopsOptionCounts"
				
			Case gEnumGarmentType.DressType
				
				sTable = "DressOptionCounts"
				
			Case gEnumGarmentType.JacketType
				
				sTable = "JacketOptionCounts"
				
			Case gEnumGarmentType.JumpsuitType
				
				sTable = "JumpsuitOptionCounts"
				
			Case gEnumGarmentType.SwimwearType
				
				sTable = "SwimwearOptionCounts"
				
			Case gEnumGarmentType.ToddlerType
				
				sTable = "ToddlerOptionCounts"
				
			Case gEnumGarmentType.InfantType
				
				sTable = "InfantOptionCounts"
				
			Case gEnumGarmentType.SkirtType
				
				sTable = "SkirtOptionCounts"
				
			Case gEnumGarmentType.FitType
				
		End Select
		
		Try
			
			sSQL = "SELECT * FROM " & sTable & " WHERE" & " Tag = " & CStr(If(giGarmentType = gEnumGarmentType.SkirtType, udtStyle.LStyle, udtStyle.UStyle))
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Function
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option count
			With drEmpData
				
				'seee if data exists in this column
				If Not (System.DBNull.Value.Equals(drEmpData.Item(sStyleGroup))) Then
					' The column value is converted to Boolean at run time; a numeric 0 gives
					' False and any other number True.
					VELSANIAGetOptionCount = drEmpData.Item(sStyleGroup)
				End If
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Function
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadDressOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		' Unlike Tops, a missing row skips only the column block. The Pinafore and Peasant
		' overrides below run either way.
		Try
			
			sSQL = "SELECT * FROM DressOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			' Inside the row block the fixed flags switch skirt style, waist dart counts, skirt
			' length and all three hem groups on. The overrides below may take some of them back.
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count <> 0 Then
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
				
				'read option counts
				With drEmpData
					
					'For Upper
					'ULength
					If Not (System.DBNull.Value.Equals(drEmpData.Item("ULength"))) Then
						udtCount.ULength = drEmpData.Item("ULength")
					End If
					'FNECK
					If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
						udtCount.FNeck = drEmpData.Item("FNeck")
					End If
					
					
					'BNECK
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BNeck"))) Then
						udtCount.BNeck = drEmpData.Item("BNeck")
					End If
					
					'UPPER CLOSURE
					If Not (System.DBNull.Value.Equals(drEmpData.Item("UClosure"))) Then
						udtCount.UClosure = drEmpData.Item("UClosure")
					End If
					
					'LOWER CLOSURE
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BClosure"))) Then
						udtCount.BClosure = drEmpData.Item("BClosure")
					End If
					
					'Yoke
					If Not (System.DBNull.Value.Equals(drEmpData.Item("Yoke"))) Then
						udtCount.Yoke = drEmpData.Item("Yoke")
					End If
					
					'FDarts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("FDarts"))) Then
						udtCount.FDarts = drEmpData.Item("FDarts")
					End If
					
					'BDarts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BDarts"))) Then
						udtCount.BDarts = drEmpData.Item("BDarts")
					End If
					
					'Number of Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFTorsoDarts"))) Then
						udtCount.NumFTorsoDarts = drEmpData.Item("NumFTorsoDarts")
					End If
					
					'Number of Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBTorsoDarts"))) Then
						udtCount.NumBTorsoDarts = drEmpData.Item("NumBTorsoDarts")
					End If
					
					'Collar Style
					If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
						udtCount.CollarStyle = drEmpData.Item("CollarStyle")
					End If
					
					
					'Sleeve Style
					If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
						udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
					End If
					
					'Waist
					If Not (System.DBNull.Value.Equals(drEmpData.Item("WaistFit"))) Then
						udtCount.WaistFit = drEmpData.Item("WaistFit")
					End If
					'LSTYPE
					udtCount.LStyle = True
					
					
					'Lower Waist
					udtCount.LWaist = False
					
					
					'LDarts
					udtCount.LDarts = False
					
					
					'collar style
					udtCount.CollarStyleline = False
					
					'Collar Shawl Type
					udtCount.CollarShawlType = False
					
					'Collar Lapel Style
					udtCount.CollarLapelStyle = False
					
					'COLLAR ROLL TYPE
					udtCount.CollarRollType = False
					
					'Sleeve Seam
					udtCount.SleeveSeam = False
					
					'Sleeve Raglan Style
					udtCount.SleeveRaglanStyle = False
					
					'Sleeve Hemline Shape
					udtCount.SleeveHemShape = False
					
					'Sleeve Placket
					udtCount.SleevePlacket = False
					
					'Sleeve Cuff
					udtCount.SleeveCuff = False
					
					'SleeveGodetStyle
					udtCount.SleeveGodetStyle = False
					
					'Sleeve Pleats
					udtCount.SleevePleat = False
					
					'Sleeve Detachable
					udtCount.SleeveDetachable = False
					
					'Sleeve Length
					udtCount.SleeveLenOption = False
					
					'Back Style
					udtCount.CbBackStyle = False
					
					'Cb Dart Style
					udtCount.DartStyle = False
					
					'Inset Pleats
					udtCount.InsetPleats = False
					
					'Sheath Length Option
					udtCount.SheathLenOption = False
					
					'Kimono Style
					udtCount.KimonoStyle = False
					
					'Linings
					udtCount.Linings = False
					
					'Skirt Length Option
					udtCount.SkirtLenOption = True
					
					'Waist Dart number
					udtCount.NumFWaistDarts = True
					
					'Waist Dart number
					udtCount.NumBWaistDarts = True
					
					'Hemline Treatment
					udtCount.HemlineTreatment = True
					
					'Hemline Sweep
					udtCount.HemlineSweep = True
					
					'Hem Shape
					udtCount.HemShape = True
					
					'Main Body Pleats
					udtCount.Pleats = False
					
					'Large Pocket
					udtCount.LPocket = True
					
				End With
			End If
			
			' These styles are matched by caption in udtStyleText, not by style number, so
			' renaming a caption changes which styles are caught. They run after the table values
			' and fixed flags and win over both. For example, Peasant gets HemShape True from the
			' fixed list and False here.
			Select Case udtStyleText.UStyle
				Case "Pinafore", "Peasant"
					
					udtCount.LStyle = False
					udtCount.NumFWaistDarts = False
					udtCount.NumBWaistDarts = False
					udtCount.HemShape = False
					udtCount.HemlineSweep = False
					udtCount.Pleats = False
					
			End Select
			
			' Only Pinafore also loses hemline treatment; Peasant keeps it.
			If udtStyleText.UStyle = "Pinafore" Then
				udtCount.HemlineTreatment = False
			End If
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadJacketOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		' A missing row skips only the block below; VELSANIASetLiningsCount still runs.
		Try
			
			sSQL = "SELECT * FROM JacketOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count <> 0 Then
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
				
				'read option counts
				With drEmpData
					
					'FNECK
					If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
						udtCount.FNeck = drEmpData.Item("FNeck")
					End If
					
					'BNECK
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BNeck"))) Then
						udtCount.BNeck = drEmpData.Item("BNeck")
					End If
					
					'UPPER CLOSURE
					If Not (System.DBNull.Value.Equals(drEmpData.Item("UClosure"))) Then
						udtCount.UClosure = drEmpData.Item("UClosure")
					End If
					
					'LOWER CLOSURE
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BClosure"))) Then
						udtCount.BClosure = drEmpData.Item("BClosure")
					End If
					
					'Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("FDarts"))) Then
						udtCount.FDarts = drEmpData.Item("FDarts")
					End If
					
					'Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("BDarts"))) Then
						udtCount.BDarts = drEmpData.Item("BDarts")
					End If
					
					'Number of Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFTorsoDarts"))) Then
						udtCount.NumFTorsoDarts = drEmpData.Item("NumFTorsoDarts")
					End If
					
					'Number of Darts
					If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBTorsoDarts"))) Then
						udtCount.NumBTorsoDarts = drEmpData.Item("NumBTorsoDarts")
					End If
					
					'Collar Style
					If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
						udtCount.CollarStyle = drEmpData.Item("CollarStyle")
					End If
					
					'Sleeve Style
					If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
						udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
					End If
					
					'Hemline Sweep
					If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineSweep"))) Then
						udtCount.HemlineSweep = drEmpData.Item("HemlineSweep")
					End If
					
					'Hemline Treatment
					If Not (System.DBNull.Value.Equals(drEmpData.Item("HemlineTreatment"))) Then
						udtCount.HemlineTreatment = drEmpData.Item("HemlineTreatment")
					End If
					
					'Hem Shape
					If Not (System.DBNull.Value.Equals(drEmpData.Item("HemShape"))) Then
						udtCount.HemShape = drEmpData.Item("HemShape")
					End If
					
					'Back Style
					If Not (System.DBNull.Value.Equals(drEmpData.Item("CbStyle"))) Then
						udtCount.CbBackStyle = drEmpData.Item("CbStyle")
					End If
					
					'Sheath Length Option
					If Not (System.DBNull.Value.Equals(drEmpData.Item("SheathLenOption"))) Then
						udtCount.SheathLenOption = drEmpData.Item("SheathLenOption")
					End If
					
					'Waist
					If Not (System.DBNull.Value.Equals(drEmpData.Item("WaistFit"))) Then
						udtCount.WaistFit = drEmpData.Item("WaistFit")
					End If
					
					'Main Body Pleats
					udtCount.Pleats = False
					
					'LSTYPE
					udtCount.LStyle = False
					
					'ULength
					udtCount.ULength = False
					
					'Lower Waist
					udtCount.LWaist = False
					
					'LDarts
					udtCount.LDarts = False
					
					'FWaistStyle
					udtCount.FWaistStyle = False
					
					'BWaistStyle
					udtCount.BWaistStyle = False
					
					'Number of Darts
					udtCount.NumFWaistDarts = False
					
					'Number of Darts
					udtCount.NumBWaistDarts = False
					
					'Yoke
					udtCount.Yoke = False
					
					'collar style
					udtCount.CollarStyleline = False
					
					'Collar Shawl Type
					udtCount.CollarShawlType = False
					
					'Collar Lapel Style
					udtCount.CollarLapelStyle = False
					
					'COLLAR ROLL TYPE
					udtCount.CollarRollType = False
					
					'Sleeve Seam
					udtCount.SleeveSeam = False
					
					'Sleeve Raglan Style
					udtCount.SleeveRaglanStyle = False
					
					'Sleeve Hemline Shape
					udtCount.SleeveHemShape = False
					
					'Sleeve Placket
					udtCount.SleevePlacket = False
					
					'Sleeve Cuff
					udtCount.SleeveCuff = False
					
					'SleeveGodetStyle
					udtCount.SleeveGodetStyle = False
					
					'Sleeve Pleats
					udtCount.SleevePleat = False
					
					'Sleeve Detachable
					udtCount.SleeveDetachable = False
					
					'Sleeve Length
					udtCount.SleeveLenOption = False
					
					'Cb Dart Style
					udtCount.DartStyle = False
					
					'Inset Pleats
					udtCount.InsetPleats = False
					
					'Kimono Style
					udtCount.KimonoStyle = False
					
					'Large Pocket
					udtCount.LPocket = True
					
				End With
			End If
			
			' Linings is the one flag the fixed list here does not set. This call runs after the
			' row values are in place, whether or not a row was found.
			VELSANIASetLiningsCount()
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadJumpsuitOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Jumpsuit rows add upper length, skirt style and leotard leg style. Pant leg style and
		' pant length are fixed on. VELSANIASetJumpsuitCounts calls this routine again to restore flags
		' after a change.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM JumpsuitOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'LSTYPE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LStyle"))) Then
					udtCount.LStyle = drEmpData.Item("LStyle")
				End If
				
				'ULength
				If Not (System.DBNull.Value.Equals(drEmpData.Item("ULength"))) Then
					udtCount.ULength = drEmpData.Item("ULength")
				End If
				
				
				'FNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FNeck"))) Then
					udtCount.FNeck = drEmpData.Item("FNeck")
				End If
				
				'BNECK
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BNeck"))) Then
					udtCount.BNeck = drEmpData.Item("BNeck")
				End If
				
				'UPPER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("UClosure"))) Then
					udtCount.UClosure = drEmpData.Item("UClosure")
				End If
				
				'LOWER CLOSURE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BClosure"))) Then
					udtCount.BClosure = drEmpData.Item("BClosure")
				End If
				
				'Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FDarts"))) Then
					udtCount.FDarts = drEmpData.Item("FDarts")
				End If
				
				'Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BDarts"))) Then
					udtCount.BDarts = drEmpData.Item("BDarts")
				End If
				
				'Number of Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFTorsoDarts"))) Then
					udtCount.NumFTorsoDarts = drEmpData.Item("NumFTorsoDarts")
				End If
				
				'Number of Darts
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBTorsoDarts"))) Then
					udtCount.NumBTorsoDarts = drEmpData.Item("NumBTorsoDarts")
				End If
				
				
				'Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("WaistFit"))) Then
					udtCount.WaistFit = drEmpData.Item("WaistFit")
				End If
				
				'Leotard leg style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LeotardLegStyle"))) Then
					' Leotard styles get this flag switched on again in VELSANIASetJumpsuitCounts,
					' whatever the row holds.
					udtCount.LeotardLegStyle = drEmpData.Item("LeotardLegStyle")
				End If
				
				'Yoke
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Yoke"))) Then
					udtCount.Yoke = drEmpData.Item("Yoke")
				End If
				
				'LSTYPE
				If Not (System.DBNull.Value.Equals(drEmpData.Item("LStyle"))) Then
					udtCount.LStyle = drEmpData.Item("LStyle")
				End If
				
				'Collar Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("CollarStyle"))) Then
					udtCount.CollarStyle = drEmpData.Item("CollarStyle")
				End If
				
				
				'Sleeve Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("SleeveStyle"))) Then
					udtCount.SleeveStyle = drEmpData.Item("SleeveStyle")
				End If
				
				
				'Pant Leg Style
				udtCount.PantLegStyle = True
				
				'Lower Waist
				udtCount.LWaist = False
				
				'LDarts
				udtCount.LDarts = False
				
				'LFWaistStyle
				udtCount.FWaistStyle = False
				
				'Lower Waist Back Style
				udtCount.BWaistStyle = False
				
				'Lower Waist Number of Darts
				udtCount.NumFWaistDarts = False
				
				'Lower Waist Back Number of Darts
				udtCount.NumBWaistDarts = False
				
				'collar style
				udtCount.CollarStyleline = False
				
				'Collar Shawl Type
				udtCount.CollarShawlType = False
				
				'Collar Lapel Style
				udtCount.CollarLapelStyle = False
				
				'COLLAR ROLL TYPE
				udtCount.CollarRollType = False
				
				'Sleeve Seam
				udtCount.SleeveSeam = False
				
				'Sleeve Raglan Style
				udtCount.SleeveRaglanStyle = False
				
				'Sleeve Hemline Shape
				udtCount.SleeveHemShape = False
				
				'Sleeve Placket
				udtCount.SleevePlacket = False
				
				'Sleeve Cuff
				udtCount.SleeveCuff = False
				
				'SleeveGodetStyle
				udtCount.SleeveGodetStyle = False
				
				'Sleeve Pleats
				udtCount.SleevePleat = False
				
				'Sleeve Detachable
				udtCount.SleeveDetachable = False
				
				'Sleeve Length
				udtCount.SleeveLenOption = False
				
				'Back Style
				udtCount.CbBackStyle = False
				
				'Cb Dart Style
				udtCount.DartStyle = False
				
				'Inset Pleats
				udtCount.InsetPleats = False
				
				'Pant Length Option
				udtCount.PantLenOption = True
				
				'Kimono Style
				udtCount.KimonoStyle = False
				
				'Linings
				udtCount.Linings = False
				
				'Large Pocket
				udtCount.LPocket = True
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadPantsOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Pants and Skirt rows are keyed by udtStyle.LStyle rather than UStyle.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM PantsOptionCounts WHERE" & " Tag = " & CStr(udtStyle.LStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				
				'Lower Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Waistline"))) Then
					udtCount.LWaist = drEmpData.Item("Waistline")
				End If
				
				'Lower Closure
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Closure"))) Then
					' Here the Closure column feeds LClosure, while the infant table maps a column
					' of the same name to UClosure.
					udtCount.LClosure = drEmpData.Item("Closure")
				End If
				
				
				'Pant Leg Style
				If Not (System.DBNull.Value.Equals(drEmpData.Item("PantLegStyle"))) Then
					udtCount.PantLegStyle = drEmpData.Item("PantLegStyle")
				End If
				
				'Crotch Cut
				If Not (System.DBNull.Value.Equals(drEmpData.Item("CrotchCut"))) Then
					udtCount.CrotchCut = drEmpData.Item("CrotchCut")
				End If
				
				'Skort Panel
				If Not (System.DBNull.Value.Equals(drEmpData.Item("SkortPanel"))) Then
					udtCount.SkortPanel = drEmpData.Item("SkortPanel")
				End If
				
				'LWaist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFWaistDarts"))) Then
					udtCount.NumFWaistDarts = drEmpData.Item("NumFWaistDarts")
				End If
				
				'LWaist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBWaistDarts"))) Then
					udtCount.NumBWaistDarts = drEmpData.Item("NumBWaistDarts")
				End If
				
				'Pants Hemline
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Hemline"))) Then
					' The Hemline column feeds PantsHemline.
					udtCount.PantsHemline = drEmpData.Item("Hemline")
				End If
				
				'Pant Length Option
				If Not (System.DBNull.Value.Equals(drEmpData.Item("PantLenOption"))) Then
					udtCount.PantLenOption = drEmpData.Item("PantLenOption")
				End If
				
				' Only these three flags are fixed. Every group without a column here keeps its
				' earlier value, unlike the upper-garment loads, which switch unused groups off.
				udtCount.Linings = False
				udtCount.LPocket = True
				udtCount.DartStyle = False
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	'Load a dataset with available option counts and design elements not available.
	Friend Sub VELSANIALoadSkirtOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			' Lookup is by udtStyle.LStyle, as for pants.
			sSQL = "SELECT * FROM SkirtOptionCounts WHERE" & " Tag = " & CStr(udtStyle.LStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				
				'Lower Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Waistline"))) Then
					udtCount.LWaist = drEmpData.Item("Waistline")
				End If
				'Lower Closure
				If Not (System.DBNull.Value.Equals(drEmpData.Item("Closure"))) Then
					udtCount.LClosure = drEmpData.Item("Closure")
				End If
				
				'LWaist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumFWaistDarts"))) Then
					udtCount.NumFWaistDarts = drEmpData.Item("NumFWaistDarts")
				End If
				
				'LWaist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("NumBWaistDarts"))) Then
					udtCount.NumBWaistDarts = drEmpData.Item("NumBWaistDarts")
				End If
				
				'Hem Treatment
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemTreatment"))) Then
					' Skirt columns are named HemTreatment and HemSweep but feed HemlineTreatment
					' and HemlineSweep.
					udtCount.HemlineTreatment = drEmpData.Item("HemTreatment")
				End If
				'Hem Sweep
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemSweep"))) Then
					udtCount.HemlineSweep = drEmpData.Item("HemSweep")
				End If
				'Hem Shape
				If Not (System.DBNull.Value.Equals(drEmpData.Item("HemShape"))) Then
					udtCount.HemShape = drEmpData.Item("HemShape")
				End If
				
				'Waist
				If Not (System.DBNull.Value.Equals(drEmpData.Item("WaistFit"))) Then
					udtCount.WaistFit = drEmpData.Item("WaistFit")
				End If
				
				'Main Body Pleats
				udtCount.Pleats = False
				
				' Skirt length and the large pocket are always offered once a row is found.
				udtCount.Linings = False
				udtCount.SkirtLenOption = True
				udtCount.LPocket = True
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	Friend Sub VELSANIALoadFitGarmentOptionCounts()
		
		'connection string
		Dim cnEmpData As New SqlCeConnection(gsCDesignerData)
		' Only the two waist dart flags are read, from FWaistDarts and BWaistDarts. Every other
		' flag is left as it was.
		Dim sSQL As String = ""
		Dim dsEmpData As New DataTable
		Dim drEmpData As DataRow
		Dim iMessageBox As Integer = 0
		
		Try
			
			sSQL = "SELECT * FROM FitGarmentOptionCounts WHERE" & " Tag = " & CStr(udtStyle.UStyle)
			Dim daEmpData As New SqlCeDataAdapter(sSQL, cnEmpData)
			daEmpData.Fill(dsEmpData)
			
			'see if it found something
			If dsEmpData.Rows.Count = 0 Then
				'nothing found
				Exit Sub
			Else
				'get first record returned
				drEmpData = dsEmpData.Rows(0)
			End If
			
			'read option counts
			With drEmpData
				
				'Waist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("FWaistDarts"))) Then
					udtCount.NumFWaistDarts = drEmpData.Item("FWaistDarts")
				End If
				
				'Waist Darts number
				If Not (System.DBNull.Value.Equals(drEmpData.Item("BWaistDarts"))) Then
					udtCount.NumBWaistDarts = drEmpData.Item("BWaistDarts")
				End If
				
			End With
			
		Catch ex As Exception
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		Finally
			'listen, remember and do this
			dsEmpData.Dispose()
			cnEmpData.Dispose()
		End Try
		
	End Sub
	''' <summary>
	''' There is no error handler here, so an exception reaches the caller.
	''' </summary>
	Friend Sub VELSANIASetDressCounts()
		
		'Waist Style
		Select Case udtStyle.ULength
				
				'No Upper Length
			Case 0, gEnumDressULength.Mini
				
				' An upper length of 0 is treated like Mini. Knee and Tea switch waist style on,
				' and any other length leaves both waist style flags as they were.
				udtCount.FWaistStyle = False
				udtCount.BWaistStyle = False
				
			Case gEnumDressULength.Knee, gEnumDressULength.Tea
				
				udtCount.FWaistStyle = True
				udtCount.BWaistStyle = True
				
		End Select
		
		'No Upper Length
		If (udtStyle.ULength = 0) Then
			udtCount.LStyle = False
			udtCount.NumFWaistDarts = False
			udtCount.NumBWaistDarts = False
		End If
		
	End Sub
	''' <summary>
	''' sStyleGroup is a group caption. Only "Back Closure", "Hemline Sweep" and "Hem Shape" are
	''' handled; any other caption changes nothing.
	''' </summary>
	Friend Sub VELSANIASetTopsCounts(ByVal sStyleGroup As String)
		
		Try
			Select Case sStyleGroup
				Case "Back Closure"
					
					' Only LapAndZip and Zip switch the collar off. Other closures do not switch
					' it back on here.
					If udtStyle.BClosure = gEnumTopsCB.LapAndZip Or udtStyle.BClosure = gEnumTopsCB.Zip Then
						udtCount.CollarStyle = False
					End If
					
				Case "Hemline Sweep"
					
					'SETS SWEEPS VALUES
					If udtStyle.HemlineSweep = gEnumHemLineSweepDress.TitleLine Then
						' A title-line sweep removes both waist dart groups and locks the hem
						' shape to Straight.
						udtCount.NumBWaistDarts = False
						udtCount.NumFWaistDarts = False
						udtCount.HemShape = False
						udtStyle.HemShape = gEnumHemLineStyle.Straight
						udtStyleText.HemShape = "Straight"
					Else
						' Any other sweep restores flags by reloading the whole table row. That
						' also undoes flags other groups switched off, such as the collar after a
						' zip back closure. Dress and the remaining types are not listed, so their
						' counts are not reloaded here.
						Select Case giGarmentType
							Case gEnumGarmentType.Topstype
								VELSANIALoadTopsOptionCounts()
							Case gEnumGarmentType.JacketType
								VELSANIALoadJacketOptionCounts()
							Case gEnumGarmentType.JumpsuitType
								VELSANIALoadJumpsuitOptionCounts()
						End Select
					End If
					
				Case "Hem Shape"
					
					'SETS SHAPE
					If udtStyle.HemShape <> gEnumHemLineStyle.Straight Then
						' A shaped hem takes away hemline treatment and resets it to None.
						' Returning to Straight reloads the row, so treatment comes back from the
						' table.
						udtCount.HemlineTreatment = False
						udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
						udtStyleText.HemlineTreatment = "None"
					Else
						Select Case giGarmentType
							Case gEnumGarmentType.Topstype
								VELSANIALoadTopsOptionCounts()
							Case gEnumGarmentType.JacketType
								VELSANIALoadJacketOptionCounts()
							Case gEnumGarmentType.JumpsuitType
								VELSANIALoadJumpsuitOptionCounts()
						End Select
					End If
			End Select
			
		Catch ex As Exception
			
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		End Try
		
	End Sub
	''' <summary>
	''' The steps run in this order: skirt-style rules, waist dart flags by upper length, pocket
	''' reset, hem conflicts, then pleats. Later steps can undo earlier ones. For example, Straight
	''' switches HemShape on at the top, but a title-line sweep further down switches it off again.
	''' </summary>
	Friend Sub VELSANIASetDressSkirtCounts()
		
		Try
			
			'SET SKIRT STYLE THINGS
			Select Case udtStyle.LStyle
					
				Case gEnumDressSkirtLength.Straight
					udtCount.HemShape = True
					
				Case gEnumDressSkirtLength.Pencil
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight ' 1
					udtStyleText.HemlineSweep = "Straight"
					
				Case gEnumDressSkirtLength.Peasant
					' Peasant keeps hemline treatment open but locks shape and sweep to Straight.
					udtCount.HemlineTreatment = True
					udtCount.HemShape = False
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					
				Case gEnumDressSkirtLength.Pinafore
					udtCount.HemlineSweep = False
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					udtCount.HemShape = False
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					
					udtCount.HemlineTreatment = False
					udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
					udtStyleText.HemlineTreatment = "None"
					
					'Dress Skirt Waist
				Case gEnumDressSkirtLength.Cutaway
					udtCount.HemShape = False
					' Cutaway sets the dart numbers in udtStyle only. Whether the waist dart
					' groups are offered is decided below by upper length.
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					
				Case gEnumDressSkirtLength.Princess
					' An unset lower yoke (0) is defaulted to Straight first, so it lands in the
					' Straight branch below.
					If udtStyle.LYoke = 0 Then
						udtStyle.LYoke = gEnumLYoke.Straight
						udtStyleText.LYoke = "Straight"
					End If
					
					Select Case udtStyle.LYoke
						Case gEnumLYoke.Straight, gEnumLYoke.YokedCFStraight
							udtCount.HemlineSweep = True
							udtCount.HemShape = True
						Case gEnumLYoke.YokedCFPanel
							udtCount.HemlineTreatment = True
							udtCount.HemShape = False
							udtStyle.HemShape = gEnumHemLineStyle.Straight
							udtStyleText.HemShape = "Straight"
							udtCount.HemlineSweep = False
							udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
							udtStyleText.HemlineSweep = "Straight"
						' Every other yoke locks all three hem groups, to Straight, Straight and
						' None.
						Case Else
							udtCount.HemlineTreatment = False
							udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
							udtStyleText.HemlineTreatment = "None"
							
							udtCount.HemlineSweep = False
							udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
							udtStyleText.HemlineSweep = "Straight"
							
							udtCount.HemShape = False
							udtStyle.HemShape = gEnumHemLineStyle.Straight
							udtStyleText.HemShape = "Straight"
					End Select
					
				Case gEnumDressSkirtLength.Trumpet, gEnumDressSkirtLength.BoxPleats, gEnumDressSkirtLength.Tiered, gEnumDressSkirtLength.Gathered, gEnumDressSkirtLength.Angel, gEnumDressSkirtLength.HighLowDown, gEnumDressSkirtLength.BCCPleats, gEnumDressSkirtLength.Flared
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtCount.HemlineSweep = False
					
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
					udtStyleText.HemlineTreatment = "None"
					
					
					
				Case gEnumDressSkirtLength.FlareHip
					
					udtCount.HemShape = False
					' FlareHip sets two waist darts on each side, against one for Cutaway and
					' BoatShaped.
					udtStyle.NumFWaistDarts = 2
					udtStyle.NumBWaistDarts = 2
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					
				Case gEnumDressSkirtLength.Tennis
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					' Tennis also forces side panel inset pleats.
					udtStyle.InsetPleats = gEnumInsetPleats.Panel
					udtStyleText.InsetPleats = "Side Panel"
					
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
					udtStyleText.HemlineTreatment = "None"
					
				Case gEnumDressSkirtLength.BoatShaped
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
					udtStyleText.HemlineTreatment = "None"
					
				Case gEnumDressSkirtLength.Wrap
					udtCount.HemlineSweep = False
					udtCount.HemlineTreatment = False
					udtCount.HemShape = False
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
					udtStyleText.HemlineTreatment = "None"
					
				Case gEnumDressSkirtLength.Peplum, gEnumDressSkirtLength.PeplumHighLow
					' Peplum keeps hemline treatment open and only locks shape and sweep.
					udtCount.HemlineSweep = False
					udtCount.HemShape = False
					
					udtStyle.HemShape = gEnumHemLineStyle.Straight
					udtStyleText.HemShape = "Straight"
					udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.Straight
					udtStyleText.HemlineSweep = "Straight"
					
			End Select
			
			' Waist dart groups are offered only on Mini; every other upper length switches both
			' off. Within Mini, Pencil keeps back darts only and the listed skirts drop both. Any
			' style not listed, such as Straight or Princess, keeps both.
			Select Case udtStyle.ULength
				Case gEnumDressULength.Mini
					'SET DRESS WAIST
					Select Case udtStyle.LStyle
						Case gEnumDressSkirtLength.Pencil
							udtCount.NumFWaistDarts = False
							udtCount.NumBWaistDarts = True
						Case gEnumDressSkirtLength.Trumpet, gEnumDressSkirtLength.Peasant, gEnumDressSkirtLength.Cutaway, gEnumDressSkirtLength.BoxPleats, gEnumDressSkirtLength.Tiered, gEnumDressSkirtLength.FlareHip, gEnumDressSkirtLength.Gathered, gEnumDressSkirtLength.BoatShaped, gEnumDressSkirtLength.Angel, gEnumDressSkirtLength.Peplum, gEnumDressSkirtLength.HighLowDown, gEnumDressSkirtLength.BCCPleats, gEnumDressSkirtLength.Pinafore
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
			
			'SETS WAIST POCKET ISSUES
			udtStyle.LPocket = gEnumLPocket.No
			' The pocket choice is cleared on every call, whatever skirt was chosen.
			udtStyleText.LPocket = "No Pocket"
			
			' A title-line sweep removes waist darts even on Mini, overriding the step above.
			If udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.TitleLine Then
				udtCount.NumBWaistDarts = False
				udtCount.NumFWaistDarts = False
				
				udtCount.HemShape = False
				udtStyle.HemShape = gEnumHemLineStyle.Straight
				udtStyleText.HemShape = "Straight"
			End If
			
			' These two checks run in this order so that treatment wins over shape. Any treatment
			' forces Straight first, so the non-Straight test that follows fires only when no
			' treatment is chosen. For example, a treatment chosen together with a shaped hem ends
			' as a treatment with a Straight hem.
			If udtStyle.HemlineTreatment > gEnumHemLineTreatment.None Then
				
				udtCount.HemShape = False
				udtStyle.HemShape = gEnumHemLineStyle.Straight
				udtStyleText.HemShape = "Straight"
				
			End If
			
			'REMOVING HEM TREATMENT
			If udtStyle.HemShape <> gEnumHemLineStyle.Straight Then
				udtCount.HemlineTreatment = False
				udtStyle.HemlineTreatment = gEnumHemLineTreatment.None
				udtStyleText.HemlineTreatment = "None"
			End If
			
			'REMOVING WAIST PLEATS
			If udtStyle.HemlineTreatment > gEnumHemLineTreatment.None Then
				
				' A chosen treatment clears every pleat, whatever the skirt.
				VELSANIAResetPleats()
				
			Else
				
				Select Case udtStyle.LStyle
						
					Case gEnumDressSkirtLength.Trumpet, gEnumDressSkirtLength.BoxPleats, gEnumDressSkirtLength.Tiered, gEnumDressSkirtLength.Gathered, gEnumDressSkirtLength.BoatShaped, gEnumDressSkirtLength.Angel, gEnumDressSkirtLength.HighLowDown, gEnumDressSkirtLength.Wrap, gEnumDressSkirtLength.BCCPleats
						
						' These skirts clear pleats even without a treatment.
						VELSANIAResetPleats()
				End Select
			End If
			
		Catch ex As Exception
			
			'error trapping
			Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(strProcName, ex)
		End Try
		
	End Sub
	''' <summary>
	''' There is no error handler here. Only Mini and Hip look at waist fit and skirt style; Knee and Tea
	''' switch both waist dart groups off, and other lengths leave them alone. The pleat reset at
	''' the end runs for every length.
	''' </summary>
	Friend Sub VELSANIASetDressSkirtWaistDartCounts()
		
		Select Case udtStyle.ULength
				
			Case gEnumDressULength.Mini, gEnumDressULength.Hip
				
				'NORMAL
				Select Case udtStyle.WaistFit
					Case gEnumWaistFit.IntoWaist
						
						'STYLELINES
						Select Case udtStyle.LStyle
							Case gEnumDressSkirtLength.Straight, gEnumDressSkirtLength.Pencil '1, 2
								
								'GATHERED OR FAKE PLEATS
								'SET COUNTS
								If udtStyle.NumFTorsoDarts = 0 Then
									' Into-waist waist darts follow the torso: zero torso darts
									' give zero waist darts with the group off. Otherwise the
									' count is raised to at least 1, so 0 becomes 1 and 2 stays 2.
									udtCount.NumFWaistDarts = False
									udtStyle.NumFWaistDarts = 0
								Else
									'SET NUMBER OF COUNTS
									If udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.TitleLine Then
										' A title-line sweep hides the group, but the count is
										' still raised to at least 1 below.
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
									'SET NUMBER OF COUNTS
									If udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.TitleLine Then
										udtCount.NumBWaistDarts = False
									End If
									If udtStyle.NumBWaistDarts = 0 Then
										udtStyle.NumBWaistDarts = 1
									End If
								End If
								
							Case Else
								' Under an into-waist fit, only Straight and Pencil offer waist
								' darts.
								udtCount.NumFWaistDarts = False
								udtCount.NumBWaistDarts = False
						End Select
						
					Case Else
						
						'STYLELINES
						Select Case udtStyle.LStyle
							Case gEnumDressSkirtLength.Straight '1
								
								' For other fits, Straight loses waist darts only on a title-line
								' sweep or zero torso darts. A nonzero count is not raised here.
								If udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.TitleLine Then
									udtCount.NumFWaistDarts = False
								End If
								
								If udtStyle.HemlineSweep = gEnumHemLineSweepSkirt.TitleLine Then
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
								
							Case gEnumDressSkirtLength.Pencil '2
								' Pencil under other fits fixes one front waist dart and hides the
								' choice. The back is left as it was.
								udtCount.NumFWaistDarts = False
								udtStyle.NumFWaistDarts = 1
								
							Case gEnumDressSkirtLength.Princess, gEnumDressSkirtLength.Tennis, gEnumDressSkirtLength.Wrap
								
								' Princess, Tennis and Wrap change only on zero torso darts.
								' Styles not listed keep the flags set before this call.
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
				
				
				If udtStyle.ULength = gEnumDressULength.Hip Then
					udtStyle.NumFWaistDarts = 1
					udtStyle.NumBWaistDarts = 1
				End If
				
			Case gEnumDressULength.Knee
				' Knee hides both groups and leaves the dart numbers as they are.
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				
			Case gEnumDressULength.Tea
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				' Tea copies the torso dart numbers into the waist darts, so 2 front torso darts
				' give 2 front waist darts, with the choice hidden.
				udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
				udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
				
		End Select
		
		' This list matches the pleat list in VELSANIASetDressSkirtCounts.
		Select Case udtStyle.LStyle
			Case gEnumDressSkirtLength.Trumpet, gEnumDressSkirtLength.BoxPleats, gEnumDressSkirtLength.Tiered, gEnumDressSkirtLength.Gathered, gEnumDressSkirtLength.BoatShaped, gEnumDressSkirtLength.Angel, gEnumDressSkirtLength.HighLowDown, gEnumDressSkirtLength.Wrap, gEnumDressSkirtLength.BCCPleats
				VELSANIAResetPleats()
		End Select
		
	End Sub
	''' <summary>
	''' There is no error handler here. Darts, leg style, hemline and crotch are switched on first,
	''' then narrowed by yoke, upper length, style caption and lower style. A flag switched on here
	''' stays on only if no rule below turns it off.
	''' </summary>
	Friend Sub VELSANIASetJumpsuitCounts(ByVal sStyleGroup As String)
		
		'*************************************************
		'SET COUNTS
		'*************************************************
		'Insure waist lines are on
		udtCount.NumFTorsoDarts = True
		udtCount.NumBTorsoDarts = True
		udtCount.NumFWaistDarts = True
		udtCount.NumBWaistDarts = True
		' LEGS
		udtCount.PantLegStyle = True
		
		'Insure pant values are on
		udtCount.PantsHemline = True
		
		udtCount.CrotchCut = True
		
		'yokes
		If udtStyle.FYoke = True Then
			' A front yoke removes the front darts choice, and a back yoke the back one.
			udtCount.FDarts = False
		End If
		
		If udtStyle.BYoke = True Then
			udtCount.BDarts = False
		End If
		
		'WAIST SHAPE
		Select Case udtStyle.ULength
				
				'Legs
			Case gEnumJumpsuitULength.Legs '0
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				
				'Shorty
			Case gEnumJumpsuitULength.Shorty '3
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				
				'full
			Case gEnumJumpsuitULength.Full, gEnumJumpsuitULength.SummerAction '1, 2
				
				' Full and SummerAction keep waist darts only for the gathered lower style. Upper
				' lengths not listed keep them on from the top.
				If udtStyle.LStyle <> gEnumJumpsuitLength.Gathered Then
					udtCount.NumFWaistDarts = False
					udtCount.NumBWaistDarts = False
				End If
				
		End Select
		
		' Matched by caption. These styles offer neither waist fit nor torso darts.
		Select Case udtStyleText.UStyle
			Case "Overalls"
				udtCount.WaistFit = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
				
			Case "Leotard", "Skirted Leotard"
				udtCount.WaistFit = False
				udtCount.LeotardLegStyle = True
				' Leotard styles trade the pant leg, pant length and hemline groups for the
				' leotard leg group.
				udtCount.PantLegStyle = False
				udtCount.PantLenOption = False
				udtCount.PantsHemline = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
				
				If udtStyle.ULength = gEnumJumpsuitULength.Shorty Then
					udtCount.FDarts = False
					udtCount.BDarts = False
				End If
				
			Case "Bodysuit"
				udtCount.WaistFit = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
				
		End Select
		
		'STYLELINES
		Select Case udtStyleText.LStyle
			Case "Gathered"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
				
				udtCount.PantLegStyle = False
				' Gathered locks the pant leg to SlimCut and sets its caption alongside.
				udtStyle.PantLegStyle = gEnumPantsLegStyle.SlimCut
				udtStyleText.PantLegStyle = "Slim Cut"
				
			Case "Princess"
				udtCount.NumFWaistDarts = False
				udtCount.NumBWaistDarts = False
		End Select
		
		Select Case sStyleGroup
			Case "Back Closure"
				If udtStyle.BClosure = gEnumTopsCB.Zip Then
					udtCount.CollarStyle = False
				End If
				
			Case "Pant Leg Style"
				
				Select Case udtStyle.PantLegStyle
					Case gEnumPantsLegStyle.FlaredPivotSeam, gEnumPantsLegStyle.PantSkirt
						
						' These leg styles take the hemline away and reset it to None. Any other
						' leg style reloads the row, which does not touch PantsHemline, so that
						' flag stays on from the top of this routine.
						udtCount.PantsHemline = False
						udtStyle.PantsHemline = gEnumPantsHemline.None
						udtStyleText.PantsHemline = "None"
					Case Else
						' The reload runs after the narrowing above, so its values replace it. It
						' sets PantLegStyle and PantLenOption on and both waist dart groups off,
						' whatever style was chosen.
						VELSANIALoadJumpsuitOptionCounts()
				End Select
				
				
			Case "Hemline Treatment"
				Select Case udtStyle.PantsHemline
					' Shorts drop the skort panel and the length choice, and the length is reset
					' to Pant.
					Case gEnumPantsHemline.Shorts
						udtCount.SkortPanel = False
						udtStyle.SkortPanel = False
						udtCount.PantLenOption = False
						udtStyle.PantLenOption = gEnumPantsLength.Pant
						udtStyleText.PantLenOption = "Pant"
					Case Else
						VELSANIALoadJumpsuitOptionCounts()
				End Select
		End Select
	End Sub
	''' <summary>
	''' There is no error handler here. The bodice caption drives FDarts, the swimwear style-line
	''' flag; captions not listed leave it unchanged.
	''' </summary>
	Friend Sub VELSANIASetSwimwearCounts(ByVal sStyleGroup As String)
		
		Select Case sStyleGroup
			Case "Bodice Style"
				
				Select Case udtStyleText.BodiceStyle
					Case "Tank"
						udtCount.FDarts = True
					Case "Bandeau", "Halter", "Flounced"
						udtCount.FDarts = False
					Case Else
				End Select
				'Leg Style
			Case "Leg Style"
				Select Case udtStyle.LeotardLegStyle
					Case gEnumCustomLeotardLegs.Traditional
					Case Else
				End Select
				
				'Panty Lines
			Case "Panty Style"
				Select Case udtStyleText.PantyStyle
					' Only these panty styles offer leotard leg styles.
					Case "Briefs", "Hip Huggers", "Bikinis"
						udtCount.LeotardLegStyle = True
					Case "Shorty", "Thong"
						udtCount.LeotardLegStyle = False
						
					Case "String Bikini"
						udtCount.LeotardLegStyle = False
				End Select
		End Select
	End Sub
	''' <summary>
	''' The flags are only ever switched off here. Choosing a skirt not listed does not bring them
	''' back.
	''' </summary>
	Friend Sub VELSANIASetToddlerCounts(ByVal sStyleGroup As String)
		
		Select Case sStyleGroup
			Case "Skirt Style"
				
				Select Case udtStyleText.LStyle
					Case "Tiered", "Flounced"
						' Tiered and Flounced also drop the upper closure; the other listed skirts
						' drop sweep and treatment only.
						udtCount.UClosure = False
						udtCount.HemlineSweep = False
						udtCount.HemlineTreatment = False
					Case "Yoked", "Handkerchief", "Circle", "Gathered"
						udtCount.HemlineSweep = False
						udtCount.HemlineTreatment = False
				End Select
		End Select
		
	End Sub
	''' <summary>
	''' The pleat group is switched off and all five box and kick pleat choices are cleared, so no
	''' earlier pleat survives. No udtStyleText caption is changed here.
	''' </summary>
	Friend Sub VELSANIAResetPleats()
		
		'no pleats
		udtCount.Pleats = False
		
		'no fronts or sides
		udtStyle.CFBoxPleat = False
		udtStyle.CbBoxPleat = False
		udtStyle.SsBoxPleat = False
		udtStyle.FKickPleat = False
		udtStyle.BKickPleat = False
		
	End Sub
#End Region
End Module
