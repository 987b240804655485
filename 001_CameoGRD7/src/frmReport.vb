''' <summary>
''' Report editor: a rich text editor opened from the welcome screen.
''' </summary>
Public Class frmReport

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = MyBase.Name
            LoadReportControlArrays()
            ' Outside retail mode the sample report is loaded, whatever path the caller set.
            If gbRetailMode = False Then gsReportDocLoad = gsSystemPath & "\Contents\HTML\SampleReport.htm"
            If gsReportDocLoad <> "" AndAlso System.IO.File.Exists(gsReportDocLoad) Then rtfEdit.LoadDocument(gsReportDocLoad)
            ' Opened from the welcome screen no report path is set: the report goes to the styles
            ' report folder.
            If gsReportDocSave = "" Then
                Dim sReportPath As String = ""
                Dim sImagePath As String = ""
                GetReportsFilePath("Style", sReportPath, sImagePath)
                gsReportDocSave = sReportPath & "Report"
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnSaveReport_Click(sender As Object, e As EventArgs) Handles btnSaveReport.Click

        rtfEdit.SaveDocument(gsReportDocSave & ".rpt", DevExpress.XtraRichEdit.DocumentFormat.Html)
        CustomBox("The document has been saved as an Cameo Report .RPT file to " & gsReportDocSave, 1)

    End Sub

    Private Sub frmReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class
