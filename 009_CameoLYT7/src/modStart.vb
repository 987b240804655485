''' <summary>
''' Shows frmWelcome or frmReport, chosen by gsFormFlag, maximized inside frmMain as an MDI child.
''' Any other flag value shows nothing. Callers such as ExitApplication set the flag first, and
''' errors go to GeneralError.
''' </summary>
Module modStart
    Friend Sub ShowForm()

        Try
            Select Case gsFormFlag

                Case Is = "frmWelcome"
                    ' Start State - Welcome
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()

                Case Is = "frmReport"
                    frmReport.MdiParent = frmMain
                    frmReport.WindowState = FormWindowState.Maximized
                    frmReport.Show()

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
