Module modStart

#Region "Form Sizing and Placement"

    ''' <summary>
    ''' Opens the form named in gsFormFlag inside frmMain, maximized. Only the three names listed
    ''' are handled. Any other value, including one left unset, opens nothing and raises no error.
    ''' </summary>
    Friend Sub ShowForm()
        'the idea here was to help with displaying the proper form when called from different forms
        'ie measure from pattern, or pattern from measure
        'in the earlier version of CameoMTF (CameoMTF 6/CameoMDS) each form had a flag (Loaded?) that
        'flag was reset in the form_close sub and set in the form_load sub in this way if the form
        'was already open, it would only get 'shown' one time
        'I believe that resulted in fewer windows 'taskbar' icons
        Try
            Select Case gsFormFlag
                Case "frmWelcome"
                    ' MdiParent is set before Show so the form opens as a child of frmMain rather
                    ' than as its own top-level window.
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
            ' The method name is passed so GeneralError can report which procedure failed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try


    End Sub
#End Region

End Module
