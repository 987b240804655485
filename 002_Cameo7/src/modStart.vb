''' <summary>
''' Opens one child window inside the main MDI window frmMain, chosen by the form name held in the
''' shared flag gsFormFlag. Callers set gsFormFlag first and then call ShowForm. ShowForm attaches
''' the matching form to frmMain, maximizes some of them and shows it. Any error goes to
''' GeneralError with this procedure's name.
''' </summary>
Module modStart
    'Purpose: Call forms for Main MDI window

    '****************************************************************************************
    Friend Sub ShowForm()

        ' Setting MdiParent throws if frmMain is not an MDI container. That error, and any error
        ' raised by a form's own load code, is passed to GeneralError here instead of leaving
        ' ShowForm.
        Try
            ' The match is on the exact flag string. A flag with no Case, such as a misspelled
            ' one, falls through, so no window opens and no error is raised.
            Select Case gsFormFlag
                Case "frmWelcome"
                    ' MdiParent and WindowState are set before Show, so the form first appears
                    ' already inside frmMain and already maximized.
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()
                Case "frmSettings"
                    frmSettings.MdiParent = frmMain
                    frmSettings.WindowState = FormWindowState.Maximized
                    frmSettings.Show()
                Case "frmMeasure"
                    frmMeasure.MdiParent = frmMain
                    frmMeasure.WindowState = FormWindowState.Maximized
                    frmMeasure.Show()
                Case "frmClients"
                    frmClients.MdiParent = frmMain
                    frmClients.WindowState = FormWindowState.Maximized
                    frmClients.Show()
                Case "frmReport"
                    frmReport.MdiParent = frmMain
                    frmReport.WindowState = FormWindowState.Maximized
                    frmReport.Show()
                Case "frmLicense"
                    ' This case and the others without a WindowState line do not force maximizing,
                    ' so the form opens in its own WindowState.
                    frmLicense.MdiParent = frmMain
                    frmLicense.Show()
                Case "frmLicense1" 'First time open
                    frmLicense1.MdiParent = frmMain
                    frmLicense1.Show()
                Case "frmModules"
                    frmModules.MdiParent = frmMain
                    frmModules.Show()
                Case "frmStyles"
                    frmStyles.MdiParent = frmMain
                    frmStyles.WindowState = FormWindowState.Maximized
                    frmStyles.Show()
                Case "frmPatterns"
                    ' The flag "frmPatterns" opens frmPatternSetup, so callers must set the flag,
                    ' not the form's name.
                    frmPatternSetup.MdiParent = frmMain
                    frmPatternSetup.Show()
                Case "frmMaterials"
                    frmMaterials.MdiParent = frmMain
                    frmMaterials.WindowState = FormWindowState.Maximized
                    frmMaterials.Show()
                Case "frmSpecs"
                    ' The flag "frmSpecs" opens frmSpecSetup, so the flag and the form name differ
                    ' here too.
                    frmSpecSetup.MdiParent = frmMain
                    frmSpecSetup.Show()
                ' The report editor returns to the screen that opened it (gsPrevFormLoadedFlag).
                Case "frmVendors"
                    frmVendors.MdiParent = frmMain
                    frmVendors.Show()
                Case "frmSpecSheet"
                    frmSpecSheet.MdiParent = frmMain
                    frmSpecSheet.Show()
                Case "frmSewingSpecSheet"
                    frmSewingSpecSheet.MdiParent = frmMain
                    frmSewingSpecSheet.Show()
                Case "frmPatternSpecSheet"
                    frmPatternSpecSheet.MdiParent = frmMain
                    frmPatternSpecSheet.Show()
                Case "frmCosting"
                    frmCosting.MdiParent = frmMain
                    frmCosting.Show()
            End Select
        Catch ex As System.Exception
            ' Reflection returns "ShowForm" here, so the error report names this procedure without
            ' a hard-coded string.
            Dim sProcedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcedure, ex)
        End Try

    End Sub

End Module
