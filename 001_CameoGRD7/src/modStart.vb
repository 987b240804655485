' Chooses a form by matching the global string gsFormFlag against three exact names. It attaches
' that form to frmMain and shows it. Callers must set the flag first; any other value, including
' empty or different casing, shows nothing. Any exception is handed to GeneralError instead of
' being rethrown.
Imports System.Data.SqlServerCe

Module modStart

    '**********************************************************************************
    '  This is the main program's MODULE
    '**********************************************************************************

#Region " ***  Declarations  *** "

#End Region

#Region " ***  Subroutines & Functions  *** "

    '********************************************************************************************
    ' This routine shows the startup form named by gsFormFlag as a maximized
    ' MDI child of the main window.
    '***************************************************************************************
    Friend Sub ShowForm()

        Try

            Select Case gsFormFlag
                Case "frmWelcome"
                    ' MdiParent and WindowState are set before Show, so the form opens maximized
                    ' inside frmMain instead of as a separate window.
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()
                Case "frmMeasure"
                    frmMeasure.MdiParent = frmMain
                    frmMeasure.WindowState = FormWindowState.Maximized
                    frmMeasure.Show()
                Case "frmReport"
                    frmReport.MdiParent = frmMain
                    frmReport.WindowState = FormWindowState.Maximized
                    frmReport.Show()
            End Select

        Catch ex As Exception
            ' GetCurrentMethod yields "ShowForm" here, so GeneralError receives the routine name
            ' with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

#End Region

End Module
