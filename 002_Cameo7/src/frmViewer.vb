' Shows a list of styles in a list view. On load it fills the data arrays and the list and sets
' fixed column widths. Both report buttons build an HTML report, store its load and save names in
' globals and open the report form inside the main window.
Imports DevExpress.XtraPrinting

Imports CADEngineCameo.NET
Imports FocusedTextBox

Public Class frmViewer
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Set to True only while the Load handler runs, and cleared in Finally even when loading
    ''' fails.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Dim i As Int32 = 0
    Dim sHTMLName As String = "'"
    Private Sub frmViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            gsFormFlag = Me.Name

            LoadViewerArrays()
            LoadStyleViewerListBox()

            'Method to specifically size each column of the list view for the screen without horizontal scrollbar
            lvwStyles.Columns(0).Width = 200 'Style Number
            ' The fifteen widths total 1335 pixels. If fewer than 15 columns exist, the exception
            ' goes to GeneralError.
            lvwStyles.Columns(1).Width = 98 'Body Type
            lvwStyles.Columns(2).Width = 100 'Garment Type
            lvwStyles.Columns(3).Width = 85 'Season
            lvwStyles.Columns(4).Width = 90 'Schedule code
            lvwStyles.Columns(5).Width = 90 'Patterns
            lvwStyles.Columns(6).Width = 65 'Tags
            lvwStyles.Columns(7).Width = 65 'Rules
            lvwStyles.Columns(8).Width = 82 'Graded
            lvwStyles.Columns(9).Width = 80 'Layouts
            lvwStyles.Columns(10).Width = 65 'Specs
            lvwStyles.Columns(11).Width = 75 'Sewing
            lvwStyles.Columns(12).Width = 75 'Costing
            lvwStyles.Columns(13).Width = 90 'Pattern Specs
            lvwStyles.Columns(14).Width = 75 'Active

        Catch ex As Exception
            ' Reflection supplies the handler's own name, so GeneralError can report where the
            ' failure happened.
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub
    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        Me.Dispose()

    End Sub
    ''' <summary>
    ''' The Editor and Print buttons share this handler and do the same thing.
    ''' </summary>
    Private Sub btnReport_ItemClick(sender As Object, e As EventArgs) Handles btnEditor.ItemClick, btnPrint.ItemClick

        Dim sSaveFromFolder As String = ""
        Dim sSaveToFolder As String = ""

        Try

            ' Landscape mode is set before the HTML is produced.
            gbLandscapeMode = True

            Call GetHTMLPath("Viewer", sHTMLName)

            Call PrintViewerHTML(sHTMLName)

            gsReportDocLoad = sHTMLName
            ' With sSaveFromFolder empty, "x.htm" yields "x", the name without its extension.
            gsReportDocSave = sSaveFromFolder + IO.Path.ChangeExtension(sHTMLName, Nothing)

            ' The globals are set first, so the report form can read them when it opens.
            frmReport.MdiParent = frmMain
            frmReport.Show()


        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try


    End Sub

End Class
