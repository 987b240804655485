Imports DevExpress.XtraEditors

''' <summary>
''' Defaults: the fit and design defaults of the current garment type; Save stores them in
''' FitDefaults and Defaults, Done goes back to the design screen.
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
        gbSaveSkirts = (giGarmentType = gtSkirt)
        SaveFitDefaultGlobals()
        SaveDesignDefaultGlobals()
    End Sub

    ' The box is read into the defaults, not the style: Save stores it with the fit defaults.
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        udtDefault.WildCut = chkWildCut.Checked
    End Sub

    ' The option groups are read into the defaults, not the style: Save stores them with the
    ' design defaults. Each button's Tag is its option number, as on the design screens.
    Private Sub optWaistFit(sender As Object, e As EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtDefault.WaistFit = CInt(CType(sender, CheckEdit).Tag)
    End Sub

    Private Sub optSheathLength(sender As Object, e As EventArgs) Handles optSheathLength1.Click, optSheathLength2.Click, optSheathLength3.Click, optSheathLength4.Click, optSheathLength5.Click, optSheathLength6.Click
        udtDefault.SheathLenOption = CInt(CType(sender, CheckEdit).Tag)
        udtDefault.SheathLengthName = CType(sender, CheckEdit).Text

        ' 1 short, 2 mini, 3 knee, 4 midi, 5 maxi, 6 floor; the boxes show the length from the
        ' centre back neck.
        Select Case udtDefault.SheathLenOption
            Case 1
                udtDefault.SheathFinLength = CInt(cmbSheathBlouse.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            Case 2
                udtDefault.SheathFinLength = CInt(cmbSheathMini.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            Case 3
                udtDefault.SheathFinLength = CInt(cmbSheathKnee.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            Case 4
                udtDefault.SheathFinLength = CInt(cmbSheathMidi.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            Case 5
                udtDefault.SheathFinLength = CInt(cmbSheathMaxi.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            Case 6
                udtDefault.SheathFinLength = CInt(cmbSheathFloor.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
        End Select
    End Sub

    Private Sub optSkirtLength(sender As Object, e As EventArgs) Handles optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click, optSkirtLength5.Click
        udtDefault.SkirtLenOption = CInt(CType(sender, CheckEdit).Tag)
        udtDefault.SkirtLengthName = CType(sender, CheckEdit).Text

        ' 1 mini, 2 knee, 3 midi, 4 maxi, 5 floor.
        Select Case udtDefault.SkirtLenOption
            Case 1
                udtDefault.FinLength = CInt(cmbSkirtMini.Text) / udtGlobal.dUnits
            Case 2
                udtDefault.FinLength = CInt(cmbSkirtKnee.Text) / udtGlobal.dUnits
            Case 3
                udtDefault.FinLength = CInt(cmbSkirtMidi.Text) / udtGlobal.dUnits
            Case 4
                udtDefault.FinLength = CInt(cmbSkirtMaxi.Text) / udtGlobal.dUnits
            Case 5
                udtDefault.FinLength = CInt(cmbSkirtFloor.Text) / udtGlobal.dUnits
        End Select
    End Sub

    Private Sub optPantLength(sender As Object, e As EventArgs) Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click, optPantLength4.Click, optPantLength5.Click
        udtDefault.PantLengthOption = CInt(CType(sender, CheckEdit).Tag)
        udtDefault.PantLengthName = CType(sender, CheckEdit).Text

        ' Length and hem come from the same row: 1 shorts, 2 bermuda, 3 knee, 4 capri, 5 ankle.
        Select Case udtDefault.PantLengthOption
            Case 1
                udtDefault.PantsFinLength = CInt(cmbPantShorts.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantShortsHem.Text) / udtGlobal.dUnits
            Case 2
                udtDefault.PantsFinLength = CInt(cmbPantBermuda.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantBermudaHem.Text) / udtGlobal.dUnits
            Case 3
                udtDefault.PantsFinLength = CInt(cmbPantKnee.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantKneeHem.Text) / udtGlobal.dUnits
            Case 4
                udtDefault.PantsFinLength = CInt(cmbPantCapri.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantCapriHem.Text) / udtGlobal.dUnits
            Case 5
                udtDefault.PantsFinLength = CInt(cmbPantAnkle.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantAnkleHem.Text) / udtGlobal.dUnits
        End Select
    End Sub

    Private Sub optSlvLength(sender As Object, e As EventArgs) Handles optSlvLength1.Click, optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click
        udtDefault.SleeveLengthOption = CInt(CType(sender, CheckEdit).Tag)
        udtDefault.SleeveLengthName = CType(sender, CheckEdit).Text

        ' Underarm length and hem come from the same row: 1 short, 2 elbow, 3 three qtr, 4 wrist.
        Select Case udtDefault.SleeveLengthOption
            Case 1
                udtDefault.SleeveUnderarmLength = cmbSleeveShortLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveShortHem.Text / udtGlobal.dUnits
            Case 2
                udtDefault.SleeveUnderarmLength = cmbSleeveElbowLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveElbowHem.Text / udtGlobal.dUnits
            Case 3
                udtDefault.SleeveUnderarmLength = cmbSleeveThreeQtrLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveThreeHem.Text / udtGlobal.dUnits
            Case 4
                udtDefault.SleeveUnderarmLength = cmbSleeveWristLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveWristHem.Text / udtGlobal.dUnits
        End Select
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbSaveDefaults = False
        Me.Dispose()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

End Class
