''' <summary>
''' Defaults: the fit defaults of the current garment type; Save stores them in FitDefaults, Done
''' goes back to the design screen.
''' </summary>
Public Class frmDefaults

    Private Sub frmDefaults_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            gbSaveDefaults = True
            LoadDefaultsControlArrays()
            LoadDesignDefaultEaseComboBoxes()
            LoadFitDefaultsRecord(giGarmentType)
            ' The design lists are filled from udtDefault, after the records, with their options ticked.
            LoadDesignDefaultComboBoxes()
            LoadDefaultSleevePantSettings()
            LoadDefaultSheathSkirtSettings()
            ResetFitGarmentDefaultsFormControls()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The defaults are saved for the garment type whose screen opened the editor.
        gbSaveSlopers = (giGarmentType = gtSloper)
        gbSaveFoundation = (giGarmentType = gtFoundation)
        gbSaveActivewear = (giGarmentType = gtActivewear)
        gbSavePants = (giGarmentType = gtPants)
        gbSaveSwimwear = (giGarmentType = gtSwimwear)
        SaveFitDefaultGlobals()
    End Sub

    ' The box is read into the defaults, not the style: Save stores it with the fit defaults.
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        udtDefault.WildCut = chkWildCut.Checked
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbSaveDefaults = False
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

End Class
