Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe

Module modCYVERAStyleCounts
	
	Friend Sub CYVERALoadTopsOptionCounts()
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
		Dim lCount As Integer = 0

		Try
			sql = "SELECT * FROM TopsOptionCounts WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			' The lookup key is the style tag in udtStyle, not the display text in udtStyleText.
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
			' Fill opens the closed connection itself and closes it again, so no Open call is
			' needed.
			oDataAdapter.Fill(data)
			End Using

			' Only the first matching row is used. If no row matches or a column is null, that
			' flag keeps whatever the last load left in udtCount, so flags are not cleared between
			' styles here.
			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

				If Not (row("FNeck") Is DBNull.Value) Then udtCount.FNeck = row("FNeck")
				If Not (row("BNeck") Is DBNull.Value) Then udtCount.BNeck = row("BNeck")
				If Not (row("UClosure") Is DBNull.Value) Then udtCount.UClosure = row("UClosure")
				If Not (row("BClosure") Is DBNull.Value) Then udtCount.BClosure = row("BClosure")
				If Not (row("FDarts") Is DBNull.Value) Then udtCount.FDarts = row("FDarts")
				If Not (row("BDarts") Is DBNull.Value) Then udtCount.BDarts = row("BDarts")
				If Not (row("NumFTorsoDarts") Is DBNull.Value) Then udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				If Not (row("NumBTorsoDarts") Is DBNull.Value) Then udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				If Not (row("CollarStyle") Is DBNull.Value) Then udtCount.CollarStyle = row("CollarStyle")
				If Not (row("SleeveStyle") Is DBNull.Value) Then udtCount.SleeveStyle = row("SleeveStyle")
				If Not (row("HemlineSweep") Is DBNull.Value) Then udtCount.HemlineSweep = row("HemlineSweep")
				If Not (row("HemlineTreatment") Is DBNull.Value) Then udtCount.HemlineTreatment = row("HemlineTreatment")
				If Not (row("HemShape") Is DBNull.Value) Then udtCount.HemShape = row("HemShape")
				If Not (row("WaistFit") Is DBNull.Value) Then udtCount.WaistFit = row("WaistFit")
				If Not (row("Yoke") Is DBNull.Value) Then udtCount.Yoke = row("Yoke")

			End If

			'#1=Select Style-Button Visibility
			'#3=Select Waistline/Pant Location

			'This stops the user from being able to interact with the screen until the style has been selected
			udtCount.LStyle = False '#4=Pant Length
			udtCount.ULength = False '#5=Garment Length
			udtCount.LWaist = False '#8=Pant Waistline
			udtCount.LDarts = False '#8=Pant Waistline
			udtCount.FWaistStyle = False '#13=Front Waist Style
			udtCount.BWaistStyle = False '#13=Back Waist Style
			udtCount.NumFWaistDarts = False '#16=Number of Front Waist Darts
			udtCount.NumBWaistDarts = False '#16=Number of Back Waist Darts
			udtCount.CollarStyleline = False '#33=Collarline
			udtCount.CollarShawlType = False '#34=Collar Shawl
			udtCount.CollarLapelStyle = False '#38=Collar Lapel Style
			udtCount.CollarRollType = False '#40=Collar Roll Type
			udtCount.SleeveSeam = False '#46=Sleeve Seam Shaping
			udtCount.SleeveRaglanStyle = False '#48=Sleeve Raglan
			udtCount.SleeveHemShape = False '#51=Sleeve Hem Shape
			udtCount.SleevePlacket = False '#52=Sleeve Placket
			udtCount.SleeveCuff = False '#55=Sleeve Cuff
			udtCount.SleeveGodetStyle = False '#62=Sleeve Godet
			udtCount.SleevePleat = False '#63=Sleeve Pleat
			udtCount.SleeveDetachable = False '#66=Sleeve Detachable
			udtCount.SleeveLenOption = False '#67=Sleeve Length Option
			udtCount.CbBackStyle = False '#70=Cb Back Style
			udtCount.KimonoStyle = False '#86=Kimono Style
			udtCount.Pleats = False '#83=Pleats
			udtCount.Linings = False '#87=Lining
			udtCount.LPocket = True 'Make pocket option visible if pant option is picked
			' These run after the row is read, so for tops the torso dart flags always end False
			' whatever the table holds.
			udtCount.NumFTorsoDarts = False
			udtCount.NumBTorsoDarts = False


			' The style's display name, not the tag used in the query, decides Yoke. This replaces
			' any Yoke value read from the row above, and only these four styles show it.
			Select Case udtStyleText.UStyle
				Case "Classic", "Tee Shirt", "Dolman", "Box"
					udtCount.Yoke = True
				Case Else
					udtCount.Yoke = False
			End Select

		Catch ex As Exception
			' Errors are reported, not thrown. Flags set before the failure stay set, and if Fill
			' fails the forced resets below the read never run.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

	End Sub

     
    Friend Function CYVERAGetOptionCount(ByVal sStyleGroup As String) As Boolean
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
        Dim lCount As Integer = 0
		Dim sTable As String = ""

        ' False is the answer when no row matches, the column is null or the lookup fails.
        CYVERAGetOptionCount = False

        ' Only garment types 2, 4 and 5 have a table. Any other type leaves sTable empty, so the
        ' query fails, GeneralError reports it and the result stays False.
        Select Case giGarmentType
            Case 2
                sTable = "TopsOptionCounts"

            Case 4
                sTable = "JacketOptionCounts"

        Case 5
            sTable = "JumpsuitOptionCounts"
        End Select

		Try
			sql = "SELECT * FROM " & sTable & " WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
			oDataAdapter.Fill(data)
			End Using

			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

                ' sStyleGroup must be a column name of the chosen table; an unknown name throws,
                ' is reported and gives False. The value is converted to Boolean implicitly, since
                ' Option Strict is Off.
                If Not (row(sStyleGroup) Is DBNull.Value) Then
					CYVERAGetOptionCount = row(sStyleGroup)
					' Jumping out of the Try still runs Finally, so the table is disposed on this
					' early return too.
					GoTo NowExit
				End If

			End If

		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

NowExit: 

	End Function

     
    Friend Sub CYVERALoadJacketOptionCounts()
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
		Dim lCount As Integer = 0

		Try
			sql = "SELECT * FROM JacketOptionCounts WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
			oDataAdapter.Fill(data)
			End Using

			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

				If Not (row("FNeck") Is DBNull.Value) Then udtCount.FNeck = row("FNeck")
				If Not (row("BNeck") Is DBNull.Value) Then udtCount.BNeck = row("BNeck")
				If Not (row("UClosure") Is DBNull.Value) Then udtCount.UClosure = row("UClosure")
				If Not (row("BClosure") Is DBNull.Value) Then udtCount.BClosure = row("BClosure")
				If Not (row("FDarts") Is DBNull.Value) Then udtCount.FDarts = row("FDarts")
				If Not (row("BDarts") Is DBNull.Value) Then udtCount.BDarts = row("BDarts")
				If Not (row("NumFTorsoDarts") Is DBNull.Value) Then udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				If Not (row("NumBTorsoDarts") Is DBNull.Value) Then udtCount.NumBTorsoDarts = row("NumBTorsoDarts")

				If Not (row("CollarStyle") Is DBNull.Value) Then udtCount.CollarStyle = row("CollarStyle")
				If Not (row("SleeveStyle") Is DBNull.Value) Then udtCount.SleeveStyle = row("SleeveStyle")
				If Not (row("HemlineSweep") Is DBNull.Value) Then udtCount.HemlineSweep = row("HemlineSweep")
				If Not (row("HemlineTreatment") Is DBNull.Value) Then udtCount.HemlineTreatment = row("HemlineTreatment")
				If Not (row("HemShape") Is DBNull.Value) Then udtCount.HemShape = row("HemShape")
				' The column is named CbStyle but fills CbBackStyle.
				If Not (row("CbStyle") Is DBNull.Value) Then udtCount.CbBackStyle = row("CbStyle")
				If Not (row("SheathLenOption") Is DBNull.Value) Then udtCount.SheathLenOption = row("SheathLenOption")
				If Not (row("WaistFit") Is DBNull.Value) Then udtCount.WaistFit = row("WaistFit")

			End If

			'#1=Select Style-Button Visibility
			'#3=Select Waistline/Pant Location

			'This stops the user from being able to interact with the screen until the style has been selected
			udtCount.Pleats = False '#7 Box Pleat
			udtCount.LStyle = False '#4=Pant Length
			udtCount.ULength = False '#5=Garment Length
			udtCount.LWaist = False '#8=Pant Waistline
			udtCount.LDarts = False '#8=Pant Waistline
			udtCount.FWaistStyle = False '#13=Front Waist Style
			udtCount.BWaistStyle = False '#13=Back Waist Style
			udtCount.NumFWaistDarts = False '#16=Number of Front Waist Darts
			udtCount.NumBWaistDarts = False '#16=Number of Back Waist Darts
			' Jackets read no Yoke column, so Yoke is always hidden for them.
			udtCount.Yoke = False '#32=Yoke Style
			udtCount.CollarStyleline = False '#33=Collarline
			udtCount.CollarShawlType = False '#34=Collar Shawl
			udtCount.CollarLapelStyle = False '#38=Collar Lapel Style
			udtCount.CollarRollType = False '#40=Collar Roll Type
			udtCount.SleeveSeam = False '#46=Sleeve Seam Shaping
			udtCount.SleeveRaglanStyle = False '#48=Sleeve Raglan
			udtCount.SleeveHemShape = False '#51=Sleeve Hem Shape
			udtCount.SleevePlacket = False '#52=Sleeve Placket
			udtCount.SleeveCuff = False '#55=Sleeve Cuff
			udtCount.SleeveGodetStyle = False '#62=Sleeve Godet
			udtCount.SleevePleat = False '#63=Sleeve Pleat
			udtCount.SleeveDetachable = False '#66=Sleeve Detachable
			udtCount.SleeveLenOption = False '#67=Sleeve Length Option
			udtCount.InsetPleats = False '#85=Inset Pleats*

			udtCount.KimonoStyle = False '#86=Kimono Style

            udtCount.LPocket = True 'Make pocket option visible if pant option is picked
			' SheathLenOption and the torso dart flags are read above but set False
			' here after the read, so for jackets they always end False.
			udtCount.SheathLenOption = False
			udtCount.NumFTorsoDarts = False
			udtCount.NumBTorsoDarts = False

		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

	End Sub

     
    Friend Sub CYVERALoadJumpsuitOptionCounts()
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
		Dim lCount As Integer = 0

		Try
			sql = "SELECT * FROM JumpsuitOptionCounts WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
			oDataAdapter.Fill(data)
			End Using

			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

				If Not (row("FNeck") Is DBNull.Value) Then udtCount.FNeck = row("FNeck")
				If Not (row("BNeck") Is DBNull.Value) Then udtCount.BNeck = row("BNeck")
				If Not (row("UClosure") Is DBNull.Value) Then udtCount.UClosure = row("UClosure")
				If Not (row("BClosure") Is DBNull.Value) Then udtCount.BClosure = row("BClosure")
				If Not (row("FDarts") Is DBNull.Value) Then udtCount.FDarts = row("FDarts")
				If Not (row("BDarts") Is DBNull.Value) Then udtCount.BDarts = row("BDarts")
				If Not (row("NumFTorsoDarts") Is DBNull.Value) Then udtCount.NumFTorsoDarts = row("NumFTorsoDarts")
				If Not (row("NumBTorsoDarts") Is DBNull.Value) Then udtCount.NumBTorsoDarts = row("NumBTorsoDarts")
				If Not (row("CollarStyle") Is DBNull.Value) Then udtCount.CollarStyle = row("CollarStyle")
				If Not (row("SleeveStyle") Is DBNull.Value) Then udtCount.SleeveStyle = row("SleeveStyle")
				If Not (row("Yoke") Is DBNull.Value) Then udtCount.Yoke = row("Yoke")

			End If

			'#1=Select Style-Button Visibility
			'#3=Select Waistline/Pant Location

			'This stops the user from being able to interact with the screen until the style has been selected
			udtCount.LStyle = False '#4=Pant Length
			udtCount.ULength = False '#5=Garment Length
			' Unlike tops and jackets, the pant groups are turned on here. CYVERASetJumpsuitCounts
			' hides them again for Leotard.
			udtCount.PantLegStyle = True '#6=Pant LegStyle
			udtCount.PantsHemline = True '#7=Pant Hemline

			udtCount.LWaist = False '#8=Pant Waistline
			udtCount.LDarts = False '#8=Pant Darts

			udtCount.FWaistStyle = False '#13=Front Waist Style
			udtCount.BWaistStyle = False '#13=Back Waist Style
			udtCount.NumFWaistDarts = False '#16=Number of Front Waist Darts
			udtCount.NumBWaistDarts = False '#16=Number of Back Waist Darts

			udtCount.CollarStyleline = False '#33=Collarline
			udtCount.CollarShawlType = False '#34=Collar Shawl
			udtCount.CollarLapelStyle = False '#38=Collar Lapel Style
			udtCount.CollarRollType = False '#40=Collar Roll Type
			udtCount.SleeveSeam = False '#46=Sleeve Seam Shaping
			udtCount.SleeveRaglanStyle = False '#48=Sleeve Raglan
			udtCount.SleeveHemShape = False '#51=Sleeve Hem Shape
			udtCount.SleevePlacket = False '#52=Sleeve Placket
			udtCount.SleeveCuff = False '#55=Sleeve Cuff
			udtCount.SleeveGodetStyle = False '#62=Sleeve Godet
			udtCount.SleevePleat = False '#63=Sleeve Pleat
			udtCount.SleeveDetachable = False '#66=Sleeve Detachable
			udtCount.SleeveLenOption = False '#67=Sleeve Length Option
			udtCount.CbBackStyle = False '#70=Cb Back Style
			udtCount.InsetPleats = False '#85=Inset Pleats*
			udtCount.Linings = False '#87=Lining

            udtCount.PantLenOption = True ' Show pant Length Option

            udtCount.KimonoStyle = False '#86=Kimono Style
			udtCount.NumFTorsoDarts = False
			udtCount.NumBTorsoDarts = False

            udtCount.LPocket = True 'Make pocket option visible if pant option is picked
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

	End Sub

	Friend Sub CYVERALoadPantsOptionCounts()
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
		Dim lCount As Integer = 0

		Try
			sql = "SELECT * FROM PantsOptionCounts WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			' Pants are keyed by the lower-garment style tag LStyle, not UStyle.
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.LStyle)
			oDataAdapter.Fill(data)
			End Using

			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

				' Column names differ from the flags they fill: Waistline sets LWaist, Closure
				' sets LClosure, Hemline sets PantsHemline.
				If Not (row("Waistline") Is DBNull.Value) Then udtCount.LWaist = row("Waistline")
				If Not (row("Closure") Is DBNull.Value) Then udtCount.LClosure = row("Closure")
				If Not (row("PantLegStyle") Is DBNull.Value) Then udtCount.PantLegStyle = row("PantLegStyle")

				If Not (row("NumFWaistDarts") Is DBNull.Value) Then udtCount.NumFWaistDarts = row("NumFWaistDarts")
				If Not (row("NumBWaistDarts") Is DBNull.Value) Then udtCount.NumBWaistDarts = row("NumBWaistDarts")
				If Not (row("Hemline") Is DBNull.Value) Then udtCount.PantsHemline = row("Hemline")
				If Not (row("PantLenOption") Is DBNull.Value) Then udtCount.PantLenOption = row("PantLenOption")

			End If

			'#1=Select Style-Button Visibility
			'#3=Select Waistline/Pant Location

			udtCount.LPocket = True 'Make pocket option visible if pant option is picked
			' Only LPocket and LDarts are forced here. Every other flag keeps its value from
			' earlier loads.
			udtCount.LDarts = False
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

	End Sub

     
    Friend Sub CYVERALoadFitGarmentOptionCounts()
		Dim connection As New SqlCeConnection(gsMDesignerData)
		Dim sql As String = ""
		Dim data As New DataTable
		Dim row As DataRow
		Dim lCount As Integer = 0

		Try
			sql = "SELECT * FROM FitGarmentOptionCounts WHERE Tag = @Tag"

			Using oDataAdapter As New SqlCeDataAdapter(sql, connection)
			oDataAdapter.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
			oDataAdapter.Fill(data)
			End Using

			If data.Rows.Count <> 0 Then
				'Add the elements from the database and assign them to either the screen Styles Type udt
				row = data.Rows(0)

				' The FWaistDarts and BWaistDarts columns fill the NumFWaistDarts and
				' NumBWaistDarts flags. Nothing is reset after the read, so all other flags keep
				' their earlier values.
				If Not (row("FWaistDarts") Is DBNull.Value) Then udtCount.NumFWaistDarts = row("FWaistDarts")
				If Not (row("BWaistDarts") Is DBNull.Value) Then udtCount.NumBWaistDarts = row("BWaistDarts")
				If Not (row("BDarts") Is DBNull.Value) Then udtCount.BDarts = row("BDarts")

			End If

		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Finally
			data.Dispose()
			connection.Dispose()
		End Try

	End Sub

	''' <summary>
	''' Adjusts option visibility after the designer picks a value in sStyleGroup. A group is hidden
	''' in place, but it is shown again only by reloading the whole garment's counts, which also
	''' reapplies every forced reset. Garment types other than 2, 4 and 5 get no reload.
	''' </summary>
	Friend Sub CYVERASetTopsCounts(ByVal sStyleGroup As String)

		Try
			Select Case sStyleGroup
				Case "Front Darts"
					' Front dart choices 3 and 4 hide the front neckline. Any other choice reloads
					' counts to bring it back.
					If udtStyle.FDarts = 4 Or udtStyle.FDarts = 3 Then
						udtCount.FNeck = False
					Else
                        Select Case giGarmentType
							Case 2
								CYVERALoadTopsOptionCounts()

                            Case 4
                                CYVERALoadJacketOptionCounts()

                            Case 5
                                CYVERALoadJumpsuitOptionCounts()
                                CYVERASetJumpsuitCounts("")
                        End Select
					End If

				Case "Back Closure"
					' Closure 2 or 4 hides the collar. Other closures do not reload, so the collar
					' stays hidden until a later reload, such as from Front Darts or Hemline
					' Sweep.
					If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False
				Case "Hemline Sweep"
					' Sweep 2 hides the waist darts and hem shape and pins hem shape to 1,
					' "Straight", the one shape for which Hem Shape keeps the hem treatment.
					If udtStyle.HemlineSweep = 2 Then
						udtCount.NumBWaistDarts = False
						udtCount.NumFWaistDarts = False
						udtCount.HemShape = False
						udtStyle.HemShape = 1
						udtStyleText.HemShape = "Straight"
					Else
                        Select Case giGarmentType
							Case 2
								CYVERALoadTopsOptionCounts()

                            Case 4
                                CYVERALoadJacketOptionCounts()

                            Case 5
                                CYVERALoadJumpsuitOptionCounts()
                                CYVERASetJumpsuitCounts("")
                        End Select
					End If

				Case "Hem Shape"
					' Only shape 1 keeps hem treatment. Any other shape hides it and clears it to
					' 0, "None", keeping udtStyle and udtStyleText in step.
					If udtStyle.HemShape = 1 Then
                        Select Case giGarmentType
							Case 2
								CYVERALoadTopsOptionCounts()

                            Case 4
                                CYVERALoadJacketOptionCounts()

                            Case 5
                                CYVERALoadJumpsuitOptionCounts()
                                CYVERASetJumpsuitCounts("")
                        End Select
					Else
						udtCount.HemlineTreatment = False
						udtStyle.HemlineTreatment = 0
						udtStyleText.HemlineTreatment = "None"
					End If

			End Select

		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Defaults are set first and the style overrides after, so the overrides win. There is no Try
	''' here, so errors reach the caller, apart from those caught inside
	''' CYVERALoadJumpsuitOptionCounts.
	''' </summary>
	Friend Sub CYVERASetJumpsuitCounts(ByVal sStyleGroup As String)
		
		udtCount.NumFTorsoDarts = True
		udtCount.NumBTorsoDarts = True
		udtCount.PantLenOption = True
		udtCount.PantLegStyle = True
		udtCount.PantsHemline = True
		udtCount.CrotchCut = True
		udtCount.LeotardLegStyle = False
		udtCount.WaistFit = True
		
		Select Case udtStyleText.UStyle
			Case "Overalls"
				udtCount.WaistFit = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
			Case "Leotard"
				udtCount.WaistFit = False
				udtCount.LeotardLegStyle = True
				udtCount.PantLegStyle = False
				udtCount.PantLenOption = False
				udtCount.PantsHemline = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
			Case "Bodysuit"
				udtCount.WaistFit = False
				udtCount.NumFTorsoDarts = False
				udtCount.NumBTorsoDarts = False
		End Select
		
		
		Select Case sStyleGroup
			Case "Back Closure"
				If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False

			Case "Pant Leg Style"

				Select Case udtStyle.PantLegStyle
					' Leg styles 3 and 5 hide the hemline and clear it to 0, "None"; style 4 keeps
					' it shown.
					Case 3, 5
						udtCount.PantsHemline = False
						udtStyle.PantsHemline = 0
						udtStyleText.PantsHemline = "None"
					Case Else
						udtCount.PantsHemline = True
				End Select

				Select Case udtStyle.PantLegStyle
					' For leg styles 3 to 5, a length below 4 is raised to 5, "Pant". For example,
					' style 4 with length 2 becomes 5, while a length of 4 or more is kept.
					Case 3 To 5
						If udtStyle.PantLenOption < 4 Then
							udtStyle.PantLenOption = 5
							udtStyleText.PantLenOption = "Pant"
						End If

				End Select


			Case "Hemline"

				Select Case udtStyle.PantsHemline
					' Hemline 1 fixes the length at 5, "Pant", and hides the choice. Any other
					' hemline reloads the jumpsuit counts and then reapplies the style settings.
					Case 1
						udtCount.PantLenOption = False
						udtStyle.PantLenOption = 5
						udtStyleText.PantLenOption = "Pant"
					Case Else
                        CYVERALoadJumpsuitOptionCounts()
                        CYVERASetJumpsuitCounts("")
                End Select

		End Select
		
	End Sub

	''' <summary>
	''' Hides the pleats group and clears all five box and kick pleat choices, so no hidden pleat
	''' stays selected.
	''' </summary>
	Friend Sub CYVERAResetPleats()

		udtCount.Pleats = False
		udtStyle.CFBoxPleat = False
		udtStyle.CbBoxPleat = False
		udtStyle.SsBoxPleat = False
		udtStyle.FKickPleat = False
		udtStyle.BKickPleat = False

	End Sub

End Module
