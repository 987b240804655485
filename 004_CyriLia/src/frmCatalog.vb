''' <summary>
''' Style Catalog: the library's styles from StyleOptions, grouped by garment type. Picking a style
''' opens it in its garment's design screen.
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

    ''' <summary>
    ''' The style's group is its garment type, as LoadOpenStylesNavBar files it, and its Tag the
    ''' StyleName. The style is read on top of its garment's defaults and its design screen opens on it,
    ''' drafting the stored options.
    ''' </summary>
    Private Sub navbarGarments_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navbarGarments.LinkClicked
        Dim sStyleName As String = CStr(e.Link.Item.Tag)
        Try
            frmMain.Cursor = Cursors.WaitCursor
            Select Case e.Link.Group.Name
                Case "barSlopers"
                    giGarmentType = gtSloper
                Case "barFoundation"
                    giGarmentType = gtFoundation
                Case "barActivewear"
                    giGarmentType = gtActivewear
                Case "barSwimwear"
                    giGarmentType = gtSwimwear
                Case "barPants"
                    giGarmentType = gtPants
                Case "barSkirts"
                    giGarmentType = gtSkirt
                Case "barAccessory"
                    giGarmentType = gtAccessories
            End Select
            ' The garment's defaults, as its design screen reads them for a new style, then the
            ' stored style on top of them.
            udtDefault.GarmentType = giGarmentType
            ResetStructures()
            LoadFitDefaultsRecord(udtDefault.GarmentType)
            LoadDesignDefaultsRecord(udtDefault.GarmentType)
            LoadShellDefaultsRecord()
            If giGarmentType = gtActivewear Then GetPantLength()
            LoadLibStyleRecord(sStyleName, giGarmentType)

            ' While gbLoadStyle is set the design screen's Load keeps these records and drafts them.
            gbLoadStyle = True
            gsPrevFormLoadedFlag = gsFormFlag
            UnloadPrevFormLoaded()
            gsFormFlag = GetFormNameForCreateStyle()
            ShowForm(gsFormFlag)
            ResetStyleName(False)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbOpenStyle = False
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

End Class
