' Builds the back-piece grading rows of a rule table by walking every size in udtRuleTable,
' turning the per-size steps in gdSizeIncrements into signed offsets from the base size, and
' joining them into comma-separated strings that AddNewCALRAFENRow stores as an X row and a Y row
' under one rule number. Two calculations alternate: a stepped one that maps each increment to a
' fixed fraction of GradeUnits and then scales by udtGlobal.dUnits, and a summed one that divides
' the total increment by 8, 4 or 2 and writes whole numbers. The work passes through module-level
' state (sDesc, sCoor, dIncrement, iCoor, sSizes), so each block resets sCoor and dIncrement
' before filling them. After the nine fixed points the dart flags pick further helpers, which
' receive the running rule number.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraPrinting

Partial Module modCreateCALRAFENTables
    ''' <summary>
    ''' Appends the back-piece grading rows: one X row and one Y row per point, then the dart rows
    ''' picked by udtRuleTable.DartTypes. iRule is ByRef and is advanced once before each point, so
    ''' both rows of a point share one rule number and the caller sees the advanced count.
    ''' </summary>
    Friend Sub JumpsuitBackCALRAFENTable(ByRef iRule As Integer)

        ' Only iSize and iInc are local here. sDesc, sCoor, dIncrement, iCoor and sSizes live at
        ' module level and keep whatever this method last wrote to them.
        Dim iSize As Integer = 0
        ' iInc serves every summing loop below. Each For sets it afresh at its start, so its value
        ' between loops is never read.
        Dim iInc As Integer = 0

        ' The first point takes the caller's value plus one.
        iRule += 1

        sDesc = "Back Shoulder at Neck"
        ' sCoor is module state, so it must start empty here. Otherwise whatever an earlier call
        ' left in it would be prefixed to the first size's value.
        sCoor = ""

        ' Any exception goes to GeneralError and is not rethrown. Rows already added stay in the
        ' table, and iRule keeps the value it had reached.
        Try
                ' Sizes are visited by index from 0 upward, so the value at position i of sCoor
                ' belongs to size index i.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    ' Each size falls into exactly one of three cases relative to iBaseSize:
                    ' below, equal or above. The sign of the offset comes from this split, not
                    ' from the increments, which are added up as plain amounts.
                    If iSize < udtRuleTable.iBaseSize Then

                        ' dIncrement is reused as the accumulator for every size, so it is zeroed
                        ' before each summing loop. Without this the previous size's signed total
                        ' would carry into the next one.
                        dIncrement = 0

                        ' Below base the loop covers the steps from this size up to the base. For
                        ' base 3 and size 1 it reads gdSizeIncrements(1) and gdSizeIncrements(2).
                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            ' Each matching case sets iCoor to this step's band, which is added to
                            ' dIncrement below. Any other value gives 0.
                            Select Case gdSizeIncrements(iInc)

                                ' With GradeUnits 320 the four bands give 10, 20, 40 and 80, so a
                                ' step of 1 followed by a step of 3 adds 10 + 40 = 50 to the
                                ' running total.
                                Case 1, 1.25

                                    ' Under Option Strict Off, any narrowing from this Double
                                    ' product to iCoor's declared type happens implicitly, with no
                                    ' conversion written here.
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits

                                Case 1.5, 2

                                    iCoor = 0.0625 * udtRuleTable.GradeUnits

                                Case 2.5, 3

                                    iCoor = 0.125 * udtRuleTable.GradeUnits

                                Case 3.5, 4

                                    iCoor = 0.25 * udtRuleTable.GradeUnits

                                Case Else
                                    ' A zero or negative increment also lands here, so such a step
                                    ' adds nothing to the stepped rows, even though the summed
                                    ' rows further down add the raw increment as it is.
                                    iCoor = 0
                            End Select

                            dIncrement = dIncrement + iCoor
                        Next

                        ' The summed bands are negated. With GradeUnits 1000 and increments 2 and
                        ' 2, iCoor is 62 (62.5 rounded to Integer) per step, so a size two below
                        ' base gets -124.
                        dIncrement = -dIncrement

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        ' The base size always contributes 0, so every stepped row has zero at
                        ' position iBaseSize.
                        dIncrement = 0

                    Else

                        ' Above base the accumulator restarts at zero, and the stepped values stay
                        ' positive because no negation follows.
                        dIncrement = 0

                        ' For base 1 and size 3 this reads gdSizeIncrements(1) and
                        ' gdSizeIncrements(2). When the last size is above base it reads index
                        ' SizeCount - 2, so a shorter array raises an exception that ends in
                        ' GeneralError.
                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            ' This band table is the same as the one below base. It is repeated in
                            ' full in every stepped row of this method, so changing one band means
                            ' changing every copy.
                            Select Case gdSizeIncrements(iInc)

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

                    ' The offset is scaled by udtGlobal.dUnits and rounded half to even to
                    ' udtGlobal.RoundUnits decimals. The & turns the Double into text using the
                    ' current culture's decimal separator.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    ' No separator follows the last size, so the string holds SizeCount values and
                    ' SizeCount - 1 separators. With SizeCount 0 the loop does not run and an
                    ' empty string is passed on.
                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                ' sSizes is passed through as module state and is not set here. The description
                ' goes only on the X row; sDesc is cleared before the Y row so the pair reads as
                ' one point.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                ' sCoor is reset before the Y loop. Without this, the Y values would be appended
                ' after the X values in one string.
                sCoor = ""

                ' The Y loop recomputes every offset from scratch instead of reusing the X string,
                ' so the two rows of this point can be changed independently.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    ' Formatting matches the X row. A RoundUnits of 0 gives whole numbers, and a
                    ' RoundUnits outside 0 to 15 makes Math.Round throw, which sends control to
                    ' GeneralError.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                ' This Y row uses the same stepped calculation as the X row above it, so both axes
                ' of this point get equal values in every size.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                ' iRule advances only after both rows of a point are added, which keeps X and Y
                ' under one number. With a caller value of 10, the nine fixed points get rules 11
                ' to 19.
                iRule += 1

                sDesc = "Back Shoulder at Armscye"
                sCoor = ""

                ' Summed rows write whole numbers in GradeUnits terms straight through CInt. They
                ' skip the udtGlobal.dUnits scaling and RoundUnits rounding that the stepped rows
                ' apply.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            ' This sums every increment between the size and the base. With
                            ' increments 2 and 2 and GradeUnits 1000, a size two below base sums
                            ' to 4 and gets -(4 * 1000 / 8) = -500.
                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Math.Round rounds half to even, so a quotient of 2.5 becomes 2 and 3.5
                        ' becomes 4. The value is already whole when CInt reaches it.
                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 8))

                        ' CInt raises an OverflowException for values outside the Integer range.
                        ' That exception also lands in GeneralError, leaving the rows added so far
                        ' in place.
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        ' The base size writes a literal 0, keeping the zero at position iBaseSize
                        ' in the summed rows.
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        ' The two summing loops show the indexing rule: gdSizeIncrements(i) is the
                        ' change between size i and size i + 1. Below base the sum runs from iSize
                        ' to iBaseSize - 1; above base it runs from iBaseSize to iSize - 1.
                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Here Math.Round comes before the division by 8, so dIncrement can carry
                        ' a fraction that CInt then rounds half to even. With a sum of 1.25 and
                        ' GradeUnits 100, 125 / 8 = 15.625 becomes 16.
                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 8
                        ' Rounding happens at different stages below and above base, so equal sums
                        ' can give unequal sizes. With a sum of 0.5 and GradeUnits 41, below base
                        ' 20.5 / 8 = 2.5625 rounds to 3 and gives -3. Above base, Round(20.5) is
                        ' 20, 20 / 8 = 2.5, and CInt gives 2.
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' This Y row goes back to the stepped bands. Back Shoulder at Armscye therefore
                ' pairs a summed, unscaled X with a stepped, scaled Y, unlike the neck point,
                ' whose two rows are both stepped.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    ' Worked through: dIncrement -40 with dUnits 0.5 and RoundUnits 1 gives
                    ' Math.Round(-20, 1), which is written as -20.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' Back Mid Armscye repeats the shoulder-at-armscye pattern exactly: summed eighths
                ' for X and stepped bands for Y.
                sDesc = "Back Mid Armscye"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' With a sum of 3 and GradeUnits 320 this gives -(960 / 8) = -120.
                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 8))

                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        ' Concatenating the Double 0 gives the text 0, the same text the stepped
                        ' rows produce at the base.
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 8
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' The sideseam points at armscye, waist and hip share one pattern: an X of a
                ' quarter of the summed increments, and a Y row that is all zeros.
                sDesc = "Back Sideseam at Armscye"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Sideseam points use a quarter of the summed increments instead of an
                        ' eighth. With a sum of 2 and GradeUnits 1000 that gives 500, negative
                        ' below base and positive above.
                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 4))
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' With a sum of 3 and GradeUnits 320 above base this gives 960 / 4 = 240.
                        ' The matching size below base would get -240.
                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 4
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' This Y row writes 0 for each size while iBaseSize + 3 is nonzero. The separator
                ' check sits outside that If, so the row still has SizeCount slots.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If (udtRuleTable.iBaseSize + 3) <> 0 Then

                        sCoor = sCoor & "0"

                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                ' The zero Y row is added under the same iRule as the X row. Every rule therefore
                ' still has both axes, even where nothing moves vertically.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' The waist uses the same quarter divisor as the sideseam at armscye, so these X
                ' values match that row size by size.
                sDesc = "Back Sideseam at Waist"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 4))
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 4
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If (udtRuleTable.iBaseSize + 3) <> 0 Then

                        sCoor = sCoor & "0"

                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' Hip makes three rules in a row with identical X strings and all-zero Y strings.
                ' Only the description differs.
                sDesc = "Back Sideseam at Hip"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 4))
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 4
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If (udtRuleTable.iBaseSize + 3) <> 0 Then

                        sCoor = sCoor & "0"

                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' At the hem the sideseam X goes back to the eighth divisor, so its move is half
                ' that of the waist and hip. With a sum of 2 and GradeUnits 1000 it is 250 instead
                ' of 500.
                sDesc = "Back Sideseam at Hem"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = (-System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 8))
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 8
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' The hem Y is the only sideseam Y row that is not all zeros. It is built from the
                ' summed increments with divisor 2.
                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' These Y signs are reversed from the X rows: smaller sizes get positive
                        ' values and larger sizes negative, each half the summed increments times
                        ' GradeUnits. A sum of 2 with GradeUnits 1000 gives 1000.
                        dIncrement = (System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 2))
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' The sign is applied after halving. With a sum of 3 and GradeUnits 320
                        ' this gives -(960 / 2) = -480 above base, where the matching size below
                        ' base gets +480.
                        dIncrement = -(System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 2)
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                sDesc = "Back Inseam at Hem"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Inseam X moves opposite to the sideseam X: smaller sizes get positive
                        ' values and larger sizes negative, by an eighth of the summed increments.
                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 8)
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Above base the negation wraps the division. A sum of 3 with GradeUnits
                        ' 320 gives -(960 / 8) = -120, the mirror of +120 below base.
                        dIncrement = -(System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 8)
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' Inseam Y uses the same signs and halving as the sideseam hem Y, so both
                        ' hem points get the same vertical values.
                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 2)
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = -(System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 2)
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                iRule += 1

                ' Back Crotch Point is the last fixed point. Its X follows the summed inseam
                ' eighth, but its Y goes back to the stepped bands scaled by udtGlobal.dUnits.
                sDesc = "Back Crotch Point"
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        ' The crotch point X uses the same signs and eighth as the inseam at hem.
                        dIncrement = System.Math.Round(dIncrement * udtRuleTable.GradeUnits / 8)
                        sCoor = sCoor & CInt(dIncrement)

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0
                        sCoor = sCoor & dIncrement

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            dIncrement = dIncrement + gdSizeIncrements(iInc)

                        Next

                        dIncrement = -(System.Math.Round(dIncrement * udtRuleTable.GradeUnits) / 8)
                        sCoor = sCoor & CInt(dIncrement)

                    End If

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1

                    If iSize < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For iInc = iSize To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                        ' Negating below base gives the crotch Y the same sign convention as the
                        ' other stepped rows: smaller sizes negative. The summed hem Y rows above
                        ' have the opposite convention.
                        dIncrement = -dIncrement

                    ElseIf iSize = udtRuleTable.iBaseSize Then

                        dIncrement = 0

                    Else

                        dIncrement = 0

                        For iInc = udtRuleTable.iBaseSize To iSize - 1

                            Select Case gdSizeIncrements(iInc)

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

                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    If iSize <> udtRuleTable.SizeCount - 1 Then

                        sCoor = sCoor & ", "

                    End If

                Next iSize

                ' After this row iRule still holds the crotch point's number, and the dart helpers
                ' below receive that value.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                ' The dart helpers run in DartTypes index order from 0 to 4, each given the
                ' running iRule, so their rules follow this piece's rules in that order.
                If udtRuleTable.DartTypes(0) = True Then

                    ' Each flag is tested on its own, so any combination of the helpers for
                    ' indices 0 to 4 may run, always in this order.
                    ShoulderBackDartCALRAFENTable(iRule)

                End If

                If udtRuleTable.DartTypes(1) = True Then

                    SideBackDartCALRAFENTable(iRule)

                End If

                If udtRuleTable.DartTypes(2) = True Then

                    CenterBackDartCALRAFENTable(iRule)

                End If

                If udtRuleTable.DartTypes(3) = True Then

                    NeckBackDartCALRAFENTable(iRule)

                End If

                If udtRuleTable.DartTypes(4) = True Then

                    ArmscyeBackDartCALRAFENTable(iRule)

                End If

                ' Indices 5 and 6 both lead to the waist-dart helper. The next test is its exact
                ' complement, so either the waist darts or the standalone Back Dart Point is
                ' written, never both.
                If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then

                    ' VB's Or evaluates both flags here, but the helper is called once whether one
                    ' or both of them are set.
                    TorsoBackWaistDartsCALRAFENTable(iRule)

                End If

                If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then

                    ' The standalone dart point takes its own rule number after any dart helper
                    ' rules.
                    iRule += 1
                    ' Back Dart Point uses the stepped bands for both axes, scaled by
                    ' udtGlobal.dUnits like the neck rows.
                    sDesc = "Back Dart Point"
                    sCoor = ""

                    For iSize = 0 To udtRuleTable.SizeCount - 1

                        If iSize < udtRuleTable.iBaseSize Then

                            dIncrement = 0

                            For iInc = iSize To udtRuleTable.iBaseSize - 1

                                Select Case gdSizeIncrements(iInc)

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

                        ElseIf iSize = udtRuleTable.iBaseSize Then

                            dIncrement = 0

                        Else

                            dIncrement = 0

                            For iInc = udtRuleTable.iBaseSize To iSize - 1

                                Select Case gdSizeIncrements(iInc)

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

                        sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                        If iSize <> udtRuleTable.SizeCount - 1 Then

                            sCoor = sCoor & ", "

                        End If

                    Next iSize

                    ' This X row goes out under the rule number just advanced, which comes after
                    ' any rows the helpers for indices 0 to 4 added.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                    sDesc = ""
                    sCoor = ""

                    For iSize = 0 To udtRuleTable.SizeCount - 1

                        If iSize < udtRuleTable.iBaseSize Then

                            dIncrement = 0

                            For iInc = iSize To udtRuleTable.iBaseSize - 1

                                Select Case gdSizeIncrements(iInc)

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

                            ' Back Dart Point Y has the opposite signs from its X row: smaller
                            ' sizes keep the positive sum and larger sizes are negated.

                        ElseIf iSize = udtRuleTable.iBaseSize Then

                            dIncrement = 0

                        Else

                            dIncrement = 0

                            For iInc = udtRuleTable.iBaseSize To iSize - 1

                                Select Case gdSizeIncrements(iInc)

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

                        sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                        If iSize <> udtRuleTable.SizeCount - 1 Then

                            sCoor = sCoor & ", "

                        End If

                    Next iSize

                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                End If

                ' Exit Sub leaves from inside the Try, so the Catch below runs only when a
                ' statement above throws.
                Exit Sub

            Catch Ex As Exception

                ' GetCurrentMethod reports this method's own name, so the error is labelled
                ' JumpsuitBackCALRAFENTable.
                Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)

        End Try

    End Sub

End Module
