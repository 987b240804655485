' Loads and edits the pattern drawing for the current style in the CAD control, then saves it and
' moves to the pattern info step. On load, styles with a pattern sheet get their saved file
' loaded, exploded, stripped of the rules layer and zoomed to fit. Next explodes blocks for styles
' without a pattern sheet and builds custom blocks for styles with one. It then picks the module
' type, cleans invalid objects, saves under the style number and opens frmPatternInfo. Most CAD
' calls go through the shared gActiveCAD, which Load points at CAD1.
Imports DevExpress.XtraEditors
Imports CADEngine.NET
Public Class frmPatternSelect

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True only while Load runs; the Finally block clears it even when loading fails.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    Private Sub frmPatternSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sFileName As String = ""
        Dim bOK As Boolean = False
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Must be assigned before any gActiveCAD call here or in Next, since both act on
            ' whatever drawing it points to.
            gActiveCAD = CAD1
            Me.Text = "Select Patterns:   " & udtStyle.StyleNum
            If udtStyle.PatternSheet Then
                udtGlobal.ModuleType = 1
                GetPatternFilePath()
                ' Built right after GetPatternFilePath, which must run first so gsFilePath and
                ' gsFileExt are current.
                sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt
                gActiveCAD.SetAutoFocus(False)
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.ShowScrollBars(False)
                gActiveCAD.InterceptCommand(True)
                gActiveCAD.ClearDrawing()
                gActiveCAD.RedrawTool()
                gActiveCAD.LoadLAS(sFileName)
                ' Explodes only when something is selected, so an empty file skips it. Deselecting
                ' afterwards leaves no selection for Delete to act on.
                bOK = gActiveCAD.SelectAll()
                If gActiveCAD.IsAnythingSelected() Then
                    gActiveCAD.ExplodeTool()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                End If
                bOK = gActiveCAD.DeSelectAll()
                EraseRulesLayer()
                gActiveCAD.ZoomAllTool()
                ' Disabled only for pattern sheet styles; other styles keep the buttons as
                ' designed.
                btnOpen.Enabled = False
                btnDelete.Enabled = False
            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' The form is disposed before the previous step is shown, so unsaved drawing changes are
        ' lost.
        Me.Dispose()
        frmPatternSetup.MdiParent = frmMain
        frmPatternSetup.Show()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        frmOpen.ShowDialog()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick
        Dim sFileName As String = ""
        Dim bOK As Boolean = False
        Try
            If CAD1.IsDrawingEmpty() = True Then
                sMsg = "Please open at least one pattern file."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            If Not udtStyle.PatternSheet Then
                gActiveCAD.SelectAll()
                If gActiveCAD.IsAnythingSelected() Then
                    gActiveCAD.ExplodeTool()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                End If
                gActiveCAD.DeSelectAll()
            End If

            If udtStyle.PatternSheet Then
                Call CreateCustomBlocks()
            End If
            ' Example: TagsDone 0 keeps the rules layer and sets module type 1; TagsDone 3 erases
            ' it and sets 2. The type is set before GetPatternFilePath, so the save path follows
            ' it.
            If udtPatterns.TagsDone > 0 Then
                Call EraseRulesLayer()
                udtGlobal.ModuleType = 2
            Else
                udtGlobal.ModuleType = 1
            End If
            GetPatternFilePath()
            Call DeleteInvalidObjects()
            Call CheckForInvalidObjects()
            sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt
            ' On a failed save the form stays open so the drawing is not discarded.
            bOK = gActiveCAD.SaveLAS(sFileName)
            If Not bOK Then
                sMsg = "Unable to save the pattern file."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            Me.Dispose()
            frmPatternInfo.MdiParent = frmMain
            frmPatternInfo.Show()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        If CAD1.IsDrawingEmpty() Then
            sMsg = "Please open at least one pattern file."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If Not CAD1.IsAnythingSelected() Then
            sMsg = "Please select one or more patterns to delete."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        CAD1.EraseTool()
        CAD1.RedrawTool()
    End Sub

    ''' <summary>
    ''' Unlike the Delete button, this erases with no empty-drawing or selection check.
    ''' </summary>
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        CAD1.EraseTool()
        CAD1.RedrawTool()
    End Sub

    Private Sub CAD1_Resize(sender As Object, e As System.EventArgs) Handles CAD1.Resize
        'on a delay
        If udtGlobal.WindowState = 1 Then Exit Sub '1 - minimized, 2 - maximized, 0 - normal
        CAD1.DelayZoomAllTool(100)
    End Sub
End Class
