' Handles application startup and unhandled exceptions. On startup it fills the global program
' settings, builds the database connection strings and drawing folder paths from gsSystemPath and
' the password that GetCodes returns, and registers the DevExpress skins. It then sets the
' culture, loads the settings and starts the program, in that order. Any startup failure is logged
' without a dialog. Any unhandled exception is reported, and the application is kept running.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            Dim strpassword As String = ""
            Dim intResult As Integer = 0

            Try

                'Initialize the Global Type
                With udtGlobal
                    ' These values identify the running program, its module number and its body
                    ' type to the rest of the application through udtGlobal.
                    .ProgramTitle = "Cameo v7 Line for Line"
                    .Program = "Cameo7"
                    .CameoModule = 9
                    .BodyType = 0
                End With

                'Get the passcodes needed to open the database
                GetCodes(strpassword, intResult)
                'Initialize the database path
                gsSettingsData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles.sdf;Password=" & strpassword & ";"
                ' The designer databases open without a password, unlike the settings database
                ' above.
                gsWDesignerData = "Data Source=" & gsSystemPath & "\Databases\CameoLFLWDesigner.sdf"
                gsMDesignerData = "Data Source=" & gsSystemPath & "\Databases\CameoLFLMDesigner.sdf"
                gsCDesignerData = "Data Source=" & gsSystemPath & "\Databases\CameoLFLCDesigner.sdf"
                gsVDesignerData = "Data Source=" & gsSystemPath & "\Databases\CameoLFLVDesigner.sdf"

                ' Each folder path ends in a backslash, so a file name can be appended directly.
                gsWDrawingsPath = gsSystemPath & "\Drawings\Tech\Women\"
                gsMDrawingsPath = gsSystemPath & "\Drawings\Tech\Men\"
                gsCDrawingsPath = gsSystemPath & "\Drawings\Tech\Children\"
                gsWDesignerImagesPath = gsSystemPath & "\Drawings\Designer\Women\"
                gsMDesignerImagesPath = gsSystemPath & "\Drawings\Designer\Men\"
                gsCDesignerImagesPath = gsSystemPath & "\Drawings\Designer\Children\"

                gsWImagesSavePath = gsSystemPath & "\TechDrawings\Women\"
                gsMImagesSavePath = gsSystemPath & "\TechDrawings\Men\"
                gsCImagesSavePath = gsSystemPath & "\TechDrawings\Children\"

                gbReleaseMode = True

                ' The bonus skins are registered before any form is created, so forms can use
                ' them.
                DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
                DevExpress.Skins.SkinManager.EnableFormSkins()
                DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
                DevExpress.Skins.SkinManager.EnableMdiFormSkins()

                'Set the current Thread to the culture settings of the current windows OS
                Call GetCurrentCulture()
                ' This runs only after all paths and connection strings above have been assigned.
                Call LoadSettings()
                Call StartProgram()


            Catch ex As System.Exception
                ' The error is reported under this startup method's name.
                Dim strName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(strName, ex)
            End Try

        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim trace As New System.Diagnostics.StackTrace(e.Exception, True)
            ' Frame 0 of the exception's trace is the method that threw it.
            Dim frame As System.Diagnostics.StackFrame = trace.GetFrame(0)
            Dim method As System.Reflection.MethodBase = frame.GetMethod()
            Dim strName As String = "Method: " & method.Name
            GeneralError(strName, e.Exception)
            ' This keeps the application running after the error is shown.
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
