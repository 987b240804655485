' Serves as the welcome screen, sending the user to other screens or closing the application. Each
' navigation button stores the current gsFormFlag as the previous form, calls
' UnloadPrevFormLoaded, then sets gsFormFlag to the target form's name and passes it to ShowForm.
' The catalog and collections buttons also call DrawWomen and set the open, save and print style
' flags before switching. The garment buttons share one handler. Resizing keeps panelMain centred.
Imports DevExpress.XtraEditors

Public Class frmWelcome
    Dim bIsloading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsloading = True
            gsFormFlag = MyBase.Name
            gsHelpFlag = MyBase.Name
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ResetStyleName(True)
            gbHideForm = False
        Catch ex As Exception
            Dim sCurrentProcedure As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sCurrentProcedure, ex)
        Finally
            ' Runs even when loading fails, so gbLoadStyle is always cleared after this form's
            ' load.
            gbLoadStyle = False
            bIsloading = False
        End Try
    End Sub

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CenterMainPanel()
    End Sub

    Private Sub CenterMainPanel()
        Dim l As Integer = 0
        Dim t As Integer = 0

        ' A negative difference, from a panel larger than the form, yields negative coordinates
        ' and the panel is clipped at the left or top.
        l = Me.Width - panelMain.Width
        t = Me.Height - panelMain.Height

        ' Assigning the Double result back to an Integer rounds half to even, e.g. width 1000
        ' minus panel 601 gives 399, and 199.5 becomes 200.
        l = l / 2
        t = t / 2

        panelMain.Location = New Point(l, t)
    End Sub
    Private Sub btnStyleCatalog_Click(sender As Object, e As EventArgs) Handles btnStyleCatalog.Click
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The current garment type is copied to giTempGarmentType before DrawWomen runs.
        giTempGarmentType = giGarmentType
        gsPrevFormLoadedFlag = gsFormFlag
        DrawWomen()
        UnloadPrevFormLoaded()
        ' Only the catalog path enters open-style mode; collections clears all three flags.
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)
    End Sub
    Private Sub btnCollections_Click(sender As Object, e As EventArgs) Handles btnCollections.Click
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        DrawWomen()
        gbOpenStyle = False
        gbSaveStyle = False
        gbPrintStyle = False
        gsFormFlag = "frmCollections"
        ShowForm(gsFormFlag)
    End Sub
    Private Sub btnMeasurements_Click(sender As Object, e As EventArgs) Handles btnMeasurements.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        gsFormFlag = "frmMeasure"
        ShowForm(gsFormFlag)
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            ' A failure to launch Explorer is logged without a dialog and the form stays open.
            System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            Dim sCurrentProcedure As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sCurrentProcedure, ex)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Any error is logged silently, and End in Finally terminates the process whether or not
        ' settings were saved.
        Try
            If gbShowHelp = True Then
                frmHelp.Close()
            End If
            UpdateSettings()
            UpdateConfigSettings()
            KillTempFiles()
        Catch ex As Exception
            Dim sCurrentProcedure As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sCurrentProcedure, ex)
        Finally
            End
        End Try
    End Sub

    Private Sub mnuGarments_Click(sender As Object, e As EventArgs) Handles btnFitGarments.Click,
        btnSkirts.Click, btnAccessories.Click, btnSwimwear.Click, btnPants.Click,
        btnActivewear.Click, btnFoundation.Click
        ' The button's Tag holds the garment type; a Tag that CInt cannot convert throws here,
        ' uncaught.
        giGarmentType = CInt(CType(sender, SimpleButton).Tag)
        GarmentChanged()
    End Sub
End Class
