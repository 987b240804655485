''' <summary>
''' The home screen: one button a garment type (its Tag is the garment type), the measurement charts,
''' the style catalog, the collections, the defaults and exit.
''' </summary>
Public Class frmWelcome

    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records this form as the current one in the shared gsFormFlag; the catalog and
        ' collections handlers overwrite it before showing their form.
        gsFormFlag = "frmWelcome"
    End Sub

    Private Sub btnGarment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlopers.Click, btnBlouses.Click, btnDresses.Click, btnJackets.Click, btnJumpsuits.Click, btnPants.Click, btnSheaths.Click, btnSkirts.Click, btnAccessories.Click, btnHistoric.Click
        ' One handler serves every garment button; the Tag of the clicked button must hold an
        ' integer, since CInt on a non-numeric Tag throws.
        giGarmentType = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)
        ' Set before ChangeGarmentType so the shared flag names this form when that call runs.
        gsPrevFormLoadedFlag = "frmWelcome"
        ChangeGarmentType()
    End Sub

    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        gsPrevFormLoadedFlag = "frmWelcome"
        UnloadPrevFormLoaded()
        ShowForm("frmMeasure")
    End Sub

    Private Sub btnDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaults.Click
        gsPrevFormLoadedFlag = "frmWelcome"
        DrawWomen()
        UnloadPrevFormLoaded()
        ShowForm("frmDefaults")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes frmMain rather than this form.
        frmMain.Close()
    End Sub

    Private Sub btnStyleCatalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyleCatalog.Click
        gsPrevFormLoadedFlag = "frmWelcome"
        DrawWomen()
        UnloadPrevFormLoaded()
        ' Of the three style flags only the open flag is set, so the catalog is shown for opening;
        ' btnCollections clears all three.
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnCollections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollections.Click
        gsPrevFormLoadedFlag = "frmWelcome"
        UnloadPrevFormLoaded()
        DrawWomen()
        gbOpenStyle = False
        gbSaveStyle = False
        gbPrintStyle = False
        gsFormFlag = "frmCollections"
        ShowForm(gsFormFlag)
    End Sub

End Class
