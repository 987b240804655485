' Builds the grading rule table for a leotard front. Each rule is one point on the pattern and
' gets an X row and a Y row of moves, one entry per size, measured from the base size at index
' udtRuleTable.iBaseSize. Moves come from gdSizeIncrements, the gap between neighbouring sizes, in
' one of three ways: a fixed step picked per gap, a fraction (1/2, 1/4 or 1/8) of the summed gaps,
' or zero. The method shares module-level state (sSizes, sCoor, sDesc, iRule, dIncrement, iCoor)
' with the dart, back and sleeve builders it calls at the end, and passes them the running rule
' number.
Partial Module modCreateCALRAFENTables

	''' <summary>
	''' Writes the front rules in a fixed order through AddNewCALRAFENRow, numbering them from 1,
	''' then hands iRule to the dart, back and sleeve builders so their rules continue the same
	''' numbering.
	''' </summary>
	Friend Sub LeotardCALRAFENTable()

		Dim i As Integer
		Dim j As Integer

		' These strings are module-level and may still hold values from an earlier table, so they
		' are cleared before any row is built.
		sSizes = ""
		sCoor = ""
		sDesc = ""

		Try
			' Builds the size header that every row shares. For example, Sizes of 2, 4 and 6 give
			' "Size_2, Size_4, Size_6", with no comma after the last entry.
			For i = 0 To udtRuleTable.SizeCount - 1
				sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString
				If i <> udtRuleTable.SizeCount - 1 Then sSizes = sSizes & ", "
			Next
			' Each rule adds two rows under the same rule number. The X row carries the
			' description and the Y row after it has an empty one, which is why sDesc is cleared
			' between the two calls.
			iRule = 1
			sDesc = "Center at Neck"
			sCoor = ""
			' Fills the neck X row with a 0 entry for each size, so this point keeps the same X
			' position in every size.
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' For each size, sums the gaps lying between it and the base size. Gap j lies between
			' index j and j+1, so a smaller size i adds gaps i to base-1, and a larger size adds
			' gaps base to i-1.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						' Each pass adds the step of its gap. A gap outside the listed cases
						' adds 0.
						Select Case gdSizeIncrements(j)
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
					Next
					' Here the fixed steps are summed. With the base at index 3, i = 1, gaps of 2
					' and GradeUnits 1000, each step is 62.5, stored as 62 in the Integer iCoor,
					' and the result is -124.
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					' For larger sizes the summed steps stay positive, the opposite sign to the
					' smaller sizes in this row.
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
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
					Next
				End If
				' The step sum is scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
				' decimals before it is appended. The base size always gives 0.
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Center at Waist"
			sCoor = ""
			' At the waist, both X and Y are filled with 0 entries, so this rule has no
			' size-dependent move.
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Center at Crotch"
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' Crotch Y moves by half of the summed gaps in grade units. For example, with the base
			' at index 2, gaps of 1 and 2 and GradeUnits 1000, size 0 gets CInt(3000 / 2) = 1500.
			' Sizes above the base get the negated value.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					' For larger sizes the product is rounded to an integer first, then halved and
					' negated, and CInt rounds again when the value is appended. For example, a
					' gap of 1.25 with GradeUnits 100 gives 125, then -62.5, then -62, because
					' CInt rounds halves to the even number.
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Shoulder at Neck"
			sCoor = ""
			' Front shoulder at neck uses the fixed step table in X. Smaller sizes get a positive
			' sum and larger sizes a negative one.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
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
					Next
					' The sum is kept positive: this X row takes the opposite sign to the Y row
					' that follows, so smaller sizes move positive in X and negative in Y.
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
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
					Next
					dIncrement = -dIncrement
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' The Y row for the same point negates the smaller sizes instead, so the point moves
			' diagonally in the opposite direction to the neck-centre Y row's partner.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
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
					Next
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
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
					Next
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Shoulder at Armscye"
			sCoor = ""
			' Shoulder at armscye moves in X by one eighth of the summed gaps. For example, gaps
			' of 2 and 2 with GradeUnits 1000 give CInt(4000 / 8) = 500 for a size two below the
			' base.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' Its Y row uses the step table with the same signs as the neck Y row: negative below
			' the base and positive above it.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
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
					Next
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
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
					Next
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Mid Armscye"
			sCoor = ""
			' Mid armscye repeats the shoulder-at-armscye scheme: one eighth of the summed gaps in
			' X and fixed steps in Y.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(j)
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
					Next
					dIncrement = -dIncrement
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						Select Case gdSizeIncrements(j)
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
					Next
				End If
				sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Sideseam at Armscye"
			sCoor = ""
			' The sideseam points move in X by a quarter of the summed gaps. For example, a single
			' gap of 2 with GradeUnits 1000 gives 500 one size below the base and -500 one size
			' above it.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' The armscye sideseam keeps the same Y position in every size, so its Y row is filled
			' with 0 entries.
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Sideseam at Waist"
			sCoor = ""
			' Waist sideseam has the same quarter-gap X move as the armscye sideseam and a zero Y
			' row.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Front Sideseam at Hip"
			sCoor = ""
			' The hip sideseam moves by a quarter of the summed gaps in both X and Y, with the
			' same signs on each axis.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' This Y row has the same formula as the X row above, so the two rows match entry for
			' entry.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Mid Leg Opening"
			sCoor = ""
			' Mid leg opening moves by a quarter of the summed gaps in X and by half in Y. Smaller
			' sizes get positive entries in both rows.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			' This half-gap Y row gives the same values as the crotch Y row, so these points shift
			' together vertically.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			iRule = iRule + 1
			sDesc = "Inseam at Leg Opening"
			sCoor = ""
			' The inseam at the leg opening moves by one eighth of the summed gaps in X and by
			' half in Y.
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
			sDesc = ""
			sCoor = ""
			For i = 0 To udtRuleTable.SizeCount - 1
				If i < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For j = i To udtRuleTable.iBaseSize - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				ElseIf i = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor = sCoor & dIncrement
				Else
					dIncrement = 0
					For j = udtRuleTable.iBaseSize To i - 1
						dIncrement = dIncrement + gdSizeIncrements(j)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
					sCoor = sCoor & CInt(dIncrement)
				End If
				If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
			Next
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			' Each DartTypes flag adds its own dart rules after the inseam rule. At this point
			' iRule still holds the inseam rule's number, and each builder receives it as it
			' stands.
			If udtRuleTable.DartTypes(0) = True Then
				ShoulderDartCALRAFENTable(iRule)
			End If
			If udtRuleTable.DartTypes(1) = True Then
				SideDartCALRAFENTable(iRule)
			End If
			If udtRuleTable.DartTypes(2) = True Then
				CenterDartCALRAFENTable(iRule)
			End If
			If udtRuleTable.DartTypes(3) = True Then
				NeckDartCALRAFENTable(iRule)
			End If
			If udtRuleTable.DartTypes(4) = True Then
				ArmscyeDartCALRAFENTable(iRule)
			End If
			' Flags 5 and 6 together decide how the front dart point is written. If either is set,
			' the torso waist dart builder handles it. If neither is set, the block below writes
			' it here, so exactly one of the two paths runs.
			If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then
				TorsoWaistDartsCALRAFENTable(iRule)
			End If
			If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
				' Only this branch moves the rule number forward before writing. The dart builders
				' above are given the unincremented value.
				iRule = iRule + 1
				sDesc = "Front Dart Point"
				sCoor = ""
				' The dart point X row uses fixed steps, positive below the base and negative
				' above it.
				For i = 0 To udtRuleTable.SizeCount - 1
					If i < udtRuleTable.iBaseSize Then
						dIncrement = 0
						For j = i To udtRuleTable.iBaseSize - 1
							Select Case gdSizeIncrements(j)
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
						Next
						' The sum is kept positive: both rows of the dart point use the same sign,
						' so smaller sizes move positive in X and in Y.
					ElseIf i = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For j = udtRuleTable.iBaseSize To i - 1
							Select Case gdSizeIncrements(j)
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
						Next
						dIncrement = -dIncrement
					End If
					sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
					If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
				Next
				AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
				sDesc = ""
				sCoor = ""
				' The Y row uses the same signs as the X row. For example, one gap of 1.5 with
				' GradeUnits 1000 gives a step of 62.5, stored as 62, for the size just below the
				' base.
				For i = 0 To udtRuleTable.SizeCount - 1
					If i < udtRuleTable.iBaseSize Then
						dIncrement = 0
						For j = i To udtRuleTable.iBaseSize - 1
							Select Case gdSizeIncrements(j)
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
						Next
					ElseIf i = udtRuleTable.iBaseSize Then
						dIncrement = 0
					Else
						dIncrement = 0
						For j = udtRuleTable.iBaseSize To i - 1
							Select Case gdSizeIncrements(j)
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
						Next
						dIncrement = -dIncrement
					End If
					sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
					If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
				Next
				AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
			End If
			' The back and sleeve rules follow the front in the same table and receive the rule
			' number reached so far.
			LeotardBackCALRAFENTable(iRule)
			SleeveCALRAFENTable(iRule)

		Catch ex As Exception
			' Any exception is reported under this method's name and the method returns normally.
			' Rows already added before the failure are not removed here.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try

	End Sub

End Module
