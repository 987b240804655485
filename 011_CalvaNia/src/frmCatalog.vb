''' <summary>
''' Style Catalog: the library styles from StyleOptions, grouped by garment type. A picked style
''' shows its saved pattern, sketches and photos; Open Style restores its options on its design
''' screen.
''' </summary>
Public Class frmCatalog

    Private Sub frmCatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            LoadCatalogArrays()
            LoadOpenStylesNavBar()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub navbarGarments_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navbarGarments.LinkClicked
        Dim sTechSketchPath As String = ""
        Dim sTechSketchFile As String = ""
        Dim sPatternFile As String = ""

        Try
            ResetStructures()
            udtStyle.StyleName = CStr(e.Link.Item.Tag)
            If Not LoadStyleOptionsRecord() Then Exit Sub
            giGarmentType = udtStyle.GarmentType
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName

            ' The pattern and sketch files SavePatterns wrote under the style name.
            CAD1.ClearDrawing()
            CAD2.ClearDrawing()
            CAD3.ClearDrawing()
            sPatternFile = gsSystemPath & "\Patterns\Women\" & GetGarmentTypeForSave(giGarmentType) & "\" & udtStyle.StyleName & ".pat"
            If IO.File.Exists(sPatternFile) Then CAD1.LoadLAS(sPatternFile)
            GetReportsFilePath("Tech Drawing", sTechSketchPath, sTechSketchFile)
            If IO.File.Exists(sTechSketchFile & udtStyle.StyleName & "_FrontView.tdr") Then CAD2.LoadLAS(sTechSketchFile & udtStyle.StyleName & "_FrontView.tdr")
            If IO.File.Exists(sTechSketchFile & udtStyle.StyleName & "_BackView.tdr") Then CAD3.LoadLAS(sTechSketchFile & udtStyle.StyleName & "_BackView.tdr")
            CAD1.ZoomAllTool()
            CAD2.ZoomAllTool()
            CAD3.ZoomAllTool()

            picFront.Image = Nothing
            picBack.Image = Nothing
            picSide.Image = Nothing
            LoadStylePhotos()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Dim sStyleName As String = udtStyle.StyleName
        If sStyleName = "" Or udtStyle.GarmentType = 0 Then Exit Sub

        ' The fit and design settings come from the chart's defaults for the garment type; the
        ' style's options, read after them, replace the defaults' options and the design screen
        ' keeps them (gbLoadStyle).
        giGarmentType = udtStyle.GarmentType
        udtDefault.GarmentType = giGarmentType
        ResetStructures()
        LoadFitDefaultsRecord(udtDefault.GarmentType)
        LoadDesignDefaultsRecord(udtDefault.GarmentType)
        udtStyle.StyleName = sStyleName
        If Not LoadStyleOptionsRecord() Then Exit Sub
        DrawWomen()
        gbOpenStyle = False
        gbLoadStyle = True
        gsPrevFormLoadedFlag = Me.Name
        UnloadPrevFormLoaded()
        OpenPatterns()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbOpenStyle = False
        gsPrevFormLoadedFlag = Me.Name
        UnloadPrevFormLoaded()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

End Class
