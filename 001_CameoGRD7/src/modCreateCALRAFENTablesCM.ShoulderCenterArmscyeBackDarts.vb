' Builds grading rule rows for the back shoulder, center and armscye darts, where each enabled
' dart gets one rule number shared by an X row and a Y row. Each row holds one comma-separated
' shift per size, measured from the base size and built by summing a contribution for each step in
' gdSizeIncrements between that size and the base. Most rows map each step to a fixed band value,
' while the armscye X rows scale the raw increments instead. The methods share module-level
' working fields (sDesc, sCoor, dIncrement, dCoor, sSizes) and a rule counter that the caller owns
' and passes by reference, so the calls must run one after another.
Imports System.Globalization
Imports System.Reflection

Partial Module modCreateCALRAFENTablesCM

  ''' <summary>
  ''' Adds two shoulder darts, right then left, each as an X row and a Y row, and advances the
  ''' caller's rule counter by two. All four rows use the same band sums, so both darts move by the
  ''' same amount on both axes.
  ''' </summary>
  Friend Sub ShoulderBackDartCALRAFENTableCM(ByRef iRule As Integer)
    Dim iSize As Integer
    Dim iIndex As Integer

    Try
      ' When this dart type is off, the method returns before touching iRule, so later rules keep
      ' their numbers without a gap.
      If Not udtRuleTable.DartTypes(0) Then Exit Sub

      ' The X row and the Y row below both use this number, which pairs them as one rule.
      iRule += 1
      sDesc = "Back Right Shoulder Dart"
      sCoor = ""
      ' Sizes are walked from index 0 upward, so the entries in sCoor come out in size order and
      ' line up with the size list passed as sSizes.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          ' Entry i of gdSizeIncrements is the step from size i to size i+1, so a size below the
          ' base sums entries iSize through iBaseSize-1. The array needs at least SizeCount-1
          ' entries.
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            ' Each pass adds its own band. An increment outside these eight values adds 0.
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          ' Sizes below the base move by a negative amount. For example, with base 3, size 1 and
          ' steps of 1.5 (band 0.16), the shift is -(0.16 + 0.16) = -0.32 before unit scaling.
          dIncrement = -dIncrement
        ElseIf iSize = udtRuleTable.iBaseSize Then
          ' The base size is the reference point and always gets a zero shift.
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          ' A size above the base sums entries iBaseSize through iSize-1 and keeps a positive
          ' sign. For example, with base 2, size 4 and steps of 1 and 3, the sum is 0.08 + 0.3 =
          ' 0.38.
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        End If

        ' The shift is scaled by dUnits and rounded to RoundUnits places with Math.Round's default
        ' to-even midpoint rule. InvariantCulture keeps the decimal point as a period whatever the
        ' machine locale is.
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        ' The separator goes after every entry except the last. For example, three sizes with base
        ' 1 and steps of 1.5 give "-0.16, 0, 0.16" when dUnits is 1.
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next iSize
      ' If SizeCount is 0 the loop never runs and the row is still added with an empty coordinate
      ' string.
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = " "
      sCoor = ""
      ' The Y pass repeats the X calculation, so the right dart moves by equal amounts on both
      ' axes.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

      ' The left dart gets the next rule number, and its rows hold the same values as the right
      ' dart's.
      iRule += 1
      sDesc = "Back Left Shoulder Dart"
      sCoor = ""
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
    Catch ex As Exception
      Dim strMsg As String

      ' The method name is passed on for the error report. Any rows added before the failure stay
      ' where they are.
      strMsg = MethodBase.GetCurrentMethod().Name
      GeneralError(strMsg, ex)
    End Try
  End Sub

  ''' <summary>
  ''' Adds the top and bottom center darts. Each writes a literal zero X row, and the two Y rows
  ''' carry the band sums with opposite signs, so the darts move apart or together vertically as the
  ''' size changes.
  ''' </summary>
  Friend Sub CenterBackDartCALRAFENTableCM(ByRef iRule As Integer)
    Dim iSize As Integer
    Dim iIndex As Integer

    Try
      ' Index 2 of DartTypes gates this dart type. Returning here leaves iRule unchanged.
      If Not udtRuleTable.DartTypes(2) Then Exit Sub

      iRule += 1
      sDesc = "Back Center Top Dart"
      sCoor = ""
      ' The X entry for a size is the literal "0" rather than a computed shift, so this dart does
      ' not move horizontally.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If (udtRuleTable.iBaseSize + 3) <> 0 Then
          sCoor = sCoor & "0"
        End If
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""
      ' The top dart's Y row uses the same signs as the shoulder rows, negative below the base and
      ' positive above it.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

      iRule += 1
      ' The bottom dart takes the next rule number, and its X row is again all literal zeros.
      sDesc = "Back Center Bottom Dart"
      sCoor = ""
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If (udtRuleTable.iBaseSize + 3) <> 0 Then
          sCoor = sCoor & "0"
        End If
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""
      ' This Y loop is the mirror of the top dart's: the negation is applied on the above-base
      ' branch instead of the below-base one.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          ' For the bottom dart the sign is reversed from the top dart, so sizes below the base
          ' get a positive Y shift. For example, base 3, size 1 and band 0.16 at each step give
          ' 0.16 + 0.16 = +0.32.
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          ' Sizes above the base move negative. For example, base 1, size 3 and steps of 2.5 give
          ' -(0.3 + 0.3) = -0.6 before unit scaling.
          dIncrement = -dIncrement
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
    Catch ex As Exception
      Dim strMsg As String

      strMsg = MethodBase.GetCurrentMethod().Name
      GeneralError(strMsg, ex)
    End Try
  End Sub
  '********************************************************************************************************
  ' Define each ArmscyeBack Dart and create the appropriate 
  ' Coordinate string for each Size. 
  '********************************************************************************************************
  Friend Sub ArmscyeBackDartCALRAFENTableCM(ByRef iRule As Integer)
    Dim iSize As Integer
    Dim iIndex As Integer

    Try
      ' Index 4 of DartTypes gates the armscye darts, which use two rule numbers when enabled. The
      ' X rows scale the raw increments, and the Y rows use the band sums with the sign opposite
      ' to the shoulder rows.
      If Not udtRuleTable.DartTypes(4) Then Exit Sub

      iRule += 1
      sDesc = "Back Armscye Top Dart"
      sCoor = ""
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          ' The X shift sums the raw increments, not the band values used by the Y rows.
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            ' Adds every increment between this size and the base.
            dIncrement = dIncrement + gdSizeIncrements(iIndex)
          Next iIndex
          ' The sum is multiplied by GradeUnits and divided by 8, with no dUnits scaling or
          ' rounding. For example, steps of 1 and 2 with GradeUnits 4 give -(3 * 4 / 8) = -1.5 for
          ' a size two below the base.
          dIncrement = -1 * dIncrement * udtRuleTable.GradeUnits / 8
          sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          ' The base entry is appended without InvariantCulture, unlike the other entries in this
          ' row.
          sCoor = sCoor & dIncrement
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            dIncrement = dIncrement + gdSizeIncrements(iIndex)
          Next iIndex
          ' Sizes above the base use the same formula with a positive sign. For example, a single
          ' step of 1.5 with GradeUnits 8 gives 1.5.
          dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
          sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
        End If

        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      ' The X row keeps the full unrounded precision of the division, so its entries can have more
      ' decimal places than the Y row's.
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""
      ' Smaller sizes get positive Y shifts and larger sizes negative ones, the reverse of the
      ' shoulder darts.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          ' Armscye Y uses the reversed sign too, so smaller sizes move up by the summed bands.
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        End If

        ' The Y entries go through the same dUnits scaling and rounding as the shoulder rows.
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

      iRule += 1
      ' The bottom armscye dart repeats the top dart's calculations exactly, so both rows get the
      ' same values as the top dart's rows.
      sDesc = "Back Armscye Bottom Dart"
      sCoor = ""
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            dIncrement = dIncrement + gdSizeIncrements(iIndex)
          Next iIndex
          dIncrement = -1 * dIncrement * udtRuleTable.GradeUnits / 8
          sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          sCoor = sCoor & dIncrement
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            dIncrement = dIncrement + gdSizeIncrements(iIndex)
          Next iIndex
          dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
          sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
        End If

        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""
      ' As with the top armscye Y row, the negation is applied only above the base, so a size one
      ' step below a base step of 3.5 gets +0.6 before scaling.
      For iSize = 0 To udtRuleTable.SizeCount - 1
        If iSize < udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
          For iIndex = iSize To udtRuleTable.iBaseSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
        ElseIf iSize = udtRuleTable.iBaseSize Then
          dIncrement = 0.0#
        Else
          dIncrement = 0.0#
          For iIndex = udtRuleTable.iBaseSize To iSize - 1
            Select Case gdSizeIncrements(iIndex)
              Case Is = 1, 1.25
                dCoor = 0.08
              Case Is = 1.5, 2
                dCoor = 0.16
              Case Is = 2.5, 3
                dCoor = 0.3
              Case Is = 3.5, 4
                dCoor = 0.6
              Case Else
                dCoor = 0
            End Select
            dIncrement = dIncrement + dCoor
          Next iIndex
          dIncrement = -dIncrement
        End If

        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
        If Not iSize = (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
    Catch ex As Exception
      Dim strMsg As String

      strMsg = MethodBase.GetCurrentMethod().Name
      ' GeneralError receives the method name and the exception. No rethrow follows, so the caller
      ' goes on with whatever rule number iRule reached.
      GeneralError(strMsg, ex)
    End Try
  End Sub

End Module
