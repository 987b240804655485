' Startup fills udtGlobal with the program's identity, gets a code from GetCodes and builds the
' database connection strings, using that code as the password of both styles databases. It then
' registers skins, checks connectivity and culture, loads settings and calls StartProgram. Any
' startup exception is reported without a dialog and swallowed. Later unhandled exceptions are
' reported and the program keeps running.
Imports DevExpress.Skins
Imports DevExpress.UserSkins

Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Dim sCode As String = ""
        Dim iHole As Integer = 0

        Try
            With udtGlobal
                .ProgramTitle = "Cameo Children's Library"
                .Program = "Cameo7"
                .ProgramFlag = 1
                .CameoModule = 4
                .BodyType = 2
            End With

            Call GetCodes(sCode, iHole)

            gsStylesData = "Data Source=" + gsSystemPath + "\Databases\CameoStyles" + gsChartsExt + ";Password=" + sCode + ";"
            gsLibStylesData = "Data Source=" + gsSystemPath + "\Databases\CameoLibStyles" + gsChartsExt + ";Password=" + sCode + ";"

            ' Unlike the other databases, the photos path uses a fixed .sdf extension rather than
            ' gsChartsExt and has no password.
            gsPhotosData = "Data Source=" + gsSystemPath + "\Databases\CameoPhotos.sdf"
            gsCollectionsData = "Data Source=" + gsSystemPath + "\Databases\CameoCollections" + gsChartsExt
            gsDrawingsPath = gsSystemPath & "\Drawings\VELROVEX7\"

            gbReleaseMode = True

            ' reg skins
            SkinManager.Default.RegisterAssembly(GetType(BonusSkins).Assembly)
            SkinManager.EnableFormSkins()
            SkinManager.EnableFormSkinsIfNotVista()
            SkinManager.EnableMdiFormSkins()

            gbInternetConnection = IsConnectionAvailable()
            GetCurrentCulture()
            Call LoadSettings()
            StartProgram()
        Catch ex As Exception

            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim EST As StackTrace = New StackTrace(e.Exception, True)
        ' Frame 0 is the innermost frame, the method that threw, so its name is the one reported.
        Dim EFC As StackFrame = EST.GetFrame(0)
        Dim Method As System.Reflection.MethodBase = EFC.GetMethod()
        Call GeneralError("Method: " & Method.Name, e.Exception)
        e.ExitApplication = False
    End Sub

End Class
End Namespace
