' Builds the back bodice part of a grading rule table. For each named point it writes one X row
' and one Y row through AddNewCALRAFENRow, and each row is a comma-separated list with one shift
' per size, measured from the base size udtRuleTable.iBaseSize. The base size itself gets 0. A
' shift comes either from a step table keyed on each size increment in gdSizeIncrements, then
' scaled by udtGlobal.dUnits and rounded, or from a fraction of the summed increments times
' udtRuleTable.GradeUnits. The method overwrites the shared module state (sDesc, sCoor,
' dIncrement, dCoor) as it goes, then calls the enabled dart routines with the current rule
' counter.
Imports DevExpress.XtraPrinting.Native
Imports FocusedTextBox.FocusedTextBoxClass

Partial Module modCreateCALRAFENTablesCM

	''' <summary>
	''' Each point raises iRule by one before its rows are written, so the X and Y rows of a point
	''' share one number. Because iRule is ByRef, the caller sees the last number reached here.
	''' </summary>
	Friend Sub BodiceBackCALRAFENTableCM(ByRef iRule As Integer)

		Dim I, J As Integer

		iRule += 1
		sDesc = "Back Shoulder at Neck"
		sCoor = ""
		Try
			' Sizes run from 0 to SizeCount - 1. gdSizeIncrements(J) is the step between size J
			' and size J + 1, so the shift for a size sums the steps that lie between it and the
			' base size.
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					' Each increment in the range adds its own step to the shift.
					For J = I To udtRuleTable.iBaseSize - 1
						' An increment not listed here adds 0.
						Select Case gdSizeIncrements(J)
							' Increments are matched in pairs, so 1 and 1.25 both give 0.08.
							' Select Case compares the doubles exactly, so only these listed
							' values select a step.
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
					Next J
					' Example: with base size 2, size 0 and increments 2 and 2, dCoor is 0.16 for
					' each and the shift is -(0.16 + 0.16) = -0.32 before the dUnits scaling.
					dIncrement = -dIncrement
				ElseIf I = udtRuleTable.iBaseSize Then
					' The base size is the reference that every other size is measured from, so
					' its shift is 0.
					dIncrement = 0.0#
				Else
					dIncrement = 0.0#
					' Example: with base 2 and size 3, the loop reads only gdSizeIncrements(2); if
					' that is 3, dCoor is 0.3 and the shift is +0.3 before scaling.
					For J = udtRuleTable.iBaseSize To I - 1
						Select Case gdSizeIncrements(J)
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
					Next J
				End If
				' The step sum is multiplied by udtGlobal.dUnits and rounded to
				' udtGlobal.RoundUnits places. Math.Round defaults to banker's rounding, so a
				' midpoint goes to the even digit. InvariantCulture keeps the decimal mark a
				' period on any locale, which matters because commas already separate the sizes.
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				' The separator goes after every size but the last, so three sizes give "a, b, c"
				' with no trailing comma.
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			' X row for the neck point; sSizes is passed as it stands and is not changed in this
			' method.
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			' The Y row keeps the same rule number but gets an empty description, so the point's
			' name appears only on its X row.
			sDesc = ""
			sCoor = ""
			' Neck Y uses the same step table and the same signs as neck X, so the two lists come
			' out identical.
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(J)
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
					Next J
					dIncrement = -dIncrement
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						Select Case gdSizeIncrements(J)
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
					Next J
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			' From here on, the X rows are proportional rather than table-based.
			sDesc = "Back Shoulder at Armscye"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					' Armscye X is one eighth of the summed increments times GradeUnits. Example:
					' base 2, size 0, increments 2 and 2, and GradeUnits 1 give -(4 * 1 / 8) =
					' -0.5. These values are not multiplied by dUnits and not rounded.
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					' The base entry is appended without InvariantCulture, but a zero double
					' formats as "0" in every culture.
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			' Shoulder armscye Y goes back to the step table, with negatives below the base as at
			' the neck.
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(J)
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
					Next J
					dIncrement = -dIncrement
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						Select Case gdSizeIncrements(J)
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
					Next J
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			' Mid armscye X repeats the one-eighth proportional rule of the shoulder armscye, and
			' its Y row again uses the step table.
			sDesc = "Back Mid Armscye"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(J)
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
					Next J
					dIncrement = -dIncrement
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						Select Case gdSizeIncrements(J)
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
					Next J
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			sDesc = "Back Sideseam at Armscye"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					' Sideseam points use a quarter instead of an eighth. With the same example
					' (sum 4, GradeUnits 1), size 0 gets -1.
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				' Sideseam armscye Y appends the literal "0" for each size whenever the guard
				' holds, giving no vertical shift. Because the text is appended directly, no
				' scaling or rounding applies.
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor &= "0"
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			' Waist X uses the same quarter rule as the armscye sideseam.
			sDesc = "Back Sideseam at Waist"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			' Waist Y uses the step table with the sign reversed against X.
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(J)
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
					Next J
					' The sign here is the reverse of the shoulder rows, so smaller sizes keep the
					' positive sum and larger sizes are negated on Y.
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						Select Case gdSizeIncrements(J)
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
					Next J
					' Example: with base 2 and size 3, an increment of 2 gives 0.16, which is
					' negated to -0.16 and then scaled by dUnits.
					dIncrement = -dIncrement
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			' Hip X repeats the quarter rule.
			sDesc = "Back Sideseam at Hip"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				' As at the armscye sideseam, hip Y holds one literal zero per size.
				If udtRuleTable.iBaseSize + 3 <> 0 Then
					sCoor &= "0"
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			iRule += 1
			' Hem X uses the quarter rule once more.
			sDesc = "Back Sideseam at Hem"
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			sDesc = ""
			sCoor = ""
			For I = 0 To udtRuleTable.SizeCount - 1
				If I < udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					For J = I To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					' Hem Y is half of the summed increments times GradeUnits, and its signs run
					' opposite to X: smaller sizes get positive values and larger sizes negative
					' ones. Example: base 2, size 0, increments 2 and 2, and GradeUnits 1 give +2
					' here, while hem X gives -1.
					dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				ElseIf I = udtRuleTable.iBaseSize Then
					dIncrement = 0.0#
					sCoor &= dIncrement
				Else
					dIncrement = 0.0#
					For J = udtRuleTable.iBaseSize To I - 1
						dIncrement += gdSizeIncrements(J)
					Next J
					dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
					sCoor &= dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
				End If
				If Not I = udtRuleTable.SizeCount - 1 Then
					sCoor &= ", "
				End If
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' The dart routines run only after all the fixed back points, in flag order 0 to 5,
			' and each receives the current iRule.
			If udtRuleTable.DartTypes(0) Then ShoulderBackDartCALRAFENTableCM(iRule)

			If udtRuleTable.DartTypes(1) Then SideBackDartCALRAFENTableCM(iRule)

			If udtRuleTable.DartTypes(2) Then CenterBackDartCALRAFENTableCM(iRule)

			If udtRuleTable.DartTypes(3) Then NeckBackDartCALRAFENTableCM(iRule)

			If udtRuleTable.DartTypes(4) Then ArmscyeBackDartCALRAFENTableCM(iRule)

			If udtRuleTable.DartTypes(5) Then BodiceBackWaistDartsCALRAFENTableCM(iRule)

			' A separate dart point rule is written only when neither DartTypes(5) nor
			' DartTypes(6) is set. In this method DartTypes(6) is used only in this test.
			If Not udtRuleTable.DartTypes(5) And Not udtRuleTable.DartTypes(6) Then
				iRule += 1
				sDesc = "Back Dart Point"
				sCoor = ""
				' Dart point X uses the step table, with negatives below the base as in the
				' shoulder rows.
				For I = 0 To udtRuleTable.SizeCount - 1
					If I < udtRuleTable.iBaseSize Then
						dIncrement = 0.0#
						For J = I To udtRuleTable.iBaseSize - 1
							Select Case gdSizeIncrements(J)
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
						Next J
						dIncrement = -dIncrement
					ElseIf I = udtRuleTable.iBaseSize Then
						dIncrement = 0.0#
					Else
						dIncrement = 0.0#
						For J = udtRuleTable.iBaseSize To I - 1
							Select Case gdSizeIncrements(J)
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
						Next J
					End If
					sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
					If Not I = udtRuleTable.SizeCount - 1 Then
						sCoor &= ", "
					End If
				Next
				AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

				sDesc = ""
				sCoor = ""
				' Dart point Y uses the same step table, with its signs set against X below.
				For I = 0 To udtRuleTable.SizeCount - 1
					If I < udtRuleTable.iBaseSize Then
						dIncrement = 0.0#
						For J = I To udtRuleTable.iBaseSize - 1
							Select Case gdSizeIncrements(J)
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
						Next J
						' As at the waist, the Y sign is reversed against X: smaller sizes keep the
						' positive sum.
					ElseIf I = udtRuleTable.iBaseSize Then
						dIncrement = 0.0#
					Else
						dIncrement = 0.0#
						For J = udtRuleTable.iBaseSize To I - 1
							Select Case gdSizeIncrements(J)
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
						Next J
						' Example: with base 2 and size 4, increments 1 and 2 at indexes 2 and 3
						' give 0.08 + 0.16 = 0.24, negated to -0.24 before scaling.
						dIncrement = -dIncrement
					End If
					sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
					If Not I = udtRuleTable.SizeCount - 1 Then
						sCoor &= ", "
					End If
				Next
				AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			End If

		Catch ex As Exception
			' Any exception ends the method and is reported by method name through GeneralError.
			' Rows written before the failure are not removed here, and iRule keeps the increments
			' already made.
			Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(st, ex)
		End Try

	End Sub

End Module
