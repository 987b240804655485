' Sets up the application at start and reports exceptions nothing else caught. Startup sets global
' program state, registers and enables DevExpress skins, builds the style and grading connection
' strings, shows the splash form, then loads culture and settings and starts the program through
' the license module. A failure anywhere in Startup is reported without a dialog.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim sPassword As String = ""
            Dim nProgramCode As Integer = 0

            Try

                modGlobals.gbReleaseMode = True
                modStructures.udtGlobal.Program = "Cameo7"
                modStructures.udtGlobal.CameoModule = modGlobals.ModType.glGRD

                DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
                DevExpress.Skins.SkinManager.EnableFormSkins()
                DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
                DevExpress.Skins.SkinManager.EnableMdiFormSkins()

                ' Fills sPassword, which the style and grading connection strings below embed. The
                ' strings are set before any module or form that keeps a connection built from them.
                modLicenseNET.GetCodes(sPassword, nProgramCode)

                modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
                modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"

                ' The splash form is shown before culture, settings and licence loading, so it
                ' stays up while they run.
                My.Forms.frmSplash.Show()

                modUtilities.GetCurrentCulture()
                modSettings.LoadSettings()
                modLicense.StartProgram()

            Catch ex As Exception

                ' The method name comes from reflection, here MyApplication_Startup, so the report
                ' names the failing step.
                Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                modErrorCode.GeneralErrorNoDialog(sMethod, ex)

            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            Dim oTrace As New System.Diagnostics.StackTrace(e.Exception, True)
            ' Frame 0 is the innermost frame of the exception's trace, where it was thrown.
            Dim oFrame As System.Diagnostics.StackFrame = oTrace.GetFrame(0)
            Dim oMethod As System.Reflection.MethodBase = oFrame.GetMethod()
            Dim sMessage As String = "Method: " & oMethod.Name

            modErrorCode.GeneralError(sMessage, e.Exception)
            ' The error is reported and the application keeps running instead of closing.
            e.ExitApplication = False

        End Sub

    End Class

End Namespace
