Partial Module modCreateCALRAFENTables


  ''' <summary>
  ''' Appends four grading rules (right and left waist darts, upper and lower dart points), each as
  ''' an X row then a Y row under the same rule number. iRule is ByRef and hides the module field,
  ''' so the caller's counter ends four higher. Each row holds one value per size, index 0 to
  ''' SizeCount - 1.
  ''' </summary>
  Friend Sub TorsoBackWaistDartsCALRAFENTable(ByRef iRule As Integer)
    Dim iIncr As Integer = 0
    Dim i As Integer = 0

    iRule = iRule + 1
    sDesc = "Back Right Waist Dart"
    sCoor = ""
    Try

      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            ' An increment matching none of the listed values adds 0.
            Select Case gdSizeIncrements(i)
                Case 1, 1.25
                    ' CInt rounds to nearest with ties to even: 0.03125 * 100 = 3.125 gives 3,
                    ' 0.03125 * 1000 = 31.25 gives 31.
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
          ' Each pass adds its step's iCoor and the sum is negated, e.g. with GradeUnits 1000 each
          ' step of 1 gives iCoor 31, so base 3 and size 1 give -(31 + 31) = -62.
          dIncrement = -dIncrement
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          ' The base size is the reference point and is never offset.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
          ' For sizes above the base the sum is kept as is; the offset is positive here.
        End If
        ' Scales grade units by dUnits and rounds to RoundUnits decimals, midpoints to even;
        ' Math.Round throws if RoundUnits is outside 0 to 15, which lands in the Catch.
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        ' No separator after the last size, so the row has exactly SizeCount values and no
        ' trailing comma.
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      ' The X row is added before the Y row is built; if a later step throws, rows already added
      ' stay in the table.
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      ' The Y row shares the rule number and carries a blank description, so only the X row
      ' carries the name.
      sDesc = " "
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
          If udtRuleTable.iBaseSize + 3 Then
            sCoor = sCoor & "0"
          End If
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


      iRule = iRule + 1
      sDesc = "Back Left Waist Dart"
      sCoor = ""


      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            Select Case gdSizeIncrements(i)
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
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
          If udtRuleTable.iBaseSize + 3 Then
            sCoor = sCoor & "0"
          End If
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


      iRule = iRule + 1
      sDesc = "Back Upper Dart Point"
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            Select Case gdSizeIncrements(i)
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
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            Select Case gdSizeIncrements(i)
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
          ' The upper dart point Y row takes the opposite signs to its X row: sizes below the base
          ' keep the positive sum, sizes above get it negated.
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


      iRule = iRule + 1
      sDesc = "Back Lower Dart Point"
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            Select Case gdSizeIncrements(i)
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
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If
      Next


      AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

      sDesc = ""
      sCoor = ""

      For iIncr = 0 To udtRuleTable.SizeCount - 1
        If iIncr < udtRuleTable.iBaseSize Then       '<--- Determine if we are to the left of the bases size.
          dIncrement = 0     'Loop through all of the increments from the base size to the size we are 
          For i = iIncr To udtRuleTable.iBaseSize - 1   'working with.
            Select Case gdSizeIncrements(i)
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
          ' Same reversed signs as the upper dart point Y row.
        ElseIf iIncr = udtRuleTable.iBaseSize Then  '<--- Determine if the base size.
          dIncrement = 0
        Else       '<--- The size must be greater than the base size.
          dIncrement = 0
          For i = udtRuleTable.iBaseSize To iIncr - 1
            Select Case gdSizeIncrements(i)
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
        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
        If iIncr <> udtRuleTable.SizeCount - 1 Then
          sCoor = sCoor & ", "
        End If

      Next
      AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


    Catch Excep As Exception
      ' Reports the error under this method's name and returns normally; iRule stays advanced by
      ' however many rules were started.
      Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
      GeneralError(sProcName, Excep)
    End Try
  End Sub
End Module
