' Sets the global program identity, builds database connection strings with the code that GetCodes
' returns in sCode, and enables DevExpress form skins. It then checks connectivity, loads culture
' and settings, and hands off to modLicense.StartProgram. Any startup exception is logged without
' a dialog. Unhandled exceptions are reported with the name of the method that threw them, and the
' application keeps running.
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevExpress.Office.Services
Imports DevExpress.Utils.About
Imports DevExpress.Utils.Svg

Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup

        Dim sCode As String = ""
        Dim iStartup As Integer = 0

        Try

            With udtGlobal
                .ProgramTitle = "Cameo Women's Bodywear Library v7"
                .Program = "Cameo7"
                .ProgramFlag = 4
                .CameoModule = 7
                .BodyType = 0
            End With

            ' This has to run before the connection strings are built, because sCode supplies
            ' their Password.
            Call GetCodes(sCode, iStartup)

            gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";Password=" & sCode & ";"
            gsLibStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoLibStyles" & gsChartsExt & ";Password=" & sCode & ";"
            ' The photos and collections strings carry no password, and the photos database uses a
            ' fixed .sdf extension instead of gsChartsExt.
            gsPhotosData = "Data Source=" & gsSystemPath & "\Databases\CameoPhotos.sdf"

            gsCollectionsData = "Data Source=" & gsSystemPath & "\Databases\CameoCollections" & gsChartsExt

            gsDrawingsPath = gsSystemPath & "\Drawings\BLB7\"
            gbReleaseMode = True

            'SKINS
            Call DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
            Call DevExpress.Skins.SkinManager.EnableFormSkins()
            Call DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
            Call DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            'THIS ONLY NEEDS TO BE CALLED ONCE
            gbInternetConnection = IsConnectionAvailable()
            Call GetCurrentCulture()
            Call modSettings.LoadSettings()

            ' This runs last, after the culture and settings are loaded.
            Call modLicense.StartProgram()


        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            Call GeneralErrorNoDialog(sProcName, excep)
        End Try

    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        'HERE CAPTURE ERROR BEFORE IT GETS CAUGHT BY LOCALIZED ERROR CONTROLS

        Dim st As New StackTrace(e.Exception, True)
        ' Frame 0 is where the exception was thrown, so the reported method is the one that threw
        ' it.
        Dim sf As StackFrame = st.GetFrame(0)
        Dim mb As System.Reflection.MethodBase = sf.GetMethod()
        Dim sSource As String = "Method: " & mb.Name

        Call GeneralError(sSource, e.Exception)
        ' Setting ExitApplication to False keeps the application running after the error is
        ' reported.
        e.ExitApplication = False

    End Sub

End Class
End Namespace
