''' <summary>
''' Save Style: the style's pieces laid out in CADAll, its sketches in CAD2 and CAD3; Save writes
''' the pattern and sketch files under the style name and goes back to the design screen.
''' </summary>
Public Class frmSave
    Private iResponse As Integer = 0
    Private sMsg As String = ""
    Private bIsLoading As Boolean = True

    Private Sub frmSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sFrontView As String = gsSystemPath & "\Contents\FrontView.las"
        Dim sBackView As String = gsSystemPath & "\Contents\BackView.las"

        Try
            bIsLoading = True
            Me.Cursor = Cursors.WaitCursor
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            gbSaveStyle = True

            ' The design screen's sketches are carried over before the arrays point at this form.
            If modControlArrays.CAD2 IsNot Nothing Then modControlArrays.CAD2.SaveLAS(sFrontView)
            If modControlArrays.CAD3 IsNot Nothing Then modControlArrays.CAD3.SaveLAS(sBackView)

            LoadSaveArrays()
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3
            LoadDrawingSymbolFiles()
            If IO.File.Exists(sFrontView) Then CAD2.LoadLAS(sFrontView)
            If IO.File.Exists(sBackView) Then CAD3.LoadLAS(sBackView)

            ' Each component is drafted into its own view and written to Contents, then merged. The
            ' drafts set giComponentFlag; the design screen gets back its tab's flag for its next draw.
            Dim iComponentFlag As Integer = giComponentFlag
            CreatePatternFiles()
            giComponentFlag = iComponentFlag
            OpenStyle()

            txtStyleName.Text = udtStyle.StyleName
            txtStyleName.Focus()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CADAll.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If Trim(txtStyleName.Text) = "" Then
                sMsg = "Please enter a style name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            udtStyle.StyleName = ReplaceSpace(Trim(txtStyleName.Text), "_")

            Me.Cursor = Cursors.WaitCursor
            SavePatterns()
            Me.Cursor = Cursors.Default

            If gbPatternsSaved Then
                ResetStyleName(False)
                btnCancel_Click(sender, e)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Back to the design screen, which was only hidden.
        gbSaveStyle = False
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

End Class
