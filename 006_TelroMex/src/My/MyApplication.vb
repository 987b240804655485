Imports DevExpress.Skins
Imports DevExpress.UserSkins

Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Dim sCode As String = ""
        Dim iHole As Integer = 0

        Try
            ' The licence record is looked up under the program name; StatusChanged sets the title.
            udtGlobal.Program = "Cameo7"

            ' GetCodes fills sCode, the password of both style connection strings, so it comes first.
            Call GetCodes(sCode, iHole)

            gsStylesData = "Data Source=" + gsSystemPath + "\Databases\CameoStyles" + gsChartsExt + ";Password=" + sCode + ";"
            gsLibStylesData = "Data Source=" + gsSystemPath + "\Databases\CameoLibStyles" + gsChartsExt + ";Password=" + sCode + ";"
            gsPhotosData = "Data Source=" + gsSystemPath + "\Databases\CameoPhotos.sdf"
            gsDrawingsPath = gsSystemPath & "\Drawings\FitGarments\"

            SkinManager.Default.RegisterAssembly(GetType(BonusSkins).Assembly)
            SkinManager.EnableFormSkins()
            SkinManager.EnableFormSkinsIfNotVista()
            SkinManager.EnableMdiFormSkins()

            GetCurrentCulture()
            Call LoadSettings()
            StartProgram()
        Catch ex As Exception
            ' A failure at any step skips the remaining steps and is logged without a dialog.
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim EST As StackTrace = New StackTrace(e.Exception, True)
        Dim EFC As StackFrame = EST.GetFrame(0)
        Dim Method As System.Reflection.MethodBase = EFC.GetMethod()
        Call GeneralError("Method: " & Method.Name, e.Exception)
        e.ExitApplication = False
    End Sub
End Class
End Namespace
