' Handles the application framework's startup and unhandled-exception events. Startup fills global
' program state and registers skins. It then builds database connection strings from a key
' obtained by GetCodes, shows the splash form, and runs FieldUpdate, GetCurrentCulture,
' LoadSettings and StartProgram in that order. Finally it warns if the backup folder is missing.
' Unhandled exceptions are reported by method name, and the application keeps running.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, _
                                    ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            ' After GetCodes runs, sKey is used as the password in the Styles and Grading
            ' connection strings.
            Dim sKey As String = ""
            Dim iActivationKey As Integer = 0

            Try
                gbReleaseMode = True

                udtGlobal.LastUpdate = "March 14, 2024"
                udtGlobal.Program = "Cameo7"
                udtGlobal.CameoModule = ENUM_CAMEO_MODULE.CAMEO_DATABASE

                ' The bonus skin assembly is registered before form skinning is enabled, so those
                ' skins are available to every form.
                DevExpress.Skins.SkinManager.Default.RegisterAssembly(
                    GetType(DevExpress.UserSkins.BonusSkins).Assembly
                    )
                DevExpress.Skins.SkinManager.EnableFormSkins()
                DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
                DevExpress.Skins.SkinManager.EnableMdiFormSkins()

                ' This call must come before the connection strings are built, because they embed
                ' sKey.
                GetCodes(sKey, iActivationKey)

                ' Each string is gsSystemPath, then "\Databases\" and a file name, then
                ' gsChartsExt. For example, with path C:\App and extension .sdf, Specs becomes
                ' "Data Source=C:\App\Databases\CameoSpecs.sdf". Photos always uses ".sdf".
                gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & _
                    ";Password=" & sKey & ";"
                gsGradingData = "Data Source=" & gsSystemPath & "\Databases\CameoGrading" & gsChartsExt & _
                    ";Password=" & sKey & ";"
                gsSpecsData = "Data Source=" & gsSystemPath & "\Databases\CameoSpecs" & gsChartsExt
                gsMaterialsData = "Data Source=" & gsSystemPath & "\Databases\CameoMaterials" & _
                    gsChartsExt
                gsSpecTemplatesData = "Data Source=" & gsSystemPath & "\Databases\CameoSpecTemplates" & _
                    gsChartsExt
                gsPhotosData = "Data Source=" & gsSystemPath & "\Databases\CameoPhotos" & ".sdf"

                frmSplash.Show()

                Call FieldUpdate()

                Call GetCurrentCulture()

                Call LoadSettings()

                Call StartProgram()

                'check that system default location is accessible
                If Not IO.Directory.Exists(udtGlobal.DefaultFolder) Then
                    ' The reply is ignored, so startup finishes whether or not the folder exists.
                    Dim sMsg As String = "The specified back up location " & udtGlobal.DefaultFolder & " could not be found.  If this location is an external drive, please connect the drive or change the back up location in Program Settings\Back Up."
                    Dim iReply As Integer = CustomBox(sMsg, 1)
                End If

            Catch ex As Exception
                '----------------------------------------------------------------------------
                '  Error processing
                '----------------------------------------------------------------------------
                Dim sPROC_NAME As String = System.Reflection.MethodBase.GetCurrentMethod().Name

                ' An exception here skips every remaining startup step and is only logged, with no
                ' dialog.
                Call GeneralErrorNoDialog(sPROC_NAME, ex)


            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            Dim frame As System.Diagnostics.StackFrame
            Dim method As System.Reflection.MethodBase

            ' Get the stack trace so that you can isolate the function:
            Dim st As New System.Diagnostics.StackTrace(e.Exception, True)
            frame = st.GetFrame(0)   ' The number zero specifies the frame where the exception was thrown.
            method = frame.GetMethod()

            Dim sSub As String

            sSub = "Method: " & method.Name

            Call GeneralError(sSub, e.Exception())

            ' Without this line, the framework would close the application after the error report.
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
