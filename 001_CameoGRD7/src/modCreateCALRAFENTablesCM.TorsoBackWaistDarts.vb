' Builds four grading rules for the back waist darts and the two back dart points, writing an X
' row and then a Y row of per-size offsets for each. For every size index it sums a banded amount
' for each size step between that size and the base size, then scales the sum by udtGlobal.dUnits
' and rounds it. Rows go to AddNewCALRAFENRow in a fixed order, rule by rule, X before Y. The rule
' number and the working strings and doubles (sDesc, sCoor, dIncrement, dCoor) are declared
' outside this method and are shared with the calls it makes.
Imports System.Math
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures
Imports System.Globalization


Partial Module modCreateCALRAFENTablesCM


   ''' <summary>
   ''' iRule is passed ByRef and gains 1 per rule, so it ends 4 higher; the caller's next table
   ''' carries on from that number.
   ''' </summary>
   Friend Sub TorsoBackWaistDartsCALRAFENTableCM(ByRef iRule As Integer)
      Dim iSource As Integer = 0
      Dim i As Integer = 0

      ' Each rule's number is taken before its rows are built, so the X row and the Y row of one
      ' rule share the same iRule.
      iRule += 1
      sDesc = "Back Right Waist Dart"
      sCoor = ""

      Try

         ' Size indexes run from 0 to SizeCount - 1, giving one comma-separated entry per size;
         ' iBaseSize is the index that always gets 0.
         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               ' For a smaller size, each step from iSource up to the base adds its band, so
               ' gdSizeIncrements(i) is read as the step between size i and size i + 1.
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  ' The Double is compared for exact equality, so an increment such as 1.1 matches
                  ' no case and adds 0.
                  Select Case gdSizeIncrements(i)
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
                  ' The running total only grows, because every band value is 0 or more; the sign
                  ' is applied after the loop.
                  dIncrement = dIncrement + dCoor
               Next

               ' This is the sum of the steps' bands. For example, with base 3, size 1,
               ' increments(1) = 1.5 and increments(2) = 2, dCoor is 0.16 for each and the result
               ' is -(0.16 + 0.16) = -0.32.
               dIncrement = -dIncrement
            ElseIf iSource = udtRuleTable.iBaseSize Then
               ' The base size itself never moves, so no loop runs.
               dIncrement = 0
            Else
               dIncrement = 0

               ' For a larger size, the steps from the base up to iSource - 1 are summed and kept
               ' positive. For example, with base 2, size 4, increments(2) = 2.5 and increments(3)
               ' = 1, the bands give 0.3 + 0.08 = 0.38.
               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

            End If

            ' The offset is multiplied by dUnits before rounding to RoundUnits places. With dUnits
            ' 1 and two places, 0.38 stays 0.38. InvariantCulture forces a "." decimal point, so
            ' the ", " separators between entries stay unambiguous.
            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            ' The separator is left off after the last size, so the list has SizeCount - 1 commas.
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         ' The X row is written before the Y loop resets sDesc and sCoor, which the Y row then
         ' reuses.
         AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

         'Y Coordinate
         sDesc = " "
         sCoor = ""

         ' This Y row does not grade and holds one "0" entry per size.
         For iSource = 0 To udtRuleTable.SizeCount - 1

            ' The Integer expression is converted to Boolean, which is True for any nonzero value,
            ' so a "0" is written when iBaseSize + 3 is not zero.
            If udtRuleTable.iBaseSize + 3 Then
               sCoor = sCoor & "0"
            End If

            ' This separator step sits outside the If, so the commas are written whether or not a
            ' "0" was.
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If
         Next iSource

         ' This Y row is written with a description of a single space, while the later Y rows use
         ' an empty string.
         AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

         ' The left dart repeats the right dart's X offsets band for band, so both darts move the
         ' same amount in X.
         iRule += 1
         sDesc = "Back Left Waist Dart"
         sCoor = ""

         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  Select Case gdSizeIncrements(i)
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
               Next

               dIncrement = -dIncrement
            ElseIf iSource = udtRuleTable.iBaseSize Then
               dIncrement = 0
            Else
               dIncrement = 0

               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

            End If

            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         ' This is the same X list as the right dart's, now written under the new rule number.
         AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

         'Y Coordinate
         sDesc = ""
         sCoor = ""

         For iSource = 0 To udtRuleTable.SizeCount - 1

            ' The same nonzero test as the right dart's Y row gives a "0" for each size here too.
            If udtRuleTable.iBaseSize + 3 Then
               sCoor = sCoor & "0"
            End If

            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If
         Next iSource

         AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

         'Back Upper Dart Point
         iRule += 1
         ' The dart point grades in both X and Y from the same bands, but its two axes use
         ' opposite signs.
         sDesc = "Back Upper Dart Point"
         sCoor = ""

         ' X follows the dart rows: sizes below the base get a negative sum and sizes above it a
         ' positive one.
         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  Select Case gdSizeIncrements(i)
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
               Next

               dIncrement = -dIncrement
            ElseIf iSource = udtRuleTable.iBaseSize Then
               dIncrement = 0
            Else
               dIncrement = 0

               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

            End If

            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

         'Y Coordinate
         sDesc = ""
         sCoor = ""

         ' In Y the signs are reversed. Smaller sizes keep a positive sum and larger sizes get a
         ' negative one, so the point moves up and across in opposite directions.
         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  Select Case gdSizeIncrements(i)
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
                  ' No negation follows this loop, so a smaller size's Y offset stays positive;
                  ' with steps of 1.5 and 2 it is +0.32.
                  dIncrement = dIncrement + dCoor
               Next

            ElseIf iSource = udtRuleTable.iBaseSize Then
               dIncrement = 0
            Else
               dIncrement = 0

               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

               ' The negation is applied only in the larger-size branch of this Y list, the
               ' reverse of the X list.
               dIncrement = -dIncrement
            End If

            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         ' With this call the upper point's rule is complete with an X row and a Y row.
         AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

         'Back Lower Dart Point
         iRule += 1
         ' The lower dart point uses the same bands and the same sign pattern as the upper point,
         ' so its rows carry identical numbers under the next rule.
         sDesc = "Back Lower Dart Point"
         sCoor = ""

         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  Select Case gdSizeIncrements(i)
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
               Next

               dIncrement = -dIncrement
            ElseIf iSource = udtRuleTable.iBaseSize Then
               dIncrement = 0
            Else
               dIncrement = 0

               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

            End If

            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

         'Y Coordinate
         sDesc = ""
         sCoor = ""

         ' As for the upper point, Y is positive for smaller sizes and negative for larger ones.
         For iSource = 0 To udtRuleTable.SizeCount - 1

            'Get the Coordinates
            If iSource < udtRuleTable.iBaseSize Then
               dIncrement = 0

               For i = iSource To udtRuleTable.iBaseSize - 1
                  Select Case gdSizeIncrements(i)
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
               Next

            ElseIf iSource = udtRuleTable.iBaseSize Then
               dIncrement = 0
            Else
               dIncrement = 0

               For i = udtRuleTable.iBaseSize To iSource - 1
                  Select Case gdSizeIncrements(i)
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
               Next

               ' Larger sizes are negated here only, which matches the upper point's Y list.
               dIncrement = -dIncrement
            End If

            sCoor = sCoor & Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If Not iSource = udtRuleTable.SizeCount - 1 Then
               sCoor = sCoor & ", "
            End If

         Next iSource

         ' This is the last row; iRule now holds the number of the fourth rule.
         AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

      Catch ex As Exception
         ' Any exception in the loops or in AddNewCALRAFENRow lands here. The rows written before
         ' it stay written, and iRule keeps the increments it has already made.
         Dim sProcName As String
         sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
         ' The error goes to GeneralError under this method's name, taken through reflection;
         ' nothing is rethrown, so the caller carries on.
         GeneralError(sProcName, ex)

      End Try
   End Sub

End Module
