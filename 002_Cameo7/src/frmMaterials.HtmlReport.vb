' Builds an HTML report of the loaded material record and opens it in the report window, setting
' the HTML and save paths and this form's name in globals first.
Partial Public Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

    Private sMsg As String

#Region "Event Handlers"
    Private Sub btnEditor_ItemClick(sender As Object, e As EventArgs) Handles btnEditor.ItemClick

        Try

            ' Reports need a loaded or saved record; otherwise the user is warned and nothing is
            ' built.
            If bMaterialSaved = False Then
                sMsg = "Please load or save the material record and then choose Report."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'Get report filepath
            GetReportsFilePath("Material", sReportPath, sImagePath)

            'Set report HTML filename
            GetHTMLPath("Material", sHTMLName)

            'Create HTML report
            PrintMaterialRecordHTML(sHTMLName)

            'Set report document global
            gsReportDocLoad = sHTMLName
            ' Save path joins the report folder and the material's name.
            gsReportDocSave = sReportPath & udtMaterial.Name

            gsPrevFormLoadedFlag = Me.Name

            With frmReport
                .MdiParent = frmMain
                .Show()
            End With

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub


#End Region


End Class
