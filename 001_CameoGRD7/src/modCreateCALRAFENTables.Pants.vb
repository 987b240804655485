' Builds the pants grading rule table by working out, for each named front point, a signed offset
' per size relative to the base size, and passing an X row and a Y row to AddNewCALRAFENRow. The
' working values sSizes, sCoor, sDesc, iRule, dIncrement and iCoor are module-level state shared
' with the rest of modCreateCALRAFENTables. The inputs udtRuleTable, gdSizeIncrements and
' udtGlobal must be filled before the call. Every point follows the same order: fill sCoor with
' one entry per size, add the X row, clear sDesc and sCoor, fill sCoor again, add the Y row, then
' advance iRule. After the front points it calls LowerDartsCALRAFENTable when DartTypes(6) is set,
' then PantsBackCALRAFENTable.
Imports CADEngineCameo.NET
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlServerCe
Imports System.Math
Imports PLUSManaged

Partial Module modCreateCALRAFENTables

#Region "Grading Table Variables"
#End Region

	'Pants Rules Table
	Friend Sub PantsCALRAFENTable()
		' cc walks the sizes and dd walks the steps between neighbouring sizes; both counters are
		' reused by every loop below.
		Dim cc As Integer = Nothing
		Dim dd As Integer = Nothing
		' These strings are module-level, so they are cleared here to drop anything an earlier
		' caller left in them before the column list and first row are built.
		sSizes = ""
		sCoor = ""
		sDesc = ""
		Try
			'make the sSizes string
			For cc = 0 To udtRuleTable.SizeCount - 1
				' Builds the column list as "Size_<n>, Size_<n>, ...", in the same order as
				' udtRuleTable.Sizes. Every sCoor string passed to AddNewCALRAFENRow must have exactly
				' SizeCount entries in this order, with no trailing comma.
				sSizes = sSizes + "Size_" + udtRuleTable.Sizes(cc).ToString
				' The separator is skipped after the last size. With SizeCount 0 the loop never
				' runs, sSizes stays empty and every later row is added with empty lists.
				If cc <> udtRuleTable.SizeCount - 1 Then
					sSizes = sSizes + ", "
				End If
			Next

			'***************System Table - Pants Rules Table********************
			iRule = 1
			'************************************************************************************
			'center at wasit
			sDesc = "Center at Waist"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If (udtRuleTable.iBaseSize + 3) Then
					'special case: base size for pants was 6/32 for all
					'sizes
					sCoor = sCoor + "0"
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			' The name is cleared so the Y row of this point is added without a description; only
			' the X row of each point carries its name.
			sDesc = ""
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				' Sizes fall into three bands around iBaseSize: smaller sizes sum the steps up to
				' the base and get a negative offset, the base gets 0, and larger sizes sum the
				' steps from the base upward. gdSizeIncrements(dd) is therefore read as the step
				' between size dd and dd + 1, so it needs at least SizeCount - 1 entries.
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					' Each step's size increment picks a fixed fraction of GradeUnits: 1/32 for 1
					' or 1.25, 1/16 for 1.5 or 2, 1/8 for 2.5 or 3, and 1/4 for 3.5 or 4.
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						' iCoor is an Integer, so each product is rounded to a whole number on
						' assignment. For example, GradeUnits 100 gives 0.03125 * 100 = 3.125,
						' stored as 3. An increment matching no Case sets iCoor to 0.
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
					' The iCoor of every size step between cc and the base is summed and negated.
					' For example, base 3, cc 1 and two steps of iCoor 6 give -(6 + 6) = -12.
					dIncrement = -dIncrement

				ElseIf cc = udtRuleTable.iBaseSize Then
					' The base size gets 0 because no steps separate it from itself.
					dIncrement = 0
				Else
					dIncrement = 0
					' For a larger size the steps from the base up to cc - 1 are summed and kept
					' positive. For example, base 2, cc 4 and two steps of iCoor 6 give +12.
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
				End If
				' These Y offsets are multiplied by udtGlobal.dUnits and rounded to
				' udtGlobal.RoundUnits decimal places before being appended. The CInt-based rows
				' below write grade units directly without this scaling.
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			' The Y row reuses the same iRule as the X row, so both axes of one point share a rule
			' number.
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' The counter advances only between points, never between the X and Y rows of one
			' point.
			iRule = iRule + 1

			'************************************************************************************
			'center at crotch
			'************************************************************************************
			sDesc = "Center at Crotch"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If (udtRuleTable.iBaseSize + 3) Then
					'special case: base size for pants was 6/32 for all
					'sizes
					sCoor = sCoor + "0"
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' Here the raw size increments are summed first and converted with GradeUnits once,
			' rather than each step being mapped through the Select Case bands.
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' CInt rounds half to even. For example, a sum of 1.25 with GradeUnits 4 gives
					' 1.25 * 4 / 2 = 2.5, which is written as 2.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' Above the base the sign is flipped, so larger sizes move the opposite way to
					' smaller ones. CInt is applied before the halving and again when appending.
					' For example, base 2, cc 4, steps 2 and 2 and GradeUnits 100 give -(CInt(400)
					' / 2) = -200, while cc 0 with the same steps gives +200.
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule = iRule + 1

			' The waist sideseam X offset is a quarter of the summed increment in grade units,
			' positive below the base and negative above it. Steps 2 and 2 with GradeUnits 100
			' give 100 and -100.
			sDesc = "Front Sideseam at Waist"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' The Y offsets for this point use the same banded per-step values, scaling and
			' rounding as the center at waist Y row.
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
					dIncrement = -dIncrement

				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1

			sDesc = "Front Sideseam at Hip"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The hip X row follows the same quarter rule and signs as the waist sideseam,
					' so both points move by the same amount across sizes.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""

			For cc = 0 To udtRuleTable.SizeCount - 1
				If (udtRuleTable.iBaseSize + 3) Then
					'special case: base size for pants was 6/32 for all
					'sizes
					sCoor = sCoor + "0"
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule = iRule + 1

			sDesc = "Front Sideseam at Hem"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The hem X offset is an eighth of the summed increment. Steps 2 and 2 with
					' GradeUnits 100 give 50 below the base and -50 above it.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "

				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The hem Y offset is half the summed increment, positive for smaller sizes
					' and negative for larger ones, matching the center at crotch Y row.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1

			sDesc = "Front Inseam at Hem"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The inseam X signs are the reverse of the sideseam: smaller sizes get a
					' negative eighth and larger sizes a positive one. Steps 2 and 2 with
					' GradeUnits 100 give -50 and 50.
					dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' CInt runs on the product before the division by 8, and again when the value
					' is appended.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1

			sDesc = "Front Crotch Point"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The crotch point X row follows the inseam rule: a negative eighth below the
					' base and a positive eighth above it.
					dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)

					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' The crotch point Y row uses the banded per-step values, scaled by dUnits and rounded
			' like the waist Y rows.
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
					dIncrement = -dIncrement

				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						Select Case gdSizeIncrements(dd)
							Case 1, 1.25
								iCoor = 0.03125 * udtRuleTable.GradeUnits
							Case 1.5, 2
								iCoor = 0.0625 * udtRuleTable.GradeUnits
							Case 2.5, 3
								iCoor = 0.125 * udtRuleTable.GradeUnits
							Case 3.5, 4
								iCoor = 0.25 * udtRuleTable.GradeUnits
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next dd
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1

			sDesc = "Waistband Right End"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The right end X offset is half the summed increment, negative below the base
					' and positive above. The left end uses the opposite signs, so for larger
					' sizes the two ends move apart by the full summed increment, apart from
					' rounding.
					dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 2
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If (udtRuleTable.iBaseSize + 3) Then
					'special case: base size for pants was 6/32 for all
					'sizes
					sCoor = sCoor + "0"
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1

			sDesc = "Waistband Left End"
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If cc < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For dd = cc To (udtRuleTable.iBaseSize - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					' The left end mirrors the right end: a positive half below the base and a
					' negative half above it. Steps 2 and 2 with GradeUnits 100 give 100 and -100.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf cc = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For dd = udtRuleTable.iBaseSize To (cc - 1)
						dIncrement = dIncrement + gdSizeIncrements(dd)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For cc = 0 To udtRuleTable.SizeCount - 1
				If (udtRuleTable.iBaseSize + 3) Then
					'special case: base size for pants was 6/32 for all
					'sizes
					sCoor = sCoor + "0"
				End If
				If cc <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor + ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' Lower dart rows are added only when DartTypes(6) is set. They receive the current
			' iRule, which was not advanced after the waistband left end rows.
			If udtRuleTable.DartTypes(6) Then LowerDartsCALRAFENTable(iRule)


			' The back piece table is built only after every front row has been added. An
			' exception anywhere above jumps straight to the Catch, so this call is then skipped.
			PantsBackCALRAFENTable()
		Catch ex As Exception
			' Any failure is reported with this method's name. Rows already added are not removed
			' here, and the remaining front, dart and back rows are not written.
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
	End Sub

End Module
