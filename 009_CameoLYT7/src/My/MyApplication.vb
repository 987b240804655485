' Startup fixes the program identity and release mode, registers the DevExpress bonus skins,
' builds the three database connection strings and shows the splash form. It then loads the
' culture, the settings and the layout settings before starting the program. Any exception during
' startup goes to GeneralErrorNoDialog, so no dialog appears. Later unhandled exceptions are
' reported with the name of the throwing method, and the application keeps running.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim sPassword As String = ""
            Dim nProgramCode As Integer = 0

            Try

                gbReleaseMode = True
                udtGlobal.Program = "Cameo7"
                udtGlobal.CameoModule = ModType.glLYT

                DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
                DevExpress.Skins.SkinManager.EnableFormSkins()
                DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
                DevExpress.Skins.SkinManager.EnableMdiFormSkins()

                ' Fills sPassword, which the style and grading connection strings embed.
                GetCodes(sPassword, nProgramCode)

                ' The connection strings must be built here, before LoadLayoutSettings reads
                ' gsStylesData below, and only the materials string carries no password.
                gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";Password=" & sPassword & ";"
                gsGradingData = "Data Source=" & gsSystemPath & "\Databases\CameoGrading" & gsChartsExt & ";Password=" & sPassword & ";"
                gsMaterialsData = "Data Source=" & gsSystemPath & "\Databases\CameoMaterials" & gsChartsExt

                frmSplash.Show()

                GetCurrentCulture()
                LoadSettings()
                LoadLayoutSettings(gsStylesData)
                StartProgram()

            Catch ex As Exception

                Dim sMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(sMethod, ex)

            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' True asks for file and line information, and frame 0 is the innermost frame, which
            ' is the method where the exception was thrown.
            Dim oTrace As New System.Diagnostics.StackTrace(e.Exception, True)
            Dim oFrame As System.Diagnostics.StackFrame = oTrace.GetFrame(0)
            Dim oMethod As System.Reflection.MethodBase = oFrame.GetMethod()
            Dim sMessage As String = "Method: " & oMethod.Name

            GeneralError(sMessage, e.Exception)
            ' False keeps the application running after the error has been reported.
            e.ExitApplication = False

        End Sub

    End Class

End Namespace
