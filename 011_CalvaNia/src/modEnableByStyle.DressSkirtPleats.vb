' Brings the five pleat checkboxes into line with udtStyle by enabling or disabling each one
' according to front closure, back closure, train style and LStyle code. A checkbox that gets
' disabled is also unchecked and its udtStyle flag is cleared, so a pleat that is unavailable
' never stays selected. The two closure blocks run first, and the later blocks can only disable,
' so where rules conflict the later matching rule wins.
Partial Module modEnableByStyle

    Friend Sub EnableDressSkirtPleatsByStyle()
        Dim blnDraw As Boolean = False

        Try
            ' UClosure codes other than 0, 5 and 3 leave both front checkboxes as they already
            ' were.
            Select Case udtStyle.UClosure
                Case 0, 5
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    chkCfBoxPleat.Enabled = True
                Case 3
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = True
            End Select

            Select Case udtStyle.BClosure
                Case 0
                    ' With TrainStyle 1, this case and the next both end with the back box pleat
                    ' and the back kick pleat disabled.
                    If udtStyle.TrainStyle = 1 Then
                        chkCbBoxPleat.Enabled = False
                        chkCbBoxPleat.Checked = False
                        udtStyle.CbBoxPleat = False
                    Else
                        chkCbBoxPleat.Enabled = True
                    End If
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

                Case 1, 2
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    If udtStyle.TrainStyle = 1 Then
                        chkBKickPleat.Enabled = False
                        chkBKickPleat.Checked = False
                        udtStyle.BKickPleat = False
                    Else
                        chkBKickPleat.Enabled = True
                    End If

            End Select

            Select Case udtStyle.LStyle
                Case 4, 9, 10, 14, 18, 19
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False

                Case Else
                    chkSfBoxPleat.Enabled = True
            End Select

            ' Example: UClosure 0 with LStyle 4 first enables the centre front box pleat, then
            ' this block disables and clears it along with every other pleat, so all five end up
            ' disabled.
            Select Case udtStyle.LStyle
                Case 3, 4, 7, 8, 10, 11, 12, 13, 15, 16, 17, 19
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select

            ' This runs after the LStyle blocks, so BClosure 4 clears both back pleats whatever
            ' LStyle allowed.
            Select Case udtStyle.BClosure
                Case 4
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select

        Catch ex As Exception
            ' The exception goes to GeneralError with this method's name and is not rethrown, so
            ' controls changed before the failure keep their new state.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
