Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Dim sInfo As String = ""
        Dim iType As Integer = 0

        Try
            'Set up the global information that this program needs to know...
            'Contains names, database flag
            With udtGlobal
                .ProgramTitle = "Cameo Women's Knits Library v7"
                .Program = "Cameo7"
                .ProgramFlag = 5
                .CameoModule = 8
                .BodyType = 0
            End With

            'Get Codes here so we can supply them now to the different dialogs before starting up...
            GetCodes(sInfo, iType)

            'Set up generic dbConnection strings for all libraries here (real paths filled in at library selections)...
            gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";" & "Password=" & sInfo & ";"
            ' sInfo holds the password that GetCodes fills, so these strings must be built after
            ' that call.
            gsLibStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoLibStyles" & gsChartsExt & ";" & "Password=" & sInfo & ";"
            gsPhotosData = "Data Source=" & gsSystemPath & "\Databases\CameoPhotos.sdf"
            gsCollectionsData = "Data Source=" & gsSystemPath & "\Databases\CameoCollections" & gsChartsExt
            gsDrawingsPath = gsSystemPath & "\Drawings\FENTEVEX7\"

            gbReleaseMode = True

            'Setup the skinning manager here so it is in force across the entire program...
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            gbInternetConnection = IsConnectionAvailable()

            'Check for and load all of our settings (colors, scheme information, etc...)
            GetCurrentCulture()
            LoadSettings()

            'Setup the application and license information here...
            StartProgram()

        Catch ex As Exception
            ' Any failure skips the remaining startup steps. It is reported without a dialog, and
            ' startup is not cancelled, so the main form still opens.
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sFunctionName, ex)
        End Try
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim st As New StackTrace(e.Exception, True)
        ' Frame 0 is the method where the exception was thrown, so that method is the one named in
        ' the report.
        Dim sf As StackFrame = st.GetFrame(0)
        Dim mi As MethodBase = sf.GetMethod()
        Dim sFunctionName As String = "Method: " & mi.Name
        GeneralError(sFunctionName, e.Exception)
        ' Setting this to False keeps the program running after the error is reported, instead of
        ' closing it as the framework would by default.
        e.ExitApplication = False
    End Sub
End Class
End Namespace
