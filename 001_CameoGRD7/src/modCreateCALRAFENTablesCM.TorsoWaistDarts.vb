' Builds the grading rule rows for four front torso points: the right and left waist darts, then
' the upper and lower dart points. For each point it walks every size in udtRuleTable and sums a
' fixed step amount, picked from gdSizeIncrements, between that size and the base size. It then
' scales and rounds each sum and joins the results into a comma-separated string. Each string goes
' to AddNewCALRAFENRow as an X or Y row under the current rule number. The work reads and writes
' module-level state shared with the rest of modCreateCALRAFENTablesCM (sDesc, sCoor, dIncrement,
' dCoor, udtRuleTable, gdSizeIncrements, sSizes, udtGlobal), so the table, increments and size
' list must be filled before the call.
Imports System.Globalization
Imports System.Math

Partial Module modCreateCALRAFENTablesCM

	''' <summary>
	''' Adds four rules and raises iRule once per point; since iRule is ByRef, the caller's counter
	''' ends four higher and the next table continues from there. Each point writes its X row, then
	''' its Y row, both under the same rule number.
	''' </summary>
	Friend Sub TorsoWaistDartsCALRAFENTableCM(ByRef iRule As Integer)
		Dim iIndex1 As Integer
		Dim iIndex2 As Integer

		' The number is raised before the first row, so a caller passing the last used rule number
		' gets the next free one here.
		iRule += 1
		sDesc = "Front Right Waist Dart"
		' sCoor is module-level and may still hold the last string built elsewhere, so it is
		' cleared before appending.
		sCoor = ""
		Try
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				' There are three cases per size. Below the base, the sum runs from this size's
				' index up to iBaseSize - 1. At the base, it is 0. Above the base, the steps from
				' iBaseSize to iIndex1 - 1 are summed and negated.
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
					' The inner loop adds the dCoor of each step. For example, with iBaseSize 3,
					' iIndex1 1 and steps of 1.5 and 2, the result is 0.16 + 0.16 = 0.32. An
					' increment outside the listed cases adds 0.
				Else
					' The base size itself never moves, so its value is always 0.
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						' Sizes above the base get the negative of the summed dCoor.
						dIncrement = -dIncrement
					End If
				End If
				' Scales the per-size sum into the table's units and rounds it with Math.Round's
				' default midpoint-to-even rule. Invariant culture keeps a dot as the decimal
				' separator, so commas only separate sizes. Example: SizeCount 5, iBaseSize 2,
				' increments 1.0, 2.5, 1.5, 4.0, dUnits 1 and RoundUnits 2 give "0.38, 0.3, 0,
				' -0.16, -0.76".
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				' The separator is skipped after the last size, so the string holds SizeCount
				' entries and has no trailing comma.
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			' The X row is written before sDesc and sCoor are reset below, because both variables
			' are reused for the Y row.
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = " "
			sCoor = ""

			' Every size slot but the last still gets a separator, so this Y list lines up entry
			' for entry with the X list above.
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 Then
					sCoor = sCoor & "0"
				End If
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' Second rule; its X calculation repeats the right dart's, so both darts grade by the
			' same amounts.
			iRule += 1
			sDesc = "Front Left Waist Dart"
			sCoor = ""
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
				Else
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						dIncrement = -dIncrement
					End If
				End If
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""

			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 Then
					sCoor = sCoor & "0"
				End If
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' From here on, both X and Y rows are computed from the increment table, unlike the
			' waist darts, whose Y rows are built without it.
			iRule += 1
			sDesc = "Front Upper Dart Point"
			sCoor = ""
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
				Else
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						dIncrement = -dIncrement
					End If
				End If
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""

			' The Y values use the same table and formula as X, so each size moves by equal
			' amounts in both directions.
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
				Else
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						dIncrement = -dIncrement
					End If
				End If
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' Last rule of the method; afterwards, iRule holds the number used by this point.
			iRule += 1
			sDesc = "Front Lower Dart Point"
			sCoor = ""
			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
				Else
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						dIncrement = -dIncrement
					End If
				End If
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""

			For iIndex1 = 0 To udtRuleTable.SizeCount - 1
				If iIndex1 < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iIndex2 = iIndex1 To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iIndex2)
							Case 1.0, 1.25
								dCoor = 0.08
							Case 1.5, 2.0
								dCoor = 0.16
							Case 2.5, 3.0
								dCoor = 0.3
							Case 3.5, 4.0
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next
				Else
					If iIndex1 = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For iIndex2 = udtRuleTable.iBaseSize To iIndex1 - 1
							Select Case gdSizeIncrements(iIndex2)
								Case 1.0, 1.25
									dCoor = 0.08
								Case 1.5, 2.0
									dCoor = 0.16
								Case 2.5, 3.0
									dCoor = 0.3
								Case 3.5, 4.0
									dCoor = 0.6
								Case Else
									dCoor = 0
							End Select
							dIncrement = dIncrement + dCoor
						Next
						dIncrement = -dIncrement
					End If
				End If
				sCoor = sCoor & Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
				If iIndex1 <> udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next

			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
		Catch ex As Exception
			' Any exception ends the method at the failing step. Rows already added stay in the
			' table, and iRule keeps whatever increments ran; the error is then reported under
			' this method's name.
			GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try
	End Sub

End Module
