' Builds grading rows for darts, one dart at a time. Each dart becomes a pair of rows: one of X
' offsets and one of Y offsets, with one comma-separated value per size. Each routine checks one
' flag in udtRuleTable.DartTypes and raises the caller's rule counter once per dart. It fills the
' module-level sDesc and sCoor and passes them, with sSizes, to AddNewCALRAFENRow. Every offset is
' measured from udtRuleTable.iBaseSize, where it is zero, by summing gdSizeIncrements entries
' between a size and the base. The routines differ in flag index, dart names, whether an axis uses
' raw increments or stepped amounts, and the sign used on each side of the base.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures
Imports System.Data.SqlServerCe
Imports DevExpress.Utils.Internal

Partial Module modCreateCALRAFENTables

#Region "Services"
#Region "Declarations"
#End Region
#Region "CALRAFEN Tables"
#Region "Armscye Dart"
	''' <summary>
	''' Adds a top dart and a bottom dart, each as an X row followed by a Y row, but only when
	''' DartTypes(4) is set. In that case iRule rises by 2. X offsets come from the raw increments
	''' scaled by GradeUnits / 8 and are written as whole numbers. Y offsets use stepped amounts
	''' scaled by udtGlobal.dUnits.
	''' </summary>
	Friend Sub ArmscyeDartCALRAFENTable(ByRef iRule As Integer)

		'------------------------------------------------------------------------------
		' Purpose: adds armscye dart rows to the CALRAFEN table
		'
		' Notes First determines whether or not the current rule is an armscye dart
		'
		' Assumes The rule table has been populated
		' Accepts iRule    - the current rule count, which is incremented in this
		'                    procedure if necessary
		' Returns The CALRAFEN table populated with the current rule's information
		'
		' Date 06/25/08
		'------------------------------------------------------------------------------
		Dim iSize As Integer
		Dim iSize2 As Integer

		Try
			' Returning here adds no rows and leaves iRule unchanged.
			If Not udtRuleTable.DartTypes(4) Then Return

			' The X and Y rows of this dart are both added under this one rule number.
			iRule += 1
			sDesc = "Front Armscye Top Dart" '<---- shorter version of title
			sCoor = ""

			'capture the x-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				' Sums below the base run from index iSize to iBaseSize - 1 and sums above run
				' from iBaseSize to iSize - 1, so index k is treated as the step between size k
				' and size k + 1.
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(iSize2)
					Next
					' Example with base 2, increments of 2 and GradeUnits 1000: size 0 sums 2 + 2
					' = 4 and gives CInt(4 * 1000 / 8) = 500, and size 1 gives 250.
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
					sCoor &= CInt(dIncrement)
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
					' The base column is written as the literal 0 regardless of the increments.
					sCoor &= dIncrement
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						dIncrement += gdSizeIncrements(iSize2)
					Next
					' Above the base, the product is rounded before the division by 8, and the
					' quotient is rounded again on append. With the same numbers, size 3 sums 2
					' and gives -(2000 / 8) = -250, size 4 gives -500, and the row reads "500,
					' 250, 0, -250, -500".
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
					sCoor &= CInt(dIncrement)
				End If
				' A separator follows every value except the last. When SizeCount is 0 no loop
				' runs, and the row is still added with an empty coordinate string.
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next

			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)


			' The Y row gets an empty description, so only the X row of each dart carries its
			' name.
			sDesc = ""
			sCoor = ""
			'capture the y-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						' An increment that is not 1, 1.25, 1.5, 2, 2.5, 3, 3.5 or 4 matches no
						' case and sets iCoor to 0.
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								' This gives one step size chosen from the increment, such as
								' CInt(0.0625 * 1000) = 62, since 62.5 rounds to even. The step sizes
								' of every step between this size and the base are then summed.
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					' Y offsets keep the sum positive below the base size and negate it above.
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					' The number of summed entries equals the size's distance from the base, so
					' offsets grow one step at a time moving away from it.
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					dIncrement = -dIncrement
				End If
				' Y values are multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
				' places, while X values above are written unscaled. Example: with GradeUnits 16,
				' one increment of 2.5 below the base gives CInt(0.125 * 16) = 2, which becomes 2
				' * dUnits.
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next

			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' The bottom dart repeats the top dart's X and Y calculations exactly, under its own
			' rule number, so both darts grade identically.
			iRule += 1
			sDesc = "Front Armscye Bottom Dart"
			sCoor = ""

			'capture the x-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						dIncrement += gdSizeIncrements(iSize2)
					Next
					dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8) '<--- Note the 1/8 fraction here.
					sCoor &= CInt(dIncrement)
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
					sCoor &= dIncrement
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						dIncrement += gdSizeIncrements(iSize2)
					Next
					dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8) '<--- Note 1/8 again.
					sCoor &= CInt(dIncrement)
				End If
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next

			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)


			sDesc = ""
			sCoor = ""
			'capture the y-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					dIncrement = -dIncrement
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next


			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

		Catch ex As Exception
			' Any exception goes to GeneralError with this routine's name and is not rethrown.
			' Rows added before the failure remain, and iRule keeps any increments already made.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try

	End Sub
#End Region
#Region "Keyhole"

#End Region
#Region "Neck Dart"
	''' <summary>
	''' Adds a left dart and a right dart, each as an X row then a Y row, only when DartTypes(3) is
	''' set, raising iRule by 2. Unlike the armscye routine, both axes here use the stepped amounts,
	''' and both are scaled by udtGlobal.dUnits and rounded.
	''' </summary>
	Friend Sub NeckDartCALRAFENTable(ByRef iRule As Integer)
		'------------------------------------------------------------------------------
		' Purpose: adds neck dart rows to the CALRAFEN table
		'
		' Notes: First determines whether or not the current rule is a neck dart
		'
		' Assumes The rule table has been populated
		' Accepts iRule    - the current rule count, which is incremented in this
		'                    procedure if necessary
		' Returns The CALRAFEN table populated with the current rule's information
		'
		' Date 06/25/08
		'------------------------------------------------------------------------------
		Dim iSize As Integer
		Dim iSize2 As Integer

		Try
			If Not udtRuleTable.DartTypes(3) Then Return

			' The X and Y rows of the left dart share this rule number.
			iRule += 1
			sDesc = "Front Neck Left Dart"
			sCoor = ""

			'capture the x-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				' X offsets follow the same pattern as the armscye Y rows: the stepped sum is
				' positive below the base and negated above it.
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					dIncrement = -dIncrement
				End If
				' Example with GradeUnits 1000, base 1 and increments of 1.5: size 0 gives
				' CInt(62.5) = 62 before scaling, and size 2 gives -62.
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next


			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

			' Clearing the description again leaves only the X row named.
			sDesc = ""
			sCoor = ""
			'capture the y-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					' The Y axis takes the opposite sign to the X axis: below the base the stepped
					' sum is negated, and above it stays positive.
					dIncrement = -dIncrement
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next

			' This Y row is added under the same rule number as the left dart's X row.
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

			' The right dart repeats the left dart's calculations on both axes, including the
			' opposite signs of X and Y, under the next rule number.
			iRule += 1
			sDesc = "Front Neck Right Dart"
			sCoor = ""

			'capture the x-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					dIncrement = -dIncrement
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next


			' Add to calrafen table
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)


			sDesc = ""
			sCoor = ""
			'capture the y-coordinates
			For iSize = 0 To udtRuleTable.SizeCount - 1
				If iSize < udtRuleTable.iBaseSize Then
					dIncrement = 0
					For iSize2 = iSize To udtRuleTable.iBaseSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
					' As for the left dart, the negation sits on the below-base side for Y rather
					' than the above-base side.
					dIncrement = -dIncrement
				ElseIf iSize = udtRuleTable.iBaseSize Then
					dIncrement = 0
				Else
					dIncrement = 0
					For iSize2 = udtRuleTable.iBaseSize To iSize - 1
						Select Case gdSizeIncrements(iSize2)
							Case 1, 1.25
								iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
							Case 1.5, 2
								iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
							Case 2.5, 3
								iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
							Case 3.5, 4
								iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
							Case Else
								iCoor = 0
						End Select
						dIncrement = dIncrement + iCoor
					Next
				End If
				sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
				If iSize <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
			Next

			' This is the fourth and last row this routine adds when the flag is set.
			AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

		Catch ex As Exception
			' As in the armscye routine, the error is reported and swallowed, so rows and rule
			' increments made before it stay in place.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try

	End Sub
#End Region
#Region "Neckline"

#End Region
#End Region
#End Region

End Module
