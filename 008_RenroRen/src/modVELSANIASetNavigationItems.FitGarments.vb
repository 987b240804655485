' Moves the fit-garment wizard from the current step to the next one. A dart step is entered only
' when its count in udtCount is nonzero. Once the last step is reached, Next is disabled and Draft
' is enabled.
Partial Module modVELSANIASetNavigationItems

    Friend Sub VELSANIAGetFitGarmentCurrentNavItem()

        'purpose:   Get current nav based on global udt counts

        Try

            Select Case gsCurrentNav

                Case Is = "Style"
                    ' From Style with neither count set, gsCurrentNav stays "Style" and the
                    ' buttons are left unchanged.
                    If udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case Is = "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        ' No back waist darts, so front waist darts is the last step.
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Any other step, including Number Back Waist Darts itself, goes to back waist
                ' darts without checking its count.
                Case Else
                    gsCurrentNav = "Number Back Waist Darts"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            gsPreviousNav = gsCurrentNav
            ' The step name is stored at giNavFlag, which this method does not advance.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' Errors are reported to GeneralError and not rethrown.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
