Imports Cameo7

' The program keeps its state in globals, so its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Sets what the Startup handler sets before FieldUpdate, LoadSettings and StartProgram.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sKey As String = ""
        Dim iActivationKey As Integer = 0
        ' each message is answered No (OK where that is the only button) unless a test sets Answer
        Answer = 1
        If tmrAnswer IsNot Nothing Then tmrAnswer.Stop()
        tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 50}
        tmrAnswer.Start()
        modGlobals.gsSystemPath = FreshProgramFolder()
        modStructures.udtGlobal.Program = "Cameo7"
        modStructures.udtGlobal.CameoModule = ENUM_CAMEO_MODULE.CAMEO_DATABASE
        modLicenseNET.GetCodes(sKey, iActivationKey)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sKey & ";"
        modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sKey & ";"
        modGlobals.gsSpecsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoSpecs" & modGlobals.gsChartsExt
        modGlobals.gsMaterialsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoMaterials" & modGlobals.gsChartsExt
        modGlobals.gsSpecTemplatesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoSpecTemplates" & modGlobals.gsChartsExt
        modFieldUpdate.FieldUpdate()
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    ''' <summary>The button (Tag 0 OK, 1 NO, 2 YES) the user presses on each CustomBox message.</summary>
    Friend Shared Answer As Integer
    Private Shared WithEvents tmrAnswer As System.Windows.Forms.Timer

    Private Shared Sub tmrAnswer_Tick(sender As Object, e As EventArgs) Handles tmrAnswer.Tick
        Dim dlg = Global.Cameo7.My.MyProject.Forms.frmDialog
        If Not dlg.Visible Then Return
        Dim b = {dlg.btn0, dlg.btn1, dlg.btn2}
        b(If(b(Answer).Visible, Answer, 0)).PerformClick()
    End Sub

    ''' <summary>
    ''' A yes/no question asked while frmMain is hidden, as at the start, waits for the user and
    ''' returns the button pressed, not the answer left from an earlier message.
    ''' </summary>
    <Fact>
    Public Sub QuestionWithMainHiddenReturnsTheButtonPressed()
        StartUp()
        modGlobals.intMsgReturn = 1
        Answer = 2
        Assert.Equal(2, modUtilities.CustomBox("Continue?", 2))
    End Sub

    <Fact>
    Public Sub StartShowsLicenseScreenInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Dim oForms = Global.Cameo7.My.MyProject.Forms
        Assert.False(modGlobals.gbRetailMode)
        Assert.Equal("Cameo v7 Apparel Software System Evaluation", oForms.frmMain.Text)
        Assert.True(oForms.frmLicense1.Visible)
        Assert.Same(oForms.frmMain, oForms.frmLicense1.MdiParent)

        ' From the licence screen the user goes on to the home screen in evaluation mode.
        oForms.frmLicense1.btnContinue.PerformClick()
        Assert.True(oForms.frmWelcome.Visible)
        Assert.Same(oForms.frmMain, oForms.frmWelcome.MdiParent)
        ' Offline, the ping in IsConnectionAvailable fails and the code logs it; nothing else is logged.
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        If File.Exists(sLog) Then
            Assert.All(File.ReadAllLines(sLog).Where(Function(l) l.Contains(" Error ") AndAlso l.Contains(": ")),
                       Sub(l) Assert.EndsWith(": IsConnectionAvailable", l))
        End If
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
