' Lets the user save the current front and back CAD drawings under a typed name. On load, the form
' points the global front and back drawing references at its two CAD views, loads the save arrays
' and loads the symbol files for the current body type. In retail mode, the save button cleans the
' name and passes it to SaveDrawingFiles. That method picks a folder by body type, confirms any
' overwrite, writes `_FRONT.tdr` and, unless the garment is shoes, `_BACK.tdr`, then hands off to
' frmSaveNext. The bFileSaved field links saving to cancelling.
Imports DevExpress.XtraEditors
Imports CADEngine.NET

Public Class frmSave
    Private iResponse As Integer = 0
    Private sMsg As String = ""
    Private bReturnVal As Boolean = False
    Private lWidth As Long = 0
    Private lHeight As Long = 0
    ''' <summary>
    ''' True only while the Load handler runs; its Finally block clears it, even after an error.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sImageName As String = ""
    ''' <summary>
    ''' Set only after every required file has been written; the cancel handler checks it before
    ''' prompting.
    ''' </summary>
    Private bFileSaved As Boolean = False

    Private Sub frmSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            Me.Cursor = Cursors.WaitCursor
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' CAD2 holds the front view and CAD3 the back, matching the `_FRONT` and `_BACK` file
            ' suffixes used when saving.
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3
            LoadSaveArrays()

            ' A body type not listed here loads no symbol files.
            Select Case udtGlobal.BodyType
                Case enBodyType.Woman
                    VELROVEXLoadDrawingSymbolFiles()
                Case enBodyType.Man
                    CYVERALoadDrawingSymbolFiles()
                Case enBodyType.Children
                    VELSANIALoadDrawingSymbolFiles()
            End Select


            btnSave.Enabled = True
            txtFileName.Text = ""

            ' Replaces a None garment type with Top, so the shoes checks made during saving see a
            ' real type.
            If giGarmentType = GarmentType.None Then
                giGarmentType = GarmentType.Top
            End If

            txtFileName.Focus()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmSave_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Both views are re-fitted after the form is resized.
        CAD2.DelayZoomAllTool(10)
        CAD3.DelayZoomAllTool(10)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        Dim sOriginalFront As String = ""

        Try
            Application.DoEvents()
            ' Outside retail mode the click does nothing.
            If gbRetailMode Then
                If txtFileName.Text = "" Then
                    sMsg = "Please enter a drawing name."
                    iResponse = CustomBox(sMsg, 1)
                    Return
                End If

                ' For example, "blue dress" is stored as "blue_dress" in the global save name.
                gsSaveFileName = ReplaceSpace(txtFileName.Text, "_")
                Me.Cursor = Cursors.WaitCursor
                SaveDrawingFiles(gsSaveFileName)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub SaveDrawingFiles(sFileName As String)
        Dim lFrontLyrCnt As Long = 0
        Dim lBckLyrCnt As Long = 0
        Dim bFrontSaved As Boolean = False
        Dim sFilePath As String = ""

        Try
            Application.DoEvents()
            Select Case udtGlobal.BodyType
                Case enBodyType.Woman
                    sFilePath = gsWImagesSavePath
                Case enBodyType.Man
                    sFilePath = gsMImagesSavePath
                Case enBodyType.Children
                    sFilePath = gsCImagesSavePath
            End Select


            ' Shoes have no back drawing, so the back view is neither purged nor saved for them.
            If giGarmentType <> GarmentType.Shoes Then
                CAD3.PurgeErased()
            End If
            If giGarmentType <> GarmentType.Shoes Then
                CAD3.UnloadUnusedSymbolDefinitions()
            End If

            ' Only the front file is checked for an existing save. Each folder path must already
            ' end with a separator, because the name is appended directly. A response of 1
            ' abandons the save.
            If System.IO.File.Exists(sFilePath & sFileName & "_FRONT.tdr") Then
                sMsg = "A file with this name has already been saved.  Replace existing file?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 1 Then Exit Sub
            End If

            CAD2.SetConstructionPoint(False)
            CAD2.SetHandlePoint(False)
            CAD2.RedrawTool()
            CAD3.SetConstructionPoint(False)
            CAD3.SetHandlePoint(False)
            CAD3.RedrawTool()

            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            bFrontSaved = CAD2.SaveLAS(sFilePath & sFileName & "_FRONT.tdr")

            If giGarmentType <> GarmentType.Shoes Then
                ' CAD3.SaveLAS is called before the AndAlso, so the back file is written even if
                ' the front failed. For example, front False and back True gives False.
                bFrontSaved = CAD3.SaveLAS(sFilePath & sFileName & "_BACK.tdr") AndAlso bFrontSaved
            End If

            ' On failure bFileSaved stays False, so cancelling will still prompt.
            If Not bFrontSaved Then
                sMsg = "The drawings could not be saved."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            bFileSaved = True

            ' The form is hidden rather than disposed before the next form opens.
            Me.Hide()
            frmSaveNext.Show()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        ' The prompt appears only when nothing has been saved; a response of 2 keeps this form
        ' open.
        If Not bFileSaved Then
            sMsg = "The drawings have not been saved.  Do you want to save them?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then Exit Sub
        End If

        ' Clears the save-style flag and disposes this form, then returns to the welcome form
        ' through ShowForm.
        gbSaveStyle = False
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

End Class
