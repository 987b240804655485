' Builds the skirt's grade-rule table, one X row and one Y row per grading point, by filling the
' shared sDesc, sSizes and sCoor strings and passing them to AddNewCALRAFENRow. The sizes header
' is built once and reused for every row, and the X and Y rows of a point share the rule number
' held in iRule. Each coordinate list has one comma-separated offset per size, measured from the
' base size at udtRuleTable.iBaseSize. An offset is either a fraction of the summed
' gdSizeIncrements times GradeUnits, or a sum of fixed steps from the increment lookup times
' dUnits, rounded. Front points are written first, then the optional lower darts and the back
' through other routines, then the waistband ends.
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures
Imports CameoGRD7.modUtilities

Partial Module modCreateCALRAFENTablesCM

	''' <summary>
	''' Expects udtRuleTable, gdSizeIncrements and udtGlobal to be filled already; gdSizeIncrements
	''' is indexed up to SizeCount - 2. With SizeCount 0 the loops do nothing, so every row gets
	''' empty size and coordinate lists.
	''' </summary>
	Friend Sub SkirtCALRAFENTableCM()

		Dim i As Integer = 0
		Dim j As Integer = 0

		' These strings are module-level and keep text from earlier calls, so they are cleared
		' before any appending.
		sSizes = ""
		sCoor = ""
		sDesc = ""

		Try

			' begin Sizes line
			For i = 0 To udtRuleTable.SizeCount - 1
				' Produces a header such as "Size_8, Size_10", with no comma after the last size;
				' Sizes(i).ToString uses the current culture.
				sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString()
				If Not i = udtRuleTable.SizeCount - 1 Then
					sSizes = sSizes & ", "
				End If
			Next i

			' Rule numbers start at 1 and are raised only when a new point begins, so the
			' following Y row reuses the X row's number.
			iRule = 1
			sDesc = "Center at Waist"
			sCoor = ""
			' This should always be zero with respect to X
			For i = 0 To udtRuleTable.SizeCount - 1
				' Appends "0" whenever iBaseSize + 3 is nonzero, which holds for any non-negative
				' base index, giving one zero per size.
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor = sCoor & "0"
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			' Only the X row of a point carries the description; the Y row goes out with a blank
			' one.
			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				' Below the base size, Y is minus the sum of one fixed step per increment
				' between the size and the base.
				' Example: base index 2, i = 0, increments 1.5 and 2 give -(0.16 + 0.16) = -0.32.
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
							Case 1, 1.25
								dCoor = 0.08
							Case 1.5, 2
								dCoor = 0.16
							Case 2.5, 3
								dCoor = 0.3
							Case 3.5, 4
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next j
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					' Above the base, the steps from the base up to i - 1 are added with a
					' positive sign, using the same table through GetIncrement. Example: base 2, i
					' = 4, increments 1 and 3 give 0.08 + 0.3 = 0.38.
					For j = udtRuleTable.iBaseSize To i - 1
						dCoor = GetIncrement(j)
						dIncrement = dIncrement + dCoor
					Next j
				End If
				' Scaled by dUnits and rounded to RoundUnits digits; InvariantCulture keeps a
				' period as the decimal mark, so commas only separate sizes.
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Center at Hem ---------------------------------------
			iRule = iRule + 1
			sDesc = "Center at Hem"
			sCoor = ""
			' This should always be zero with respect to X
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor = sCoor & "0"
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					' Hem Y is half the summed increment times GradeUnits, positive below the base
					' and negative above, and is neither scaled by dUnits nor rounded. Example:
					' base 2, i = 0, increments 1 and 2, GradeUnits 1 give 1.5.
					dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					' Concatenating the Double 0 yields "0", the same text the invariant
					' conversion would give.
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Front Sideseam at Waist
			iRule = iRule + 1
			sDesc = "Front Sideseam at Waist"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					' Side seam X uses a quarter of the graded increment, with the same signs as
					' the hem Y. Example: summed increments 3 and GradeUnits 1 give 0.75 below the
					' base.
					dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			sDesc = ""
			sCoor = ""
			' Waist side seam Y uses the fixed-step lookup inline on both sides of the base:
			' negative below, positive above, as for the center waist.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
							Case 1, 1.25
								dCoor = 0.08
							Case 1.5, 2
								dCoor = 0.16
							Case 2.5, 3
								dCoor = 0.3
							Case 3.5, 4
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next j
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
							Case 1, 1.25
								dCoor = 0.08
							Case 1.5, 2
								dCoor = 0.16
							Case 2.5, 3
								dCoor = 0.3
							Case 3.5, 4
								dCoor = 0.6
							Case Else
								dCoor = 0
						End Select
						dIncrement = dIncrement + dCoor
					Next j
				End If
				' Same dUnits scaling and rounding as the center waist Y, so both waist points
				' shift by equal amounts.
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Front sideseam at hip
			iRule = iRule + 1
			sDesc = "Front Sideseam at Hip"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			' Y-Coor
			sDesc = ""
			sCoor = ""
			' The hip side seam gets no vertical grade; each size writes "0".
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor = sCoor & "0"
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Front Sideseam at hem
			iRule = iRule + 1
			sDesc = "Front Sideseam at Hem"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					' Half the graded increment, matching the center hem Y, so the hem center and
					' side seam move by the same vertical amount.
					dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Dart rows are added only when the LowerFront dart flag is set. They are written
			' between the front and back rows and receive the current rule number.
			If udtRuleTable.DartTypes(eDartPosition.LowerFront) = True Then
				LowerDartsCALRAFENTableCM(iRule)
			End If

			' Back rows are always written, after the front points and any darts.
			SkirtBackCALRAFENTableCM(iRule)

			' Waistband right end
			iRule = iRule + 1
			sDesc = "Waistband Right End"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					' The right end uses signs opposite to the left end: negative below the base
					' and positive above, at half the graded increment. Example: base 1, i = 0,
					' increment 2, GradeUnits 1 give -1 here and 1 for the left end.
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = ((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor = sCoor & "0"
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

			' Waistband left end
			iRule = iRule + 1
			sDesc = "Waistband Left End"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					' Mirrors the right end, so the two waistband ends move apart or together by
					' equal amounts.
					dIncrement = (dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next j
					dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor = sCoor & "0"
				End If
				If Not i = udtRuleTable.SizeCount - 1 Then
					sCoor = sCoor & ", "
				End If
			Next i
			AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

		Catch ex As Exception
			' On any exception the rows already added stay in place, the remaining points are not
			' written, and the error is reported under this method's name.
			Dim sSource As String
			sSource = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sSource, ex)
		End Try

	End Sub

	''' <summary>
	''' Maps one size increment to a fixed step: 1 or 1.25 give 0.08, 1.5 or 2 give 0.16, 2.5 or 3
	''' give 0.3, and 3.5 or 4 give 0.6. Matching is exact on the Double, so a value such as 1.1
	''' gives 0. Both branches apply the same table, so the result does not depend on gbCommaSep.
	''' The result is also left in the shared dCoor.
	''' </summary>
	Friend Function GetIncrement(ByVal k As Integer) As Double
		If gbCommaSep = True Then
			Select Case gdSizeIncrements(k)
				Case 1, 1.25
					dCoor = 0.08
				Case 1.5, 2
					dCoor = 0.16
				Case 2.5, 3
					dCoor = 0.3
				Case 3.5, 4
					dCoor = 0.6
				Case Else
					dCoor = 0
			End Select
		Else
			Select Case gdSizeIncrements(k)
				Case 1, 1.25
					dCoor = 0.08
				Case 1.5, 2
					dCoor = 0.16
				Case 2.5, 3
					dCoor = 0.3
				Case 3.5, 4
					dCoor = 0.6
				Case Else
					dCoor = 0
			End Select
		End If
		Return dCoor
	End Function

End Module
