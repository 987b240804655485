''' <summary>
''' The home screen: one button a garment type (its Tag is the garment type), the measurement charts,
''' the defaults and exit.
''' </summary>
Public Class frmWelcome

    ''' <summary>
    ''' Records this form in gsFormFlag; the catalog button later copies that value into
    ''' gsPrevFormLoadedFlag.
    ''' </summary>
    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gsFormFlag = "frmWelcome"
    End Sub

    Private Sub btnGarment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlopers.Click, btnBlouses.Click, btnDresses.Click, btnJackets.Click, btnJumpsuits.Click, btnPants.Click, btnSwimwear.Click, btnSkirts.Click, btnAccessories.Click, btnToddlers.Click, btnInfants.Click
        ' Every garment button shares this handler, and the garment type comes from the clicked
        ' button's Tag as an integer.
        giGarmentType = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)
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
        ' DrawChild runs before the previous form is unloaded; only the defaults button does this.
        DrawChild()
        UnloadPrevFormLoaded()
        ShowForm("frmDefaults")
    End Sub

    Private Sub btnStyleCatalog_Click(sender As Object, e As EventArgs) Handles btnStyleCatalog.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        ' Opens the catalog in open mode, with saving and printing cleared.
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        ' The same value names the form to show and stays recorded as the current form.
        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes the main form, not just this one.
        frmMain.Close()
    End Sub

End Class
