' Application event handlers. At startup, connection strings for the v7 styles, library styles and
' photos databases are built from gsSystemPath, then culture and settings are loaded and the
' wizard is shown. An exception that escapes anywhere else is reported through GeneralError, and
' the program keeps running.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim sPassword As String = ""
            Dim iTriggerCode As Integer = 0

            Try

                ' The v7 databases of this program folder are the upgrade's target.
                GetV7Codes(sPassword, iTriggerCode)

                ' Both styles strings use the password found in sPassword after GetV7Codes. The
                ' photos string below has no password and always ends in .sdf rather than
                ' gsChartsExt.
                gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";Password=" & sPassword & ";"
                gsLibStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoLibStyles" & gsChartsExt & ";Password=" & sPassword & ";"
                gsPhotosData = "Data Source=" & gsSystemPath & "\Databases\CameoPhotos" & ".sdf"

                GetCurrentCulture()
                LoadSettings()

                ' The first wizard page opens inside the main form, as frmHelp.btnNext opens the next.
                frmHelp.MdiParent = frmMain
                frmHelp.StartPosition = FormStartPosition.CenterParent
                frmHelp.Show()

            Catch ex As Exception

                Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(sProcName, ex)

            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Frame 0 of the exception's own trace is the method that threw, not this handler.
            Dim sProcName As String = "Method: " & New System.Diagnostics.StackTrace(e.Exception, True).GetFrame(0).GetMethod().Name

            GeneralError(sProcName, e.Exception)
            ' False keeps the application open after the report instead of closing it.
            e.ExitApplication = False

        End Sub

    End Class

End Namespace
