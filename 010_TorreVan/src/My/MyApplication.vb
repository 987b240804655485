' Runs the application's startup and unhandled-exception handlers. Startup sets release mode and
' program identity, registers skins, gets a password and program code from the license module, and
' builds database connection strings from the system path. It then shows the splash form before
' culture, settings and program start run in that order. A startup exception goes to
' GeneralErrorNoDialog. An unhandled exception is reported with the method and line of its
' innermost stack frame, and the application keeps running.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim sPassword As String = ""
            Dim nProgramCode As Integer = 0

            Try

                modGlobals.gbReleaseMode = True
                modStructures.udtGlobal.Program = "Cameo7"
                modStructures.udtGlobal.CameoModule = 2

                ' The skin assemblies are registered before form skinning is enabled.
                DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
                DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.OfficeSkins).Assembly)
                DevExpress.Skins.SkinManager.EnableFormSkins()
                DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
                DevExpress.Skins.SkinManager.EnableMdiFormSkins()

                ' The password filled in here is placed in the styles and grading connection
                ' strings, so this call must come before they are built.
                modLicenseNET.GetCodes(sPassword, nProgramCode)

                modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
                modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
                modGlobals.gsMaterialsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoMaterials" & modGlobals.gsChartsExt

                My.Forms.frmSplash.Show()

                modUtilities.GetCurrentCulture()
                modSettings.LoadSettings()
                modLicense.StartProgram()

            Catch ex As Exception

                Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                modErrorCode.GeneralErrorNoDialog(sMethod, ex)

            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Passing True requests file and line information; GetFileLineNumber returns 0 when
            ' none is available.
            Dim oTrace As New System.Diagnostics.StackTrace(e.Exception, True)
            Dim oFrame As System.Diagnostics.StackFrame = oTrace.GetFrame(0)
            Dim sLine As String = oTrace.GetFrame(0).GetFileLineNumber().ToString()
            Dim oMethod As System.Reflection.MethodBase = oFrame.GetMethod()
            Dim sMessage As String = "Method: " & oMethod.Name & Environment.NewLine & " Line: " & sLine

            modErrorCode.GeneralError(sMessage, e.Exception)
            ' Keeps the application running after the error is reported.
            e.ExitApplication = False

        End Sub

    End Class

End Namespace
